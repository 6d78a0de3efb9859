<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditBooksDataRec
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditBooksDataRec))
        Me.Label1 = New System.Windows.Forms.Label
        Me.SugGroup = New System.Windows.Forms.GroupBox
        Me.ISNO = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.ISDS = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Collection = New System.Windows.Forms.TextBox
        Me.lblcolection = New System.Windows.Forms.Label
        Me.VolNum = New System.Windows.Forms.TextBox
        Me.lblVolum = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.TextBox
        Me.Line2 = New System.Windows.Forms.TextBox
        Me.Line5 = New System.Windows.Forms.TextBox
        Me.Line4 = New System.Windows.Forms.TextBox
        Me.Line3 = New System.Windows.Forms.TextBox
        Me.CopyNum = New System.Windows.Forms.TextBox
        Me.Category3 = New System.Windows.Forms.TextBox
        Me.Barcode1 = New System.Windows.Forms.TextBox
        Me.Category2 = New System.Windows.Forms.TextBox
        Me.Category1 = New System.Windows.Forms.TextBox
        Me.SerialNum = New System.Windows.Forms.TextBox
        Me.Author = New System.Windows.Forms.TextBox
        Me.Title = New System.Windows.Forms.TextBox
        Me.Barcode2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblline5 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblcat3 = New System.Windows.Forms.Label
        Me.lblcat2 = New System.Windows.Forms.Label
        Me.lblcat1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblSN = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.commOpen = New System.Windows.Forms.OpenFileDialog
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.SugGroup.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(390, 16)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(295, 26)
        Me.Label1.TabIndex = 160
        Me.Label1.Text = "עדכון-ספרים"
        '
        'SugGroup
        '
        Me.SugGroup.Controls.Add(Me.ISNO)
        Me.SugGroup.Controls.Add(Me.Label17)
        Me.SugGroup.Controls.Add(Me.ISDS)
        Me.SugGroup.Controls.Add(Me.Label19)
        Me.SugGroup.Controls.Add(Me.Collection)
        Me.SugGroup.Controls.Add(Me.lblcolection)
        Me.SugGroup.Controls.Add(Me.VolNum)
        Me.SugGroup.Controls.Add(Me.lblVolum)
        Me.SugGroup.Controls.Add(Me.Line1)
        Me.SugGroup.Controls.Add(Me.Line2)
        Me.SugGroup.Controls.Add(Me.Line5)
        Me.SugGroup.Controls.Add(Me.Line4)
        Me.SugGroup.Controls.Add(Me.Line3)
        Me.SugGroup.Controls.Add(Me.CopyNum)
        Me.SugGroup.Controls.Add(Me.Category3)
        Me.SugGroup.Controls.Add(Me.Barcode1)
        Me.SugGroup.Controls.Add(Me.Category2)
        Me.SugGroup.Controls.Add(Me.Category1)
        Me.SugGroup.Controls.Add(Me.SerialNum)
        Me.SugGroup.Controls.Add(Me.Author)
        Me.SugGroup.Controls.Add(Me.Title)
        Me.SugGroup.Controls.Add(Me.Barcode2)
        Me.SugGroup.Controls.Add(Me.Label2)
        Me.SugGroup.Controls.Add(Me.Label8)
        Me.SugGroup.Controls.Add(Me.lblline5)
        Me.SugGroup.Controls.Add(Me.Label15)
        Me.SugGroup.Controls.Add(Me.Label16)
        Me.SugGroup.Controls.Add(Me.Label3)
        Me.SugGroup.Controls.Add(Me.Label5)
        Me.SugGroup.Controls.Add(Me.Label4)
        Me.SugGroup.Controls.Add(Me.lblcat3)
        Me.SugGroup.Controls.Add(Me.lblcat2)
        Me.SugGroup.Controls.Add(Me.lblcat1)
        Me.SugGroup.Controls.Add(Me.Label9)
        Me.SugGroup.Controls.Add(Me.Label6)
        Me.SugGroup.Controls.Add(Me.lblSN)
        Me.SugGroup.Controls.Add(Me.cmdCancel)
        Me.SugGroup.Controls.Add(Me.cmdOk)
        Me.SugGroup.Location = New System.Drawing.Point(13, 45)
        Me.SugGroup.Name = "SugGroup"
        Me.SugGroup.Size = New System.Drawing.Size(727, 519)
        Me.SugGroup.TabIndex = 7
        Me.SugGroup.TabStop = False
        '
        'ISNO
        '
        Me.ISNO.BackColor = System.Drawing.Color.White
        Me.ISNO.Location = New System.Drawing.Point(17, 408)
        Me.ISNO.MaxLength = 50
        Me.ISNO.Name = "ISNO"
        Me.ISNO.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ISNO.Size = New System.Drawing.Size(289, 26)
        Me.ISNO.TabIndex = 116
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(280, 409)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 23)
        Me.Label17.TabIndex = 117
        Me.Label17.Text = "ISNO"
        '
        'ISDS
        '
        Me.ISDS.BackColor = System.Drawing.Color.White
        Me.ISDS.Location = New System.Drawing.Point(17, 439)
        Me.ISDS.MaxLength = 50
        Me.ISDS.Name = "ISDS"
        Me.ISDS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ISDS.Size = New System.Drawing.Size(289, 26)
        Me.ISDS.TabIndex = 114
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(280, 442)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 23)
        Me.Label19.TabIndex = 115
        Me.Label19.Text = "ISDS"
        '
        'Collection
        '
        Me.Collection.BackColor = System.Drawing.Color.White
        Me.Collection.Location = New System.Drawing.Point(17, 85)
        Me.Collection.MaxLength = 50
        Me.Collection.Name = "Collection"
        Me.Collection.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Collection.Size = New System.Drawing.Size(289, 26)
        Me.Collection.TabIndex = 112
        '
        'lblcolection
        '
        Me.lblcolection.Location = New System.Drawing.Point(280, 86)
        Me.lblcolection.Name = "lblcolection"
        Me.lblcolection.Size = New System.Drawing.Size(104, 23)
        Me.lblcolection.TabIndex = 113
        Me.lblcolection.Text = "אוסף"
        '
        'VolNum
        '
        Me.VolNum.BackColor = System.Drawing.Color.White
        Me.VolNum.Location = New System.Drawing.Point(17, 116)
        Me.VolNum.MaxLength = 50
        Me.VolNum.Name = "VolNum"
        Me.VolNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.VolNum.Size = New System.Drawing.Size(289, 26)
        Me.VolNum.TabIndex = 101
        '
        'lblVolum
        '
        Me.lblVolum.Location = New System.Drawing.Point(280, 119)
        Me.lblVolum.Name = "lblVolum"
        Me.lblVolum.Size = New System.Drawing.Size(104, 23)
        Me.lblVolum.TabIndex = 102
        Me.lblVolum.Text = "מספר כרך"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.White
        Me.Line1.Location = New System.Drawing.Point(17, 311)
        Me.Line1.MaxLength = 50
        Me.Line1.Name = "Line1"
        Me.Line1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line1.Size = New System.Drawing.Size(601, 26)
        Me.Line1.TabIndex = 96
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.White
        Me.Line2.Location = New System.Drawing.Point(17, 343)
        Me.Line2.MaxLength = 50
        Me.Line2.Name = "Line2"
        Me.Line2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line2.Size = New System.Drawing.Size(601, 26)
        Me.Line2.TabIndex = 92
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.Color.White
        Me.Line5.Location = New System.Drawing.Point(390, 442)
        Me.Line5.MaxLength = 50
        Me.Line5.Name = "Line5"
        Me.Line5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line5.Size = New System.Drawing.Size(228, 26)
        Me.Line5.TabIndex = 98
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.Color.White
        Me.Line4.Location = New System.Drawing.Point(390, 407)
        Me.Line4.MaxLength = 50
        Me.Line4.Name = "Line4"
        Me.Line4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line4.Size = New System.Drawing.Size(228, 26)
        Me.Line4.TabIndex = 99
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.White
        Me.Line3.Location = New System.Drawing.Point(17, 375)
        Me.Line3.MaxLength = 50
        Me.Line3.Name = "Line3"
        Me.Line3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line3.Size = New System.Drawing.Size(601, 26)
        Me.Line3.TabIndex = 91
        '
        'CopyNum
        '
        Me.CopyNum.BackColor = System.Drawing.Color.White
        Me.CopyNum.Location = New System.Drawing.Point(390, 116)
        Me.CopyNum.MaxLength = 50
        Me.CopyNum.Name = "CopyNum"
        Me.CopyNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CopyNum.Size = New System.Drawing.Size(228, 26)
        Me.CopyNum.TabIndex = 83
        '
        'Category3
        '
        Me.Category3.BackColor = System.Drawing.Color.White
        Me.Category3.Location = New System.Drawing.Point(17, 279)
        Me.Category3.MaxLength = 50
        Me.Category3.Name = "Category3"
        Me.Category3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Category3.Size = New System.Drawing.Size(601, 26)
        Me.Category3.TabIndex = 86
        '
        'Barcode1
        '
        Me.Barcode1.BackColor = System.Drawing.SystemColors.Control
        Me.Barcode1.Enabled = False
        Me.Barcode1.Location = New System.Drawing.Point(17, 148)
        Me.Barcode1.MaxLength = 50
        Me.Barcode1.Name = "Barcode1"
        Me.Barcode1.ReadOnly = True
        Me.Barcode1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Barcode1.Size = New System.Drawing.Size(601, 26)
        Me.Barcode1.TabIndex = 76
        '
        'Category2
        '
        Me.Category2.BackColor = System.Drawing.Color.White
        Me.Category2.Location = New System.Drawing.Point(17, 247)
        Me.Category2.MaxLength = 50
        Me.Category2.Name = "Category2"
        Me.Category2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Category2.Size = New System.Drawing.Size(601, 26)
        Me.Category2.TabIndex = 85
        '
        'Category1
        '
        Me.Category1.BackColor = System.Drawing.Color.White
        Me.Category1.Location = New System.Drawing.Point(17, 212)
        Me.Category1.MaxLength = 50
        Me.Category1.Name = "Category1"
        Me.Category1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Category1.Size = New System.Drawing.Size(601, 26)
        Me.Category1.TabIndex = 89
        '
        'SerialNum
        '
        Me.SerialNum.BackColor = System.Drawing.Color.White
        Me.SerialNum.Location = New System.Drawing.Point(390, 85)
        Me.SerialNum.MaxLength = 50
        Me.SerialNum.Name = "SerialNum"
        Me.SerialNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SerialNum.Size = New System.Drawing.Size(228, 26)
        Me.SerialNum.TabIndex = 88
        '
        'Author
        '
        Me.Author.BackColor = System.Drawing.Color.White
        Me.Author.Location = New System.Drawing.Point(17, 52)
        Me.Author.MaxLength = 50
        Me.Author.Name = "Author"
        Me.Author.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Author.Size = New System.Drawing.Size(601, 26)
        Me.Author.TabIndex = 87
        '
        'Title
        '
        Me.Title.BackColor = System.Drawing.Color.White
        Me.Title.Location = New System.Drawing.Point(17, 20)
        Me.Title.MaxLength = 50
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(601, 26)
        Me.Title.TabIndex = 73
        '
        'Barcode2
        '
        Me.Barcode2.BackColor = System.Drawing.SystemColors.Control
        Me.Barcode2.Enabled = False
        Me.Barcode2.Location = New System.Drawing.Point(17, 180)
        Me.Barcode2.MaxLength = 50
        Me.Barcode2.Name = "Barcode2"
        Me.Barcode2.ReadOnly = True
        Me.Barcode2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Barcode2.Size = New System.Drawing.Size(601, 26)
        Me.Barcode2.TabIndex = 74
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(610, 344)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "שורה2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(610, 314)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 23)
        Me.Label8.TabIndex = 100
        Me.Label8.Text = "שורה1"
        '
        'lblline5
        '
        Me.lblline5.Location = New System.Drawing.Point(610, 443)
        Me.lblline5.Name = "lblline5"
        Me.lblline5.Size = New System.Drawing.Size(104, 23)
        Me.lblline5.TabIndex = 95
        Me.lblline5.Text = "שורה5"
        Me.lblline5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(610, 408)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 23)
        Me.Label15.TabIndex = 94
        Me.Label15.Text = "שורה4"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(610, 376)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 23)
        Me.Label16.TabIndex = 93
        Me.Label16.Text = "שורה3"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(610, 149)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 23)
        Me.Label3.TabIndex = 84
        Me.Label3.Text = "ברקוד1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(610, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 23)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "מחבר"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(610, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "מספר עותק"
        '
        'lblcat3
        '
        Me.lblcat3.Location = New System.Drawing.Point(610, 280)
        Me.lblcat3.Name = "lblcat3"
        Me.lblcat3.Size = New System.Drawing.Size(104, 23)
        Me.lblcat3.TabIndex = 82
        Me.lblcat3.Text = "קטגוריה3"
        Me.lblcat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblcat2
        '
        Me.lblcat2.Location = New System.Drawing.Point(610, 248)
        Me.lblcat2.Name = "lblcat2"
        Me.lblcat2.Size = New System.Drawing.Size(104, 23)
        Me.lblcat2.TabIndex = 81
        Me.lblcat2.Text = "קטגוריה2"
        Me.lblcat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblcat1
        '
        Me.lblcat1.Location = New System.Drawing.Point(610, 213)
        Me.lblcat1.Name = "lblcat1"
        Me.lblcat1.Size = New System.Drawing.Size(104, 23)
        Me.lblcat1.TabIndex = 80
        Me.lblcat1.Text = "קטגוריה1"
        Me.lblcat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(610, 181)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 23)
        Me.Label9.TabIndex = 78
        Me.Label9.Text = "ברקוד2"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(610, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 23)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "כותרת"
        '
        'lblSN
        '
        Me.lblSN.Location = New System.Drawing.Point(610, 86)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(104, 23)
        Me.lblSN.TabIndex = 79
        Me.lblSN.Text = "מספר סידורי"
        Me.lblSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCancel.Location = New System.Drawing.Point(17, 482)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(95, 31)
        Me.cmdCancel.TabIndex = 58
        Me.cmdCancel.Text = "   ביטול "
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOk.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdOk.Image = CType(resources.GetObject("cmdOk.Image"), System.Drawing.Image)
        Me.cmdOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdOk.Location = New System.Drawing.Point(620, 482)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(95, 31)
        Me.cmdOk.TabIndex = 57
        Me.cmdOk.Text = "שמירה  "
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(693, 9)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 39)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.Location = New System.Drawing.Point(13, 9)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(44, 39)
        Me.cmdClose.TabIndex = 11
        Me.cmdClose.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'frmEditBooksDataRec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Khaki
        Me.ClientSize = New System.Drawing.Size(752, 587)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.SugGroup)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "frmEditBooksDataRec"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "עדכון"
        Me.SugGroup.ResumeLayout(False)
        Me.SugGroup.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents SugGroup As System.Windows.Forms.GroupBox
    Public WithEvents commOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents Line1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Line2 As System.Windows.Forms.TextBox
    Friend WithEvents Line5 As System.Windows.Forms.TextBox
    Friend WithEvents Line4 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblline5 As System.Windows.Forms.Label
    Friend WithEvents Line3 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CopyNum As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Category3 As System.Windows.Forms.TextBox
    Friend WithEvents Barcode1 As System.Windows.Forms.TextBox
    Friend WithEvents Category2 As System.Windows.Forms.TextBox
    Friend WithEvents Category1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblcat3 As System.Windows.Forms.Label
    Friend WithEvents SerialNum As System.Windows.Forms.TextBox
    Friend WithEvents Author As System.Windows.Forms.TextBox
    Friend WithEvents Title As System.Windows.Forms.TextBox
    Friend WithEvents lblcat2 As System.Windows.Forms.Label
    Friend WithEvents Barcode2 As System.Windows.Forms.TextBox
    Friend WithEvents lblcat1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents VolNum As System.Windows.Forms.TextBox
    Friend WithEvents lblVolum As System.Windows.Forms.Label
    Friend WithEvents Collection As System.Windows.Forms.TextBox
    Friend WithEvents lblcolection As System.Windows.Forms.Label
    Friend WithEvents ISNO As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ISDS As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
