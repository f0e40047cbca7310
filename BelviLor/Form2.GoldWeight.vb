' Gold rows are priced by weight, with one set of handlers shared by the pennyweight and grain
' boxes of rows 14 to 18. Each handler takes its row index from the sender's name via
' stripLastTwoDigits. Validating accepts only digits, then sets the unit price to baseGoldPrice ×
' (pennyweight + grains / 24), rounded to two places. It stores that price in itemList, stores
' price × quantity in prices, shows the price in a box found by tab order, and tags the row
' description with " - CR. DWT pennyweight.grains". The code relies on tab order: each grain box
' directly follows its pennyweight box, and the price box sits two controls before the pennyweight
' box.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form


    Private Sub dwt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dwt14.Validating, _
            dwt15.Validating, dwt16.Validating, dwt17.Validating, dwt18.Validating
        Dim curControl As Control
        curControl = Me.GetNextControl(sender, False)


        Dim c() As Char = sender.Text.ToCharArray

        Dim ui As Int32
        Dim itemNumber As Int16 = stripLastTwoDigits(sender.Name)

        ' In Visual Basic a string equals Nothing when it is empty, so a row with no description
        ' rejects a weight. The box is cleared without cancelling, so focus may still leave.
        If itemList(itemNumber - 1).item = Nothing And sender.Text <> "" Then
            MsgBox("Enter a price for 1 pennyweight BEFORE setting pennyweight amount.")
            sender.Text = ""
            Exit Sub
        End If

        'checks each character in the textbox
        If Not sender.Text = "" Then
            ' Every character must be a single digit (Like "#"), so signs, spaces and decimal
            ' points are all rejected, with a distinct message for ".". Cancelling keeps focus in
            ' the box with the bad text selected.
            For ui = 0 To c.GetUpperBound(0)
                'if a decimal point is entered
                If c(ui).ToString Like "." Then
                    debug.Text = "need a whole number there"
                    e.Cancel = True
                    sender.SelectAll()
                    ErrorProvider1.SetError(sender, "You have to have a whole number here.  Decimal points are not allowed.")
                    Exit Sub
                ElseIf Not c(ui).ToString Like "#" Then
                    debug.Text = "bad input in price box"
                    e.Cancel = True
                    sender.SelectAll()
                    ErrorProvider1.SetError(sender, "Enter a valid number")
                    Exit Sub
                End If
                ' Appends each accepted character index to the debug label, e.g. "012" for a
                ' three-digit entry.
                debug.Text = debug.Text & ui
            Next ui
            ' The grain box is the next control in tab order, and its text must parse. For
            ' example, a base price of 30 with 2 pennyweight and 12 grains gives 30 × 2 + (12 /
            ' 24) × 30 = 75.00.
            itemList(itemNumber - 1).price = Math.Round( _
            baseGoldPrice(itemNumber - goldStartIndex) * _
            Single.Parse(sender.Text) + _
            (Single.Parse(Me.GetNextControl(sender, True).Text) / 24.0) * baseGoldPrice(itemNumber - goldStartIndex) _
            , 2)
            ' prices holds the line total, so a unit price of 75 with quantity 3 stores 225.
            prices(itemNumber - 1) = itemList(itemNumber - 1).price * _
            itemList(itemNumber - 1).quantity
            Me.GetNextControl(curControl, False).Text = itemList(itemNumber - 1).price
            ' The plain name is captured only while the description has no weight suffix, so
            ' repeated edits replace the suffix instead of stacking it.
            If itemList(itemNumber - 1).item.IndexOf("CR. DWT") < 0 Then
                baseItemName(itemNumber - goldStartIndex) = itemList(itemNumber - 1).item
            End If


            ' With 2 pennyweight and 12 grains the description becomes "name - CR. DWT 2.12".
            itemList(itemNumber - 1).item = (baseItemName(itemNumber - goldStartIndex) & " - CR. DWT " & sender.Text & "." & Me.GetNextControl(sender, True).Text)
            ' The total and invoice are refreshed only after itemList and prices both hold the new
            ' values.
            updateTotal()
            frmInvoice.Refresh()
        Else
            ' Clearing the weight of a weighed row counts as 0: the suffix is stripped, the box
            ' shows 0, and the row is priced and described again from it.
            If InStr(itemList(itemNumber - 1).item, "CR. DWT") > 0 Then
                itemList(itemNumber - 1).item = baseItemName(itemNumber - goldStartIndex)
                sender.Text = 0
                ' The handler re-enters itself with "0" in the box, which takes the pricing
                ' branch, so the price uses 0 pennyweight plus the current grains.
                dwt_Validating(sender, e)

            End If

        End If



    End Sub

    'initialize error provider
    Private Sub dwt_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dwt14.Validated, _
    dwt15.Validated, dwt16.Validated, dwt17.Validated, dwt18.Validated
        ' Validated fires only when Validating did not cancel, so any earlier error icon is
        ' removed once the input is accepted.
        ErrorProvider1.SetError(sender, "")

    End Sub


    'initialize this textbox
    ' allows backspace over sole characters initially
    Private Sub dwt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dwt14.TextChanged, _
    dwt15.TextChanged, dwt16.TextChanged, dwt17.TextChanged, dwt18.TextChanged
        Dim itemNumber As Int16 = stripLastTwoDigits(sender.Name)

        If Me.GetNextControl(sender, True).Text = Nothing And Not itemList(itemNumber - 1).item = "" Then
            Me.GetNextControl(sender, True).Text = "0"
        End If

    End Sub

    'initialize this textbox
    ' allows backspace over sole characters initially
    Private Sub grain_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grain14.TextChanged, _
    grain15.TextChanged, grain16.TextChanged, grain17.TextChanged, grain18.TextChanged

        Dim itemNumber As Int16 = stripLastTwoDigits(sender.Name)

        If Me.GetNextControl(sender, False).Text = Nothing And Not itemList(itemNumber - 1).item = "" Then
            Me.GetNextControl(sender, False).Text = "0"
        End If

    End Sub

    'validate textboxes, creating an error if text in textbox is not a number
    'set error, don't throw away input, wait for user to correct error
    'also update the linked price in batch form
    Private Sub grain_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _
    grain14.Validating, grain15.Validating, grain16.Validating, grain17.Validating, grain18.Validating
        Dim dwtF As Control
        Dim totalF As Control
        ' dwtF is the pennyweight box just before this grain box, and totalF is one further back.
        ' The price box is the control before totalF.
        dwtF = Me.GetNextControl(sender, False)
        totalF = Me.GetNextControl(dwtF, False)
        Dim c() As Char = sender.Text.ToCharArray

        Dim ui As Int32
        Dim itemNumber As Int16 = stripLastTwoDigits(sender.Name)

        If itemList(itemNumber - 1).item = Nothing And sender.Text <> "" Then
            MsgBox("Enter a price for 1 pennyweight BEFORE setting pennyweight amount.")
            sender.Text = ""
            Exit Sub
        End If

        'checks each character in the textbox
        If Not sender.Text = "" Then
            For ui = 0 To c.GetUpperBound(0)
                'if a decimal point is entered
                If c(ui).ToString Like "." Then
                    debug.Text = "need a whole number there"
                    e.Cancel = True
                    sender.SelectAll()
                    ErrorProvider1.SetError(sender, "You have to have a whole number here.  Decimal points are not allowed.")
                    Exit Sub
                ElseIf Not c(ui).ToString Like "#" Then
                    debug.Text = "bad input in price box"
                    e.Cancel = True
                    sender.SelectAll()
                    ErrorProvider1.SetError(sender, "Enter a valid number")
                    Exit Sub
                End If
                debug.Text = debug.Text & ui

            Next ui
            debug.Text = "grains " & baseGoldPrice(itemNumber - goldStartIndex).ToString
            'this calculates a unit price based on the value in the textbox and 
            'the pennyweight field to the left of the textbox
            itemList(itemNumber - 1).price = Math.Round( _
            baseGoldPrice(itemNumber - goldStartIndex) * _
            Single.Parse(dwtF.Text) + _
            (Single.Parse(sender.Text) / 24.0) * baseGoldPrice(itemNumber - goldStartIndex) _
            , 2)
            prices(itemNumber - 1) = itemList(itemNumber - 1).price * _
            itemList(itemNumber - 1).quantity
            Me.GetNextControl(totalF, False).Text = itemList(itemNumber - 1).price
            If itemList(itemNumber - 1).item.IndexOf("CR. DWT") < 0 Then
                baseItemName(itemNumber - goldStartIndex) = itemList(itemNumber - 1).item
            End If


            ' The pennyweight box text comes first and the grain text second, giving the same
            ' "d.g" suffix that the pennyweight handler writes.
            itemList(itemNumber - 1).item = (baseItemName(itemNumber - goldStartIndex) & " - CR. DWT " & Me.GetNextControl(sender, False).Text & "." & sender.Text)
            updateTotal()
            frmInvoice.Refresh()

        Else
            ' InStr returns 0 when the suffix is absent, so a cleared grain box on an untagged row
            ' is simply left empty.
            If InStr(itemList(itemNumber - 1).item, "CR. DWT") = 0 Then

            Else
                itemList(itemNumber - 1).item = baseItemName(itemNumber - goldStartIndex)
                sender.Text = 0
                ' Re-validating with "0" reprices the row from the pennyweight alone and rebuilds
                ' the suffix with ".0".
                grain_Validating(sender, e)

            End If

        End If

    End Sub

    'initialize error provider
    Private Sub grain_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles grain14.Validated, _
grain15.Validated, grain16.Validated, grain17.Validated, grain18.Validated
        ' Clears the error set during a failed Validating once the grain input is accepted.
        ErrorProvider1.SetError(sender, "")

    End Sub


End Class
