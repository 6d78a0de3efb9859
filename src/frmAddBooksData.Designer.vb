<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddBooksData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddBooksData))
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SugGroup = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.recToOpen = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Collection = New System.Windows.Forms.TextBox
        Me.lblcolection = New System.Windows.Forms.Label
        Me.VolNum = New System.Windows.Forms.TextBox
        Me.lblVolum = New System.Windows.Forms.Label
        Me.pic1txt = New System.Windows.Forms.TextBox
        Me.cmdPic = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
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
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.cmdClose = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SugGroup.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(712, 10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(223, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "חדש - הוספת ספר"
        '
        'SugGroup
        '
        Me.SugGroup.Controls.Add(Me.Panel1)
        Me.SugGroup.Controls.Add(Me.Collection)
        Me.SugGroup.Controls.Add(Me.lblcolection)
        Me.SugGroup.Controls.Add(Me.VolNum)
        Me.SugGroup.Controls.Add(Me.lblVolum)
        Me.SugGroup.Controls.Add(Me.pic1txt)
        Me.SugGroup.Controls.Add(Me.cmdPic)
        Me.SugGroup.Controls.Add(Me.PictureBox2)
        Me.SugGroup.Controls.Add(Me.Label12)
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
        Me.SugGroup.Controls.Add(Me.cmdCancel)
        Me.SugGroup.Controls.Add(Me.cmdOk)
        Me.SugGroup.Location = New System.Drawing.Point(13, 45)
        Me.SugGroup.Name = "SugGroup"
        Me.SugGroup.Size = New System.Drawing.Size(971, 523)
        Me.SugGroup.TabIndex = 7
        Me.SugGroup.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Panel1.Controls.Add(Me.recToOpen)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Location = New System.Drawing.Point(108, 373)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(204, 90)
        Me.Panel1.TabIndex = 112
        '
        'recToOpen
        '
        Me.recToOpen.BackColor = System.Drawing.Color.White
        Me.recToOpen.Location = New System.Drawing.Point(53, 40)
        Me.recToOpen.MaxLength = 4
        Me.recToOpen.Name = "recToOpen"
        Me.recToOpen.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.recToOpen.Size = New System.Drawing.Size(101, 26)
        Me.recToOpen.TabIndex = 113
        Me.recToOpen.Text = "1"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(3, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(198, 23)
        Me.Label19.TabIndex = 112
        Me.Label19.Text = "מספר שורות לשכפול"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Collection
        '
        Me.Collection.BackColor = System.Drawing.Color.White
        Me.Collection.Location = New System.Drawing.Point(107, 83)
        Me.Collection.MaxLength = 50
        Me.Collection.Name = "Collection"
        Me.Collection.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Collection.Size = New System.Drawing.Size(320, 26)
        Me.Collection.TabIndex = 110
        '
        'lblcolection
        '
        Me.lblcolection.Location = New System.Drawing.Point(414, 83)
        Me.lblcolection.Name = "lblcolection"
        Me.lblcolection.Size = New System.Drawing.Size(104, 23)
        Me.lblcolection.TabIndex = 111
        Me.lblcolection.Text = "אוסף"
        '
        'VolNum
        '
        Me.VolNum.BackColor = System.Drawing.Color.White
        Me.VolNum.Location = New System.Drawing.Point(107, 115)
        Me.VolNum.MaxLength = 50
        Me.VolNum.Name = "VolNum"
        Me.VolNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.VolNum.Size = New System.Drawing.Size(320, 26)
        Me.VolNum.TabIndex = 108
        '
        'lblVolum
        '
        Me.lblVolum.Location = New System.Drawing.Point(414, 115)
        Me.lblVolum.Name = "lblVolum"
        Me.lblVolum.Size = New System.Drawing.Size(104, 23)
        Me.lblVolum.TabIndex = 109
        Me.lblVolum.Text = "מספר כרך"
        '
        'pic1txt
        '
        Me.pic1txt.BackColor = System.Drawing.Color.White
        Me.pic1txt.Location = New System.Drawing.Point(319, 477)
        Me.pic1txt.MaxLength = 0
        Me.pic1txt.Name = "pic1txt"
        Me.pic1txt.ReadOnly = True
        Me.pic1txt.Size = New System.Drawing.Size(213, 26)
        Me.pic1txt.TabIndex = 107
        '
        'cmdPic
        '
        Me.cmdPic.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPic.Location = New System.Drawing.Point(752, 475)
        Me.cmdPic.Name = "cmdPic"
        Me.cmdPic.Size = New System.Drawing.Size(106, 29)
        Me.cmdPic.TabIndex = 106
        Me.cmdPic.Text = "בחר תמונה"
        Me.cmdPic.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(538, 473)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(208, 31)
        Me.PictureBox2.TabIndex = 104
        Me.PictureBox2.TabStop = False
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(865, 478)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 23)
        Me.Label12.TabIndex = 103
        Me.Label12.Text = "תמונה-גב ספר"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.White
        Me.Line1.Location = New System.Drawing.Point(107, 309)
        Me.Line1.MaxLength = 50
        Me.Line1.Name = "Line1"
        Me.Line1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line1.Size = New System.Drawing.Size(751, 26)
        Me.Line1.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(865, 342)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 98
        Me.Label2.Text = "שורה2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.White
        Me.Line2.Location = New System.Drawing.Point(107, 341)
        Me.Line2.MaxLength = 50
        Me.Line2.Name = "Line2"
        Me.Line2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line2.Size = New System.Drawing.Size(751, 26)
        Me.Line2.TabIndex = 9
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.Color.White
        Me.Line5.Location = New System.Drawing.Point(319, 438)
        Me.Line5.MaxLength = 50
        Me.Line5.Name = "Line5"
        Me.Line5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line5.Size = New System.Drawing.Size(539, 26)
        Me.Line5.TabIndex = 12
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.Color.White
        Me.Line4.Location = New System.Drawing.Point(319, 405)
        Me.Line4.MaxLength = 50
        Me.Line4.Name = "Line4"
        Me.Line4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line4.Size = New System.Drawing.Size(539, 26)
        Me.Line4.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(865, 312)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 23)
        Me.Label8.TabIndex = 102
        Me.Label8.Text = "שורה1"
        '
        'lblline5
        '
        Me.lblline5.Location = New System.Drawing.Point(865, 439)
        Me.lblline5.Name = "lblline5"
        Me.lblline5.Size = New System.Drawing.Size(104, 23)
        Me.lblline5.TabIndex = 95
        Me.lblline5.Text = "שורה5"
        Me.lblline5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.White
        Me.Line3.Location = New System.Drawing.Point(319, 373)
        Me.Line3.MaxLength = 50
        Me.Line3.Name = "Line3"
        Me.Line3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Line3.Size = New System.Drawing.Size(539, 26)
        Me.Line3.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(865, 406)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 23)
        Me.Label15.TabIndex = 94
        Me.Label15.Text = "שורה4"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(865, 374)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 23)
        Me.Label16.TabIndex = 93
        Me.Label16.Text = "שורה3"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CopyNum
        '
        Me.CopyNum.BackColor = System.Drawing.Color.White
        Me.CopyNum.Location = New System.Drawing.Point(538, 114)
        Me.CopyNum.MaxLength = 50
        Me.CopyNum.Name = "CopyNum"
        Me.CopyNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CopyNum.Size = New System.Drawing.Size(320, 26)
        Me.CopyNum.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(865, 147)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 23)
        Me.Label7.TabIndex = 84
        Me.Label7.Text = "ברקוד1"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(865, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 23)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "מחבר"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Category3
        '
        Me.Category3.BackColor = System.Drawing.Color.White
        Me.Category3.Location = New System.Drawing.Point(107, 277)
        Me.Category3.MaxLength = 50
        Me.Category3.Name = "Category3"
        Me.Category3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Category3.Size = New System.Drawing.Size(751, 26)
        Me.Category3.TabIndex = 7
        '
        'Barcode1
        '
        Me.Barcode1.BackColor = System.Drawing.Color.White
        Me.Barcode1.Location = New System.Drawing.Point(107, 146)
        Me.Barcode1.MaxLength = 50
        Me.Barcode1.Name = "Barcode1"
        Me.Barcode1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Barcode1.Size = New System.Drawing.Size(751, 26)
        Me.Barcode1.TabIndex = 4
        '
        'Category2
        '
        Me.Category2.BackColor = System.Drawing.Color.White
        Me.Category2.Location = New System.Drawing.Point(107, 245)
        Me.Category2.MaxLength = 50
        Me.Category2.Name = "Category2"
        Me.Category2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Category2.Size = New System.Drawing.Size(751, 26)
        Me.Category2.TabIndex = 6
        '
        'Category1
        '
        Me.Category1.BackColor = System.Drawing.Color.White
        Me.Category1.Location = New System.Drawing.Point(107, 210)
        Me.Category1.MaxLength = 50
        Me.Category1.Name = "Category1"
        Me.Category1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Category1.Size = New System.Drawing.Size(751, 26)
        Me.Category1.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(865, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "מספר עותק"
        '
        'lblcat3
        '
        Me.lblcat3.Location = New System.Drawing.Point(865, 278)
        Me.lblcat3.Name = "lblcat3"
        Me.lblcat3.Size = New System.Drawing.Size(104, 23)
        Me.lblcat3.TabIndex = 82
        Me.lblcat3.Text = "קטגוריה3"
        Me.lblcat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SerialNum
        '
        Me.SerialNum.BackColor = System.Drawing.Color.White
        Me.SerialNum.Location = New System.Drawing.Point(538, 83)
        Me.SerialNum.MaxLength = 50
        Me.SerialNum.Name = "SerialNum"
        Me.SerialNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SerialNum.Size = New System.Drawing.Size(320, 26)
        Me.SerialNum.TabIndex = 2
        '
        'Author
        '
        Me.Author.BackColor = System.Drawing.Color.White
        Me.Author.Location = New System.Drawing.Point(107, 50)
        Me.Author.MaxLength = 50
        Me.Author.Name = "Author"
        Me.Author.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Author.Size = New System.Drawing.Size(751, 26)
        Me.Author.TabIndex = 1
        '
        'Title
        '
        Me.Title.BackColor = System.Drawing.Color.White
        Me.Title.Location = New System.Drawing.Point(107, 18)
        Me.Title.MaxLength = 50
        Me.Title.Name = "Title"
        Me.Title.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Title.Size = New System.Drawing.Size(751, 26)
        Me.Title.TabIndex = 0
        '
        'lblcat2
        '
        Me.lblcat2.Location = New System.Drawing.Point(865, 246)
        Me.lblcat2.Name = "lblcat2"
        Me.lblcat2.Size = New System.Drawing.Size(104, 23)
        Me.lblcat2.TabIndex = 81
        Me.lblcat2.Text = "קטגוריה2"
        Me.lblcat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Barcode2
        '
        Me.Barcode2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Barcode2.Location = New System.Drawing.Point(107, 178)
        Me.Barcode2.MaxLength = 100
        Me.Barcode2.Name = "Barcode2"
        Me.Barcode2.ReadOnly = True
        Me.Barcode2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Barcode2.Size = New System.Drawing.Size(751, 26)
        Me.Barcode2.TabIndex = 74
        '
        'lblcat1
        '
        Me.lblcat1.Location = New System.Drawing.Point(865, 211)
        Me.lblcat1.Name = "lblcat1"
        Me.lblcat1.Size = New System.Drawing.Size(104, 23)
        Me.lblcat1.TabIndex = 80
        Me.lblcat1.Text = "קטגוריה1"
        Me.lblcat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(865, 179)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 23)
        Me.Label9.TabIndex = 78
        Me.Label9.Text = "ברקוד2"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(865, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 23)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "כותרת"
        '
        'lblSN
        '
        Me.lblSN.Location = New System.Drawing.Point(865, 84)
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
        Me.cmdCancel.Location = New System.Drawing.Point(107, 475)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(95, 31)
        Me.cmdCancel.TabIndex = 10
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
        Me.cmdOk.Location = New System.Drawing.Point(218, 475)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(95, 31)
        Me.cmdOk.TabIndex = 9
        Me.cmdOk.Text = "שמירה  "
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "JPG (*.jpg)|*.jpg"
        Me.OpenFileDialog1.Title = "בחר תמונה"
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.Location = New System.Drawing.Point(13, 3)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(44, 39)
        Me.cmdClose.TabIndex = 11
        Me.cmdClose.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(943, 3)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 45)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'frmAddBooksData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(996, 568)
        Me.Controls.Add(Me.SugGroup)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "frmAddBooksData"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "חדש"
        Me.SugGroup.ResumeLayout(False)
        Me.SugGroup.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents SugGroup As System.Windows.Forms.GroupBox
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
    Friend WithEvents cmdPic As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pic1txt As System.Windows.Forms.TextBox
    Friend WithEvents VolNum As System.Windows.Forms.TextBox
    Friend WithEvents lblVolum As System.Windows.Forms.Label
    Friend WithEvents Collection As System.Windows.Forms.TextBox
    Friend WithEvents lblcolection As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents recToOpen As System.Windows.Forms.TextBox

End Class
