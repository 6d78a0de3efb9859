''' <summary>
''' Shows the fields of one DataReader row in text boxes, on an MDI child form that is paired with a
''' page in a shared tab control. Each time the form is activated, it selects its tab page and
''' reloads the row by LineID. Closing the form disposes the page and hides the tab control once no
''' pages remain. Update opens a modal edit dialog and reloads the row afterwards, while Print
''' passes a query for the same row to PrintReadersSticks.
''' </summary>
Public Class frmSeeReadersData

    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Public LineID As String
    ''' <summary>
    ''' Disposing the page removes it from tabCtrl; when no pages are left, HasChildren is False and
    ''' the whole control is hidden.
    ''' </summary>
    Public Sub tabPagDispose()
        tabPag.Dispose()
        If tabCtrl.HasChildren = False Then tabCtrl.Visible = False
    End Sub
    ''' <summary>
    ''' Runs every time the form regains focus, so the fields are re-read from the database on each
    ''' switch back; tabCtrl and tabPag must be assigned before the form is shown.
    ''' </summary>
    Private Sub frmSeeData_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        tabCtrl.SelectedTab = tabPag
        If tabCtrl.Visible = False Then tabCtrl.Visible = True
        ' An empty LineID skips loading and leaves the fields as they are.
        If LineID <> "" Then
            databind(LineID)
        End If
    End Sub

    Private Sub frmSeeData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tabPagDispose()
    End Sub

    Private Sub frmSeeData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.MdiParent = Module1.MainForm
        cmdClose.Focus()
    End Sub
    Sub databind(ByVal Num As String)

        Try


            ' CLng converts Num before concatenation, so a non-numeric value such as "12a" throws
            ' here and is reported by the Catch instead of reaching the SQL text.
            Dim sqltext As String = "select * from DataReader where LineID=" & CLng(Num)
            Dim da As New System.Data.OleDb.OleDbDataAdapter(sqltext, cnString)
            Dim ds As New DataSet
            da.Fill(ds)

            ' When no row matches, a message is shown and the fields keep their previous values.
            If ds.Tables(0).Rows.Count = 0 Then
                Call CMsgBox("תקלה באיתור רשומה")
                da.Dispose()
                da.Dispose()
                Exit Sub
            End If


            Dim dt As DataTable = ds.Tables(0)

            RFN.Text = dt.Rows(0).Item("RFN").ToString
            RLN.Text = dt.Rows(0).Item("RLN").ToString
            RGR.Text = dt.Rows(0).Item("RGR").ToString
            RID.Text = dt.Rows(0).Item("RID").ToString
            BARC.Text = dt.Rows(0).Item("BARC").ToString
            BARC1.Text = dt.Rows(0).Item("BARC1").ToString
            RREM.Text = dt.Rows(0).Item("RREM").ToString
            RPH.Text = dt.Rows(0).Item("RPH").ToString
            RPH2.Text = dt.Rows(0).Item("RPH2").ToString
            RFAX.Text = dt.Rows(0).Item("RFAX").ToString
            RSTR.Text = dt.Rows(0).Item("RSTR").ToString
            RHN.Text = dt.Rows(0).Item("RHN").ToString
            RADR.Text = dt.Rows(0).Item("RADR").ToString
            RCT.Text = dt.Rows(0).Item("RCT").ToString
            RCNTRY.Text = dt.Rows(0).Item("RCNTRY").ToString
            RZP.Text = dt.Rows(0).Item("RZP").ToString
            RWRKAD.Text = dt.Rows(0).Item("RWRKAD").ToString
            ' LineID is rewritten from the loaded row, so later Update and Print use the key that
            ' was actually found.
            LineID = dt.Rows(0).Item("LineID").ToString
            da.Dispose()
            da.Dispose()

        Catch ex As Exception
            ' Clearing the first name shows that the load failed.
            RFN.Text = ""
            Call CMsgBox("התקלה הבאה אירעה" & Chr(13) & Chr(10) & ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Try
            ' ShowDialog blocks until the editor closes, so the databind call below reads any
            ' changes saved there.
            Dim frm As New frmEditReaderDataRec
            frm.LineID = CLng(LineID)
            frm.databind()
            frm.ShowDialog()
            frm.Dispose()
            databind(LineID)


        Catch ex As Exception
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Call CMsgBox("התקלה הבאה אירעה" & Chr(13) & Chr(10) & ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            ' Uses the same single-row query as databind and hands it to the printing routine.
            PrintReadersSticks("select * from DataReader where LineID=" & CLng(LineID))
        Catch ex As Exception
            Call CMsgBox("התקלה הבאה אירעה" & Chr(13) & Chr(10) & ex.Message)
        End Try

    End Sub
End Class
