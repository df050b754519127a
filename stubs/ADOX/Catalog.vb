' Stands in for ADOX.Catalog, the COM library that makes new Jet data files, which this machine lacks.
' The OleDb stand-in keeps a data file as a SQLite database, and an empty file is an empty SQLite
' database: Create makes that empty file at the connection string's Data Source. Like the real
' catalog it fails when the file already exists.
Namespace Global.ADOX

    Public Class Catalog
        Public Sub Create(connectionString As String)
            Dim cs As New System.Data.Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}
            IO.File.Open(cs("Data Source"), IO.FileMode.CreateNew).Dispose()
        End Sub
    End Class

End Namespace
