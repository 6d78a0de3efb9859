' Shows the rows of an SQL query in a grid on a child of MainForm, with a matching page in
' MainForm.TabControl1 standing for the form. The caller must set tabCtrl, tabPag and
' ParentTabPage, then call DataBind. DataBind keeps the query in lastSqlStr, so each activation
' and the refresh button run it again. Double-clicking a row or pressing Add opens another form
' with its own new tab page, and closing the form disposes this form's page.
Imports System.Data.OleDb

Friend Class FrmBooksData

    ''' <summary>
    ''' Holds the query from the last DataBind call, or empty after a failed one; when empty,
    ''' activation does not reload the grid.
    ''' </summary>
    Private lastSqlStr As String
    Public OrgLblHead As String
    Public lastlblHead As String
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Public ParentTabPage As TabPage
    ''' <summary>
    ''' Needs tabPag and tabCtrl set beforehand; when the last page is gone, the tab strip is hidden
    ''' and the selection goes back to the page that opened this form.
    ''' </summary>
    Public Sub tabPagDispose()
        tabPag.Dispose()
        If Not tabCtrl.HasChildren Then tabCtrl.Visible = False
        MainForm.TabControl1.SelectedTab = ParentTabPage
    End Sub
    Private Sub FrmData_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        tabCtrl.SelectedTab = tabPag
        If Not tabCtrl.Visible Then tabCtrl.Visible = True
        ' Reloading on every activation shows rows changed in other forms; skipped until a query
        ' has bound successfully.
        If lastSqlStr <> "" Then cmdRefresh_Click(Me, e)
    End Sub
    Private Sub FrmData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tabPagDispose()
    End Sub
    Private Sub FrmData_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Escape
                Me.Close()

        End Select
    End Sub
    Private Sub FrmData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
    End Sub
    Public Sub DataBind(ByVal str As String)
        On Error GoTo Err_
        ' The query is stored before Fill; the error path clears it, so a failing query is not run
        ' again on each activation.
        lastSqlStr = str
        Dim oledbAdapter As New System.Data.OleDb.OleDbDataAdapter(str, cnString)
        Dim dataSet As New DataSet
        oledbAdapter.Fill(dataSet)

        ' Only the first result set is bound; the navigator and grid share one BindingSource, so
        ' they move together.
        Dim dataTable As DataTable = dataSet.Tables(0)
        Dim bindingSource As New BindingSource
        bindingSource.DataSource = dataTable
        BindingNavigator1.BindingSource = bindingSource

        ' Only the columns defined on the grid are shown, not every column the query returns.
        DataGridView1.AutoGenerateColumns = False
        DataGridView1.DataSource = bindingSource

        Exit Sub
Err_:
        lastSqlStr = ""
        Me.Cursor = System.Windows.Forms.Cursors.Default
        CMsgBox("התקלה הבאה אירעה" & vbCrLf & Err.Description)
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Public Sub DataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Try
            ' A double click on a header opens nothing.
            If e.RowIndex < 0 Then Exit Sub
            Dim NewForm As New frmSeeBooksData
            ' The first cell of the clicked row is passed as the key for the detail form.
            NewForm.databind(DataGridView1.Rows(e.RowIndex).Cells(0).Value) : NewForm.tabCtrl = MainForm.TabControl1
            ' The tab caption copies NewForm.Text as it is after databind has run.
            Dim newTabPage As New TabPage : newTabPage.Parent = MainForm.TabControl1 : newTabPage.Text = NewForm.Text : newTabPage.Show()
            NewForm.tabPag = newTabPage
            NewForm.Show() : NewForm.cmdClose.Focus() : MainForm.TabControl1.SelectedTab = newTabPage
        Catch ex As Exception
            Me.Cursor = System.Windows.Forms.Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    Public Sub paintCells()
    End Sub

    ''' <summary>
    ''' Called after each sort; paintCells has an empty body here, so sorting changes nothing else.
    ''' </summary>
    Private Sub DataGridView1_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.Sorted
        paintCells()
    End Sub
    Private Sub cmdXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXLS.Click
        writexls(DataGridView1, Me, True, 0)
        Me.Focus()
    End Sub
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Also puts the header back to OrgLblHead, removing any text set since.
        DataBind(lastSqlStr) : Label1.Text = OrgLblHead
    End Sub
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try
            Dim NewForm As New frmAddBooksData : NewForm.tabCtrl = MainForm.TabControl1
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
            ' Prints from the same query the grid shows; after a failed bind this is an empty
            ' string.
            Module1.PrintSticks(lastSqlStr)
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Deletion is done by the main form's menu handler, then its data-list handler runs.
        Module1.MainForm.MenuDelete_Click(Me, e)
        Module1.MainForm.MenuDataList_Click(Me, e)
    End Sub
End Class
