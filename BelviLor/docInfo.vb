' Lets the user add a doctor or company record, or edit an existing one, in the doctor table held
' by Form1.doctorsDS and saved through Database.writeToDatabase. The shared currMode flag decides
' which path the Add/Update button takes, and btnMode_Click flips it while rearranging the form to
' show or hide the doctor picker. In edit mode, choosing an entry in cboDoctors copies that table
' row into the text boxes; in add mode the boxes start empty. Names are stored as "Last,First" for
' a person or ",Company" for a company, and the TextChanged handlers keep the two kinds of entry
' exclusive and gate the Add button.
Partial Public Class docInfo

    'True if adding new doctors, False if editing existing ones
    Public Shared currMode As Boolean = True

    Private initValChanged As Boolean = False

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	'Enable Add Button once a name is filled in, disable Company
	'field if first and last are filled in and vice versa
	Private Sub txtFirstLast_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLast.TextChanged, txtFirst.TextChanged
		' Company is allowed only while both name boxes are empty, so typing either a first or a
		' last name locks it out.
		If txtFirst.Text = "" And txtLast.Text = "" Then
			txtCompany.Enabled = True
		Else
			txtCompany.Enabled = False
		End If
		' Add stays disabled only when all three name boxes are empty; one filled box is enough to
		' enable it, and btnAddorUpdate_Click then checks that the name is complete.
		If txtFirst.Text = "" And txtLast.Text = "" And txtCompany.Text = "" Then
			btnAdd.Enabled = False
		Else
			btnAdd.Enabled = True
		End If

	End Sub

	'Enable Add Button once a name is filled in, disable First/Last
	'fields if company is filled in and vice versa
	Private Sub txtCompany_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCompany.TextChanged
		' Mirrors the name handler: any company text locks both person-name boxes.
		If txtCompany.Text = "" Then
			txtFirst.Enabled = True
			txtLast.Enabled = True
		Else
			txtFirst.Enabled = False
			txtLast.Enabled = False
		End If
		If txtFirst.Text = "" And txtLast.Text = "" And txtCompany.Text = "" Then
			btnAdd.Enabled = False
		Else
			btnAdd.Enabled = True
		End If
	End Sub

	'Validate that Doctor has valid starting balance
	Private Sub txtBalance_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBalance.Validating
		' Empty text passes because the loop never runs; the save step treats an empty balance as
		' 0.
		Dim letter() As Char = txtBalance.Text.ToCharArray
		Dim i As Integer
		For i = 0 To letter.Length - 1
			' Each character must be a digit or a dot and the whole text must parse as a number,
			' so "12.5" passes while "1.2.3" or "-5" cancels the focus change and shows the error.
			If Not (letter(i) Like "#" Or letter(i) Like ".") Or Not IsNumeric(txtBalance.Text) Then
				e.Cancel = True
				ErrorProvider1.SetError(sender, "Can only put numbers or decimal points here")
				txtBalance.SelectAll()
			End If
		Next
	End Sub

	'Close the window
	Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		' Forcing currMode to False makes btnMode_Click take its update-to-add branch, which sets
		' the shared flag back to True and clears the fields before the form closes.
		currMode = False
		'Change the mode back to add doctor mode if they changed modes
        btnMode_Click(Nothing, Nothing)
		' Closing first ends the modal loop and gives the owner back its input; disposing alone leaves it disabled under Mono.
		Me.Close()
		Me.Dispose()
	End Sub

	Private Sub txtBalance_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBalance.Validated
		' Clears the message set by txtBalance_Validating once the value passes.
		ErrorProvider1.SetError(sender, "")
	End Sub

	Private Sub btnAddorUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
		Dim DOCToAdd As structs.Doctor

		'Make the Doctor name depending if entering company or not
		If txtCompany.Enabled = False Then
			If Not (txtLast.Text = "" Or txtFirst.Text = "") Then
				DOCToAdd.name = txtLast.Text & "," & txtFirst.Text
			Else
				MsgBox("First or Last name cannot be empty", MsgBoxStyle.Information)
                Exit Sub
			End If
		Else
			If txtCompany.Text <> "" Then
				' The leading comma marks a company, which cboDoctors_SelectedIndexChanged uses to
				' tell the two kinds apart when it reads the name back.
				DOCToAdd.name = "," & txtCompany.Text
            Else
                MsgBox("Company Name cannot be empty", MsgBoxStyle.Information)
                Exit Sub
			End If
        End If
        ' An empty balance is stored as 0; otherwise the text is parsed as a Single, the format
        ' txtBalance_Validating checks for.
        If txtBalance.Text <> "" Then
            DOCToAdd.balance = Single.Parse(txtBalance.Text)
        Else
            DOCToAdd.balance = 0
        End If
        DOCToAdd.notes = rtbNotes.Text
        If txtPONumber.Text <> "" Then
            ' TryParse writes straight into the struct field; a non-whole value such as "12.5"
            ' stops the save with a message.
            If Not Integer.TryParse(txtPONumber.Text, DOCToAdd.ponumber) Then
                MsgBox("P.O. Number can only be a whole number", MsgBoxStyle.Information)
                Exit Sub
            End If
        Else
            DOCToAdd.ponumber = 0
        End If
        ' A new or updated record always starts with a total of 0.
        DOCToAdd.total = 0
        DOCToAdd.address1 = txtAddress1.Text
        DOCToAdd.address2 = txtAddress2.Text
        DOCToAdd.city = txtCity.Text
        DOCToAdd.state = txtState.Text
        DOCToAdd.zip = txtZip.Text
        DOCToAdd.phone = txtPhone.Text

        'True if the doctor saved properly
        Dim saved As Boolean

        ' True means add mode and inserts a new record; False updates the record picked in
        ' cboDoctors.
        If currMode Then
            saved = Database.writeToDatabase(DOCToAdd, True)

            'Update doctorsDS
            Dim newDoctorRow As DataRow = Form1.doctorsDS.Tables(0).NewRow
            ' The table keeps a blank placeholder row at the end; this removes it so the new
            ' doctor can be added and a fresh blank row appended after it, keeping the placeholder
            ' last.
            Form1.doctorsDS.Tables(0).Rows(Form1.doctorsDS.Tables(0).Rows.Count - 1).Delete()
            newDoctorRow("name") = DOCToAdd.name
            newDoctorRow("notes") = DOCToAdd.notes
            newDoctorRow("balance") = DOCToAdd.balance
            newDoctorRow("total") = DOCToAdd.total
            newDoctorRow("address1") = DOCToAdd.address1
            newDoctorRow("address2") = DOCToAdd.address2
            newDoctorRow("city") = DOCToAdd.city
            newDoctorRow("state") = DOCToAdd.state
            newDoctorRow("zip") = DOCToAdd.zip
            newDoctorRow("phone") = DOCToAdd.phone
            Form1.doctorsDS.Tables(0).Rows.Add(newDoctorRow)
            ' The blank row has a null name and supplies the empty entry that cboDoctors selects
            ' to clear the fields.
            Dim blankRow As DataRow = Form1.doctorsDS.Tables(0).NewRow
            blankRow("name") = vbNullString
            Form1.doctorsDS.Tables(0).Rows.Add(blankRow)
        Else
            ' With no selection there is no row to take the docID from.
            If cboDoctors.SelectedIndex < 0 Then
                MsgBox("Choose the doctor to update from the list", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The combo is bound to this same table, so its selected index is used directly as the
            ' row index to find the record's docID.
            DOCToAdd.docID = CInt(Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("docID"))
            saved = Database.writeToDatabase(DOCToAdd, False)
        End If

		If saved Then
			MsgBox("Doctor information saved successfully")
		Else
			MsgBox("Problem: doctor could not be saved. Add through the mcdata.mdb file", MsgBoxStyle.Critical)
        End If

		' Closes the form after either outcome and resets it to add mode on the way.
		btnCancel_Click(Nothing, Nothing)
    End Sub

    'Switches DocInfo between Update and Add modes
    Private Sub btnMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMode.Click
        ' con is read in the loops below; every control except the title, the mode button and the
        ' picker is moved.
        Dim con As Control.ControlCollection = Me.Controls
        Dim i As Integer
        If Not currMode Then
            'Change from update to add mode
            Me.Height -= cboDoctors.Height + 10
            lblTitle.Text = "Add a New Doctor"
            For i = 0 To con.Count - 1
                If con(i).Name <> "lblTitle" And con(i).Name <> "btnMode" And con(i).Name <> "cboDoctors" Then
                    con(i).Location = New Point(con(i).Location.X, con(i).Location.Y - cboDoctors.Height - 10)
                End If
            Next
            btnMode.Text = "Switch to" & ControlChars.CrLf & "'Edit a Doctor' Mode"
            cboDoctors.Enabled = False
            cboDoctors.Visible = False
            lblInstructions.Visible = False
            btnAdd.Text = "Add Doctor"
            currMode = True
        Else
            'Change from add to update mode
            Me.Height += cboDoctors.Height + 10
            For i = 0 To con.Count - 1
                If con(i).Name <> "lblTitle" And con(i).Name <> "btnMode" And con(i).Name <> "cboDoctors" Then
                    con(i).Location = New Point(con(i).Location.X, con(i).Location.Y + cboDoctors.Height + 10)
                End If
            Next
            btnAdd.Text = "Update Doctor"
            btnMode.Text = "Switch to" & ControlChars.CrLf & "'Add a Doctor' Mode"
            ' Centers the picker under the title with a 5-pixel gap; for a title at X 10 that is
            ' 300 wide and a picker 200 wide, X is 10 + 50 = 60.
            cboDoctors.Location = New Point(CInt(lblTitle.Location.X + (lblTitle.Width - cboDoctors.Width) / 2), lblTitle.Location.Y + lblTitle.Height + 5)
            lblInstructions.Visible = True
            lblTitle.Text = "Update/Remove Doctors"
            ' Puts the instructions label immediately to the left of the picker, on the same row.
            lblInstructions.Location = New Point(cboDoctors.Location.X - lblInstructions.Width, cboDoctors.Location.Y)
            cboDoctors.Enabled = True
            cboDoctors.Visible = True

            'fill combo box with doctor list
            With cboDoctors
                ' Binding to the doctor table makes the combo list every row in table order,
                ' including the blank placeholder, so its indexes match the row indexes.
                .DataSource = Form1.doctorsDS.Tables(0)
                .DisplayMember = "name"
                .ValueMember = "name"
            End With

            ' Resetting to -1 first makes the following assignment a change, so
            ' SelectedIndexChanged runs for the new selection.
            cboDoctors.SelectedIndex = -1
            cboDoctors.SelectedIndex = cboDoctors.FindStringExact(vbNullString)
            currMode = False
        End If
        ' Clearing the boxes also raises the TextChanged handlers, which re-enable the name and
        ' company boxes and disable the Add button.
        txtLast.Text = vbNullString
        txtFirst.Text = vbNullString
        txtCompany.Text = vbNullString
        txtBalance.Text = vbNullString
        txtPONumber.Text = vbNullString
        rtbNotes.Text = vbNullString

        txtAddress1.Text = vbNullString
        txtAddress2.Text = vbNullString
        txtCity.Text = vbNullString
        txtState.Text = vbNullString
        txtZip.Text = vbNullString
        txtPhone.Text = vbNullString
    End Sub

    'Set window to add mode
    Private Sub docInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' currMode is shared, so it is reset here to add mode each time the form loads, whatever
        ' state an earlier instance left.
        btnMode.Text = "Switch to" & ControlChars.CrLf & "'Edit Doctor' Mode"
        currMode = True
        txtLast.Text = vbNullString
        txtFirst.Text = vbNullString
        txtCompany.Text = vbNullString
        txtBalance.Text = vbNullString
        txtPONumber.Text = vbNullString
        rtbNotes.Text = vbNullString
        txtAddress1.Text = vbNullString
        txtAddress2.Text = vbNullString
        txtCity.Text = vbNullString
        txtState.Text = vbNullString
        txtZip.Text = vbNullString
        txtPhone.Text = vbNullString
    End Sub

	'Instantly update editor for selected doctor in update mode
	Private Sub cboDoctors_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDoctors.SelectedIndexChanged
		Dim firstLast As String()
		Try
            ' Empty text means the blank placeholder or no selection, which clears every box
            ' instead of reading a row.
            If cboDoctors.Text <> vbNullString Then
                ' A leading comma marks a company name, and the row's name minus that comma goes
                ' to txtCompany; ",Northside Clinic" gives "Northside Clinic".
                If cboDoctors.Text.StartsWith(",") Then
                    txtCompany.Text = CStr(Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("name")).Substring(1)
                    txtLast.Text = ""
                    txtFirst.Text = ""
                Else
                    ' A person's name splits at the comma, so "Smith,Jane" gives Last "Smith" and
                    ' First "Jane".
                    firstLast = cboDoctors.Text.Split(","c)
                    txtLast.Text = firstLast(0)
                    txtFirst.Text = firstLast(1)
                    txtCompany.Text = ""
                End If
                ' Optional columns may hold DBNull, which CStr cannot convert, so each one is
                ' checked and shown as an empty box.
                If Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("ponumber") Is DBNull.Value Then
                    txtPONumber.Text = vbNullString
                Else
                    txtPONumber.Text = CStr(Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("ponumber"))
                End If
                If Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("notes") Is DBNull.Value Then
                    rtbNotes.Text = vbNullString
                Else
                    rtbNotes.Text = CStr(Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("notes"))
                End If
                If Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("address1") Is DBNull.Value Then
                    txtAddress1.Text = vbNullString
                Else
                    txtAddress1.Text = CStr(Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("address1"))
                End If

                If Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("address2") Is DBNull.Value Then
                    txtAddress2.Text = vbNullString
                Else
                    txtAddress2.Text = CStr(Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("address2"))
                End If

                If Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("city") Is DBNull.Value Then
                    txtCity.Text = vbNullString
                Else
                    txtCity.Text = CStr(Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("city"))
                End If

                If Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("state") Is DBNull.Value Then
                    txtState.Text = vbNullString
                Else
                    txtState.Text = CStr(Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("state"))
                End If
                If Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("state") Is DBNull.Value Then
                    txtState.Text = vbNullString
                Else
                    txtState.Text = CStr(Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("state"))
                End If

                If Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("zip") Is DBNull.Value Then
                    txtZip.Text = vbNullString
                Else
                    txtZip.Text = CStr(Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("zip"))
                End If
                If Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("phone") Is DBNull.Value Then
                    txtPhone.Text = vbNullString
                Else
                    txtPhone.Text = CStr(Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("phone"))
                End If

                ' Balance is converted without a DBNull check; a null or unconvertible value
                ' raises InvalidCastException and lands in the Catch below.
                txtBalance.Text = CStr(Form1.doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex)("balance"))
            Else
                txtLast.Text = vbNullString
                txtFirst.Text = vbNullString
                txtCompany.Text = vbNullString
                txtBalance.Text = vbNullString
                txtPONumber.Text = vbNullString
                rtbNotes.Text = vbNullString
                txtAddress1.Text = vbNullString
                txtAddress2.Text = vbNullString
                txtCity.Text = vbNullString
                txtState.Text = vbNullString
                txtZip.Text = vbNullString
                txtPhone.Text = vbNullString
            End If
        Catch ex As System.InvalidCastException
            Console.WriteLine(ex.ToString)
            MsgBox("The Doctor you just tried to select has corrupted information in the database. Open the database in MS Access and fix the values.")
        End Try
        ' Set after every selection change, whether or not the fields loaded.
        initValChanged = True
    End Sub
End Class
