Imports System.IO.Compression

''' <summary>
''' Each test sets the import-mode globals, writes an input file in that mode's format and runs the
''' import through MainForm. It then checks the stored rows field by field, along with the colour
''' picture, the label report and a re-import where the mode has them.
''' </summary>
Public Class ImportTests
    ''' <summary>
    ''' Writes the text in the encoding the test picks and returns the full path, used for queueing
    ''' or for a colors row.
    ''' </summary>
    Private Shared Function WriteFile(ByVal name As String, ByVal text As String, ByVal encoding As Text.Encoding) As String
        Dim path As String = Ui.Folder & "/" & name
        IO.File.WriteAllText(path, text, encoding)
        Return path
    End Function

    ''' <summary>
    ''' Joins the tag lines with CRLF and adds one more after the last, so the closing @@: is a
    ''' whole line: ("TI:A", "@@:") gives TI:A CRLF @@: CRLF.
    ''' </summary>
    Private Shared Function Tagged(ParamArray lines As String()) As String
        Return String.Join(vbCrLf, lines) & vbCrLf
    End Function

    ' Chooses the first label type, one copy.
    Private Shared Sub PrintFirstType()
        Ui.Answer(Of frmChosseRDP)(Sub(f) f.lstJobs.SelectedIndex = 0)
    End Sub

    ''' <summary>
    ''' Rows come in LineID order, so Book(0) is the first record of an import and Book(1) the
    ''' second.
    ''' </summary>
    Private Shared Function Book(ByVal n As Integer) As DataRow
        Return Ui.Rows("select * from DataTbl order by LineID").Rows(n)
    End Function

    ''' <summary>
    ''' The colour pictures here are short ASCII text files, so a stored pic reads back as their
    ''' text, such as red.
    ''' </summary>
    Private Shared Function Text(ByVal bytes As Object) As String
        Return System.Text.Encoding.ASCII.GetString(CType(bytes, Byte()))
    End Function

    ''' <summary>
    ''' Record one has a colors row (A1 to red.png) and record two (B7) has none, so only the first
    ''' gets a pic and the second's stays null. In CA the question marks are dropped and the Hebrew
    ''' letters come out reversed, ?אב?גד? to דגבא, while CN1 ?12? keeps its digits in order as 12.
    ''' Barcode2 stays empty, yet BarcodePic2 differs from barcodePic. The import prints once, and
    ''' the report holds the second title.
    ''' </summary>
    <Fact>
    Public Sub SapirImportSavesEachRecordWithItsBarcodesAndColourThenPrints()
        Ui.Run(Sub()
                   Ui.Start()
                   ExecuteData("insert into colors (val, picPath) VALUES ('A1', '" & WriteFile("red.png", "red", System.Text.Encoding.ASCII) & "')", cnConfString)
                   Ui.FilesToOpen.Enqueue(WriteFile("barcode1.txt", Tagged("TI:Book One", "AU:Writer", "CA:?אב?גד?", "CN1:?12?", "SN:1234", "CNC:2",
                       "CLO:A1", "CBR:5001", "@@:", "TI:Book Two", "CA:813", "CLO:B7", "CBR:5002", "@@:"), System.Text.Encoding.Unicode))
                   PrintFirstType()
                   MainForm.MenuBooks_Click(MainForm, EventArgs.Empty)
                   Dim first As DataRow = Book(0)
                   Assert.Equal({"Book One", "דגבא", "12", "5001", ""}, {first("Title"), first("Category1"), first("Category2"), first("Barcode1"), first("Barcode2")})
                   Assert.Equal("red", Text(first("pic")))
                   Assert.Equal(25, Image.FromStream(New IO.MemoryStream(CType(first("barcodePic"), Byte()))).Height)
                   Assert.NotEqual(CType(first("barcodePic"), Byte()), CType(first("BarcodePic2"), Byte()))
                   Assert.True(IsDBNull(Book(1)("pic")))
                   Assert.Contains("Title=Book Two", Ui.Reports.Single())
                   ' With the barcode in SNCNC the serial and copy take Barcode1's picture.
                   BarcodeField = "SNCNC"
                   ' The re-read does not add after the earlier rows: Book(0) itself now has
                   ' Barcode1 empty and 5001 in Barcode2.
                   ReadSapirBooks(Ui.Folder & "/barcode1.txt", False)
                   Assert.Equal({"", "5001"}, {Book(0)("Barcode1"), Book(0)("Barcode2")})
                   Assert.Equal(CType(first("BarcodePic2"), Byte()), CType(Book(0)("barcodePic"), Byte()))
               End Sub)
    End Sub

    ''' <summary>
    ''' With ExtFileRusit rus the open dialog filters on rus files. CA and CN1 are stored as read,
    ''' question marks included: ?AB?CD? and ?12?. There is one report.
    ''' </summary>
    <Fact>
    Public Sub RussianImportLeavesTheCallNumbersUntrimmed()
        Ui.Run(Sub()
                   Ui.Start()
                   Ui.FilesToOpen.Enqueue(WriteFile("barcode1.txt", Tagged("TI:Kniga", "CA:?AB?CD?", "CN1:?12?", "CBR:7001", "@@:"), System.Text.Encoding.Unicode))
                   PrintFirstType()
                   ExtFileRusit = "rus"
                   MainForm.MenuBooksR()
                   Assert.StartsWith("rus files (*.rus)", MainForm.commOpen.Filter)
                   Assert.Equal({"?AB?CD?", "?12?"}, {Book(0)("Category1"), Book(0)("Category2")})
                   Assert.Single(Ui.Reports)
               End Sub)
    End Sub

    ''' <summary>
    ''' The first CopyData fills every element, the second only title and barcode. From the asserts:
    ''' itemNo goes to SerialNum; cutter goes to Category1 with its question mark dropped and its
    ''' letters in the given order; SubType goes to VolNum, copyVolume to CVO and issueNumber to
    ''' ISNO. Before ColorField is set the picture is found by SubType, ST giving subtype. With
    ''' ColorField TY the re-read finds it by color, blue.
    ''' </summary>
    <Fact>
    Public Sub SapirXmlImportLooksColoursUpBySubTypeAndColor()
        Ui.Run(Sub()
                   Ui.Start()
                   MangProg = "sapirxml"
                   ExecuteData("insert into colors (val, picPath) VALUES ('ST', '" & WriteFile("st.png", "subtype", System.Text.Encoding.ASCII) & "')", cnConfString)
                   ExecuteData("insert into colors (val, picPath) VALUES ('blue', '" & WriteFile("blue.png", "blue", System.Text.Encoding.ASCII) & "')", cnConfString)
                   Dim fields As String() = {"title", "author", "itemNo", "cutter", "CN1", "dewey", "copyNo", "copyLocation", "copyClass", "barcode", "materialType", "issueNumber", "issueDescription", "copyVolume", "SubType", "color"}
                   Dim values As String() = {"Sefer", "Mehaber", "77", "?כהן", "c1", "813", "3", "L", "CC", "9001", "book", "n1", "d1", "v2", "ST", "blue"}
                   Dim file As String = WriteFile("barcode1.xml", "<root><CopyData>" & String.Concat(fields.Select(Function(f, i) "<" & f & ">" & values(i) & "</" & f & ">")) & "</CopyData><CopyData><title>No Author</title><barcode>9002</barcode></CopyData></root>", System.Text.Encoding.UTF8)
                   Ui.FilesToOpen.Enqueue(file)
                   PrintFirstType()
                   MainForm.MenuBooks_Click(MainForm, EventArgs.Empty)
                   Dim row As DataRow = Book(0)
                   Assert.Equal({"Sefer", "77", "כהן", "9001", "ST", "v2", "blue", "n1"}, {row("Title"), row("SerialNum"), row("Category1"), row("Barcode1"), row("VolNum"), row("CVO"), row("color"), row("ISNO")})
                   Assert.Equal("subtype", Text(row("pic")))
                   ' A record lacking elements is saved with them empty.
                   Assert.Equal({"No Author", "", "9002"}, {Book(1)("Title"), Book(1)("Author"), Book(1)("Barcode1")})
                   ColorField = "TY"
                   ReadSapirBooksXML(file, False)
                   Assert.Equal("blue", Text(Book(0)("pic")))
               End Sub)
    End Sub

    ' Hebrew in visual order as the DOS program writes it: code page 862, letters from 128.
    Private Shared Function Dos(ByVal visual As String, ByVal width As Integer) As Byte()
        ' Each Hebrew letter from alef (U+05D0) up becomes 0x80 plus its distance from alef, so
        ' alef is 128, final nun (U+05DF) 143 and tav 154. Other characters keep their code as one
        ' byte. PadRight fills the field with spaces to its width but does not cut a longer
        ' string.
        Return visual.PadRight(width).Select(Function(c) If(AscW(c) >= &H5D0, CByte(&H80 + AscW(c) - &H5D0), CByte(AscW(c)))).ToArray()
    End Function

    ''' <summary>
    ''' One record of fixed-width fields: 9 for the barcode, four of 20, then 2, 3, 15, 15 and 2,
    ''' 126 bytes in all. The barcode 123456001 splits into SerialNum 123456 and CopyNum 001, with
    ''' Barcode2 *123456001*. Visual Hebrew is turned to logical order with digit runs kept: '  2
    ''' םולש' is stored as 'שלום 2', and 'ןהכ 813' as '813 כהן', which also splits into Line1 813
    ''' and Line2 כהן.
    ''' </summary>
    <Fact>
    Public Sub TopImportReadsTheFixedWidthDosFileIntoLogicalHebrew()
        Ui.Run(Sub()
                   Ui.Start()
                   MangProg = "top"
                   ' With ColorField Collection the picture follows the collection field: SS finds
                   ' the colors row for subsug.
                   ColorField = "Collection"
                   ExecuteData("insert into colors (val, picPath) VALUES ('SS', '" & WriteFile("ss.png", "subsug", System.Text.Encoding.ASCII) & "')", cnConfString)
                   Dim line As New List(Of Byte)
                   line.AddRange(Dos("123456001", 9))
                   line.AddRange(Dos("  2 םולש", 20))
                   line.AddRange(Dos("ןהכ", 20))
                   line.AddRange(Dos("ןהכ 813", 20))
                   line.AddRange(Dos("Vol 1", 20))
                   ' From the asserts, SS lands in Collection, ST1 in Line5 and the last field,
                   ' S9, in VolNum; Line3 and Line4 stay empty.
                   line.AddRange(Dos("SS", 2))
                   line.AddRange(Dos("ST1", 3))
                   line.AddRange(Dos("CUT", 15))
                   line.AddRange(Dos("", 15))
                   line.AddRange(Dos("S9", 2))
                   ' CR LF ends the record. Byte 26, the DOS end-of-file mark, then sits on a line
                   ' of its own and adds no book, so one row is stored.
                   line.AddRange({13, 10, 26, 13, 10})
                   IO.File.WriteAllBytes(Ui.Folder & "/barcode0.brc", line.ToArray())
                   Ui.FilesToOpen.Enqueue(Ui.Folder & "/barcode0.brc")
                   PrintFirstType()
                   MainForm.MenuBooks_Click(MainForm, EventArgs.Empty)
                   Assert.Equal(1, Ui.Rows("select * from DataTbl").Rows.Count)
                   Dim row As DataRow = Book(0)
                   Assert.Equal({"123456", "001", "שלום 2", "כהן", "813 כהן", "123456001", "*123456001*"}, {row("SerialNum"), row("CopyNum"), row("Title"), row("Author"), row("Category1"), row("Barcode1"), row("Barcode2")})
                   Assert.Equal({"813", "כהן", "", "", "ST1", "SS", "S9"}, {row("Line1"), row("Line2"), row("Line3"), row("Line4"), row("Line5"), row("Collection"), row("VolNum")})
                   Assert.Equal("subsug", Text(row("pic")))
               End Sub)
    End Sub

    ' A workbook with one sheet of inline strings, as Excel writes it.
    Private Shared Function Workbook(ByVal name As String, ByVal sheet As String, ByVal rows As String()()) As String
        Dim path As String = Ui.Folder & "/" & name
        IO.File.Delete(path)
        Using zip As New ZipArchive(IO.File.Create(path), ZipArchiveMode.Create)
            Dim part = Sub(entry As String, xml As String)
                           Using w As New IO.StreamWriter(zip.CreateEntry(entry).Open())
                               w.Write("<?xml version=""1.0"" encoding=""UTF-8""?>" & xml)
                           End Using
                       End Sub
            ' These four parts tie workbook.xml to worksheets/sheet1.xml through rId1. The sheet's
            ' name is what ReadSheet in the OleDb classes matches, ignoring case, against the
            ' [Name$] of the query.
            part("[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>")
            part("_rels/.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>")
            part("xl/workbook.xml", "<workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""" & sheet & """ sheetId=""1"" r:id=""rId1""/></sheets></workbook>")
            part("xl/_rels/workbook.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>")
            ' Each cell is an inline string addressed by column letter and 1-based row, with
            ' ChrW(65 + c) giving A for the first column, so only A to Z are possible; the
            ' 10-column sheet below runs A to J. ReadSheet takes the first row as column names, so
            ' head names the columns and only the later rows are data.
            part("xl/worksheets/sheet1.xml", "<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>" &
                 String.Concat(rows.Select(Function(r, i) "<row r=""" & (i + 1) & """>" & String.Concat(r.Select(Function(v, c) "<c r=""" & ChrW(65 + c) & (i + 1) & """ t=""inlineStr""><is><t>" & v & "</t></is></c>")) & "</row>")) &
                 "</sheetData></worksheet>")
        End Using
        Return path
    End Function

    ''' <summary>
    ''' Item and copy are padded to six and three digits for the barcode, 12345 and 7 giving
    ''' 012345007. SerialNum keeps the padded 012345, while CopyNum keeps the bare 7. The title is
    ''' trimmed, sort goes to Category1, cuter AB CD splits into Line1 and Line2, and subsite SB
    ''' goes to Line5. The empty row ends the import, so the 999 row after it is not stored.
    ''' </summary>
    <Fact>
    Public Sub TopCsvImportPadsTheBarcodeAndStopsAtAnAllZeroRow()
        Ui.Run(Sub()
                   Ui.Start()
                   MangProg = "top_csv"
                   Dim head As String() = {"item", "copy", "title", "author", "sort", "volume", "subsite", "cuter", "subsug", "site"}
                   Ui.FilesToOpen.Enqueue(Workbook("barcode0.xlsx", "TopCsv", {head,
                       New String() {"12345", "7", " Title ", "Author", "813", "V1", "SB", "AB CD", "SG", "S1"},
                       New String() {"", "", "", "", "", "", "", "", "", ""},
                       New String() {"999", "1", "After", "", "", "", "", "", "", ""}}))
                   PrintFirstType()
                   MainForm.MenuBooks_Click(MainForm, EventArgs.Empty)
                   Dim rows As DataTable = Ui.Rows("select * from DataTbl")
                   Assert.Equal(1, rows.Rows.Count)
                   Dim row As DataRow = rows.Rows(0)
                   Assert.Equal({"012345007", "012345", "7", "Title", "813", "AB", "CD", "SB"}, {row("Barcode1"), row("SerialNum"), row("CopyNum"), row("Title"), row("Category1"), row("Line1"), row("Line2"), row("Line5")})
                   Assert.Single(Ui.Reports)
               End Sub)
    End Sub

    ''' <summary>
    ''' Each field ends with ~~~, so the first line carries the seventeen fields (fields(0) is
    ''' unused) and the second just one. SortCode 13 takes field 13 as the call number: runs of
    ''' spaces collapse to one and the ends are trimmed, giving Category1 813 AB CD, which splits
    ''' into Line1 to Line3. Field 4, 0003, becomes c. 3, and field 17, 02, becomes Vol. 2. The
    ''' colon is dropped from the title, and field 6 lands in Line5.
    ''' </summary>
    <Fact>
    Public Sub AlefImportSplitsTheSortCodeIntoLinesWithTheSpecialPrefixes()
        Ui.Run(Sub()
                   Ui.Start()
                   MangProg = "alef"
                   SortCode = 13
                   SpecialReadFile = True
                   Dim fields(17) As String
                   For i As Integer = 1 To 17
                       fields(i) = "f" & i
                   Next
                   fields(1) = "000123"
                   fields(4) = "0003"
                   fields(11) = "Title: sub"
                   fields(13) = "  813   AB  CD "
                   fields(17) = "02"
                   Ui.FilesToOpen.Enqueue(WriteFile("barcodes_aleph_500_seq.dat", String.Concat(fields.Skip(1).Select(Function(f) f & "~~~")) & vbCrLf & "000124~~~" & vbCrLf, System.Text.Encoding.UTF8))
                   PrintFirstType()
                   MainForm.MenuBooks_Click(MainForm, EventArgs.Empty)
                   Dim row As DataRow = Book(0)
                   Assert.Equal({"000123", "Title sub", "c. 3", "Vol. 2", "813 AB CD", "813", "AB", "CD", "f6"}, {row("Barcode1"), row("Title"), row("CopyNum"), row("VolNum"), row("Category1"), row("Line1"), row("Line2"), row("Line3"), row("Line5")})
                   ' A shorter line keeps nothing of the line before it.
                   Assert.Equal({"000124", "", "", ""}, {Book(1)("Barcode1"), Book(1)("Title"), Book(1)("Line1"), Book(1)("Line5")})
               End Sub)
    End Sub

    ''' <summary>
    ''' Dana's record has name, id, street, house number and remark; Avi's has only name and id.
    ''' BARC is first name then last, Dana Cohen, and BARC1 the reverse. RADR joins RSTR and RHN as
    ''' Herzl 12, and REM is stored as RREM. The import shows both rows in the readers list and
    ''' prints once, with Avi Levi in the report.
    ''' </summary>
    <Fact>
    Public Sub SapirReadersImportBuildsNamesAndAddressThenShowsAndPrintsTheList()
        Ui.Run(Sub()
                   Ui.Start()
                   Ui.FilesToOpen.Enqueue(WriteFile("barcode2.txt", Tagged("RFN:Dana", "RLN:Cohen", "RID:777", "RSTR:Herzl", "RHN:12", "REM:note", "@@:",
                                                                        "RFN:Avi", "RLN:Levi", "RID:778", "@@:"), System.Text.Encoding.Unicode))
                   Ui.Answer(Of frmChosseRDP)(Sub(f) f.lstJobs.SelectedIndex = 0)
                   MainForm.MenuReaders.PerformClick()
                   Dim readers As DataTable = Ui.Rows("select * from DataReader order by LineID")
                   Assert.Equal(2, readers.Rows.Count)
                   Dim dana As DataRow = readers.Rows(0)
                   Assert.Equal({"Dana Cohen", "Cohen Dana", "Herzl 12", "12", "note", "777"}, {dana("BARC"), dana("BARC1"), dana("RADR"), dana("RHN"), dana("RREM"), dana("RID")})
                   Assert.False(IsDBNull(dana("barcodePic")))
                   Assert.Equal(2, Ui.Child(Of FrmReadersData)().DataGridView1.RowCount)
                   Assert.Contains("BARC=Avi Levi", Ui.Reports.Single())
                   ' A second import leaves only its own readers.
                   ReadSapirReader(WriteFile("barcode2.txt", Tagged("RFN:Rina", "RID:779", "@@:"), System.Text.Encoding.Unicode))
                   Assert.Equal("Rina", Ui.Rows("select * from DataReader").Rows.Cast(Of DataRow).Single()("RFN"))
               End Sub)
    End Sub

    ''' <summary>
    ''' One book, Old, is stored first, and lblQty shows 1. In the add dialog the test tries an
    ''' empty box, a lookup without an API key and barcode 9, and expects exactly two messages
    ''' mentioning a barcode, in that order. 5001 is then added, the file adds 6001 with
    ''' AlmaRemoveSymbols off, a grid row is double-clicked and cmdPrint prints once. At the end Old
    ''' is gone, leaving 5001 then 6001.
    ''' </summary>
    <Fact>
    Public Sub AlmaAddsBooksByBarcodeAndFromAFileDeletesRowsAndPrints()
        Ui.Run(Sub()
                   Ui.Start()
                   MangProg = "alma"
                   AlmaAPIkey = "KEY"
                   ExecuteData("insert into DataTbl (Title, Barcode1) VALUES ('Old', '1')", "")
                   ' This file is never passed by path, yet the lookup of 5001 yields its title,
                   ' call number and internal_note_2.
                   WriteFile("alma_items.xml", "<items><item><title>Sefer</title><author>Mehaber</author><call_number>ילדים 823 רול</call_number><barcode>5001</barcode><internal_note_2>red</internal_note_2></item></items>", System.Text.Encoding.UTF8)
                   Dim file As String = WriteFile("barcode.xml", "<rows><r><title>From File</title><author>A</author><call_number>900 X</call_number><barcode>6001</barcode><internal_note_2>n</internal_note_2><title_abcnph>From File</title_abcnph></r></rows>", System.Text.Encoding.UTF8)
                   Dim asked As String = ""
                   Ui.Answer(Of frmAlmaBooksQ)(Sub(f)
                                                   asked = f.lblQty.Text
                                                   f.cmdOk.PerformClick()
                                               End Sub)
                   Ui.Answer(Of frmAddAlmaBooksToList)(Sub(f)
                                                           f.cmdOk.PerformClick()
                                                           AlmaAPIkey = ""
                                                           f.barcode.Text = "5001"
                                                           f.cmdOk.PerformClick()
                                                           AlmaAPIkey = "KEY"
                                                           f.barcode.Text = "9"
                                                           f.cmdOk.PerformClick()
                                                           f.barcode.Text = "5001"
                                                           f.cmdOk.PerformClick()
                                                           AlmaRemoveSymbols = False
                                                           Ui.FilesToOpen.Enqueue(file)
                                                           f.cmdReadFromFile.PerformClick()
                                                           Ui.DoubleClick(f.DataGridView1, 2)
                                                           PrintFirstType()
                                                           f.cmdPrint.PerformClick()
                                                       End Sub)
                   MainForm.MenuBooks_Click(MainForm, EventArgs.Empty)
                   Assert.Equal("1", asked)
                   Assert.Equal({"תקלה בחיפוש/ברקוד לא נמצא", "ברקוד לא נמצא"}, Ui.Messages.Where(Function(m) m.Contains("ברקוד")))
                   Dim rows As DataTable = Ui.Rows("select * from DataTbl order by LineID")
                   Assert.Equal({"5001", "6001"}, rows.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Barcode1"))))
                   ' The call number goes whole to Category1 and is split on spaces into Line1 to
                   ' Line3; internal_note_2 goes to Category2.
                   Assert.Equal({"Sefer", "*5001*", "ילדים 823 רול", "red", "ילדים", "823", "רול"}, {rows.Rows(0)("Title"), rows.Rows(0)("Barcode2"), rows.Rows(0)("Category1"), rows.Rows(0)("Category2"), rows.Rows(0)("Line1"), rows.Rows(0)("Line2"), rows.Rows(0)("Line3")})
                   ' Without the removal of symbols the call number stays as it is.
                   Assert.Equal("900 X", rows.Rows(1)("Category1"))
                   Assert.Contains("Title=From File", Ui.Reports.Single())
               End Sub)
    End Sub
End Class
