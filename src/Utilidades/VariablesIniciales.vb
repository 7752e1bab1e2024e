Namespace Global.Utilidades

    ''' <summary>
    ''' Settings of the program's environment.
    ''' </summary>
    Public Class VariablesIniciales

        Public ReadOnly Property Provider_BBDD As String
            Get
                Throw New NotImplementedException("VariablesIniciales.Provider_BBDD")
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
