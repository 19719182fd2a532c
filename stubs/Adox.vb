' Stand-in for the ADOX catalog (Microsoft ADO Ext., a COM library that makes Jet .mdb files).
' There is no COM or Jet under Mono: the database is an SQLite file, made through Mono.Data.Sqlite
' and read by the OleDb stand-in in JetOleDb.vb. Only the member the program calls is provided.
Imports System.IO
Imports Mono.Data.Sqlite
Imports Jet = System.Data.OleDb.Jet

Namespace Global.ADOX

    Public Class Catalog

        ''' <summary>
        ''' Makes the empty database file named by the Jet connection string. As in Jet, an existing
        ''' file is refused. The password goes into the hidden MSysPassword table that Open checks.
        ''' </summary>
        Public Sub Create(ConnectString As String)
            Dim source As String = Nothing
            Dim password As String = Nothing
            Jet.ParseConnectionString(ConnectString, source, password)
            Dim path As String = Jet.LocalPath(source)
            If File.Exists(path) Then Throw New InvalidOperationException("Database already exists.")
            Using connection As New SqliteConnection("Data Source=" & path)
                connection.Open()
                Using command As New SqliteCommand("CREATE TABLE MSysPassword (Pwd TEXT); INSERT INTO MSysPassword VALUES (@pwd)", connection)
                    command.Parameters.Add(New SqliteParameter("@pwd", If(password, "")))
                    command.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace
