''' <summary>
''' The program with a doctor and items in the database, the doctor chosen, a patient typed and
''' Create an Invoice pressed: the control window and the invoice view are open.
''' </summary>
Public MustInherit Class OpenInvoiceTest
    Inherits ProgramTest

    Protected ReadOnly main As Form1
    Protected ReadOnly items As Form2
    Protected ReadOnly view As Form3

    ''' <summary>
    ''' Rows go into the database before Create an Invoice is pressed, because Form2's field
    ''' initializers read BaseItems as the form is built.
    ''' </summary>
    Protected Sub New()
        NewDatabase()
        Execute("INSERT INTO Doctors (name, balance, ponumber) VALUES (?, ?, ?)", "Smith,John", 0, 55)
        ' Crown 50 and Bridge 80 are normal items, Night Guard 42.5 is special, Gold Crown 30 and
        ' Gold Inlay 20 are gold; the two ? bind by position to the Crown and Gold Crown notes.
        Execute("INSERT INTO BaseItems (itemID, name, price, special, gold, notes) VALUES (1, 'Crown', 50, 0, 0, ?), (2, 'Bridge', 80, 0, 0, NULL), " &
                "(3, 'Night Guard', 42.5, 1, 0, NULL), (4, 'Gold Crown', 30, 0, 1, ?), (5, 'Gold Inlay', 20, 0, 1, NULL)", "porcelain", "yellow gold")
        main = StartProgram()
        ' Focus goes to the doctor list first so the typed "Sm" completes to Smith,John.
        main.ActiveControl = main.cboDoctors
        Type(main.cboDoctors, "Sm")
        main.txtPatient.Text = "Ann Lee"
        main.Button1.PerformClick()
        Pump()
        ' Single fails the setup unless exactly one control window and one invoice view opened.
        items = Application.OpenForms.OfType(Of Form2)().Single()
        view = Application.OpenForms.OfType(Of Form3)().Single()
    End Sub

    ''' <summary>Fills a box of the control window and moves on; False when focus has to stay.</summary>
    Protected Function Enter(ByVal box As Control, ByVal text As String) As Boolean
        items.ActiveControl = box
        box.Text = text
        items.ActiveControl = items.btnPreview
        ' A box whose validation fails keeps focus, so focus not reaching btnPreview means the
        ' value was refused.
        Return items.ActiveControl Is items.btnPreview
    End Function

    ''' <summary>Chooses an item in a row by typing the start of its name, then leaves the row.</summary>
    Protected Sub Choose(ByVal row As ComboBox, ByVal start As String)
        items.ActiveControl = row
        Type(row, start)
        items.ActiveControl = items.btnPreview
    End Sub

    ''' <summary>A crown, three bridges and a gold crown of 3 dwt 12 grains.</summary>
    Protected Sub FillCrownBridgesAndGold()
        Choose(items.item01, "Cr")
        Choose(items.item02, "Br")
        items.qty02.Value = 3
        Choose(items.item14, "Go")
        ' 3 dwt 12 grains of a 30-per-pennyweight item: with 24 grains to the pennyweight, 3 × 30
        ' + 12 / 24 × 30 = 105.
        Assert.True(Enter(items.dwt14, "3"))
        Assert.True(Enter(items.grain14, "12"))
    End Sub
End Class

Public Class InvoiceTests
    Inherits OpenInvoiceTest

    Private Shared Function Names(ByVal row As ComboBox) As IEnumerable(Of String)
        Return row.Items.Cast(Of Object)().Select(Function(item) item.ToString())
    End Function

    <Fact>
    Public Sub ChosenItemsFillTheirRowsAndTheTotalAndTheViewFollows()
        ' Each list opens with an empty entry, which clears a row; row 08 lists the normal items,
        ' row 09 the special one, row 18 the gold ones.
        Assert.Equal({"", "Crown", "Bridge"}, Names(items.item08))
        Assert.Equal({"", "Night Guard"}, Names(items.item09))
        Assert.Equal({"", "Gold Crown", "Gold Inlay"}, Names(items.item18))

        Choose(items.item01, "Cr")
        Assert.Equal("Crown", items.item01.Text)
        Assert.Equal("50.00", items.price01.Text)
        Assert.Equal(1D, items.qty01.Value)
        Choose(items.item02, "Br")
        items.qty02.Value = 3

        ' prices is zero-based, so prices(1) is row 02: 3 × 80 = 240, and the total is 50 + 240 =
        ' 290.
        Assert.Equal(240.0F, Form2.prices(1))
        Assert.Equal("290.00", items.lblTotal.Text)
        view.Refresh()
        Assert.Equal(2, Form3.numElements)
        Assert.Equal("290.00", Form2.strTotal)

        ' Backspacing a row to the empty entry clears its price, discount and quantity and takes
        ' it out of the total.
        Choose(items.item02, "\b")
        Assert.Equal({"", "", 0D}, {items.price02.Text, items.discount02.Text, items.qty02.Value})
        Assert.Equal("50.00", items.lblTotal.Text)

        Choose(items.item09, "Ni")
        Assert.Equal("42.50", items.price09.Text)
        Assert.Equal("92.50", items.lblTotal.Text)
    End Sub

    <Fact>
    Public Sub PriceAndDiscountBoxesTakeOneNumberAndChangeTheLine()
        Choose(items.item01, "Cr")
        Assert.True(Enter(items.price01, "45.5"))
        Assert.Equal(45.5F, Form2.prices(0))
        ' The discount comes off the line as an amount: 45.5 - 2.5 = 43.
        Assert.True(Enter(items.discount01, "2.5"))
        Assert.Equal("43.00", items.lblTotal.Text)
        Assert.True(Enter(items.discount01, ""))
        Assert.Equal("45.50", items.lblTotal.Text)

        ' A second period and other non-numbers are refused with distinct messages, and focus
        ' stays on the box.
        Assert.False(Enter(items.price01, "4.5.1"))
        Assert.Equal("More than one period", items.ErrorProvider1.GetError(items.price01))
        For Each wrong As String In {"4a", "."}
            Assert.False(Enter(items.price01, wrong))
            Assert.Equal("Enter a valid price", items.ErrorProvider1.GetError(items.price01))
        Next
        items.price01.Text = "45.5"
        For Each wrong As String In {"4a", "."}
            Assert.False(Enter(items.discount01, wrong))
            Assert.Same(items.discount01, items.ActiveControl)
        Next
    End Sub

    <Fact>
    Public Sub AnItemNotInTheListIsRefused()
        items.ActiveControl = items.item03
        Type(items.item03, "Zz")
        items.ActiveControl = items.btnPreview

        Assert.Same(items.item03, items.ActiveControl)
        Assert.StartsWith("That doesn't exist in the drop down list.", items.ErrorProvider1.GetError(items.item03))
    End Sub

    <Fact>
    Public Sub AdditionalChargesShowInTheViewAndRaiseTheTotal()
        Choose(items.item01, "Cr")
        Assert.True(Enter(items.addtlChargesText, "Rush fee"))
        ' price19 is the additional-charges line, itemList(18); 50 + 15 = 65.
        Assert.True(Enter(items.price19, "15"))

        Assert.Equal("65.00", items.lblTotal.Text)
        Assert.Equal("Rush fee", view.rtbLeft.Text)
        Assert.Equal("Rush fee", view.rtbRight.Text)
        Assert.Equal(15.0F, Form2.itemList(18).price)

        Assert.True(Enter(items.addtlChargesText, ""))
        Assert.Equal({"", "50.00"}, {items.price19.Text, items.lblTotal.Text})
    End Sub

    <Fact>
    Public Sub GoldRowsPriceByPennyweightAndGrain()
        FillCrownBridgesAndGold()

        Assert.Equal("105", items.price14.Text)
        ' Row 14 is itemList(13), and the weight is written into the item text as dwt.grains.
        Assert.Equal("Gold Crown - CR. DWT 3.12", Form2.itemList(13).item)
        Assert.Equal("395.00", items.lblTotal.Text)

        ' Pennyweights must be whole; 1.5 is refused and the box keeps focus.
        Assert.False(Enter(items.dwt14, "1.5"))
        Assert.Equal("You have to have a whole number here.  Decimal points are not allowed.", items.ErrorProvider1.GetError(items.dwt14))
        items.dwt14.Text = "3"

        ' Weighing row 15 before it has an item, and so a price, is refused with a message and the
        ' box emptied, though focus moves on.
        Assert.True(Enter(items.dwt15, "2"))
        Assert.Equal("Enter a price for 1 pennyweight BEFORE setting pennyweight amount.", Messages.Single())
        Assert.Equal("", items.dwt15.Text)

        ' Each row keeps its own item and price through weighing, passing an empty weight box and
        ' re-weighing; typing "Gold I" passes "Gold Crown" on the way.
        Choose(items.item15, "Gold I")
        Assert.True(Enter(items.dwt15, ""))
        Assert.Equal("Gold Inlay", Form2.itemList(14).item)
        ' 2 dwt of Gold Inlay at 20 a pennyweight prices at 40, written as DWT 2.0.
        Assert.True(Enter(items.dwt15, "2"))
        Assert.Equal({"Gold Inlay - CR. DWT 2.0", "40"}, {Form2.itemList(14).item, items.price15.Text})
        Assert.True(Enter(items.dwt14, "4"))
        Assert.True(Enter(items.grain14, "6"))
        Assert.Equal("Gold Crown - CR. DWT 4.6", Form2.itemList(13).item)

        ' An emptied weight box counts as 0 in the price, the line and the total.
        Assert.True(Enter(items.dwt14, ""))
        ' An emptied pennyweight box is rewritten as 0: 6 grains are 6 / 24 × 30 = 7.5, and the
        ' total becomes 50 + 240 + 7.5 + 40 = 337.50.
        Assert.Equal({"Gold Crown - CR. DWT 0.6", "7.5", "0"}, {Form2.itemList(13).item, items.price14.Text, items.dwt14.Text})
        Assert.Equal("337.50", items.lblTotal.Text)
        Assert.True(Enter(items.dwt14, "4"))
        Assert.True(Enter(items.grain14, ""))
        ' An empty grain box counts as 0 grains: 4 × 30 = 120.
        Assert.Equal({"Gold Crown - CR. DWT 4.0", "120"}, {Form2.itemList(13).item, items.price14.Text})
    End Sub

    <Fact>
    Public Sub PreviewBringsTheViewToTheFrontUntilOK()
        Dim inside As New Drawing.Point(items.Left + 20, items.Top + 20)
        Dim duringPreview As Boolean() = Nothing
        ' Records, while the message is up, whether the control window is visible and what
        ' ScreenTurns reports at a point inside it.
        WhileMessageShows = Sub() duringPreview = {items.Visible, ScreenTurns(inside, True)}

        items.btnPreview.PerformClick()
        Pump()

        Assert.Equal("Click 'OK' to go back the invoice control form.", Messages.Single())
        Assert.Equal({False, True}, duringPreview)
        Assert.True(items.Visible)
    End Sub

    <Fact>
    Public Sub AltF4OnTheViewAsksAndYesSendsItBehindTheControlWindow()
        Dim inside As New Drawing.Point(items.Left + 20, items.Top + 20)
        view.BringToFront()
        Pump()
        Assert.True(ScreenTurns(inside, True))
        Answer = "Yes"

        Dim msg As New Message
        ' ProcessCmdKey is called through reflection with Alt+F4 so the view's key handling runs
        ' without a real keystroke; Answer supplies Yes to its question.
        GetType(Form3).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(view, {msg, Keys.Alt Or Keys.F4})
        Pump()

        Assert.Equal("Go back to control form?", Messages.Single())
        ' Answering Yes leaves the view open rather than disposing it.
        Assert.False(view.IsDisposed)
        Assert.True(ScreenTurns(inside, False))
    End Sub

    <Fact>
    Public Sub CancelClosesTheControlWindowAndOpensAFreshMainWindow()
        ' Button1 disposes the control window, whose Dispose also disposes its Form3 and shows a
        ' new Form1, told apart from main by f IsNot main; that fresh window starts its invoice
        ' number at 1.
        items.Button1.PerformClick()
        Pump()

        Assert.True(items.IsDisposed)
        Assert.True(view.IsDisposed)
        Dim fresh As Form1 = Application.OpenForms.OfType(Of Form1)().Single(Function(f) f IsNot main)
        Assert.True(fresh.Visible)
        Assert.Equal("1", fresh.txtInvoice.Text)
    End Sub
End Class
