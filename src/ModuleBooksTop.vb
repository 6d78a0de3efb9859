' Imports library book records into DataTbl, the table of the database that cnString names, from
' either an Excel sheet or a fixed-width text file. Each reader first calls
' Module1.DeleteDataTable and stops if it returns False. For each source row it then calls
' init_rec, fills the module-level fields, splits one field into lines and calls Save_Rec.
' Save_Rec reads whatever the reader last left in the shared fields, so they must be set before
' each call. Save_Rec also attaches logo, colour and Code 39 barcode images read from the
' application folder.
Imports System.Data.OleDb
Imports System.IO
Module ModuleBooksTop

    ''' <summary>
    ''' Holds the space-separated parts that Save_Rec writes to the Line columns. Each reader
    ''' replaces it with the result of a Split, so its length is the number of parts, not 11.
    ''' </summary>
    Dim lines(10) As String
    Dim TI As String
    Dim AU As String
    Dim SortCode As String
    Dim Volume As String
    Dim SN As String
    Dim CopyNum As String
    Dim SubSite As String
    Dim Cutter As String
    Dim Site As String
    Dim SubSug As String
    Dim barcode As String
    ''' <summary>
    ''' Clears every record field and replaces lines with an 11-slot array whose first five entries
    ''' are empty strings and the rest Nothing, so no value carries over from the previous record.
    ''' </summary>
    Public Sub init_rec()
        Try

            TI = ""
            AU = ""
            SortCode = ""
            Volume = ""
            SN = ""
            CopyNum = ""
            SubSite = ""
            Cutter = ""
            Site = ""
            SubSug = ""
            barcode = ""

            Dim c As Integer
            lines = New String(10) {}
            For c = 0 To 4
                lines(c) = ""
            Next c
        Catch ex As Exception
            Share_Module.CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Opens a new connection and fills the whole DataTbl. The OleDbCommandBuilder creates the
    ''' INSERT that da.Update runs, so every call loads the full table to add one row. Errors are
    ''' shown and swallowed, so a failing record does not stop the caller's loop.
    ''' </summary>
    Sub Save_Rec()
        Dim cnTemp As New OleDbConnection
        Try

            Dim ds As New DataSet
            Dim da As OleDbDataAdapter
            Dim cmdb As OleDbCommandBuilder
            Dim newRow As DataRow
            Dim strSQL As String
            Dim color As String
            Dim imagefile As String
            Dim c As Integer

            cnTemp.ConnectionString = cnString
            cnTemp.Open()
            strSQL = "select * from DataTbl"
            da = New OleDbDataAdapter(strSQL, cnTemp)
            da.Fill(ds, "DataTbl")
            cmdb = New OleDbCommandBuilder(da)
            newRow = ds.Tables("DataTbl").NewRow()
            newRow("Title") = Mid(TI, 1, 50)
            newRow("Author") = Mid(AU, 1, 50)
            newRow("CopyNum") = Mid(CopyNum, 1, 50)
            newRow("SerialNum") = Mid(SN, 1, 50)
            newRow("Collection") = SubSug
            newRow("VolNum") = Site

            newRow("Barcode1") = barcode
            ' The asterisks are the Code 39 start and stop character, so this column holds text
            ' ready for a barcode font.
            newRow("Barcode2") = "*" & barcode & "*"
            newRow("Category1") = Mid(SortCode, 1, 50)
            newRow("Category2") = Mid(Volume, 1, 50)
            newRow("Category3") = Mid(Cutter, 1, 50)
            ' After the first loop c equals lines.Length, so the next loop clears only the Line
            ' columns up to Line4 that got no part. Example: SortCode "A B" gives lines of length
            ' 2, so Line1 = "A" and Line2 = "B", and with c = 2 Line3 and Line4 are cleared. When
            ' SortCode is empty, c is 0 and Line1 to Line4 are all cleared.
            If SortCode <> "" Then
                For c = 0 To lines.Length - 1
                    newRow("Line" & c + 1) = lines(c)
                Next c
            Else
                c = 0
            End If
            For c = c To 3
                newRow("Line" & c + 1) = ""
            Next c
            ' Line5 is set from SubSite after the loops, so it replaces any fifth part written
            ' above.
            newRow("Line5") = Mid(SubSite, 1, 50)

            newRow("ISNO") = ""
            newRow("ISDS") = ""

            newRow("custName") = Module1.CustName1

            newRow("comma1") = "-"

            ' logo.jpg is preferred and whdot.jpg is the fallback. With neither file, LogoPic is
            ' left unset.
            If File.Exists(Application.StartupPath & "\logo.jpg") Then
                Dim img() As Byte
                img = File.ReadAllBytes(Application.StartupPath & "\logo.jpg")
                newRow("LogoPic") = img
            ElseIf File.Exists(Application.StartupPath & "\whdot.jpg") Then
                Dim img() As Byte
                img = File.ReadAllBytes(Application.StartupPath & "\whdot.jpg")
                newRow("LogoPic") = img
            End If
            imagefile = ""
            color = ""
            ' A colour picture is looked up only when ColorField is "Collection", using SubSug as
            ' the key. Otherwise whdot.jpg is used if present, and the same happens when the
            ' lookup returns an empty string or a path that does not exist.
            If ColorField = "Collection" Then
                imagefile = SubSug
            End If
            If imagefile <> "" Then
                color = Module1.getColorPic(imagefile, Module1.ColorValSearch)
                If color <> "" Then

                    If File.Exists(color) Then
                        Dim img() As Byte
                        img = File.ReadAllBytes(color)
                        newRow("pic") = img
                    ElseIf File.Exists(Application.StartupPath & "\whdot.jpg") Then
                        Dim img() As Byte
                        img = File.ReadAllBytes(Application.StartupPath & "\whdot.jpg")
                        newRow("pic") = img
                    End If
                Else
                    If File.Exists(Application.StartupPath & "\whdot.jpg") Then
                        Dim img() As Byte
                        img = File.ReadAllBytes(Application.StartupPath & "\whdot.jpg")
                        newRow("pic") = img
                    End If
                End If
            Else
                If File.Exists(Application.StartupPath & "\whdot.jpg") Then
                    Dim img() As Byte
                    img = File.ReadAllBytes(Application.StartupPath & "\whdot.jpg")
                    newRow("pic") = img
                End If
            End If

            ' Draws the barcode value as a Code 39 image with module width 1 and height 25 and no
            ' human-readable text.
            Dim b As New OnBarcode.Barcode.Linear
            b.Type = OnBarcode.Barcode.BarcodeType.CODE39
            b.Data = barcode
            b.X = 1
            b.Y = 25
            b.ShowText = False

            newRow("barcodePic") = b.drawBarcodeAsBytes()


            If File.Exists(Application.StartupPath & "\whdot.jpg") Then
                Dim img() As Byte
                img = File.ReadAllBytes(Application.StartupPath & "\whdot.jpg")
                newRow("barcodePic2") = img
            End If


            ds.Tables("DataTbl").Rows.Add(newRow)
            da.Update(ds, "DataTbl")
            cnTemp.Close()
        Catch ex As Exception
            cnTemp.Close()
            Share_Module.CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the TopCsv sheet through the ACE OLEDB provider. HDR=YES takes the first row as
    ''' headers and IMEX=1 reads mixed columns as text. Columns are used by position: 0 is the
    ''' serial, 1 the copy, and 2 to 9 are title, author, sort code, volume, SubSite, Cutter, SubSug
    ''' and Site.
    ''' </summary>
    Public Sub ReadTopCsvBooksXls(ByVal folder As String, ByVal fileName As String)

        Dim fr As New frmFlashBox
        Try
            MainForm.Cursor = Cursors.WaitCursor
            ' Stops before any work when the table was not cleared. The flash box is not shown
            ' yet, so only the cursor needs restoring.
            If Not Module1.DeleteDataTable Then
                MainForm.Cursor = Cursors.Default
                Exit Sub
            End If
            init_rec()
            Dim d1 As New DataTable
            Dim i As Integer

            fr.Timer1.Enabled = True
            fr.Show()

            Dim pathName As String = String.Concat(folder, "\", fileName)
            Dim connectionstring As String = String.Format("Provider=Microsoft.ACE.OLEDB.12.0;Data Source={0};Extended Properties=""Excel 12.0 Xml;HDR=YES;IMEX=1;""", pathName)

            Dim adapter As OleDbDataAdapter = New OleDbDataAdapter()
            Dim connection As OleDbConnection = New OleDbConnection(connectionstring)

            Try
                Dim cmd As OleDbCommand = New OleDbCommand("SELECT * FROM [TopCsv$]", connection)
                connection.Open()
                adapter.SelectCommand = cmd

                Dim ds As DataSet = New DataSet()
                adapter.Fill(ds)
                d1 = ds.Tables(0)
                For i = 0 To d1.Rows.Count - 1
                    init_rec()

                    ' Example: serial "1234" and copy "5" give "001234005". When both cells are
                    ' empty the result is "000000000", which ends the import at the first blank
                    ' row.
                    barcode = d1.Rows(i)(0).ToString.PadLeft(6, "0") & d1.Rows(i)(1).ToString.PadLeft(3, "0")
                    If barcode = "000000000" Then Exit For
                    SN = d1.Rows(i)(0).ToString
                    ' Only a 5-character serial gets a leading zero, so "12345" becomes "012345".
                    ' Other lengths are kept as read.
                    If Len(SN) = 5 Then SN = "0" & SN
                    CopyNum = d1.Rows(i)(1).ToString
                    TI = cutEndSpaceLeft(cutEndSpaceRight(d1.Rows(i)(2).ToString, " "), " ")
                    AU = cutEndSpaceLeft(cutEndSpaceRight(d1.Rows(i)(3).ToString, " "), " ")
                    SortCode = cutEndSpaceLeft(cutEndSpaceRight(d1.Rows(i)(4).ToString, " "), " ")
                    Volume = cutEndSpaceLeft(cutEndSpaceRight(d1.Rows(i)(5).ToString, " "), " ")
                    SubSite = cutEndSpaceLeft(cutEndSpaceRight(d1.Rows(i)(6).ToString, " "), " ")
                    Cutter = cutEndSpaceLeft(cutEndSpaceRight(d1.Rows(i)(7).ToString, " "), " ")
                    SubSug = cutEndSpaceLeft(cutEndSpaceRight(d1.Rows(i)(8).ToString, " "), " ")
                    Site = cutEndSpaceLeft(cutEndSpaceRight(d1.Rows(i)(9).ToString, " "), " ")
                    ' Here the lines come from Cutter. Save_Rec uses them only when SortCode is not
                    ' empty.
                    lines = Cutter.Split(New Char() {" "c})
                    Save_Rec()
                    ' Refreshes the counter on rows 0, 7, 14 and so on, which limits redraws.
                    If i Mod 7 = 0 Then
                        fr.lblCounter.Text = i
                        fr.Refresh()
                    End If
                Next i

                d1.Dispose()
                ds.Dispose()
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                ' Disposes the workbook connection whether or not reading failed. The flash box is
                ' still closed below.
                connection.Dispose()
            End Try
            fr.unload_s()
            MainForm.Cursor = Cursors.Default
        Catch ex As Exception
            fr.unload_s()
            MainForm.Cursor = Cursors.Default
            Share_Module.CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fixed-width layout with 1-based positions: serial 1–6, copy 7–9, title 10–29, author 30–49,
    ''' sort code 50–69, volume 70–89, SubSug 90–91, SubSite 92–94, Cutter 95–109, Site 125–126.
    ''' </summary>
    Public Sub ReadTopBooks(ByVal fileName As String)
        Dim stin1 As String
        Dim i As Integer
        Try
            If Not Module1.DeleteDataTable Then Exit Sub
            FileOpen(1, fileName, OpenMode.Input, OpenAccess.Read, OpenShare.LockWrite)

            init_rec()

            Do While Not EOF(1)
                lines = New String(10) {}
                For i = 0 To 4
                    lines(i) = ""
                Next i


                stin1 = LineInput(1)
                If stin1 <> "" Then
                    ' Character 26 is the DOS end-of-file mark, so a line starting with it is
                    ' skipped.
                    If Not Asc(Mid(stin1, 1, 1)) = 26 Then
                        ' The first 9 characters are serial and copy together, which matches the 6
                        ' + 3 barcode the Excel reader builds by padding.
                        barcode = Mid(stin1, 1, 9)

                        SN = Mid(stin1, 1, 6)
                        CopyNum = Mid(stin1, 7, 3)
                        ' Each field is cut at its fixed position, trimmed of spaces at both ends,
                        ' then passed through dos2win and heb1. Mid returns an empty string when
                        ' the start is past the end of the line, so a short line gives empty
                        ' trailing fields.
                        TI = heb1(dos2win(cutEndSpaceLeft(cutEndSpaceRight(Mid(stin1, 10, 20), " "), " ")))
                        AU = heb1(dos2win(cutEndSpaceLeft(cutEndSpaceRight(Mid(stin1, 30, 20), " "), " ")))
                        SortCode = heb1(dos2win(cutEndSpaceLeft(cutEndSpaceRight(Mid(stin1, 50, 20), " "), " ")))
                        Volume = heb1(dos2win(cutEndSpaceLeft(cutEndSpaceRight(Mid(stin1, 70, 20), " "), " ")))
                        SubSug = heb1(dos2win(cutEndSpaceLeft(cutEndSpaceRight(Mid(stin1, 90, 2), " "), " ")))
                        SubSite = heb1(dos2win(cutEndSpaceLeft(cutEndSpaceRight(Mid(stin1, 92, 3), " "), " ")))
                        Cutter = heb1(dos2win(cutEndSpaceLeft(cutEndSpaceRight(Mid(stin1, 95, 15), " "), " ")))
                        Site = heb1(dos2win(cutEndSpaceLeft(cutEndSpaceRight(Mid(stin1, 125, 2), " "), " ")))


                        ' Here the Line columns come from the sort code split on single spaces.
                        lines = SortCode.Split(New Char() {" "c})

                        Save_Rec()

                    End If
                End If
            Loop
            FileClose(1)
            Share_Module.MyFlashBox("הנתונים נשמרו", 1000)
        Catch ex As Exception
            Share_Module.CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

End Module
