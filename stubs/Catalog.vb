' Stand-in for the COM component ADOX.Catalog: Create makes the empty database, an SQLite file at
' the place of the Jet .mdb file.
<System.Runtime.InteropServices.ProgId("ADOX.Catalog")>
Public Class Catalog

    Public Sub Create(ByVal connectionString As String)
        OpenDatabase(connectionString, SqliteOpenMode.ReadWriteCreate).Close()
    End Sub
End Class
