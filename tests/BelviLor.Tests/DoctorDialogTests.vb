''' <summary>
''' Drives the doctor dialog that the main window's Button3 opens: adding a doctor, storing a
''' company, refusing bad input and editing an existing row. Each test starts from a new database
''' holding only Smith,John, so the row counts and list positions asserted below include that
''' doctor.
''' </summary>
Public Class DoctorDialogTests
    Inherits ProgramTest

    Public Sub New()
        NewDatabase()
        ' Names are stored as Last,First, the form the main window's list and the Doctor lookup
        ' also use.
        Execute("INSERT INTO Doctors (name, balance, ponumber) VALUES (?, ?, ?)", "Smith,John", 0, 55)
    End Sub

    Private Shared Function Doctor(ByVal name As String) As DataRow
        ' Doubling single quotes keeps a name inside the SQL literal; Single fails the test unless
        ' exactly one row has that name.
        Return Query("SELECT * FROM Doctors WHERE name = '" & name.Replace("'", "''") & "'").Rows.Cast(Of DataRow)().Single()
    End Function

    <Fact>
    Public Sub AddingADoctorSavesEveryFieldAndTheMainWindowListsItAndTakesInput()
        Dim main As Form1 = StartProgram()

        WithDialog(Of docInfo)(main.Button3,
            Sub(dialog)
                dialog.txtFirst.Text = "Mary"
                dialog.txtLast.Text = "Jones"
                ' A typed first name disables the company box.
                Assert.False(dialog.txtCompany.Enabled)
                dialog.txtBalance.Text = "12.5"
                dialog.txtPONumber.Text = "77"
                dialog.rtbNotes.Text = "night calls"
                dialog.txtAddress1.Text = "1 Main St"
                dialog.txtAddress2.Text = "Suite 2"
                dialog.txtCity.Text = "Madison"
                dialog.txtState.Text = "WI"
                dialog.txtZip.Text = "53703"
                dialog.txtPhone.Text = "555-1234"
                dialog.btnAdd.PerformClick()
            End Sub)
        Pump()

        Assert.Equal("Doctor information saved successfully", Messages.Single())
        Assert.Empty(Application.OpenForms.OfType(Of docInfo)())
        ' Saving closes the dialog and gives the main window back its input.
        Assert.True(main.Enabled)
        ' The new doctor shows in the main list as Jones,Mary, last name first.
        Assert.Contains("Jones,Mary", main.cboDoctors.Items.Cast(Of DataRowView)().Select(Function(r) r("name").ToString()))
        Dim row As DataRow = Doctor("Jones,Mary")
        ' Every other field comes back from its column exactly as typed, the balance and P.O.
        ' number included.
        Assert.Equal({"12.5", "77", "night calls", "1 Main St", "Suite 2", "Madison", "WI", "53703", "555-1234"},
                     {"balance", "ponumber", "notes", "address1", "address2", "city", "state", "zip", "phone"}.Select(Function(column) row(column).ToString()))
    End Sub

    <Fact>
    Public Sub ACompanyIsStoredBehindACommaAndNameAndCompanyBoxesExcludeEachOther()
        Dim main As Form1 = StartProgram()

        WithDialog(Of docInfo)(main.Button3,
            Sub(dialog)
                dialog.txtFirst.Text = "Mary"
                Assert.False(dialog.txtCompany.Enabled)
                ' Clearing the first name frees the company box again; a company then disables
                ' both name boxes.
                dialog.txtFirst.Text = ""
                dialog.txtCompany.Text = "Acme Dental"
                Assert.False(dialog.txtFirst.Enabled)
                Assert.False(dialog.txtLast.Enabled)
                dialog.btnAdd.PerformClick()
            End Sub)

        ' A company is saved with empty first and last parts, so its name is a comma followed by
        ' the company.
        Assert.Single(Query("SELECT * FROM Doctors WHERE name = ',Acme Dental'").Rows)
        Assert.Contains(",Acme Dental", main.cboDoctors.Items.Cast(Of DataRowView)().Select(Function(r) r("name").ToString()))
    End Sub

    <Fact>
    Public Sub BadBalanceBadPONumberAndMissingLastNameAreRefusedAndGoBackLeavesTheMainWindowUsable()
        Dim main As Form1 = StartProgram()

        WithDialog(Of docInfo)(main.Button3,
            Sub(dialog)
                ' Each malformed balance fails validation: moving focus on to the P.O. box leaves
                ' it on the balance box, with the error shown.
                For Each wrong As String In {"12x", "1.2.3", "."}
                    dialog.ActiveControl = dialog.txtBalance
                    dialog.txtBalance.Text = wrong
                    dialog.ActiveControl = dialog.txtPONumber
                    Assert.Same(dialog.txtBalance, dialog.ActiveControl)
                    Assert.Equal("Can only put numbers or decimal points here", dialog.ErrorProvider1.GetError(dialog.txtBalance))
                Next
                ' Emptied so the later clicks are judged on the name and P.O. number alone.
                dialog.txtBalance.Text = ""

                dialog.txtFirst.Text = "Mary"
                dialog.btnAdd.PerformClick()
                Assert.Equal("First or Last name cannot be empty", Messages.Single())
                Assert.True(dialog.Visible)

                dialog.txtLast.Text = "Jones"
                dialog.txtPONumber.Text = "12a"
                dialog.btnAdd.PerformClick()
                ' Messages.Last, because the missing-name message is already recorded.
                Assert.Equal("P.O. Number can only be a whole number", Messages.Last())
                Assert.True(dialog.Visible)

                ' Cancel saves nothing: only Smith,John remains, the dialog closes and the main
                ' window is usable again.
                dialog.btnCancel.PerformClick()
            End Sub)
        Pump()

        Assert.Equal(1, Query("SELECT * FROM Doctors").Rows.Count)
        Assert.Empty(Application.OpenForms.OfType(Of docInfo)())
        Assert.True(main.Enabled)
    End Sub

    <Fact>
    Public Sub EditModeLoadsTheChosenDoctorAndUpdateChangesItsRowOnly()
        ' Jones,Mary and Acme Dental follow Smith,John, so docID order is Smith, Jones, Acme.
        Execute("INSERT INTO Doctors (name, balance, total, notes, ponumber, address1, address2, city, state, zip, phone) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
                "Jones,Mary", 12.5, 0, "night calls", 77, "1 Main St", "Suite 2", "Madison", "WI", "53703", "555-1234")
        Execute("INSERT INTO Doctors (name, balance, ponumber) VALUES (?, ?, ?)", ",Acme Dental", 0, 0)
        Dim main As Form1 = StartProgram()

        WithDialog(Of docInfo)(main.Button3,
            Sub(dialog)
                dialog.btnMode.PerformClick()
                ' A name not in the list cannot be updated, even with the name boxes filled.
                Type(dialog.cboDoctors, "Zz")
                dialog.txtLast.Text = "Brown"
                dialog.txtFirst.Text = "Ann"
                dialog.btnAdd.PerformClick()
                Assert.Equal("Choose the doctor to update from the list", Messages.Single())
                Assert.True(dialog.Visible)

                ' Index 1 is Jones,Mary after Smith,John; choosing it splits the stored name back
                ' into last and first, leaves the company empty and fills every other box.
                dialog.cboDoctors.SelectedIndex = 1
                Assert.Equal({"Jones", "Mary", "", "12.5", "77", "night calls", "1 Main St", "Suite 2", "Madison", "WI", "53703", "555-1234"},
                             {dialog.txtLast, dialog.txtFirst, dialog.txtCompany, dialog.txtBalance, dialog.txtPONumber, dialog.rtbNotes, dialog.txtAddress1,
                              dialog.txtAddress2, dialog.txtCity, dialog.txtState, dialog.txtZip, dialog.txtPhone}.Select(Function(box) box.Text))
                dialog.txtCity.Text = "Verona"
                dialog.btnAdd.PerformClick()
            End Sub)
        WithDialog(Of docInfo)(main.Button3,
            Sub(dialog)
                dialog.btnMode.PerformClick()
                ' Index 2 is the company row, whose company lands in the company box; saving it
                ' unchanged keeps its stored name.
                dialog.cboDoctors.SelectedIndex = 2
                Assert.Equal("Acme Dental", dialog.txtCompany.Text)
                dialog.btnAdd.PerformClick()
            End Sub)

        ' Updates rewrite existing rows: still three doctors in docID order, and only the changed
        ' city differs.
        Assert.Equal({"Smith,John", "Jones,Mary", ",Acme Dental"}, Query("SELECT name FROM Doctors ORDER BY docID").Rows.Cast(Of DataRow)().Select(Function(r) r(0)))
        Assert.Equal("Verona", Doctor("Jones,Mary")("city"))
        Assert.Equal("555-1234", Doctor("Jones,Mary")("phone"))
    End Sub
End Class
