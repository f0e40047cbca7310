''' <summary>
''' Drives the main window, Form1, against a SQLite database in each test's own working folder,
''' using the ProgramTest helpers that start the form, run SQL and record message boxes. The first
''' class checks what loading does with no database, and then with stored doctors and a stored
''' invoice count. The second class seeds the database before StartProgram, so the window loads that
''' data. It then feeds boxes through Enter, where a refusal shows as focus staying on the box with
''' an ErrorProvider message.
''' </summary>
Public Class MainWindowTests
    Inherits ProgramTest

    <Fact>
    Public Sub FirstStartCreatesTheDatabaseAndLoadsFromIt()
        Dim main As Form1 = StartProgram()

        ' Single also proves that exactly one message box was answered while the window loaded.
        Assert.StartsWith("WARNING - database is missing, default database created.", Messages.Single())
        ' sqlite_sequence is excluded because SQLite creates it for AUTOINCREMENT tables, so it is
        ' not one of the program's own tables.
        Assert.Equal({"BaseItems", "Doctors", "InvoiceCount", "InvoicedItems", "Invoices"},
                     Query("SELECT name FROM sqlite_master WHERE type = 'table' AND name <> 'sqlite_sequence' ORDER BY name").Rows.Cast(Of DataRow)().Select(Function(r) r(0)))
        Assert.Equal(Date.Today.ToString("M/d/yyyy"), main.txtDate.Text)
        Assert.Equal("1", main.txtInvoice.Text)
        Assert.Equal("", main.cboDoctors.Text)
        ' The one item is the blank entry, which the list keeps even when no doctors are stored.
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
        ' The order is not ascending by name: ',' sorts before 'S', yet Smith comes first. The
        ' blank entry comes last.
        Assert.Equal({"Smith,John", ",Acme Dental", ""}, main.cboDoctors.Items.Cast(Of DataRowView)().Select(Function(r) r("name").ToString()))
        ' The box shows invCount itself, 120, not the next number after it, just as a fresh
        ' database shows 1.
        Assert.Equal("120", main.txtInvoice.Text)
    End Sub
End Class

Public Class MainWindowInputTests
    Inherits ProgramTest

    Private ReadOnly main As Form1

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own seeded database and
    ''' window.
    ''' </summary>
    Public Sub New()
        NewDatabase()
        Execute("INSERT INTO Doctors (name, ponumber) VALUES (?, ?)", "Smith,John", 55)
        Execute("INSERT INTO Doctors (name) VALUES (?)", ",Acme Dental")
        Execute("UPDATE InvoiceCount SET invCount = ?", 120)
        main = StartProgram()
    End Sub

    ''' <summary>Fills a box and moves on to the patient box; False when focus has to stay.</summary>
    Private Function Enter(ByVal box As Control, ByVal text As String) As Boolean
        ' Focusing the box first makes the move to txtPatient a real focus change, so the box's
        ' validation runs.
        main.ActiveControl = box
        box.Text = text
        main.ActiveControl = main.txtPatient
        ' A box that fails validation cancels the move, which leaves ActiveControl on the box.
        Return main.ActiveControl Is main.txtPatient
    End Function

    <Fact>
    Public Sub DateBoxExpandsTwoDigitYearsAndRefusesDaysMonthsAndFormsThatDoNotExist()
        ' 80 becomes 1980 and 05 becomes 2005, so the century cut-off lies between the two.
        Assert.True(Enter(main.txtDate, "3/4/80"))
        Assert.Equal("3/4/1980", main.txtDate.Text)
        Assert.True(Enter(main.txtDate, "3/4/05"))
        Assert.Equal("3/4/2005", main.txtDate.Text)

        ' Even in the leap year 2024, February has at most 29 days, so this input gets the
        ' day-specific message.
        Assert.False(Enter(main.txtDate, "2/30/2024"))
        Assert.Equal("That day doesn't exist in that month from that year", main.ErrorProvider1.GetError(main.txtDate))
        Assert.Same(main.txtDate, main.ActiveControl)
        ' Month 13 and a date with no year both get the generic message.
        For Each wrong As String In {"13/1/2020", "1/2"}
            Assert.False(Enter(main.txtDate, wrong))
            Assert.Equal("Enter a valid date", main.ErrorProvider1.GetError(main.txtDate))
            Assert.Same(main.txtDate, main.ActiveControl)
        Next

        Assert.True(Enter(main.txtDate, "12/31/2024"))
        Assert.Equal("", main.ErrorProvider1.GetError(main.txtDate))
    End Sub

    <Fact>
    Public Sub DoctorBoxCompletesAndChoosingADoctorFillsItsPONumber()
        main.ActiveControl = main.cboDoctors
        ' Typing "Sm" completes to the matching doctor and selects the completed part, which
        ' further keys would replace.
        Type(main.cboDoctors, "Sm")

        Assert.Equal("Smith,John", main.cboDoctors.Text)
        Assert.Equal("ith,John", main.cboDoctors.SelectedText)
        Assert.Equal("55", main.txtPONumber.Text)
        ' currDocID is read through the type, so it is shared and must equal the docID that SQLite
        ' assigned to Smith.
        Assert.Equal(CInt(Query("SELECT docID FROM Doctors WHERE name = 'Smith,John'").Rows(0)(0)), CInt(Form1.currDocID))
        main.ActiveControl = main.txtPatient
        Assert.Same(main.txtPatient, main.ActiveControl)

        ' Text that matches no doctor is refused when the box is left.
        Assert.False(Enter(main.cboDoctors, "Zz"))
        Assert.Equal("Select a doctor from the list.", main.ErrorProvider1.GetError(main.cboDoctors))
    End Sub

    <Fact>
    Public Sub NumberBoxesTakeDigitsOnlyAndNoInvoiceNumberBelowTheCount()
        Assert.False(Enter(main.txtPONumber, "12a"))
        Assert.Equal("Can only have number in this box.", main.ErrorProvider1.GetError(main.txtPONumber))
        Assert.True(Enter(main.txtPONumber, "12"))

        ' With invCount at 120, the value 119 counts as an existing invoice, while 120 itself is
        ' accepted.
        Assert.False(Enter(main.txtInvoice, "119"))
        Assert.Equal("That invoice already exists.  Use a different number", main.ErrorProvider1.GetError(main.txtInvoice))
        Assert.True(Enter(main.txtInvoice, "120"))
        Assert.Equal("", main.ErrorProvider1.GetError(main.txtInvoice))
    End Sub

    <Fact>
    Public Sub CreateAnInvoiceIsRefusedUntilADoctorIsChosen()
        main.Button1.PerformClick()
        Pump()

        Assert.Equal("Choose a Doctor first before creating an invoice.", Messages.Single())
        ' The only open form is still main, so no invoice window was opened.
        Assert.Equal({main}, Application.OpenForms.Cast(Of Form)())
        Assert.True(main.Visible)
    End Sub

    <Fact>
    Public Sub QuitClosesTheProgram()
        main.Button5.PerformClick()
        Pump()

        Assert.Empty(Application.OpenForms)
    End Sub
End Class
