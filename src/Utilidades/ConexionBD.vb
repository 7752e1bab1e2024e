Namespace Global.Utilidades

    ''' <summary>
    ''' Wraps an OLE DB connection and runs the program's queries and changes on it.
    ''' </summary>
    Public Class ConexionBD

        ''' <summary>The program's main database, in the startup folder.</summary>
        Public Const BaseDatosPrincipal As String = "CambioIdiomas.mdb"

        Public _conexion As System.Data.OleDb.OleDbConnection

        Public Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection)
            _conexion = conexion
        End Sub

        ''' <summary>
        ''' Opens the main database and returns a wrapper on it.
        ''' </summary>
        Public Shared Function AbrirConexion() As ConexionBD
            Dim conexion As New System.Data.OleDb.OleDbConnection("Provider=" & New VariablesIniciales().Provider_BBDD & Application.StartupPath & "\" & BaseDatosPrincipal)
            conexion.Open()
            Return New ConexionBD(conexion)
        End Function

        ''' <summary>
        ''' Reads the whole result of a query, so the reader needs no open connection. A query with
        ''' no text reads no rows.
        ''' </summary>
        Public Function ConsultaBD_DataTableReader(ByVal consulta As String) As System.Data.DataTableReader
            Dim datos As New DataSet
            datos.Tables.Add("Datos")
            If consulta <> "" Then
                Dim adaptador As New System.Data.OleDb.OleDbDataAdapter(consulta, _conexion)
                adaptador.Fill(datos, "Datos")
            End If
            Return datos.Tables("Datos").CreateDataReader()
        End Function

        ''' <summary>
        ''' UPDATE tabla SET valores, on every row when todos is set, else on the rows of condicion.
        ''' historico and the four arguments after it describe a history record, which this program
        ''' keeps nowhere; campos is always empty in its calls.
        ''' </summary>
        Public Sub Update_BD_Local(ByVal tabla As String, ByVal valores As String, ByVal campos As String, ByVal todos As Boolean, ByVal condicion As String, ByVal historico As Boolean,
                                   Optional ByVal historicoTabla As String = "", Optional ByVal historicoCampos As String = "", Optional ByVal historicoValores As String = "", Optional ByVal historicoCodigo As Integer = -1)
            Dim sentencia As String = "UPDATE " & tabla & " SET " & valores
            If Not todos Then sentencia = sentencia & " WHERE " & condicion
            Ejecutar(sentencia)
        End Sub

        ''' <summary>
        ''' Runs the statement it is given (an INSERT or a CREATE TABLE).
        ''' </summary>
        Public Sub Insert_BD_Local(ByVal tabla As String, ByVal sentencia As String, ByVal campos As String, ByVal ejecutar As Boolean, ByVal condicion As String)
            Me.Ejecutar(sentencia)
        End Sub

        ''' <summary>
        ''' Runs orden on nombre, as in ("Tabla", "", False, "DROP TABLE "), with condicion as its
        ''' WHERE when there is one.
        ''' </summary>
        Public Sub Delete_BD_Local(ByVal nombre As String, ByVal condicion As String, ByVal historico As Boolean, ByVal orden As String)
            Dim sentencia As String = orden & nombre
            If condicion.Length > 0 Then sentencia = sentencia & " WHERE " & condicion
            Ejecutar(sentencia)
        End Sub

        Private Sub Ejecutar(ByVal sentencia As String)
            Dim orden As New System.Data.OleDb.OleDbCommand(sentencia, _conexion)
            orden.ExecuteNonQuery()
        End Sub

    End Class

End Namespace
