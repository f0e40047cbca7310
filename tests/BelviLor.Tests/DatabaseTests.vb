''' <summary>
''' Checks where writeToDatabase puts an item: into InvoicedItems when it carries an invoice number,
''' into BaseItems when its invoiceID is -1.
''' </summary>
Public Class DatabaseTests
    Inherits ProgramTest

    <Fact>
    Public Sub AnItemOfAnInvoiceIsWrittenToInvoicedItemsAndABaseItemToBaseItems()
        NewDatabase()

        Assert.True(Database.writeToDatabase(New structs.Item With {.itemID = 1, .name = "Crown", .price = 50, .invoiceID = 7}, True))
        Assert.True(Database.writeToDatabase(New structs.Item With {.itemID = 9, .name = "Bridge", .price = 80, .invoiceID = -1}, True))

        Assert.Equal({"Crown|7"}, Query("SELECT name, invoiceID FROM InvoicedItems").Rows.Cast(Of DataRow)().Select(Function(r) r(0) & "|" & r(1)))
        ' The Bridge row keeps its own itemID, 9, in BaseItems.
        Assert.Equal({"Bridge|9"}, Query("SELECT name, itemID FROM BaseItems").Rows.Cast(Of DataRow)().Select(Function(r) r(0) & "|" & r(1)))
    End Sub
End Class
