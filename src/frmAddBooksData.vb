' Collects one book's details and saves them as one or more new rows in the DataTbl table through
' OleDb. When OK is clicked, the code first requires a barcode that is not yet in the table. It
' then inserts recToOpen copies, asking GetNextBarcode for a new barcode after each insert. Each
' row gets image bytes from the chosen picture or from files next to the executable, plus a drawn
' Code 39 barcode image. The form is tied to a tab page on a shared tab control, which is selected
' when the form activates and disposed when it closes.
Imports System.Windows.Forms
Public Class frmAddBooksData
   ''' <summary>
   ''' Both fields must be set by the caller before the form is activated, because Activated and
   ''' FormClosing use them without null checks.
   ''' </summary>
   Public tabCtrl As TabControl
   Public tabPag As TabPage

    ''' <summary>
    ''' Disposing the page removes it from the control, and the control is hidden once it has no
    ''' pages left.
    ''' </summary>
    Sub tabPagDispose()
        tabPag.Dispose()
        If tabCtrl.HasChildren = False Then tabCtrl.Visible = False
    End Sub

    Private Sub frmAddData_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        tabCtrl.SelectedTab = tabPag
        If tabCtrl.Visible = False Then tabCtrl.Visible = True
    End Sub

    Private Sub frmAddData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tabPagDispose()
    End Sub

    Private Sub frmAddData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        MdiParent = MainForm
        Title.Focus()
        ' Only the values "top" and "top_csv" relabel the fields; any other value keeps the
        ' designer's labels.
        If MangProg = "top" Then
            lblSN.Text = "מספר סידורי"
            lblcat1.Text = "מיון"
            lblcat2.Text = "מלאי עותק"
            lblcat3.Text = "קאטר"
            lblcolection.Text = "תת סוג"
            lblline5.Text = "תת אתר"
            lblVolum.Text = "תת עותק"
        ElseIf MangProg = "top_csv" Then
            lblSN.Text = "מספר פריט"
            lblcat1.Text = "סימן מדף"
            lblcat2.Text = "מספר מלאי"
            lblcat3.Text = "קאטר"
            lblcolection.Text = "תת סוג"
            lblline5.Text = "תת אתר"
            lblVolum.Text = "אתר עותק"
        End If
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Resetting recToOpen to "1" makes the next save insert a single copy unless the user changes
    ''' it.
    ''' </summary>
    Private Sub ClearAll()
        cmdClose.Focus()
        Title.Text = ""
        Author.Text = ""
        CopyNum.Text = ""
        SerialNum.Text = ""
        Barcode1.Text = ""
        Barcode2.Text = ""
        Category1.Text = ""
        Category2.Text = ""
        Category3.Text = ""
        Line1.Text = ""
        Line2.Text = ""
        Line3.Text = ""
        Line4.Text = ""
        Line5.Text = ""
        PictureBox2.Image = Nothing
        pic1txt.Text = ""
        recToOpen.Text = "1"
        Title.Focus()
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If MsgBox("האם לבטל?", MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.YesNo, "ביטול") = MsgBoxResult.Yes Then
            ClearAll()
        End If
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' The barcode is the key for the duplicate check and for every inserted copy, so saving
        ' stops when it is empty.
        If Barcode1.Text = "" Then
            CMsgBox("חסר נתון")
            Barcode1.Focus()
            Exit Sub
        End If
        If recToOpen.Text = "" Then recToOpen.Text = 1

        Try

            ' OleDb binds parameters by position, so the "?" name only needs to match the
            ' placeholder's order.
            Dim mydata As New OleDb.OleDbDataAdapter("select * from DataTbl where barcode1=?", cnString)
            mydata.SelectCommand.Parameters.AddWithValue("?", Barcode1.Text)
            Dim ChkDs As New DataSet
            mydata.Fill(ChkDs)
            ' An existing row aborts the save and shows that row's Title, so the user can see
            ' which book already holds the barcode.
            If ChkDs.Tables(0).Rows.Count = 0 Then
                ChkDs.Dispose()
                mydata.Dispose()
            Else
                CMsgBox("כבר קיים" & vbCrLf & Barcode1.Text & vbCrLf & ChkDs.Tables(0).Rows(0).Item("Title").ToString)
                ChkDs.Dispose()
                mydata.Dispose()
                Barcode1.SelectAll()
                Barcode1.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
            Exit Sub
        End Try

        ' This implicit conversion depends on the KeyPress filter keeping the text numeric; a
        ' value of 0 skips the loop but still reports success and clears the form.
        Dim HowMany As Integer = recToOpen.Text

        ' Each copy opens its own connection and loads DataTbl, so NewRow gets the table's columns
        ' and the command builder can generate the INSERT.
        For i As Integer = 1 To HowMany
            Cursor = Cursors.WaitCursor

            Dim cn As New System.Data.OleDb.OleDbConnection()
            Try

                Dim ds As New DataSet()
                Dim da As System.Data.OleDb.OleDbDataAdapter
                Dim cb As System.Data.OleDb.OleDbCommandBuilder
                Dim sql As String
                Dim newRow As System.Data.DataRow

                cn.ConnectionString = cnString

                cn.Open()

                sql = "select * from DataTbl"
                da = New System.Data.OleDb.OleDbDataAdapter(sql, cn)
                da.Fill(ds, "DataTbl")
                cb = New System.Data.OleDb.OleDbCommandBuilder(da)

                newRow = ds.Tables("DataTbl").NewRow()
                newRow("Title") = Title.Text
                newRow("Author") = Author.Text
                newRow("CopyNum") = CopyNum.Text
                newRow("VolNum") = VolNum.Text
                newRow("SerialNum") = SerialNum.Text
                newRow("Collection") = Collection.Text
                newRow("Barcode1") = Barcode1.Text
                ' Code 39 uses the asterisk as its start and stop character, so with barcode 1000
                ' this column holds *1000*.
                newRow("Barcode2") = "*" & Barcode1.Text & "*"
                newRow("Category1") = Category1.Text
                newRow("Category2") = Category2.Text
                newRow("Category3") = Category3.Text
                newRow("Line1") = Line1.Text
                newRow("Line2") = Line2.Text
                newRow("Line3") = Line3.Text
                newRow("Line4") = Line4.Text
                newRow("Line5") = Line5.Text
                newRow("ISNO") = ""
                newRow("ISDS") = ""
                newRow("custName") = CustName1
                newRow("comma1") = "-"

                ' A picture chosen by the user wins; otherwise whdot.jpg is used if present, and
                ' if neither applies the column is left unset.
                If pic1txt.Text <> "" Then
                    Dim imagefile1 As Byte() = System.IO.File.ReadAllBytes(pic1txt.Text)
                    newRow("pic") = imagefile1
                ElseIf System.IO.File.Exists(Application.StartupPath & "\whdot.jpg") Then
                    Dim imagefile1 As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath & "\whdot.jpg")
                    newRow("pic") = imagefile1
                End If


                If System.IO.File.Exists(Application.StartupPath & "\logo.jpg") Then
                    Dim imagefile2 As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath & "\logo.jpg")
                    newRow("LogoPic") = imagefile2
                ElseIf System.IO.File.Exists(Application.StartupPath & "\whdot.jpg") Then
                    Dim imagefile2 As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath & "\whdot.jpg")
                    newRow("LogoPic") = imagefile2
                End If

                ' The barcode is drawn as CODE39EX with module width 1 and height 25, without
                ' printed text, and stored as bytes.
                Dim lineCode As New OnBarcode.Barcode.Linear
                lineCode.Type = OnBarcode.Barcode.BarcodeType.CODE39EX
                lineCode.Data = Barcode1.Text
                lineCode.X = 1.0F
                lineCode.Y = 25.0F
                lineCode.ShowText = False
                newRow("barcodePic") = lineCode.drawBarcodeAsBytes

                If System.IO.File.Exists(Application.StartupPath & "\whdot.jpg") Then
                    Dim imagefile3 As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath & "\whdot.jpg")
                    newRow("barcodePic2") = imagefile3
                End If

                ds.Tables("DataTbl").Rows.Add(newRow)
                ' Only the newly added row is pending, so Update sends a single INSERT.
                da.Update(ds, "DataTbl")

                cn.Close()
            Catch ex As Exception
                cn.Close()
                Cursor = Cursors.Default
                CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
                Exit Sub
            End Try

            ' With recToOpen set to 3 and barcode 1000, the rows get 1000 and then two successive
            ' GetNextBarcode results.
            Barcode1.Text = GetNextBarcode()
        Next

        MyFlashBox("הנתונים נשמרו", 1000)
        ClearAll()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only the file path is kept here; the bytes are read again from that path at save time.
    ''' </summary>
    Private Sub cmdPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPic.Click
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.CheckFileExists = True

        If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Dim imagefile1 As String = OpenFileDialog1.FileName
            If IO.File.Exists(imagefile1) Then
                PictureBox2.Load(imagefile1)
                pic1txt.Text = imagefile1
            End If
        End If
    End Sub

    Private Sub recToOpen_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles recToOpen.KeyPress
        On Error Resume Next
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        ' Codes 48 to 57 are the digits, and codes below 32 (such as Backspace) still pass, so
        ' every other printable key is rejected.
        If ((KeyAscii < 48 Or KeyAscii > 57) And (KeyAscii >= 32)) Then
            e.Handled = True
        End If
    End Sub
End Class
