' Adds a row to the colors table from two text boxes: a value and an image file path. The OK
' handler validates the input, queries for an existing row with the same val, and then inserts
' through a data adapter. Pressing Enter moves focus from val to picPath and then to OK. The
' browse button fills picPath from a file dialog. Any failure shows a message and leaves the form
' open; success shows a brief message and closes the form.
Imports System.Data.OleDb
Public Class frmAddColor

    Private Sub frmAddColor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        val.Focus()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        ' The checks run in this order: empty value, empty path, then a path that does not exist.
        ' Each failure refocuses the offending box and stops before any database access.
        If val.Text = "" Then
            CMsgBox("חסר ערך")
            val.Focus()
            Exit Sub
        End If

        If picPath.Text = "" Then
            CMsgBox("נא לבחור תמונה")
            picPath.Focus()
            Exit Sub
        End If

        If Not FileExists(picPath.Text) Then
            CMsgBox("שם הקובץ לא חוקי")
            picPath.SelectAll()
            picPath.Focus()
            Exit Sub
        End If

        'בדוק רשומה לא כפולה
        Try
            ' OleDb binds parameters by position, so this single ? takes val.Text. Fill opens and
            ' closes the connection itself.
            Dim myCmd As New OleDb.OleDbCommand("SELECT * FROM colors WHERE val=?", New OleDb.OleDbConnection(cnConfString))
            myCmd.Parameters.AddWithValue("?", val.Text)
            Dim myDA As New OleDb.OleDbDataAdapter(myCmd)
            Dim myDS As New DataSet()
            myDA.Fill(myDS)
            ' Zero matching rows means the value is new and saving can continue; any match aborts.
            If myDS.Tables(0).Rows.Count = 0 Then
                myDS.Dispose()
                myDA.Dispose()
            Else
                CMsgBox("רשומה כבר קיימת")
                myDS.Dispose()
                myDA.Dispose()
                val.SelectAll()
                val.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
            Exit Sub
        End Try


        Dim myConnection As OleDb.OleDbConnection = New OleDb.OleDbConnection
        Try
            Dim myDataset As DataSet = New DataSet
            myConnection.ConnectionString = cnConfString
            myConnection.Open()
            Dim mySelectQuery As String = "SELECT * FROM colors"
            Dim myDataAdapter As OleDbDataAdapter = New OleDbDataAdapter(mySelectQuery, myConnection)
            ' Filling the whole table gives NewRow the table's column schema.
            myDataAdapter.Fill(myDataset, "colors")

            ' The builder derives the INSERT command from the SELECT query, so Update can write
            ' the new row.
            Dim mycb As OleDbCommandBuilder = New OleDbCommandBuilder(myDataAdapter)

            Dim row As DataRow = myDataset.Tables("colors").NewRow()
            row("val") = val.Text
            row("picPath") = picPath.Text

            myDataset.Tables("colors").Rows.Add(row)
            ' Only the added row is pending, so Update issues a single INSERT.
            myDataAdapter.Update(myDataset, "colors")
            myConnection.Close()
        Catch ex As Exception
            myConnection.Close()
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
            Exit Sub
        End Try

        Me.Cursor = Cursors.WaitCursor
        MyFlashBox("הנתונים נשמרו", 1000)
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub

    Private Sub val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles val.KeyPress
        ' Character 13 is Enter, which advances focus instead of doing anything else.
        Select Case Asc(e.KeyChar)
            Case 13 : picPath.Focus()
        End Select
    End Sub

    Private Sub picPath_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles picPath.KeyPress
        Select Case Asc(e.KeyChar)
            Case 13 : cmdOk.Focus()
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Clearing FileName stops the dialog from preselecting the previous choice.
            commOpen.FileName = ""
            commOpen.Filter = "Image Files(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF|All files (*.*)|*.*"
            If commOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If commOpen.FileName <> "" Then
                    ' The dialog's result is still checked for existence before it is copied into
                    ' picPath.
                    If FileExists(commOpen.FileName) Then
                        picPath.Text = commOpen.FileName
                    Else
                        CMsgBox("שם הקובץ לא חוקי")
                    End If
                End If
            End If
        Catch MyError As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & MyError.Message)
        End Try
    End Sub

End Class
