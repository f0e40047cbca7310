Imports System.Data.OleDb
Module Database
    ''' <summary>
    ''' Data Source is a relative path, so the file is looked up in the process's current working
    ''' directory.
    ''' </summary>
    Private sConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=mcdata.mdb;" & "User ID=Admin;Password="
    ''' <summary>
    ''' Every method here shares this one connection. Each opens it and closes it before returning,
    ''' so calls must not overlap, since opening an already open connection throws.
    ''' </summary>
    Private oOleDbConnection = New  _
        OleDbConnection(sConnString)

    ''' <summary>
    ''' writes or updates a doctor object as an entry in the Doctors table
    ''' </summary>
    ''' <param name="doc">the doctor object to be written to the database.</param>
    ''' <param name="addORupdate">true if adding a new row, false if updating a row.</param>
    ''' <returns>true if write/update is successful, false if it fails.</returns>
    Public Function writeToDatabase(ByVal doc As structs.Doctor, _
    ByVal addORupdate As Boolean) As Boolean

        ' The "ok." written after the update completes this console line. On failure, the
        ' exception text follows it instead.
        Console.Write("writing doctor info to database...")
        Try

            oOleDbConnection.Open()

            'set update/insert queries based on addORupdate flag
            Dim Query As String
            ' Adding needs only the table's schema for NewRow, so the whole table is read.
            ' Updating reads just the one row to change.
            If addORupdate = True Then
                Query = "SELECT * FROM Doctors"
            Else
                Query = "SELECT * FROM Doctors WHERE docID = " & (doc.docID.ToString)
            End If

            Dim cmd As New OleDbCommand(Query, oOleDbConnection)
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            Dim cb As New OleDbCommandBuilder(da)
            da.SelectCommand = cmd
            ' The command builder derives these commands from the SELECT. Generating the update
            ' command needs the table's key column in the result and throws otherwise.
            da.UpdateCommand = cb.GetUpdateCommand()
            da.InsertCommand = cb.GetInsertCommand
            da.Fill(ds, "Doctors")

            If addORupdate = True Then 'add row
                Dim myRow As DataRow
                myRow = ds.Tables("Doctors").NewRow
                myRow("name") = doc.name
                myRow("balance") = doc.balance
                myRow("total") = doc.total
                myRow("ponumber") = doc.ponumber
                myRow("notes") = doc.notes
                myRow("address1") = doc.address1
                myRow("address2") = doc.address2
                myRow("city") = doc.city
                myRow("state") = doc.state
                myRow("zip") = doc.zip
                myRow("phone") = doc.phone
                ds.Tables("Doctors").Rows.Add(myRow)
            Else 'update row
                ' If no doctor has this docID, Rows(0) throws and the method reports False through
                ' the Catch.
                If ds.Tables("Doctors").Rows(0)("docID") <> Nothing Then
                    ds.Tables("Doctors").Rows(0)("name") = doc.name
                    ds.Tables("Doctors").Rows(0)("balance") = doc.balance
                    ds.Tables("Doctors").Rows(0)("total") = doc.total
                    ds.Tables("Doctors").Rows(0)("notes") = doc.notes
                    ds.Tables("Doctors").Rows(0)("ponumber") = doc.ponumber
                    ds.Tables("Doctors").Rows(0)("address1") = doc.address1
                    ds.Tables("Doctors").Rows(0)("address2") = doc.address2
                    ds.Tables("Doctors").Rows(0)("city") = doc.city
                    ds.Tables("Doctors").Rows(0)("state") = doc.state
                    ds.Tables("Doctors").Rows(0)("zip") = doc.zip
                    ds.Tables("Doctors").Rows(0)("phone") = doc.phone
                Else
                    MsgBox("uhoh")
                    Console.WriteLine("Doctor doesn't exist, cant update.")
                    Return False
                End If
            End If

            ' Only rows added or changed since Fill are sent. Rows that were merely loaded by the
            ' SELECT are left as they are.
            da.Update(ds, "Doctors")
            Console.WriteLine("ok.")
            oOleDbConnection.Close()
            Return True
        Catch ex As Exception
            ' The function then ends without Return, so the caller sees the Boolean default,
            ' False.
            Console.WriteLine(ex.ToString)
        Finally
            ' This also runs after Return False and after exceptions, so the shared connection is
            ' closed before the next call.
            If oOleDbConnection.State = ConnectionState.Open Then _
             oOleDbConnection.Close()
        End Try

    End Function

    ''' <summary>
    ''' writes or updates an invoice as an entry in the Invoices table
    ''' </summary>
    ''' <param name="inv">the invoice object to be written to the table.</param>
    ''' <param name="addORupdate">true if adding a new row, false if updating</param>
    ''' <returns>true if write/update sucessful, false if it fails</returns>
    Public Function writeToDatabase(ByVal inv As structs.Invoice, _
    ByVal addORupdate As Boolean) As Boolean
        Console.Write("writing invoice to database...")
        Try
            oOleDbConnection.Open()
            ' OleDb matches "?" placeholders by position, not by the names given below, so the
            ' parameters must be added in the same order as the Invoices columns.
            Dim InsertInvoice As String = _
            "INSERT INTO Invoices VALUES (?, ?, ?, ?, ?, ?)"

            ' The counter advances only from this invoice's own number. For example, invoiceID 41
            ' sets invCount to 42 only where it is still 41. If the stored count has moved on, no
            ' row changes and no error is raised.
            Dim UpdateCount As String = _
            "UPDATE InvoiceCount SET invCount = " & (inv.invoiceID + 1) & _
            " WHERE invCount = " & inv.invoiceID

            Dim cmdInsert As New OleDbCommand(InsertInvoice, oOleDbConnection)
            cmdInsert.Parameters.AddWithValue("@invoiceID", inv.invoiceID)
            ' CStr formats the date with the current culture, so the stored text follows the
            ' machine's regional date format.
            cmdInsert.Parameters.AddWithValue("@invDate", CStr(inv.invDate))
            cmdInsert.Parameters.AddWithValue("@total", inv.total)
            ' A missing note or patient is sent as empty text instead of a parameter left without
            ' a value.
            cmdInsert.Parameters.AddWithValue("@notes", If(inv.notes, ""))
            cmdInsert.Parameters.AddWithValue("@docID", inv.docID)
            cmdInsert.Parameters.AddWithValue("@patient", If(inv.patient, ""))
            Dim cmdCounter As New OleDbCommand(UpdateCount, oOleDbConnection)

            ' The insert and the counter update run outside a transaction. If the counter update
            ' throws, the invoice row stays written and the method returns False.
            cmdInsert.ExecuteNonQuery()
            cmdCounter.ExecuteNonQuery()
            oOleDbConnection.Close()
            Console.WriteLine("ok.")
            Return True

        Catch ex As Exception
            Console.WriteLine(ex.ToString)
        Finally
            If oOleDbConnection.State = ConnectionState.Open Then _
                          oOleDbConnection.Close()
        End Try

    End Function

    ''' <summary>
    ''' determines item type and writes or updates item into the
    ''' appropriate table
    ''' (BaseItems or InvoicedItems table)
    ''' </summary>
    ''' <param name="i">the item object to write to the database</param>
    ''' <param name="addORupdate">true if adding a new row, false if updating</param>
    ''' <returns>true if write/update successful, false if fails</returns>
    Public Function writeToDatabase(ByVal i As structs.Item, _
    ByVal addORupdate As Boolean) As Boolean
        ' determine if its item/sitem
        Dim tableName As String
        Console.Write("writing item to database (type: ")
        If (i.invoiceID = -1) Then tableName = "BaseItems" Else _
            tableName = "InvoicedItems"

        Console.Write(tableName + ")...")

        Try

            oOleDbConnection.Open()

            'set update/insert queries based on tabeName
            Dim Query As String
            ' The same SELECT serves adding and updating. In add mode, any matching row is loaded
            ' but not changed, and the fill supplies the schema NewRow needs.
            Query = "SELECT * FROM " & tableName & _
            " WHERE itemID = " & i.itemID.ToString

            Dim cmd As New OleDbCommand(Query, oOleDbConnection)
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            Dim cb As New OleDbCommandBuilder(da)
            da.SelectCommand = cmd
            da.Fill(ds, tableName)

            If addORupdate Then 'add row
                Dim myRow As DataRow = ds.Tables(tableName).NewRow
                myRow("gold") = i.gold
                myRow("name") = i.name
                myRow("notes") = i.notes
                myRow("price") = i.price
                myRow("special") = i.special
                If (tableName = "InvoicedItems") Then
                    myRow("invoiceID") = i.invoiceID
                Else
                    myRow("itemID") = i.itemID
                End If

                ds.Tables(tableName).Rows.Add(myRow)

            Else 'update row
                If ds.Tables(tableName).Rows(0)("itemID") <> Nothing Then
                    ds.Tables(tableName).Rows(0)("gold") = i.gold
                    ds.Tables(tableName).Rows(0)("name") = i.name
                    ds.Tables(tableName).Rows(0)("notes") = i.notes
                    ds.Tables(tableName).Rows(0)("price") = i.price
                    ds.Tables(tableName).Rows(0)("special") = i.special
                    ds.Tables(tableName).Rows(0)("itemID") = i.itemID
                Else
                    Console.WriteLine("item doesn't exist, cant update.")
                    Return False
                End If
            End If

            da.UpdateCommand = cb.GetUpdateCommand()
            da.InsertCommand = cb.GetInsertCommand
            da.Update(ds, tableName)
            Console.WriteLine("ok.")
            oOleDbConnection.Close()

            Return True
        Catch ex As Exception
            Console.WriteLine(ex.ToString)
        Finally
            If oOleDbConnection.State = ConnectionState.Open Then _
            oOleDbConnection.Close()
        End Try
    End Function

    ''' <summary>
    ''' creates a new row for an item in a particular invoice. writes
    ''' item to database in the InvoicedItems table unless
    ''' it already exists. then writes are disallowed.
    ''' </summary>
    ''' <param name="i">the item object to write to the database</param>
    ''' <returns>true if write successful, false if not</returns>
    ''' <remarks>
    ''' currently assumes that itemID of item passed in is the highest ID.
    ''' history of invoicing items can be tracked by added a date column to this table
    ''' </remarks>
    Public Function writeToDatabase(ByVal i() As structs.Item) As Boolean

        Console.Write("writing item to database (type: item ARRAY)...")

        Try

            oOleDbConnection.Open()
            ' This SELECT supplies the schema and the insert command. Any rows it loads stay
            ' untouched, so only the rows added in the loop are written.
            Dim Query As String = _
            "SELECT * FROM InvoicedItems WHERE invoiceID = -1"

            Dim cmd As New OleDbCommand(Query, oOleDbConnection)
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            Dim cb As New OleDbCommandBuilder(da)
            da.SelectCommand = cmd
            da.Fill(ds, "InvoicedItems")

            Dim myRow As DataRow
            ' The row count comes from Form3.numElements, not from i.Length, so the array must
            ' hold at least that many items. With zero, nothing is written but True is still
            ' returned.
            For j As Integer = 0 To Form3.numElements - 1

                Console.WriteLine("pass " & j & "numE is: " & Form3.numElements)

                myRow = ds.Tables("InvoicedItems").NewRow
                myRow("name") = i(j).name
                myRow("qty") = i(j).qty
                myRow("notes") = i(j).notes
                myRow("discount") = i(j).discount
                myRow("price") = i(j).price
                myRow("invoiceID") = i(j).invoiceID
                ds.Tables("InvoicedItems").Rows.Add(myRow)
            Next

            da.UpdateCommand = cb.GetUpdateCommand()
            da.InsertCommand = cb.GetInsertCommand
            ' The adapter sends the added rows one at a time and stops at the first failure. Rows
            ' sent before it remain in InvoicedItems while the method returns False.
            da.Update(ds, "InvoicedItems")
            Console.WriteLine("ok.")
            oOleDbConnection.Close()
            Return True
        Catch ex As Exception
            Console.WriteLine(ex.ToString)
        Finally
            If oOleDbConnection.State = ConnectionState.Open Then _
            oOleDbConnection.Close()
        End Try

    End Function
   
    ''' <summary>
    ''' reads a dataset from a database using specified select query
    ''' </summary>
    ''' <param name="SQLSelectCmd">the select command to use</param>
    ''' <param name="table">the tablename that should store the returned dataset</param>
    ''' <returns>a dataset object filled with the result of the query</returns>
    Public Function readFromDatabase(ByVal SQLSelectCmd As String, _
    ByVal table As String) As DataSet

        Console.Write("reading database...")
        Try
            ' This replaces the shared connection object, and all later writes use the new one.
            oOleDbConnection = New OleDbConnection(sConnString)

            oOleDbConnection.Open()

            Dim cmd As New OleDbCommand(SQLSelectCmd, oOleDbConnection)
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            da.SelectCommand = cmd
            da.Fill(ds, table)

            Console.WriteLine("ok.")
            oOleDbConnection.Close()
            Return ds

        Catch ex As Exception
            ' After a failure the function ends without Return, so callers receive Nothing and
            ' must check for it before using the DataSet.
            Console.WriteLine(ex.ToString)
        Finally
            If oOleDbConnection.State = ConnectionState.Open Then _
              oOleDbConnection.Close()
        End Try

    End Function

    ''' <summary>
    ''' initializes all tables in a new database to be ready
    ''' to read/write the required objects
    ''' </summary>
    ''' <returns>true if initialization successful, false if not</returns>
    Public Function initializeNewDatabase() As Boolean
        Dim initialized As Boolean = True
        Try

            oOleDbConnection = New OleDbConnection(sConnString)
            oOleDbConnection.Open()

            Dim command As OleDbCommand
            For Each createTable As String In New String() { _
                "CREATE TABLE Doctors (docID COUNTER PRIMARY KEY, name TEXT(255), balance DOUBLE, total DOUBLE, notes MEMO, ponumber LONG, address1 TEXT(255), address2 TEXT(255), city TEXT(255), state TEXT(255), zip TEXT(255), phone TEXT(255))", _
                "CREATE TABLE InvoiceCount (invCount LONG)", _
                "CREATE TABLE BaseItems (itemID LONG PRIMARY KEY, name TEXT(255), price DOUBLE, special YESNO, gold YESNO, notes MEMO)", _
                "CREATE TABLE InvoicedItems (itemID COUNTER PRIMARY KEY, name TEXT(255), qty LONG, notes MEMO, discount DOUBLE, price DOUBLE, invoiceID LONG, gold YESNO, special YESNO)", _
                "CREATE TABLE Invoices (invoiceID LONG, invDate TEXT(50), total DOUBLE, notes MEMO, docID LONG, patient TEXT(255))"}
                command = New OleDbCommand(createTable, oOleDbConnection)
                command.ExecuteNonQuery()
            Next

            ' The first invoice number handed out.
            command = New OleDbCommand("INSERT INTO InvoiceCount (invCount) VALUES (?)", oOleDbConnection)
            command.Parameters.AddWithValue("@invCount", 1)
            command.ExecuteNonQuery()

        Catch ex As Exception
            Console.WriteLine(vbCrLf + "Inside table/column creation" + vbCrLf & ex.ToString)
            initialized = False
        Finally
            If oOleDbConnection.State = ConnectionState.Open Then _
            oOleDbConnection.Close()

        End Try
        Return initialized
    End Function

    Public Function CreateAccessDatabase(ByVal DatabaseFullPath As String) As Boolean
        Dim Catalog As ADOX.Catalog = New ADOX.Catalog()

        Try
            Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DatabaseFullPath

            ' Only a COMException, as raised when the file cannot be created, leads to False. Any
            ' other exception reaches the caller.
            Catalog.Create(connectionString)

            CreateAccessDatabase = True
        Catch COMex As System.Runtime.InteropServices.COMException
            CreateAccessDatabase = False
        Finally
            ' This only drops the reference; the COM object is released when the runtime frees it.
            Catalog = Nothing
        End Try
    End Function

    Private Sub createSQLDatabase()

        Dim cn As New SqlClient.SqlConnection("Server=(local)\netsdk;" & _
    "uid=sa;pwd=;database=master")
        ' The data file starts at 2 MB and grows by 10% per step, for example from 2 MB to 2.2 MB,
        ' up to 100 MB. The log starts at 1 MB and grows up to 50 MB.
        Dim cmd As New SqlClient.SqlCommand("CREATE DATABASE MyDatabase " & _
            "ON PRIMARY " & _
            "(NAME = MyDatabase_Data, " & _
            " FILENAME = 'D:\MyFolder\MyDatabaseData.mdf', " & _
            " SIZE = 2MB, " & _
            " MAXSIZE = 100MB, " & _
            " FILEGROWTH = 10%) " & _
            " LOG ON " & _
            "(NAME = MyDatabase_Log, " & _
            " FILENAME = 'mcdata.ldf', " & _
            " SIZE = 1MB, " & _
            " MAXSIZE = 50MB, " & _
            " FILEGROWTH = 10%) ", cn)
        Try
            cn.Open()
            cmd.ExecuteNonQuery()
            MsgBox("Database created successfully", MsgBoxStyle.Information, "SQL Database Status")
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try
    End Sub

End Module
