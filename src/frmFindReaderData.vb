''' <summary>
''' Turns whichever of three text boxes is filled into a single SQL filter string in getdet(0), then
''' sets y_n to "yes" and closes the dialog. Pressing Enter in any box clears the other two and runs
''' the same search.
''' </summary>
Public Class frmFindReaderData
    ''find readers by serial number, name or address
    ''Button Ok clicked - search button

    Private Sub frmFindReaderData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ActiveControl = RID
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close() 'close the dialog
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        ' Boxes are checked in fixed order (RID, then barc, then RADR); if all are empty, the sub
        ' exits with getdet(0) and y_n untouched and the dialog still open.
        If RID.Text <> "" Then
            ' Doubling quotes keeps the value inside the literal, so O'Neil becomes RID='O''Neil'.
            getdet(0) = "RID='" & Replace(RID.Text, "'", "''") & "'"

        ElseIf barc.Text <> "" Then
            ' The % on both sides makes this a substring match rather than an exact one.
            getdet(0) = "barc like '%" & Replace(barc.Text, "'", "''") & "%'"

        ElseIf RADR.Text <> "" Then
            getdet(0) = "RADR like '%" & Replace(RADR.Text, "'", "''") & "%'"

        Else : Exit Sub
        End If

        y_n = "yes"
        Me.Close()
    End Sub

    Private Sub barc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles barc.KeyPress
        If Asc(e.KeyChar) = 13 Then 'check if enter pressed
            ' Clearing RID is needed because cmdOk_Click checks RID first and would otherwise
            ' ignore this box.
            RID.Text = ""
            RADR.Text = ""
            cmdOk_Click(Me, e)
        End If
    End Sub

    Private Sub RID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RID.KeyPress
        Dim currentkey As Integer = 0

        currentkey = Asc(e.KeyChar)
        If currentkey = 13 Then 'check if enter pressed
            barc.Text = ""
            RADR.Text = ""
            cmdOk_Click(Me, e)
        End If
    End Sub

    Private Sub RADR_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RADR.KeyPress
        If Asc(e.KeyChar) = 13 Then 'check if enter pressed
            RID.Text = ""
            barc.Text = ""
            cmdOk_Click(Me, e)
        End If
    End Sub
End Class
