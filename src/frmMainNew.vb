' The main MDI window of the program. Its menu and toolbar handlers first check that the
' configured database file exists. Where a flow imports, it picks a barcode file and calls a
' reader routine chosen by the global MangProg value. The result then opens in a data-list child
' form, each paired with a new tab page on MainForm.TabControl1, and choosing a tab activates the
' child at the same index. State is shared through globals: y_n is cleared before a dialog and
' read after it to get the user's answer, getdet(0) holds the search condition, and commOpen is
' the reused file picker.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports OnBarcode.Barcode

Public Class frmMainNew

    ''' <summary>
    ''' Walks the MDI children and activates the one whose index equals the selected tab's index.
    ''' Any exception is ignored, so a tab with no matching child does nothing.
    ''' </summary>
    Public Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Try
            Dim i As Integer
            ' With no tab pages SelectedIndex is -1, so the method leaves before touching the
            ' children.
            If TabControl1.TabPages.Count <= 0 Then Exit Sub
            ' This assumes that tab i belongs to MDI child i. Tabs and child forms must be created
            ' in the same order for the selected tab to activate the matching window.
            For i = 0 To Me.MdiChildren.Length - 1
                If i = TabControl1.SelectedIndex Then
                    Me.MdiChildren(i).Activate()
                    Exit For
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes every open form except those named "frmbg" and "frmMain". Application.OpenForms is
    ''' walked backwards because closing a form removes it from the collection, and a forward loop
    ''' would then skip the entry after each closed form. The loop stops at index 1, so the form at
    ''' index 0 is never visited. Errors are ignored.
    ''' </summary>
    Public Sub menuCloseAllWindows_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuCloseAllWindows.Click

        Try
            Dim OpenFormCounter As Integer = Application.OpenForms.Count - 1
            For OpenFormCounter = Application.OpenForms.Count - 1 To 1 Step -1
                Dim openForm As Form = Application.OpenForms.Item(OpenFormCounter)
                If openForm.Name <> "frmbg" And openForm.Name <> "frmMain" Then
                    openForm.Close()
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the configuration editor modally. checkMdb also calls this through MainForm when the
    ''' database file is missing.
    ''' </summary>
    Public Sub menuEditconf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuEditconf.Click
        Dim frmEditConf As New frmEditConf
        frmEditConf.ShowDialog()
    End Sub

    ''' <summary>
    ''' Closes all child windows first, then this form. Me.Close runs on both the normal path and
    ''' the error path, so exit always proceeds.
    ''' </summary>
    Public Sub MenuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuExit.Click
        Try
            menuCloseAllWindows_Click(menuCloseAllWindows, New System.EventArgs())
            Me.Close()
        Catch ex As Exception
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same backward walk and name filter as menuCloseAllWindows_Click, but maximizes each
    ''' remaining form instead of closing it.
    ''' </summary>
    Public Sub menuMaxAllWindows_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuMaxAllWindows.Click
        Try
            Dim OpenFormCounter As Integer = Application.OpenForms.Count - 1
            For OpenFormCounter = Application.OpenForms.Count - 1 To 1 Step -1
                Dim openForm As Form = Application.OpenForms.Item(OpenFormCounter)
                If openForm.Name <> "frmbg" And openForm.Name <> "frmMain" Then
                    openForm.WindowState = FormWindowState.Maximized
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same walk and filter as the maximize handler, setting each form to Minimized.
    ''' </summary>
    Public Sub menuMinAllWindows_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuMinAllWin.Click
        Try
            Dim OpenFormCounter As Integer = Application.OpenForms.Count - 1
            For OpenFormCounter = Application.OpenForms.Count - 1 To 1 Step -1
                Dim openForm As Form = Application.OpenForms.Item(OpenFormCounter)
                If openForm.Name <> "frmbg" And openForm.Name <> "frmMain" Then
                    openForm.WindowState = FormWindowState.Minimized
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the About box modally.
    ''' </summary>
    Public Sub menuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuAbout.Click
        Dim frmAbout As New frmAbout
        frmAbout.ShowDialog()
    End Sub
    ''' <summary>
    ''' Dispatches toolbar clicks by the item's Tag string. Under Option Strict Off the Tag object
    ''' is converted to String implicitly. A tag matching no case, or an empty Tag, does nothing.
    ''' </summary>
    Private Sub tbToolBar_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tbToolBar.ItemClicked
        Dim ss As String
        ss = e.ClickedItem.Tag
        Select Case ss
            Case "exit"
                MenuExit_Click(MenuExit, New System.EventArgs())
            Case "list"
                MenuDataList_Click(MenuDataList, New System.EventArgs())
            Case "find"
                MenuFindData_Click(MenuFindData, New System.EventArgs())
            Case "books"
                MenuBooks_Click(MenuBooks, New System.EventArgs())
            Case "readers"
                MenuReaders_Click(MenuReaders, New System.EventArgs())
            Case "listR"
                MenuDataRList_Click()
            Case "findR"
                MenuFindRData_Click()
            Case "cmdRussit"
                MenuBooksR()
        End Select
    End Sub

    ''' <summary>
    ''' Reader search. The search dialog sets y_n to "yes" when confirmed and leaves its condition
    ''' in getdet(0). That condition is placed after WHERE on DataReader, and the result opens in a
    ''' new list form and tab.
    ''' </summary>
    Public Sub MenuFindRData_Click()
        Try
            If checkMdb() = False Then Exit Sub
            Dim FindData As New frmFindReaderData
            ' y_n is cleared first so that a "yes" left over from an earlier dialog cannot run the
            ' query after a cancel.
            y_n = ""
            FindData.ShowDialog()
            If y_n = "yes" Then
                Dim FrmReadersData As New FrmReadersData
                FrmReadersData.Label1.Text = "קוראים - חתך"
                FrmReadersData.OrgLblHead = FrmReadersData.Label1.Text
                FrmReadersData.lastlblHead = FrmReadersData.OrgLblHead
                FrmReadersData.DataBind("select * from DataReader where " & getdet(0) & " order by LineID")
                ' The form keeps references to the tab control and its own tab page. The page is
                ' appended last, so it lines up with the child index only if the child is also
                ' added last.
                FrmReadersData.tabCtrl = MainForm.TabControl1
                Dim tb As New TabPage
                tb.Parent = MainForm.TabControl1
                tb.Text = FrmReadersData.Text
                tb.Show()
                FrmReadersData.tabPag = tb
                FrmReadersData.Show()
                TabControl1.SelectedTab = tb
                ' When the search returns a single row, the form's double-click handler is called
                ' for row 0 so that record opens directly.
                If FrmReadersData.DataGridView1.RowCount = 1 Then
                    FrmReadersData.DataGridView_CellDoubleClick(MenuFindData, New DataGridViewCellEventArgs(0, 0))
                End If

            End If
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Book search. It follows the same flow as MenuFindRData_Click, but uses frmFindBooksData and
    ''' queries DataTbl through FrmBooksData.
    ''' </summary>
    Private Sub MenuFindData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuFindData.Click
        Try
            If checkMdb() = False Then Exit Sub
            Dim FindData As New frmFindBooksData
            y_n = ""
            FindData.ShowDialog()
            If y_n = "yes" Then
                Dim FrmBooksData As New FrmBooksData
                FrmBooksData.Label1.Text = "ספרים - חתך"
                FrmBooksData.OrgLblHead = FrmBooksData.Label1.Text
                FrmBooksData.lastlblHead = FrmBooksData.OrgLblHead
                FrmBooksData.DataBind("select * from DataTbl where " & getdet(0) & " order by LineID")
                FrmBooksData.tabCtrl = MainForm.TabControl1
                Dim tb As New TabPage
                tb.Parent = MainForm.TabControl1
                tb.Text = FrmBooksData.Text
                tb.Show()
                FrmBooksData.tabPag = tb
                FrmBooksData.Show()
                TabControl1.SelectedTab = tb
                If FrmBooksData.DataGridView1.RowCount = 1 Then
                    FrmBooksData.DataGridView_CellDoubleClick(MenuFindData, New DataGridViewCellEventArgs(0, 0))
                End If

            End If
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the directory part of a path, for example "C:\imp\list.csv" gives "C:\imp". FileInfo
    ''' does not need the file to exist, but an empty path throws.
    ''' </summary>
    Public Function GetDirPath(ByVal [file] As String) As String
        Dim fi As System.IO.FileInfo = New System.IO.FileInfo([file])
        Return fi.Directory.ToString()
    End Function
    ''' <summary>
    ''' Returns only the file name, for example "C:\imp\list.csv" gives "list.csv".
    ''' </summary>
    Public Function GetFileName(ByVal [file] As String) As String
        Dim fi As System.IO.FileInfo = New System.IO.FileInfo([file])
        Return fi.Name
    End Function
    ''' <summary>
    ''' Import run from the "cmdRussit" toolbar item. It works only for MangProg "sapir" and
    ''' "sapirxml", and passes True as the second argument to the Sapir readers, where
    ''' MenuBooks_Click passes False.
    ''' </summary>
    Public Sub MenuBooksR()
        Try
            If checkMdb() = False Then Exit Sub

            ' All other windows are closed before importing, so no open list shows stale rows.
            menuCloseAllWindows_Click(Me, New System.EventArgs())
            If MangProg <> "sapir" And MangProg <> "sapirxml" Then
                IMsgBox("לא מוגדר עבור " & MangProg)
                Exit Sub
            End If
            ' Presets the suggested file name shown in the open dialog.
            commOpen.FileName = "barcode1"
            commOpen.InitialDirectory = HASAVAPathFile
            ' With ExtFileRusit = "txt" this gives "txt files (*.txt)|*.txt|All files (*.*)|*.*".
            commOpen.Filter = ExtFileRusit & " files (*." & ExtFileRusit & ")|*." & ExtFileRusit & "|All files (*.*)|*.*"
            ' Each check ends the import: a cancelled dialog, an empty name, or a path that does
            ' not exist.
            If commOpen.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            If commOpen.FileName = "" Then Exit Sub
            If FileExists(commOpen.FileName) = False Then
                CMsgBox("שם הקובץ לא חוקי")
                Exit Sub
            End If
            ' Repaints the form after the dialog closes, before the import runs.
            Me.Refresh()
            If MangProg = "sapir" Then
                Call ReadSapirBooks(commOpen.FileName, True)
            ElseIf MangProg = "sapirxml" Then
                Call ReadSapirBooksXML(commOpen.FileName, True)
            End If

            ' After the import, the full book list opens in a new tab and its print routine is
            ' triggered.
            showListWithPrint()
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Main book import. MangProg selects the default file name and the reader. For example,
    ''' "top_csv" suggests "barcode0" and calls ReadTopCsvBooksXls with the directory and file name
    ''' split. "alma" skips the file dialog and goes to almaBooks, and an unknown value exits
    ''' quietly after the windows are closed.
    ''' </summary>
    Public Sub MenuBooks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuBooks.Click
        Try
            If checkMdb() = False Then Exit Sub

            menuCloseAllWindows_Click(Me, e)
            If MangProg = "alma" Then
                almaBooks(True)
                Exit Sub
            ElseIf MangProg = "sapir" Then
                commOpen.FileName = "barcode1"
            ElseIf MangProg = "sapirxml" Then
                commOpen.FileName = "barcode1"
            ElseIf MangProg = "top" Or MangProg = "top_csv" Then
                commOpen.FileName = "barcode0"
            ElseIf MangProg = "alef" Then
                commOpen.FileName = "barcodes_aleph_500_seq"
            Else
                Exit Sub
            End If
            commOpen.InitialDirectory = HASAVAPathFile
            commOpen.Filter = ExtFileBooks & " files (*." & ExtFileBooks & ")|*." & ExtFileBooks & "|All files (*.*)|*.*"
            If commOpen.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            If commOpen.FileName = "" Then Exit Sub
            If FileExists(commOpen.FileName) = False Then
                CMsgBox("שם הקובץ לא חוקי")
                Exit Sub
            End If
            Me.Refresh()
            If MangProg = "sapir" Then
                Call ReadSapirBooks(commOpen.FileName, False)
            ElseIf MangProg = "sapirxml" Then
                Call ReadSapirBooksXML(commOpen.FileName, False)
            ElseIf MangProg = "top" Then
                Call ReadTopBooks(commOpen.FileName)
            ElseIf MangProg = "top_csv" Then
                Call ReadTopCsvBooksXls(GetDirPath(commOpen.FileName), GetFileName(commOpen.FileName))
            ElseIf MangProg = "alef" Then
                Call ReadAlefBooks(commOpen.FileName)
            End If

            showListWithPrint()
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Alma flow. It counts the rows already in DataTbl, and when q is True and the count is above
    ''' 0 it shows that count in frmAlmaBooksQ and stops unless the user answers OK. It then opens
    ''' the add-books form on DataTbl, newest first, and shows the printed list only if that form
    ''' returns OK.
    ''' </summary>
    Public Sub almaBooks(ByVal q As Boolean)
        Try
            Dim nums As Long = 0
            Dim qq As String = "SELECT Count(DataTbl.LineID) AS CountLineID FROM DataTbl"
            Dim dtt As New System.Data.OleDb.OleDbDataAdapter(qq, cnString)
            Dim myData1 As New DataSet()
            dtt.Fill(myData1)
            Dim dt1 As DataTable = myData1.Tables(0)
            ' A count query returns one row, but an empty result is still handled by leaving nums
            ' at 0. With nums at 0 the confirmation dialog is skipped.
            If myData1.Tables(0).Rows.Count = 0 Then
                myData1.Dispose()
                dtt.Dispose()
            Else
                nums = CLng(dt1.Rows(0).Item("CountLineID").ToString)
                myData1.Dispose()
                dtt.Dispose()

            End If

            If q And nums > 0 Then
                Dim frmAlmaBooksQ As New frmAlmaBooksQ
                frmAlmaBooksQ.lblQty.Text = nums
                If frmAlmaBooksQ.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            End If
            Dim frmAddAlmaBooksToList As New frmAddAlmaBooksToList
            frmAddAlmaBooksToList.DataBind("select * from DataTbl order by LineID desc")
            If frmAddAlmaBooksToList.ShowDialog = Windows.Forms.DialogResult.OK Then
                showListWithPrint()
            End If

        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the whole DataTbl list in a new tab and starts its print command right away. It is
    ''' used at the end of each import.
    ''' </summary>
    Public Sub showListWithPrint()
        Try
            If checkMdb() = False Then Exit Sub

            Dim FrmBooksData As New FrmBooksData
            ' The form's design-time Label1 text is kept as the original header before DataBind
            ' runs.
            FrmBooksData.OrgLblHead = FrmBooksData.Label1.Text
            FrmBooksData.lastlblHead = FrmBooksData.OrgLblHead
            FrmBooksData.DataBind("select * from DataTbl order by LineID")
            FrmBooksData.tabCtrl = MainForm.TabControl1
            Dim tb As New TabPage
            tb.Parent = MainForm.TabControl1
            tb.Text = FrmBooksData.Text
            tb.Show()
            FrmBooksData.tabPag = tb
            FrmBooksData.Show()
            ' Print is called only after Show, once the form is on screen and bound.
            FrmBooksData.cmdPrint_Click(Me, New System.EventArgs())

            TabControl1.SelectedTab = tb

        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Backs up the database by copying the file to gbpath under the name "data" plus the current
    ''' time in ddMMyyyyhhmmss format plus ".mdb". The cursor is restored on both the success path
    ''' and the error path.
    ''' </summary>
    Private Sub menuGB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuGB.Click
        Try
            If checkMdb() = False Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Dim fileName As String
            fileName = gbpath & "\" & "data" & Format(Now, "ddMMyyyyhhmmss") & ".mdb"
            FileCopy(dbPath & "\" & dbFileName, fileName)
            IMsgBox("הגיבוי הסתיים" & vbCrLf & fileName)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the background image, then loops until the database file is found. Each pass opens the
    ''' configuration editor, and y_n = "yes" retries the check. Any other answer shows a cancel
    ''' message and closes the program.
    ''' </summary>
    Private Sub frmMainNew_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Change_BackgroundImage(Application.StartupPath & "\" & "obtano.gif")

        While checkMdb() = False
            y_n = ""
            Dim frmEditConf As New frmEditConf
            frmEditConf.ShowDialog()
            If y_n = "yes" Then Continue While
            IMsgBox("הפעולה בוטלה" & vbCrLf & "התוכנית תסגר")
            Me.Close()
            Exit While
        End While


    End Sub

    ''' <summary>
    ''' Sets the form background from a file if it exists; a missing file leaves the background
    ''' unchanged. The layout is set to None first, so the image is drawn at its natural size from
    ''' the top-left corner.
    ''' </summary>
    Private Sub Change_BackgroundImage(ByVal _path As String)
        Me.BackgroundImageLayout = ImageLayout.None
        If System.IO.File.Exists(_path) = True Then
            Dim tmp As System.IO.FileStream = System.IO.File.OpenRead(_path) 'This will loaded the image
            Me.BackgroundImage = System.Drawing.Image.FromStream(tmp)  '--->Assigning it to background here
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when dbPath\dbFileName exists. Otherwise it shows a message, opens the
    ''' configuration editor through MainForm, and returns False so the caller stops.
    ''' </summary>
    Private Function checkMdb() As Boolean
        If FileExists(dbPath & "\" & dbFileName) Then
            checkMdb = True
        Else
            checkMdb = False
            CMsgBox("בסיס הנתונים לא נמצא" & vbCrLf & "בדוק הגדרות")
            MainForm.menuEditconf_Click(Me, New System.EventArgs())

        End If
    End Function
    ''' <summary>
    ''' Shows the full reader list in a new tab, without printing. It is reached from the "listR"
    ''' toolbar item.
    ''' </summary>
    Public Sub MenuDataRList_Click()
        Try
            If checkMdb() = False Then Exit Sub

            Dim FrmReadersData As New FrmReadersData
            FrmReadersData.OrgLblHead = FrmReadersData.Label1.Text
            FrmReadersData.lastlblHead = FrmReadersData.OrgLblHead
            FrmReadersData.DataBind("select * from DataReader order by LineID")
            FrmReadersData.tabCtrl = MainForm.TabControl1
            Dim tb As New TabPage
            tb.Parent = MainForm.TabControl1
            tb.Text = FrmReadersData.Text
            tb.Show()
            FrmReadersData.tabPag = tb
            FrmReadersData.Show()

            TabControl1.SelectedTab = tb
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the full book list in a new tab, without printing.
    ''' </summary>
    Public Sub MenuDataList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuDataList.Click
        Try
            If checkMdb() = False Then Exit Sub

            Dim FrmBooksData As New FrmBooksData
            FrmBooksData.OrgLblHead = FrmBooksData.Label1.Text
            FrmBooksData.lastlblHead = FrmBooksData.OrgLblHead
            FrmBooksData.DataBind("select * from DataTbl order by LineID")
            FrmBooksData.tabCtrl = MainForm.TabControl1
            Dim tb As New TabPage
            tb.Parent = MainForm.TabControl1
            tb.Text = FrmBooksData.Text
            tb.Show()
            FrmBooksData.tabPag = tb
            FrmBooksData.Show()
            TabControl1.SelectedTab = tb
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the book-entry form in a new tab.
    ''' </summary>
    Private Sub MenuNewData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuNewData.Click
        Try
            If checkMdb() = False Then Exit Sub
            Dim frmAddBooksData As New frmAddBooksData
            frmAddBooksData.tabCtrl = MainForm.TabControl1
            Dim tb As New TabPage
            tb.Parent = MainForm.TabControl1
            tb.Text = frmAddBooksData.Text
            tb.Show()
            frmAddBooksData.tabPag = tb
            ' Set before Show: under Mono, setting it in Load while a maximized child is open hangs.
            frmAddBooksData.MdiParent = MainForm
            frmAddBooksData.Show()
            MainForm.TabControl1.SelectedTab = tb
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the other configuration dialog. EnableReaders runs after it closes, whatever the
    ''' dialog result.
    ''' </summary>
    Private Sub menuEditconf1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuEditconf1.Click
        Dim EditConfig As New frmEditConfig
        EditConfig.ShowDialog()
        EnableReaders()
    End Sub

    ''' <summary>
    ''' Adds one row to table dd: column aaa gets i, bbb gets a linear barcode image drawn as bytes,
    ''' and ccc gets the bytes of 8.jpg when that file exists next to the program.
    ''' </summary>
    Public Sub addaaa(ByVal i As Integer)
        Dim cn1 As New OleDbConnection
        Try
            Dim da1 As OleDbDataAdapter
            Dim ds1 As New DataSet
            cn1.ConnectionString = cnString

            cn1.Open()

            Dim query As String = "select * from dd"
            da1 = New OleDbDataAdapter(query, cn1)
            da1.Fill(ds1, "dd")

            Dim r1 As DataRow
            ' The command builder lets da1.Update generate the INSERT for the new row from the
            ' select query. It must exist before Update is called.
            Dim cm1 As New OleDbCommandBuilder(da1)
            r1 = ds1.Tables("dd").NewRow
            r1("aaa") = i
            Dim b As New OnBarcode.Barcode.Linear
            b.Type = CType(16, BarcodeType)
            b.SupData = "2" & i
            b.Data = "987654321098"
            b.SupData = "76"
            b.X = 2
            b.AutoResize = False

            Dim img() As Byte = b.drawBarcodeAsBytes()
            r1("bbb") = img


            'Retrieving image from file to write into the DB.
            If System.IO.File.Exists(Application.StartupPath & "\8.jpg") = True Then
                Dim img1() As Byte = System.IO.File.ReadAllBytes(Application.StartupPath _
                                 & "\8.jpg")
                r1("ccc") = img1
            End If
            ' The row is added to the table, then Update writes it to the database.
            ds1.Tables("dd").Rows.Add(r1)
            da1.Update(ds1, "dd")
            cn1.Close()

        Catch ex As Exception
            ' The catch closes the connection as well, so a failed fill or update does not leave
            ' it open.
            cn1.Close()
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reader import. It works only for MangProg "sapir", with "barcode2" as the default file name.
    ''' The other known systems get a "not defined" message, and an unknown value exits quietly.
    ''' </summary>
    Private Sub MenuReaders_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuReaders.Click
        Try
            If checkMdb() = False Then Exit Sub

            menuCloseAllWindows_Click(Me, New System.EventArgs())
            If MangProg = "sapir" Then
                commOpen.FileName = "barcode2"
            ElseIf MangProg = "sapirxml" Then
                IMsgBox("לא מוגדר עבור ספיר XML")
                Exit Sub
            ElseIf MangProg = "top" Or MangProg = "top_csv" Then
                IMsgBox("לא מוגדר עבור תופ")
                Exit Sub
            ElseIf MangProg = "alef" Then
                IMsgBox("לא מוגדר עבור אלף")
                Exit Sub
            Else
                Exit Sub
            End If
            commOpen.InitialDirectory = HASAVAPathFile
            ' The filter uses ExtFileBooks, the same extension as the book import.
            commOpen.Filter = ExtFileBooks & " files (*." & ExtFileBooks & ")|*." & ExtFileBooks & "|All files (*.*)|*.*"
            If commOpen.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            If commOpen.FileName = "" Then Exit Sub
            If FileExists(commOpen.FileName) = False Then
                CMsgBox("שם הקובץ לא חוקי")
                Exit Sub
            End If
            Me.Refresh()
            ' The wait cursor is shown only while ReadSapirReader runs.
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Call ReadSapirReader(commOpen.FileName)
            System.Windows.Forms.Cursor.Current = Cursors.Default

            ' The inner Try reports a failure to open or print the reader list separately from
            ' import failures, so an error here still leaves the imported data in place.
            Try
                ' The database is checked again before the list is bound.
                If checkMdb() = False Then Exit Sub
                Dim FrmReadersData As New FrmReadersData()
                FrmReadersData.OrgLblHead = FrmReadersData.Label1.Text
                FrmReadersData.lastlblHead = FrmReadersData.OrgLblHead
                FrmReadersData.DataBind("select * from DataReader order by LineID")
                FrmReadersData.tabCtrl = MainForm.TabControl1
                Dim tb As New TabPage
                tb.Parent = MainForm.TabControl1
                tb.Text = FrmReadersData.Text
                tb.Show()
                FrmReadersData.tabPag = tb
                FrmReadersData.Show()
                FrmReadersData.cmdPrint_Click(Me, e)
                TabControl1.SelectedTab = tb

            Catch ex As Exception
                CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
                Exit Sub
            End Try
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Deletes all data after two confirmations: a Yes/No question, then an input box where y_n
    ''' must equal "1234". Two backup copies are made first, and the delete runs only if the monthly
    ''' copy exists afterwards. Any other input shows a cancel message.
    ''' </summary>
    Public Sub MenuDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuDelete.Click
        Try
            menuCloseAllWindows_Click(menuCloseAllWindows, New System.EventArgs())
            If MsgBox("למחוק את כל השורות?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "מחיקה") = MsgBoxResult.Yes Then
                y_n = ""
                Dim db As New frmInputBox
                db.Label1.Text = "הקש 1234 לאישור"
                db.ShowDialog()
                If y_n = "1234" Then
                    Dim fileName As String
                    ' First backup: a copy named "data" plus a timestamp, as in menuGB_Click.
                    fileName = gbpath & "\" & "data" & Format(Now, "ddMMyyyyhhmmss") & ".mdb"
                    FileCopy(dbPath & "\" & dbFileName, fileName)
                    ' Second backup: a monthly name "backup_" plus MM_yyyy. If that file already
                    ' exists, a ddMMyyhhmmss stamp is added, because File.Copy without overwrite
                    ' throws when the target exists.
                    Dim f As String = gbpath & "\" & "backup_" & Format(Now, "MM_yyyy") & ".mdb"
                    If IO.File.Exists(f) Then
                        f = gbpath & "\" & "backup_" & Format(Now, "MM_yyyy") & Format(Now, "ddMMyyhhmmss") & ".mdb"
                    End If
                    System.IO.File.Copy(dbPath & "\" & dbFileName, f)
                    ' If the monthly copy is not found after copying, an error message is shown
                    ' and nothing is deleted.
                    If IO.File.Exists(f) = False Then
                        CMsgBox("תקלה במחיקה" & vbCrLf & "אנא פנה לחברת אלון")
                        Exit Sub
                    End If
                    ' The success message appears only when DeleteDataTable returns True.
                    If DeleteDataTable() Then IMsgBox("הפעולה הסתיימה")
                Else
                    ' Any input other than "1234", including closing the box, cancels the delete.
                    CMsgBox("הפעולה בוטלה")
                End If
            End If
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

End Class
