Imports System.IO
Imports System.Data.OleDb
Imports System.Xml
Imports OnBarcode.Barcode

Public Class frmAddAlmaBooksToList
    ''' <summary>
    ''' Holds the last query passed to DataBind so that Refresh and every add or delete can reload
    ''' the grid with the same query; it is set to an empty string when that query fails.
    ''' </summary>
    Dim lastSqlStr As String
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reruns the last query, which picks up rows that other code has added to or removed from the
    ''' table.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Call DataBind(lastSqlStr)
    End Sub
    ''' <summary>
    ''' Runs the query through a new adapter on cnString, takes the first table of the result and
    ''' binds it to both the grid and the navigator through one shared BindingSource, so that paging
    ''' and the selected row stay in step. The query is saved before it runs, so Refresh repeats it;
    ''' if it throws, the saved query is cleared and the error is shown.
    ''' </summary>
    Sub DataBind(ByVal str As String)

        Dim adp As OleDbDataAdapter
        Dim ds As DataSet
        Dim dt As DataTable
        Dim bind As BindingSource

        Try
            lastSqlStr = str
            adp = New OleDbDataAdapter(str, cnString)

            ds = New DataSet
            adp.Fill(ds)
            dt = ds.Tables(0)

            bind = New BindingSource
            bind.DataSource = dt

            Me.BindingNavigator1.BindingSource = bind
            ' With auto-generation off, only the columns defined on the grid are shown, and each
            ' must name a result column as its data property.
            Me.DataGridView1.AutoGenerateColumns = False
            Me.DataGridView1.DataSource = bind

        Catch exp As Exception
            lastSqlStr = ""
            Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbNewLine & exp.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Does nothing on an empty grid; otherwise it passes the delete to the main form's handler and
    ''' then calls almaBooks(False) on the main form.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If DataGridView1.RowCount > 0 Then
            MainForm.MenuDelete_Click(Me, e)
            MainForm.almaBooks(False)
        End If
    End Sub
    ''' <summary>
    ''' Closing with DialogResult OK lets the code that opened this form as a dialog tell a print
    ''' request from a plain close; an empty grid leaves the form open.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If DataGridView1.RowCount > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Imports books from an XML file picked by the user. The fields gathered so far are stored as
    ''' one book each time a title_abcnph start element is met, and then cleared.
    ''' </summary>
    Private Sub cmdReadFromFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReadFromFile.Click
        Try
            Dim fileName As String

            commOpen.FileName = "barcode"
            commOpen.InitialDirectory = HASAVAPathFile
            commOpen.Filter = ExtFileBooks & " files (*.Xml)|*.Xml|All files (*.*)|*.*"

            If commOpen.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            If commOpen.FileName = "" Then Exit Sub

            fileName = commOpen.FileName
            ' The dialog can return a path that no longer exists, so the file is checked before
            ' the XML reader is created.
            If FileExists(fileName) = False Then
                CMsgBox("שם הקובץ לא חוקי")
                Exit Sub
            End If
            Dim title As String = ""
            Dim call_number As String = ""
            Dim internal_note_2 As String = ""
            Dim author As String = ""
            Dim barcodeXml As String = ""

            Dim elementName As String

            Using reader As XmlReader = XmlReader.Create(commOpen.FileName)
                While reader.Read()
                    If reader.IsStartElement Then
                        ' Empty elements are skipped, so a self-closing tag leaves the field as it
                        ' was.
                        If reader.IsEmptyElement Then
                        Else
                            elementName = reader.Name
                            ' ReadString reads the element's text and moves the reader past it. If
                            ' an element repeats within a record, the last value wins.
                            If elementName = "title" Then
                                title = reader.ReadString()
                            ElseIf elementName = "author" Then
                                author = reader.ReadString()
                            ElseIf elementName = "call_number" Then
                                call_number = reader.ReadString()
                            ElseIf elementName = "barcode" Then
                                barcodeXml = reader.ReadString()
                            ElseIf elementName = "internal_note_2" Then
                                internal_note_2 = reader.ReadString()
                            ElseIf elementName = "title_abcnph" Then

                                addBook(barcodeXml, title, author, call_number, internal_note_2)
                                title = ""
                                call_number = ""
                                author = ""
                                barcodeXml = ""
                                internal_note_2 = ""
                            End If
                        End If
                    End If
                End While
            End Using


        Catch exp As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & exp.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Appends one book row to DataTbl and then reloads the grid. It splits the call number at
    ''' spaces into label lines, optionally strips question marks, fills the fixed text columns,
    ''' attaches the dot and logo images and a rendered Code 39 barcode image, and then saves the
    ''' row through a command builder.
    ''' </summary>
    Public Sub addBook(ByVal barcodeStr As String, ByVal title As String, ByVal author As String, ByVal call_number As String, ByVal internal_note_2 As String)

        Dim cnn As New OleDbConnection
        Try
            ' add title to DataGrid
            Dim ds As New DataSet
            Dim sSQL As String
            Dim dtAdapt As OleDbDataAdapter
            Dim dtRow As DataRow
            cnn.ConnectionString = cnString

            ' The whole table is loaded only to supply the schema for NewRow; the command builder
            ' then creates the insert that Update runs.
            sSQL = "select * from DataTbl"
            dtAdapt = New OleDbDataAdapter(sSQL, cnn)
            cnn.Open()

            dtAdapt.Fill(ds, "DataTbl")
            Dim dtComm As OleDbCommandBuilder = New OleDbCommandBuilder(dtAdapt)

            ' Lines holds indexes 0 to 15, and the code uses them from 1. A call number with more
            ' than 15 spaces goes past the end, and the Catch below reports the error.
            Dim Lines(15) As String
            Dim CountL As Integer = 1
            Dim ss As String = ""
            Dim i As Integer = 1
            Dim index As Integer

            call_number = cut_blanks(call_number)
            ' Each space closes a segment into the next Lines slot, and the text after the last
            ' space stays in ss. For example, "823 SMI A" gives Lines(1)="823" and Lines(2)="SMI",
            ' with ss="A"; ss is written to Lines(3) further down.
            Do While i <= Len(call_number)
                If Mid(call_number, i, 1) = " " Then
                    Lines(CountL) = ss
                    CountL += 1
                    ss = ""
                    i = i + 1
                Else
                    ss = ss + Mid(call_number, i, 1)
                    i = i + 1
                End If
            Loop
            ' When AlmaRemoveSymbols is set, question marks (character code 63) are removed from
            ' the call number before it goes into Category1.
            If AlmaRemoveSymbols = True Then
                Dim cc As Integer = 0
                Dim cna As String = ""
                If Len(call_number) > 1 Then
                    If Chr(Asc(Mid(call_number, 1, 1))) = "?" Then
                        call_number = Mid(call_number, 2)
                    End If
                End If
                If Len(call_number) > 1 Then
                    If Chr(Asc(Mid(call_number, Len(call_number), 1))) = "?" Then
                        call_number = Mid(call_number, 1, Len(call_number) - 1)
                    End If
                End If
                For index = 1 To Len(call_number)

                    If Chr(Asc(Mid(call_number, index, 1))) <> "?" Then
                        cna = Mid(call_number, index, 1) + cna
                    Else
                        cc += 1
                    End If

                Next

                If cc > 0 Then
                    call_number = cna
                End If
                ' Edge trimming only runs when more than one character is left, so a lone "?" is
                ' kept.
                If Len(call_number) > 1 Then
                    If Asc(Mid(call_number, 1, 1)) = 63 Then
                        call_number = Mid(call_number, 2)
                    End If
                End If
                If Len(call_number) > 1 Then
                    If Asc(Mid(call_number, Len(call_number), 1)) = 63 Then
                        call_number = Mid(call_number, 1, Len(call_number) - 1)
                    End If
                End If
                ' i has already passed the end of the string, so Mid adds nothing here, and the
                ' last segment is stored as it was collected.
                ss = ss + Mid(call_number, i, 1)
                Lines(CountL) = ss
                ' Only Lines(1) is trimmed of a leading or trailing "?". The later lines keep any
                ' question marks that were present when the split took place.
                If Len(Lines(1)) > 1 Then
                    If Asc(Mid(Lines(1), 1, 1)) = 63 Then
                        Lines(1) = Mid(Lines(1), 2)
                    End If
                End If
                If Len(Lines(1)) > 1 Then
                    If Asc(Mid(Lines(1), Len(Lines(1)), 1)) = 63 Then
                        Lines(1) = Mid(Lines(1), 1, Len(Lines(1)) - 1)
                    End If
                End If
            Else
                Dim c As Integer = 0
                Dim cn As String = ""
                For index = 1 To Len(call_number)
                    cn = cn & Mid(call_number, index, 1)
                    c = c + 1

                Next
                If c > 0 Then
                    call_number = cn
                End If
                ' A leading or trailing "?" is trimmed here too, one character at each end, when
                ' at least two characters remain.
                If Len(call_number) > 1 Then
                    If Asc(Mid(call_number, 1, 1)) = 63 Then
                        call_number = Mid(call_number, 2)
                    End If
                End If
                If Len(call_number) > 1 Then
                    If Asc(Mid(call_number, Len(call_number), 1)) = 63 Then
                        call_number = Mid(call_number, 1, Len(call_number) - 1)
                    End If
                End If

                ss = ss + Mid(call_number, i, 1)
                Lines(CountL) = ss
                If Len(Lines(1)) > 1 Then
                    If Asc(Mid(Lines(1), 1, 1)) = 63 Then
                        Lines(1) = Mid(Lines(1), 2)
                    End If
                End If
                If Len(Lines(1)) > 1 Then
                    If Asc(Mid(Lines(1), Len(Lines(1)), 1)) = 63 Then
                        Lines(1) = Mid(Lines(1), 1, Len(Lines(1)) - 1)
                    End If
                End If

            End If
            dtRow = ds.Tables("DataTbl").NewRow
            ' Mid limits Title and Author to their first 50 characters, whatever length the source
            ' text has.
            dtRow("Title") = Mid(title, 1, 50)
            dtRow("Author") = Mid(author, 1, 50)
            dtRow("SerialNum") = ""
            dtRow("Collection") = ""
            dtRow("CopyNum") = ""
            dtRow("VolNum") = ""
            dtRow("Barcode1") = barcodeStr
            ' The asterisks are the Code 39 start and stop characters, which a barcode font needs
            ' in order to render a scannable symbol from this text.
            dtRow("Barcode2") = "*" & barcodeStr & "*"
            dtRow("Category1") = call_number
            dtRow("Category2") = internal_note_2
            dtRow("Category3") = ""
            ' Only the first four segments reach the label lines, so any text after a fourth space
            ' is dropped from them, although the full call number is still kept in Category1.
            dtRow("Line1") = Lines(1)
            dtRow("Line2") = Lines(2)
            dtRow("Line3") = Lines(3)
            dtRow("Line4") = Lines(4)
            dtRow("Line5") = ""
            dtRow("ISNO") = ""
            dtRow("ISDS") = ""
            dtRow("custName") = CustName1
            dtRow("comma1") = "-"
            '---------------------- update dot pic -----------------------
            Dim picFile As String
            picFile = ""
            ' getColorPic maps the internal note to an image path using ColorValSearch. If there
            ' is no note, no path, or no file at the path, whdot.jpg from the program folder is
            ' used. If that file is missing as well, pic stays unset.
            If internal_note_2 <> "" Then
                picFile = getColorPic(internal_note_2, ColorValSearch)
                If picFile <> "" Then
                    If File.Exists(picFile) Then

                        Dim imageData As Byte() = File.ReadAllBytes(picFile)
                        dtRow("pic") = imageData
                    Else
                        If File.Exists(System.Windows.Forms.Application.StartupPath & "\" & "whdot.jpg") Then
                            Dim imageData As Byte() = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\" & "whdot.jpg")
                            dtRow("pic") = imageData
                        End If
                    End If
                Else
                    If File.Exists(System.Windows.Forms.Application.StartupPath & "\" & "whdot.jpg") Then
                        Dim imageData As Byte() = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\" & "whdot.jpg")
                        dtRow("pic") = imageData
                    End If
                End If
            Else
                If File.Exists(System.Windows.Forms.Application.StartupPath & "\" & "whdot.jpg") Then
                    Dim imageData As Byte() = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\" & "whdot.jpg")
                    dtRow("pic") = imageData
                End If
            End If

            ' logo.jpg from the program folder is used for the logo, with whdot.jpg as the
            ' fallback; if both are missing, LogoPic stays unset.
            If File.Exists(System.Windows.Forms.Application.StartupPath & "\" & "logo.jpg") Then
                Dim imageData As Byte() = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\" & "logo.jpg")
                dtRow("LogoPic") = imageData
            Else
                If File.Exists(System.Windows.Forms.Application.StartupPath & "\" & "whdot.jpg") Then
                    Dim imageData As Byte() = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\" & "whdot.jpg")
                    dtRow("LogoPic") = imageData
                End If
            End If

            ' The barcode image is drawn in Code 39 without human-readable text, with a module
            ' width of 1 and a height of 25, and is stored as bytes in the row.
            Dim barScan As Linear = New Linear
            barScan.Type = BarcodeType.CODE39
            barScan.Data = barcodeStr
            barScan.X = 1
            barScan.Y = 25
            barScan.ShowText = False
            dtRow("barcodePic") = barScan.drawBarcodeAsBytes

            ds.Tables("DataTbl").Rows.Add(dtRow)
            ' Update writes the new row to the database using the insert built by the command
            ' builder. The grid is then rebound, because its BindingSource comes from a different
            ' DataSet.
            dtAdapt.Update(ds, "DataTbl")
            cnn.Close()

            ' Clearing and focusing the barcode box gets it ready for the next scan.
            barcode.Text = ""
            barcode.Focus()
            Call DataBind(lastSqlStr)
        Catch exp As Exception
            ' Closing the connection here keeps it from staying open after a failed fill or
            ' update.
            cnn.Close()
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the typed barcode by running AlmaApiRead.exe with AlmaAPIkey and the barcode as
    ''' arguments, and waits for it to exit. It then reads the single-line XML reply from alma.txt
    ''' in the program folder and stores the book through addBook.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        If barcode.Text = "" Then
            barcode.Focus()
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor

        Dim strResponse As String = ""
        If Not File.Exists(Application.StartupPath & "\" & "AlmaApiRead.exe") Then
            Cursor = Cursors.Default
            CMsgBox("חסר הקובץ הבא" & vbCrLf & Application.StartupPath & "\" & "AlmaApiRead.exe")
            barcode.Focus()
            Exit Sub

        End If

        ' Any old alma.txt is deleted first, so a file left from an earlier lookup cannot be read
        ' as the reply to this one.
        If File.Exists(Application.StartupPath & "\" & "alma.txt") Then
            File.Delete(Application.StartupPath & "\" & "alma.txt")
        End If
        ' Double quotes are removed so that the barcode, wrapped in quotes, reaches the tool as
        ' one argument even if it contains spaces.
        Dim barcodeArg As String = barcode.Text.Replace("""", "")
        ' With the wait argument True, Shell blocks until the tool exits, so alma.txt is complete
        ' before it is checked.
        Shell(Path.Combine(Application.StartupPath, "AlmaApiRead.exe") & " " & AlmaAPIkey & " """ & barcodeArg & """", AppWinStyle.NormalFocus, True)
        ' A missing alma.txt means the tool wrote no reply, and this is reported the same way as a
        ' barcode that was not found.
        If Not File.Exists(Application.StartupPath & "\" & "alma.txt") Then
            Cursor = Cursors.Default
            CMsgBox("תקלה בחיפוש/ברקוד לא נמצא")
            barcode.SelectAll()
            barcode.Focus()
            Exit Sub
        End If

        ' Create an instance of StreamReader to read from a file.
        Dim sr As StreamReader = New StreamReader(Application.StartupPath & "\" & "alma.txt", System.Text.Encoding.Default)

        Try

            ' Only the first line of the file is read, so the whole XML reply must be on that
            ' line.
            strResponse = sr.ReadLine()
            sr.Close()

        Catch ex As Exception
            sr.Close()
            Cursor = Cursors.Default
            CMsgBox("תקלה בחיפוש/ברקוד לא נמצא")
            barcode.SelectAll()
            barcode.Focus()

            Exit Sub
        End Try

        Cursor = Cursors.Default
        If strResponse = "" Then
            CMsgBox("תקלה בחיפוש/ברקוד לא נמצא")
            barcode.SelectAll()
            barcode.Focus()
            Exit Sub
        End If
        ' A reply that starts with "error" is treated as a failed lookup.
        If Mid(strResponse, 1, 5) = "error" Then
            CMsgBox("תקלה בחיפוש/ברקוד לא נמצא")
            barcode.SelectAll()
            barcode.Focus()
            Exit Sub
        End If
        Dim title As String = ""
        Dim call_number As String = ""
        Dim internal_note_2 As String = ""
        Dim author As String = ""
        Dim barcodeXml As String = ""

        Dim elementName As String

        Using reader As XmlReader = XmlReader.Create(New StringReader(strResponse))
            While reader.Read()
                If reader.IsStartElement Then
                    If reader.IsEmptyElement Then
                    Else
                        elementName = reader.Name
                        If elementName = "title" Then
                            title = reader.ReadString()
                        ElseIf elementName = "author" Then
                            author = reader.ReadString()
                        ElseIf elementName = "call_number" Then
                            call_number = reader.ReadString()
                        ElseIf elementName = "barcode" Then
                            barcodeXml = reader.ReadString()
                        ElseIf elementName = "internal_note_2" Then
                            internal_note_2 = reader.ReadString()
                        ElseIf elementName = "errorCode" Then
                            CMsgBox("ברקוד לא נמצא")
                            barcode.SelectAll()
                            barcode.Focus()
                            Exit Sub

                        End If
                    End If
                End If
            End While
            ' addBook runs once after the whole reply has been read, using the last value found
            ' for each field; fields that are missing are passed as empty strings.
            addBook(barcodeXml, title, author, call_number, internal_note_2)
        End Using
    End Sub


    ''' <summary>
    ''' Enter (character code 13) starts the lookup, so a scanner that sends Enter after the code
    ''' adds the book without a click.
    ''' </summary>
    Private Sub barcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles barcode.KeyPress
        Dim ky As Integer
        ky = Asc(e.KeyChar)
        If ky = 13 Then
            cmdOk_Click(Me, e)
        End If
    End Sub


    ''' <summary>
    ''' Double-clicking a row asks, with right-to-left text, whether to delete the current row. If
    ''' the answer is yes, the row is deleted from DataTbl by its lineid and the grid is reloaded
    ''' with the last query.
    ''' </summary>
    Sub DataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        Dim str As String

        Try
            If MsgBox("האם למחוק" & vbCr & DataGridView1.CurrentRow.Cells("barcode1").Value & vbCrLf & DataGridView1.CurrentRow.Cells("title").Value,
                  MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול") =
                    vbYes Then
                ' lineid is added to the SQL text as it stands, so the value is read directly from
                ' the grid's lineid column.
                str = "delete * from DataTbl where lineid=" & DataGridView1.CurrentRow.Cells("lineid").Value
                ExecuteData(str, "")
                Call DataBind(lastSqlStr)
            End If

        Catch exp As Exception
            Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbNewLine & exp.Message)
        End Try

    End Sub
End Class
