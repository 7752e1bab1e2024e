Namespace Global.ConfRegional

    ''' <summary>
    ''' The regional settings window that the flag opens.
    ''' </summary>
    Public Class frm_Principal
        Inherits Form

        Public Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Utilidades.Redimensionar, ByVal idioma As String)
            Throw New NotImplementedException("ConfRegional.frm_Principal")
        End Sub

    End Class

End Namespace
