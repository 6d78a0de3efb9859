''' <summary>
''' Drives the book, reader, delete-all and backup features through MainForm's menus and the buttons
''' of its child forms, then checks what the forms show and what was stored in DataTbl, DataReader,
''' the gb folder and Conf.DAT. Each test seeds rows by SQL, clicks through the forms, and reads the
''' stored rows back by SQL, so a form that writes a wrong column shows up as a failed value. A
''' dialog's input is written as a lambda placed before the click that opens the dialog. The Hebrew
''' message texts are compared exactly as written.
''' </summary>
Public Class DataTests
    ''' <summary>
    ''' Seeds one book by SQL alone, outside any form, setting only Title, SerialNum and Barcode1.
    ''' </summary>
    Private Shared Sub AddBook(ByVal title As String, ByVal serial As String, ByVal barcode As String)
        ExecuteData("insert into DataTbl (Title, SerialNum, Barcode1) VALUES ('" & title & "', '" & serial & "', '" & barcode & "')", "")
    End Sub

    ''' <summary>
    ''' Once the list is open, a row added by SQL appears in its seven-column grid only after
    ''' cmdRefresh is clicked: one row, then two. Sorting descending on title puts Beta ahead of
    ''' Alpha.
    ''' </summary>
    <Fact>
    Public Sub BooksListShowsTheDesignerColumnsAndRefreshReadsNewRows()
        Ui.Run(Sub()
                   Ui.Start()
                   AddBook("Alpha", "S1", "11")
                   MainForm.MenuDataList.PerformClick()
                   Dim list As FrmBooksData = Ui.Child(Of FrmBooksData)()
                   Assert.Equal(7, list.DataGridView1.Columns.Count)
                   Assert.Equal("Alpha", list.DataGridView1.Rows(0).Cells("title").Value)
                   AddBook("Beta", "S2", "12")
                   list.cmdRefresh.PerformClick()
                   Assert.Equal(2, list.DataGridView1.RowCount)
                   list.DataGridView1.Sort(list.DataGridView1.Columns("title"), ComponentModel.ListSortDirection.Descending)
                   Assert.Equal("Beta", list.DataGridView1.Rows(0).Cells("title").Value)
                   ' The add form opened from the list starts with Barcode1 empty, although
                   ' barcodes 11 and 12 are stored.
                   list.cmdAdd.PerformClick()
                   Assert.Equal("", Ui.Child(Of frmAddBooksData)().Barcode1.Text)
                   ' The first tab brings the list forward again.
                   MainForm.TabControl1.SelectedIndex = 0
                   ' Selecting tab 0 must bring back this same list instance as the active MDI
                   ' child.
                   Assert.Same(list, MainForm.ActiveMdiChild)
               End Sub)
    End Sub

    ''' <summary>
    ''' Three books, four searches. cmdOk with every box empty must leave the dialog visible. 'lph'
    ''' matches only Alpha, so the list opens with the Label1 text checked below and Alpha shows at
    ''' once in the view form. fromline 2 with toline 3 gives two rows, and SerialNum S3 is again a
    ''' single hit, Gamma.
    ''' </summary>
    <Fact>
    Public Sub FindBooksKeepsAnEmptyDialogOpenAndOpensASingleHitAtOnce()
        Ui.Run(Sub()
                   Ui.Start()
                   AddBook("Alpha", "S1", "11")
                   AddBook("Beta", "S2", "12")
                   AddBook("Gamma", "S3", "13")
                   ' Set between the two clicks, so it records the dialog's state after the empty
                   ' search only.
                   Dim openAfterEmpty As Boolean
                   Ui.Answer(Of frmFindBooksData)(Sub(f)
                                                      f.cmdOk.PerformClick()
                                                      openAfterEmpty = f.Visible
                                                      f.title.Text = "lph"
                                                      f.cmdOk.PerformClick()
                                                  End Sub)
                   MainForm.MenuFindData.PerformClick()
                   Assert.True(openAfterEmpty)
                   Assert.Equal("ספרים - חתך", Ui.Child(Of FrmBooksData)().Label1.Text)
                   Assert.Equal("Alpha", Ui.Child(Of frmSeeBooksData)().Title.Text)
                   Ui.Answer(Of frmFindBooksData)(Sub(f)
                                                      f.fromline.Text = "2"
                                                      f.toline.Text = "3"
                                                      f.cmdOk.PerformClick()
                                                  End Sub)
                   MainForm.MenuFindData.PerformClick()
                   Assert.Equal(2, Ui.Child(Of FrmBooksData)().DataGridView1.RowCount)
                   ' The lower bound alone reaches the last line.
                   Ui.Answer(Of frmFindBooksData)(Sub(f)
                                                      f.fromline.Text = "1"
                                                      f.cmdOk.PerformClick()
                                                  End Sub)
                   MainForm.MenuFindData.PerformClick()
                   Assert.Equal(3, Ui.Child(Of FrmBooksData)().DataGridView1.RowCount)
                   Ui.Answer(Of frmFindBooksData)(Sub(f)
                                                      f.SerialNum.Text = "S3"
                                                      f.cmdOk.PerformClick()
                                                  End Sub)
                   MainForm.MenuFindData.PerformClick()
                   Assert.Equal("Gamma", Ui.Child(Of frmSeeBooksData)().Title.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' An empty form gives one message. Barcode 1000 with recToOpen 3 is saved as three copies,
    ''' 1000, 1001 and 1002, each one above the last. 1001 for another title is then refused, and
    ''' the message names 1001 and the title New that holds it. Saving 2000 with a cover leaves
    ''' 1000, 1001, 1002, 2000 in LineID order.
    ''' </summary>
    <Fact>
    Public Sub AddBookRefusesEmptyAndKnownBarcodesAndSavesCopiesWithTheFollowingBarcodes()
        Ui.Run(Sub()
                   Ui.Start()
                   ' whdot.jpg is plain text. The copy saved without pic1txt stores its bytes
                   ' unchanged, so they read back as white dot.
                   IO.File.WriteAllText(Ui.Folder & "/whdot.jpg", "white dot")
                   Dim cover As String = Ui.Picture("cover.png", Color.Blue)
                   MainForm.MenuDataList.PerformClick()
                   MainForm.MenuNewData.PerformClick()
                   Dim add As frmAddBooksData = Ui.Child(Of frmAddBooksData)()
                   add.cmdOk.PerformClick()
                   Assert.Equal({"חסר נתון"}, Ui.Messages)
                   add.Title.Text = "New"
                   add.Barcode1.Text = "1000"
                   add.recToOpen.Text = "3"
                   add.cmdOk.PerformClick()
                   add.Title.Text = "Again"
                   add.Barcode1.Text = "1001"
                   add.cmdOk.PerformClick()
                   Assert.Equal("כבר קיים" & vbCrLf & "1001" & vbCrLf & "New", Ui.Messages.Last())
                   add.Barcode1.Text = "2000"
                   add.pic1txt.Text = cover
                   add.cmdOk.PerformClick()
                   Dim rows As DataTable = Ui.Rows("select * from DataTbl order by LineID")
                   Assert.Equal({"1000", "1001", "1002", "2000"}, rows.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Barcode1"))))
                   ' Barcode2 is Barcode1 framed by the asterisks that start and stop a Code 39
                   ' symbol: 1000 gives *1000*.
                   Assert.Equal("*1000*", rows.Rows(0)("Barcode2"))
                   Assert.Equal("white dot", Text.Encoding.ASCII.GetString(CType(rows.Rows(2)("pic"), Byte())))
                   Assert.Equal(IO.File.ReadAllBytes(cover), CType(rows.Rows(3)("pic"), Byte()))
                   Assert.Equal(25, Image.FromStream(New IO.MemoryStream(CType(rows.Rows(3)("barcodePic"), Byte()))).Height)
               End Sub)
    End Sub

    ''' <summary>
    ''' Row 0, opened by double-click, fills the view form (SerialNum S1). The edit sets a title
    ''' holding an apostrophe and Line1 813. After cmdUpdate the view form shows the new title and
    ''' the stored row holds 813.
    ''' </summary>
    <Fact>
    Public Sub ABookOpenedFromTheListIsEditedAndReadBack()
        Ui.Run(Sub()
                   Ui.Start()
                   AddBook("Alpha", "S1", "11")
                   MainForm.MenuDataList.PerformClick()
                   Ui.DoubleClick(Ui.Child(Of FrmBooksData)().DataGridView1, 0)
                   Dim see As frmSeeBooksData = Ui.Child(Of frmSeeBooksData)()
                   Assert.Equal("S1", see.SerialNum.Text)
                   Ui.Answer(Of frmEditBooksDataRec)(Sub(f)
                                                         f.Title.Text = "Alpha's"
                                                         f.Line1.Text = "813"
                                                         f.cmdOk.PerformClick()
                                                     End Sub)
                   see.cmdUpdate.PerformClick()
                   Assert.Equal("Alpha's", see.Title.Text)
                   Assert.Equal("813", Ui.Rows("select * from DataTbl").Rows(0)("Line1"))
               End Sub)
    End Sub

    ''' <summary>
    ''' A reader without RFN gives one message and is not stored, or the list would hold two rows
    ''' after refresh. Saving the complete reader twice gives a refusal carrying Dana Cohen twice
    ''' and leaves one stored row. In that row BARC1 is last name then first, Cohen Dana, and RADR
    ''' joins street and house number, Herzl 12.
    ''' </summary>
    <Fact>
    Public Sub ReadersAreAddedFromTheListFoundViewedAndEdited()
        Ui.Run(Sub()
                   Ui.Start()
                   MainForm.MenuDataRList_Click()
                   Dim list As FrmReadersData = Ui.Child(Of FrmReadersData)()
                   list.cmdAdd.PerformClick()
                   Dim add As frmAddReadersData = Ui.Child(Of frmAddReadersData)()
                   add.RLN.Text = "Cohen"
                   add.RID.Text = "776"
                   add.cmdOk.PerformClick()
                   Assert.Equal({"חסר נתון"}, Ui.Messages)
                   For i As Integer = 1 To 2
                       add.RFN.Text = "Dana"
                       add.RLN.Text = "Cohen"
                       add.RID.Text = "777"
                       add.RSTR.Text = "Herzl"
                       add.RHN.Text = "12"
                       add.cmdOk.PerformClick()
                   Next
                   Assert.Equal("כבר קיים" & vbCrLf & "Dana Cohen" & vbCrLf & "Dana Cohen", Ui.Messages.Last())
                   list.cmdRefresh.PerformClick()
                   Assert.Equal(1, list.DataGridView1.RowCount)
                   Dim reader As DataRow = Ui.Rows("select * from DataReader").Rows(0)
                   Assert.Equal("Cohen Dana", reader("BARC1"))
                   Assert.Equal("Herzl 12", reader("RADR"))
                   Assert.False(IsDBNull(reader("barcodePic")))
                   Ui.Answer(Of frmFindReaderData)(Sub(f)
                                                       f.RID.Text = "777"
                                                       f.cmdOk.PerformClick()
                                                   End Sub)
                   MainForm.MenuFindRData_Click()
                   Dim see As frmSeeReadersData = Ui.Child(Of frmSeeReadersData)()
                   Assert.Equal("Dana", see.RFN.Text)
                   Dim clicked As Control = Nothing
                   Ui.Answer(Of frmEditReaderDataRec)(Sub(f)
                                                          ' Takes the visible control 5 pixels inside the
                                                          ' phone box's top-left corner. If another control
                                                          ' covered RPH there, that control would be returned
                                                          ' and the last assert would fail.
                                                          clicked = f.SugGroup.GetChildAtPoint(f.RPH.Location + New Size(5, 5), GetChildAtPointSkip.Invisible)
                                                          f.RCT.Text = "Haifa"
                                                          f.cmdOk.PerformClick()
                                                      End Sub)
                   see.cmdUpdate.PerformClick()
                   Assert.Equal("Haifa", see.RCT.Text)
                   ' A click on the phone field reaches the phone field.
                   Assert.Equal("RPH", clicked.Name)
               End Sub)
    End Sub

    ''' <summary>
    ''' Typing 12 cancels and the book stays. Typing 1234 empties DataTbl and DataReader after
    ''' leaving two files in gb, one of them named backup_ with the current month and four-digit
    ''' year.
    ''' </summary>
    <Fact>
    Public Sub DeleteAllNeeds1234AndLeavesTwoBackupsFirst()
        Ui.Run(Sub()
                   Ui.Start()
                   AddBook("Alpha", "S1", "11")
                   ExecuteData("insert into DataReader (RFN) VALUES ('Dana')", "")
                   Ui.Type("12")
                   MainForm.MenuDelete.PerformClick()
                   Assert.Equal("הפעולה בוטלה", Ui.Messages.Last())
                   Assert.Equal(1, Ui.Rows("select * from DataTbl").Rows.Count)
                   Ui.Type("1234")
                   MainForm.MenuDelete.PerformClick()
                   Assert.Equal("הפעולה הסתיימה", Ui.Messages.Last())
                   Assert.Equal(0, Ui.Rows("select * from DataTbl").Rows.Count)
                   Dim backups As String() = IO.Directory.GetFiles(Ui.Folder & "/gb")
                   Assert.Equal(2, backups.Length)
                   Assert.Contains(backups, Function(b) IO.Path.GetFileName(b) = "backup_" & Format(Now, "MM_yyyy") & ".mdb")
                   ' The backup, read back through its gb path, still holds the one book.
                   Assert.Equal(1, Ui.Rows("select * from " & "DataTbl", "gb/" & IO.Path.GetFileName(backups(0))).Rows.Count)
                   ' The readers go too, and an import into the emptied database still fills the upgrade columns.
                   Assert.Equal(0, Ui.Rows("select * from DataReader").Rows.Count)
                   ' After the delete, a one-record import (TI Book, CBR 5001, closed by @@:)
                   ' stores custName from CustName1 and color as an empty string, not null.
                   CustName1 = "Library"
                   IO.File.WriteAllText(Ui.Folder & "/barcode1.txt", "TI:Book" & vbCrLf & "CBR:5001" & vbCrLf & "@@:" & vbCrLf, Text.Encoding.Unicode)
                   ReadSapirBooks(Ui.Folder & "/barcode1.txt", False)
                   Dim book As DataRow = Ui.Rows("select * from DataTbl").Rows(0)
                   Assert.Equal({"Book", "Library", ""}, {book("Title"), book("custName"), book("color")})
               End Sub)
    End Sub

    ''' <summary>
    ''' menuGB leaves exactly one data*.mdb in gb. Starting from gbCounter 9, two MakeGb calls must
    ''' leave dataGB10.mdb and dataGB1.mdb in gb and write 11, two above 9, as the fourth line
    ''' (index 3) of Conf.DAT.
    ''' </summary>
    <Fact>
    Public Sub BackupOnDemandAndTheRotatingCopyAtExit()
        Ui.Run(Sub()
                   Ui.Start()
                   MainForm.menuGB.PerformClick()
                   Assert.Single(IO.Directory.GetFiles(Ui.Folder & "/gb", "data*.mdb"))
                   gbCounter = 9
                   MakeGb()
                   MakeGb()
                   Assert.True(IO.File.Exists(Ui.Folder & "/gb/dataGB10.mdb") And IO.File.Exists(Ui.Folder & "/gb/dataGB1.mdb"))
                   Assert.Equal("11", IO.File.ReadAllLines(Ui.Folder & "/Conf.DAT")(3))
               End Sub)
    End Sub
End Class
