Option Strict Off
Option Explicit On
Friend Class FrmStart
	Inherits System.Windows.Forms.Form
	Private Sub Cmd30days_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd30days.Click
        On Error Resume Next
        Dim p_name As String
        p_name = ""
        If FileExists(Environ("WINDIR") & "\dyfs.sys") Then
            FileOpen(1, Environ("WINDIR") & "\dyfs.sys", OpenMode.Input)
            Do Until EOF(1)
                Input(1, p_name)
            Loop
            FileClose(1)
            ' Input overwrites p_name on every pass, so only the last value in the file is
            ' checked: one ending in "vk" and not starting with "*" blocks activation before any
            ' password is asked.
            If (Mid(p_name, Len(p_name) - 1, 2) = "vk") And (Mid(p_name, 1, 1) <> "*") Then
                CMsgBox("תוית כבר הותקנה על מחשב זה" & Chr(13) & "נא לפנות לחברת selrotia")
                y_n = ""
                Exit Sub
            End If
        End If

        If get_pass2() Then
            ' Output mode replaces the whole file, so the new "*"-prefixed line becomes its only
            ' content.
            FileOpen(1, Environ("WINDIR") & "\dyfs.sys", OpenMode.Output)
            WriteLine(1, "*" & str_date() & " pr")
            FileClose(1)
            ' "yes" in the shared y_n marks a successful activation, and cancel resets it to
            ' empty.
            y_n = "yes"
            Close()
        End If

	End Sub
    Function get_pass2() As Boolean
        On Error Resume Next
        y_n = ""
        Dim iBox As New frmInputBox
        iBox.Label1.Text = vbCrLf & "נא להכניס סיסמה"
        iBox.Text1.PasswordChar = "*"
        iBox.ShowDialog()

        ' Runs after the modal dialog closes, checking whatever y_n then holds; y_n is cleared
        ' again on both outcomes.
        If check_pass2(y_n) Then
            get_pass2 = True
        Else
            CMsgBox("הסיסמה שגויה" & vbCrLf & "נא לפנות לחברת selrotia")
            get_pass2 = False
        End If
        y_n = ""
    End Function
	
	Private Sub CmdAllways_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAllways.Click
        On Error Resume Next
        If get_pass() Then
            ' Append keeps earlier lines, unlike the 30-day path, and this line has no "*" prefix.
            FileOpen(1, Environ("WINDIR") & "\dyfs.sys", OpenMode.Append)
            WriteLine(1, str_date() & " pr")
            FileClose(1)
            y_n = "yes"
            Close()
        End If


    End Sub
	
	Private Sub cmdcancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCancel.Click
        y_n = ""
        Me.Close()
        End
	End Sub
End Class
