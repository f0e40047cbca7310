' Stand-in for ADOX, the COM library (Microsoft ADO Ext. for DDL and Security) that creates an empty
' Jet database. Here the database is the SQLite file the OleDb stand-in opens: an empty file is an
' empty SQLite database.
Namespace ADOX

    Public Class Catalog
        ''' <summary>Creates the empty database file named by the connection string's Data Source.</summary>
        Public Sub Create(ByVal connectString As String)
            Dim jet As New DbConnectionStringBuilder()
            jet.ConnectionString = connectString
            Try
                File.Open(CStr(jet("Data Source")), FileMode.CreateNew).Dispose()
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                ' ADOX reports a file it cannot create as a COM error.
                Throw New COMException(ex.Message, ex)
            End Try
        End Sub
    End Class

End Namespace
