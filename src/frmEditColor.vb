' Edits one row of the colors table, found by its original value in orgVal. The OK handler checks
' the value and picture path and refuses a new value that already exists. It then updates the row
' that matches orgVal and keeps the chosen path in getdet(0). The browse button fills picPath from
' a file dialog and shows a preview. The delete button removes the orgVal row only after a typed
' confirmation.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Friend Class frmEditColor
	Inherits System.Windows.Forms.Form
	
	Public orgVal As String
	Private Sub Cmdcancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		On Error Resume Next
		Me.Close()
	End Sub
	
	Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
		Try
			If val.Text = "" Then CMsgBox("חסר ערך") : val.Focus() : Exit Sub
			If picPath.Text = "" Then CMsgBox("נא לבחור תמונה") : picPath.Focus() : Exit Sub
			If Not FileExists(picPath.Text) Then CMsgBox("שם הקובץ לא חוקי") : picPath.SelectAll() : picPath.Focus() : Exit Sub
			
			' The duplicate check runs only when the value has changed, so saving an unchanged
			' value does not find its own row and refuse.
			If val.Text <> orgVal Then
				'check if in DB
				Dim da As New OleDbDataAdapter("SELECT * FROM colors " & " WHERE val='" & Replace(val.Text, "'", "''") & "'", cnConfString)
				Dim ds As New DataSet
				da.Fill(ds)
				If ds.Tables.Item(0).Rows.Count > 0 Then
					ds.Dispose()
					da.Dispose()
					CMsgBox("כבר קיים" & vbNewLine & val.Text)
					val.SelectAll()
					val.Focus()
					Exit Sub
				End If
				ds.Dispose()
				da.Dispose()
			End If
			
			
			' The WHERE clause matches orgVal, not the new text, so a renamed value still finds
			' the row being edited.
			Dim st As String = "UPDATE colors SET val='" & Replace(val.Text, "'", "''") & "', picPath='" & Replace(picPath.Text, "'", "''") & "' WHERE val='" & Replace(orgVal, "'", "''") & "'"
			ExecuteData(st, cnConfString)
			getdet(0) = picPath.Text
			Me.Close()
		Catch ex As Exception
			CMsgBox("התקלה הבאה אירעה" & vbNewLine & ex.Message)
		End Try
	End Sub
	
	
	Private Sub frmEditRec_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		Dim KeyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Escape
				Me.Close()
		End Select
	End Sub
	
	
    Private Sub picPath_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picPath.Enter
        picPath.SelectAll()
    End Sub
	
	Private Sub picPath_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles picPath.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		' Enter moves focus to the OK button rather than saving at once.
		If KeyAscii = 13 Then
			cmdOk.Focus()
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		Try
			commOpen.FileName = picPath.Text
			commOpen.Filter = "Image Files(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF|All files (*.*)|*.*"
			
			If commOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
				If commOpen.FileName <> "" Then
					If FileExists(commOpen.FileName) Then
						picPath.Text = commOpen.FileName
						' The previous preview is disposed before the new one loads, which
						' releases the file that Image.FromFile keeps open.
						If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
						PictureBox1.Image = Image.FromFile(picPath.Text)
					Else
						CMsgBox("שם הקובץ לא חוקי")
					End If
				End If
			End If
		Catch ex As Exception
			CMsgBox("התקלה הבאה אירעה" & vbNewLine & ex.Message)
		End Try
	End Sub

	Private Sub cmdDell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDell.Click
		' y_n is cleared first so that an answer left from an earlier prompt cannot approve this
		' delete; only 1234 typed in the dialog lets it run.
		y_n = ""
		Dim fy As New frmInputBox
		fy.Label1.Text = "הקש 1234 לאישור"
		fy.ShowDialog()
		fy.Dispose()
		If y_n = "1234" Then
			ExecuteData("delete * from colors WHERE val='" & Replace(orgVal, "'", "''") & "'", cnConfString)
			IMsgBox("הפעולה הסתיימה")
			Me.Close()
		Else
			CMsgBox("הפעולה בוטלה")
		End If
	End Sub
End Class
