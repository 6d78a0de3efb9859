<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainNew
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainNew))
        Me.tbToolBar = New System.Windows.Forms.ToolStrip
        Me.toolbar_CmdExit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.toolbar_CmdList = New System.Windows.Forms.ToolStripButton
        Me.toolbar_CmdFind = New System.Windows.Forms.ToolStripButton
        Me.toolbar_CmdBooks = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdRussit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.toolbar_CmdReaders = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.menuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.menuWindow = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMinAllWin = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMaxAllWindows = New System.Windows.Forms.ToolStripMenuItem
        Me.munwinsep2 = New System.Windows.Forms.ToolStripSeparator
        Me.menuCloseAllWindows = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.menuEditconf = New System.Windows.Forms.ToolStripMenuItem
        Me.menuEditconf1 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuGB = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuDataData = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuNewData = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuBooks = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuDataList = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuFindData = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuReaders = New System.Windows.Forms.ToolStripMenuItem
        Me.menuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.sbStatusBar = New System.Windows.Forms.StatusStrip
        Me._sbStatusBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me._sbStatusBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me._sbStatusBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.commOpen = New System.Windows.Forms.OpenFileDialog
        Me.tbToolBar.SuspendLayout()
        Me.MainMenu1.SuspendLayout()
        Me.sbStatusBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbToolBar
        '
        Me.tbToolBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolbar_CmdExit, Me.ToolStripSeparator5, Me.toolbar_CmdList, Me.toolbar_CmdFind, Me.toolbar_CmdBooks, Me.ToolStripSeparator6, Me.cmdRussit, Me.ToolStripSeparator1, Me.ToolStripButton2, Me.ToolStripButton1, Me.toolbar_CmdReaders, Me.ToolStripSeparator4})
        Me.tbToolBar.Location = New System.Drawing.Point(0, 49)
        Me.tbToolBar.Name = "tbToolBar"
        Me.tbToolBar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbToolBar.Size = New System.Drawing.Size(959, 56)
        Me.tbToolBar.TabIndex = 9
        '
        'toolbar_CmdExit
        '
        Me.toolbar_CmdExit.AutoSize = False
        Me.toolbar_CmdExit.Image = My.Resources.Resources._Exit
        Me.toolbar_CmdExit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbar_CmdExit.Name = "toolbar_CmdExit"
        Me.toolbar_CmdExit.Size = New System.Drawing.Size(61, 53)
        Me.toolbar_CmdExit.Tag = "exit"
        Me.toolbar_CmdExit.Text = "יציאה"
        Me.toolbar_CmdExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolbar_CmdExit.ToolTipText = "יציאה מהתוכנית"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 56)
        '
        'toolbar_CmdList
        '
        Me.toolbar_CmdList.AutoSize = False
        Me.toolbar_CmdList.Image = My.Resources.Resources.SqrsNew
        Me.toolbar_CmdList.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbar_CmdList.Name = "toolbar_CmdList"
        Me.toolbar_CmdList.Size = New System.Drawing.Size(72, 53)
        Me.toolbar_CmdList.Tag = "list"
        Me.toolbar_CmdList.Text = "רשימה.ס"
        Me.toolbar_CmdList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolbar_CmdList.ToolTipText = "רשימת ספרים"
        '
        'toolbar_CmdFind
        '
        Me.toolbar_CmdFind.AutoSize = False
        Me.toolbar_CmdFind.Image = CType(resources.GetObject("toolbar_CmdFind.Image"), System.Drawing.Image)
        Me.toolbar_CmdFind.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbar_CmdFind.Name = "toolbar_CmdFind"
        Me.toolbar_CmdFind.Size = New System.Drawing.Size(72, 53)
        Me.toolbar_CmdFind.Tag = "find"
        Me.toolbar_CmdFind.Text = "חיפוש.ס"
        Me.toolbar_CmdFind.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolbar_CmdFind.ToolTipText = "חיפוש"
        '
        'toolbar_CmdBooks
        '
        Me.toolbar_CmdBooks.AutoSize = False
        Me.toolbar_CmdBooks.Image = CType(resources.GetObject("toolbar_CmdBooks.Image"), System.Drawing.Image)
        Me.toolbar_CmdBooks.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbar_CmdBooks.Name = "toolbar_CmdBooks"
        Me.toolbar_CmdBooks.Size = New System.Drawing.Size(72, 53)
        Me.toolbar_CmdBooks.Tag = "books"
        Me.toolbar_CmdBooks.Text = "ספרים"
        Me.toolbar_CmdBooks.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolbar_CmdBooks.ToolTipText = "קליטה מתוכנה אחרת"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 56)
        '
        'cmdRussit
        '
        Me.cmdRussit.AutoSize = False
        Me.cmdRussit.Image = CType(resources.GetObject("cmdRussit.Image"), System.Drawing.Image)
        Me.cmdRussit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdRussit.Name = "cmdRussit"
        Me.cmdRussit.Size = New System.Drawing.Size(72, 53)
        Me.cmdRussit.Tag = "cmdRussit"
        Me.cmdRussit.Text = "רוסית"
        Me.cmdRussit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRussit.ToolTipText = "קליטה מתוכנה אחרת"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.AutoSize = False
        Me.ToolStripButton2.Image = My.Resources.Resources.SqrsNew
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(72, 53)
        Me.ToolStripButton2.Tag = "listR"
        Me.ToolStripButton2.Text = "רשימה.ק"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton2.ToolTipText = "רשימת קוראים"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(72, 53)
        Me.ToolStripButton1.Tag = "findR"
        Me.ToolStripButton1.Text = "חיפוש.ק"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1.ToolTipText = "חיפוש"
        '
        'toolbar_CmdReaders
        '
        Me.toolbar_CmdReaders.AutoSize = False
        Me.toolbar_CmdReaders.Image = CType(resources.GetObject("toolbar_CmdReaders.Image"), System.Drawing.Image)
        Me.toolbar_CmdReaders.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbar_CmdReaders.Name = "toolbar_CmdReaders"
        Me.toolbar_CmdReaders.Size = New System.Drawing.Size(72, 53)
        Me.toolbar_CmdReaders.Tag = "readers"
        Me.toolbar_CmdReaders.Text = "קוראים"
        Me.toolbar_CmdReaders.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolbar_CmdReaders.ToolTipText = "קליטה מתוכנה אחרת"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 56)
        '
        'MainMenu1
        '
        Me.MainMenu1.AllowItemReorder = True
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFile, Me.MenuDataData, Me.menuAbout})
        Me.MainMenu1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MainMenu1.ShowItemToolTips = True
        Me.MainMenu1.Size = New System.Drawing.Size(959, 23)
        Me.MainMenu1.TabIndex = 10
        '
        'menuFile
        '
        Me.menuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuWindow, Me.ToolStripSeparator3, Me.menuEditconf, Me.menuEditconf1, Me.menuGB, Me.ToolStripSeparator8, Me.MenuExit})
        Me.menuFile.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.menuFile.Name = "menuFile"
        Me.menuFile.Size = New System.Drawing.Size(46, 19)
        Me.menuFile.Text = "קובץ"
        '
        'menuWindow
        '
        Me.menuWindow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuMinAllWin, Me.menuMaxAllWindows, Me.munwinsep2, Me.menuCloseAllWindows})
        Me.menuWindow.Image = My.Resources.Resources.window
        Me.menuWindow.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.menuWindow.Name = "menuWindow"
        Me.menuWindow.Size = New System.Drawing.Size(147, 22)
        Me.menuWindow.Text = "חלון"
        '
        'menuMinAllWin
        '
        Me.menuMinAllWin.Name = "menuMinAllWin"
        Me.menuMinAllWin.Size = New System.Drawing.Size(191, 22)
        Me.menuMinAllWin.Text = "מזער את כל החלונות"
        '
        'menuMaxAllWindows
        '
        Me.menuMaxAllWindows.Name = "menuMaxAllWindows"
        Me.menuMaxAllWindows.Size = New System.Drawing.Size(191, 22)
        Me.menuMaxAllWindows.Text = "הגדל את כל החלונות"
        '
        'munwinsep2
        '
        Me.munwinsep2.Name = "munwinsep2"
        Me.munwinsep2.Size = New System.Drawing.Size(188, 6)
        '
        'menuCloseAllWindows
        '
        Me.menuCloseAllWindows.Name = "menuCloseAllWindows"
        Me.menuCloseAllWindows.Size = New System.Drawing.Size(191, 22)
        Me.menuCloseAllWindows.Text = "סגור את כל החלונות"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(144, 6)
        '
        'menuEditconf
        '
        Me.menuEditconf.Image = My.Resources.Resources.cmdPrgConf_Image
        Me.menuEditconf.Name = "menuEditconf"
        Me.menuEditconf.Size = New System.Drawing.Size(147, 22)
        Me.menuEditconf.Text = "תצורה"
        '
        'menuEditconf1
        '
        Me.menuEditconf1.Image = My.Resources.Resources.cmdPrgConf_Image
        Me.menuEditconf1.Name = "menuEditconf1"
        Me.menuEditconf1.Size = New System.Drawing.Size(147, 22)
        Me.menuEditconf1.Text = "תצורה-הסבה"
        '
        'menuGB
        '
        Me.menuGB.Image = My.Resources.Resources.copy_20_20
        Me.menuGB.Name = "menuGB"
        Me.menuGB.Size = New System.Drawing.Size(147, 22)
        Me.menuGB.Text = "גיבויי יזום"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(144, 6)
        '
        'MenuExit
        '
        Me.MenuExit.Image = My.Resources.Resources._Exit
        Me.MenuExit.Name = "MenuExit"
        Me.MenuExit.Size = New System.Drawing.Size(147, 22)
        Me.MenuExit.Text = "יציאה"
        '
        'MenuDataData
        '
        Me.MenuDataData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuNewData, Me.MenuBooks, Me.ToolStripSeparator7, Me.MenuDataList, Me.MenuFindData, Me.MenuDelete, Me.ToolStripSeparator2, Me.MenuReaders})
        Me.MenuDataData.Name = "MenuDataData"
        Me.MenuDataData.Size = New System.Drawing.Size(53, 19)
        Me.MenuDataData.Text = "נתונים"
        '
        'MenuNewData
        '
        Me.MenuNewData.Image = My.Resources.Resources._new
        Me.MenuNewData.Name = "MenuNewData"
        Me.MenuNewData.Size = New System.Drawing.Size(111, 22)
        Me.MenuNewData.Text = "חדש"
        '
        'MenuBooks
        '
        Me.MenuBooks.Image = My.Resources.Resources.file
        Me.MenuBooks.Name = "MenuBooks"
        Me.MenuBooks.Size = New System.Drawing.Size(111, 22)
        Me.MenuBooks.Text = "ספרים"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(108, 6)
        '
        'MenuDataList
        '
        Me.MenuDataList.Image = My.Resources.Resources.listSmall
        Me.MenuDataList.Name = "MenuDataList"
        Me.MenuDataList.Size = New System.Drawing.Size(111, 22)
        Me.MenuDataList.Text = "רשימה"
        '
        'MenuFindData
        '
        Me.MenuFindData.Image = My.Resources.Resources.search
        Me.MenuFindData.Name = "MenuFindData"
        Me.MenuFindData.Size = New System.Drawing.Size(111, 22)
        Me.MenuFindData.Text = "איתור"
        '
        'MenuDelete
        '
        Me.MenuDelete.Image = My.Resources.Resources.eraserSmall
        Me.MenuDelete.Name = "MenuDelete"
        Me.MenuDelete.Size = New System.Drawing.Size(111, 22)
        Me.MenuDelete.Text = "מחיקה"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(108, 6)
        '
        'MenuReaders
        '
        Me.MenuReaders.Image = CType(resources.GetObject("MenuReaders.Image"), System.Drawing.Image)
        Me.MenuReaders.Name = "MenuReaders"
        Me.MenuReaders.Size = New System.Drawing.Size(111, 22)
        Me.MenuReaders.Text = "קוראים"
        '
        'menuAbout
        '
        Me.menuAbout.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.menuAbout.Name = "menuAbout"
        Me.menuAbout.Size = New System.Drawing.Size(51, 19)
        Me.menuAbout.Text = "אודות"
        '
        'sbStatusBar
        '
        Me.sbStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._sbStatusBar_Panel1, Me._sbStatusBar_Panel2, Me._sbStatusBar_Panel3})
        Me.sbStatusBar.Location = New System.Drawing.Point(0, 531)
        Me.sbStatusBar.Name = "sbStatusBar"
        Me.sbStatusBar.Padding = New System.Windows.Forms.Padding(19, 0, 1, 0)
        Me.sbStatusBar.Size = New System.Drawing.Size(959, 27)
        Me.sbStatusBar.TabIndex = 11
        '
        '_sbStatusBar_Panel1
        '
        Me._sbStatusBar_Panel1.AutoSize = False
        Me._sbStatusBar_Panel1.BackColor = System.Drawing.SystemColors.Control
        Me._sbStatusBar_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._sbStatusBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._sbStatusBar_Panel1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._sbStatusBar_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._sbStatusBar_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._sbStatusBar_Panel1.Name = "_sbStatusBar_Panel1"
        Me._sbStatusBar_Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._sbStatusBar_Panel1.Size = New System.Drawing.Size(699, 27)
        Me._sbStatusBar_Panel1.Spring = True
        Me._sbStatusBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_sbStatusBar_Panel2
        '
        Me._sbStatusBar_Panel2.AutoSize = False
        Me._sbStatusBar_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._sbStatusBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._sbStatusBar_Panel2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._sbStatusBar_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._sbStatusBar_Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me._sbStatusBar_Panel2.Name = "_sbStatusBar_Panel2"
        Me._sbStatusBar_Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._sbStatusBar_Panel2.Size = New System.Drawing.Size(120, 27)
        Me._sbStatusBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_sbStatusBar_Panel3
        '
        Me._sbStatusBar_Panel3.AutoSize = False
        Me._sbStatusBar_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._sbStatusBar_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._sbStatusBar_Panel3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._sbStatusBar_Panel3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._sbStatusBar_Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me._sbStatusBar_Panel3.Name = "_sbStatusBar_Panel3"
        Me._sbStatusBar_Panel3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me._sbStatusBar_Panel3.Size = New System.Drawing.Size(120, 27)
        Me._sbStatusBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 23)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(959, 26)
        Me.TabControl1.TabIndex = 13
        '
        'frmMainNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(959, 558)
        Me.Controls.Add(Me.sbStatusBar)
        Me.Controls.Add(Me.tbToolBar)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MainMenu1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMainNew"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "תוית - הדפסת ברקוד"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tbToolBar.ResumeLayout(False)
        Me.tbToolBar.PerformLayout()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.sbStatusBar.ResumeLayout(False)
        Me.sbStatusBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tbToolBar As System.Windows.Forms.ToolStrip
    Public WithEvents toolbar_CmdExit As System.Windows.Forms.ToolStripButton
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents menuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menuWindow As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menuMinAllWin As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menuMaxAllWindows As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents munwinsep2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents menuCloseAllWindows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents menuEditconf As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDataData As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menuAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents sbStatusBar As System.Windows.Forms.StatusStrip
    Public WithEvents _sbStatusBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _sbStatusBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _sbStatusBar_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Public WithEvents toolbar_CmdFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuDataList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuNewData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBooks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuFindData As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents commOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents menuGB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents toolbar_CmdList As System.Windows.Forms.ToolStripButton
    Friend WithEvents menuEditconf1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents toolbar_CmdBooks As System.Windows.Forms.ToolStripButton
    Public WithEvents toolbar_CmdReaders As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuReaders As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents cmdRussit As System.Windows.Forms.ToolStripButton
End Class
