Namespace Global.Utilidades

    ''' <summary>
    ''' Settings of the program's environment.
    ''' </summary>
    Public Class VariablesIniciales

        ''' <summary>
        ''' The provider part of a Jet connection string, ending where the file path begins.
        ''' </summary>
        Public ReadOnly Property Provider_BBDD As String
            Get
                Return "Microsoft.Jet.OLEDB.4.0;Data Source="
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Flags of the program's running mode, read as bit masks by the forms.
    ''' </summary>
    Public Module VariablesGlobales
        Public ModoPTES As Integer
    End Module

End Namespace
