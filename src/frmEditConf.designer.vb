<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmEditConf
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
	Public WithEvents path As System.Windows.Forms.TextBox
	Public WithEvents cmsOpenFile As System.Windows.Forms.Button
	Public WithEvents FileName As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents _Frame2_0 As System.Windows.Forms.GroupBox
	Public commOpen As System.Windows.Forms.OpenFileDialog
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditConf))
		Me._Frame2_0 = New System.Windows.Forms.GroupBox
		Me.FileName = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.path = New System.Windows.Forms.TextBox
		Me.cmsOpenFile = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.commOpen = New System.Windows.Forms.OpenFileDialog
		Me.cmdOk = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.txtGbPath = New System.Windows.Forms.TextBox
		Me.cmdGbPath = New System.Windows.Forms.Button
		Me.Label5 = New System.Windows.Forms.Label
		Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.txtPrinterName = New System.Windows.Forms.TextBox
		Me.Button1 = New System.Windows.Forms.Button
		Me.Label6 = New System.Windows.Forms.Label
		Me.GroupBox4 = New System.Windows.Forms.GroupBox
		Me.txtName2 = New System.Windows.Forms.TextBox
		Me.txtName1 = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.Prinoren410GavNumNo = New System.Windows.Forms.RadioButton
		Me.Prinoren410GavNumYes = New System.Windows.Forms.RadioButton
		Me.Label4 = New System.Windows.Forms.Label
		Me.GroupBox5 = New System.Windows.Forms.GroupBox
		Me.txtDefaultQty = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.GroupBox11 = New System.Windows.Forms.GroupBox
		Me.PersonalYes = New System.Windows.Forms.RadioButton
		Me.PersonalNo = New System.Windows.Forms.RadioButton
		Me.Label13 = New System.Windows.Forms.Label
		Me._Frame2_0.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.GroupBox4.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.GroupBox5.SuspendLayout()
		Me.GroupBox11.SuspendLayout()
		Me.SuspendLayout()
		'
		'_Frame2_0
		'
		Me._Frame2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._Frame2_0.Controls.Add(Me.FileName)
		Me._Frame2_0.Controls.Add(Me.Label3)
		Me._Frame2_0.Controls.Add(Me.path)
		Me._Frame2_0.Controls.Add(Me.cmsOpenFile)
		Me._Frame2_0.Controls.Add(Me.Label2)
		Me._Frame2_0.Font = New System.Drawing.Font("Arial", 2.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me._Frame2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frame2_0.Location = New System.Drawing.Point(13, 37)
		Me._Frame2_0.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me._Frame2_0.Name = "_Frame2_0"
		Me._Frame2_0.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me._Frame2_0.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me._Frame2_0.Size = New System.Drawing.Size(531, 92)
		Me._Frame2_0.TabIndex = 3
		Me._Frame2_0.TabStop = False
		'
		'FileName
		'
		Me.FileName.AcceptsReturn = True
		Me.FileName.BackColor = System.Drawing.SystemColors.Window
		Me.FileName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.FileName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.FileName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FileName.Location = New System.Drawing.Point(51, 19)
		Me.FileName.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.FileName.MaxLength = 0
		Me.FileName.Name = "FileName"
		Me.FileName.ReadOnly = True
		Me.FileName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FileName.Size = New System.Drawing.Size(476, 22)
		Me.FileName.TabIndex = 4
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(48, 2)
		Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label3.Size = New System.Drawing.Size(478, 17)
		Me.Label3.TabIndex = 9
		Me.Label3.Text = "קובץ נתונים"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'path
		'
		Me.path.AcceptsReturn = True
		Me.path.BackColor = System.Drawing.SystemColors.Window
		Me.path.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.path.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.path.ForeColor = System.Drawing.SystemColors.WindowText
		Me.path.Location = New System.Drawing.Point(7, 64)
		Me.path.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.path.MaxLength = 0
		Me.path.Name = "path"
		Me.path.ReadOnly = True
		Me.path.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.path.Size = New System.Drawing.Size(517, 22)
		Me.path.TabIndex = 6
		'
		'cmsOpenFile
		'
		Me.cmsOpenFile.BackColor = System.Drawing.SystemColors.Control
		Me.cmsOpenFile.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmsOpenFile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.cmsOpenFile.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmsOpenFile.Location = New System.Drawing.Point(5, 19)
		Me.cmsOpenFile.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.cmsOpenFile.Name = "cmsOpenFile"
		Me.cmsOpenFile.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.cmsOpenFile.Size = New System.Drawing.Size(39, 24)
		Me.cmsOpenFile.TabIndex = 5
		Me.cmsOpenFile.Text = "עיון"
		Me.cmsOpenFile.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmsOpenFile.UseVisualStyleBackColor = False
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 45)
		Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label2.Size = New System.Drawing.Size(518, 17)
		Me.Label2.TabIndex = 8
		Me.Label2.Text = "מחיצת נתונים"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cmdOk
		'
		Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOk.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOk.Location = New System.Drawing.Point(13, 302)
		Me.cmdOk.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.cmdOk.Name = "cmdOk"
		Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.cmdOk.Size = New System.Drawing.Size(71, 29)
		Me.cmdOk.TabIndex = 1
		Me.cmdOk.Text = "אישור"
		Me.cmdOk.UseVisualStyleBackColor = False
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(13, 337)
		Me.cmdCancel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.cmdCancel.Size = New System.Drawing.Size(71, 29)
		Me.cmdCancel.TabIndex = 0
		Me.cmdCancel.Text = "ביטול"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label1.Location = New System.Drawing.Point(13, 7)
		Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label1.Size = New System.Drawing.Size(531, 28)
		Me.Label1.TabIndex = 2
		Me.Label1.Text = "עדכון קובץ תצורה"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.Color.Wheat
		Me.GroupBox1.Controls.Add(Me.txtGbPath)
		Me.GroupBox1.Controls.Add(Me.cmdGbPath)
		Me.GroupBox1.Controls.Add(Me.Label5)
		Me.GroupBox1.Font = New System.Drawing.Font("Arial", 2.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox1.Location = New System.Drawing.Point(13, 134)
		Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.GroupBox1.Size = New System.Drawing.Size(531, 49)
		Me.GroupBox1.TabIndex = 10
		Me.GroupBox1.TabStop = False
		'
		'txtGbPath
		'
		Me.txtGbPath.AcceptsReturn = True
		Me.txtGbPath.BackColor = System.Drawing.SystemColors.Window
		Me.txtGbPath.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtGbPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.txtGbPath.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGbPath.Location = New System.Drawing.Point(51, 20)
		Me.txtGbPath.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.txtGbPath.MaxLength = 0
		Me.txtGbPath.Name = "txtGbPath"
		Me.txtGbPath.ReadOnly = True
		Me.txtGbPath.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGbPath.Size = New System.Drawing.Size(473, 22)
		Me.txtGbPath.TabIndex = 6
		'
		'cmdGbPath
		'
		Me.cmdGbPath.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGbPath.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGbPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.cmdGbPath.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGbPath.Location = New System.Drawing.Point(7, 20)
		Me.cmdGbPath.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.cmdGbPath.Name = "cmdGbPath"
		Me.cmdGbPath.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.cmdGbPath.Size = New System.Drawing.Size(39, 24)
		Me.cmdGbPath.TabIndex = 5
		Me.cmdGbPath.Text = "עיון"
		Me.cmdGbPath.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmdGbPath.UseVisualStyleBackColor = False
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(50, 2)
		Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label5.Size = New System.Drawing.Size(476, 17)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "מחיצה לגיבוי"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'GroupBox3
		'
		Me.GroupBox3.BackColor = System.Drawing.Color.Wheat
		Me.GroupBox3.Controls.Add(Me.txtPrinterName)
		Me.GroupBox3.Controls.Add(Me.Button1)
		Me.GroupBox3.Controls.Add(Me.Label6)
		Me.GroupBox3.Font = New System.Drawing.Font("Arial", 2.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox3.Location = New System.Drawing.Point(13, 248)
		Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.GroupBox3.Size = New System.Drawing.Size(531, 49)
		Me.GroupBox3.TabIndex = 12
		Me.GroupBox3.TabStop = False
		'
		'txtPrinterName
		'
		Me.txtPrinterName.AcceptsReturn = True
		Me.txtPrinterName.BackColor = System.Drawing.SystemColors.Window
		Me.txtPrinterName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPrinterName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.txtPrinterName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPrinterName.Location = New System.Drawing.Point(51, 20)
		Me.txtPrinterName.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.txtPrinterName.MaxLength = 0
		Me.txtPrinterName.Name = "txtPrinterName"
		Me.txtPrinterName.ReadOnly = True
		Me.txtPrinterName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPrinterName.Size = New System.Drawing.Size(473, 22)
		Me.txtPrinterName.TabIndex = 6
		'
		'Button1
		'
		Me.Button1.BackColor = System.Drawing.SystemColors.Control
		Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button1.Location = New System.Drawing.Point(7, 20)
		Me.Button1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.Button1.Name = "Button1"
		Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Button1.Size = New System.Drawing.Size(39, 24)
		Me.Button1.TabIndex = 5
		Me.Button1.Text = "עיון"
		Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Button1.UseVisualStyleBackColor = False
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(50, 2)
		Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label6.Size = New System.Drawing.Size(476, 17)
		Me.Label6.TabIndex = 8
		Me.Label6.Text = "מדפסת למדבקות"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'GroupBox4
		'
		Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.GroupBox4.Controls.Add(Me.txtName2)
		Me.GroupBox4.Controls.Add(Me.txtName1)
		Me.GroupBox4.Controls.Add(Me.Label7)
		Me.GroupBox4.Font = New System.Drawing.Font("Arial", 2.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox4.Location = New System.Drawing.Point(13, 189)
		Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.GroupBox4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.GroupBox4.Size = New System.Drawing.Size(531, 49)
		Me.GroupBox4.TabIndex = 13
		Me.GroupBox4.TabStop = False
		'
		'txtName2
		'
		Me.txtName2.AcceptsReturn = True
		Me.txtName2.BackColor = System.Drawing.SystemColors.Window
		Me.txtName2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtName2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.txtName2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtName2.Location = New System.Drawing.Point(51, 20)
		Me.txtName2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.txtName2.MaxLength = 0
		Me.txtName2.Name = "txtName2"
		Me.txtName2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtName2.Size = New System.Drawing.Size(231, 22)
		Me.txtName2.TabIndex = 9
		Me.txtName2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtName1
		'
		Me.txtName1.AcceptsReturn = True
		Me.txtName1.BackColor = System.Drawing.SystemColors.Window
		Me.txtName1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtName1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.txtName1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtName1.Location = New System.Drawing.Point(293, 20)
		Me.txtName1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.txtName1.MaxLength = 0
		Me.txtName1.Name = "txtName1"
		Me.txtName1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtName1.Size = New System.Drawing.Size(231, 22)
		Me.txtName1.TabIndex = 6
		Me.txtName1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(293, 4)
		Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label7.Size = New System.Drawing.Size(231, 17)
		Me.Label7.TabIndex = 8
		Me.Label7.Text = "כותרת למדבקות"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PrintDialog1
		'
		Me.PrintDialog1.UseEXDialog = True
		'
		'GroupBox2
		'
		Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.GroupBox2.Controls.Add(Me.Prinoren410GavNumNo)
		Me.GroupBox2.Controls.Add(Me.Prinoren410GavNumYes)
		Me.GroupBox2.Controls.Add(Me.Label4)
		Me.GroupBox2.Font = New System.Drawing.Font("Arial", 2.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox2.Location = New System.Drawing.Point(227, 302)
		Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.GroupBox2.Size = New System.Drawing.Size(215, 63)
		Me.GroupBox2.TabIndex = 14
		Me.GroupBox2.TabStop = False
		'
		'Prinoren410GavNumNo
		'
		Me.Prinoren410GavNumNo.AutoSize = True
		Me.Prinoren410GavNumNo.Checked = True
		Me.Prinoren410GavNumNo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Prinoren410GavNumNo.Location = New System.Drawing.Point(15, 34)
		Me.Prinoren410GavNumNo.Name = "Prinoren410GavNumNo"
		Me.Prinoren410GavNumNo.Size = New System.Drawing.Size(44, 23)
		Me.Prinoren410GavNumNo.TabIndex = 10
		Me.Prinoren410GavNumNo.TabStop = True
		Me.Prinoren410GavNumNo.Text = "לא"
		Me.Prinoren410GavNumNo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		Me.Prinoren410GavNumNo.UseVisualStyleBackColor = True
		'
		'Prinoren410GavNumYes
		'
		Me.Prinoren410GavNumYes.AutoSize = True
		Me.Prinoren410GavNumYes.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Prinoren410GavNumYes.Location = New System.Drawing.Point(20, 10)
		Me.Prinoren410GavNumYes.Name = "Prinoren410GavNumYes"
		Me.Prinoren410GavNumYes.Size = New System.Drawing.Size(39, 23)
		Me.Prinoren410GavNumYes.TabIndex = 9
		Me.Prinoren410GavNumYes.Text = "כן"
		Me.Prinoren410GavNumYes.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		Me.Prinoren410GavNumYes.UseVisualStyleBackColor = True
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(49, 7)
		Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label4.Size = New System.Drawing.Size(154, 53)
		Me.Label4.TabIndex = 8
		Me.Label4.Text = "מספר ספר במדבקת גב ספר - תוית410/תוית10"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'GroupBox5
		'
		Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.GroupBox5.Controls.Add(Me.txtDefaultQty)
		Me.GroupBox5.Controls.Add(Me.Label8)
		Me.GroupBox5.Font = New System.Drawing.Font("Arial", 2.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox5.Location = New System.Drawing.Point(446, 303)
		Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.GroupBox5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.GroupBox5.Size = New System.Drawing.Size(98, 63)
		Me.GroupBox5.TabIndex = 15
		Me.GroupBox5.TabStop = False
		'
		'txtDefaultQty
		'
		Me.txtDefaultQty.AcceptsReturn = True
		Me.txtDefaultQty.BackColor = System.Drawing.SystemColors.Window
		Me.txtDefaultQty.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDefaultQty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.txtDefaultQty.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDefaultQty.Location = New System.Drawing.Point(14, 28)
		Me.txtDefaultQty.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.txtDefaultQty.MaxLength = 4
		Me.txtDefaultQty.Name = "txtDefaultQty"
		Me.txtDefaultQty.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDefaultQty.Size = New System.Drawing.Size(72, 22)
		Me.txtDefaultQty.TabIndex = 11
		Me.txtDefaultQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.Color.Transparent
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(5, 7)
		Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label8.Size = New System.Drawing.Size(90, 17)
		Me.Label8.TabIndex = 10
		Me.Label8.Text = "כמות מדבקות"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'GroupBox11
		'
		Me.GroupBox11.BackColor = System.Drawing.Color.Wheat
		Me.GroupBox11.Controls.Add(Me.PersonalYes)
		Me.GroupBox11.Controls.Add(Me.PersonalNo)
		Me.GroupBox11.Controls.Add(Me.Label13)
		Me.GroupBox11.Font = New System.Drawing.Font("Arial", 2.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.GroupBox11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox11.Location = New System.Drawing.Point(87, 303)
		Me.GroupBox11.Name = "GroupBox11"
		Me.GroupBox11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.GroupBox11.Size = New System.Drawing.Size(137, 63)
		Me.GroupBox11.TabIndex = 51
		Me.GroupBox11.TabStop = False
		'
		'PersonalYes
		'
		Me.PersonalYes.AutoSize = True
		Me.PersonalYes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.PersonalYes.Location = New System.Drawing.Point(78, 33)
		Me.PersonalYes.Name = "PersonalYes"
		Me.PersonalYes.Size = New System.Drawing.Size(36, 20)
		Me.PersonalYes.TabIndex = 14
		Me.PersonalYes.TabStop = True
		Me.PersonalYes.Text = "כן"
		Me.PersonalYes.UseVisualStyleBackColor = True
		'
		'PersonalNo
		'
		Me.PersonalNo.AutoSize = True
		Me.PersonalNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.PersonalNo.Location = New System.Drawing.Point(18, 33)
		Me.PersonalNo.Name = "PersonalNo"
		Me.PersonalNo.Size = New System.Drawing.Size(40, 20)
		Me.PersonalNo.TabIndex = 13
		Me.PersonalNo.TabStop = True
		Me.PersonalNo.Text = "לא"
		Me.PersonalNo.UseVisualStyleBackColor = True
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.Color.Transparent
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(6, 10)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label13.Size = New System.Drawing.Size(119, 20)
		Me.Label13.TabIndex = 12
		Me.Label13.Text = "התאמה אישית"
		'
		'frmEditConf
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(554, 378)
		Me.Controls.Add(Me.GroupBox11)
		Me.Controls.Add(Me.GroupBox5)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.GroupBox4)
		Me.Controls.Add(Me.GroupBox3)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me._Frame2_0)
		Me.Controls.Add(Me.cmdOk)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(3, 22)
		Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmEditConf"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "עדכון קובץ תצורה"
		Me._Frame2_0.ResumeLayout(False)
		Me._Frame2_0.PerformLayout()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox3.PerformLayout()
		Me.GroupBox4.ResumeLayout(False)
		Me.GroupBox4.PerformLayout()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.GroupBox5.ResumeLayout(False)
		Me.GroupBox5.PerformLayout()
		Me.GroupBox11.ResumeLayout(False)
		Me.GroupBox11.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Public WithEvents txtGbPath As System.Windows.Forms.TextBox
	Public WithEvents cmdGbPath As System.Windows.Forms.Button
	Public WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
	Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Public WithEvents txtPrinterName As System.Windows.Forms.TextBox
	Public WithEvents Button1 As System.Windows.Forms.Button
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents GroupBox4 As System.Windows.Forms.GroupBox
	Public WithEvents txtName1 As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
	Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Prinoren410GavNumNo As System.Windows.Forms.RadioButton
	Friend WithEvents Prinoren410GavNumYes As System.Windows.Forms.RadioButton
	Public WithEvents txtName2 As System.Windows.Forms.TextBox
	Public WithEvents GroupBox5 As System.Windows.Forms.GroupBox
	Public WithEvents txtDefaultQty As System.Windows.Forms.TextBox
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents GroupBox11 As System.Windows.Forms.GroupBox
	Friend WithEvents PersonalYes As System.Windows.Forms.RadioButton
	Friend WithEvents PersonalNo As System.Windows.Forms.RadioButton
	Public WithEvents Label13 As System.Windows.Forms.Label
#End Region 
End Class
