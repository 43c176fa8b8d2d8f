' Stand-in for the COM component ADODB.Connection on the Jet 4.0 provider: the database is the
' SQLite file that ADOX.Catalog created.
<System.Runtime.InteropServices.ProgId("ADODB.Connection")>
Public Class Connection

    Friend Database As SqliteConnection

    ' Like Jet, fails when the database file is not there.
    Public Sub Open(ByVal connectionString As String)
        Database = OpenDatabase(connectionString, SqliteOpenMode.ReadWrite)
    End Sub

    Public Sub Execute(ByVal commandText As String)
        Using command As New SqliteCommand(commandText, Database)
            command.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Close()
        Database.Close()
    End Sub
End Class
