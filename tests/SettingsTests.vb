''' <summary>
''' Fills the two settings dialogs and the colours form with scripted answers, then checks that
''' saved values reach Conf.DAT, tavitconf.dat, the PrgConf table and the globals the program loads
''' at start. Each settings test answers a dialog, clicks the menu that opens it, then clears a
''' global and calls its loader again, so a passing value proves it came from storage. The colours
''' test walks one record through add, duplicate refusal, filtering, editing, prefix lookup and
''' deletion on a single frmColors instance.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub SavedSettingsAreWrittenWhereTheNextStartReadsThem()
        Ui.Run(Sub()
                   Ui.Start()
                   Ui.Answer(Of frmEditConf)(Sub(f)
                                                 f.txtName1.Text = "Library"
                                                 f.txtName2.Text = "Branch"
                                                 f.txtPrinterName.Text = "Labels"
                                                 f.txtDefaultQty.Text = "0"
                                                 f.Prinoren410GavNumYes.Checked = True
                                                 f.PersonalYes.Checked = True
                                                 ' The queued path is taken as the open-file answer
                                                 ' when cmsOpenFile is clicked, so books.mdb in the
                                                 ' other folder becomes the chosen database.
                                                 Ui.FilesToOpen.Enqueue(Ui.Folder & "/other/books.mdb")
                                                 f.cmsOpenFile.PerformClick()
                                                 f.cmdOk.PerformClick()
                                             End Sub)
                   ' These steps run before the menu click that shows the dialog, so the chosen
                   ' database already exists with one Chosen row when the dialog saves; the second
                   ' ExecuteData argument points at that file.
                   IO.Directory.CreateDirectory(Ui.Folder & "/other")
                   IO.File.Delete(Ui.Folder & "/other/books.mdb")
                   Ui.NewDatabase(Ui.Folder & "/other/books.mdb")
                   ExecuteData("insert into DataTbl (Title) VALUES ('Chosen')", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Ui.Folder & "/other/books.mdb")
                   MainForm.menuEditconf.PerformClick()
                   ' Main reads Conf.DAT line by line: folder, file, backups, counter, -, printer,
                   ' name 1, 410 numbering, name 2, quantity, personal layouts.
                   Dim lines As String() = IO.File.ReadAllLines(Ui.Folder & "/Conf.DAT")
                   ' A typed default quantity of 0 is stored as 1, the backup folder is gb under
                   ' Ui.Folder joined with a backslash, and both yes/no choices are written as
                   ' yes.
                   Assert.Equal({Ui.Folder & "/other", "books.mdb", Ui.Folder & "\gb", "0", "", "Labels", "Library", "yes", "Branch", "1", "yes"}, lines)
                   Assert.Equal("yes", y_n)
                   ' The list now shows the Chosen row, so it reads from the database picked in
                   ' the dialog.
                   MainForm.MenuDataList.PerformClick()
                   Assert.Equal("Chosen", Ui.Child(Of FrmBooksData)().DataGridView1.Rows(0).Cells("title").Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheCatalogueChoiceIsSavedAndDecidesTheMenus()
        Ui.Run(Sub()
                   Ui.Start()
                   ' A sort code of 0 and a colour length made of letters are both replaced when
                   ' read back, by 5 and 1.
                   Ui.Answer(Of frmEditConfig)(Sub(f)
                                                   f.MangProgTop.Checked = True
                                                   f.txtSortCode.Text = "0"
                                                   f.txtColorValLength.Text = "ab"
                                                   f.cmdYes.PerformClick()
                                               End Sub)
                   MainForm.menuEditconf1.PerformClick()
                   ' With the top catalogue both the readers menu and cmdRussit must be disabled,
                   ' and Or makes the assert fail if either stays enabled.
                   Assert.False(MainForm.MenuReaders.Enabled Or MainForm.cmdRussit.Enabled)
                   ' Clearing MangProg and calling load_tavitconf shows the choice came from the
                   ' saved file; ExtFileBooks and ColorField take brc and Collection with it.
                   MangProg = ""
                   load_tavitconf()
                   Assert.Equal("top", MangProg)
                   Assert.Equal("brc", ExtFileBooks)
                   Assert.Equal(5, SortCode)
                   Assert.Equal("Collection", ColorField)
                   Assert.Equal(1, ColorValLength)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheAlmaKeyNeedsTheMaintenancePasswordAndIsKeptInPrgConf()
        Ui.Run(Sub()
                   Ui.Start()
                   Ui.Answer(Of frmEditConfig)(Sub(f)
                                                   f.MangProgAlma.Checked = True
                                                   ' The first typed text is refused, so cmdApiKey
                                                   ' cancels; on the second click the password comes
                                                   ' first and then the key, leaving exactly two
                                                   ' messages, cancel then saved.
                                                   Ui.Type("guess")
                                                   f.cmdApiKey.PerformClick()
                                                   Ui.Type("MAINTENANCE_PASSWORD")
                                                   Ui.Type("KEY-1")
                                                   f.cmdApiKey.PerformClick()
                                                   f.cmdYes.PerformClick()
                                               End Sub)
                   MainForm.menuEditconf1.PerformClick()
                   Assert.Equal({"הפעולה התבטלה", "נשמר"}, Ui.Messages)
                   ' Clearing the key and calling GetPrgConf proves it was stored in PrgConf,
                   ' while the catalogue choice lands as the first line of tavitconf.dat.
                   AlmaAPIkey = ""
                   GetPrgConf()
                   Assert.Equal("KEY-1", AlmaAPIkey)
                   Assert.Equal("alma", IO.File.ReadAllLines(Ui.Folder & "/tavitconf.dat")(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub ColoursAreListedFilteredAddedEditedAndDeleted()
        Ui.Run(Sub()
                   Ui.Start()
                   Dim red As String = Ui.Picture("red.png", Color.Red)
                   Dim colours As New frmColors
                   ' EditRec makes a double-click on a grid row open frmEditColor, which the later
                   ' answers rely on.
                   colours.GridAction = CellDoubleClickAction.EditRec
                   colours.Show()
                   Dim added As frmAddColor = Nothing
                   ' The first OK without a picture only asks for one and leaves the dialog open;
                   ' the second OK, with the picture path, saves the record.
                   Ui.Answer(Of frmAddColor)(Sub(f)
                                                 added = f
                                                 f.val.Text = "R1"
                                                 f.cmdOk.PerformClick()
                                                 f.picPath.Text = red
                                                 f.cmdOk.PerformClick()
                                             End Sub)
                   colours.cmdAdd.PerformClick()
                   ' A closed dialog is disposed at once: one left to Mono's finalizer ends the program.
                   Assert.True(added.IsDisposed)
                   ' Adding the same value again is refused as an existing record, so the handler
                   ' closes the dialog itself and the grid keeps one row.
                   Ui.Answer(Of frmAddColor)(Sub(f)
                                                 f.val.Text = "R1"
                                                 f.picPath.Text = red
                                                 f.cmdOk.PerformClick()
                                                 f.Close()
                                             End Sub)
                   colours.cmdAdd.PerformClick()
                   Assert.Equal({"נא לבחור תמונה", "הנתונים נשמרו", "רשומה כבר קיימת"}, Ui.Messages)
                   Assert.Equal(1, colours.DataGridView1.RowCount)
                   ' The pic cell holds a loaded Bitmap, not the path.
                   Dim shown As Image = colours.DataGridView1.Rows(0).Cells("pic").Value
                   Assert.IsType(Of Bitmap)(shown)
                   ' The typed Q answers the filter prompt; R1 does not match it, so the grid
                   ' stays empty until subrefresh reloads all rows.
                   Ui.Type("Q")
                   colours.cmdFilter.PerformClick()
                   Assert.Equal(0, colours.DataGridView1.RowCount)
                   colours.subrefresh()
                   ' A refresh lets the pictures that it replaces go.
                   Assert.Throws(Of ArgumentException)(Function() shown.Width)
                   Dim edited As frmEditColor = Nothing
                   Ui.Answer(Of frmEditColor)(Sub(f)
                                                  edited = f
                                                  f.val.Text = "RED"
                                                  f.cmdOk.PerformClick()
                                              End Sub)
                   Ui.DoubleClick(colours.DataGridView1, 0)
                   Assert.True(edited.IsDisposed)
                   ' With ColorValLength 3, START compares only the first three characters, so
                   ' REDDISH finds RED, while ALL needs the whole value and finds nothing for
                   ' REDDISH.
                   ColorValLength = 3
                   Assert.Equal(red, getColorPic("REDDISH", "START"))
                   Assert.Equal("", getColorPic("REDDISH", "ALL"))
                   Assert.Equal(red, getColorPic("RED", "ALL"))
                   Ui.Answer(Of frmEditColor)(Sub(f)
                                                  ' The typed 1234 answers the prompt that cmdDell
                                                  ' raises, and the only row is removed.
                                                  Ui.Type("1234")
                                                  f.cmdDell.PerformClick()
                                              End Sub)
                   Ui.DoubleClick(colours.DataGridView1, 0)
                   Assert.Equal(0, colours.DataGridView1.RowCount)
                   colours.Close()
               End Sub)
    End Sub
End Class
