Imports System.Data.OleDb

''' <summary>
''' The readers list: the twin of FrmBooksData over table DataReader.
''' </summary>
Friend Class FrmReadersData

    ''' <summary>
    ''' The query of the last bind that did not fail. It is emptied on failure, and refresh,
    ''' activation and label printing all reuse it.
    ''' </summary>
    Private lastSqlStr As String
    ''' <summary>
    ''' Heading text that each refresh puts back into Label1.
    ''' </summary>
    Public OrgLblHead As String
    Public lastlblHead As String
    ''' <summary>
    ''' The owner's tab control and this form's own page. The creating code must set both before the
    ''' form is activated or closed.
    ''' </summary>
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Public Sub tabPagDispose()
        tabPag.Dispose()
        ' HasChildren turns false once the last tab page is gone, so the empty strip is hidden;
        ' Activated shows it again.
        If Not tabCtrl.HasChildren Then tabCtrl.Visible = False
    End Sub
    Private Sub FrmData_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        tabCtrl.SelectedTab = tabPag
        If Not tabCtrl.Visible Then tabCtrl.Visible = True
        ' Each activation re-runs the stored query, so edits made in other tabs appear when the
        ' user comes back here. Nothing runs before the first successful bind.
        If lastSqlStr <> "" Then cmdRefresh_Click(Me, e)
    End Sub
    Private Sub FrmData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every way of closing (Escape, cmdClose, the window) passes here, so the form's tab goes
        ' with it.
        tabPagDispose()
    End Sub
    Private Sub FrmData_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then Me.Close()
    End Sub
    Private Sub FrmData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
    End Sub
    Public Sub DataBind(ByVal str As String)
        Try
            ' Stored before the fill so that the catch below can clear it again.
            lastSqlStr = str
            Dim oledbAdapter As New OleDbDataAdapter(str, cnString)
            Dim dataSet As New DataSet
            oledbAdapter.Fill(dataSet)
            Dim bindingSource As New BindingSource
            bindingSource.DataSource = dataSet.Tables(0)
            BindingNavigator1.BindingSource = bindingSource
            ' Only the grid's designed columns are shown. Each one picks its field by
            ' DataPropertyName, so it shows data only when the query returns a field of that name.
            DataGridView1.AutoGenerateColumns = False
            DataGridView1.DataSource = bindingSource
        Catch ex As Exception
            ' Emptied so that Activated and refresh do not repeat a failing query.
            lastSqlStr = ""
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Public Sub DataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Try
            ' RowIndex is -1 for a header click.
            If e.RowIndex < 0 Then Exit Sub
            Dim NewForm As New frmSeeReadersData
            ' The value in the row's first column goes to the new form's databind, and the tab
            ' control is handed over before the page is made.
            NewForm.databind(DataGridView1.Rows(e.RowIndex).Cells(0).Value) : NewForm.tabCtrl = MainForm.TabControl1
            Dim newTabPage As New TabPage : newTabPage.Parent = MainForm.TabControl1 : newTabPage.Text = NewForm.Text : newTabPage.Show()
            NewForm.tabPag = newTabPage
            NewForm.Show() : NewForm.cmdClose.Focus() : MainForm.TabControl1.SelectedTab = newTabPage
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    Private Sub cmdXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXLS.Click
        writexls(DataGridView1, Me, True, 0)
        Me.Focus()
    End Sub
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        DataBind(lastSqlStr) : Label1.Text = OrgLblHead
    End Sub
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try
            Dim NewForm As New frmAddReadersData : NewForm.tabCtrl = MainForm.TabControl1
            Dim newTabPage As New TabPage : newTabPage.Parent = MainForm.TabControl1 : newTabPage.Text = NewForm.Text : newTabPage.Show()
            NewForm.tabPag = newTabPage
            ' Set before Show: under Mono, setting it in Load while a maximized child is open hangs.
            NewForm.MdiParent = MainForm
            NewForm.Show() : MainForm.TabControl1.SelectedTab = newTabPage
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    Public Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            Module1.PrintReadersSticks(lastSqlStr)
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
End Class
