''' <summary>
''' Asks for one line of text. OK leaves it in y_n and returns Yes; cancel leaves y_n as it was.
''' </summary>
Public Class frmInputBox
    ' When True only digits can be typed.
    Public TextNum As Boolean = False

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        y_n = Text1.Text
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Text1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        If TextNum And (KeyAscii < 48 Or KeyAscii > 57) And KeyAscii >= 32 Then
            e.Handled = True
        End If
    End Sub
End Class
