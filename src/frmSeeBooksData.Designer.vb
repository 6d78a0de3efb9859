<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeeBooksData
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeeBooksData))
        Me.Label1 = New System.Windows.Forms.Label
        Me.SugGroup = New System.Windows.Forms.GroupBox
        Me.color = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cvo = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.ISNO = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.ISDS = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Collection = New System.Windows.Forms.TextBox
        Me.lblcolection = New System.Windows.Forms.Label
        Me.VolNum = New System.Windows.Forms.TextBox
        Me.lblVolum = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.TextBox
        Me.Line5 = New System.Windows.Forms.TextBox
        Me.Line4 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblline5 = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.CopyNum = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Category3 = New System.Windows.Forms.TextBox
        Me.Barcode1 = New System.Windows.Forms.TextBox
        Me.Category2 = New System.Windows.Forms.TextBox
        Me.Category1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblcat3 = New System.Windows.Forms.Label
        Me.SerialNum = New System.Windows.Forms.TextBox
        Me.Author = New System.Windows.Forms.TextBox
        Me.Title = New System.Windows.Forms.TextBox
        Me.lblcat2 = New System.Windows.Forms.Label
        Me.Barcode2 = New System.Windows.Forms.TextBox
        Me.lblcat1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblSN = New System.Windows.Forms.Label
        Me.commOpen = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SugGroup.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(587, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(351, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "עיון ברשומה-ספרים"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SugGroup
        '
        Me.SugGroup.Controls.Add(Me.color)
        Me.SugGroup.Controls.Add(Me.Label6)
        Me.SugGroup.Controls.Add(Me.cvo)
        Me.SugGroup.Controls.Add(Me.Label10)
        Me.SugGroup.Controls.Add(Me.ISNO)
        Me.SugGroup.Controls.Add(Me.Label18)
        Me.SugGroup.Controls.Add(Me.ISDS)
        Me.SugGroup.Controls.Add(Me.Label19)
        Me.SugGroup.Controls.Add(Me.Collection)
        Me.SugGroup.Controls.Add(Me.lblcolection)
        Me.SugGroup.Controls.Add(Me.VolNum)
        Me.SugGroup.Controls.Add(Me.lblVolum)
        Me.SugGroup.Controls.Add(Me.Line1)
        Me.SugGroup.Controls.Add(Me.Label2)
        Me.SugGroup.Controls.Add(Me.Line2)
        Me.SugGroup.Controls.Add(Me.Line5)
        Me.SugGroup.Controls.Add(Me.Line4)
        Me.SugGroup.Controls.Add(Me.Label8)
        Me.SugGroup.Controls.Add(Me.lblline5)
        Me.SugGroup.Controls.Add(Me.Line3)
        Me.SugGroup.Controls.Add(Me.Label15)
        Me.SugGroup.Controls.Add(Me.Label16)
        Me.SugGroup.Controls.Add(Me.CopyNum)
        Me.SugGroup.Controls.Add(Me.Label7)
        Me.SugGroup.Controls.Add(Me.Label5)
        Me.SugGroup.Controls.Add(Me.Category3)
        Me.SugGroup.Controls.Add(Me.Barcode1)
        Me.SugGroup.Controls.Add(Me.Category2)
        Me.SugGroup.Controls.Add(Me.Category1)
        Me.SugGroup.Controls.Add(Me.Label4)
        Me.SugGroup.Controls.Add(Me.lblcat3)
        Me.SugGroup.Controls.Add(Me.SerialNum)
        Me.SugGroup.Controls.Add(Me.Author)
        Me.SugGroup.Controls.Add(Me.Title)
        Me.SugGroup.Controls.Add(Me.lblcat2)
        Me.SugGroup.Controls.Add(Me.Barcode2)
        Me.SugGroup.Controls.Add(Me.lblcat1)
        Me.SugGroup.Controls.Add(Me.Label9)
        Me.SugGroup.Controls.Add(Me.Label3)
        Me.SugGroup.Controls.Add(Me.lblSN)
        Me.SugGroup.Location = New System.Drawing.Point(15, 49)
        Me.SugGroup.Name = "SugGroup"
        Me.SugGroup.Size = New System.Drawing.Size(971, 510)
        Me.SugGroup.TabIndex = 7
        Me.SugGroup.TabStop = False
        '
        'color
        '
        Me.color.BackColor = System.Drawing.SystemColors.Control
        Me.color.Location = New System.Drawing.Point(52, 356)
        Me.color.MaxLength = 50
        Me.color.Name = "color"
        Me.color.ReadOnly = True
        Me.color.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.color.Size = New System.Drawing.Size(292, 26)
        Me.color.TabIndex = 112
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(350, 359)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 23)
        Me.Label6.TabIndex = 113
        Me.Label6.Text = "צבע"
        '
        'cvo
        '
        Me.cvo.BackColor = System.Drawing.SystemColors.Control
        Me.cvo.Location = New System.Drawing.Point(52, 386)
        Me.cvo.MaxLength = 50
        Me.cvo.Name = "cvo"
        Me.cvo.ReadOnly = True
        Me.cvo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cvo.Size = New System.Drawing.Size(292, 26)
        Me.cvo.TabIndex = 110
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(350, 389)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 23)
        Me.Label10.TabIndex = 111
        Me.Label10.Text = "CVO"
        '
        'ISNO
        '
        Me.ISNO.BackColor = System.Drawing.SystemColors.Control
        Me.ISNO.Location = New System.Drawing.Point(52, 419)
        Me.ISNO.MaxLength = 50
        Me.ISNO.Name = "ISNO"
        Me.ISNO.ReadOnly = True
        Me.ISNO.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ISNO.Size = New System.Drawing.Size(292, 26)
        Me.ISNO.TabIndex = 108
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(350, 422)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 23)
        Me.Label18.TabIndex = 109
        Me.Label18.Text = "ISNO"
        '
        'ISDS
        '
        Me.ISDS.BackColor = System.Drawing.SystemColors.Control
        Me.ISDS.Location = New System.Drawing.Point(52, 449)
        Me.ISDS.MaxLength = 50
        Me.ISDS.Name = "ISDS"
        Me.ISDS.ReadOnly = True
        Me.ISDS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ISDS.Size = New System.Drawing.Size(292, 26)
        Me.ISDS.TabIndex = 106
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(350, 452)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(84, 23)
        Me.Label19.TabIndex = 107
        Me.Label19.Text = "ISDS"
        '
        'Collection
        '
        Me.Collection.BackColor = System.Drawing.SystemColors.Control
        Me.Collection.Location = New System.Drawing.Point(54, 97)
        Me.Collection.MaxLength = 50
        Me.Collection.Name = "Collection"
        Me.Collection.ReadOnly = True
        Me.Collection.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Collection.Size = New System.Drawing.Size(292, 26)
        Me.Collection.TabIndex = 104
        '
        'lblcolection
        '
        Me.lblcolection.Location = New System.Drawing.Point(352, 100)
        Me.lblcolection.Name = "lblcolection"
        Me.lblcolection.Size = New System.Drawing.Size(84, 23)
        Me.lblcolection.TabIndex = 105
        Me.lblcolection.Text = "אוסף"
        '
        'VolNum
        '
        Me.VolNum.BackColor = System.Drawing.SystemColors.Control
        Me.VolNum.Location = New System.Drawing.Point(54, 127)
        Me.VolNum.MaxLength = 50
        Me.VolNum.Name = "VolNum"
        Me.VolNum.ReadOnly = True
        Me.VolNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.VolNum.Size = New System.Drawing.Size(292, 26)
        Me.VolNum.TabIndex = 101
        '
        'lblVolum
        '
        Me.lblVolum.Location = New System.Drawing.Point(352, 130)
        Me.lblVolum.Name = "lblVolum"
        Me.lblVolum.Size = New System.Drawing.Size(84, 23)
        Me.lblVolum.TabIndex = 102
        Me.lblVolum.Text = "מספר כרך"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.Control
        Me.Line1.Location = New System.Drawing.Point(442, 322)
        Me.Line1.MaxLength = 50
        Me.Line1.Name = "Line1"
        Me.Line1.ReadOnly = True
        Me.Line1.Size = New System.Drawing.Size(363, 26)
        Me.Line1.TabIndex = 96
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(812, 355)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "שורה2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.Control
        Me.Line2.Location = New System.Drawing.Point(442, 354)
        Me.Line2.MaxLength = 50
        Me.Line2.Name = "Line2"
        Me.Line2.ReadOnly = True
        Me.Line2.Size = New System.Drawing.Size(363, 26)
        Me.Line2.TabIndex = 92
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.Control
        Me.Line5.Location = New System.Drawing.Point(442, 453)
        Me.Line5.MaxLength = 50
        Me.Line5.Name = "Line5"
        Me.Line5.ReadOnly = True
        Me.Line5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line5.Size = New System.Drawing.Size(363, 26)
        Me.Line5.TabIndex = 98
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.Control
        Me.Line4.Location = New System.Drawing.Point(442, 418)
        Me.Line4.MaxLength = 50
        Me.Line4.Name = "Line4"
        Me.Line4.ReadOnly = True
        Me.Line4.Size = New System.Drawing.Size(363, 26)
        Me.Line4.TabIndex = 99
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(812, 325)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 23)
        Me.Label8.TabIndex = 100
        Me.Label8.Text = "שורה1"
        '
        'lblline5
        '
        Me.lblline5.Location = New System.Drawing.Point(812, 454)
        Me.lblline5.Name = "lblline5"
        Me.lblline5.Size = New System.Drawing.Size(104, 23)
        Me.lblline5.TabIndex = 95
        Me.lblline5.Text = "שורה5"
        Me.lblline5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.Control
        Me.Line3.Location = New System.Drawing.Point(442, 386)
        Me.Line3.MaxLength = 50
        Me.Line3.Name = "Line3"
        Me.Line3.ReadOnly = True
        Me.Line3.Size = New System.Drawing.Size(363, 26)
        Me.Line3.TabIndex = 91
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(812, 419)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 23)
        Me.Label15.TabIndex = 94
        Me.Label15.Text = "שורה4"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(812, 387)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 23)
        Me.Label16.TabIndex = 93
        Me.Label16.Text = "שורה3"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CopyNum
        '
        Me.CopyNum.BackColor = System.Drawing.SystemColors.Control
        Me.CopyNum.Location = New System.Drawing.Point(442, 127)
        Me.CopyNum.MaxLength = 50
        Me.CopyNum.Name = "CopyNum"
        Me.CopyNum.ReadOnly = True
        Me.CopyNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CopyNum.Size = New System.Drawing.Size(363, 26)
        Me.CopyNum.TabIndex = 83
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(812, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 23)
        Me.Label7.TabIndex = 84
        Me.Label7.Text = "ברקוד1"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(812, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 23)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "מחבר"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Category3
        '
        Me.Category3.BackColor = System.Drawing.SystemColors.Control
        Me.Category3.Location = New System.Drawing.Point(54, 290)
        Me.Category3.MaxLength = 50
        Me.Category3.Name = "Category3"
        Me.Category3.ReadOnly = True
        Me.Category3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Category3.Size = New System.Drawing.Size(751, 26)
        Me.Category3.TabIndex = 86
        '
        'Barcode1
        '
        Me.Barcode1.BackColor = System.Drawing.SystemColors.Control
        Me.Barcode1.Location = New System.Drawing.Point(54, 159)
        Me.Barcode1.MaxLength = 50
        Me.Barcode1.Name = "Barcode1"
        Me.Barcode1.ReadOnly = True
        Me.Barcode1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Barcode1.Size = New System.Drawing.Size(751, 26)
        Me.Barcode1.TabIndex = 76
        '
        'Category2
        '
        Me.Category2.BackColor = System.Drawing.SystemColors.Control
        Me.Category2.Location = New System.Drawing.Point(54, 258)
        Me.Category2.MaxLength = 50
        Me.Category2.Name = "Category2"
        Me.Category2.ReadOnly = True
        Me.Category2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Category2.Size = New System.Drawing.Size(751, 26)
        Me.Category2.TabIndex = 85
        '
        'Category1
        '
        Me.Category1.BackColor = System.Drawing.SystemColors.Control
        Me.Category1.Location = New System.Drawing.Point(54, 223)
        Me.Category1.MaxLength = 50
        Me.Category1.Name = "Category1"
        Me.Category1.ReadOnly = True
        Me.Category1.Size = New System.Drawing.Size(751, 26)
        Me.Category1.TabIndex = 89
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(812, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "מספר עותק"
        '
        'lblcat3
        '
        Me.lblcat3.Location = New System.Drawing.Point(812, 291)
        Me.lblcat3.Name = "lblcat3"
        Me.lblcat3.Size = New System.Drawing.Size(104, 23)
        Me.lblcat3.TabIndex = 82
        Me.lblcat3.Text = "קטגוריה3"
        Me.lblcat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SerialNum
        '
        Me.SerialNum.BackColor = System.Drawing.SystemColors.Control
        Me.SerialNum.Location = New System.Drawing.Point(442, 96)
        Me.SerialNum.MaxLength = 50
        Me.SerialNum.Name = "SerialNum"
        Me.SerialNum.ReadOnly = True
        Me.SerialNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SerialNum.Size = New System.Drawing.Size(363, 26)
        Me.SerialNum.TabIndex = 88
        '
        'Author
        '
        Me.Author.BackColor = System.Drawing.SystemColors.Control
        Me.Author.Location = New System.Drawing.Point(54, 63)
        Me.Author.MaxLength = 50
        Me.Author.Name = "Author"
        Me.Author.ReadOnly = True
        Me.Author.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Author.Size = New System.Drawing.Size(751, 26)
        Me.Author.TabIndex = 87
        '
        'Title
        '
        Me.Title.BackColor = System.Drawing.SystemColors.Control
        Me.Title.Location = New System.Drawing.Point(54, 31)
        Me.Title.MaxLength = 50
        Me.Title.Name = "Title"
        Me.Title.ReadOnly = True
        Me.Title.Size = New System.Drawing.Size(751, 26)
        Me.Title.TabIndex = 73
        '
        'lblcat2
        '
        Me.lblcat2.Location = New System.Drawing.Point(812, 259)
        Me.lblcat2.Name = "lblcat2"
        Me.lblcat2.Size = New System.Drawing.Size(104, 23)
        Me.lblcat2.TabIndex = 81
        Me.lblcat2.Text = "קטגוריה2"
        Me.lblcat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Barcode2
        '
        Me.Barcode2.BackColor = System.Drawing.SystemColors.Control
        Me.Barcode2.Location = New System.Drawing.Point(54, 191)
        Me.Barcode2.MaxLength = 50
        Me.Barcode2.Name = "Barcode2"
        Me.Barcode2.ReadOnly = True
        Me.Barcode2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Barcode2.Size = New System.Drawing.Size(751, 26)
        Me.Barcode2.TabIndex = 74
        '
        'lblcat1
        '
        Me.lblcat1.Location = New System.Drawing.Point(812, 224)
        Me.lblcat1.Name = "lblcat1"
        Me.lblcat1.Size = New System.Drawing.Size(104, 23)
        Me.lblcat1.TabIndex = 80
        Me.lblcat1.Text = "קטגוריה1"
        Me.lblcat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(812, 192)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 23)
        Me.Label9.TabIndex = 78
        Me.Label9.Text = "ברקוד2"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(812, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 23)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "כותרת"
        '
        'lblSN
        '
        Me.lblSN.Location = New System.Drawing.Point(812, 97)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(104, 23)
        Me.lblSN.TabIndex = 79
        Me.lblSN.Text = "מספר סידורי"
        Me.lblSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(119, 13)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(44, 39)
        Me.cmdPrint.TabIndex = 44
        Me.cmdPrint.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.cmdPrint, "הדפסה")
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdUpdate
        '
        Me.cmdUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUpdate.Image = CType(resources.GetObject("cmdUpdate.Image"), System.Drawing.Image)
        Me.cmdUpdate.Location = New System.Drawing.Point(67, 13)
        Me.cmdUpdate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(44, 39)
        Me.cmdUpdate.TabIndex = 13
        Me.cmdUpdate.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.cmdUpdate, "עדכון נתונים")
        Me.cmdUpdate.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.Location = New System.Drawing.Point(15, 13)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(44, 39)
        Me.cmdClose.TabIndex = 11
        Me.cmdClose.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(946, 13)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 39)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'frmSeeBooksData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(996, 627)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.SugGroup)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "frmSeeBooksData"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "עיון ברשומה"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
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
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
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
    Friend WithEvents Label7 As System.Windows.Forms.Label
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
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents VolNum As System.Windows.Forms.TextBox
    Friend WithEvents lblVolum As System.Windows.Forms.Label
    Friend WithEvents Collection As System.Windows.Forms.TextBox
    Friend WithEvents lblcolection As System.Windows.Forms.Label
    Friend WithEvents ISNO As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ISDS As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents color As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cvo As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label

End Class
