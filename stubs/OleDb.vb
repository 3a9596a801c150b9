' Stand-in for the Jet OLE DB provider (System.Data.OleDb), which Mono does not implement and which does
' not exist off Windows. It holds only the members that FormDictionary calls and hands the SQL to SQLite
' through Mono.Data.Sqlite: the database is the SQLite file named by the connection string's Data Source.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As Mono.Data.Sqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim settings As New Common.DbConnectionStringBuilder()
            settings.ConnectionString = connectionString
            Dim sqliteSettings As New Mono.Data.Sqlite.SqliteConnectionStringBuilder()
            ' Backslashes are folder separators, and the file is opened only where it exists, as Jet does.
            sqliteSettings.DataSource = CStr(settings("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            sqliteSettings.FailIfMissing = True
            Connection = New Mono.Data.Sqlite.SqliteConnection(sqliteSettings.ConnectionString)
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Command As Mono.Data.Sqlite.SqliteCommand

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Command = New Mono.Data.Sqlite.SqliteCommand(cmdText, connection.Connection)
        End Sub

        ' SQLite binds a ? placeholder by position, so a parameter's name is only a label, as in OleDb.
        Public ReadOnly Property Parameters As Mono.Data.Sqlite.SqliteParameterCollection
            Get
                Return Command.Parameters
            End Get
        End Property
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly Command As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Command = selectCommand
        End Sub

        ' Fill opens and closes the connection around the query.
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return New Mono.Data.Sqlite.SqliteDataAdapter(Command.Command).Fill(dataSet, srcTable)
        End Function
    End Class

End Namespace
