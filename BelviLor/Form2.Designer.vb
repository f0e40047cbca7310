Partial Class Form2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form2))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.item13 = New CompletionCombo.CompletionCombo
        Me.item12 = New CompletionCombo.CompletionCombo
        Me.item11 = New CompletionCombo.CompletionCombo
        Me.item10 = New CompletionCombo.CompletionCombo
        Me.item09 = New CompletionCombo.CompletionCombo
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.price13 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.discount13 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.price12 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.discount12 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.price11 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.discount11 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.price10 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.discount10 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.price09 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.discount09 = New System.Windows.Forms.TextBox
        Me.qty13 = New System.Windows.Forms.NumericUpDown
        Me.qty12 = New System.Windows.Forms.NumericUpDown
        Me.qty11 = New System.Windows.Forms.NumericUpDown
        Me.qty10 = New System.Windows.Forms.NumericUpDown
        Me.qty09 = New System.Windows.Forms.NumericUpDown
        Me.Label40 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.price04 = New System.Windows.Forms.TextBox
        Me.price03 = New System.Windows.Forms.TextBox
        Me.price02 = New System.Windows.Forms.TextBox
        Me.price01 = New System.Windows.Forms.TextBox
        Me.discount08 = New System.Windows.Forms.TextBox
        Me.discount07 = New System.Windows.Forms.TextBox
        Me.discount06 = New System.Windows.Forms.TextBox
        Me.discount05 = New System.Windows.Forms.TextBox
        Me.discount04 = New System.Windows.Forms.TextBox
        Me.discount03 = New System.Windows.Forms.TextBox
        Me.discount02 = New System.Windows.Forms.TextBox
        Me.discount01 = New System.Windows.Forms.TextBox
        Me.price08 = New System.Windows.Forms.TextBox
        Me.price07 = New System.Windows.Forms.TextBox
        Me.price06 = New System.Windows.Forms.TextBox
        Me.price05 = New System.Windows.Forms.TextBox
        Me.item08 = New CompletionCombo.CompletionCombo
        Me.item07 = New CompletionCombo.CompletionCombo
        Me.item06 = New CompletionCombo.CompletionCombo
        Me.item05 = New CompletionCombo.CompletionCombo
        Me.item04 = New CompletionCombo.CompletionCombo
        Me.item03 = New CompletionCombo.CompletionCombo
        Me.item02 = New CompletionCombo.CompletionCombo
        Me.item01 = New CompletionCombo.CompletionCombo
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.qty08 = New System.Windows.Forms.NumericUpDown
        Me.qty07 = New System.Windows.Forms.NumericUpDown
        Me.qty06 = New System.Windows.Forms.NumericUpDown
        Me.qty05 = New System.Windows.Forms.NumericUpDown
        Me.qty04 = New System.Windows.Forms.NumericUpDown
        Me.qty03 = New System.Windows.Forms.NumericUpDown
        Me.qty02 = New System.Windows.Forms.NumericUpDown
        Me.qty01 = New System.Windows.Forms.NumericUpDown
        Me.addtlChargesText = New System.Windows.Forms.RichTextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.price19 = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.grain18 = New System.Windows.Forms.TextBox
        Me.grain17 = New System.Windows.Forms.TextBox
        Me.grain16 = New System.Windows.Forms.TextBox
        Me.grain15 = New System.Windows.Forms.TextBox
        Me.grain14 = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.item18 = New CompletionCombo.CompletionCombo
        Me.item17 = New CompletionCombo.CompletionCombo
        Me.item16 = New CompletionCombo.CompletionCombo
        Me.item15 = New CompletionCombo.CompletionCombo
        Me.item14 = New CompletionCombo.CompletionCombo
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.price18 = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.discount18 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.price17 = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.discount17 = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.price16 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.discount16 = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.price15 = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.discount15 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.price14 = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.discount14 = New System.Windows.Forms.TextBox
        Me.qty18 = New System.Windows.Forms.NumericUpDown
        Me.qty17 = New System.Windows.Forms.NumericUpDown
        Me.qty16 = New System.Windows.Forms.NumericUpDown
        Me.qty15 = New System.Windows.Forms.NumericUpDown
        Me.qty14 = New System.Windows.Forms.NumericUpDown
        Me.Label61 = New System.Windows.Forms.Label
        Me.dwt18 = New System.Windows.Forms.TextBox
        Me.dwt17 = New System.Windows.Forms.TextBox
        Me.dwt16 = New System.Windows.Forms.TextBox
        Me.dwt15 = New System.Windows.Forms.TextBox
        Me.dwt14 = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.debug = New System.Windows.Forms.Label
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnPreview = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        CType(Me.qty13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty09, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.qty08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.qty18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qty14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(56, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 23)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Qty."
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(200, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 23)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = "Items"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(384, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 23)
        Me.Label12.TabIndex = 52
        Me.Label12.Text = "Price"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(456, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 16)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "Discount"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.item13)
        Me.GroupBox2.Controls.Add(Me.item12)
        Me.GroupBox2.Controls.Add(Me.item11)
        Me.GroupBox2.Controls.Add(Me.item10)
        Me.GroupBox2.Controls.Add(Me.item09)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.price13)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.discount13)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.price12)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.discount12)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.price11)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.discount11)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.price10)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.discount10)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.price09)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.discount09)
        Me.GroupBox2.Controls.Add(Me.qty13)
        Me.GroupBox2.Controls.Add(Me.qty12)
        Me.GroupBox2.Controls.Add(Me.qty11)
        Me.GroupBox2.Controls.Add(Me.qty10)
        Me.GroupBox2.Controls.Add(Me.qty09)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(24, 392)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(512, 224)
        Me.GroupBox2.TabIndex = 86
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Additional Items - Select item from list"
        '
        'item13
        '
        Me.item13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item13.Items.AddRange(New Object() {""})
        Me.item13.Location = New System.Drawing.Point(88, 184)
        Me.item13.MaxDropDownItems = 17
        Me.item13.Name = "item13"
        Me.item13.Size = New System.Drawing.Size(248, 24)
        Me.item13.TabIndex = 50
        '
        'item12
        '
        Me.item12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item12.Items.AddRange(New Object() {""})
        Me.item12.Location = New System.Drawing.Point(88, 144)
        Me.item12.MaxDropDownItems = 17
        Me.item12.Name = "item12"
        Me.item12.Size = New System.Drawing.Size(248, 24)
        Me.item12.TabIndex = 46
        '
        'item11
        '
        Me.item11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item11.Items.AddRange(New Object() {""})
        Me.item11.Location = New System.Drawing.Point(88, 104)
        Me.item11.MaxDropDownItems = 17
        Me.item11.Name = "item11"
        Me.item11.Size = New System.Drawing.Size(248, 24)
        Me.item11.TabIndex = 42
        '
        'item10
        '
        Me.item10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item10.Items.AddRange(New Object() {""})
        Me.item10.Location = New System.Drawing.Point(88, 64)
        Me.item10.MaxDropDownItems = 17
        Me.item10.Name = "item10"
        Me.item10.Size = New System.Drawing.Size(248, 24)
        Me.item10.TabIndex = 38
        '
        'item09
        '
        Me.item09.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item09.Items.AddRange(New Object() {""})
        Me.item09.Location = New System.Drawing.Point(88, 24)
        Me.item09.MaxDropDownItems = 17
        Me.item09.Name = "item09"
        Me.item09.Size = New System.Drawing.Size(248, 24)
        Me.item09.TabIndex = 34
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(352, 184)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(8, 23)
        Me.Label44.TabIndex = 124
        Me.Label44.Text = "$"
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(352, 144)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(8, 23)
        Me.Label43.TabIndex = 123
        Me.Label43.Text = "$"
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(352, 104)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(8, 23)
        Me.Label42.TabIndex = 122
        Me.Label42.Text = "$"
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(352, 64)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(8, 23)
        Me.Label41.TabIndex = 121
        Me.Label41.Text = "$"
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(416, 184)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(32, 24)
        Me.Label38.TabIndex = 120
        Me.Label38.Text = " -"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'price13
        '
        Me.price13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price13.Location = New System.Drawing.Point(360, 184)
        Me.price13.Name = "price13"
        Me.price13.Size = New System.Drawing.Size(48, 23)
        Me.price13.TabIndex = 51
        Me.price13.Text = ""
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(360, 184)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(8, 23)
        Me.Label39.TabIndex = 119
        Me.Label39.Text = "$"
        '
        'discount13
        '
        Me.discount13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount13.Location = New System.Drawing.Point(448, 184)
        Me.discount13.Name = "discount13"
        Me.discount13.Size = New System.Drawing.Size(40, 23)
        Me.discount13.TabIndex = 52
        Me.discount13.Text = ""
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(416, 144)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(32, 24)
        Me.Label36.TabIndex = 116
        Me.Label36.Text = " -"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'price12
        '
        Me.price12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price12.Location = New System.Drawing.Point(360, 144)
        Me.price12.Name = "price12"
        Me.price12.Size = New System.Drawing.Size(48, 23)
        Me.price12.TabIndex = 47
        Me.price12.Text = ""
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(360, 144)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(8, 23)
        Me.Label37.TabIndex = 115
        Me.Label37.Text = "$"
        '
        'discount12
        '
        Me.discount12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount12.Location = New System.Drawing.Point(448, 144)
        Me.discount12.Name = "discount12"
        Me.discount12.Size = New System.Drawing.Size(40, 23)
        Me.discount12.TabIndex = 48
        Me.discount12.Text = ""
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(416, 104)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 24)
        Me.Label34.TabIndex = 112
        Me.Label34.Text = " -"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'price11
        '
        Me.price11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price11.Location = New System.Drawing.Point(360, 104)
        Me.price11.Name = "price11"
        Me.price11.Size = New System.Drawing.Size(48, 23)
        Me.price11.TabIndex = 43
        Me.price11.Text = ""
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(360, 104)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(8, 23)
        Me.Label35.TabIndex = 111
        Me.Label35.Text = "$"
        '
        'discount11
        '
        Me.discount11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount11.Location = New System.Drawing.Point(448, 104)
        Me.discount11.Name = "discount11"
        Me.discount11.Size = New System.Drawing.Size(40, 23)
        Me.discount11.TabIndex = 44
        Me.discount11.Text = ""
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(416, 64)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 24)
        Me.Label32.TabIndex = 108
        Me.Label32.Text = " -"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'price10
        '
        Me.price10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price10.Location = New System.Drawing.Point(360, 64)
        Me.price10.Name = "price10"
        Me.price10.Size = New System.Drawing.Size(48, 23)
        Me.price10.TabIndex = 39
        Me.price10.Text = ""
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(360, 64)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(8, 23)
        Me.Label33.TabIndex = 107
        Me.Label33.Text = "$"
        '
        'discount10
        '
        Me.discount10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount10.Location = New System.Drawing.Point(448, 64)
        Me.discount10.Name = "discount10"
        Me.discount10.Size = New System.Drawing.Size(40, 23)
        Me.discount10.TabIndex = 40
        Me.discount10.Text = ""
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(416, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 24)
        Me.Label22.TabIndex = 104
        Me.Label22.Text = " -"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'price09
        '
        Me.price09.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price09.Location = New System.Drawing.Point(360, 24)
        Me.price09.Name = "price09"
        Me.price09.Size = New System.Drawing.Size(48, 23)
        Me.price09.TabIndex = 35
        Me.price09.Text = ""
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(360, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(8, 23)
        Me.Label23.TabIndex = 103
        Me.Label23.Text = "$"
        '
        'discount09
        '
        Me.discount09.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount09.Location = New System.Drawing.Point(448, 24)
        Me.discount09.Name = "discount09"
        Me.discount09.Size = New System.Drawing.Size(40, 23)
        Me.discount09.TabIndex = 36
        Me.discount09.Text = ""
        '
        'qty13
        '
        Me.qty13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty13.Location = New System.Drawing.Point(24, 184)
        Me.qty13.Name = "qty13"
        Me.qty13.Size = New System.Drawing.Size(48, 23)
        Me.qty13.TabIndex = 49
        '
        'qty12
        '
        Me.qty12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty12.Location = New System.Drawing.Point(24, 144)
        Me.qty12.Name = "qty12"
        Me.qty12.Size = New System.Drawing.Size(48, 23)
        Me.qty12.TabIndex = 45
        '
        'qty11
        '
        Me.qty11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty11.Location = New System.Drawing.Point(24, 104)
        Me.qty11.Name = "qty11"
        Me.qty11.Size = New System.Drawing.Size(48, 23)
        Me.qty11.TabIndex = 41
        '
        'qty10
        '
        Me.qty10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty10.Location = New System.Drawing.Point(24, 64)
        Me.qty10.Name = "qty10"
        Me.qty10.Size = New System.Drawing.Size(48, 23)
        Me.qty10.TabIndex = 37
        '
        'qty09
        '
        Me.qty09.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty09.Location = New System.Drawing.Point(24, 24)
        Me.qty09.Name = "qty09"
        Me.qty09.Size = New System.Drawing.Size(48, 23)
        Me.qty09.TabIndex = 33
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(352, 24)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(8, 23)
        Me.Label40.TabIndex = 88
        Me.Label40.Text = "$"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.price04)
        Me.GroupBox1.Controls.Add(Me.price03)
        Me.GroupBox1.Controls.Add(Me.price02)
        Me.GroupBox1.Controls.Add(Me.price01)
        Me.GroupBox1.Controls.Add(Me.discount08)
        Me.GroupBox1.Controls.Add(Me.discount07)
        Me.GroupBox1.Controls.Add(Me.discount06)
        Me.GroupBox1.Controls.Add(Me.discount05)
        Me.GroupBox1.Controls.Add(Me.discount04)
        Me.GroupBox1.Controls.Add(Me.discount03)
        Me.GroupBox1.Controls.Add(Me.discount02)
        Me.GroupBox1.Controls.Add(Me.discount01)
        Me.GroupBox1.Controls.Add(Me.price08)
        Me.GroupBox1.Controls.Add(Me.price07)
        Me.GroupBox1.Controls.Add(Me.price06)
        Me.GroupBox1.Controls.Add(Me.price05)
        Me.GroupBox1.Controls.Add(Me.item08)
        Me.GroupBox1.Controls.Add(Me.item07)
        Me.GroupBox1.Controls.Add(Me.item06)
        Me.GroupBox1.Controls.Add(Me.item05)
        Me.GroupBox1.Controls.Add(Me.item04)
        Me.GroupBox1.Controls.Add(Me.item03)
        Me.GroupBox1.Controls.Add(Me.item02)
        Me.GroupBox1.Controls.Add(Me.item01)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.qty08)
        Me.GroupBox1.Controls.Add(Me.qty07)
        Me.GroupBox1.Controls.Add(Me.qty06)
        Me.GroupBox1.Controls.Add(Me.qty05)
        Me.GroupBox1.Controls.Add(Me.qty04)
        Me.GroupBox1.Controls.Add(Me.qty03)
        Me.GroupBox1.Controls.Add(Me.qty02)
        Me.GroupBox1.Controls.Add(Me.qty01)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(24, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(512, 336)
        Me.GroupBox1.TabIndex = 87
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Standard Items - Select item from list"
        '
        'price04
        '
        Me.price04.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price04.Location = New System.Drawing.Point(360, 144)
        Me.price04.Name = "price04"
        Me.price04.Size = New System.Drawing.Size(48, 23)
        Me.price04.TabIndex = 86
        Me.price04.Text = ""
        '
        'price03
        '
        Me.price03.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price03.Location = New System.Drawing.Point(360, 104)
        Me.price03.Name = "price03"
        Me.price03.Size = New System.Drawing.Size(48, 23)
        Me.price03.TabIndex = 82
        Me.price03.Text = ""
        '
        'price02
        '
        Me.price02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price02.Location = New System.Drawing.Point(360, 64)
        Me.price02.Name = "price02"
        Me.price02.Size = New System.Drawing.Size(48, 23)
        Me.price02.TabIndex = 78
        Me.price02.Text = ""
        '
        'price01
        '
        Me.price01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price01.Location = New System.Drawing.Point(360, 24)
        Me.price01.Name = "price01"
        Me.price01.Size = New System.Drawing.Size(48, 23)
        Me.price01.TabIndex = 74
        Me.price01.Text = ""
        '
        'discount08
        '
        Me.discount08.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount08.Location = New System.Drawing.Point(448, 304)
        Me.discount08.Name = "discount08"
        Me.discount08.Size = New System.Drawing.Size(40, 23)
        Me.discount08.TabIndex = 103
        Me.discount08.Text = ""
        '
        'discount07
        '
        Me.discount07.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount07.Location = New System.Drawing.Point(448, 264)
        Me.discount07.Name = "discount07"
        Me.discount07.Size = New System.Drawing.Size(40, 23)
        Me.discount07.TabIndex = 99
        Me.discount07.Text = ""
        '
        'discount06
        '
        Me.discount06.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount06.Location = New System.Drawing.Point(448, 224)
        Me.discount06.Name = "discount06"
        Me.discount06.Size = New System.Drawing.Size(40, 23)
        Me.discount06.TabIndex = 95
        Me.discount06.Text = ""
        '
        'discount05
        '
        Me.discount05.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount05.Location = New System.Drawing.Point(448, 184)
        Me.discount05.Name = "discount05"
        Me.discount05.Size = New System.Drawing.Size(40, 23)
        Me.discount05.TabIndex = 91
        Me.discount05.Text = ""
        '
        'discount04
        '
        Me.discount04.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount04.Location = New System.Drawing.Point(448, 144)
        Me.discount04.Name = "discount04"
        Me.discount04.Size = New System.Drawing.Size(40, 23)
        Me.discount04.TabIndex = 87
        Me.discount04.Text = ""
        '
        'discount03
        '
        Me.discount03.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount03.Location = New System.Drawing.Point(448, 104)
        Me.discount03.Name = "discount03"
        Me.discount03.Size = New System.Drawing.Size(40, 23)
        Me.discount03.TabIndex = 83
        Me.discount03.Text = ""
        '
        'discount02
        '
        Me.discount02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount02.Location = New System.Drawing.Point(448, 64)
        Me.discount02.Name = "discount02"
        Me.discount02.Size = New System.Drawing.Size(40, 23)
        Me.discount02.TabIndex = 79
        Me.discount02.Text = ""
        '
        'discount01
        '
        Me.discount01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount01.Location = New System.Drawing.Point(448, 24)
        Me.discount01.Name = "discount01"
        Me.discount01.Size = New System.Drawing.Size(40, 23)
        Me.discount01.TabIndex = 75
        Me.discount01.Text = ""
        '
        'price08
        '
        Me.price08.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price08.Location = New System.Drawing.Point(360, 304)
        Me.price08.Name = "price08"
        Me.price08.Size = New System.Drawing.Size(48, 23)
        Me.price08.TabIndex = 102
        Me.price08.Text = ""
        '
        'price07
        '
        Me.price07.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price07.Location = New System.Drawing.Point(360, 264)
        Me.price07.Name = "price07"
        Me.price07.Size = New System.Drawing.Size(48, 23)
        Me.price07.TabIndex = 98
        Me.price07.Text = ""
        '
        'price06
        '
        Me.price06.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price06.Location = New System.Drawing.Point(360, 224)
        Me.price06.Name = "price06"
        Me.price06.Size = New System.Drawing.Size(48, 23)
        Me.price06.TabIndex = 94
        Me.price06.Text = ""
        '
        'price05
        '
        Me.price05.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price05.Location = New System.Drawing.Point(360, 184)
        Me.price05.Name = "price05"
        Me.price05.Size = New System.Drawing.Size(48, 23)
        Me.price05.TabIndex = 90
        Me.price05.Text = ""
        '
        'item08
        '
        Me.item08.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item08.Items.AddRange(New Object() {""})
        Me.item08.Location = New System.Drawing.Point(88, 304)
        Me.item08.MaxDropDownItems = 11
        Me.item08.Name = "item08"
        Me.item08.Size = New System.Drawing.Size(248, 24)
        Me.item08.TabIndex = 101
        '
        'item07
        '
        Me.item07.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item07.Items.AddRange(New Object() {""})
        Me.item07.Location = New System.Drawing.Point(88, 264)
        Me.item07.MaxDropDownItems = 11
        Me.item07.Name = "item07"
        Me.item07.Size = New System.Drawing.Size(248, 24)
        Me.item07.TabIndex = 97
        '
        'item06
        '
        Me.item06.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item06.Items.AddRange(New Object() {""})
        Me.item06.Location = New System.Drawing.Point(88, 224)
        Me.item06.MaxDropDownItems = 11
        Me.item06.Name = "item06"
        Me.item06.Size = New System.Drawing.Size(248, 24)
        Me.item06.TabIndex = 93
        '
        'item05
        '
        Me.item05.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item05.Items.AddRange(New Object() {""})
        Me.item05.Location = New System.Drawing.Point(88, 184)
        Me.item05.MaxDropDownItems = 11
        Me.item05.Name = "item05"
        Me.item05.Size = New System.Drawing.Size(248, 24)
        Me.item05.TabIndex = 89
        '
        'item04
        '
        Me.item04.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item04.Items.AddRange(New Object() {""})
        Me.item04.Location = New System.Drawing.Point(88, 144)
        Me.item04.MaxDropDownItems = 11
        Me.item04.Name = "item04"
        Me.item04.Size = New System.Drawing.Size(248, 24)
        Me.item04.TabIndex = 85
        '
        'item03
        '
        Me.item03.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item03.Items.AddRange(New Object() {""})
        Me.item03.Location = New System.Drawing.Point(88, 104)
        Me.item03.MaxDropDownItems = 11
        Me.item03.Name = "item03"
        Me.item03.Size = New System.Drawing.Size(248, 24)
        Me.item03.TabIndex = 81
        '
        'item02
        '
        Me.item02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item02.Items.AddRange(New Object() {""})
        Me.item02.Location = New System.Drawing.Point(88, 64)
        Me.item02.MaxDropDownItems = 11
        Me.item02.Name = "item02"
        Me.item02.Size = New System.Drawing.Size(248, 24)
        Me.item02.TabIndex = 77
        '
        'item01
        '
        Me.item01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item01.Items.AddRange(New Object() {""})
        Me.item01.Location = New System.Drawing.Point(88, 24)
        Me.item01.MaxDropDownItems = 11
        Me.item01.Name = "item01"
        Me.item01.Size = New System.Drawing.Size(248, 24)
        Me.item01.TabIndex = 73
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(416, 184)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 24)
        Me.Label31.TabIndex = 119
        Me.Label31.Text = " -"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(416, 304)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(32, 24)
        Me.Label30.TabIndex = 118
        Me.Label30.Text = " -"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(416, 264)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 24)
        Me.Label29.TabIndex = 117
        Me.Label29.Text = " -"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(416, 224)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 24)
        Me.Label28.TabIndex = 116
        Me.Label28.Text = " -"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(416, 144)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 24)
        Me.Label27.TabIndex = 115
        Me.Label27.Text = " -"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(416, 104)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 24)
        Me.Label26.TabIndex = 114
        Me.Label26.Text = " -"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(416, 64)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 24)
        Me.Label25.TabIndex = 113
        Me.Label25.Text = " -"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(416, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 24)
        Me.Label24.TabIndex = 112
        Me.Label24.Text = " -"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(352, 304)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(8, 23)
        Me.Label21.TabIndex = 111
        Me.Label21.Text = "$"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(352, 264)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(8, 23)
        Me.Label20.TabIndex = 110
        Me.Label20.Text = "$"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(352, 224)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(8, 23)
        Me.Label19.TabIndex = 109
        Me.Label19.Text = "$"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(352, 184)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(8, 23)
        Me.Label18.TabIndex = 108
        Me.Label18.Text = "$"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(352, 144)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 23)
        Me.Label17.TabIndex = 107
        Me.Label17.Text = "$"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(352, 104)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(8, 23)
        Me.Label16.TabIndex = 106
        Me.Label16.Text = "$"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(352, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(8, 23)
        Me.Label15.TabIndex = 105
        Me.Label15.Text = "$"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(352, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(8, 23)
        Me.Label14.TabIndex = 104
        Me.Label14.Text = "$"
        '
        'qty08
        '
        Me.qty08.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty08.Location = New System.Drawing.Point(24, 304)
        Me.qty08.Name = "qty08"
        Me.qty08.Size = New System.Drawing.Size(48, 23)
        Me.qty08.TabIndex = 100
        '
        'qty07
        '
        Me.qty07.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty07.Location = New System.Drawing.Point(24, 264)
        Me.qty07.Name = "qty07"
        Me.qty07.Size = New System.Drawing.Size(48, 23)
        Me.qty07.TabIndex = 96
        '
        'qty06
        '
        Me.qty06.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty06.Location = New System.Drawing.Point(24, 224)
        Me.qty06.Name = "qty06"
        Me.qty06.Size = New System.Drawing.Size(48, 23)
        Me.qty06.TabIndex = 92
        '
        'qty05
        '
        Me.qty05.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty05.Location = New System.Drawing.Point(24, 184)
        Me.qty05.Name = "qty05"
        Me.qty05.Size = New System.Drawing.Size(48, 23)
        Me.qty05.TabIndex = 88
        '
        'qty04
        '
        Me.qty04.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty04.Location = New System.Drawing.Point(24, 144)
        Me.qty04.Name = "qty04"
        Me.qty04.Size = New System.Drawing.Size(48, 23)
        Me.qty04.TabIndex = 84
        '
        'qty03
        '
        Me.qty03.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty03.Location = New System.Drawing.Point(24, 104)
        Me.qty03.Name = "qty03"
        Me.qty03.Size = New System.Drawing.Size(48, 23)
        Me.qty03.TabIndex = 80
        '
        'qty02
        '
        Me.qty02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty02.Location = New System.Drawing.Point(24, 64)
        Me.qty02.Name = "qty02"
        Me.qty02.Size = New System.Drawing.Size(48, 23)
        Me.qty02.TabIndex = 76
        '
        'qty01
        '
        Me.qty01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty01.Location = New System.Drawing.Point(24, 24)
        Me.qty01.Name = "qty01"
        Me.qty01.Size = New System.Drawing.Size(48, 23)
        Me.qty01.TabIndex = 72
        '
        'addtlChargesText
        '
        Me.addtlChargesText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addtlChargesText.Location = New System.Drawing.Point(552, 112)
        Me.addtlChargesText.Name = "addtlChargesText"
        Me.addtlChargesText.Size = New System.Drawing.Size(280, 120)
        Me.addtlChargesText.TabIndex = 83
        Me.addtlChargesText.Text = ""
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(560, 88)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(256, 16)
        Me.Label45.TabIndex = 89
        Me.Label45.Text = "Additionl Charges - Type in Box below"
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(552, 240)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(192, 16)
        Me.Label46.TabIndex = 90
        Me.Label46.Text = "Additional Charges Total:   $"
        '
        'price19
        '
        Me.price19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price19.Location = New System.Drawing.Point(752, 240)
        Me.price19.Name = "price19"
        Me.price19.Size = New System.Drawing.Size(80, 23)
        Me.price19.TabIndex = 84
        Me.price19.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label69)
        Me.GroupBox3.Controls.Add(Me.Label68)
        Me.GroupBox3.Controls.Add(Me.Label67)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.Label65)
        Me.GroupBox3.Controls.Add(Me.Label64)
        Me.GroupBox3.Controls.Add(Me.grain18)
        Me.GroupBox3.Controls.Add(Me.grain17)
        Me.GroupBox3.Controls.Add(Me.grain16)
        Me.GroupBox3.Controls.Add(Me.grain15)
        Me.GroupBox3.Controls.Add(Me.grain14)
        Me.GroupBox3.Controls.Add(Me.Label63)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.item18)
        Me.GroupBox3.Controls.Add(Me.item17)
        Me.GroupBox3.Controls.Add(Me.item16)
        Me.GroupBox3.Controls.Add(Me.item15)
        Me.GroupBox3.Controls.Add(Me.item14)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.price18)
        Me.GroupBox3.Controls.Add(Me.Label52)
        Me.GroupBox3.Controls.Add(Me.discount18)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.price17)
        Me.GroupBox3.Controls.Add(Me.Label54)
        Me.GroupBox3.Controls.Add(Me.discount17)
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Controls.Add(Me.price16)
        Me.GroupBox3.Controls.Add(Me.Label56)
        Me.GroupBox3.Controls.Add(Me.discount16)
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.price15)
        Me.GroupBox3.Controls.Add(Me.Label58)
        Me.GroupBox3.Controls.Add(Me.discount15)
        Me.GroupBox3.Controls.Add(Me.Label59)
        Me.GroupBox3.Controls.Add(Me.price14)
        Me.GroupBox3.Controls.Add(Me.Label60)
        Me.GroupBox3.Controls.Add(Me.discount14)
        Me.GroupBox3.Controls.Add(Me.qty18)
        Me.GroupBox3.Controls.Add(Me.qty17)
        Me.GroupBox3.Controls.Add(Me.qty16)
        Me.GroupBox3.Controls.Add(Me.qty15)
        Me.GroupBox3.Controls.Add(Me.qty14)
        Me.GroupBox3.Controls.Add(Me.Label61)
        Me.GroupBox3.Controls.Add(Me.dwt18)
        Me.GroupBox3.Controls.Add(Me.dwt17)
        Me.GroupBox3.Controls.Add(Me.dwt16)
        Me.GroupBox3.Controls.Add(Me.dwt15)
        Me.GroupBox3.Controls.Add(Me.dwt14)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(24, 640)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(696, 232)
        Me.GroupBox3.TabIndex = 91
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Gold Prices - Select item from list"
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(592, 208)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(24, 16)
        Me.Label69.TabIndex = 137
        Me.Label69.Text = "."
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(592, 168)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(24, 16)
        Me.Label68.TabIndex = 136
        Me.Label68.Text = "."
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(592, 128)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(24, 16)
        Me.Label67.TabIndex = 135
        Me.Label67.Text = "."
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(592, 88)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(24, 16)
        Me.Label66.TabIndex = 134
        Me.Label66.Text = "."
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(592, 48)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(24, 16)
        Me.Label65.TabIndex = 133
        Me.Label65.Text = "."
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(624, 16)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(56, 16)
        Me.Label64.TabIndex = 132
        Me.Label64.Text = "Grains"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grain18
        '
        Me.grain18.Location = New System.Drawing.Point(632, 200)
        Me.grain18.Name = "grain18"
        Me.grain18.Size = New System.Drawing.Size(40, 23)
        Me.grain18.TabIndex = 82
        Me.grain18.Text = ""
        '
        'grain17
        '
        Me.grain17.Location = New System.Drawing.Point(632, 160)
        Me.grain17.Name = "grain17"
        Me.grain17.Size = New System.Drawing.Size(40, 23)
        Me.grain17.TabIndex = 76
        Me.grain17.Text = ""
        '
        'grain16
        '
        Me.grain16.Location = New System.Drawing.Point(632, 120)
        Me.grain16.Name = "grain16"
        Me.grain16.Size = New System.Drawing.Size(40, 23)
        Me.grain16.TabIndex = 70
        Me.grain16.Text = ""
        '
        'grain15
        '
        Me.grain15.Location = New System.Drawing.Point(632, 80)
        Me.grain15.Name = "grain15"
        Me.grain15.Size = New System.Drawing.Size(40, 23)
        Me.grain15.TabIndex = 64
        Me.grain15.Text = ""
        '
        'grain14
        '
        Me.grain14.Location = New System.Drawing.Point(632, 40)
        Me.grain14.Name = "grain14"
        Me.grain14.Size = New System.Drawing.Size(40, 23)
        Me.grain14.TabIndex = 58
        Me.grain14.Text = ""
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(504, 16)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(104, 16)
        Me.Label63.TabIndex = 126
        Me.Label63.Text = "Pennyweights"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(496, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(8, 216)
        Me.GroupBox4.TabIndex = 125
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "GroupBox4"
        '
        'item18
        '
        Me.item18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item18.Items.AddRange(New Object() {""})
        Me.item18.Location = New System.Drawing.Point(88, 200)
        Me.item18.MaxDropDownItems = 9
        Me.item18.Name = "item18"
        Me.item18.Size = New System.Drawing.Size(248, 24)
        Me.item18.TabIndex = 78
        '
        'item17
        '
        Me.item17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item17.Items.AddRange(New Object() {""})
        Me.item17.Location = New System.Drawing.Point(88, 160)
        Me.item17.MaxDropDownItems = 9
        Me.item17.Name = "item17"
        Me.item17.Size = New System.Drawing.Size(248, 24)
        Me.item17.TabIndex = 72
        '
        'item16
        '
        Me.item16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item16.Items.AddRange(New Object() {""})
        Me.item16.Location = New System.Drawing.Point(88, 120)
        Me.item16.MaxDropDownItems = 9
        Me.item16.Name = "item16"
        Me.item16.Size = New System.Drawing.Size(248, 24)
        Me.item16.TabIndex = 66
        '
        'item15
        '
        Me.item15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item15.Items.AddRange(New Object() {""})
        Me.item15.Location = New System.Drawing.Point(88, 80)
        Me.item15.MaxDropDownItems = 9
        Me.item15.Name = "item15"
        Me.item15.Size = New System.Drawing.Size(248, 24)
        Me.item15.TabIndex = 60
        '
        'item14
        '
        Me.item14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.item14.Items.AddRange(New Object() {""})
        Me.item14.Location = New System.Drawing.Point(88, 40)
        Me.item14.MaxDropDownItems = 9
        Me.item14.Name = "item14"
        Me.item14.Size = New System.Drawing.Size(248, 24)
        Me.item14.TabIndex = 54
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(352, 200)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(8, 23)
        Me.Label47.TabIndex = 124
        Me.Label47.Text = "$"
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(352, 160)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(8, 23)
        Me.Label48.TabIndex = 123
        Me.Label48.Text = "$"
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(352, 120)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(8, 23)
        Me.Label49.TabIndex = 122
        Me.Label49.Text = "$"
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(352, 80)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(8, 23)
        Me.Label50.TabIndex = 121
        Me.Label50.Text = "$"
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(416, 200)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(32, 24)
        Me.Label51.TabIndex = 120
        Me.Label51.Text = " -"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'price18
        '
        Me.price18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price18.Location = New System.Drawing.Point(360, 200)
        Me.price18.Name = "price18"
        Me.price18.Size = New System.Drawing.Size(48, 23)
        Me.price18.TabIndex = 79
        Me.price18.Text = ""
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(360, 200)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(8, 23)
        Me.Label52.TabIndex = 119
        Me.Label52.Text = "$"
        '
        'discount18
        '
        Me.discount18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount18.Location = New System.Drawing.Point(448, 200)
        Me.discount18.Name = "discount18"
        Me.discount18.Size = New System.Drawing.Size(40, 23)
        Me.discount18.TabIndex = 80
        Me.discount18.Text = ""
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(416, 160)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(32, 24)
        Me.Label53.TabIndex = 116
        Me.Label53.Text = " -"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'price17
        '
        Me.price17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price17.Location = New System.Drawing.Point(360, 160)
        Me.price17.Name = "price17"
        Me.price17.Size = New System.Drawing.Size(48, 23)
        Me.price17.TabIndex = 73
        Me.price17.Text = ""
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(360, 160)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(8, 23)
        Me.Label54.TabIndex = 115
        Me.Label54.Text = "$"
        '
        'discount17
        '
        Me.discount17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount17.Location = New System.Drawing.Point(448, 160)
        Me.discount17.Name = "discount17"
        Me.discount17.Size = New System.Drawing.Size(40, 23)
        Me.discount17.TabIndex = 74
        Me.discount17.Text = ""
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(416, 120)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(32, 24)
        Me.Label55.TabIndex = 112
        Me.Label55.Text = " -"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'price16
        '
        Me.price16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price16.Location = New System.Drawing.Point(360, 120)
        Me.price16.Name = "price16"
        Me.price16.Size = New System.Drawing.Size(48, 23)
        Me.price16.TabIndex = 67
        Me.price16.Text = ""
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(360, 120)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(8, 23)
        Me.Label56.TabIndex = 111
        Me.Label56.Text = "$"
        '
        'discount16
        '
        Me.discount16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount16.Location = New System.Drawing.Point(448, 120)
        Me.discount16.Name = "discount16"
        Me.discount16.Size = New System.Drawing.Size(40, 23)
        Me.discount16.TabIndex = 68
        Me.discount16.Text = ""
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(416, 80)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(32, 24)
        Me.Label57.TabIndex = 108
        Me.Label57.Text = " -"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'price15
        '
        Me.price15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price15.Location = New System.Drawing.Point(360, 80)
        Me.price15.Name = "price15"
        Me.price15.Size = New System.Drawing.Size(48, 23)
        Me.price15.TabIndex = 61
        Me.price15.Text = ""
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(360, 80)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(8, 23)
        Me.Label58.TabIndex = 107
        Me.Label58.Text = "$"
        '
        'discount15
        '
        Me.discount15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount15.Location = New System.Drawing.Point(448, 80)
        Me.discount15.Name = "discount15"
        Me.discount15.Size = New System.Drawing.Size(40, 23)
        Me.discount15.TabIndex = 62
        Me.discount15.Text = ""
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(416, 40)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(32, 24)
        Me.Label59.TabIndex = 104
        Me.Label59.Text = " -"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'price14
        '
        Me.price14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price14.Location = New System.Drawing.Point(360, 40)
        Me.price14.Name = "price14"
        Me.price14.Size = New System.Drawing.Size(48, 23)
        Me.price14.TabIndex = 55
        Me.price14.Text = ""
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(360, 40)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(8, 23)
        Me.Label60.TabIndex = 103
        Me.Label60.Text = "$"
        '
        'discount14
        '
        Me.discount14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discount14.Location = New System.Drawing.Point(448, 40)
        Me.discount14.Name = "discount14"
        Me.discount14.Size = New System.Drawing.Size(40, 23)
        Me.discount14.TabIndex = 56
        Me.discount14.Text = ""
        '
        'qty18
        '
        Me.qty18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty18.Location = New System.Drawing.Point(24, 200)
        Me.qty18.Name = "qty18"
        Me.qty18.Size = New System.Drawing.Size(48, 23)
        Me.qty18.TabIndex = 77
        '
        'qty17
        '
        Me.qty17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty17.Location = New System.Drawing.Point(24, 160)
        Me.qty17.Name = "qty17"
        Me.qty17.Size = New System.Drawing.Size(48, 23)
        Me.qty17.TabIndex = 71
        '
        'qty16
        '
        Me.qty16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty16.Location = New System.Drawing.Point(24, 120)
        Me.qty16.Name = "qty16"
        Me.qty16.Size = New System.Drawing.Size(48, 23)
        Me.qty16.TabIndex = 65
        '
        'qty15
        '
        Me.qty15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty15.Location = New System.Drawing.Point(24, 80)
        Me.qty15.Name = "qty15"
        Me.qty15.Size = New System.Drawing.Size(48, 23)
        Me.qty15.TabIndex = 59
        '
        'qty14
        '
        Me.qty14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty14.Location = New System.Drawing.Point(24, 40)
        Me.qty14.Name = "qty14"
        Me.qty14.Size = New System.Drawing.Size(48, 23)
        Me.qty14.TabIndex = 53
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(352, 40)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(8, 23)
        Me.Label61.TabIndex = 88
        Me.Label61.Text = "$"
        '
        'dwt18
        '
        Me.dwt18.Location = New System.Drawing.Point(536, 200)
        Me.dwt18.Name = "dwt18"
        Me.dwt18.Size = New System.Drawing.Size(40, 23)
        Me.dwt18.TabIndex = 81
        Me.dwt18.Text = ""
        '
        'dwt17
        '
        Me.dwt17.Location = New System.Drawing.Point(536, 160)
        Me.dwt17.Name = "dwt17"
        Me.dwt17.Size = New System.Drawing.Size(40, 23)
        Me.dwt17.TabIndex = 75
        Me.dwt17.Text = ""
        '
        'dwt16
        '
        Me.dwt16.Location = New System.Drawing.Point(536, 120)
        Me.dwt16.Name = "dwt16"
        Me.dwt16.Size = New System.Drawing.Size(40, 23)
        Me.dwt16.TabIndex = 69
        Me.dwt16.Text = ""
        '
        'dwt15
        '
        Me.dwt15.Location = New System.Drawing.Point(536, 80)
        Me.dwt15.Name = "dwt15"
        Me.dwt15.Size = New System.Drawing.Size(40, 23)
        Me.dwt15.TabIndex = 63
        Me.dwt15.Text = ""
        '
        'dwt14
        '
        Me.dwt14.Location = New System.Drawing.Point(536, 40)
        Me.dwt14.Name = "dwt14"
        Me.dwt14.Size = New System.Drawing.Size(40, 23)
        Me.dwt14.TabIndex = 57
        Me.dwt14.Text = ""
        '
        'Label62
        '
        Me.Label62.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(560, 32)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(104, 36)
        Me.Label62.TabIndex = 92
        Me.Label62.Text = "Total $:"
        '
        'lblTotal
        '
        Me.lblTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(664, 32)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(144, 36)
        Me.lblTotal.TabIndex = 93
        Me.lblTotal.Text = "0.00"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'debug
        '
        Me.debug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.debug.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.debug.Location = New System.Drawing.Point(592, 480)
        Me.debug.Name = "debug"
        Me.debug.Size = New System.Drawing.Size(160, 40)
        Me.debug.TabIndex = 94
        Me.debug.Text = "Working..."
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(608, 304)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(128, 40)
        Me.btnPrint.TabIndex = 85
        Me.btnPrint.Text = "Save and Print Invoice"
        '
        'btnPreview
        '
        Me.btnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.Location = New System.Drawing.Point(608, 360)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(128, 32)
        Me.btnPreview.TabIndex = 86
        Me.btnPreview.Text = "Preview "
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(608, 408)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 32)
        Me.Button1.TabIndex = 87
        Me.Button1.Text = "Cancel"
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(12, 28)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(856, 902)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.debug)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.price19)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.addtlChargesText)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.Text = "Items"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.qty13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty09, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.qty08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.qty18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qty14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
