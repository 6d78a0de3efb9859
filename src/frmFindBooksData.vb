''' <summary>
''' Builds a single search filter from the form's fields, stores it in the shared getdet(0) and sets
''' y_n to "yes" before closing. cmdOk_Click picks only the first filled field, checking serial
''' number, title, author and then line range. Pressing Enter in a field clears the others, so that
''' field's criterion is the one used. The line range boxes accept only digits and control keys.
''' </summary>
Public Class frmFindBooksData

    Private Sub frmFindBooksData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Focus starts on the serial number, the first criterion that cmdOk_Click checks.
        Me.ActiveControl = Me.SerialNum
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub


    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Single quotes are doubled so typed text cannot close the quoted literal early.
        If SerialNum.Text <> "" Then
            getdet(0) = "SerialNum=" & "'" & Replace(SerialNum.Text, "'", "''") & "'"
        ElseIf title.Text <> "" Then
            ' Wrapping the text in % gives a substring match, so typing cat gives Title like
            ' '%cat%'.
            getdet(0) = "Title like " & "'" & "%" & Replace(title.Text, "'", "''") & "%'"
        ElseIf Author.Text <> "" Then
            getdet(0) = "Author like '%" & Replace(Author.Text, "'", "''") & "%'"
        ElseIf fromline.Text <> "" Then
            ' Typing 10 and 25 gives "lineid>=10 and lineid<=25"; an empty upper bound is the last line.
            If toline.Text = "" Then toline.Text = "99999999"
            ' Val turns each bound into a number, so only numeric text reaches the filter.
            getdet(0) = "lineid>=" & CStr(Val(fromline.Text)) & " and lineid<=" & CStr(Val(toline.Text))
        Else
            ' If every field is empty, no filter is set and the form stays open.
            Exit Sub
        End If
        ' y_n is set only here, so a close without a filter leaves it unchanged.
        y_n = "yes"
        Me.Close()
    End Sub

    Private Sub title_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles title.KeyPress
        ' Enter submits the title alone by clearing the other criteria first.
        If Asc(e.KeyChar) = Keys.Enter Then
            SerialNum.Text = ""
            Author.Text = ""
            fromline.Text = ""
            toline.Text = ""
            cmdOk_Click(Me, e)
        End If
    End Sub

    Private Sub SerialNum_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SerialNum.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        If KeyAscii = Keys.Enter Then
            title.Text = ""
            Author.Text = ""
            fromline.Text = ""
            toline.Text = ""
            cmdOk_Click(Me, e)
        End If
    End Sub

    Private Sub Author_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Author.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SerialNum.Text = ""
            title.Text = ""
            fromline.Text = ""
            toline.Text = ""
            cmdOk_Click(Me, e)
        End If
    End Sub

    Private Sub fromline_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fromline.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        ' Printable non-digits (codes 32 and up outside 48–57) are dropped, while Backspace and
        ' Enter still pass.
        If (KeyAscii < 48 Or KeyAscii > 57) And KeyAscii >= 32 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            SerialNum.Text = ""
            title.Text = ""
            Author.Text = ""
            ' Enter here moves to the upper bound instead of searching.
            toline.Focus()
        End If
    End Sub

    Private Sub toline_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles toline.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        If (KeyAscii < 48 Or KeyAscii > 57) And KeyAscii >= 32 Then
            e.Handled = True
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            SerialNum.Text = ""
            title.Text = ""
            Author.Text = ""
            If fromline.Text = "" Then
                fromline.Text = "1"
            End If
            If toline.Text = "" Then
                toline.Text = "99999999"
            End If
            cmdOk_Click(Me, e)
        End If
    End Sub

End Class
