''' <summary>
''' Saves and prints an invoice from the items window and checks both the database and the printed
''' page. The constructor enters a discount of 10, a rush-fee charge and a price of 15, in addition
''' to the crown, bridge and gold rows. The ProgramTest timer answers the print dialog: OK saves the
''' invoice, raises invCount, disposes the items window and leaves a new main window, and the page
''' then appears as a new cups-pdf file. Cancel changes nothing.
''' </summary>
Public Class PrintTests
    Inherits OpenInvoiceTest

    ''' <summary>Where cups-pdf, the printer the tests print to, puts the pages printed by this user.</summary>
    Private Shared ReadOnly Printed As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    Private Shared Function PrintedFiles() As String()
        ' A missing folder counts as no files, so the before-and-after comparison still works.
        Return If(Directory.Exists(Printed), Directory.GetFiles(Printed, "*.pdf"), New String() {})
    End Function

    Public Sub New()
        FillCrownBridgesAndGold()
        Assert.True(Enter(items.discount02, "10"))
        Assert.True(Enter(items.addtlChargesText, "Rush fee"))
        Assert.True(Enter(items.price19, "15"))
    End Sub

    <Fact>
    Public Sub SaveAndPrintSavesTheInvoiceAdvancesTheCountAndPrintsTheView()
        Dim before As String() = PrintedFiles()

        items.btnPrint.PerformClick()
        Pump()

        ' The first recorded message is the print dialog's title, which is answered with OK by
        ' default.
        Assert.Equal("Print", Messages.First())
        Dim invoice As DataRow = Query("SELECT * FROM Invoices").Rows.Cast(Of DataRow)().Single()
        ' A total of 400 matches 50 + 3 × 80 − 10 + 105 + 15, so the rush fee counts toward the
        ' total but is not stored as an InvoicedItems row.
        Assert.Equal({"1", Date.Today.ToString("M/d/yyyy"), "400", "Ann Lee", "1"},
                     {"invoiceID", "invDate", "total", "patient", "docID"}.Select(Function(column) invoice(column).ToString()))
        Assert.Equal({"Crown|1|50|0|porcelain|1", "Bridge|3|80|10||1", "Gold Crown - CR. DWT 3.12|1|105|0|yellow gold|1"},
                     Query("SELECT * FROM InvoicedItems ORDER BY itemID").Rows.Cast(Of DataRow)().Select(
                         Function(r) String.Join("|", {"name", "qty", "price", "discount", "notes", "invoiceID"}.Select(Function(column) r(column).ToString()))))
        Assert.Equal(2L, Query("SELECT invCount FROM InvoiceCount").Rows(0)(0))
        Assert.True(items.IsDisposed)
        ' The new main window, not main, proposes number 2.
        Assert.Equal("2", Application.OpenForms.OfType(Of Form1)().Single(Function(f) f IsNot main).txtInvoice.Text)

        ' The page reaches the printer's folder once CUPS has run the job.
        Dim page As String = Nothing
        ' This polls up to 60 times at 500 ms each, about 30 seconds, because CUPS writes the PDF
        ' after the click has returned.
        For wait As Integer = 1 To 60
            page = PrintedFiles().Except(before).FirstOrDefault()
            If page IsNot Nothing Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.NotNull(page)
        ' With -singlefile, pdftoppm writes page.png itself and adds the extension; -r 30 keeps
        ' the pixel loop short.
        Dim png As String = Path.GetFullPath("page")
        Diagnostics.Process.Start("pdftoppm", "-png -r 30 -singlefile """ & page & """ """ & png & """").WaitForExit()
        Using image As New Drawing.Bitmap(png & ".png")
            Assert.True(image.Width > image.Height)
            Dim dark As Integer = 0
            For x As Integer = 0 To image.Width - 1
                For y As Integer = 0 To image.Height - 1
                    If image.GetPixel(x, y).GetBrightness() < 0.5 Then dark += 1
                Next
            Next
            ' More than 500 pixels below half brightness means the page is not blank.
            Assert.True(dark > 500, dark & " dark pixels")
        End Using
    End Sub

    <Fact>
    Public Sub CancelInThePrintDialogSavesAndPrintsNothing()
        Dim before As String() = PrintedFiles()
        Answer = "Cancel"

        items.btnPrint.PerformClick()
        Pump()

        Assert.Equal({"Print"}, Messages)
        Assert.Empty(Query("SELECT * FROM Invoices").Rows)
        Assert.Equal(1L, Query("SELECT invCount FROM InvoiceCount").Rows(0)(0))
        Assert.True(items.Visible)
        ' The wait gives any job time to reach the folder before the file lists are compared.
        Threading.Thread.Sleep(2000)
        Assert.Equal(before, PrintedFiles())
    End Sub
End Class
