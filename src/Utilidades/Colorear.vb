Namespace Global.Utilidades

    ''' <summary>
    ''' Paints a form with the colour scheme kept for it and gives the focus and text box colours.
    ''' </summary>
    Public Class Colorear

        Public Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal clave As String)
        End Sub

        Public Sub ColorearFormulario(ByVal formulario As Form)
            Throw New NotImplementedException("Colorear.ColorearFormulario")
        End Sub

        Public Sub AumentarIndicecol()
            Throw New NotImplementedException("Colorear.AumentarIndicecol")
        End Sub

        Public Function ObtenerColor_Foco() As Color
            Throw New NotImplementedException("Colorear.ObtenerColor_Foco")
        End Function

        Public Function ObtenercolorTextBox() As Color
            Throw New NotImplementedException("Colorear.ObtenercolorTextBox")
        End Function

    End Class

End Namespace
