' A form that lists the rows of the colors table in a grid with each row's picture, and lets the
' user add, edit, filter or pick a color. subrefresh reloads the table and rebinds the grid and
' navigator, and it runs again after each add or edit dialog closes. GridAction, set by the
' caller, decides what a double-click does. Results pass back through the shared y_n and getdet
' values together with DialogResult: No with an empty y_n means cancel, and Yes with "get" means a
' row was picked.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports system.IO
Friend Class frmColors
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' EditRec opens the editor, GetRec returns the clicked row, and Other leaves the double-click
    ''' with no effect.
    ''' </summary>
    Public GridAction As CellDoubleClickAction


    Private Sub cmdUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUp.Click
        ' Clearing y_n tells the caller that no row was picked.
        y_n = ""
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub frm_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case eventArgs.KeyCode
            Case System.Windows.Forms.Keys.Escape
                y_n = ""
                Me.DialogResult = Windows.Forms.DialogResult.No
                Me.Close()
        End Select
    End Sub

    Sub subrefresh()
        Dim bsItem As BindingSource = Nothing
        Dim daItems As OleDbDataAdapter = Nothing
        Dim dsItems As DataSet = Nothing
        Dim dtItems As DataTable = Nothing
        Try
            ' Rows are ordered by val, so the grid always opens sorted by that column.
            daItems = New OleDbDataAdapter("SELECT * FROM colors ORDER BY val", cnConfString)
            dsItems = New DataSet()
            daItems.Fill(dsItems)
            dtItems = dsItems.Tables(0)
            ' The extra pic column exists only in memory. Rows whose picpath file is missing keep
            ' DBNull there and show no picture.
            dtItems.Columns.Add("pic", GetType(Bitmap))
            Dim img As Image
            For i As Integer = 0 To dtItems.Rows.Count - 1
                If IO.File.Exists(dtItems.Rows(i)("picpath").ToString) = True Then
                    img = Image.FromFile(dtItems.Rows(i)("picpath").ToString)
                    dtItems.Rows(i)("pic") = img
                End If
            Next
            ' Each refresh builds a new BindingSource, so a filter set by cmdFilter is dropped
            ' after any add or edit.
            bsItem = New BindingSource()
            bsItem.DataSource = dtItems
            BindingNavigator1.BindingSource = bsItem
            ' With AutoGenerateColumns off, the grid shows only its designed columns, which must
            ' be named val, picPath and pic.
            DataGridView1.AutoGenerateColumns = False
            ' The old source is captured before the swap, so its images are disposed only after
            ' the grid no longer shows them.
            Dim shown As BindingSource = DataGridView1.DataSource
            DataGridView1.DataSource = bsItem
            ' The pictures of the list just replaced are let go, with their files.
            If shown IsNot Nothing Then
                For Each r As DataRow In CType(shown.DataSource, DataTable).Rows
                    If Not IsDBNull(r("pic")) Then CType(r("pic"), Image).Dispose()
                Next
            End If
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & ControlChars.CrLf & ex.Message)
        End Try

    End Sub

    Private Sub frm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' A key press that reaches the form's own KeyPress handler is marked handled here, so its
        ' character goes no further.
        e.Handled = True
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try
            Dim f As New frmAddColor
            f.ShowDialog()
            f.Dispose()
            Call subrefresh()
        Catch ex As Exception
            Me.Cursor = System.Windows.Forms.Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & ControlChars.CrLf & ex.Message)
        End Try
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Try
            If GridAction = CellDoubleClickAction.EditRec Then
                ' When UserAllowUpd is False, a double-click in edit mode does nothing.
                If UserAllowUpd = False Then Exit Sub
                Dim f As New frmEditColor
                ' orgVal keeps the value as it was before editing, apart from the editable val
                ' text box.
                f.orgVal = DataGridView1.CurrentRow.Cells("val").Value
                f.val.Text = DataGridView1.CurrentRow.Cells("val").Value
                f.picPath.Text = DataGridView1.CurrentRow.Cells("picPath").Value
                If IO.File.Exists(f.picPath.Text) = True Then
                    f.PictureBox1.Image = Image.FromFile(f.picPath.Text)
                End If
                f.ShowDialog()
                ' Image.FromFile keeps its file open, so the preview is disposed here to release
                ' that file.
                If f.PictureBox1.Image IsNot Nothing Then f.PictureBox1.Image.Dispose()
                f.Dispose()
                Call subrefresh()
            ElseIf GridAction = CellDoubleClickAction.GetRec Then
                y_n = "get"
                ' The caller reads getdet(0) as the value and getdet(1) as the picture path after
                ' a Yes result.
                getdet(0) = DataGridView1.CurrentRow.Cells("val").Value
                getdet(1) = DataGridView1.CurrentRow.Cells("picPath").Value
                Me.DialogResult = Windows.Forms.DialogResult.Yes
                Me.Close()
            ElseIf GridAction = CellDoubleClickAction.Other Then

            End If
        Catch ex As Exception
            Me.Cursor = System.Windows.Forms.Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & ControlChars.CrLf & ex.Message)
        End Try
    End Sub

    Private Sub cmdFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFilter.Click
        Try
            y_n = ""
            Dim f As New frmInputBox
            f.Label1.Text = vbCrLf & "ערך מכיל"
            f.TextNum = False
            f.Text1.MaxLength = 50
            If f.ShowDialog = Windows.Forms.DialogResult.Yes Then
                ' The text comes back in y_n, and single quotes are doubled for the filter
                ' expression. For example, O'Neil becomes val like '%O''Neil%'.
                BindingNavigator1.BindingSource.Filter = "val like '%" & Replace(y_n, "'", "''") & "%'"
            End If
        Catch ex As Exception
            Me.Cursor = System.Windows.Forms.Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & ControlChars.CrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the pic cell of each grid row straight from its picpath file, skipping rows whose file
    ''' does not exist.
    ''' </summary>
    Public Sub loadImg()
        Try
            For i As Integer = 0 To DataGridView1.RowCount - 1
                If IO.File.Exists(DataGridView1.Rows(i).Cells("picpath").Value.ToString) = True Then
                    Dim img As Image = Image.FromFile(DataGridView1.Rows(i).Cells("picpath").Value.ToString)
                    DataGridView1.Rows(i).Cells("pic").Value = img
                End If
            Next
        Catch ex As Exception
            Me.Cursor = System.Windows.Forms.Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & ControlChars.CrLf & ex.Message)
        End Try
    End Sub
End Class
