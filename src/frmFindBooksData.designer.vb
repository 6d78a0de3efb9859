<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFindBooksData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFindBooksData))
        Me.SerialNum = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SugGroup = New System.Windows.Forms.GroupBox
        Me.toline = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.fromline = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Author = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdOk = New System.Windows.Forms.Button
        Me.title = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.commOpen = New System.Windows.Forms.OpenFileDialog
        Me.cmdClose = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SugGroup.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SerialNum
        '
        Me.SerialNum.Location = New System.Drawing.Point(196, 19)
        Me.SerialNum.MaxLength = 15
        Me.SerialNum.Name = "SerialNum"
        Me.SerialNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SerialNum.Size = New System.Drawing.Size(116, 26)
        Me.SerialNum.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(99, 16)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(325, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "חתך-ספרים"
        '
        'SugGroup
        '
        Me.SugGroup.Controls.Add(Me.toline)
        Me.SugGroup.Controls.Add(Me.Label5)
        Me.SugGroup.Controls.Add(Me.fromline)
        Me.SugGroup.Controls.Add(Me.Label4)
        Me.SugGroup.Controls.Add(Me.Author)
        Me.SugGroup.Controls.Add(Me.Label2)
        Me.SugGroup.Controls.Add(Me.cmdOk)
        Me.SugGroup.Controls.Add(Me.SerialNum)
        Me.SugGroup.Controls.Add(Me.title)
        Me.SugGroup.Controls.Add(Me.Label3)
        Me.SugGroup.Controls.Add(Me.Label6)
        Me.SugGroup.Location = New System.Drawing.Point(13, 55)
        Me.SugGroup.Name = "SugGroup"
        Me.SugGroup.Size = New System.Drawing.Size(459, 339)
        Me.SugGroup.TabIndex = 7
        Me.SugGroup.TabStop = False
        '
        'toline
        '
        Me.toline.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.toline.Location = New System.Drawing.Point(18, 157)
        Me.toline.MaxLength = 9
        Me.toline.Name = "toline"
        Me.toline.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.toline.Size = New System.Drawing.Size(140, 26)
        Me.toline.TabIndex = 54
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(104, 157)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 23)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "עד שורה"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fromline
        '
        Me.fromline.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.fromline.Location = New System.Drawing.Point(240, 157)
        Me.fromline.MaxLength = 9
        Me.fromline.Name = "fromline"
        Me.fromline.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.fromline.Size = New System.Drawing.Size(140, 26)
        Me.fromline.TabIndex = 52
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(316, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 23)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "משורה"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Author
        '
        Me.Author.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Author.Location = New System.Drawing.Point(18, 110)
        Me.Author.MaxLength = 9
        Me.Author.Name = "Author"
        Me.Author.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Author.Size = New System.Drawing.Size(294, 26)
        Me.Author.TabIndex = 50
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(315, 111)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 23)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "מחבר מכיל"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOk.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdOk.Image = CType(resources.GetObject("cmdOk.Image"), System.Drawing.Image)
        Me.cmdOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdOk.Location = New System.Drawing.Point(18, 293)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(87, 31)
        Me.cmdOk.TabIndex = 48
        Me.cmdOk.Text = "  חיפוש  "
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'title
        '
        Me.title.Location = New System.Drawing.Point(18, 63)
        Me.title.MaxLength = 100
        Me.title.Name = "title"
        Me.title.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.title.Size = New System.Drawing.Size(294, 26)
        Me.title.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(297, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(142, 23)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "מספר סידורי שווה"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(315, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(124, 23)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "כותרת מכיל"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.cmdClose.Text = vbCrLf
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(432, 9)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 39)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'frmFindBooksData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(484, 415)
        Me.Controls.Add(Me.SugGroup)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "frmFindBooksData"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "חתך"
        Me.SugGroup.ResumeLayout(False)
        Me.SugGroup.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SerialNum As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents SugGroup As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents title As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents commOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents Author As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents toline As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents fromline As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
