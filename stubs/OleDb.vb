' Stand-in for the Jet OLE DB provider, which Mono lacks (its OleDbConnection throws
' NotImplementedException). It holds only the members that Dados.vb calls and hands the
' connection string's data source file and the command's SQL to SQLite (Mono.Data.Sqlite),
' so Cadastro.mdb is a SQLite database here.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim builder As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim file As String = CStr(builder("data source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            ' As with Jet, a missing file is an error, not a new empty database.
            Sqlite = New SqliteConnection("Data Source=" & file & ";FailIfMissing=True")
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Sqlite As SqliteCommand

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Sqlite = New SqliteCommand(commandText, connection.Sqlite)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly adapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommand As OleDbCommand)
            adapter = New SqliteDataAdapter(selectCommand.Sqlite)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return adapter.Fill(dataSet, srcTable)
        End Function
    End Class
End Namespace
