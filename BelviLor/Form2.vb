' Form2 is a Windows Forms screen laid out as rows of item entries. Each row pairs a quantity
' spinner with an autocompleting combo, and the gold rows 14 to 18 add grain and dwt text boxes.
' When an instance is built, its field initializers read the BaseItems table three times, once
' each for normal, special and gold items. Shared fields such as prices, itemList, imgToPrint and
' strTotal belong to the class rather than to one form. Disposing the form releases its datasets,
' its Graphics and its Form3 instance, then opens a new Form1.
Imports System.Math
Imports System.Drawing.Printing

Partial Public Class Form2 : Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Win32 BitBlt copies a rectangle of pixels from the source device context to the destination
    ''' one, combining them with the raster operation code in dwRop, and returns False if the copy
    ''' fails.
    ''' </summary>
    Declare Auto Function BitBlt Lib "GDI32.DLL" (ByVal hdcDest As IntPtr, _
    ByVal nXDest As Int32, ByVal nYDest As Int32, ByVal nWidth As Int32, _
    ByVal nHeight As Int32, ByVal hdcSrc As IntPtr, ByVal nXSrc As Int32, _
    ByVal nYSrc As Int32, ByVal dwRop As Int32) As Boolean

    ''' <summary>
    ''' VB runs the instance field initializers after MyBase.New and before InitializeComponent, so
    ''' all three database queries finish before any control exists.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' These releases run on every call, whatever the value of disposing, so _graphics and the
        ' datasets must already be assigned by then.
        _graphics.Dispose()
        frmInvoice.Dispose()
        dsNormal.Dispose()
        dsSpecial.Dispose()
        dsGold.Dispose()
        ' Each close builds and shows a fresh Form1 instead of reusing the _mainForm field, so the
        ' previous main window's state does not carry over.
        Dim mainForm As New Form1
        mainForm.Show()
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents grain18 As System.Windows.Forms.TextBox
    Friend WithEvents grain17 As System.Windows.Forms.TextBox
    Friend WithEvents grain16 As System.Windows.Forms.TextBox
    Friend WithEvents grain15 As System.Windows.Forms.TextBox
    Friend WithEvents grain14 As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents dwt14 As System.Windows.Forms.TextBox
    Friend WithEvents dwt15 As System.Windows.Forms.TextBox
    Friend WithEvents dwt16 As System.Windows.Forms.TextBox
    Friend WithEvents dwt17 As System.Windows.Forms.TextBox
    Friend WithEvents dwt18 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents qty01 As System.Windows.Forms.NumericUpDown
    Friend WithEvents qty02 As System.Windows.Forms.NumericUpDown
    Friend WithEvents qty03 As System.Windows.Forms.NumericUpDown
    Friend WithEvents qty04 As System.Windows.Forms.NumericUpDown
    Friend WithEvents qty05 As System.Windows.Forms.NumericUpDown
    Friend WithEvents qty06 As System.Windows.Forms.NumericUpDown
    Friend WithEvents qty07 As System.Windows.Forms.NumericUpDown
    Friend WithEvents qty08 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents item07 As CompletionCombo.CompletionCombo
    Friend WithEvents item06 As CompletionCombo.CompletionCombo
    Friend WithEvents item05 As CompletionCombo.CompletionCombo
    Friend WithEvents item04 As CompletionCombo.CompletionCombo
    Friend WithEvents item03 As CompletionCombo.CompletionCombo
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents item02 As CompletionCombo.CompletionCombo
    Friend WithEvents item01 As CompletionCombo.CompletionCombo
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
#End Region

#Region "Constants"
    ''' <summary>
    ''' This is an upper bound rather than a count: prices(arraySize) and itemList(arraySize) each
    ''' get 20 slots, indexed 0 to 19.
    ''' </summary>
    Public Const arraySize As Integer = 19
    Public Const goldSize As Integer = 5
    ''' <summary>
    ''' Gold rows take the last goldSize slots: 19 - 5 = 14. This lines up with the gold-row
    ''' controls numbered 14 to 18 (grain14-18, dwt14-18, qty14-18). Changing either
    ''' constant moves that boundary.
    ''' </summary>
    Public Const goldStartIndex As Short = arraySize - goldSize
    ''' <summary>
    ''' Being Shared, the value outlives any single Form2 and is shared by every instance.
    ''' </summary>
    Public Shared strTotal As String
#End Region

#Region "Class Variables"
    ''' <summary>
    ''' A Form3 is created with every Form2 and disposed along with it.
    ''' </summary>
    Dim frmInvoice As New Form3
    Dim _graphics As Graphics
    Public Shared imgToPrint As Image
    Dim _mainForm As Form1
    ''' <summary>
    ''' The plain description of each gold row (rows 14 to 18 in slots 0 to 4), without its weight.
    ''' </summary>
    Private baseItemName(goldSize - 1) As String
    ''' <summary>
    ''' The category counters start at zero for each new Form2 instance.
    ''' </summary>
    Private gBoxNormalItemCount As Short = 0
    Private gBoxSpecialItemCount As Short = 0
    Private gBoxGoldItemCount As Short = 0
    ''' <summary>
    ''' Because goldSize is the upper bound here, this array has six entries, 0 to 5, which is one
    ''' more than baseItemName.
    ''' </summary>
    Private baseGoldPrice(goldSize) As Single

    ''' <summary>
    ''' The filters overlap: normal items are those with neither flag, but special and gold each
    ''' test only their own flag. An item with both special and gold set to Yes therefore lands in
    ''' both dtSpecial and dtGold.
    ''' </summary>
    Dim dsNormal As DataSet = Database.readFromDatabase("SELECT * FROM BaseItems WHERE special = No AND gold = No", "BaseItems")
    ''' <summary>
    ''' The table is looked up by the same name passed to readFromDatabase. If the names differed,
    ''' the indexer would return Nothing.
    ''' </summary>
    Dim dtNormal As DataTable = dsNormal.Tables("BaseItems")
    Dim dsSpecial As DataSet = Database.readFromDatabase("SELECT * FROM BaseItems WHERE special = Yes", "BaseItems")
    Dim dtSpecial As DataTable = dsSpecial.Tables("BaseItems")
    Dim dsGold As DataSet = Database.readFromDatabase("SELECT * FROM BaseItems WHERE gold = Yes", "BaseItems")
    Dim dtGold As DataTable = dsGold.Tables("BaseItems")
    Dim tmpDocDataset As DataSet

    ''' <summary>
    ''' Shared arrays are not reset when a new Form2 is built, so values from an earlier form stay
    ''' until they are overwritten.
    ''' </summary>
    Public Shared prices(arraySize) As Single
    Public Shared itemList(arraySize) As structs.itemData
#End Region

#Region "Structures"
    Dim CurrentDoctor As structs.Doctor
    Dim _invoice As structs.Invoice
#End Region

End Class
