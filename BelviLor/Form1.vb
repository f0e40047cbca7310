Option Explicit On 

Imports System
Imports System.IO

Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb
Imports ADOX

Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' One Form2 is kept and shown again on every Button1 click instead of creating a new one.
    ''' </summary>
    Dim F2 As Form2 'this is the input boxes to make the invoice; built on the first click, once Form1_Load has the database
    Public Shared doctorsDS As DataSet '(Public shared because it is)
    Dim invNumDS As DataSet 'this is where we keep the invoice number to be used
    Public Shared currDocID As Int16 'Allow other classes to read the current doctor

    'Change value in list check
    Private initValChanged As Boolean = False 'IE. if a doctor has been selected

    <STAThread()> Public Shared Sub Main()
        'creates a new instance of form1 and runs the app..
        Application.Run(New Form1)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Shows the new form for the first time

        Console.WriteLine("selected doc: " + cboDoctors.Text)
        ' Both checks are needed: the text can be non-empty only from typing, and the flag is
        ' False until the user has changed the selection since the last load.
        If cboDoctors.Text = "" Or Not initValChanged Then
            MsgBox("Choose a Doctor first before creating an invoice.")
            Exit Sub
        Else
            If F2 Is Nothing Then F2 = New Form2
            F2.passFormObj(Me)
            F2.Show()
            Me.Hide()
        End If


    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Console.WriteLine("debug window... (ignore me)" & vbCrLf & "==================================")

        txtDate.Text = Date.Today() 'set the date
        If Not File.Exists("mcdata.mdb") Then 'if no database file found
            ' And evaluates both sides, so initializeNewDatabase runs even when creating the
            ' file failed.
            If Database.CreateAccessDatabase("mcdata.mdb") And Database.initializeNewDatabase() Then
                MsgBox("WARNING - database is missing, default database created." & vbCrLf & "Perhaps the database file was moved? Search for 'mcdata.mdb' on the computer" & vbCrLf & "An empty database has been created.  You will have to enter in all doctor data manually, either here or in MS Access.", MsgBoxStyle.Critical)
            Else
                MsgBox("BIG PROBLEMS - Database missing and default database creation failed.You can still generate and print invoices, but no record of it will be saved.  You will also have to type in items and fill prices.", MsgBoxStyle.Critical)
            End If
        End If

        doctorsDS = Database.readFromDatabase("SELECT * FROM Doctors", "Doctors") 'get doctor data from database

        ' Appends a row with no name so the list holds an empty entry; SelectedIndexChanged
        ' skips reading docID for it because its text is empty.
        Dim NR As DataRow 'New row named NR :)
        NR = doctorsDS.Tables(0).NewRow 'other row = new row
        NR("name") = Nothing
        doctorsDS.Tables(0).Rows.Add(NR)
        With cboDoctors 'this adds in the actual doctor names
            .DataSource = doctorsDS.Tables(0)
            .DisplayMember = "name"
            .ValueMember = "name"


            .SelectedIndex = -1
            .SelectedIndex = .FindStringExact(Nothing)

        End With
        ' Setting SelectedIndex above fires cboDoctors_SelectedIndexChanged, which sets this
        ' flag to True, so it has to be reset after binding or Button1 would treat the load
        ' itself as a doctor choice.
        initValChanged = False

        invNumDS = Database.readFromDatabase("SELECT invCount FROM InvoiceCount", "InvoiceCount") 'a dataset with only invoice number in it
        ' Reads only the first row, so InvoiceCount needs at least one row or this line
        ' throws.
        txtInvoice.Text = invNumDS.Tables(0).Rows(0).Item("invCount").ToString

        'Blank the fields
        txtPONumber.Text = "" ' Take out site test data

    End Sub

    Private Sub txtDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDate.TextChanged

    End Sub

    ''' <summary>
    ''' Each failed check sets its own message, but any exception afterwards replaces it with
    ''' the generic one in the Catch.
    ''' </summary>
    Private Sub txtDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDate.Validating

        Try 'try converting the date
            Dim arr As String() = sender.Text.Split("/") 'array delimited by slashes

            ' With fewer than three parts, arr(2) below throws and the Catch shows "Enter a
            ' valid date" instead of this message.
            If arr.Length <> 3 Then 'if we don't have exactly 2 slashes ("/")
                ErrorProvider1.SetError(sender, "Too many slashes." & vbCrLf & "A valid format is mm/dd/yyyy")
                e.Cancel = True
                sender.SelectAll()
            End If

            For i As Int16 = 0 To 1 'check month and day
                If Not arr(i) Like "##" And Not arr(i) Like "#" Then 'if input is not one or two digits
                    ErrorProvider1.SetError(sender, "Please enter one or two digits for the month and day")
                    e.Cancel = True
                    sender.SelectAll()
                End If
            Next
            If Not arr(2) Like "####" And Not arr(2) Like "##" Then 'check the year
                ErrorProvider1.SetError(sender, "Please enter two or four digits for the year")
                e.Cancel = True
                sender.SelectAll()
            End If
            If Int16.Parse(arr(0)) < 1 Or Int16.Parse(arr(0)) > 12 Then
                ErrorProvider1.SetError(sender, "Invalid month")
                e.Cancel = True
                sender.SelectAll()
            End If

            'Interpret a 2-digit year (convert to  4 digit)
            If arr(2) Like "##" Then 'we need to convert to 4 digit year
                ' Two-digit years from 76 to 99 become 19xx and 00 to 75 become 20xx, e.g.
                ' "3/4/80" becomes "3/4/1980" and "3/4/05" becomes "3/4/2005".
                If Int16.Parse(arr(2)) > 75 Then 'a 2 digit year either means it came before 2000 or after
                    'assume that if the digit is more than 75 it must have been 19--
                    arr(2) = "19" + arr(2)
                Else 'otherwise assume it was 20--
                    arr(2) = "20" + arr(2)
                End If
                sender.Text = (arr(0) + "/" + arr(1) + "/" + arr(2))
            End If

            ' Runs after the two-digit year is expanded, so DaysInMonth gets a four-digit
            ' year. Failed checks above set e.Cancel but do not stop here, so a month outside
            ' 1 to 12 throws and ends in the Catch.
            If Int16.Parse(arr(1)) < 1 Or Int16.Parse(arr(1)) > DateTime.DaysInMonth(Int16.Parse(arr(2)), Int16.Parse(arr(0))) Then
                ErrorProvider1.SetError(sender, "That day doesn't exist in that month from that year")
                e.Cancel = True
                sender.SelectAll()
            End If

        Catch ex As Exception
            Console.WriteLine(ex.ToString)
            ErrorProvider1.SetError(sender, "Enter a valid date") 'set the error icon next to the textbox (in this case we have different error messages depending on validation

            e.Cancel = True 'stay on this textbox control
            sender.SelectAll()
            Return
        End Try
    End Sub

    Private Sub txtDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate.Validated
        ErrorProvider1.SetError(sender, "") 'clear the errors' aka error icon on the text box
    End Sub

    Private Sub cboDoctors_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDoctors.SelectedIndexChanged
        'Change some data in an event sub

        initValChanged = True
        If cboDoctors.SelectedIndex < 0 Then Exit Sub 'nothing from the list is selected
        If Not doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex) Is System.DBNull.Value Then
            txtPONumber.Text = doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex).Item("ponumber").ToString 'Print no numbers if N/A
        End If

        ' Blank-name rows are skipped, so currDocID keeps the previous doctor's ID until a
        ' named doctor is picked.
        If cboDoctors.Text <> "" Then
            currDocID = doctorsDS.Tables(0).Rows(cboDoctors.SelectedIndex).Item("docID") 'create a variable for the current doctors docID
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        'Close the form
        Try
            Application.Exit()
        Catch ex As Exception
            'An exception wasn't handled, so just exit
        End Try
    End Sub

    Private Sub cboDoctors_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboDoctors.Validating
        ' Only a whole doctor's name from the list passes; an empty box is allowed.
        If sender.FindStringExact(sender.Text) < 0 And Not sender.Text = Nothing Then
            ErrorProvider1.SetError(sender, "Select a doctor from the list.")
            e.Cancel = True
            sender.SelectAll()
        End If
    End Sub

    Private Sub cboDoctors_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDoctors.Validated
        ErrorProvider1.SetError(sender, "") 'Clear error
    End Sub

    Private Sub txtNumberOnly_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPONumber.Validating, txtInvoice.Validating
        'Checks if there is anything in the textField that isn't a number

        Dim letter As Char() = CType(sender, TextBox).Text.ToCharArray 'make an array of all characters in the inputbox
        Dim i As Integer
        Dim invNum As Integer

        ' Runs for both the P.O. and invoice boxes. Numbers below the stored count are taken:
        ' with invCount 120, 119 is rejected and 120 is accepted.
        If Int32.TryParse(txtInvoice.Text, invNum) AndAlso invNum < invNumDS.Tables(0).Rows(0).Item("invCount") Then
            e.Cancel = True
            ErrorProvider1.SetError(txtInvoice, "That invoice already exists.  Use a different number")
            txtInvoice.SelectAll()
        End If

        ' An empty box has no characters and passes, which allows a blank P.O. number.
        For i = 0 To letter.Length - 1
            If Not CStr(letter(i)) Like "#" Then 'if it is something other than a number...
                e.Cancel = True
                ErrorProvider1.SetError(sender, "Can only have number in this box.")
                sender.SelectAll()
            End If
        Next

    End Sub

    Private Sub txtNumberOnly_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPONumber.Validated, txtInvoice.Validated
        ErrorProvider1.SetError(sender, "") 'Clear error
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim doctorDialog = New docInfo
        doctorDialog.ShowDialog(Me)
        ' Reloads after the dialog closes so edited doctors appear; this also resets the date,
        ' invoice number and P.O. box and adds another blank row.
        Form1_Load(Nothing, Nothing)

    End Sub

End Class
