' Stand-in for ADOX (Microsoft ADO Ext. for DDL and Security), which Mono does not have:
' Catalog.Create makes the empty database file that the OleDb stand-in then opens with SQLite.
Namespace Global.ADOX

    Public Class Catalog
        Public Function Create(ByVal connectString As String) As Object
            Dim path As String = System.Data.OleDb.OleDbConnection.DataSourceOf(connectString)
            If IO.File.Exists(path) Then Throw New IO.IOException("Database already exists.")
            IO.File.Create(path).Dispose()
            Return Nothing
        End Function
    End Class

End Namespace
