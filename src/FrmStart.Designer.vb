Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmStart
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
	Public WithEvents CmdCancel As System.Windows.Forms.Button
	Public WithEvents Cmd30days As System.Windows.Forms.Button
	Public WithEvents lstWindows As System.Windows.Forms.ListBox
	Public WithEvents CmdAllways As System.Windows.Forms.Button
	Public WithEvents lblText As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStart))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CmdCancel = New System.Windows.Forms.Button
		Me.Cmd30days = New System.Windows.Forms.Button
		Me.lstWindows = New System.Windows.Forms.ListBox
		Me.CmdAllways = New System.Windows.Forms.Button
		Me.lblText = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Image1 = New System.Windows.Forms.PictureBox
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.CmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.CmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.CmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdCancel.Location = New System.Drawing.Point(216, 224)
		Me.CmdCancel.Name = "CmdCancel"
		Me.CmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.CmdCancel.Size = New System.Drawing.Size(97, 27)
		Me.CmdCancel.TabIndex = 3
		Me.CmdCancel.Text = "יציאה"
		Me.CmdCancel.UseVisualStyleBackColor = False
		Me.Cmd30days.BackColor = System.Drawing.SystemColors.Control
		Me.Cmd30days.Cursor = System.Windows.Forms.Cursors.Default
		Me.Cmd30days.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Cmd30days.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Cmd30days.Location = New System.Drawing.Point(274, 184)
		Me.Cmd30days.Name = "Cmd30days"
		Me.Cmd30days.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Cmd30days.Size = New System.Drawing.Size(122, 25)
		Me.Cmd30days.TabIndex = 2
		Me.Cmd30days.Text = "התקנת הדגמה"
		Me.Cmd30days.UseVisualStyleBackColor = False
		Me.lstWindows.BackColor = System.Drawing.SystemColors.Window
		Me.lstWindows.Cursor = System.Windows.Forms.Cursors.Default
		Me.lstWindows.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lstWindows.Location = New System.Drawing.Point(224, 392)
		Me.lstWindows.Name = "lstWindows"
		Me.lstWindows.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lstWindows.Size = New System.Drawing.Size(249, 82)
		Me.lstWindows.TabIndex = 1
		Me.lstWindows.Visible = False
		Me.CmdAllways.BackColor = System.Drawing.SystemColors.Control
		Me.CmdAllways.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdAllways.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.CmdAllways.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdAllways.Location = New System.Drawing.Point(146, 184)
		Me.CmdAllways.Name = "CmdAllways"
		Me.CmdAllways.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.CmdAllways.Size = New System.Drawing.Size(111, 25)
		Me.CmdAllways.TabIndex = 0
		Me.CmdAllways.Text = "התקנה מלאה"
		Me.CmdAllways.UseVisualStyleBackColor = False
		Me.lblText.BackColor = System.Drawing.Color.Transparent
		Me.lblText.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblText.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.lblText.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblText.Location = New System.Drawing.Point(152, 32)
		Me.lblText.Name = "lblText"
		Me.lblText.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.lblText.Size = New System.Drawing.Size(249, 33)
		Me.lblText.TabIndex = 5
		Me.lblText.Text = "תוית - התקנה"
		Me.lblText.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(152, 88)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label1.Size = New System.Drawing.Size(241, 73)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "לשם קבלת סיסמא לביצוע ההתקנה יש לפנות לחברת selrotia בטלפונים: 03-5550100 , 08-5550101"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.Location = New System.Drawing.Point(8, 8)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(132, 250)
		Me.Image1.TabIndex = 6
		Me.Image1.TabStop = False
		Me.AcceptButton = Me.Cmd30days
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(233, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(407, 266)
		Me.ControlBox = False
		Me.Controls.Add(Me.CmdCancel)
		Me.Controls.Add(Me.Cmd30days)
		Me.Controls.Add(Me.lstWindows)
		Me.Controls.Add(Me.CmdAllways)
		Me.Controls.Add(Me.lblText)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Image1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmStart"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "תוית"
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
