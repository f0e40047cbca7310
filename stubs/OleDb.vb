' Stand-in for the Jet OLE DB provider (System.Data.OleDb with Microsoft.Jet.OLEDB.4.0), which is
' Windows-only: Mono's System.Data.OleDb throws NotImplementedException. It holds only the members
' Database.vb calls and hands the work on to Mono.Data.Sqlite: the file named by the connection
' string's Data Source is an SQLite database. The classes live in the program's own namespace so
' that Database.vb binds to them before its Imports System.Data.OleDb.
Namespace BelviLor

    Public Class OleDbConnection
        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim jet As New DbConnectionStringBuilder()
            jet.ConnectionString = connectionString
            ' Jet does not create a missing database on open, so neither does this.
            Inner = New SqliteConnection("Data Source=" & CStr(jet("Data Source")) & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Inner As SqliteCommand

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Inner = New SqliteCommand(JetSql.ToSqlite(commandText), connection.Inner)
        End Sub

        Friend Sub New(ByVal inner As SqliteCommand)
            Me.Inner = inner
        End Sub

        ''' <summary>"?" placeholders bind by position, as in Jet, whatever the parameters are named.</summary>
        Public ReadOnly Property Parameters() As SqliteParameterCollection
            Get
                Return Inner.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand

        Friend Function Adapter() As SqliteDataAdapter
            Dim sqlite As New SqliteDataAdapter(SelectCommand.Inner)
            If InsertCommand IsNot Nothing Then sqlite.InsertCommand = InsertCommand.Inner
            If UpdateCommand IsNot Nothing Then sqlite.UpdateCommand = UpdateCommand.Inner
            Return sqlite
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adapter().Fill(dataSet, srcTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adapter().Update(dataSet, srcTable)
        End Function
    End Class

    ''' <summary>Derives the insert and update commands from the adapter's SELECT, as Jet's builder does.</summary>
    Public Class OleDbCommandBuilder
        Private ReadOnly dataAdapter As OleDbDataAdapter

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            dataAdapter = adapter
        End Sub

        Public Function GetInsertCommand() As OleDbCommand
            Return New OleDbCommand(New SqliteCommandBuilder(dataAdapter.Adapter()).GetInsertCommand())
        End Function

        Public Function GetUpdateCommand() As OleDbCommand
            Return New OleDbCommand(New SqliteCommandBuilder(dataAdapter.Adapter()).GetUpdateCommand())
        End Function
    End Class

    ''' <summary>Rewrites the parts of Jet SQL that SQLite reads otherwise.</summary>
    Friend Module JetSql
        Function ToSqlite(ByVal sql As String) As String
            ' Even pieces lie outside single-quoted literals; only those are rewritten.
            Dim pieces() As String = If(sql, "").Split("'"c)
            For i As Integer = 0 To pieces.Length - 1 Step 2
                pieces(i) = Regex.Replace(pieces(i), "\bYes\b", "1", RegexOptions.IgnoreCase)
                pieces(i) = Regex.Replace(pieces(i), "\bNo\b", "0", RegexOptions.IgnoreCase)
                ' A COUNTER numbers new rows itself; in SQLite only an INTEGER PRIMARY KEY does.
                pieces(i) = Regex.Replace(pieces(i), "\bCOUNTER(\s+PRIMARY\s+KEY)?\b", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
            Next
            Return String.Join("'", pieces)
        End Function
    End Module

End Namespace
