Imports BelviLor.Form1
Imports System.Drawing.Printing
Imports CompletionCombo
Imports System.Runtime.InteropServices.Marshal

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' prices and itemList are Shared, so every Form2 instance uses the same arrays. This loop
        ' resets them so a new invoice does not carry the previous entries.
        For i As Integer = 0 To arraySize       'populate struct w/ empty sets of data
            itemList(i).discount = 0
            itemList(i).price = 0
            itemList(i).quantity = 0
            itemList(i).item = Nothing
            prices(i) = 0
            If i < goldSize Then
                baseGoldPrice(i) = 0
            End If
        Next

        ' Each combo gets the names in row order, so a combo's SelectedIndex lines up with the row
        ' positions in its table.
        For Each r As DataRow In dtNormal.Rows      'share item and price
            item01.Items.Add(r("name"))
            item02.Items.Add(r("name"))
            item03.Items.Add(r("name"))
            item04.Items.Add(r("name"))
            item05.Items.Add(r("name"))
            item06.Items.Add(r("name"))
            item07.Items.Add(r("name"))
            item08.Items.Add(r("name"))
        Next

        For Each r As DataRow In dtSpecial.Rows
            item09.Items.Add(r("name"))
            item10.Items.Add(r("name"))
            item11.Items.Add(r("name"))
            item12.Items.Add(r("name"))
            item13.Items.Add(r("name"))
        Next

        For Each r As DataRow In dtGold.Rows
            item14.Items.Add(r("name"))
            item15.Items.Add(r("name"))
            item16.Items.Add(r("name"))
            item17.Items.Add(r("name"))
            item18.Items.Add(r("name"))
        Next

        ' GetType Is matches the exact type only, so subclasses are not counted. These counts set
        ' the category boundaries used in item_SelectedValueChanged.
        Dim dummycombo As New CompletionCombo.CompletionCombo       'dummy object for counting purposes to count the number of comboboxes in a groupbox
        'use group counts so it doesn't count other objects that aren't comboboxes
        For i As Integer = 0 To Me.GroupBox1.Controls.Count - 1
            If Me.GroupBox1.Controls.Item(i).GetType Is dummycombo.GetType Then
                gBoxNormalItemCount = gBoxNormalItemCount + 1
            End If
        Next
        For i As Integer = 0 To Me.GroupBox2.Controls.Count - 1
            If Me.GroupBox2.Controls.Item(i).GetType Is dummycombo.GetType Then
                gBoxSpecialItemCount = gBoxSpecialItemCount + 1
            End If
        Next
        For i As Integer = 0 To Me.GroupBox3.Controls.Count - 1
            If Me.GroupBox3.Controls.Item(i).GetType Is dummycombo.GetType Then
                gBoxGoldItemCount = gBoxGoldItemCount + 1
            End If
        Next

        Console.WriteLine("counts: " & gBoxNormalItemCount & vbNewLine & gBoxSpecialItemCount & vbNewLine & gBoxGoldItemCount)

        ' Single quotes are doubled so a name such as O'Neil becomes O''Neil inside the SQL
        ' literal.
        tmpDocDataset = Database.readFromDatabase("SELECT * FROM Doctors WHERE name = '" & _mainForm.cboDoctors.Text.Replace("'", "''") & "'", "Doctors")    'selects the selected text from the doctors' combobox on form1 to pull the ID
        ' Rows(0) throws if no doctor matches the selected name.
        Console.WriteLine("docID retrieved from DB: " & tmpDocDataset.Tables(0).Rows(0).Item("docID").ToString)
        dummycombo.Dispose()
        frmInvoice.passFormObj(Me)          'pass forms obj to form3; ensures the current form2 and form3 pair for control from form1 for open/close; passes the current instance of form2 obj to form3 to close from form3
        frmInvoice.passFormObj(_mainForm)
        frmInvoice.Show()
        _graphics = frmInvoice.CreateGraphics
        ' StandardPrintController prints without the page progress dialog.
        frmInvoice.PrintDocument1.PrintController = New Printing.StandardPrintController()     'disabled standard printer dialog and status dialog window
    End Sub

    ''' <summary>
    ''' Returns the number formed by the last two characters of a control name, for example
    ''' "price07" gives 7 and "qty18" gives 18. Every handled control must end in two digits, or
    ''' Short.Parse throws. The result is 1-based, so callers subtract 1 for array slots.
    ''' </summary>
    Private Function stripLastTwoDigits(ByVal name As String) As Short
        Dim onesDigit As Char = name.Chars(name.Length - 1) 'last 2 char in string
        Dim tensDigit As Char = name.Chars(name.Length - 2)
        Dim nameNum As String = tensDigit & onesDigit       'append only the last 2 chars in the string
        Return Short.Parse(nameNum)
    End Function

    ''' <summary>
    ''' The row read is index - 1, so index must be at least 1. A lower index throws rather than
    ''' returning 0. Only categories 1 to 3 look up a price.
    ''' </summary>
    Private Function setPriceInTxtBox(ByVal index As Integer, ByVal category As Short) As Single    'sets the prices in the textboxes based on selected index in the combobox
        If category = 1 Then
            Return dtNormal.Rows.Item(index - 1).Item("price")
        ElseIf category = 2 Then
            Return dtSpecial.Rows.Item(index - 1).Item("price")
        ElseIf category = 3 Then
            Return dtGold.Rows.Item(index - 1).Item("price")
        Else : Return 0
        End If
    End Function

    ''' <summary>
    ''' Total is the sum of line prices minus the sum of per-line discounts. Each discount is a flat
    ''' amount, not scaled by quantity.
    ''' </summary>
    Private Function updateTotal()      'updates the lblTotal with the total of all items
        Dim total As Single = 0
        Dim discounts As Single = 0
        For i As Integer = 0 To prices.GetUpperBound(0)
            total = total + prices(i)
            discounts = discounts + itemList(i).discount
        Next
        total = total - discounts
        ' Pads to two decimals: 12 becomes "12.00" and 12.5 becomes "12.50". Any other value is
        ' shown as Single converts it.
        If total Mod 1 = 0 Then
            lblTotal.Text = total & ".00"       'properly format in the rounded digit after the period
            strTotal = total & ".00"
        ElseIf total Like "*.#" Then
            lblTotal.Text = total & "0"
            strTotal = total & "0"
        Else
            lblTotal.Text = total
            strTotal = total
        End If
    End Function

#Region "formCode"

    Private Sub item_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles item18.SelectedValueChanged, item17.SelectedValueChanged, item01.SelectedValueChanged, item02.SelectedValueChanged, item03.SelectedValueChanged, item04.SelectedValueChanged, item05.SelectedValueChanged, item06.SelectedValueChanged, item07.SelectedValueChanged, item08.SelectedValueChanged, item09.SelectedValueChanged, item10.SelectedValueChanged, item11.SelectedValueChanged, item12.SelectedValueChanged, item13.SelectedValueChanged, item14.SelectedValueChanged, item15.SelectedValueChanged, item16.SelectedValueChanged
        Dim itemNum As Short
        Dim category As Short
        ' Both neighbours are found by tab order: the previous control must be the row's quantity
        ' box and the next one its price box. Changing the tab order breaks this lookup.
        Dim qtyBox As Control = GetNextControl(sender, False)               'get matching qty numupdown
        Dim priceBox As Control = GetNextControl(sender, True)              'get matching price textbox
        Dim dollarsignBox As Control = GetNextControl(priceBox, True)       'gets dollar sign textboxes for each row for clearing them along with price textboxes
        itemNum = stripLastTwoDigits(sender.Name)           'gets item index from name of item combobox

        itemList(itemNum - 1).item = sender.Text
        ' An emptied combo clears the whole row: price, dollar signs, quantity and the stored
        ' values, so the total drops that line.
        If sender.Text = Nothing Then                               'if emptied combobox
            priceBox.Text = Nothing
            dollarsignBox.Text = Nothing                            'clear:price textbox,qty spinbox, set lists to 0 in index of item
            CType(qtyBox, NumericUpDown).Value = 0
            prices(itemNum - 1) = 0
            itemList(itemNum - 1).quantity = 0
            itemList(itemNum - 1).price = 0
            itemList(itemNum - 1).discount = 0
            itemList(itemNum - 1).item = Nothing
            GetNextControl(dollarsignBox, True).Text = ""           'clears the dollar sign in col 2
            GetNextControl(GetNextControl(dollarsignBox, True), True).Text = ""   'clears the dollar sign in col 3
        Else                                                        'push prices from lists to each control
            ' Combo numbers map to categories by group counts from Load. With 8 normal and 5
            ' special combos, item01-08 are category 1, item09-13 are category 2 and item14-18 are
            ' category 3. The combos must be numbered in group order.
            If itemNum <= gBoxNormalItemCount Then                  'get which group box the item belongs in (don't want to overlap in prices for list)
                category = 1    'index in normal, special, or gold lists
            ElseIf itemNum <= (gBoxSpecialItemCount + gBoxNormalItemCount) Then
                category = 2
            Else
                category = 3
            End If
            ' The same lookup feeds both the shown price text and the stored unit price.
            priceBox.Text = Format(setPriceInTxtBox(sender.SelectedIndex, category), "0.00")       'send the category and selected index in OG list to property format and set price for combo selection
            prices(itemNum - 1) = setPriceInTxtBox(sender.SelectedIndex, category)
            itemList(itemNum - 1).price = prices(itemNum - 1)       'puts back into structure
            If itemNum > 13 And itemNum < arraySize Then baseGoldPrice(itemNum - goldStartIndex) = itemList(itemNum - 1).price
        End If
        ' Setting Value to 1 raises qty_ValueChanged, which stores the quantity and recomputes
        ' prices. The Else branch runs that handler directly and exits. So the total refresh below
        ' runs only on the path where the quantity was just set to 1; a changed item's gold base
        ' price is set above.
        If CType(qtyBox, NumericUpDown).Value = 0 And (Not sender.Text = Nothing) Then      'set qty to 1 if unset
            CType(qtyBox, NumericUpDown).Value = 1
            itemList(itemNum - 1).quantity = 1   'set structure qty to 1
        Else
            qty_ValueChanged(qtyBox, Nothing)    'raise event so that an update can be run to avoid code duplication
            Exit Sub
        End If
        updateTotal()                                           'call function to update invoice total
        debug.Text = itemList(itemNum - 1).item & itemList(itemNum - 1).price & itemList(itemNum - 1).quantity
        frmInvoice.Refresh()
        ' Items 14 to 18 fill baseGoldPrice slots 0 to 4.
        If itemNum > 13 And itemNum < arraySize Then             'set gold base price array
            baseGoldPrice(itemNum - goldStartIndex) = itemList(itemNum - 1).price
        End If
    End Sub

    Private Sub addtlChargesText_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles addtlChargesText.LostFocus 'if addtl charges field is emptied out, clear the addtl charges price too
        If addtlChargesText.Text = Nothing Then
            price19.Text = Nothing      'set textbox to empty
            prices(arraySize - 1) = 0
            itemList(arraySize - 1).price = 0
            updateTotal()
        End If
        ' The last itemList slot is reserved for additional charges. Its description comes from
        ' this text box and its price from price19.
        itemList(itemList.GetUpperBound(0)).item = addtlChargesText.Text    'update 19th array (or whatever one is last) w/ "addtlCharges" text
        frmInvoice.Refresh()
    End Sub

    Private Sub price_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles price09.Validating, price10.Validating, price11.Validating, price12.Validating, price13.Validating, price14.Validating, price15.Validating, price16.Validating, price17.Validating, price18.Validating, price19.Validating, price08.Validating, price07.Validating, price06.Validating, price05.Validating, price04.Validating, price03.Validating, price02.Validating, price01.Validating
        Dim chars() As Char = sender.Text.ToCharArray()   'stores text from vb textbox into array of chars
        Dim decimalCheck As Boolean = False 'flag that checks for decimal points in the sting
        Dim i As Integer
        Dim itemNum As Short = 0                        'reset item index
        itemNum = stripLastTwoDigits(sender.Name)       'takes index in array from the control name
        ' Empty text skips validation and leaves the previously stored price unchanged.
        If Not (sender.Text = "") Then                  'only do this stuff if the price isn't nothing
            For i = 0 To chars.GetUpperBound(0)         'loops for each char(letter) in the string
                ' At most one period is allowed. A second one cancels validation, which keeps
                ' focus in the box until it is corrected.
                If chars(i).ToString Like "." Then      'checks for decimal
                    If decimalCheck = True Then         'only can encounter one true decimal
                        debug.Text = "more than 1 decimal"
                        e.Cancel = True                 'cancels the event code if there is more than 1 decimal
                        sender.SelectAll()              'makes all text on line selected
                        ErrorProvider1.SetError(sender, "More than one period")
                        Exit Sub
                    End If
                    decimalCheck = True
                End If
                ' Like "#" matches one digit, so only digits and the period pass. Signs, commas
                ' and spaces are rejected, and so is a period on its own.
                If Not (chars(i).ToString Like "#" Or chars(i).ToString Like ".") Or sender.Text = "." Then  'checks if the string is a number or decimal point, otherwise if not number or decimal:
                    debug.Text = "bad input in price box"
                    e.Cancel = True                     'cancels event thereby keeping cursor in field for corrections
                    sender.SelectAll()                  'makes all text on line selected
                    ErrorProvider1.SetError(sender, "Enter a valid price")
                    Exit Sub
                End If
                debug.Text = debug.Text & i
            Next
            If itemNum <> arraySize Then                        'not the last item, so something other than additional charges
                debug.Text &= "lost focus" & "trying: " & itemNum
                ' Stores the line total as unit price times quantity. For example, "12.50" with
                ' quantity 3 gives 37.5.
                prices(itemNum - 1) = Single.Parse(sender.Text) * itemList(itemNum - 1).quantity
                itemList(itemNum - 1).price = Single.Parse(sender.Text)
            ElseIf itemNum = arraySize Then
                debug.Text = "updating addtl"
                prices(itemNum - 1) = Single.Parse(sender.Text)
                itemList(itemNum - 1).price = Single.Parse(sender.Text)
            End If
            ' Items 14 to 18 mirror their unit price into baseGoldPrice slots 0 to 4.
            If itemNum > 13 And itemNum < arraySize Then             'set gold base price array
                baseGoldPrice(itemNum - goldStartIndex) = itemList(itemNum - 1).price
                MsgBox("IN " & baseGoldPrice(itemNum - goldStartIndex))
            End If
            updateTotal()
        End If
        frmInvoice.Refresh()
    End Sub

    Private Sub price_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles price09.Validated, price10.Validated, price11.Validated, price12.Validated, price13.Validated, price14.Validated, price15.Validated, price16.Validated, price17.Validated, price18.Validated, price19.Validated, price08.Validated, price07.Validated, price06.Validated, price05.Validated, price04.Validated, price03.Validated, price02.Validated, price01.Validated
        ' Clears any error icon left by a failed price check.
        ErrorProvider1.SetError(sender, "")
    End Sub

#Region "qty"

    ''' <summary>
    ''' Recomputes the line total from the stored unit price whenever the quantity changes.
    ''' item_SelectedValueChanged also calls this directly.
    ''' </summary>
    Private Sub qty_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qty09.ValueChanged, qty10.ValueChanged, qty11.ValueChanged, qty12.ValueChanged, qty13.ValueChanged, qty14.ValueChanged, qty15.ValueChanged, qty16.ValueChanged, qty17.ValueChanged, qty18.ValueChanged, qty08.ValueChanged, qty07.ValueChanged, qty06.ValueChanged, qty05.ValueChanged, qty04.ValueChanged, qty03.ValueChanged, qty02.ValueChanged, qty01.ValueChanged
        'resets currPrice in priceList whenever qty value is changed
        Dim itemNum As Short
        itemNum = stripLastTwoDigits(sender.Name)                       'takes index in array from the control name
        'update list and struct
        itemList(itemNum - 1).quantity = sender.Value
        prices(itemNum - 1) = itemList(itemNum - 1).price * itemList(itemNum - 1).quantity
        updateTotal()
        frmInvoice.Refresh()                 'refresh print form to update
    End Sub

    ''' <summary>
    ''' Repeats the ValueChanged update when the quantity box loses focus, so the stored quantity
    ''' matches the box.
    ''' </summary>
    Private Sub qty_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles qty09.Validating, qty10.Validating, qty11.Validating, qty12.Validating, qty13.Validating, qty14.Validating, qty15.Validating, qty16.Validating, qty17.Validating, qty18.Validating, qty08.Validating, qty07.Validating, qty06.Validating, qty05.Validating, qty04.Validating, qty03.Validating, qty02.Validating, qty01.Validating
        'this was needed to ensure the proper quantity multiplied with the price is correct
        Dim itemNum As Short
        itemNum = stripLastTwoDigits(sender.Name)                       'takes index in array from the control name
        'update list and struct
        itemList(itemNum - 1).quantity = sender.Value                   'change struct qty value to the same as the numbox's value
        prices(itemNum - 1) = itemList(itemNum - 1).price * itemList(itemNum - 1).quantity  'update multiplied value
        updateTotal()
        frmInvoice.Refresh()                 'refresh print form to update
    End Sub

#End Region

    Private Sub discount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles discount09.Validating, discount10.Validating, discount11.Validating, discount12.Validating, discount13.Validating, discount14.Validating, discount15.Validating, discount16.Validating, discount17.Validating, discount18.Validating, discount08.Validating, discount07.Validating, discount06.Validating, discount05.Validating, discount04.Validating, discount03.Validating, discount02.Validating, discount01.Validating
        'input validation code: checks for nonnumbers and more than one decimal in floats
        Dim chars() As Char = sender.Text.ToCharArray()
        Dim decimalCheck As Boolean = False
        Dim i As Integer        'variable to count how many characters are in the string
        Dim itemNum As Short = 0
        ' Empty text resets the discount for this line to 0.
        If Not (sender.Text = "") Then           'doesn't check if textbox is empty
            For i = 0 To chars.GetUpperBound(0)    'checks for every letter in the string
                If chars(i).ToString Like "." Then  'if char has passed the proper checks at this point, then check for more than one decimal in the text box
                    If decimalCheck = True Then
                        debug.Text = "more than 1 decimal"
                        e.Cancel = True
                        sender.SelectAll()
                        ErrorProvider1.SetError(sender, "More than one period")
                        Exit Sub
                    End If
                    decimalCheck = True
                End If


                If Not (chars(i).ToString Like "#" Or chars(i).ToString Like ".") Or sender.Text = "." Then
                    debug.Text = "bad input in price box"
                    e.Cancel = True
                    sender.SelectAll()
                    ErrorProvider1.SetError(sender, "Enter a valid price")
                    Exit Sub
                End If
                debug.Text = debug.Text & i     'useless code to show how many chars are in a string
            Next
            debug.Text &= "lost focus"
            itemNum = stripLastTwoDigits(sender.Name)  'takes index in array from the control name
            debug.Text = "trying (for discount): " & itemNum
            ' The discount is one amount per line, subtracted once in updateTotal.
            itemList(itemNum - 1).discount = Single.Parse(sender.Text)
            updateTotal()
        Else
            itemList(stripLastTwoDigits(sender.Name) - 1).discount = 0
            updateTotal()
        End If
        frmInvoice.Refresh()
    End Sub

    Private Sub discount_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles discount09.Validated, discount10.Validated, discount11.Validated, discount12.Validated, discount13.Validated, discount14.Validated, discount15.Validated, discount16.Validated, discount17.Validated, discount18.Validated, discount08.Validated, discount07.Validated, discount06.Validated, discount05.Validated, discount04.Validated, discount03.Validated, discount02.Validated, discount01.Validated
        ' Clears any error icon left by a failed discount check.
        ErrorProvider1.SetError(sender, "")
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim tmpImg As Drawing.Bitmap                            'temporary bitmap to hold print image
        Dim resultPrintDiag As DialogResult = Nothing                       'set return variable to nothing on fresh start
        frmInvoice.PrintDialog1.Document = frmInvoice.PrintDocument1
        ' Landscape is set before the dialog opens, so the dialog starts with that orientation.
        frmInvoice.PrintDocument1.DefaultPageSettings.Landscape = True
        resultPrintDiag = frmInvoice.PrintDialog1.ShowDialog
        If (resultPrintDiag = DialogResult.OK) Then
            frmInvoice.Refresh()
            ' The order of the next four steps matters. Hide this form, raise the invoice, move it
            ' to the corner, then let pending paints run, so the screen copy below holds only the
            ' invoice.
            Me.Hide()                                           'close form2 so that the formInvoice window doesn't print the form2 window
            frmInvoice.BringToFront()                           'frmInvoice needed to be brought to front for bitblt even though it is supposed to be hidden
            frmInvoice.DesktopLocation = New Point(0, 0)        'move window to top left so that copying still works when the controls 'off screen'
            ' Processes the queued paint messages so the moved and raised invoice is drawn before
            ' its pixels are copied.
            Application.DoEvents()
            Dim gSource As Graphics = frmInvoice.CreateGraphics()                   'create graphic and associate to window
            ' The Graphics captured in Load only sets the new bitmap's resolution; the pixels come
            ' from BitBlt.
            tmpImg = New Bitmap(frmInvoice.Width, frmInvoice.Height, _graphics)     'create new image that is associated with print window
            Dim hSrcDC, hDestDC As IntPtr
            Dim gDest As Graphics = Graphics.FromImage(tmpImg)
            hSrcDC = gSource.GetHdc
            hDestDC = gDest.GetHdc
            ' BitBlt copies pixels from the invoice window as it is shown on screen, so the window
            ' must be visible, in front and repainted before this call. &HCC0020 is the SRCCOPY
            ' raster operation, which is a plain copy.
            BitBlt(hDestDC, 0, 0, frmInvoice.ClientRectangle.Width, frmInvoice.ClientRectangle.Height, hSrcDC, 0, 0, &HCC0020)  'performs copy of one image from the display into tmp image
            ' The clone outlives tmpImg, which is disposed a few lines below, so imgToPrint stays
            ' usable when PrintPage fires.
            imgToPrint = tmpImg.Clone                            'clone copied image into global var imgToPrint to retain after this sub is out of scope and one raises its event to print
            ' Each device context handle must be released before its Graphics object is disposed.
            gSource.ReleaseHdc(hSrcDC)                          'release handles
            gDest.ReleaseHdc(hDestDC)
            gSource.Dispose()                                   'get rid of the two graphic controls as they are no longer needed and can interfere with the next instance of reusing the gfx in the next code block
            gDest.Dispose()
            tmpImg.Dispose()                                    'dispose of bitmap as cloned data was retained for the next raise event (see code below)
            ' Printing runs through the invoice form's PrintDocument, which the
            ' StandardPrintController set in Load keeps silent.
            frmInvoice.PrintDocument1.Print()                   'call to raise PrintPage event in frmInvoice
            ' After printing, this control form is disposed rather than just hidden.
            Me.Dispose()                                        'dispose of this form (the control form)
        End If
    End Sub

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        frmInvoice.Refresh()
        Me.Hide()                                           'close form2 so that the formInvoice window doesn't print the form2 window
        frmInvoice.BringToFront()                           'frmInvoice needed to be brought to front for bitblt even though it is supposed to be hidden
        frmInvoice.DesktopLocation = New Point(0, 0)        'move window to top left so that copying still works when the controls 'off screen'
        Application.DoEvents()
        ' The message box blocks here, so the invoice stays in front until OK is clicked and this
        ' form is shown again.
        MsgBox("Click 'OK' to go back the invoice control form.")
        Me.Show()
    End Sub

    Private Sub item_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles item18.Validating, item17.Validating, item01.Validating, item02.Validating, item03.Validating, item04.Validating, item05.Validating, item06.Validating, item07.Validating, item08.Validating, item09.Validating, item10.Validating, item11.Validating, item12.Validating, item13.Validating, item14.Validating, item15.Validating, item16.Validating
        ' A value below 0 means the typed text matched no entry in the list.
        Dim i As Object = sender.FindString(sender.Text)                                'none = -1; otherwise 0+
        If Not i >= 0 Then      'if item not in list;       caused errors for changing the index only, so picking items from dropdown don't work
            debug.Text = "Invalid item typed in"
            e.Cancel = True
            sender.SelectAll()
            ' Validation is cancelled so focus stays in the combo. Non-list items belong in the
            ' additional charges field.
            ErrorProvider1.SetError(sender, "That doesn't exist in the drop down list. Use 'Additional Charges' for non-standard items")
        End If
    End Sub

    Private Sub item_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles item18.Validated, item17.Validated, item01.Validated, item02.Validated, item03.Validated, item04.Validated, item05.Validated, item06.Validated, item07.Validated, item08.Validated, item09.Validated, item10.Validated, item11.Validated, item12.Validated, item13.Validated, item14.Validated, item15.Validated, item16.Validated
        ErrorProvider1.SetError(sender, "")
    End Sub
#End Region

    ''' <summary>
    ''' Draws a control into a new bitmap by calling its non-public OnPaint through reflection.
    ''' Returns Nothing when no OnPaint method is found. The caller owns the returned bitmap.
    ''' </summary>
    Private Function GetControlBitmap(ByVal CTL As System.Windows.Forms.Control) As Bitmap
        Dim mi As System.Reflection.MethodInfo = Nothing
        Dim Mis() As System.Reflection.MethodInfo = CTL.GetType.GetMethods(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For i As Integer = 0 To Mis.Length - 1
            If Mis(i).Name = "OnPaint" Then
                mi = Mis(i)
                Exit For
            End If
        Next
        If mi IsNot Nothing Then ' if could get method
            Dim Bmp As New Bitmap(CTL.Width, CTL.Height)
            Dim g As Graphics = Graphics.FromImage(Bmp)

            ' try to get content of the OnPaint method
            Dim args As New System.Windows.Forms.PaintEventArgs(g, New Rectangle(0, 0, CTL.Width, CTL.Height))
            ' Invokes the first non-public instance method named OnPaint that was found, with a
            ' PaintEventArgs covering the whole control.
            mi.Invoke(CTL, New Object() {args})
            ' Clean up
            g.Dispose()
            Return Bmp
        Else
            ' could not get the OnPaint method; control could not be drawn; i don`t know where to return it 
        End If
    End Function

    ''' <summary>
    ''' Stores the main form so Load can read the selected doctor from its combobox.
    ''' </summary>
    Sub passFormObj(ByRef f As Form1)
        _mainForm = f
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Disposing closes this form. The invoice form is not closed here.
        Me.Dispose()
    End Sub

End Class
