<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmEditConfig
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents CmdGetPathFile As System.Windows.Forms.Button
	Public WithEvents txtPathFile As System.Windows.Forms.TextBox
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	Public WithEvents MangProgTop As System.Windows.Forms.RadioButton
	Public WithEvents MangProgSapir As System.Windows.Forms.RadioButton
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents cmdNo As System.Windows.Forms.Button
	Public WithEvents FrameAll As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditConfig))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FrameAll = New System.Windows.Forms.Panel
        Me.GroupBoxColorField1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtColorValLength = New System.Windows.Forms.TextBox
        Me.startColorVal = New System.Windows.Forms.RadioButton
        Me.allColorVal = New System.Windows.Forms.RadioButton
        Me.cmdApiKey = New System.Windows.Forms.Button
        Me.GroupBoxColorField = New System.Windows.Forms.GroupBox
        Me.CN1CLO = New System.Windows.Forms.RadioButton
        Me.CN1 = New System.Windows.Forms.RadioButton
        Me.Collection = New System.Windows.Forms.RadioButton
        Me.ca = New System.Windows.Forms.RadioButton
        Me.ty = New System.Windows.Forms.RadioButton
        Me.ccl = New System.Windows.Forms.RadioButton
        Me.clo = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtExtFileRusit = New System.Windows.Forms.TextBox
        Me.txtExtFileBooks = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdColor = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SpecialReadFileNo = New System.Windows.Forms.RadioButton
        Me.SpecialReadFileYes = New System.Windows.Forms.RadioButton
        Me.GroupBoxAlef = New System.Windows.Forms.GroupBox
        Me.txtSortCode = New System.Windows.Forms.TextBox
        Me.GroupBoxBarcodeSapir = New System.Windows.Forms.GroupBox
        Me.RadioButtonCBR = New System.Windows.Forms.RadioButton
        Me.RadioButtonSNCNC = New System.Windows.Forms.RadioButton
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.CmdGetPathFile = New System.Windows.Forms.Button
        Me.txtPathFile = New System.Windows.Forms.TextBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.MangProgSapirXML = New System.Windows.Forms.RadioButton
        Me.MangProgAlma = New System.Windows.Forms.RadioButton
        Me.MangProgAlef = New System.Windows.Forms.RadioButton
        Me.MangProgTopCsv = New System.Windows.Forms.RadioButton
        Me.MangProgTop = New System.Windows.Forms.RadioButton
        Me.MangProgSapir = New System.Windows.Forms.RadioButton
        Me.cmdNo = New System.Windows.Forms.Button
        Me.cmdYes = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.AlmaRemoveNo = New System.Windows.Forms.RadioButton
        Me.AlmaRemoveYes = New System.Windows.Forms.RadioButton
        Me.FrameAll.SuspendLayout()
        Me.GroupBoxColorField1.SuspendLayout()
        Me.GroupBoxColorField.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxAlef.SuspendLayout()
        Me.GroupBoxBarcodeSapir.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'FrameAll
        '
        Me.FrameAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.FrameAll.Controls.Add(Me.GroupBox3)
        Me.FrameAll.Controls.Add(Me.GroupBoxColorField1)
        Me.FrameAll.Controls.Add(Me.cmdApiKey)
        Me.FrameAll.Controls.Add(Me.GroupBoxColorField)
        Me.FrameAll.Controls.Add(Me.GroupBox2)
        Me.FrameAll.Controls.Add(Me.cmdColor)
        Me.FrameAll.Controls.Add(Me.GroupBox1)
        Me.FrameAll.Controls.Add(Me.GroupBoxAlef)
        Me.FrameAll.Controls.Add(Me.GroupBoxBarcodeSapir)
        Me.FrameAll.Controls.Add(Me.Frame7)
        Me.FrameAll.Controls.Add(Me.Frame3)
        Me.FrameAll.Controls.Add(Me.cmdNo)
        Me.FrameAll.Controls.Add(Me.cmdYes)
        Me.FrameAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrameAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrameAll.Location = New System.Drawing.Point(45, 43)
        Me.FrameAll.Name = "FrameAll"
        Me.FrameAll.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.FrameAll.Size = New System.Drawing.Size(751, 523)
        Me.FrameAll.TabIndex = 8
        Me.FrameAll.Text = "Frame1"
        '
        'GroupBoxColorField1
        '
        Me.GroupBoxColorField1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.GroupBoxColorField1.Controls.Add(Me.Label1)
        Me.GroupBoxColorField1.Controls.Add(Me.txtColorValLength)
        Me.GroupBoxColorField1.Controls.Add(Me.startColorVal)
        Me.GroupBoxColorField1.Controls.Add(Me.allColorVal)
        Me.GroupBoxColorField1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GroupBoxColorField1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBoxColorField1.Location = New System.Drawing.Point(77, 292)
        Me.GroupBoxColorField1.Name = "GroupBoxColorField1"
        Me.GroupBoxColorField1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBoxColorField1.Size = New System.Drawing.Size(243, 73)
        Me.GroupBoxColorField1.TabIndex = 48
        Me.GroupBoxColorField1.TabStop = False
        Me.GroupBoxColorField1.Text = "צבע לפי"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(65, 25)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "תוים"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtColorValLength
        '
        Me.txtColorValLength.AcceptsReturn = True
        Me.txtColorValLength.BackColor = System.Drawing.SystemColors.Window
        Me.txtColorValLength.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtColorValLength.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtColorValLength.Location = New System.Drawing.Point(77, 37)
        Me.txtColorValLength.MaxLength = 2
        Me.txtColorValLength.Name = "txtColorValLength"
        Me.txtColorValLength.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtColorValLength.Size = New System.Drawing.Size(43, 26)
        Me.txtColorValLength.TabIndex = 42
        Me.txtColorValLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'startColorVal
        '
        Me.startColorVal.BackColor = System.Drawing.Color.LightSkyBlue
        Me.startColorVal.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.startColorVal.Cursor = System.Windows.Forms.Cursors.Default
        Me.startColorVal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.startColorVal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.startColorVal.Location = New System.Drawing.Point(114, 41)
        Me.startColorVal.Name = "startColorVal"
        Me.startColorVal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.startColorVal.Size = New System.Drawing.Size(115, 22)
        Me.startColorVal.TabIndex = 2
        Me.startColorVal.TabStop = True
        Me.startColorVal.Text = "תחילת השדה"
        Me.startColorVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.startColorVal.UseVisualStyleBackColor = False
        '
        'allColorVal
        '
        Me.allColorVal.BackColor = System.Drawing.Color.LightSkyBlue
        Me.allColorVal.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.allColorVal.Cursor = System.Windows.Forms.Cursors.Default
        Me.allColorVal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.allColorVal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.allColorVal.Location = New System.Drawing.Point(144, 17)
        Me.allColorVal.Name = "allColorVal"
        Me.allColorVal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.allColorVal.Size = New System.Drawing.Size(85, 25)
        Me.allColorVal.TabIndex = 1
        Me.allColorVal.TabStop = True
        Me.allColorVal.Text = "כל השדה"
        Me.allColorVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.allColorVal.UseVisualStyleBackColor = False
        '
        'cmdApiKey
        '
        Me.cmdApiKey.BackColor = System.Drawing.SystemColors.Control
        Me.cmdApiKey.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdApiKey.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdApiKey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdApiKey.Location = New System.Drawing.Point(505, 478)
        Me.cmdApiKey.Name = "cmdApiKey"
        Me.cmdApiKey.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdApiKey.Size = New System.Drawing.Size(143, 31)
        Me.cmdApiKey.TabIndex = 47
        Me.cmdApiKey.Text = "API Key"
        Me.cmdApiKey.UseVisualStyleBackColor = False
        '
        'GroupBoxColorField
        '
        Me.GroupBoxColorField.BackColor = System.Drawing.Color.SteelBlue
        Me.GroupBoxColorField.Controls.Add(Me.CN1CLO)
        Me.GroupBoxColorField.Controls.Add(Me.CN1)
        Me.GroupBoxColorField.Controls.Add(Me.Collection)
        Me.GroupBoxColorField.Controls.Add(Me.ca)
        Me.GroupBoxColorField.Controls.Add(Me.ty)
        Me.GroupBoxColorField.Controls.Add(Me.ccl)
        Me.GroupBoxColorField.Controls.Add(Me.clo)
        Me.GroupBoxColorField.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GroupBoxColorField.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBoxColorField.Location = New System.Drawing.Point(327, 292)
        Me.GroupBoxColorField.Name = "GroupBoxColorField"
        Me.GroupBoxColorField.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBoxColorField.Size = New System.Drawing.Size(321, 73)
        Me.GroupBoxColorField.TabIndex = 46
        Me.GroupBoxColorField.TabStop = False
        Me.GroupBoxColorField.Text = "שדה צבע"
        '
        'CN1CLO
        '
        Me.CN1CLO.BackColor = System.Drawing.Color.SteelBlue
        Me.CN1CLO.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CN1CLO.Cursor = System.Windows.Forms.Cursors.Default
        Me.CN1CLO.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CN1CLO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CN1CLO.Location = New System.Drawing.Point(119, 45)
        Me.CN1CLO.Name = "CN1CLO"
        Me.CN1CLO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CN1CLO.Size = New System.Drawing.Size(110, 22)
        Me.CN1CLO.TabIndex = 7
        Me.CN1CLO.TabStop = True
        Me.CN1CLO.Text = "CN1+CLO"
        Me.CN1CLO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CN1CLO.UseVisualStyleBackColor = False
        '
        'CN1
        '
        Me.CN1.BackColor = System.Drawing.Color.SteelBlue
        Me.CN1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CN1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CN1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CN1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CN1.Location = New System.Drawing.Point(246, 43)
        Me.CN1.Name = "CN1"
        Me.CN1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CN1.Size = New System.Drawing.Size(67, 22)
        Me.CN1.TabIndex = 6
        Me.CN1.TabStop = True
        Me.CN1.Text = "CN1"
        Me.CN1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CN1.UseVisualStyleBackColor = False
        '
        'Collection
        '
        Me.Collection.BackColor = System.Drawing.Color.SteelBlue
        Me.Collection.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Collection.Cursor = System.Windows.Forms.Cursors.Default
        Me.Collection.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Collection.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Collection.Location = New System.Drawing.Point(12, 43)
        Me.Collection.Name = "Collection"
        Me.Collection.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Collection.Size = New System.Drawing.Size(101, 22)
        Me.Collection.TabIndex = 5
        Me.Collection.TabStop = True
        Me.Collection.Text = "תת סוג"
        Me.Collection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Collection.UseVisualStyleBackColor = False
        '
        'ca
        '
        Me.ca.BackColor = System.Drawing.Color.SteelBlue
        Me.ca.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ca.Cursor = System.Windows.Forms.Cursors.Default
        Me.ca.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ca.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ca.Location = New System.Drawing.Point(16, 19)
        Me.ca.Name = "ca"
        Me.ca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ca.Size = New System.Drawing.Size(67, 22)
        Me.ca.TabIndex = 4
        Me.ca.TabStop = True
        Me.ca.Text = "CA"
        Me.ca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ca.UseVisualStyleBackColor = False
        '
        'ty
        '
        Me.ty.BackColor = System.Drawing.Color.SteelBlue
        Me.ty.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ty.Cursor = System.Windows.Forms.Cursors.Default
        Me.ty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ty.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ty.Location = New System.Drawing.Point(85, 19)
        Me.ty.Name = "ty"
        Me.ty.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ty.Size = New System.Drawing.Size(67, 22)
        Me.ty.TabIndex = 3
        Me.ty.TabStop = True
        Me.ty.Text = "TY"
        Me.ty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ty.UseVisualStyleBackColor = False
        '
        'ccl
        '
        Me.ccl.BackColor = System.Drawing.Color.SteelBlue
        Me.ccl.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ccl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ccl.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ccl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ccl.Location = New System.Drawing.Point(144, 20)
        Me.ccl.Name = "ccl"
        Me.ccl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ccl.Size = New System.Drawing.Size(85, 22)
        Me.ccl.TabIndex = 2
        Me.ccl.TabStop = True
        Me.ccl.Text = "CCL"
        Me.ccl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ccl.UseVisualStyleBackColor = False
        '
        'clo
        '
        Me.clo.BackColor = System.Drawing.Color.SteelBlue
        Me.clo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.clo.Cursor = System.Windows.Forms.Cursors.Default
        Me.clo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.clo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.clo.Location = New System.Drawing.Point(228, 19)
        Me.clo.Name = "clo"
        Me.clo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.clo.Size = New System.Drawing.Size(85, 25)
        Me.clo.TabIndex = 1
        Me.clo.TabStop = True
        Me.clo.Text = "CLO"
        Me.clo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.clo.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.GroupBox2.Controls.Add(Me.txtExtFileRusit)
        Me.GroupBox2.Controls.Add(Me.txtExtFileBooks)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(327, 197)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox2.Size = New System.Drawing.Size(322, 73)
        Me.GroupBox2.TabIndex = 45
        Me.GroupBox2.TabStop = False
        '
        'txtExtFileRusit
        '
        Me.txtExtFileRusit.AcceptsReturn = True
        Me.txtExtFileRusit.BackColor = System.Drawing.SystemColors.Window
        Me.txtExtFileRusit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExtFileRusit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExtFileRusit.Location = New System.Drawing.Point(8, 46)
        Me.txtExtFileRusit.MaxLength = 5
        Me.txtExtFileRusit.Name = "txtExtFileRusit"
        Me.txtExtFileRusit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExtFileRusit.Size = New System.Drawing.Size(192, 20)
        Me.txtExtFileRusit.TabIndex = 45
        '
        'txtExtFileBooks
        '
        Me.txtExtFileBooks.AcceptsReturn = True
        Me.txtExtFileBooks.BackColor = System.Drawing.SystemColors.Window
        Me.txtExtFileBooks.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExtFileBooks.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExtFileBooks.Location = New System.Drawing.Point(8, 19)
        Me.txtExtFileBooks.MaxLength = 5
        Me.txtExtFileBooks.Name = "txtExtFileBooks"
        Me.txtExtFileBooks.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExtFileBooks.Size = New System.Drawing.Size(192, 20)
        Me.txtExtFileBooks.TabIndex = 44
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(189, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(129, 25)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "סיומת לקבצי רוסית"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(189, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(129, 25)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "סיומת לקבצי ספרים"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdColor
        '
        Me.cmdColor.BackColor = System.Drawing.SystemColors.Control
        Me.cmdColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdColor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdColor.Location = New System.Drawing.Point(356, 478)
        Me.cmdColor.Name = "cmdColor"
        Me.cmdColor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdColor.Size = New System.Drawing.Size(143, 31)
        Me.cmdColor.TabIndex = 44
        Me.cmdColor.Text = "ניהול צבעי גב ספר"
        Me.cmdColor.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.GroupBox1.Controls.Add(Me.SpecialReadFileNo)
        Me.GroupBox1.Controls.Add(Me.SpecialReadFileYes)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(77, 91)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox1.Size = New System.Drawing.Size(123, 89)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "הסבה מיוחדת"
        '
        'SpecialReadFileNo
        '
        Me.SpecialReadFileNo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.SpecialReadFileNo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SpecialReadFileNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.SpecialReadFileNo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SpecialReadFileNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SpecialReadFileNo.Location = New System.Drawing.Point(29, 56)
        Me.SpecialReadFileNo.Name = "SpecialReadFileNo"
        Me.SpecialReadFileNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SpecialReadFileNo.Size = New System.Drawing.Size(54, 22)
        Me.SpecialReadFileNo.TabIndex = 2
        Me.SpecialReadFileNo.TabStop = True
        Me.SpecialReadFileNo.Text = "לא"
        Me.SpecialReadFileNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SpecialReadFileNo.UseVisualStyleBackColor = False
        '
        'SpecialReadFileYes
        '
        Me.SpecialReadFileYes.BackColor = System.Drawing.Color.LightSkyBlue
        Me.SpecialReadFileYes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SpecialReadFileYes.Cursor = System.Windows.Forms.Cursors.Default
        Me.SpecialReadFileYes.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SpecialReadFileYes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SpecialReadFileYes.Location = New System.Drawing.Point(24, 24)
        Me.SpecialReadFileYes.Name = "SpecialReadFileYes"
        Me.SpecialReadFileYes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SpecialReadFileYes.Size = New System.Drawing.Size(59, 25)
        Me.SpecialReadFileYes.TabIndex = 1
        Me.SpecialReadFileYes.TabStop = True
        Me.SpecialReadFileYes.Text = "כן"
        Me.SpecialReadFileYes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SpecialReadFileYes.UseVisualStyleBackColor = False
        '
        'GroupBoxAlef
        '
        Me.GroupBoxAlef.BackColor = System.Drawing.Color.SteelBlue
        Me.GroupBoxAlef.Controls.Add(Me.txtSortCode)
        Me.GroupBoxAlef.Enabled = False
        Me.GroupBoxAlef.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GroupBoxAlef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBoxAlef.Location = New System.Drawing.Point(77, 197)
        Me.GroupBoxAlef.Name = "GroupBoxAlef"
        Me.GroupBoxAlef.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBoxAlef.Size = New System.Drawing.Size(244, 73)
        Me.GroupBoxAlef.TabIndex = 43
        Me.GroupBoxAlef.TabStop = False
        Me.GroupBoxAlef.Text = "קוד מיון אלף"
        '
        'txtSortCode
        '
        Me.txtSortCode.AcceptsReturn = True
        Me.txtSortCode.BackColor = System.Drawing.SystemColors.Window
        Me.txtSortCode.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSortCode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSortCode.Location = New System.Drawing.Point(65, 32)
        Me.txtSortCode.MaxLength = 2
        Me.txtSortCode.Name = "txtSortCode"
        Me.txtSortCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSortCode.Size = New System.Drawing.Size(101, 26)
        Me.txtSortCode.TabIndex = 41
        '
        'GroupBoxBarcodeSapir
        '
        Me.GroupBoxBarcodeSapir.BackColor = System.Drawing.Color.LightSkyBlue
        Me.GroupBoxBarcodeSapir.Controls.Add(Me.RadioButtonCBR)
        Me.GroupBoxBarcodeSapir.Controls.Add(Me.RadioButtonSNCNC)
        Me.GroupBoxBarcodeSapir.Enabled = False
        Me.GroupBoxBarcodeSapir.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GroupBoxBarcodeSapir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBoxBarcodeSapir.Location = New System.Drawing.Point(203, 92)
        Me.GroupBoxBarcodeSapir.Name = "GroupBoxBarcodeSapir"
        Me.GroupBoxBarcodeSapir.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBoxBarcodeSapir.Size = New System.Drawing.Size(118, 89)
        Me.GroupBoxBarcodeSapir.TabIndex = 42
        Me.GroupBoxBarcodeSapir.TabStop = False
        Me.GroupBoxBarcodeSapir.Text = "שדה ברקוד"
        '
        'RadioButtonCBR
        '
        Me.RadioButtonCBR.BackColor = System.Drawing.Color.LightSkyBlue
        Me.RadioButtonCBR.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButtonCBR.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButtonCBR.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RadioButtonCBR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButtonCBR.Location = New System.Drawing.Point(28, 56)
        Me.RadioButtonCBR.Name = "RadioButtonCBR"
        Me.RadioButtonCBR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButtonCBR.Size = New System.Drawing.Size(75, 22)
        Me.RadioButtonCBR.TabIndex = 2
        Me.RadioButtonCBR.TabStop = True
        Me.RadioButtonCBR.Text = "CBR"
        Me.RadioButtonCBR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButtonCBR.UseVisualStyleBackColor = False
        '
        'RadioButtonSNCNC
        '
        Me.RadioButtonSNCNC.BackColor = System.Drawing.Color.LightSkyBlue
        Me.RadioButtonSNCNC.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButtonSNCNC.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButtonSNCNC.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RadioButtonSNCNC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButtonSNCNC.Location = New System.Drawing.Point(6, 24)
        Me.RadioButtonSNCNC.Name = "RadioButtonSNCNC"
        Me.RadioButtonSNCNC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButtonSNCNC.Size = New System.Drawing.Size(97, 25)
        Me.RadioButtonSNCNC.TabIndex = 1
        Me.RadioButtonSNCNC.TabStop = True
        Me.RadioButtonSNCNC.Text = "פריט-עותק"
        Me.RadioButtonSNCNC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButtonSNCNC.UseVisualStyleBackColor = False
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.Color.SteelBlue
        Me.Frame7.Controls.Add(Me.CmdGetPathFile)
        Me.Frame7.Controls.Add(Me.txtPathFile)
        Me.Frame7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(327, 92)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Frame7.Size = New System.Drawing.Size(321, 89)
        Me.Frame7.TabIndex = 7
        Me.Frame7.TabStop = False
        Me.Frame7.Text = " כונן וספריית קובץ נתונים "
        '
        'CmdGetPathFile
        '
        Me.CmdGetPathFile.BackColor = System.Drawing.SystemColors.Control
        Me.CmdGetPathFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdGetPathFile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CmdGetPathFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdGetPathFile.Location = New System.Drawing.Point(216, 24)
        Me.CmdGetPathFile.Name = "CmdGetPathFile"
        Me.CmdGetPathFile.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CmdGetPathFile.Size = New System.Drawing.Size(97, 25)
        Me.CmdGetPathFile.TabIndex = 6
        Me.CmdGetPathFile.Text = "בחר ספרייה"
        Me.CmdGetPathFile.UseVisualStyleBackColor = False
        '
        'txtPathFile
        '
        Me.txtPathFile.AcceptsReturn = True
        Me.txtPathFile.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathFile.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathFile.Enabled = False
        Me.txtPathFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathFile.HideSelection = False
        Me.txtPathFile.Location = New System.Drawing.Point(8, 56)
        Me.txtPathFile.MaxLength = 0
        Me.txtPathFile.Name = "txtPathFile"
        Me.txtPathFile.ReadOnly = True
        Me.txtPathFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathFile.Size = New System.Drawing.Size(305, 26)
        Me.txtPathFile.TabIndex = 11
        Me.txtPathFile.Text = "c:\"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Frame3.Controls.Add(Me.MangProgSapirXML)
        Me.Frame3.Controls.Add(Me.MangProgAlma)
        Me.Frame3.Controls.Add(Me.MangProgAlef)
        Me.Frame3.Controls.Add(Me.MangProgTopCsv)
        Me.Frame3.Controls.Add(Me.MangProgTop)
        Me.Frame3.Controls.Add(Me.MangProgSapir)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(77, 23)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Frame3.Size = New System.Drawing.Size(571, 53)
        Me.Frame3.TabIndex = 9
        Me.Frame3.TabStop = False
        Me.Frame3.Text = " תוכנת ניהול "
        '
        'MangProgSapirXML
        '
        Me.MangProgSapirXML.BackColor = System.Drawing.Color.LightSkyBlue
        Me.MangProgSapirXML.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MangProgSapirXML.Cursor = System.Windows.Forms.Cursors.Default
        Me.MangProgSapirXML.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MangProgSapirXML.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MangProgSapirXML.Location = New System.Drawing.Point(384, 19)
        Me.MangProgSapirXML.Name = "MangProgSapirXML"
        Me.MangProgSapirXML.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MangProgSapirXML.Size = New System.Drawing.Size(106, 22)
        Me.MangProgSapirXML.TabIndex = 6
        Me.MangProgSapirXML.TabStop = True
        Me.MangProgSapirXML.Text = "ספיר XML"
        Me.MangProgSapirXML.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MangProgSapirXML.UseVisualStyleBackColor = False
        '
        'MangProgAlma
        '
        Me.MangProgAlma.BackColor = System.Drawing.Color.LightSkyBlue
        Me.MangProgAlma.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MangProgAlma.Cursor = System.Windows.Forms.Cursors.Default
        Me.MangProgAlma.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MangProgAlma.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MangProgAlma.Location = New System.Drawing.Point(136, 19)
        Me.MangProgAlma.Name = "MangProgAlma"
        Me.MangProgAlma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MangProgAlma.Size = New System.Drawing.Size(68, 22)
        Me.MangProgAlma.TabIndex = 5
        Me.MangProgAlma.TabStop = True
        Me.MangProgAlma.Text = "עלמא"
        Me.MangProgAlma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MangProgAlma.UseVisualStyleBackColor = False
        '
        'MangProgAlef
        '
        Me.MangProgAlef.BackColor = System.Drawing.Color.LightSkyBlue
        Me.MangProgAlef.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MangProgAlef.Cursor = System.Windows.Forms.Cursors.Default
        Me.MangProgAlef.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MangProgAlef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MangProgAlef.Location = New System.Drawing.Point(225, 19)
        Me.MangProgAlef.Name = "MangProgAlef"
        Me.MangProgAlef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MangProgAlef.Size = New System.Drawing.Size(57, 22)
        Me.MangProgAlef.TabIndex = 4
        Me.MangProgAlef.TabStop = True
        Me.MangProgAlef.Text = "אלף"
        Me.MangProgAlef.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MangProgAlef.UseVisualStyleBackColor = False
        '
        'MangProgTopCsv
        '
        Me.MangProgTopCsv.BackColor = System.Drawing.Color.LightSkyBlue
        Me.MangProgTopCsv.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MangProgTopCsv.Cursor = System.Windows.Forms.Cursors.Default
        Me.MangProgTopCsv.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MangProgTopCsv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MangProgTopCsv.Location = New System.Drawing.Point(17, 19)
        Me.MangProgTopCsv.Name = "MangProgTopCsv"
        Me.MangProgTopCsv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MangProgTopCsv.Size = New System.Drawing.Size(100, 22)
        Me.MangProgTopCsv.TabIndex = 3
        Me.MangProgTopCsv.TabStop = True
        Me.MangProgTopCsv.Text = "TOP XLS"
        Me.MangProgTopCsv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MangProgTopCsv.UseVisualStyleBackColor = False
        '
        'MangProgTop
        '
        Me.MangProgTop.BackColor = System.Drawing.Color.LightSkyBlue
        Me.MangProgTop.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MangProgTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.MangProgTop.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MangProgTop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MangProgTop.Location = New System.Drawing.Point(310, 19)
        Me.MangProgTop.Name = "MangProgTop"
        Me.MangProgTop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MangProgTop.Size = New System.Drawing.Size(57, 22)
        Me.MangProgTop.TabIndex = 2
        Me.MangProgTop.TabStop = True
        Me.MangProgTop.Text = "תופ"
        Me.MangProgTop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MangProgTop.UseVisualStyleBackColor = False
        '
        'MangProgSapir
        '
        Me.MangProgSapir.BackColor = System.Drawing.Color.LightSkyBlue
        Me.MangProgSapir.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MangProgSapir.Cursor = System.Windows.Forms.Cursors.Default
        Me.MangProgSapir.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MangProgSapir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MangProgSapir.Location = New System.Drawing.Point(496, 19)
        Me.MangProgSapir.Name = "MangProgSapir"
        Me.MangProgSapir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MangProgSapir.Size = New System.Drawing.Size(57, 22)
        Me.MangProgSapir.TabIndex = 1
        Me.MangProgSapir.TabStop = True
        Me.MangProgSapir.Text = "ספיר"
        Me.MangProgSapir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MangProgSapir.UseVisualStyleBackColor = False
        '
        'cmdNo
        '
        Me.cmdNo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNo.Location = New System.Drawing.Point(77, 477)
        Me.cmdNo.Name = "cmdNo"
        Me.cmdNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdNo.Size = New System.Drawing.Size(73, 32)
        Me.cmdNo.TabIndex = 36
        Me.cmdNo.Text = "ביטול"
        Me.cmdNo.UseVisualStyleBackColor = False
        '
        'cmdYes
        '
        Me.cmdYes.BackColor = System.Drawing.SystemColors.Control
        Me.cmdYes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdYes.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdYes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYes.Location = New System.Drawing.Point(170, 478)
        Me.cmdYes.Name = "cmdYes"
        Me.cmdYes.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdYes.Size = New System.Drawing.Size(73, 31)
        Me.cmdYes.TabIndex = 35
        Me.cmdYes.Text = "שמירה"
        Me.cmdYes.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.GroupBox3.Controls.Add(Me.AlmaRemoveNo)
        Me.GroupBox3.Controls.Add(Me.AlmaRemoveYes)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(405, 378)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox3.Size = New System.Drawing.Size(243, 73)
        Me.GroupBox3.TabIndex = 49
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "הסרת סמלים מיוחדים בעלמא"
        '
        'AlmaRemoveNo
        '
        Me.AlmaRemoveNo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.AlmaRemoveNo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AlmaRemoveNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.AlmaRemoveNo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AlmaRemoveNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AlmaRemoveNo.Location = New System.Drawing.Point(114, 41)
        Me.AlmaRemoveNo.Name = "AlmaRemoveNo"
        Me.AlmaRemoveNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AlmaRemoveNo.Size = New System.Drawing.Size(115, 22)
        Me.AlmaRemoveNo.TabIndex = 2
        Me.AlmaRemoveNo.TabStop = True
        Me.AlmaRemoveNo.Text = "לא"
        Me.AlmaRemoveNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AlmaRemoveNo.UseVisualStyleBackColor = False
        '
        'AlmaRemoveYes
        '
        Me.AlmaRemoveYes.BackColor = System.Drawing.Color.LightSkyBlue
        Me.AlmaRemoveYes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AlmaRemoveYes.Cursor = System.Windows.Forms.Cursors.Default
        Me.AlmaRemoveYes.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AlmaRemoveYes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AlmaRemoveYes.Location = New System.Drawing.Point(144, 17)
        Me.AlmaRemoveYes.Name = "AlmaRemoveYes"
        Me.AlmaRemoveYes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AlmaRemoveYes.Size = New System.Drawing.Size(85, 25)
        Me.AlmaRemoveYes.TabIndex = 1
        Me.AlmaRemoveYes.TabStop = True
        Me.AlmaRemoveYes.Text = "כן"
        Me.AlmaRemoveYes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AlmaRemoveYes.UseVisualStyleBackColor = False
        '
        'frmEditConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(849, 629)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrameAll)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditConfig"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "תוית - עריכת קובץ הגדרות"
        Me.FrameAll.ResumeLayout(False)
        Me.GroupBoxColorField1.ResumeLayout(False)
        Me.GroupBoxColorField1.PerformLayout()
        Me.GroupBoxColorField.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBoxAlef.ResumeLayout(False)
        Me.GroupBoxAlef.PerformLayout()
        Me.GroupBoxBarcodeSapir.ResumeLayout(False)
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents cmdYes As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Public WithEvents MangProgTopCsv As System.Windows.Forms.RadioButton
    Public WithEvents GroupBoxBarcodeSapir As System.Windows.Forms.GroupBox
    Public WithEvents RadioButtonCBR As System.Windows.Forms.RadioButton
    Public WithEvents RadioButtonSNCNC As System.Windows.Forms.RadioButton
    Public WithEvents MangProgAlef As System.Windows.Forms.RadioButton
    Public WithEvents GroupBoxAlef As System.Windows.Forms.GroupBox
    Public WithEvents txtSortCode As System.Windows.Forms.TextBox
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents SpecialReadFileNo As System.Windows.Forms.RadioButton
    Public WithEvents SpecialReadFileYes As System.Windows.Forms.RadioButton
    Public WithEvents GroupBoxColorField As System.Windows.Forms.GroupBox
    Public WithEvents ccl As System.Windows.Forms.RadioButton
    Public WithEvents clo As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents txtExtFileRusit As System.Windows.Forms.TextBox
    Public WithEvents txtExtFileBooks As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents MangProgAlma As System.Windows.Forms.RadioButton
    Public WithEvents cmdApiKey As System.Windows.Forms.Button
    Public WithEvents cmdColor As System.Windows.Forms.Button
    Public WithEvents ty As System.Windows.Forms.RadioButton
    Public WithEvents ca As System.Windows.Forms.RadioButton
    Public WithEvents GroupBoxColorField1 As System.Windows.Forms.GroupBox
    Public WithEvents startColorVal As System.Windows.Forms.RadioButton
    Public WithEvents allColorVal As System.Windows.Forms.RadioButton
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txtColorValLength As System.Windows.Forms.TextBox
    Public WithEvents Collection As System.Windows.Forms.RadioButton
    Public WithEvents CN1CLO As System.Windows.Forms.RadioButton
    Public WithEvents CN1 As System.Windows.Forms.RadioButton
    Public WithEvents MangProgSapirXML As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents AlmaRemoveNo As System.Windows.Forms.RadioButton
    Public WithEvents AlmaRemoveYes As System.Windows.Forms.RadioButton
#End Region 
End Class
