Namespace Global.ConfRegional

    ''' <summary>
    ''' The regional settings window that the flag opens: it shows the regional settings that the
    ''' program runs with (culture, date and number formats), titled with the window's language.
    ''' </summary>
    Public Class frm_Principal
        Inherits Form

        Public Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Utilidades.Redimensionar, ByVal idioma As String)
            Dim cultura As Globalization.CultureInfo = Globalization.CultureInfo.CurrentCulture
            Text = "Configuración regional " & idioma
            ClientSize = New Size(400, 120)
            Controls.Add(New Label With {.Dock = DockStyle.Fill, .Text = String.Format("{0}{4}Fecha: {1}{4}Decimales: {2}{4}Miles: {3}", cultura.DisplayName, cultura.DateTimeFormat.ShortDatePattern, cultura.NumberFormat.NumberDecimalSeparator, cultura.NumberFormat.NumberGroupSeparator, vbCrLf)})
        End Sub

    End Class

End Namespace
