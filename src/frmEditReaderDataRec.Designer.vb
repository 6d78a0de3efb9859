<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditReaderDataRec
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditReaderDataRec))
        Me.Label1 = New System.Windows.Forms.Label
        Me.SugGroup = New System.Windows.Forms.GroupBox
        Me.commOpen = New System.Windows.Forms.OpenFileDialog
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.RZP = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.RFAX = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.RCT = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.RHN = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.RID = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.RPH2 = New System.Windows.Forms.TextBox
        Me.BARC = New System.Windows.Forms.TextBox
        Me.RPH = New System.Windows.Forms.TextBox
        Me.RREM = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.RGR = New System.Windows.Forms.TextBox
        Me.RLN = New System.Windows.Forms.TextBox
        Me.RFN = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.BARC1 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.RCNTRY = New System.Windows.Forms.TextBox
        Me.RWRKAD = New System.Windows.Forms.TextBox
        Me.RSTR = New System.Windows.Forms.TextBox
        Me.RADR = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.SugGroup.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(408, 16)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(277, 26)
        Me.Label1.TabIndex = 160
        Me.Label1.Text = "עדכון-קוראים"
        '
        'SugGroup
        '
        Me.SugGroup.Controls.Add(Me.RCNTRY)
        Me.SugGroup.Controls.Add(Me.RWRKAD)
        Me.SugGroup.Controls.Add(Me.RSTR)
        Me.SugGroup.Controls.Add(Me.RADR)
        Me.SugGroup.Controls.Add(Me.TextBox2)
        Me.SugGroup.Controls.Add(Me.Label12)
        Me.SugGroup.Controls.Add(Me.Label17)
        Me.SugGroup.Controls.Add(Me.RZP)
        Me.SugGroup.Controls.Add(Me.Label19)
        Me.SugGroup.Controls.Add(Me.RFAX)
        Me.SugGroup.Controls.Add(Me.Label2)
        Me.SugGroup.Controls.Add(Me.RCT)
        Me.SugGroup.Controls.Add(Me.Label8)
        Me.SugGroup.Controls.Add(Me.Label13)
        Me.SugGroup.Controls.Add(Me.RHN)
        Me.SugGroup.Controls.Add(Me.Label15)
        Me.SugGroup.Controls.Add(Me.Label16)
        Me.SugGroup.Controls.Add(Me.RID)
        Me.SugGroup.Controls.Add(Me.Label7)
        Me.SugGroup.Controls.Add(Me.Label5)
        Me.SugGroup.Controls.Add(Me.RPH2)
        Me.SugGroup.Controls.Add(Me.BARC)
        Me.SugGroup.Controls.Add(Me.RPH)
        Me.SugGroup.Controls.Add(Me.RREM)
        Me.SugGroup.Controls.Add(Me.Label4)
        Me.SugGroup.Controls.Add(Me.Label14)
        Me.SugGroup.Controls.Add(Me.RGR)
        Me.SugGroup.Controls.Add(Me.RLN)
        Me.SugGroup.Controls.Add(Me.RFN)
        Me.SugGroup.Controls.Add(Me.Label11)
        Me.SugGroup.Controls.Add(Me.BARC1)
        Me.SugGroup.Controls.Add(Me.Label10)
        Me.SugGroup.Controls.Add(Me.Label9)
        Me.SugGroup.Controls.Add(Me.Label3)
        Me.SugGroup.Controls.Add(Me.Label6)
        Me.SugGroup.Controls.Add(Me.cmdCancel)
        Me.SugGroup.Controls.Add(Me.cmdOk)
        Me.SugGroup.Location = New System.Drawing.Point(13, 45)
        Me.SugGroup.Name = "SugGroup"
        Me.SugGroup.Size = New System.Drawing.Size(727, 519)
        Me.SugGroup.TabIndex = 7
        Me.SugGroup.TabStop = False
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
        Me.cmdClose.Text = ControlChars.CrLf
        Me.cmdClose.UseVisualStyleBackColor = False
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
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(613, 382)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 23)
        Me.Label12.TabIndex = 140
        Me.Label12.Text = "ארץ"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(609, 415)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 23)
        Me.Label17.TabIndex = 139
        Me.Label17.Text = "הערות"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RZP
        '
        Me.RZP.BackColor = System.Drawing.Color.White
        Me.RZP.Location = New System.Drawing.Point(6, 382)
        Me.RZP.MaxLength = 30
        Me.RZP.Name = "RZP"
        Me.RZP.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RZP.Size = New System.Drawing.Size(202, 26)
        Me.RZP.TabIndex = 137
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(214, 382)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 23)
        Me.Label19.TabIndex = 138
        Me.Label19.Text = "מיקוד"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RFAX
        '
        Me.RFAX.BackColor = System.Drawing.Color.White
        Me.RFAX.Location = New System.Drawing.Point(6, 284)
        Me.RFAX.MaxLength = 30
        Me.RFAX.Name = "RFAX"
        Me.RFAX.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RFAX.Size = New System.Drawing.Size(600, 26)
        Me.RFAX.TabIndex = 119
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(613, 317)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 135
        Me.Label2.Text = "רחוב"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RCT
        '
        Me.RCT.BackColor = System.Drawing.Color.White
        Me.RCT.Location = New System.Drawing.Point(6, 350)
        Me.RCT.MaxLength = 30
        Me.RCT.Name = "RCT"
        Me.RCT.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RCT.Size = New System.Drawing.Size(202, 26)
        Me.RCT.TabIndex = 121
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(613, 287)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 23)
        Me.Label8.TabIndex = 136
        Me.Label8.Text = "פקס"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(159, 351)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 23)
        Me.Label13.TabIndex = 134
        Me.Label13.Text = "יישוב"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RHN
        '
        Me.RHN.BackColor = System.Drawing.Color.White
        Me.RHN.Location = New System.Drawing.Point(6, 317)
        Me.RHN.MaxLength = 30
        Me.RHN.Name = "RHN"
        Me.RHN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RHN.Size = New System.Drawing.Size(202, 26)
        Me.RHN.TabIndex = 120
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(613, 350)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 23)
        Me.Label15.TabIndex = 133
        Me.Label15.Text = "כתובת"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(214, 317)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 23)
        Me.Label16.TabIndex = 132
        Me.Label16.Text = "מספר"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RID
        '
        Me.RID.BackColor = System.Drawing.Color.White
        Me.RID.Location = New System.Drawing.Point(6, 121)
        Me.RID.MaxLength = 30
        Me.RID.Name = "RID"
        Me.RID.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RID.Size = New System.Drawing.Size(600, 26)
        Me.RID.TabIndex = 114
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(613, 154)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 23)
        Me.Label7.TabIndex = 130
        Me.Label7.Text = "שם מלא1"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(613, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 23)
        Me.Label5.TabIndex = 124
        Me.Label5.Text = "שם משפחה"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RPH2
        '
        Me.RPH2.BackColor = System.Drawing.Color.White
        Me.RPH2.Location = New System.Drawing.Point(6, 249)
        Me.RPH2.MaxLength = 30
        Me.RPH2.Name = "RPH2"
        Me.RPH2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RPH2.Size = New System.Drawing.Size(202, 26)
        Me.RPH2.TabIndex = 118
        '
        'BARC
        '
        Me.BARC.AcceptsReturn = True
        Me.BARC.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BARC.Location = New System.Drawing.Point(6, 153)
        Me.BARC.MaxLength = 61
        Me.BARC.Name = "BARC"
        Me.BARC.ReadOnly = True
        Me.BARC.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BARC.Size = New System.Drawing.Size(600, 26)
        Me.BARC.TabIndex = 115
        '
        'RPH
        '
        Me.RPH.BackColor = System.Drawing.Color.White
        Me.RPH.Location = New System.Drawing.Point(269, 252)
        Me.RPH.MaxLength = 30
        Me.RPH.Name = "RPH"
        Me.RPH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RPH.Size = New System.Drawing.Size(337, 26)
        Me.RPH.TabIndex = 117
        '
        'RREM
        '
        Me.RREM.BackColor = System.Drawing.Color.White
        Me.RREM.Location = New System.Drawing.Point(6, 217)
        Me.RREM.MaxLength = 30
        Me.RREM.Name = "RREM"
        Me.RREM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RREM.Size = New System.Drawing.Size(600, 26)
        Me.RREM.TabIndex = 116
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(613, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.TabIndex = 131
        Me.Label4.Text = "RID"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(159, 251)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 23)
        Me.Label14.TabIndex = 129
        Me.Label14.Text = "טלפון2"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RGR
        '
        Me.RGR.BackColor = System.Drawing.Color.White
        Me.RGR.Location = New System.Drawing.Point(6, 90)
        Me.RGR.MaxLength = 30
        Me.RGR.Name = "RGR"
        Me.RGR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RGR.Size = New System.Drawing.Size(600, 26)
        Me.RGR.TabIndex = 113
        '
        'RLN
        '
        Me.RLN.BackColor = System.Drawing.Color.White
        Me.RLN.Location = New System.Drawing.Point(6, 57)
        Me.RLN.MaxLength = 30
        Me.RLN.Name = "RLN"
        Me.RLN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RLN.Size = New System.Drawing.Size(600, 26)
        Me.RLN.TabIndex = 112
        '
        'RFN
        '
        Me.RFN.BackColor = System.Drawing.Color.White
        Me.RFN.Location = New System.Drawing.Point(6, 25)
        Me.RFN.MaxLength = 30
        Me.RFN.Name = "RFN"
        Me.RFN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RFN.Size = New System.Drawing.Size(600, 26)
        Me.RFN.TabIndex = 111
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(613, 253)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 23)
        Me.Label11.TabIndex = 128
        Me.Label11.Text = "טלפון"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BARC1
        '
        Me.BARC1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BARC1.Location = New System.Drawing.Point(6, 185)
        Me.BARC1.MaxLength = 61
        Me.BARC1.Name = "BARC1"
        Me.BARC1.ReadOnly = True
        Me.BARC1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BARC1.Size = New System.Drawing.Size(600, 26)
        Me.BARC1.TabIndex = 122
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(613, 218)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 23)
        Me.Label10.TabIndex = 127
        Me.Label10.Text = "RREM"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(613, 186)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 23)
        Me.Label9.TabIndex = 125
        Me.Label9.Text = "שם מלא2"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(613, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 23)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = "שם פרטי"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(613, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 23)
        Me.Label6.TabIndex = 126
        Me.Label6.Text = "RGR"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RCNTRY
        '
        Me.RCNTRY.BackColor = System.Drawing.Color.White
        Me.RCNTRY.Location = New System.Drawing.Point(269, 381)
        Me.RCNTRY.MaxLength = 30
        Me.RCNTRY.Name = "RCNTRY"
        Me.RCNTRY.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RCNTRY.Size = New System.Drawing.Size(337, 26)
        Me.RCNTRY.TabIndex = 145
        '
        'RWRKAD
        '
        Me.RWRKAD.BackColor = System.Drawing.Color.White
        Me.RWRKAD.Location = New System.Drawing.Point(6, 415)
        Me.RWRKAD.MaxLength = 250
        Me.RWRKAD.Name = "RWRKAD"
        Me.RWRKAD.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RWRKAD.Size = New System.Drawing.Size(600, 26)
        Me.RWRKAD.TabIndex = 146
        '
        'RSTR
        '
        Me.RSTR.BackColor = System.Drawing.Color.White
        Me.RSTR.Location = New System.Drawing.Point(269, 316)
        Me.RSTR.MaxLength = 30
        Me.RSTR.Name = "RSTR"
        Me.RSTR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RSTR.Size = New System.Drawing.Size(337, 26)
        Me.RSTR.TabIndex = 143
        '
        'RADR
        '
        Me.RADR.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RADR.Location = New System.Drawing.Point(269, 349)
        Me.RADR.MaxLength = 61
        Me.RADR.Name = "RADR"
        Me.RADR.ReadOnly = True
        Me.RADR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RADR.Size = New System.Drawing.Size(337, 26)
        Me.RADR.TabIndex = 144
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(269, 252)
        Me.TextBox2.MaxLength = 30
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBox2.Size = New System.Drawing.Size(337, 26)
        Me.TextBox2.TabIndex = 141
        Me.TextBox2.Visible = False
        '
        'frmEditReaderDataRec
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
        Me.Name = "frmEditReaderDataRec"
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
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents RZP As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents RFAX As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RCT As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RHN As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents RID As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RPH2 As System.Windows.Forms.TextBox
    Friend WithEvents BARC As System.Windows.Forms.TextBox
    Friend WithEvents RPH As System.Windows.Forms.TextBox
    Friend WithEvents RREM As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RGR As System.Windows.Forms.TextBox
    Friend WithEvents RLN As System.Windows.Forms.TextBox
    Friend WithEvents RFN As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BARC1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RCNTRY As System.Windows.Forms.TextBox
    Friend WithEvents RWRKAD As System.Windows.Forms.TextBox
    Friend WithEvents RSTR As System.Windows.Forms.TextBox
    Friend WithEvents RADR As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox

End Class
