''' <summary>
''' Shows one DataTbl record read-only in an MDI child form that is paired with a tab page on a
''' shared tab control. Each activation selects that tab and reloads the record when LineID is set,
''' and closing disposes the tab. databind finds the row by LineID, sets field captions from
''' Module1.MangProg, and stores the row's LineID back so the update and print buttons reuse it. The
''' update button opens an edit dialog and then re-reads the record. Callers must set tabCtrl and
''' tabPag before the form is activated or closed, since both handlers use them directly.
''' </summary>
Public Class frmSeeBooksData
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Public LineID As String


    ''' <summary>
    ''' Removes this form's tab, and hides the tab control once that tab was its last child, so no
    ''' empty strip is left.
    ''' </summary>
    Public Sub tabPagDispose()
        tabPag.Dispose()
        If tabCtrl.HasChildren = False Then
            tabCtrl.Visible = False
        End If
    End Sub

    Private Sub frmSeeData_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Brings this form's tab to the front and shows the control again if tabPagDispose hid it.
        tabCtrl.SelectedTab = tabPag
        If tabCtrl.Visible = False Then
            tabCtrl.Visible = True
        End If
        ' An empty LineID means no record has been bound, so nothing is reloaded. Otherwise the
        ' record is fetched again each time the form gets focus, which picks up changes saved
        ' elsewhere.
        If LineID <> "" Then

            databind(LineID)

        End If
    End Sub

    Private Sub frmSeeData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tabPagDispose()
    End Sub

    Private Sub frmSeeData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = Module1.MainForm
        cmdClose.Focus()

    End Sub

    Public Sub databind(ByVal Num As String)
        Try

            ' Captions depend on the import mode. Any other MangProg value keeps the designer
            ' captions.
            If Module1.MangProg = "top" Then
                Me.lblSN.Text = "מספר סידורי"
                Me.lblcat1.Text = "מיון"
                Me.lblcat2.Text = "מלאי עותק"
                Me.lblcat3.Text = "קאטר"
                Me.lblcolection.Text = "תת סוג"
                Me.lblline5.Text = "תת אתר"
                Me.lblVolum.Text = "תת עותק"
            ElseIf Module1.MangProg = "top_csv" Then
                Me.lblSN.Text = "מספר פריט"
                Me.lblcat1.Text = "סימן מדף"
                Me.lblcat2.Text = "מספר מלאי"
                Me.lblcat3.Text = "קאטר"
                Me.lblcolection.Text = "תת סוג"
                Me.lblline5.Text = "תת אתר"
                Me.lblVolum.Text = "אתר עותק"
            End If


            Dim strSelect As String
            strSelect = "select * from DataTbl where LineID=?"
            Dim daUser As New OleDb.OleDbDataAdapter(strSelect, cnString)
            ' CLng throws on a non-numeric Num, and the Catch then blanks Title and shows the
            ' error. The value is bound to the positional ? placeholder.
            daUser.SelectCommand.Parameters.AddWithValue("@LineID", CLng(Num))
            Dim dsUser As New DataSet
            daUser.Fill(dsUser)
            '-----------------------------
            If dsUser.Tables(0).Rows.Count = 0 Then
                Call CMsgBox("תקלה באיתור רשומה")

                daUser.Dispose()
                daUser.Dispose() : Exit Sub
            End If
            '----------------------------
            Dim UserTbl As DataTable
            UserTbl = dsUser.Tables(0)
            '------------------------
            Title.Text = UserTbl.Rows(0).Item("Title").ToString
            Author.Text = UserTbl.Rows(0).Item("Author").ToString
            CopyNum.Text = UserTbl.Rows(0).Item("CopyNum").ToString
            VolNum.Text = UserTbl.Rows(0).Item("VolNum").ToString
            SerialNum.Text = UserTbl.Rows(0).Item("SerialNum").ToString
            Collection.Text = UserTbl.Rows(0).Item("Collection").ToString
            Barcode1.Text = UserTbl.Rows(0).Item("Barcode1").ToString
            Barcode2.Text = UserTbl.Rows(0).Item("Barcode2").ToString
            Category1.Text = UserTbl.Rows(0).Item("Category1").ToString
            Category2.Text = UserTbl.Rows(0).Item("Category2").ToString
            Category3.Text = UserTbl.Rows(0).Item("Category3").ToString
            Line1.Text = UserTbl.Rows(0).Item("line1").ToString
            Line2.Text = UserTbl.Rows(0).Item("line2").ToString
            Line3.Text = UserTbl.Rows(0).Item("line3").ToString
            Line4.Text = UserTbl.Rows(0).Item("line4").ToString
            Line5.Text = UserTbl.Rows(0).Item("line5").ToString
            ISNO.Text = UserTbl.Rows(0).Item("ISNO").ToString
            ISDS.Text = UserTbl.Rows(0).Item("ISDS").ToString
            cvo.Text = UserTbl.Rows(0).Item("cvo").ToString
            color.Text = UserTbl.Rows(0).Item("color").ToString

            ' Stores the key as it was read from the row, so later activations, update and print
            ' all use this value.
            Me.LineID = UserTbl.Rows(0).Item("LineID").ToString
            daUser.Dispose()
            daUser.Dispose()
        Catch ex As Exception
            Title.Text = ""
            Call CMsgBox("התקלה הבאה אירעה" & Chr(13) & Chr(10) & ex.Message)

        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Try
            Dim frmEditMem As New frmEditBooksDataRec
            frmEditMem.LineID = Me.LineID
            ' The dialog loads its record before ShowDialog. After the dialog closes, this form
            ' binds again to show any saved edits.
            frmEditMem.databind()
            frmEditMem.ShowDialog()
            frmEditMem.Dispose()
            databind(Me.LineID)

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call CMsgBox("התקלה הבאה אירעה" & Chr(13) & Chr(10) & ex.Message)
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Try
            ' Prints using the LineID that databind last stored, or whatever the caller set if no
            ' bind has succeeded.
            PrintSticks("select * from DataTbl where LineID=" & Me.LineID)

        Catch ex As Exception
            Call CMsgBox("התקלה הבאה אירעה" & Chr(13) & Chr(10) & ex.Message)
        End Try

    End Sub


End Class
