<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmChosseRDP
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
	Public WithEvents lstJobs As System.Windows.Forms.ListBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChosseRDP))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.lstJobs = New System.Windows.Forms.ListBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.cmdPersonal = New System.Windows.Forms.Button
		Me.Qty = New System.Windows.Forms.TextBox
		Me.Label16 = New System.Windows.Forms.Label
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.cmdMinus = New System.Windows.Forms.Button
		Me.cmdPlus = New System.Windows.Forms.Button
		Me.BlankQty = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'lstJobs
		'
		Me.lstJobs.BackColor = System.Drawing.Color.White
		Me.lstJobs.Cursor = System.Windows.Forms.Cursors.Default
		Me.lstJobs.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.lstJobs.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lstJobs.ItemHeight = 18
		Me.lstJobs.Location = New System.Drawing.Point(12, 102)
		Me.lstJobs.Name = "lstJobs"
		Me.lstJobs.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.lstJobs.Size = New System.Drawing.Size(388, 328)
		Me.lstJobs.TabIndex = 1
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label1.Location = New System.Drawing.Point(119, 9)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label1.Size = New System.Drawing.Size(281, 33)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "בחירת תבנית הדפסה"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cmdPersonal
		'
		Me.cmdPersonal.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPersonal.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPersonal.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.cmdPersonal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPersonal.Location = New System.Drawing.Point(12, 13)
		Me.cmdPersonal.Name = "cmdPersonal"
		Me.cmdPersonal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.cmdPersonal.Size = New System.Drawing.Size(123, 31)
		Me.cmdPersonal.TabIndex = 36
		Me.cmdPersonal.Text = "התאמה אישית"
		Me.cmdPersonal.UseVisualStyleBackColor = False
		'
		'Qty
		'
		Me.Qty.BackColor = System.Drawing.Color.White
		Me.Qty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Qty.Location = New System.Drawing.Point(236, 64)
		Me.Qty.MaxLength = 3
		Me.Qty.Name = "Qty"
		Me.Qty.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Qty.Size = New System.Drawing.Size(60, 26)
		Me.Qty.TabIndex = 0
		Me.Qty.Text = "1"
		'
		'Label16
		'
		Me.Label16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label16.Location = New System.Drawing.Point(296, 65)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(104, 23)
		Me.Label16.TabIndex = 130
		Me.Label16.Text = "כמות להדפסה"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Panel1.Controls.Add(Me.cmdMinus)
		Me.Panel1.Controls.Add(Me.cmdPlus)
		Me.Panel1.Controls.Add(Me.BlankQty)
		Me.Panel1.Controls.Add(Me.Label2)
		Me.Panel1.Location = New System.Drawing.Point(13, 57)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(217, 33)
		Me.Panel1.TabIndex = 131
		'
		'cmdMinus
		'
		Me.cmdMinus.BackColor = System.Drawing.SystemColors.Control
		Me.cmdMinus.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdMinus.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.cmdMinus.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdMinus.Location = New System.Drawing.Point(3, 5)
		Me.cmdMinus.Name = "cmdMinus"
		Me.cmdMinus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.cmdMinus.Size = New System.Drawing.Size(32, 25)
		Me.cmdMinus.TabIndex = 134
		Me.cmdMinus.Text = "-"
		Me.cmdMinus.UseVisualStyleBackColor = False
		'
		'cmdPlus
		'
		Me.cmdPlus.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlus.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPlus.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.cmdPlus.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlus.Location = New System.Drawing.Point(79, 5)
		Me.cmdPlus.Name = "cmdPlus"
		Me.cmdPlus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.cmdPlus.Size = New System.Drawing.Size(32, 25)
		Me.cmdPlus.TabIndex = 133
		Me.cmdPlus.Text = "+"
		Me.cmdPlus.UseVisualStyleBackColor = False
		'
		'BlankQty
		'
		Me.BlankQty.BackColor = System.Drawing.Color.White
		Me.BlankQty.Enabled = False
		Me.BlankQty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.BlankQty.Location = New System.Drawing.Point(40, 4)
		Me.BlankQty.MaxLength = 3
		Me.BlankQty.Name = "BlankQty"
		Me.BlankQty.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.BlankQty.Size = New System.Drawing.Size(33, 26)
		Me.BlankQty.TabIndex = 132
		Me.BlankQty.Text = "0"
		Me.BlankQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label2.Location = New System.Drawing.Point(110, 7)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(104, 23)
		Me.Label2.TabIndex = 131
		Me.Label2.Text = "מדבקות ריקות"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmChosseRDP
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromARGB(CType(CType(184, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(233, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(412, 449)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.Qty)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.cmdPersonal)
		Me.Controls.Add(Me.lstJobs)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmChosseRDP"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "תבניות הדפסה"
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Public WithEvents cmdPersonal As System.Windows.Forms.Button
    Friend WithEvents Qty As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents cmdMinus As System.Windows.Forms.Button
    Public WithEvents cmdPlus As System.Windows.Forms.Button
    Friend WithEvents BlankQty As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
#End Region 
End Class
