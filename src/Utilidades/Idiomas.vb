Namespace Global.Utilidades

    ''' <summary>
    ''' Translates a form's control texts into the chosen language.
    ''' </summary>
    Public Class Idiomas

        ''' <summary>
        ''' Replaces the text of the form and of each of its controls that equals a Caption of
        ''' MensajesTraducidos, on the given language connection, with its Traduccion, when it has one.
        ''' </summary>
        Public Sub TraducirFormulario(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal formulario As Form)
            Dim traducciones As New Dictionary(Of String, String)
            Dim lector As System.Data.DataTableReader = New ConexionBD(conexion).ConsultaBD_DataTableReader("SELECT Caption, Traduccion FROM MensajesTraducidos")
            Do While lector.Read
                If Not IsDBNull(lector("Caption")) AndAlso Not IsDBNull(lector("Traduccion")) AndAlso lector("Traduccion") <> "" Then traducciones(lector("Caption")) = lector("Traduccion")
            Loop
            If traducciones.ContainsKey(formulario.Text) Then formulario.Text = traducciones(formulario.Text)
            TraducirControles(formulario, traducciones)
        End Sub

        Private Sub TraducirControles(ByVal padre As Control, ByVal traducciones As Dictionary(Of String, String))
            For Each c As Control In padre.Controls
                If traducciones.ContainsKey(c.Text) Then c.Text = traducciones(c.Text)
                TraducirControles(c, traducciones)
            Next
        End Sub

    End Class

End Namespace
