Namespace Global.Utilidades

    ''' <summary>
    ''' Wraps an OLE DB connection and runs the program's queries and changes on it.
    ''' </summary>
    Public Class ConexionBD

        Public _conexion As System.Data.OleDb.OleDbConnection

        Public Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection)
            _conexion = conexion
        End Sub

        Public Shared Function AbrirConexion() As ConexionBD
            Throw New NotImplementedException("ConexionBD.AbrirConexion")
        End Function

        Public Function ConsultaBD_DataTableReader(ByVal consulta As String) As System.Data.DataTableReader
            Throw New NotImplementedException("ConexionBD.ConsultaBD_DataTableReader")
        End Function

        Public Sub Update_BD_Local(ByVal tabla As String, ByVal valores As String, ByVal campos As String, ByVal todos As Boolean, ByVal condicion As String, ByVal historico As Boolean,
                                   Optional ByVal p7 As String = "", Optional ByVal p8 As String = "", Optional ByVal p9 As String = "", Optional ByVal p10 As Integer = -1)
            Throw New NotImplementedException("ConexionBD.Update_BD_Local")
        End Sub

        Public Sub Insert_BD_Local(ByVal tabla As String, ByVal sentencia As String, ByVal campos As String, ByVal ejecutar As Boolean, ByVal condicion As String)
            Throw New NotImplementedException("ConexionBD.Insert_BD_Local")
        End Sub

        Public Sub Delete_BD_Local(ByVal nombre As String, ByVal condicion As String, ByVal historico As Boolean, ByVal orden As String)
            Throw New NotImplementedException("ConexionBD.Delete_BD_Local")
        End Sub

    End Class

End Namespace
