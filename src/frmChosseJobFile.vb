Friend Class frmChosseJobFile
	Inherits System.Windows.Forms.Form
	Public todo As String
	Public Sub filllist1()
		Dim filePath As String
		' Only the top folder is searched, and entries hold bare file names without a path, which
		' is what getdet(0) later carries.
		Dim Files As String() = System.IO.Directory.GetFiles(Application.StartupPath & "\Personal", "*.RPT", IO.SearchOption.TopDirectoryOnly)
		For Each filePath In Files

            lstJobs.Items.Add(System.IO.Path.GetFileName(filePath))
		Next filePath
		Qty.Text = DefaultQty
	End Sub


	Private Sub frmChosseJobFile_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Dim KeyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Escape
				Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
				Me.Close()
		End Select
	End Sub


    Private Sub lstJobs_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstJobs.SelectedIndexChanged
        If lstJobs.Text <> "" Then
            ' "set" leaves the form open after a selection; any value other than "set" or "get"
            ' cancels and closes.
            If todo = "set" Then
            ElseIf todo = "get" Then
                ' A non-numeric or zero Qty becomes DefaultQty, and any positive BlankQty forces
                ' Qty to 1; for example, Qty "abc" with BlankQty "2" gives getdet = name, "", "1",
                ' "2".
                If Not IsNumeric(Qty.Text) Then Qty.Text = DefaultQty
                If CInt(Qty.Text) = 0 Then Qty.Text = DefaultQty
                If CLng(BlankQty.Text) > 0 Then
                    Qty.Text = 1
                End If
                getdet(0) = lstJobs.Text
                getdet(1) = ""
                getdet(2) = Qty.Text
                getdet(3) = BlankQty.Text
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
                Exit Sub
            Else
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Me.Close()
                Exit Sub
            End If
        End If
    End Sub


    Private Sub lstJobs_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lstJobs.KeyPress
        If Asc(e.KeyChar) = 13 Then
            If lstJobs.Text <> "" Then

                If Not IsNumeric(Qty.Text) Then Qty.Text = DefaultQty
                If CInt(Qty.Text) = 0 Then Qty.Text = DefaultQty
                If CLng(BlankQty.Text) > 0 Then
                    Qty.Text = 1
                End If
                getdet(0) = lstJobs.Text
                getdet(1) = ""
                getdet(2) = Qty.Text
                getdet(3) = BlankQty.Text

                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub cmdPlus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPlus.Click
        If IsNumeric(BlankQty.Text) = False Then BlankQty.Text = "0"
        BlankQty.Text = CLng(BlankQty.Text) + 1
    End Sub

    Private Sub cmdMinus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdMinus.Click
        If IsNumeric(BlankQty.Text) = False Then BlankQty.Text = "0"
        ' Exits when the text is exactly "0", so the button cannot take the counter below zero
        ' from there.
        If BlankQty.Text = "0" Then Exit Sub
        BlankQty.Text = CLng(BlankQty.Text) - 1
    End Sub
End Class
