Public Class MainWindowTests
    Inherits ProgramTest

    <Fact>
    Public Sub FirstStartCreatesTheDatabaseAndLoadsFromIt()
        Dim main As Form1 = StartProgram()

        Assert.StartsWith("WARNING - database is missing, default database created.", Messages.Single())
        Assert.Equal({"BaseItems", "Doctors", "InvoiceCount", "InvoicedItems", "Invoices"},
                     Query("SELECT name FROM sqlite_master WHERE type = 'table' AND name <> 'sqlite_sequence' ORDER BY name").Rows.Cast(Of DataRow)().Select(Function(r) r(0)))
        Assert.Equal(Date.Today.ToString("M/d/yyyy"), main.txtDate.Text)
        Assert.Equal("1", main.txtInvoice.Text)
        Assert.Equal("", main.cboDoctors.Text)
        Assert.Equal(1, main.cboDoctors.Items.Count)
    End Sub

    <Fact>
    Public Sub StartListsTheStoredDoctorsAndTheNextInvoiceNumber()
        NewDatabase()
        Execute("INSERT INTO Doctors (name, ponumber) VALUES (?, ?)", "Smith,John", 55)
        Execute("INSERT INTO Doctors (name) VALUES (?)", ",Acme Dental")
        Execute("UPDATE InvoiceCount SET invCount = ?", 120)

        Dim main As Form1 = StartProgram()

        Assert.Empty(Messages)
        Assert.Equal({"Smith,John", ",Acme Dental", ""}, main.cboDoctors.Items.Cast(Of DataRowView)().Select(Function(r) r("name").ToString()))
        Assert.Equal("120", main.txtInvoice.Text)
    End Sub
End Class
