' Stand-in for System.Data.OleDb, whose Jet connection throws in its constructor under Mono.
' It declares only the OleDb types and members the program calls, and hands their SQL to SQLite
' (Mono.Data.Sqlite) in the file named by the connection string's Data Source.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' A connection on the SQLite file named by Data Source; backslashes in the path become the
    ''' platform's separator. A missing or empty file opens as an empty database.
    ''' </summary>
    Public Class OleDbConnection

        Private ReadOnly _cadena As String
        Private ReadOnly _partes As New System.Data.Common.DbConnectionStringBuilder()
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            _cadena = connectionString
            _partes.ConnectionString = connectionString
            Sqlite = New SqliteConnection("Data Source=" & DataSource)
        End Sub

        Public ReadOnly Property ConnectionString As String
            Get
                Return _cadena
            End Get
        End Property

        Public ReadOnly Property DataSource As String
            Get
                Return Valor("Data Source").Replace("\"c, IO.Path.DirectorySeparatorChar)
            End Get
        End Property

        Public ReadOnly Property Database As String
            Get
                Return Valor("Initial Catalog")
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Private Function Valor(ByVal clave As String) As String
            Dim v As Object = Nothing
            If _partes.TryGetValue(clave, v) Then Return CStr(v)
            Return ""
        End Function

    End Class

    ''' <summary>
    ''' Runs a statement that returns no rows. In a CREATE TABLE, Jet's AUTOINCREMENT and COUNTER
    ''' column types, which SQLite doesn't take as types, become its own auto-numbered key.
    ''' </summary>
    Public Class OleDbCommand

        Private ReadOnly _orden As SqliteCommand

        Public Sub New(ByVal sql As String, ByVal conexion As OleDbConnection)
            If sql.Trim().StartsWith("CREATE TABLE", StringComparison.OrdinalIgnoreCase) Then
                sql = Text.RegularExpressions.Regex.Replace(sql, "\b(autoincrement|counter)\b", "INTEGER PRIMARY KEY AUTOINCREMENT", Text.RegularExpressions.RegexOptions.IgnoreCase)
            End If
            _orden = New SqliteCommand(sql, conexion.Sqlite)
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return _orden.ExecuteNonQuery()
        End Function

    End Class

    ''' <summary>
    ''' Fills a DataSet from a query, opening and closing the connection itself when it is closed.
    ''' </summary>
    Public Class OleDbDataAdapter

        Private ReadOnly _adaptador As SqliteDataAdapter

        Public Sub New(ByVal sql As String, ByVal conexion As OleDbConnection)
            _adaptador = New SqliteDataAdapter(sql, conexion.Sqlite)
        End Sub

        Public Function Fill(ByVal datos As DataSet, ByVal tabla As String) As Integer
            Return _adaptador.Fill(datos, tabla)
        End Function

    End Class

End Namespace
