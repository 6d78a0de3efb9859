' Loads one DataTbl row into text boxes for editing and writes the edits back. The caller sets
' LineID and then calls databind, which relabels some captions according to Module1.MangProg,
' reads the row with that LineID and fills the boxes. cmdOk_Click builds an UPDATE for the same
' LineID and closes the form only if Share_Module.ExecuteData reports success. Barcode1 and
' Barcode2 are shown but are not columns in the UPDATE.
Imports System.Data.OleDb

Public Class frmEditBooksDataRec
    ''' <summary>
    ''' Key of the edited row, used by both the SELECT and the UPDATE, so it must be set before
    ''' databind runs.
    ''' </summary>
    Public LineID As Long
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Selects all of a box's text when it gets focus; SelectAll is called late-bound on the Object
    ''' sender, and only the boxes listed here get this behaviour.
    ''' </summary>
    Private Sub text_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Title.GotFocus, Author.GotFocus, CopyNum.GotFocus, SerialNum.GotFocus, Category1.GotFocus, Category2.GotFocus, Category3.GotFocus, Line1.GotFocus, Line2.GotFocus, Line3.GotFocus, Line4.GotFocus, Line5.GotFocus, Barcode1.GotFocus
        sender.SelectAll()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim ret As MsgBoxResult
        ' Yes closes without saving, and No leaves the form open with its edits; the RTL flags lay
        ' out the right-to-left text.
        ret = MsgBox("האם לבטל?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "ביטול")
        If ret = MsgBoxResult.Yes Then Me.Close()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            Dim SqlQuery As String = ""
            SqlQuery = "UPDATE DataTbl SET "
            ' Each value has its single quotes doubled so it stays inside its literal, e.g. O'Neil
            ' is written as 'O''Neil'; every column, including CopyNum, is set as a text literal.
            SqlQuery = SqlQuery & " Title='" & Replace(Title.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " Author='" & Replace(Author.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " SerialNum='" & Replace(SerialNum.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " CopyNum='" & Replace(CopyNum.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " VolNum='" & Replace(VolNum.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " Collection='" & Replace(Collection.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " Category1='" & Replace(Category1.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " Category2='" & Replace(Category2.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " Category3='" & Replace(Category3.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " Line1='" & Replace(Line1.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " Line2='" & Replace(Line2.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " Line3='" & Replace(Line3.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " Line4='" & Replace(Line4.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " Line5='" & Replace(Line5.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " ISDS='" & Replace(ISDS.Text, "'", "''") & "',"
            SqlQuery = SqlQuery & " ISNO='" & Replace(ISNO.Text, "'", "''") & "'"

            ' LineID is appended unquoted as a number, so LineID 42 gives "where LineID=42".
            SqlQuery = SqlQuery & " where LineID=" & LineID
            ' The form closes only when ExecuteData returns True; on False it stays open with the
            ' user's edits.
            If Share_Module.ExecuteData(SqlQuery, "") Then
                MyFlashBox("הנתונים נשמרו", 1000)
                Me.Close()
            End If
        Catch ex As Exception
            ' Any exception while building or running the query is shown, and the form stays open.
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    Public Sub databind()
        Try
            ' Captions change only for these two values; any other MangProg keeps the designer
            ' captions.
            If Module1.MangProg = "top" Then
                lblSN.Text = "מספר סידורי"
                lblcat1.Text = "מיון"
                lblcat2.Text = "מלאי עותק"
                lblcat3.Text = "קאטר"
                lblcolection.Text = "תת סוג"
                lblline5.Text = "תת אתר"
                lblVolum.Text = "תת עותק"
            ElseIf Module1.MangProg = "top_csv" Then
                lblSN.Text = "מספר פריט"
                lblcat1.Text = "סימן מדף"
                lblcat2.Text = "מספר מלאי"
                lblcat3.Text = "קאטר"
                lblcolection.Text = "תת סוג"
                lblline5.Text = "תת אתר"
                lblVolum.Text = "אתר עותק"
            End If
            Dim SqlQuery As String = "select * from DataTbl where LineID=" & LineID
            Dim da As New OleDbDataAdapter(SqlQuery, Share_Module.cnString)
            Dim ds As New DataSet()
            da.Fill(ds)
            ' With no matching row the method reports it and returns, leaving the boxes unchanged.
            If ds.Tables(0).Rows.Count = 0 Then
                CMsgBox("תקלה באיתור רשומה")
                da.Dispose()
                da.Dispose()
                Exit Sub
            End If
            Dim datatb As DataTable = ds.Tables(0)
            ' ToString turns a DBNull column into an empty string, so empty fields show as blank
            ' boxes.
            Title.Text = datatb.Rows(0).Item("Title").ToString()
            Author.Text = datatb.Rows(0).Item("Author").ToString()
            CopyNum.Text = datatb.Rows(0).Item("CopyNum").ToString()
            VolNum.Text = datatb.Rows(0).Item("VolNum").ToString()
            SerialNum.Text = datatb.Rows(0).Item("SerialNum").ToString()
            Collection.Text = datatb.Rows(0).Item("Collection").ToString()
            Barcode1.Text = datatb.Rows(0).Item("Barcode1").ToString()
            Barcode2.Text = datatb.Rows(0).Item("Barcode2").ToString()
            Category1.Text = datatb.Rows(0).Item("Category1").ToString()
            Category2.Text = datatb.Rows(0).Item("Category2").ToString()
            Category3.Text = datatb.Rows(0).Item("Category3").ToString()
            Line1.Text = datatb.Rows(0).Item("line1").ToString()
            Line2.Text = datatb.Rows(0).Item("line2").ToString()
            Line3.Text = datatb.Rows(0).Item("line3").ToString()
            Line4.Text = datatb.Rows(0).Item("line4").ToString()
            Line5.Text = datatb.Rows(0).Item("line5").ToString()
            ISNO.Text = datatb.Rows(0).Item("ISNO").ToString()
            ISDS.Text = datatb.Rows(0).Item("ISDS").ToString()
            ' LineID is reassigned from the loaded row by converting its text form to Long.
            LineID = CType(datatb.Rows(0).Item("LineID").ToString(), Long)
            da.Dispose()
            da.Dispose()
        Catch ex As Exception
            ' A failed query or a missing column is reported here; boxes filled before the failure
            ' keep their new values.
            CMsgBox("התקלה הבאה אירעה" + vbCrLf + ex.Message)
        End Try

    End Sub

End Class
