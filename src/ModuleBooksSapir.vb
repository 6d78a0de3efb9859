' Imports book-copy label records into the DataTbl table of an OLE DB database, from either a
' tagged text file or an XML file, writing one row per record. Both readers first empty the table
' through DeleteDataTable. They then fill the module-level fields for one record and call
' Save_Rec, which turns those fields into a new row with truncated text, a color picture, a logo
' and two CODE39 barcode images. The module fields are the only channel between the readers and
' Save_Rec. init_rec must clear them between records so that a value missing from one record is
' not taken from the previous one.
Imports System.Data.OleDb
Imports System.IO
Imports System.Xml
Imports System.Math
Imports System.Diagnostics.FileVersionInfo

Module ModuleBooksSapir

    ''' <summary>
    ''' Fields of the record being imported, shared by the readers and Save_Rec. TI, AU and SN go to
    ''' Title, Author and SerialNum, and CA, CN1 and CN each go to both a Category column and a Line
    ''' column.
    ''' </summary>
    Dim TI, AU, CA, CN1, CN, SN As String
    ''' <summary>
    ''' CNC goes to CopyNum, CLO to Collection, CCL to Line4 and CVO to the CVO column, while CBR
    ''' feeds one barcode text column and one barcode image; VolNum is only filled by the XML
    ''' reader.
    ''' </summary>
    Dim CNC, CLO, CLOPIC, VolNum, CCL, CBR, CVO As String
    ''' <summary>
    ''' barc and barcis are composed by both readers from SN, ISNO and CNC joined with "$M"; TY goes
    ''' to Line5, and color is only filled by the XML reader.
    ''' </summary>
    Dim TY, ISNO, ISDS, barc, barcis, color As String
    Dim cc(22) As Integer
    Dim MaxChild As Integer

    ''' <summary>
    ''' Sets every string field back to empty; the text reader calls it before the first record and
    ''' after each save, and the XML reader calls it before each row.
    ''' </summary>
    Public Sub init_rec()
        Try
            TI = ""
            AU = ""
            CA = ""
            CN1 = ""
            CN = ""
            SN = ""
            CNC = ""
            CLO = ""
            CLOPIC = ""

            CCL = ""
            CBR = ""
            CVO = ""
            TY = ""
            ISNO = ""
            ISDS = ""
            barc = ""
            VolNum = ""
            barcis = ""
            color = ""
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds one row to DataTbl from the current field values. russit False trims stray question
    ''' marks from the category fields first; ColorField, ColorValSearch, BarcodeField, MangProg,
    ''' CustName1 and cnString steer the result. Errors are shown and swallowed, so a reader loop
    ''' goes on with its next record.
    ''' </summary>
    Public Sub Save_Rec(ByVal russit As Boolean)
        ' Declared outside the Try so the Catch can close a connection that was opened before the
        ' failure.
        Dim con1 As OleDbConnection = Nothing
        Try
            Dim da As OleDbDataAdapter
            Dim scb As OleDbCommandBuilder
            Dim ds As DataSet
            Dim sql As String
            Dim dr As DataRow
            Dim clopic As String
            Dim clopicS As String
            Dim waspic As Boolean
            con1 = New OleDbConnection
            ds = New DataSet
            con1.ConnectionString = cnString
            con1.Open()
            'getting the structure of the table
            sql = "select * from DataTbl"
            ' Fill loads every existing DataTbl row only so the DataSet gets the table's columns;
            ' those rows stay Unchanged, so the later Update inserts just the new row.
            da = New OleDbDataAdapter(sql, con1)
            da.Fill(ds, "DataTbl")
            'with this command builder we will insert new values
            scb = New OleDbCommandBuilder(da)

            dr = ds.Tables("DataTbl").NewRow
            ' Mid(x, 1, 50) keeps at most the first 50 characters, so longer values are cut rather
            ' than rejected, and an empty field stays empty.
            dr("Title") = Mid(TI, 1, 50)
            dr("Author") = Mid(AU, 1, 50)
            dr("CopyNum") = Mid(CNC, 1, 50)
            dr("SerialNum") = Mid(SN, 1, 50)
            dr("Collection") = Mid(CLO, 1, 50)
            ' VolNum, CCL, TY, CVO and color are stored without the 50-character cut.
            dr("VolNum") = VolNum

            ' CBR goes into Barcode1 only when BarcodeField is "CBR", and into Barcode2 otherwise.
            ' The two barcode images further down follow the same switch.
            Select Case BarcodeField
                Case "CBR"
                    dr("Barcode1") = CBR
                    dr("Barcode2") = ""
                Case Else
                    dr("Barcode1") = ""
                    dr("Barcode2") = CBR
            End Select
            ' For each of CA, CN1 and CN, a leading and then a trailing character whose Asc code
            ' is 63 (the question mark) is removed, each only while the string is longer than one
            ' character. Example: "?813?" becomes "813?" and then "813". "??" becomes "?", and
            ' that single character is kept.
            If russit = False Then


                If Len(CA) > 1 Then
                    If Asc(Mid(CA, 1, 1)) = 63 Then CA = Mid(CA, 2)
                End If
                If Len(CA) > 1 Then
                    If Asc(Mid(CA, Len(CA), 1)) = 63 Then CA = Mid(CA, 1, Len(CA) - 1)
                End If

                If Len(CN1) > 1 Then
                    If Asc(Mid(CN1, 1, 1)) = 63 Then CN1 = Mid(CN1, 2)
                End If
                If Len(CN1) > 1 Then
                    If Asc(Mid(CN1, Len(CN1), 1)) = 63 Then CN1 = Mid(CN1, 1, Len(CN1) - 1)
                End If

                If Len(CN) > 1 Then
                    If Asc(Mid(CN, 1, 1)) = 63 Then CN = Mid(CN, 2)
                End If
                If Len(CN) > 1 Then
                    If Asc(Mid(CN, Len(CN), 1)) = 63 Then CN = Mid(CN, 1, Len(CN) - 1)
                End If

            Else

            End If
            ' The same three category values fill both the Category and the Line columns.
            dr("Category1") = Mid(CA, 1, 50)
            dr("Category2") = Mid(CN1, 1, 50)
            dr("Category3") = Mid(CN, 1, 50)
            dr("Line1") = Mid(CA, 1, 50)
            dr("Line2") = Mid(CN1, 1, 50)
            dr("Line3") = Mid(CN, 1, 50)
            dr("Line4") = CCL
            dr("Line5") = TY
            dr("CVO") = CVO
            dr("color") = color
            dr("ISNO") = Mid(ISNO, 1, 50)
            dr("ISDS") = Mid(ISDS, 1, 50)
            dr("custName") = CustName1
            ' comma1 always holds a literal hyphen.
            dr("comma1") = "-"
            Dim LogoPic() As Byte
            ' logo.jpg in the startup folder is preferred and whdot.jpg is the fallback; with
            ' neither file present, LogoPic is left unset in the new row.
            If IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\logo.jpg") Then
                LogoPic = IO.File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\logo.jpg")
                dr("LogoPic") = LogoPic
            ElseIf IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\whdot.jpg") Then
                Dim whPic() As Byte
                whPic = IO.File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\whdot.jpg")
                dr("LogoPic") = whPic
            End If
            clopic = ""
            clopicS = ""
            ' Picks which field's value is looked up for the color picture. With MangProg
            ' "sapirxml", "CLO" uses VolNum and "TY" uses color, which the XML reader fills from
            ' SubType and color. An unknown ColorField leaves clopic empty, which later falls
            ' through to whdot.jpg.
            Select Case ColorField
                Case "CLO"
                    clopic = CLO
                    If MangProg = "sapirxml" Then clopic = VolNum
                Case "CCL"
                    clopic = CCL
                Case "CA"
                    clopic = CA
                Case "TY"
                    clopic = TY
                    If MangProg = "sapirxml" Then clopic = color
                Case "CN1"
                    clopic = CN1
                Case "CN1CLO"
                    clopic = CN1
                Case Else

            End Select

            ' CN1 is looked up first with mode "ALL"; CLO is tried with mode "START" only when CN1
            ' is empty or its lookup returns "". A non-empty path for CN1 sets waspic even if the
            ' file is missing, so whdot.jpg is used then and CLO is not tried.
            If ColorField = "CN1CLO" Then
                waspic = False
                If CN1 <> "" Then
                    clopic = getColorPic(CN1, "ALL")
                    If clopic <> "" Then
                        waspic = True

                        ' getColorPic is used as a file path here, and a path to a missing file
                        ' falls back to whdot.jpg just like an empty result.
                        If IO.File.Exists(clopic) Then
                            Dim picctr() As Byte
                            picctr = IO.File.ReadAllBytes(clopic)
                            dr("pic") = picctr
                        ElseIf IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\whdot.jpg") Then
                            Dim whPic() As Byte
                            whPic = IO.File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\whdot.jpg")
                            dr("pic") = whPic
                        End If
                    Else
                        If IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\whdot.jpg") Then
                            Dim whPic() As Byte
                            whPic = IO.File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\whdot.jpg")
                            dr("pic") = whPic
                        End If
                    End If
                End If
                ' Reached with waspic False when CN1 was empty or found no picture; the same
                ' path-or-placeholder rule then applies to CLO.
                If waspic = False Then
                    If CLO <> "" Then
                        clopic = getColorPic(CLO, "START")
                        If clopic <> "" Then
                            waspic = True

                            If IO.File.Exists(clopic) Then
                                Dim picctr() As Byte
                                picctr = IO.File.ReadAllBytes(clopic)
                                dr("pic") = picctr
                            ElseIf IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\whdot.jpg") Then
                                Dim whPic() As Byte
                                whPic = IO.File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\whdot.jpg")
                                dr("pic") = whPic
                            End If
                        Else
                            If IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\whdot.jpg") Then
                                Dim whPic() As Byte
                                whPic = IO.File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\whdot.jpg")
                                dr("pic") = whPic
                            End If
                        End If
                    Else
                        ' Neither CN1 nor CLO gave a picture path, so the placeholder is stored.
                        If IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\whdot.jpg") Then
                            Dim whPic() As Byte
                            whPic = IO.File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\whdot.jpg")
                            dr("pic") = whPic
                        End If
                    End If

                End If
            Else
                ' Every mode other than "CN1CLO" does a single lookup of the chosen value with the
                ' configured ColorValSearch mode.
                If clopic <> "" Then
                    clopicS = getColorPic(clopic, ColorValSearch)
                    If clopicS <> "" Then

                        If IO.File.Exists(clopicS) Then
                            Dim picctr() As Byte
                            picctr = IO.File.ReadAllBytes(clopicS)
                            dr("pic") = picctr
                        ElseIf IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\whdot.jpg") Then
                            Dim whPic() As Byte
                            whPic = IO.File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\whdot.jpg")
                            dr("pic") = whPic
                        End If
                    Else
                        If IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\whdot.jpg") Then
                            Dim whPic() As Byte
                            whPic = IO.File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\whdot.jpg")
                            dr("pic") = whPic
                        End If
                    End If
                Else
                    ' An empty source value gets the placeholder picture without any lookup.
                    If IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\whdot.jpg") Then
                        Dim whPic() As Byte
                        whPic = IO.File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\whdot.jpg")
                        dr("pic") = whPic
                    End If

                End If
            End If
            ' The two barcode images always carry the two different values in swapped order.
            ' Example: SN "123", CNC "2", CBR "9876" and BarcodeField "CBR" give barcodePic "9876"
            ' and BarcodePic2 "123$M2"; any other BarcodeField swaps them.
            Dim bc1 As OnBarcode.Barcode.Linear
            bc1 = New OnBarcode.Barcode.Linear
            bc1.Type = OnBarcode.Barcode.BarcodeType.CODE39
            If BarcodeField = "CBR" Then
                bc1.Data = CBR
            Else
                bc1.Data = SN & "$M" & CNC
            End If
            bc1.X = 1
            bc1.Y = 25
            bc1.ShowText = False
            Dim bct1 As Byte()

            ' The rendered image bytes are stored directly in the binary column.
            bct1 = bc1.drawBarcodeAsBytes()
            dr("barcodePic") = bct1

            Dim bc2 As OnBarcode.Barcode.Linear
            bc2 = New OnBarcode.Barcode.Linear
            bc2.Type = OnBarcode.Barcode.BarcodeType.CODE39
            If BarcodeField <> "CBR" Then
                bc2.Data = CBR
            Else
                bc2.Data = SN & "$M" & CNC
            End If

            bc2.X = 1
            bc2.Y = 25
            bc2.ShowText = False
            Dim bct2 As Byte()
            bct2 = bc2.drawBarcodeAsBytes()
            dr("BarcodePic2") = bct2
            ' Update sends only the added row, because the filled rows are unchanged.
            ds.Tables("DataTbl").Rows.Add(dr)
            da.Update(ds, "DataTbl")
            ' The connection is closed on the success path here and in the Catch on failure, not
            ' in a Finally block.
            con1.Close()


        Catch ex As Exception
            ' The current record is not saved; the message names the exception text only.
            If con1 IsNot Nothing Then con1.Close()
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Reads a tagged text file of "TAG:value" lines, in which a line starting with "@@:" ends a
    ''' record. The label table is emptied first, and nothing is read if DeleteDataTable returns
    ''' False.
    ''' </summary>
    Public Sub ReadSapirBooks(ByVal fileName As String, ByVal russit As Boolean)
        ' ReadLine returns Nothing at end of file. Mid and InStr treat Nothing as an empty string,
        ' so that last pass changes nothing before the loop test ends it. Fields read after the
        ' last "@@:" line are never saved.
        Try


            Dim line As String
            Dim i, i1, count As Integer
            Dim par, [rem] As String
            If DeleteDataTable() = False Then Exit Sub
            ' The file is decoded as UTF-16 little-endian text.
            Dim file As New System.IO.StreamReader(fileName, System.Text.Encoding.Unicode)
            init_rec()
            Do
                line = file.ReadLine()
                If Mid(line, 1, 3) = "@@:" Then
                    ' Both composite keys are built before the '?' handling and the save, from the
                    ' values as read.
                    barc = SN & "$M" & CNC
                    barcis = SN & "$M" & ISNO & "$M" & CNC
                    ' Before Save_Rec runs, CA gets extra handling. A leading '?' is dropped,
                    ' which also cuts CA to 100 characters, and so is a trailing '?'. If any '?'
                    ' is still left inside, CA is then rebuilt reversed without the '?'
                    ' characters.
                    If russit = False Then
                        count = 0
                        [rem] = ""
                        If Len(CA) > 1 Then
                            If Chr(Asc(Mid(CA, 1, 1))) = "?" Then CA = Mid(CA, 2, 100)
                        End If
                        If Len(CA) > 1 Then
                            If Asc(Mid(CA, Len(CA), 1)) = 63 Then CA = Mid(CA, 1, Len(CA) - 1)
                        End If
                        ' Each non-'?' character is prepended, so rem ends up reversed. Example:
                        ' "ab?c" gives count 1 and rem "cba", so CA becomes "cba". "abc" has count
                        ' 0 and stays unchanged, not reversed.
                        For i = 1 To Len(CA)
                            If Chr(Asc(Mid(CA, i, 1))) <> "?" Then
                                [rem] = Mid(CA, i, 1) & [rem]
                            Else
                                count = count + 1
                            End If
                        Next
                        If count > 0 Then CA = [rem]
                    End If
                    ' The text format has no color tag, so color is forced empty for every record.
                    color = ""
                    Save_Rec(russit)
                    ' Clears the fields so the next record starts empty.
                    init_rec()
                Else
                    ' The tag ends at the first colon, so values may contain colons. Lines without
                    ' a colon and unknown tags are ignored, and a tag repeated within a record
                    ' keeps its last value.
                    i1 = InStr(line, ":")
                    If i1 > 0 Then
                        par = Mid(line, 1, i1 - 1)
                        If par = "TI" Then
                            ' A length of Len(line) is always enough to take everything after the
                            ' colon.
                            TI = Mid(line, i1 + 1, Len(line))
                        ElseIf par = "AU" Then
                            AU = Mid(line, i1 + 1, Len(line))
                        ElseIf par = "CA" Then
                            CA = Mid(line, i1 + 1, Len(line))
                        ElseIf par = "CN1" Then
                            CN1 = Mid(line, i1 + 1, Len(line))
                        ElseIf par = "CN" Then
                            CN = Mid(line, i1 + 1, Len(line))
                        ElseIf par = "SN" Then
                            SN = Mid(line, i1 + 1, Len(line))
                        ElseIf par = "CNC" Then
                            CNC = Mid(line, i1 + 1, Len(line))
                        ElseIf par = "CLO" Then
                            CLO = Mid(line, i1 + 1, Len(line))
                        ElseIf par = "CCL" Then
                            CCL = Mid(line, i1 + 1, Len(line))
                        ElseIf par = "CBR" Then
                            CBR = Mid(line, i1 + 1, Len(line))
                        ElseIf par = "CVO" Then
                            CVO = Mid(line, i1 + 1, Len(line))
                        ElseIf par = "TY" Then
                            TY = Mid(line, i1 + 1, Len(line))
                        ElseIf par = "ISNO" Then
                            ISNO = Mid(line, i1 + 1, Len(line))
                        ElseIf par = "ISDS" Then
                            ISDS = Mid(line, i1 + 1, Len(line))
                        End If

                    End If
                End If

            Loop Until line Is Nothing

            file.Close()
            ' Shown even when some records failed in Save_Rec, since those errors are handled
            ' there.
            MyFlashBox("הנתונים נשמרו", 1000)
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the XML into a DataSet whose first table has the expected columns predefined as
    ''' strings, then saves one record per row of Tables(0). Columns are matched by name, so their
    ''' order does not matter and unlisted columns are ignored.
    ''' </summary>
    Public Sub ReadSapirBooksXML(ByVal fileName As String, ByVal russit As Boolean)
        ' Declared outside the Try so the Catch can close the file if parsing fails.
        Dim fs As FileStream = Nothing
        Try


            Dim i1 As Long
            Dim myColumnIndex As Integer
            Dim myColumnName As String
            If DeleteDataTable() = False Then Exit Sub

            Dim myDataSet As New DataSet()
            Dim myDataTable As New DataTable("CopyData")
            myDataTable.Columns.Add("title", GetType(System.String))
            myDataTable.Columns.Add("author", GetType(System.String))
            myDataTable.Columns.Add("itemNo", GetType(System.String))
            myDataTable.Columns.Add("cutter", GetType(System.String))
            myDataTable.Columns.Add("CN1", GetType(System.String))
            myDataTable.Columns.Add("dewey", GetType(System.String))
            myDataTable.Columns.Add("copyNo", GetType(System.String))
            myDataTable.Columns.Add("copyLocation", GetType(System.String))
            myDataTable.Columns.Add("copyClass", GetType(System.String))
            myDataTable.Columns.Add("barcode", GetType(System.String))
            myDataTable.Columns.Add("materialType", GetType(System.String))
            myDataTable.Columns.Add("issueNumber", GetType(System.String))
            myDataTable.Columns.Add("issueDescription", GetType(System.String))
            myDataTable.Columns.Add("copyVolume", GetType(System.String))
            myDataTable.Columns.Add("SubType", GetType(System.String))
            myDataTable.Columns.Add("color", GetType(System.String))
            myDataSet.Tables.Add(myDataTable)
            fs = New FileStream(fileName, FileMode.Open)
            Dim xmlSettings As New XmlReaderSettings()
            ' DTDs are ignored and no resolver is set, so the reader fetches no external entities
            ' or DTD files while parsing.
            xmlSettings.DtdProcessing = DtdProcessing.Ignore
            xmlSettings.XmlResolver = Nothing
            Dim xmlRead As XmlReader = XmlReader.Create(fs, xmlSettings)
            myDataSet.ReadXml(xmlRead, XmlReadMode.Auto)
            xmlRead.Close()
            fs.Close()
            If myDataSet.Tables.Count = 0 Then
                MyFlashBox("הנתונים נשמרו", 1000)

                Exit Sub
            Else

                ' Each row starts from cleared fields, so a column that is empty or missing in
                ' this row cannot keep a value from the previous row.
                For i1 = 0 To myDataSet.Tables(0).Rows.Count() - 1
                    init_rec()
                    For myColumnIndex = 0 To myDataSet.Tables(0).Columns.Count() - 1
                        myColumnName = myDataSet.Tables(0).Columns.Item(myColumnIndex).ToString()
                        If myColumnName = "title" Then
                            ' A DBNull cell turns into an empty string through ToString.
                            TI = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        ElseIf myColumnName = "author" Then
                            AU = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        ElseIf myColumnName = "itemNo" Then
                            ' itemNo fills SN, cutter fills CA and dewey fills CN; copyNo,
                            ' copyLocation and copyClass fill CNC, CLO and CCL below.
                            SN = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        ElseIf myColumnName = "cutter" Then
                            CA = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        ElseIf myColumnName = "CN1" Then
                            CN1 = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        ElseIf myColumnName = "dewey" Then
                            CN = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        ElseIf myColumnName = "copyNo" Then
                            CNC = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        ElseIf myColumnName = "copyLocation" Then
                            CLO = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        ElseIf myColumnName = "copyClass" Then
                            CCL = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        ElseIf myColumnName = "barcode" Then
                            CBR = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        ElseIf myColumnName = "materialType" Then
                            TY = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString

                        ElseIf myColumnName = "issueNumber" Then
                            ISNO = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        ElseIf myColumnName = "issueDescription" Then
                            ISDS = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        ElseIf myColumnName = "copyVolume" Then
                            CVO = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        ElseIf myColumnName = "SubType" Then
                            ' SubType fills VolNum, which Save_Rec writes to the VolNum column and
                            ' uses as the color source under MangProg "sapirxml".
                            VolNum = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        ElseIf myColumnName = "color" Then
                            color = myDataSet.Tables(0).Rows(i1)(myColumnIndex).ToString
                        End If
                    Next myColumnIndex
                    ' Unlike the text reader, CA gets no '?' rebuilding here; only Save_Rec's trim
                    ' of one leading and one trailing '?' applies when russit is False.
                    barc = SN & "$M" & CNC
                    barcis = SN & "$M" & ISNO & "$M" & CNC
                    Save_Rec(russit)
                Next i1
            End If
            MyFlashBox("הנתונים נשמרו", 1000)
        Catch ex As Exception
            ' Only the stream is closed on failure; rows saved before the error stay in DataTbl.
            If fs IsNot Nothing Then fs.Close()
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

End Module
