Partial Class Form3
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form3))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.rtbLeft = New System.Windows.Forms.RichTextBox
        Me.rtbRight = New System.Windows.Forms.RichTextBox
        Me.LogoLeft = New System.Windows.Forms.PictureBox
        Me.LogoRight = New System.Windows.Forms.PictureBox
        Me.DentLabTitleLeft = New System.Windows.Forms.Label
        Me.addressLeft = New System.Windows.Forms.Label
        Me.DentLabTitleRight = New System.Windows.Forms.Label
        Me.addressRight = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(246, 20)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'rtbLeft
        '
        Me.rtbLeft.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbLeft.DetectUrls = False
        Me.rtbLeft.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbLeft.Location = New System.Drawing.Point(56, 344)
        Me.rtbLeft.MaxLength = 500
        Me.rtbLeft.Name = "rtbLeft"
        Me.rtbLeft.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbLeft.Size = New System.Drawing.Size(304, 120)
        Me.rtbLeft.TabIndex = 0
        Me.rtbLeft.Text = ""
        '
        'rtbRight
        '
        Me.rtbRight.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbRight.DetectUrls = False
        Me.rtbRight.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbRight.Location = New System.Drawing.Point(632, 344)
        Me.rtbRight.MaxLength = 500
        Me.rtbRight.Name = "rtbRight"
        Me.rtbRight.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRight.Size = New System.Drawing.Size(304, 120)
        Me.rtbRight.TabIndex = 1
        Me.rtbRight.Text = ""
        '
        'LogoLeft
        '
        Me.LogoLeft.BackColor = System.Drawing.Color.Transparent
        Me.LogoLeft.Image = CType(resources.GetObject("LogoLeft.Image"), System.Drawing.Image)
        Me.LogoLeft.Location = New System.Drawing.Point(48, 32)
        Me.LogoLeft.Name = "LogoLeft"
        Me.LogoLeft.Size = New System.Drawing.Size(100, 88)
        Me.LogoLeft.TabIndex = 2
        Me.LogoLeft.TabStop = False
        '
        'LogoRight
        '
        Me.LogoRight.BackColor = System.Drawing.Color.Transparent
        Me.LogoRight.Image = CType(resources.GetObject("LogoRight.Image"), System.Drawing.Image)
        Me.LogoRight.Location = New System.Drawing.Point(184, 32)
        Me.LogoRight.Name = "LogoRight"
        Me.LogoRight.Size = New System.Drawing.Size(100, 88)
        Me.LogoRight.TabIndex = 3
        Me.LogoRight.TabStop = False
        '
        'DentLabTitleLeft
        '
        Me.DentLabTitleLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DentLabTitleLeft.ForeColor = System.Drawing.Color.DarkBlue
        Me.DentLabTitleLeft.Location = New System.Drawing.Point(328, 40)
        Me.DentLabTitleLeft.Name = "DentLabTitleLeft"
        Me.DentLabTitleLeft.Size = New System.Drawing.Size(312, 32)
        Me.DentLabTitleLeft.TabIndex = 4
        Me.DentLabTitleLeft.Text = "Dental Laboratory LTD."
        '
        'addressLeft
        '
        Me.addressLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addressLeft.ForeColor = System.Drawing.Color.DarkBlue
        Me.addressLeft.Location = New System.Drawing.Point(336, 152)
        Me.addressLeft.Name = "addressLeft"
        Me.addressLeft.Size = New System.Drawing.Size(160, 72)
        Me.addressLeft.TabIndex = 5
        Me.addressLeft.Text = "555 somestreet Ave.                       citynamehere, Wisconsin 34343                    (555) 555-5555"
        Me.addressLeft.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DentLabTitleRight
        '
        Me.DentLabTitleRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DentLabTitleRight.ForeColor = System.Drawing.Color.DarkBlue
        Me.DentLabTitleRight.Location = New System.Drawing.Point(328, 88)
        Me.DentLabTitleRight.Name = "DentLabTitleRight"
        Me.DentLabTitleRight.Size = New System.Drawing.Size(312, 32)
        Me.DentLabTitleRight.TabIndex = 6
        Me.DentLabTitleRight.Text = "Dental Laboratory LTD."
        '
        'addressRight
        '
        Me.addressRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addressRight.ForeColor = System.Drawing.Color.DarkBlue
        Me.addressRight.Location = New System.Drawing.Point(336, 240)
        Me.addressRight.Name = "addressRight"
        Me.addressRight.Size = New System.Drawing.Size(160, 72)
        Me.addressRight.TabIndex = 7
        Me.addressRight.Text = "555 somestreet Ave.                       citynamehere, Wisconsin 34343                    (555) 555-5555"
        Me.addressRight.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Form3
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(1182, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.addressRight)
        Me.Controls.Add(Me.DentLabTitleRight)
        Me.Controls.Add(Me.addressLeft)
        Me.Controls.Add(Me.DentLabTitleLeft)
        Me.Controls.Add(Me.LogoRight)
        Me.Controls.Add(Me.LogoLeft)
        Me.Controls.Add(Me.rtbRight)
        Me.Controls.Add(Me.rtbLeft)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Invoice"
        Me.ResumeLayout(False)

    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        pen.Dispose()
        g.Dispose()
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents rtbLeft As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRight As System.Windows.Forms.RichTextBox
    Friend WithEvents LogoLeft As System.Windows.Forms.PictureBox
    Friend WithEvents LogoRight As System.Windows.Forms.PictureBox
    Friend WithEvents DentLabTitleLeft As System.Windows.Forms.Label
    Friend WithEvents addressLeft As System.Windows.Forms.Label
    Friend WithEvents DentLabTitleRight As System.Windows.Forms.Label
    Friend WithEvents addressRight As System.Windows.Forms.Label
#End Region
End Class
