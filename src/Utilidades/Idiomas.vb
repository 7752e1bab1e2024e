Namespace Global.Utilidades

    ''' <summary>
    ''' Translates a form's control texts into the chosen language.
    ''' </summary>
    Public Class Idiomas

        Public Sub TraducirFormulario(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal formulario As Form)
            Throw New NotImplementedException("Idiomas.TraducirFormulario")
        End Sub

    End Class

End Namespace
