''' <summary>
''' Declares four value-type records with no behaviour; each field uses Dim, which inside a
''' Structure means Public, so callers read and set the fields directly.
''' </summary>
Public Module structs

	''' <summary>
	''' A structure, so assigning a Doctor copies it; editing the copy leaves the original
	''' unchanged.
	''' </summary>
	Public Structure Doctor
		Dim docID As Integer
		Dim name As String
		Dim balance As Single
		Dim total As Single
		Dim notes As String
		Dim ponumber As Integer
		Dim address1 As String
		Dim address2 As String
		Dim city As String
		Dim state As String
		Dim zip As String
		Dim phone As String
	End Structure

	Public Structure Invoice
		Dim invoiceID As Integer
		''' <summary>
		''' In a new Invoice, invDate holds Date.MinValue and the String fields hold Nothing until
		''' they are assigned.
		''' </summary>
		Dim invDate As Date
		Dim total As Single
		Dim notes As String
		Dim docID As Integer
		Dim patient As String
	End Structure

	Public Structure Item
		Dim itemID As Integer
		Dim name As String
		Dim price As Single
		''' <summary>
		''' In a new Item, both flags start as False and the numeric fields start at zero.
		''' </summary>
		Dim special As Boolean
		Dim gold As Boolean
		Dim notes As String
		Dim qty As Integer
		Dim discount As Single
		Dim invoiceID As Integer
	End Structure

	Public Structure itemData
		Dim quantity As Integer
		Dim price As Single
		Dim discount As Single
		Dim item As String
	End Structure

End Module
