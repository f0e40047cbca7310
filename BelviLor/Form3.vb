''' <summary>
''' Draws one invoice twice, side by side, as two copies on a single white window, and saves that
''' invoice to the database before it is printed. Header fields come from Form1's text boxes, and
''' item rows, notes and totals come from Form2's shared `itemList`, `strTotal` and `imgToPrint`.
''' Load sizes the window and places the controls, and it creates the `Graphics` object that Paint
''' draws with, so Load must run before the first Paint. Paint rebuilds `existIndexList` and
''' `numElements`, and `saveInvoice` then reads them, so saving reflects the rows from the most
''' recent paint. Both `passFormObj` overloads must be called before the form is shown, because
''' Paint and the Alt+F4 handler use the stored forms.
''' </summary>
Public Class Form3
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region
    ''' <summary>
    ''' Set only through `passFormObj`. Paint reads F1's text boxes and the Alt+F4 handler calls F2,
    ''' so both are needed before the form is used.
    ''' </summary>
    Private F2 As Form2
    Private F1 As Form1
    ''' <summary>
    ''' This one pen is recolored and resized while painting. Text drawn through `pen.Brush` takes
    ''' whatever color the pen has at that moment, which is black at the start and at the end of
    ''' each Paint.
    ''' </summary>
    Private pen As New Pen(Color.Black, 3)
    ''' <summary>
    ''' Created once in Load from `CreateGraphics`, so Paint draws straight onto the window surface
    ''' instead of using the event's `Graphics`.
    ''' </summary>
    Private g As Graphics
    ''' <summary>
    ''' `pLeft`/`pRight` bound the left copy and `pLeft2`/`pRight2` bound the right copy. Their X
    ''' values are set in Load and their Y values are rewritten for each row in Paint.
    ''' </summary>
    Private pLeft As New Point
    Private pRight As New Point
    Private pLeft2 As New Point
    Private pRight2 As New Point
    Private p As New Point
    ''' <summary>
    ''' Count of filled rows found by the last Paint. `saveInvoice` reads it too, so it is only
    ''' meaningful after a paint.
    ''' </summary>
    Public Shared numElements As Integer
    ''' <summary>
    ''' The first `numElements` entries are indexes into `Form2.itemList` for the rows to show and
    ''' save. Entries past that count are stale.
    ''' </summary>
    Private existIndexList(Form2.arraySize) As Object
    Private fontItems As New Font("Times New Roman", 13, FontStyle.Regular)
    Private fontAddtl As New Font("Arial", 12, FontStyle.Bold)
    Private fontTopSmall As New Drawing.Font("Times New Roman", 12, FontStyle.Bold)
    Private fontTop As New Drawing.Font("Arial", 14, FontStyle.Bold)
    Private fontTopSmallest As New Drawing.Font("Times New Roman", 11, FontStyle.Bold)
    Private fontTotal As New Drawing.Font("Arial", 14, FontStyle.Bold Or FontStyle.Italic)

    'for the print preview to work well, you must lock the aspect ratio of the Form3 into 8.5" x 11"

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Only Alt+F4 is intercepted. Returning True consumes the key, so the window never closes
        ' this way whatever the answer is.
        Select Case keyData
            Case Keys.Alt Or Keys.F4
                Dim answer As MsgBoxResult = MsgBox("Go back to control form?", MsgBoxStyle.YesNoCancel, Nothing)

                If answer = MsgBoxResult.Yes Then
                    Me.SendToBack()
                    ' Mono does not lower a top-level window, so the control form is raised above this one.
                    F2.BringToFront()
                End If

                Return True 'means we have handled this alt + F4 event
            Case Else
                Return False 'not handled here
        End Select
    End Function
    Private Sub Form3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Screen.PrimaryScreen.Bounds.Width < 640 Then
            Console.WriteLine("WARNING:  screen resolution too low, printout may be distorted")
        End If
        Console.Write("fitting window to resolution...")

        ' The width leaves 80 pixels of screen margin. For example, a 1280-pixel screen gives
        ' 1200, which passes the check below, so "not needed" is logged.
        Me.Width = Screen.PrimaryScreen.Bounds.Width - 80

        If Me.Width < 620 Or Me.Width > Screen.PrimaryScreen.Bounds.Width Then
            Me.Width = Screen.PrimaryScreen.Bounds.Width - 80
            Console.WriteLine("adjusted")
        Else : Console.WriteLine("not needed")
        End If

        Console.WriteLine("checking window ratio...")

        ' The height is forced to width × 8.5 / 11, which keeps the window at the page ratio. For
        ' example, a width of 1200 gives CInt(927.27) = 927.
        If Not Me.Height = CInt(Me.Width * 8.5 / 11) Then
            Console.Write("H from " & Me.Height & " to ")
            Me.Height = CInt(Me.Width * 8.5 / 11)
            Console.Write(Me.Height)
            Console.WriteLine("..FIXED!!")
        Else : Console.WriteLine("ok")
        End If

        '-----------------------------------------------------------------------------------------

        pLeft.X = 0

        ' The two copies are separated by a gap of 4% of the width. For example, a width of 1000
        ' gives `pRight.X` = 480, `pLeft2.X` = 520 and `pRight2.X` = 1000.
        pLeft2.X = CInt(Me.Width / 2 + Me.Width * 0.02)
        pRight.X = CInt(Me.Width / 2 - Me.Width * 0.02)
        pRight2.X = Me.Width

        'place and size the notes textboxes relative to the bottom of the page
        rtbLeft.Location = New Point(CInt(Me.Width * 0.02), CInt(Me.Height * 0.82))
        ' The notes boxes start at 82% of the height, span 65% of a half-width, and are 10% of the
        ' height tall. For example, a height of 927 gives y = 760 and a height of CInt(92.7) = 93.
        rtbRight.Location = New Point(CInt(Me.Width / 2 + Me.Width * 0.04), CInt(Me.Height * 0.82))
        rtbLeft.Width = CInt(Me.Width / 2 * 0.65)
        rtbRight.Width = CInt(Me.Width / 2 * 0.65)
        rtbLeft.Height = CInt((Me.Height * 0.92) - (Me.Height * 0.82))
        rtbRight.Height = CInt((Me.Height * 0.92) - (Me.Height * 0.82))

        ' `Me.Width / 2 * 0.02` is 1% of the full width. Each logo sits at the top-left of its own
        ' half.
        LogoLeft.Location = New Point(CInt(Me.Width / 2 * 0.02), CInt(Me.Height * 0.02))
        LogoRight.Location = New Point(CInt(Me.Width / 2 + (Me.Width / 2 * 0.02)), CInt(Me.Height * 0.02))

        ' Each title sits 3 pixels right of its logo, and the addresses below are centered on the
        ' titles, so the logos must be placed first.
        DentLabTitleLeft.Location = New Point(LogoLeft.Location.X + LogoLeft.Width + 3, LogoLeft.Location.Y)
        DentLabTitleRight.Location = New Point(LogoRight.Location.X + LogoRight.Width + 3, LogoRight.Location.Y)

        'center the clinic address under the dent. lab ltd. title
        addressLeft.Location = New Point(CInt(DentLabTitleLeft.Location.X + DentLabTitleLeft.Width / 2 - addressLeft.Width / 2), DentLabTitleLeft.Location.Y + DentLabTitleLeft.Height + 3)
        addressRight.Location = New Point(CInt(DentLabTitleRight.Location.X + DentLabTitleRight.Width / 2 - addressRight.Width / 2), DentLabTitleRight.Location.Y + DentLabTitleRight.Height + 3)
        ' Created after layout. Paint depends on this object existing.
        g = Me.CreateGraphics

    End Sub

    Private Sub Form3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        ' The whole surface is cleared and the count is reset, so every paint rebuilds the row
        ' list from the current `Form2` data.
        g.Clear(Color.White)
        numElements = 0
        Dim yPos As Integer = 0
        Dim doctor() As String    'declare doctor name array variable

        Dim sngLineTotal As Single = 0
        Dim lineTotal As String

        Dim i As Integer = 0

        'determine which elements in array HAVE data
        For i = 0 To Form2.itemList.GetUpperBound(0) - 1 'upperbound doesnt include last element(a(x) where a contains x items)
            ' A row is kept only when its quantity is nonzero and its item is set.
            If Not Form2.itemList(i).quantity = 0 And Not Form2.itemList(i).item = Nothing Then
                'save the spot in the array of items that already exist so only those are shown and saved
                existIndexList(numElements) = i
                numElements += 1
            End If
        Next


        ' The combo text is split on commas and drawn as part 1, a space, then part 0. "Last,
        ' First" therefore prints as " First Last". Text with no comma leaves `doctor(1)` out of
        ' range.
        doctor = F1.cboDoctors.Text.Split(",".ToCharArray())

        ' Each field is drawn twice: at the left copy's origin and again offset by `pLeft2.X`.
        g.DrawString("Doctor: " + doctor(1) + " " + doctor(0), fontAddtl, pen.Brush, pLeft.X + (Me.Width / 2 * 0.01), CInt(Me.Height * (0.15)))
        g.DrawString("Doctor: " + doctor(1) + " " + doctor(0), fontAddtl, pen.Brush, pLeft2.X + (Me.Width / 2 * 0.01), CInt(Me.Height * (0.15)))
        g.DrawString("Date:    " + F1.txtDate.Text, fontAddtl, pen.Brush, pLeft.X + (Me.Width / 2 * 0.65), CInt(Me.Height * (0.17)))
        g.DrawString("Date:    " + F1.txtDate.Text, fontAddtl, pen.Brush, pLeft2.X + (Me.Width / 2 * 0.65), CInt(Me.Height * (0.17)))
        g.DrawString("Patient: " + F1.txtPatient.Text, fontAddtl, pen.Brush, pLeft.X + (Me.Width / 2 * 0.01), CInt(Me.Height * (0.19)))
        g.DrawString("Patient: " + F1.txtPatient.Text, fontAddtl, pen.Brush, pLeft2.X + (Me.Width / 2 * 0.01), CInt(Me.Height * (0.19)))
        g.DrawString("Invoice: #" + F1.txtInvoice.Text, fontAddtl, pen.Brush, pLeft.X + (Me.Width / 2 * 0.65), CInt(Me.Height * (0.19)))
        g.DrawString("Invoice: #" + F1.txtInvoice.Text, fontAddtl, pen.Brush, pLeft2.X + (Me.Width / 2 * 0.65), CInt(Me.Height * (0.19)))
        ' The P.O. line is drawn only when the text is neither empty nor "0".
        If Not F1.txtPONumber.Text = "" And Not F1.txtPONumber.Text = "0" Then
            g.DrawString("P.O. Number: " + F1.txtPONumber.Text, fontAddtl, pen.Brush, pLeft.X + (Me.Width / 2 * 0.01), CInt(Me.Height * (0.21)))
            g.DrawString("P.O. Number: " + F1.txtPONumber.Text, fontAddtl, pen.Brush, pLeft2.X + (Me.Width / 2 * 0.01), CInt(Me.Height * (0.21)))
        End If

        'additional charges
        g.DrawString(("Additional Charges"), fontAddtl, pen.Brush, 0, Me.Height * 0.8)
        ' The additional-charges amount is the price of the second-to-last slot of `itemList`,
        ' drawn in the Amount column at 80% of the height.
        g.DrawString(("Additional Charges"), fontAddtl, pen.Brush, CInt(Me.Width / 2 + (Me.Width * 0.02)), Me.Height * 0.8)
        g.DrawString(Form2.itemList(Form2.itemList.GetUpperBound(0) - 1).price, fontItems, pen.Brush, pLeft.X + (Me.Width / 2 * 0.83), Me.Height * (0.8))
        g.DrawString(Form2.itemList(Form2.itemList.GetUpperBound(0) - 1).price, fontItems, pen.Brush, pLeft2.X + (Me.Width / 2 * 0.83), Me.Height * (0.8))

        ' The last slot's `item` text fills both notes boxes.
        rtbLeft.Text = Form2.itemList(Form2.itemList.GetUpperBound(0)).item
        rtbRight.Text = Form2.itemList(Form2.itemList.GetUpperBound(0)).item

        ' Heading X positions are fractions of a half-width: Qty 0, Item 0.3, Price 0.64, Discount
        ' 0.72, Amount 0.83. They line up with the column lines at 0.05, 0.62, 0.72 and 0.83.
        g.DrawString("Qty", fontTopSmall, pen.Brush, pLeft.X, CInt(Me.Height * (0.26)))
        g.DrawString("Item", fontTop, pen.Brush, (Me.Width / 2 * 0.3), CInt(Me.Height * (0.26)))
        g.DrawString("Item" & vbNewLine & "Price", fontTopSmall, pen.Brush, (Me.Width / 2 * 0.64), CInt(Me.Height * (0.25)))
        g.DrawString("Discount", fontTopSmallest, pen.Brush, (Me.Width / 2 * 0.72), Me.Height * (0.26))
        g.DrawString("Amount", fontTop, pen.Brush, (Me.Width / 2 * 0.83), Me.Height * (0.26))

        g.DrawString("Qty", fontTopSmall, pen.Brush, pLeft2.X, CInt(Me.Height * (0.26)))
        g.DrawString("Item", fontTop, pen.Brush, (pLeft2.X + Me.Width / 2 * 0.3), CInt(Me.Height * (0.26)))
        g.DrawString("Item" & vbNewLine & "Price", fontTopSmall, pen.Brush, (pLeft2.X + Me.Width / 2 * 0.64), CInt(Me.Height * (0.25)))
        g.DrawString("Discount", fontTopSmallest, pen.Brush, (pLeft2.X + Me.Width / 2 * 0.72), Me.Height * (0.26))
        g.DrawString("Amount", fontTop, pen.Brush, (pLeft2.X + Me.Width / 2 * 0.83), Me.Height * (0.26))

        '---------------------------------------------------------------------------------------------------------------------


        'draw red line under header only
        pen.Color = Color.Red
        ' Thick red rules run at 25% and 29% of the height (around the header), 80%, 92.5%, and at
        ' 83% across the Amount column only.
        pen.Width = 3
        g.DrawLine(pen, pLeft.X, CInt(Me.Height * (0.25)), pRight.X, CInt(Me.Height * (0.25))) 'temporary dimensions
        g.DrawLine(pen, pLeft2.X, CInt(Me.Height * (0.25)), pRight2.X, CInt(Me.Height * (0.25))) 'temporary dimensions

        g.DrawLine(pen, pLeft.X, CInt(Me.Height * (0.29)), pRight.X, CInt(Me.Height * (0.29))) 'temporary dimensions
        g.DrawLine(pen, pLeft2.X, CInt(Me.Height * (0.29)), pRight2.X, CInt(Me.Height * (0.29))) 'temporary dimensions

        'draw red line above and below additional charges amount
        g.DrawLine(pen, pLeft.X, CInt(Me.Height * (0.8)), pRight.X, CInt(Me.Height * (0.8))) 'temporary dimensions
        g.DrawLine(pen, pLeft2.X, CInt(Me.Height * (0.8)), pRight2.X, CInt(Me.Height * (0.8))) 'temporary dimensions

        'draw red line between bottom of additional charges amt and bottom of page
        g.DrawLine(pen, pLeft.X, CInt(Me.Height * (0.925)), pRight.X, CInt(Me.Height * (0.925))) 'temporary dimensions
        g.DrawLine(pen, pLeft2.X, CInt(Me.Height * (0.925)), pRight2.X, CInt(Me.Height * (0.925))) 'temporary dimensions

        'draw red line from bottom of addtl charges amt to under table header
        g.DrawLine(pen, pLeft.X + CInt(Me.Width / 2 * 0.83), CInt(Me.Height * (0.83)), pRight.X, CInt(Me.Height * (0.83))) 'temporary dimensions
        g.DrawLine(pen, pLeft2.X + CInt(Me.Width / 2 * 0.83), CInt(Me.Height * (0.83)), pRight2.X, CInt(Me.Height * (0.83))) 'temporary dimensions
        'draw lines from top of table to bottom of table
        pen.Width = 1

        g.DrawLine(pen, pLeft.X + CInt((Me.Width / 2) * 0.05), CInt(Me.Height * (0.25)), pLeft.X + CInt((Me.Width / 2) * 0.05), CInt(Me.Height * (0.8))) 'line1
        g.DrawLine(pen, pLeft2.X + CInt((Me.Width / 2) * 0.05), CInt(Me.Height * (0.25)), pLeft2.X + CInt((Me.Width / 2) * 0.05), CInt(Me.Height * (0.8))) 'line1

        pen.Color = Color.Black
        g.DrawLine(pen, pLeft.X + CInt((Me.Width / 2) * 0.62), CInt(Me.Height * (0.25)), pLeft.X + CInt((Me.Width / 2) * 0.62), CInt(Me.Height * (0.8))) 'line2
        g.DrawLine(pen, pLeft2.X + CInt((Me.Width / 2) * 0.62), CInt(Me.Height * (0.25)), pLeft2.X + CInt((Me.Width / 2) * 0.62), CInt(Me.Height * (0.8))) 'line2

        g.DrawLine(pen, pLeft.X + CInt((Me.Width / 2) * 0.72), CInt(Me.Height * (0.25)), pLeft.X + CInt((Me.Width / 2) * 0.72), CInt(Me.Height * (0.8))) 'line3
        g.DrawLine(pen, pLeft2.X + CInt((Me.Width / 2) * 0.72), CInt(Me.Height * (0.25)), pLeft2.X + CInt((Me.Width / 2) * 0.72), CInt(Me.Height * (0.8))) 'line3

        pen.Width = 3
        g.DrawLine(pen, pLeft.X + CInt((Me.Width / 2) * 0.83), CInt(Me.Height * (0.25)), pLeft.X + CInt((Me.Width / 2) * 0.83), Me.Height) 'line4
        g.DrawLine(pen, pLeft2.X + CInt((Me.Width / 2) * 0.83), CInt(Me.Height * (0.25)), pLeft2.X + CInt((Me.Width / 2) * 0.83), Me.Height) 'line4

        '---------------------------------------------------------------------------------------------------------------------
        'draw box around ENTIRE PAGE 

        pen.Width = 1
        ' A black 1-pixel border, inset one pixel, is drawn around the whole form.
        g.DrawLine(pen, 1, 1, 1, Me.Height - 1)
        g.DrawLine(pen, 1, Me.Height - 1, Me.Width - 1, Me.Height - 1)
        g.DrawLine(pen, Me.Width - 1, Me.Height - 1, Me.Width - 1, 1)
        g.DrawLine(pen, Me.Width - 1, 1, 1, 1)

        '---------------------------------------------------------------------------------------------------------------------

        'for every item written in that invoice, draw each of the various elements on the invoice and populate them with their data
        For i = 0 To numElements - 1

            If numElements = 0 Then Exit For
            ' Rows start at 33% of the height and step 4% per row. For example, a height of 927
            ' puts row 0 at 306 and row 1 at CInt(37.08 + 306) = 343. Rows from index 12 on reach
            ' the 80% band.
            yPos = CInt(i * (Me.Height * 0.04) + CInt(Me.Height * 0.33))                         'increase this for every element written

            'shift vertical positions down for each invoice row
            pLeft.Y = yPos
            pLeft2.Y = yPos
            pRight.Y = yPos
            pRight2.Y = yPos

            g.DrawLine(pen, pLeft, pRight)
            g.DrawLine(pen, pLeft2, pRight2)

            ' Text sits 2% of the height above each row's underline.
            g.DrawString(Form2.itemList(CInt(existIndexList(i))).item, fontItems, Brushes.Black, pLeft.X + Me.Width / 2 * 0.05, pLeft.Y - Me.Height * 0.02)
            g.DrawString(Form2.itemList(CInt(existIndexList(i))).item, fontItems, Brushes.Black, pLeft2.X + Me.Width / 2 * 0.05, pLeft2.Y - Me.Height * 0.02)
            g.DrawString(Form2.itemList(CInt(existIndexList(i))).quantity, fontItems, Brushes.Black, pLeft.X + Me.Width / 2 * 0.0075, pLeft.Y - Me.Height * 0.02)
            g.DrawString(Form2.itemList(CInt(existIndexList(i))).quantity, fontItems, Brushes.Black, pLeft2.X + Me.Width / 2 * 0.0075, pLeft2.Y - Me.Height * 0.02)

            g.DrawString(Form2.itemList(CInt(existIndexList(i))).price, fontItems, Brushes.Black, pLeft.X + Me.Width / 2 * 0.625, pLeft.Y - Me.Height * 0.02)
            g.DrawString(Form2.itemList(CInt(existIndexList(i))).price, fontItems, Brushes.Black, pLeft2.X + Me.Width / 2 * 0.625, pLeft2.Y - Me.Height * 0.02)

            ' A discount is printed only when it is nonzero.
            If Not Form2.itemList(CInt(existIndexList(i))).discount = 0 Then
                g.DrawString(Form2.itemList(CInt(existIndexList(i))).discount, fontItems, Brushes.Black, pLeft.X + Me.Width / 2 * 0.725, pLeft.Y - Me.Height * 0.02)
                g.DrawString(Form2.itemList(CInt(existIndexList(i))).discount, fontItems, Brushes.Black, pLeft2.X + Me.Width / 2 * 0.725, pLeft2.Y - Me.Height * 0.02)
            End If

            'get line total
            sngLineTotal = (Form2.itemList(CInt(existIndexList(i))).price * Form2.itemList(CInt(existIndexList(i))).quantity) - Form2.itemList(CInt(existIndexList(i))).discount
            lineTotal = FormatCurrency((sngLineTotal), 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            'displayline total
            g.DrawString(lineTotal, fontItems, Brushes.Black, (pLeft.X + Me.Width / 2 * 0.835), (pLeft.Y - Me.Height * 0.02))
            g.DrawString(lineTotal, fontItems, Brushes.Black, (pLeft2.X + Me.Width / 2 * 0.835), (pLeft2.Y - Me.Height * 0.02))

        Next
        'display total
        g.DrawString("Total $:", fontTotal, pen.Brush, pLeft.X + Me.Width / 2 * 0.7, Me.Height * (0.95))       'temporary dimensions
        g.DrawString(Form2.strTotal, fontTotal, pen.Brush, pLeft.X + Me.Width / 2 * 0.83, Me.Height * (0.95))       'temporary dimensions

        g.DrawString("Total $:", fontTotal, pen.Brush, pLeft2.X + Me.Width / 2 * 0.7, Me.Height * (0.95))       'temporary dimensions
        g.DrawString(Form2.strTotal, fontTotal, pen.Brush, pLeft2.X + Me.Width / 2 * 0.83, Me.Height * (0.95))       'temporary dimensions

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim _printerSettings As System.Drawing.Printing.PrinterSettings = PrintDocument1.PrinterSettings

        Dim _printSizeImage As New System.Drawing.RectangleF

        'save the invoice before it is printed
        System.Windows.Forms.Application.DoEvents()
        saveInvoice()
        Refresh()
        System.Windows.Forms.Application.DoEvents()

        ' `e.Cancel` ends the print job when the printer settings are invalid.
        If Not _printerSettings.IsValid() Then
            MsgBox("No default printer set or installed" & vbNewLine & _
                   "Check your printer")
            e.Cancel = True ' Print was cancelled.
        End If

        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        e.Graphics.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        e.Graphics.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality

        Dim _areaCurrentPage As RectangleF = e.Graphics.VisibleClipBounds
        ' Mono reports an empty clip for a printer (and page bounds not turned for landscape), so
        ' the margin bounds stand in for it there.
        If _areaCurrentPage.IsEmpty Then _areaCurrentPage = e.MarginBounds
        ' The stored image is scaled so its width fills the page area. For example, an 850-wide
        ' area and a 1200×927 image give a scale of about 0.708, so it prints at 850×657 from the
        ' top-left.
        Dim _scaleReduceImgToFit As Double = CType(_areaCurrentPage.Width, Double) / Form2.imgToPrint.Width

        _printSizeImage.Width = CInt(Form2.imgToPrint.Width * _scaleReduceImgToFit)
        _printSizeImage.Height = CInt(Form2.imgToPrint.Height * _scaleReduceImgToFit)

        e.Graphics.DrawImage(Form2.imgToPrint, _printSizeImage)

    End Sub

    ''' <summary>
    ''' The overload is chosen by the form type. The reference is only stored.
    ''' </summary>
    Public Sub passFormObj(ByRef f As Form2)
        F2 = f
    End Sub


    Public Sub passFormObj(ByRef f As Form1)
        F1 = f
    End Sub

    ''' <summary>
    ''' Builds one line item per shown row and looks up each base item's notes. Then it writes the
    ''' invoice header and, if there are rows, the items.
    ''' </summary>
    Public Sub saveInvoice()
        Console.WriteLine("Please wait, saving invoice...")

        ' The upper bound is `numElements`, so the array holds one more slot than there are rows,
        ' and that final slot keeps default values.
        Dim lineItems(numElements) As structs.Item       'an array keeping all of the line items
        Dim itm As String
        Dim index As Short

        Dim itmNotes As New DataSet


        Dim i As Integer
        For i = 0 To numElements - 1
            lineItems(i).name = Form2.itemList(CInt(existIndexList(i))).item
            Console.WriteLine("item in sql is: " & lineItems(i).name)

            'replace code names with base ones for database saving purposes only
            index = CShort(lineItems(i).name.IndexOf(" - CR. DWT "))

            If index >= 0 Then
                itm = lineItems(i).name.Remove(index, lineItems(i).name.Length - index)
                Console.WriteLine("len: " & lineItems(i).name.Length & vbNewLine & _
                      "index: " & index & vbNewLine & _
                      "sql: " & "'" & itm & "'")
            Else
                itm = lineItems(i).name
            End If
            ' Single quotes are doubled so the name stays inside the SQL string literal.
            itmNotes = Database.readFromDatabase("SELECT notes " & _
                                               "FROM BaseItems " & _
                                         "WHERE name = '" & itm.Replace("'", "''") & "'", "BaseItems")

            lineItems(i).price = Form2.itemList(CInt(existIndexList(i))).price
            lineItems(i).discount = Form2.itemList(CInt(existIndexList(i))).discount
            lineItems(i).qty = Form2.itemList(CInt(existIndexList(i))).quantity

            ' `Integer.Parse` throws when the invoice text is not a whole number. The same rule
            ' holds for the header below.
            lineItems(i).invoiceID = Integer.Parse(F1.txtInvoice.Text)

            ' Only the first returned row is read. A name with no match leaves `Rows(0)` out of
            ' range, and a DBNull value leaves the notes unset.
            If itmNotes.Tables(0).Rows(0).Item(0).GetType IsNot GetType(DBNull) Then
                lineItems(i).notes = CStr(itmNotes.Tables(0).Rows(0).Item(0))
            End If


        Next

        Dim invoice As structs.Invoice
        invoice.docID = Form1.currDocID
        ' `CDate` parses the date text using the current culture and throws on text it cannot
        ' read.
        invoice.invDate = CDate(F1.txtDate.Text)

        invoice.invoiceID = Integer.Parse(F1.txtInvoice.Text)
        invoice.patient = F1.txtPatient.Text
        invoice.notes = "test notes"

        ' A `strTotal` of Nothing is saved as 0. Any other value must parse as a plain `Single`.
        If Form2.strTotal = Nothing Then
            invoice.total = 0
        Else : invoice.total = Single.Parse(Form2.strTotal)
        End If
        ' The invoice header is written before its line items, and items are written only when at
        ' least one row exists.
        Database.writeToDatabase(invoice, True)
        If numElements > 0 Then
            Database.writeToDatabase(lineItems)
        End If

        itmNotes.Dispose()
        Console.WriteLine("invoice saved.")

    End Sub

End Class
