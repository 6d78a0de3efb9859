''' <summary>
''' Drives the book and reader lists through their print and export buttons with scripted dialog
''' answers, then checks the captured report text, the messages and the written sheet files. Each
''' test runs inside Ui.Run and starts the program with Ui.Start. It registers a Ui.Answer handler
''' before the click that opens the dialog, and that handler picks the job and quantity. AddBook and
''' BooksList prepare rows and open the list, and Lines counts matching report lines so per-copy and
''' per-field repeats can be asserted.
''' </summary>
Public Class PrintTests
    Private Shared Sub AddBook(ByVal title As String)
        ' Inserts one DataTbl row with copy number 1 and Barcode1 set to the title's length, so
        ' "Alpha" gets 5 and "Beta" 4.
        ExecuteData("insert into DataTbl (Title, CopyNum, Barcode1) VALUES ('" & title & "', '1', '" & title.Length & "')", "")
    End Sub

    Private Shared Function BooksList() As FrmBooksData
        ' Opens the books list from the main menu and returns the child form that Ui.Child finds,
        ' so callers can press its buttons.
        MainForm.MenuDataList.PerformClick()
        Return Ui.Child(Of FrmBooksData)()
    End Function

    Private Shared Function Lines(ByVal report As String, ByVal part As String) As Integer
        ' Counts lines that contain part anywhere, not only at the start; for "Title=Alpha", "X",
        ' "Title=Alpha" it gives 2, and a field prefix such as "CopyNum=" matches every line
        ' carrying that field whatever its value.
        Return report.Split({vbCrLf}, StringSplitOptions.None).Count(Function(l) l.Contains(part))
    End Function

    <Fact>
    Public Sub BookLabelsComeOncePerCopyWithTheCustomerNameAndPrinter()
        Ui.Run(Sub()
                   Ui.Start()
                   AddBook("Alpha")
                   AddBook("Beta")
                   CustName1 = "Library"
                   printerName = "Labels"
                   Dim types As Integer
                   ' The handler runs when the print click opens the chooser: it records how many
                   ' label types are offered, sets quantity 2 and picks the third entry.
                   Ui.Answer(Of frmChosseRDP)(Sub(f)
                                                  types = f.lstJobs.Items.Count
                                                  f.Qty.Text = "2"
                                                  f.lstJobs.SelectedIndex = 2
                                              End Sub)
                   BooksList().cmdPrint.PerformClick()
                   Assert.Equal(19, types)
                   ' The report must open with the layout name followed by the configured printer;
                   ' with quantity 2, Alpha fills two label lines, and by default no line carries
                   ' a copy number.
                   Dim report As String = Ui.Reports.Single()
                   Assert.StartsWith("Report: Label_PRINOREN_410_stamp" & vbCrLf & "Printer: Labels", report)
                   Assert.Equal(3, Lines(report, ": Library"))
                   Assert.Equal(2, Lines(report, "Title=Alpha"))
                   Assert.Equal(0, Lines(report, "CopyNum="))
                   ' With the 410 numbering the copy number stays on the label.
                   Prinoren410GavNum = True
                   ' Only the job is chosen here, so the quantity is whatever the chooser starts
                   ' with; the new report is the last one captured.
                   Ui.Answer(Of frmChosseRDP)(Sub(f) f.lstJobs.SelectedIndex = 2)
                   Ui.Child(Of FrmBooksData)().cmdPrint.PerformClick()
                   Assert.Equal(2, Lines(Ui.Reports.Last(), "CopyNum=1"))
               End Sub)
    End Sub

    <Fact>
    Public Sub BlankLabelsForceOneCopyAndGoAfterTheViewerWhileCancelOrNoRowsPrintNothing()
        Ui.Run(Sub()
                   Ui.Start()
                   IO.File.WriteAllText(Ui.Folder & "/whdot.jpg", "white dot")
                   Dim list As FrmBooksData = BooksList()
                   ' DataTbl is still empty here, so the click ends with the no-rows message.
                   Ui.Answer(Of frmChosseRDP)(Sub(f) f.lstJobs.SelectedIndex = 0)
                   list.cmdPrint.PerformClick()
                   Assert.Equal("לא נמצאו שורות להדפסה", Ui.Messages.Last())
                   AddBook("Alpha")
                   ' Closing the chooser instead of choosing counts as a cancel: no report is
                   ' captured and the cancel message follows.
                   Ui.Answer(Of frmChosseRDP)(Sub(f) f.Close())
                   list.cmdPrint.PerformClick()
                   Assert.Empty(Ui.Reports)
                   Assert.Equal("הפעולה בוטלה", Ui.Messages.Last())
                   ' Quantity 5 and two cmdPlus clicks still give only three label lines, with a
                   ' blank title first and Alpha last.
                   Ui.Answer(Of frmChosseRDP)(Sub(f)
                                                  f.Qty.Text = "5"
                                                  f.cmdPlus.PerformClick()
                                                  f.cmdPlus.PerformClick()
                                                  f.lstJobs.SelectedIndex = 0
                                              End Sub)
                   list.cmdPrint.PerformClick()
                   ' Only lines starting with LineID= are kept, one per label.
                   Dim labels As String() = Ui.Reports.Single().Split({vbCrLf}, StringSplitOptions.None).Where(Function(l) l.StartsWith("LineID=")).ToArray()
                   Assert.Equal(3, labels.Length)
                   Assert.Contains("Title= ", labels(0))
                   Assert.Contains("Title=Alpha", labels(2))
                   ' After printing, DataTbl must hold no row with sortNum 0.
                   Assert.Equal(0, Ui.Rows("select * from DataTbl where sortNum=0").Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub APersonalLayoutIsChosenFromItsFolderAndAMissingOneIsRefused()
        Ui.Run(Sub()
                   Ui.Start()
                   AddBook("Alpha")
                   Personal = "yes"
                   CustName1 = "Library"
                   CustName2 = "Branch"
                   IO.File.WriteAllText(Ui.Folder & "/Personal/mine.RPT", "layout")
                   Dim layouts As Integer
                   ' With Personal set to "yes" the print click is answered through
                   ' frmChosseJobFile, which lists the files in the Personal folder under
                   ' Ui.Folder, so one layout file gives one entry.
                   Ui.Answer(Of frmChosseJobFile)(Sub(f)
                                                      layouts = f.lstJobs.Items.Count
                                                      f.Qty.Text = "ab"
                                                      f.lstJobs.SelectedIndex = 0
                                                  End Sub)
                   Dim list As FrmBooksData = BooksList()
                   list.cmdPrint.PerformClick()
                   Assert.Equal(1, layouts)
                   Dim report As String = Ui.Reports.Single()
                   ' The first report line names the chosen layout file, and the two customer
                   ' names fill lblHead and lblHead2.
                   Assert.Contains("mine.RPT", report.Split({vbCrLf}, StringSplitOptions.None)(0))
                   Assert.Contains("lblHead: Library", report)
                   Assert.Contains("lblHead2: Branch", report)
                   ' Letters in the quantity give the default quantity.
                   Assert.Equal("1", getdet(2))
                   ' The file is deleted after the chooser has listed it, so loading fails: the
                   ' message names the file and no second report is added.
                   Ui.Answer(Of frmChosseJobFile)(Sub(f)
                                                      IO.File.Delete(Ui.Folder & "/Personal/mine.RPT")
                                                      f.lstJobs.SelectedIndex = 0
                                                  End Sub)
                   list.cmdPrint.PerformClick()
                   Assert.StartsWith("לא ניתן לטעון את הקובץ", Ui.Messages.Last())
                   Assert.EndsWith("mine.RPT", Ui.Messages.Last())
                   Assert.Single(Ui.Reports)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReaderLabelsComeFromTheReadersListWithTheirQuantity()
        Ui.Run(Sub()
                   Ui.Start()
                   ' BARC holds the reader's full name so the label lines can be matched by it.
                   ExecuteData("insert into DataReader (RFN, RLN, BARC) VALUES ('Dana', 'Cohen', 'Dana Cohen')", "")
                   Dim types As Integer
                   ' The second reader label type with quantity 3 gives the Label_Readers_700_350
                   ' layout and three BARC lines.
                   Ui.Answer(Of frmChosseRDP)(Sub(f)
                                                  types = f.lstJobs.Items.Count
                                                  f.Qty.Text = "3"
                                                  f.lstJobs.SelectedIndex = 1
                                              End Sub)
                   MainForm.MenuDataRList_Click()
                   Ui.Child(Of FrmReadersData)().cmdPrint.PerformClick()
                   Assert.Equal(10, types)
                   Assert.StartsWith("Report: Label_Readers_700_350", Ui.Reports.Single())
                   Assert.Equal(3, Lines(Ui.Reports.Single(), "BARC=Dana Cohen"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheListsAreExportedWithTitleHeadersRowsAndTotal()
        Ui.Run(Sub()
                   Ui.Start()
                   Dim list As FrmBooksData = BooksList()
                   list.cmdXLS.PerformClick()
                   Assert.Equal("אין שורות ליצוא", Ui.Messages.Last())
                   AddBook("Alpha")
                   AddBook("Beta")
                   ' Refresh is clicked so the grid holds the two rows just inserted before
                   ' exporting.
                   list.cmdRefresh.PerformClick()
                   list.cmdXLS.PerformClick()
                   ' A second export on the same day writes the name with _1 added, and the
                   ' readers export later gets _2.
                   list.cmdXLS.PerformClick()
                   Dim name As String = Ui.Folder & "/Data_" & Format(Now, "dd_MM_yy")
                   Dim sheet As String() = IO.File.ReadAllLines(name & ".xls")
                   Assert.Equal({"ספרים", "", "ספרים", ""}, sheet.Take(4))
                   Assert.Equal("שורה" & vbTab & "כותרת", sheet(4).Substring(0, 10))
                   Assert.StartsWith("1" & vbTab & "Alpha", sheet(5))
                   Assert.Equal("סה""כ שורות 2", sheet(8))
                   Assert.True(IO.File.Exists(name & "_1.xls"))
                   ExecuteData("insert into DataReader (RFN, RLN) VALUES ('Dana', 'Cohen')", "")
                   MainForm.MenuDataRList_Click()
                   Ui.Child(Of FrmReadersData)().cmdXLS.PerformClick()
                   Assert.StartsWith("1" & vbTab & "Dana" & vbTab & "Cohen", IO.File.ReadAllLines(name & "_2.xls")(5))
               End Sub)
    End Sub
End Class
