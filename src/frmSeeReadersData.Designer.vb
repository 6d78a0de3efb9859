<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeeReadersData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeeReadersData))
        Me.cmdClose = New System.Windows.Forms.Button
        Me.SugGroup = New System.Windows.Forms.GroupBox
        Me.RLN = New System.Windows.Forms.TextBox
        Me.RFN = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.RCNTRY = New System.Windows.Forms.TextBox
        Me.RWRKAD = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.RZP = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.RFAX = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.RSTR = New System.Windows.Forms.TextBox
        Me.RCT = New System.Windows.Forms.TextBox
        Me.RADR = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.RHN = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.RID = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.RPH2 = New System.Windows.Forms.TextBox
        Me.BARC = New System.Windows.Forms.TextBox
        Me.RPH = New System.Windows.Forms.TextBox
        Me.RREM = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.RGR = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.BARC1 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.commOpen = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SugGroup.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.cmdClose.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'SugGroup
        '
        Me.SugGroup.Controls.Add(Me.RLN)
        Me.SugGroup.Controls.Add(Me.RFN)
        Me.SugGroup.Controls.Add(Me.Label12)
        Me.SugGroup.Controls.Add(Me.RCNTRY)
        Me.SugGroup.Controls.Add(Me.RWRKAD)
        Me.SugGroup.Controls.Add(Me.Label17)
        Me.SugGroup.Controls.Add(Me.RZP)
        Me.SugGroup.Controls.Add(Me.Label19)
        Me.SugGroup.Controls.Add(Me.RFAX)
        Me.SugGroup.Controls.Add(Me.Label18)
        Me.SugGroup.Controls.Add(Me.RSTR)
        Me.SugGroup.Controls.Add(Me.RCT)
        Me.SugGroup.Controls.Add(Me.RADR)
        Me.SugGroup.Controls.Add(Me.Label20)
        Me.SugGroup.Controls.Add(Me.Label21)
        Me.SugGroup.Controls.Add(Me.RHN)
        Me.SugGroup.Controls.Add(Me.Label22)
        Me.SugGroup.Controls.Add(Me.Label23)
        Me.SugGroup.Controls.Add(Me.RID)
        Me.SugGroup.Controls.Add(Me.Label24)
        Me.SugGroup.Controls.Add(Me.Label25)
        Me.SugGroup.Controls.Add(Me.RPH2)
        Me.SugGroup.Controls.Add(Me.BARC)
        Me.SugGroup.Controls.Add(Me.RPH)
        Me.SugGroup.Controls.Add(Me.RREM)
        Me.SugGroup.Controls.Add(Me.Label26)
        Me.SugGroup.Controls.Add(Me.Label27)
        Me.SugGroup.Controls.Add(Me.RGR)
        Me.SugGroup.Controls.Add(Me.Label28)
        Me.SugGroup.Controls.Add(Me.BARC1)
        Me.SugGroup.Controls.Add(Me.Label29)
        Me.SugGroup.Controls.Add(Me.Label30)
        Me.SugGroup.Controls.Add(Me.Label31)
        Me.SugGroup.Controls.Add(Me.Label32)
        Me.SugGroup.Location = New System.Drawing.Point(13, 45)
        Me.SugGroup.Name = "SugGroup"
        Me.SugGroup.Size = New System.Drawing.Size(913, 477)
        Me.SugGroup.TabIndex = 7
        Me.SugGroup.TabStop = False
        '
        'RLN
        '
        Me.RLN.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RLN.Location = New System.Drawing.Point(52, 79)
        Me.RLN.MaxLength = 30
        Me.RLN.Name = "RLN"
        Me.RLN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RLN.Size = New System.Drawing.Size(751, 26)
        Me.RLN.TabIndex = 216
        '
        'RFN
        '
        Me.RFN.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RFN.Location = New System.Drawing.Point(52, 47)
        Me.RFN.MaxLength = 30
        Me.RFN.Name = "RFN"
        Me.RFN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RFN.Size = New System.Drawing.Size(751, 26)
        Me.RFN.TabIndex = 215
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(803, 404)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 23)
        Me.Label12.TabIndex = 214
        Me.Label12.Text = "ארץ"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RCNTRY
        '
        Me.RCNTRY.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RCNTRY.Location = New System.Drawing.Point(468, 403)
        Me.RCNTRY.MaxLength = 30
        Me.RCNTRY.Name = "RCNTRY"
        Me.RCNTRY.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RCNTRY.Size = New System.Drawing.Size(337, 26)
        Me.RCNTRY.TabIndex = 209
        '
        'RWRKAD
        '
        Me.RWRKAD.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RWRKAD.Location = New System.Drawing.Point(54, 437)
        Me.RWRKAD.MaxLength = 250
        Me.RWRKAD.Name = "RWRKAD"
        Me.RWRKAD.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RWRKAD.Size = New System.Drawing.Size(751, 26)
        Me.RWRKAD.TabIndex = 211
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(803, 437)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 23)
        Me.Label17.TabIndex = 213
        Me.Label17.Text = "הערות"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RZP
        '
        Me.RZP.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RZP.Location = New System.Drawing.Point(54, 404)
        Me.RZP.MaxLength = 30
        Me.RZP.Name = "RZP"
        Me.RZP.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RZP.Size = New System.Drawing.Size(353, 26)
        Me.RZP.TabIndex = 210
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(413, 404)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 23)
        Me.Label19.TabIndex = 212
        Me.Label19.Text = "מיקוד"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RFAX
        '
        Me.RFAX.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RFAX.Location = New System.Drawing.Point(54, 306)
        Me.RFAX.MaxLength = 30
        Me.RFAX.Name = "RFAX"
        Me.RFAX.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RFAX.Size = New System.Drawing.Size(751, 26)
        Me.RFAX.TabIndex = 189
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(803, 339)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 23)
        Me.Label18.TabIndex = 207
        Me.Label18.Text = "רחוב"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RSTR
        '
        Me.RSTR.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RSTR.Location = New System.Drawing.Point(468, 338)
        Me.RSTR.MaxLength = 30
        Me.RSTR.Name = "RSTR"
        Me.RSTR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RSTR.Size = New System.Drawing.Size(337, 26)
        Me.RSTR.TabIndex = 190
        '
        'RCT
        '
        Me.RCT.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RCT.Location = New System.Drawing.Point(54, 372)
        Me.RCT.MaxLength = 30
        Me.RCT.Name = "RCT"
        Me.RCT.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RCT.Size = New System.Drawing.Size(353, 26)
        Me.RCT.TabIndex = 193
        '
        'RADR
        '
        Me.RADR.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RADR.Location = New System.Drawing.Point(468, 371)
        Me.RADR.MaxLength = 61
        Me.RADR.Name = "RADR"
        Me.RADR.ReadOnly = True
        Me.RADR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RADR.Size = New System.Drawing.Size(337, 26)
        Me.RADR.TabIndex = 192
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(803, 309)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 23)
        Me.Label20.TabIndex = 208
        Me.Label20.Text = "פקס"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(358, 373)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(104, 23)
        Me.Label21.TabIndex = 206
        Me.Label21.Text = "יישוב"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RHN
        '
        Me.RHN.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RHN.Location = New System.Drawing.Point(54, 339)
        Me.RHN.MaxLength = 30
        Me.RHN.Name = "RHN"
        Me.RHN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RHN.Size = New System.Drawing.Size(353, 26)
        Me.RHN.TabIndex = 191
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(803, 372)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(104, 23)
        Me.Label22.TabIndex = 205
        Me.Label22.Text = "כתובת"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(413, 339)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 23)
        Me.Label23.TabIndex = 204
        Me.Label23.Text = "מספר"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RID
        '
        Me.RID.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RID.Location = New System.Drawing.Point(54, 143)
        Me.RID.MaxLength = 30
        Me.RID.Name = "RID"
        Me.RID.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RID.Size = New System.Drawing.Size(751, 26)
        Me.RID.TabIndex = 184
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(803, 176)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(104, 23)
        Me.Label24.TabIndex = 202
        Me.Label24.Text = "שם מלא1"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(803, 80)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 23)
        Me.Label25.TabIndex = 196
        Me.Label25.Text = "שם משפחה"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RPH2
        '
        Me.RPH2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RPH2.Location = New System.Drawing.Point(54, 271)
        Me.RPH2.MaxLength = 30
        Me.RPH2.Name = "RPH2"
        Me.RPH2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RPH2.Size = New System.Drawing.Size(353, 26)
        Me.RPH2.TabIndex = 188
        '
        'BARC
        '
        Me.BARC.AcceptsReturn = True
        Me.BARC.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BARC.Location = New System.Drawing.Point(54, 175)
        Me.BARC.MaxLength = 61
        Me.BARC.Name = "BARC"
        Me.BARC.ReadOnly = True
        Me.BARC.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BARC.Size = New System.Drawing.Size(751, 26)
        Me.BARC.TabIndex = 185
        '
        'RPH
        '
        Me.RPH.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RPH.Location = New System.Drawing.Point(468, 274)
        Me.RPH.MaxLength = 30
        Me.RPH.Name = "RPH"
        Me.RPH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RPH.Size = New System.Drawing.Size(337, 26)
        Me.RPH.TabIndex = 187
        '
        'RREM
        '
        Me.RREM.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RREM.Location = New System.Drawing.Point(54, 239)
        Me.RREM.MaxLength = 30
        Me.RREM.Name = "RREM"
        Me.RREM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RREM.Size = New System.Drawing.Size(751, 26)
        Me.RREM.TabIndex = 186
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(803, 146)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 23)
        Me.Label26.TabIndex = 203
        Me.Label26.Text = "RID"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(358, 273)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(104, 23)
        Me.Label27.TabIndex = 201
        Me.Label27.Text = "טלפון2"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RGR
        '
        Me.RGR.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RGR.Location = New System.Drawing.Point(54, 112)
        Me.RGR.MaxLength = 30
        Me.RGR.Name = "RGR"
        Me.RGR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RGR.Size = New System.Drawing.Size(751, 26)
        Me.RGR.TabIndex = 183
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(803, 275)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(104, 23)
        Me.Label28.TabIndex = 200
        Me.Label28.Text = "טלפון"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BARC1
        '
        Me.BARC1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BARC1.Location = New System.Drawing.Point(54, 207)
        Me.BARC1.MaxLength = 61
        Me.BARC1.Name = "BARC1"
        Me.BARC1.ReadOnly = True
        Me.BARC1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BARC1.Size = New System.Drawing.Size(751, 26)
        Me.BARC1.TabIndex = 194
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(803, 240)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(104, 23)
        Me.Label29.TabIndex = 199
        Me.Label29.Text = "RREM"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(803, 208)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(104, 23)
        Me.Label30.TabIndex = 197
        Me.Label30.Text = "שם מלא2"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(803, 50)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 23)
        Me.Label31.TabIndex = 195
        Me.Label31.Text = "שם פרטי"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(803, 113)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(104, 23)
        Me.Label32.TabIndex = 198
        Me.Label32.Text = "RGR"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'commOpen
        '
        '
        'cmdUpdate
        '
        Me.cmdUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUpdate.Image = CType(resources.GetObject("cmdUpdate.Image"), System.Drawing.Image)
        Me.cmdUpdate.Location = New System.Drawing.Point(65, 9)
        Me.cmdUpdate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(44, 39)
        Me.cmdUpdate.TabIndex = 13
        Me.cmdUpdate.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.cmdUpdate, "עדכון נתונים")
        Me.cmdUpdate.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(117, 9)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(44, 39)
        Me.cmdPrint.TabIndex = 44
        Me.cmdPrint.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.cmdPrint, "הדפסה")
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(592, 16)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(286, 26)
        Me.Label1.TabIndex = 183
        Me.Label1.Text = "עיון ברשומה-קוראים"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(886, 9)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 39)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 184
        Me.PictureBox1.TabStop = False
        '
        'frmSeeReadersData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(959, 528)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.SugGroup)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "frmSeeReadersData"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "עיון ברשומה"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SugGroup.ResumeLayout(False)
        Me.SugGroup.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents SugGroup As System.Windows.Forms.GroupBox
    Public WithEvents commOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents RLN As System.Windows.Forms.TextBox
    Friend WithEvents RFN As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents RCNTRY As System.Windows.Forms.TextBox
    Friend WithEvents RWRKAD As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents RZP As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents RFAX As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents RSTR As System.Windows.Forms.TextBox
    Friend WithEvents RCT As System.Windows.Forms.TextBox
    Friend WithEvents RADR As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents RHN As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents RID As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents RPH2 As System.Windows.Forms.TextBox
    Friend WithEvents BARC As System.Windows.Forms.TextBox
    Friend WithEvents RPH As System.Windows.Forms.TextBox
    Friend WithEvents RREM As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents RGR As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents BARC1 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
