' Part of the stand-ins for the Windows COM components: maps the Windows drive paths that the
' forms name onto a folder of this machine, $FSLOGBOOK_DRIVES/<drive letter>/..., the user's
' home folder when FSLOGBOOK_DRIVES is unset.
Friend Module Drives

    Friend Function MapPath(ByVal windowsPath As String) As String
        Dim root As String = Environment.GetEnvironmentVariable("FSLOGBOOK_DRIVES")
        If String.IsNullOrEmpty(root) Then root = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
        Dim parts As New List(Of String) From {root, windowsPath.Substring(0, 1)}
        parts.AddRange(windowsPath.Substring(2).Split(New Char() {"\"c}, StringSplitOptions.RemoveEmptyEntries))
        Return Path.Combine(parts.ToArray())
    End Function

    ' The Data Source of a Jet connection string, e.g. "Provider = ...; Data Source = C:\x.mdb".
    Friend Function DataSourceOf(ByVal connectionString As String) As String
        Dim builder As New System.Data.Common.DbConnectionStringBuilder()
        builder.ConnectionString = connectionString
        Return MapPath(CStr(builder("Data Source")))
    End Function

    ' Opens the SQLite database that stands at the Jet database's place; only ADOX.Catalog
    ' creates a missing one.
    Friend Function OpenDatabase(ByVal connectionString As String, ByVal mode As SqliteOpenMode) As SqliteConnection
        Dim builder As New SqliteConnectionStringBuilder() With {
            .DataSource = DataSourceOf(connectionString), .Mode = mode, .Pooling = False}
        Dim connection As New SqliteConnection(builder.ToString())
        connection.Open()
        Return connection
    End Function
End Module
