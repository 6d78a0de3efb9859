' Collects a reader's details in an MDI child window and saves them as a new row in the DataReader
' table. The caller supplies the hosting tab through tabCtrl and tabPag; the form selects that tab
' when activated and disposes it when closing. Typing names or street parts keeps the combined
' BARC, BARC1 and RADR boxes in step. Saving first rejects a BARC value that is already stored,
' then adds a row with an image file and a Code 39 barcode of RID, and clears the fields on
' success.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data
Imports System.Windows.Forms
Imports System.IO
Public Class frmAddReadersData
    Inherits System.Windows.Forms.Form
#Region "***********  function to dispose page  ********************"
    'when the user closes the page, its tab page is disposed
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Public Sub tabPagDispose()
        tabPag.Dispose()
        ' Once the last tab page is gone, the empty tab control is hidden; Activated shows it
        ' again.
        If tabCtrl.HasChildren = False Then
            tabCtrl.Visible = False
        End If
    End Sub
#End Region


    Private Sub frmAddData_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        tabCtrl.SelectedTab = tabPag
        If tabCtrl.Visible = False Then
            tabCtrl.Visible = True
        End If

    End Sub

    Private Sub frmAddData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tabPagDispose()
    End Sub

    Private Sub frmAddData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
        RFN.Focus()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub ClearAll()
        ' Clearing RFN and RLN fires their TextChanged handlers, which refill BARC and BARC1 with
        ' a single space. BARC and BARC1 are therefore cleared after them so they end up empty.
        ' RADR is cleared after RSTR and RHN for the same reason.
        cmdClose.Focus()
        RFN.Text = ""
        RLN.Text = ""
        RID.Text = ""
        RGR.Text = ""
        BARC.Text = ""
        BARC1.Text = ""
        RREM.Text = ""
        RPH.Text = ""
        RPH2.Text = ""
        RFAX.Text = ""
        RSTR.Text = ""
        RHN.Text = ""
        RADR.Text = ""
        RCT.Text = ""
        RCNTRY.Text = ""
        RZP.Text = ""
        RWRKAD.Text = ""
        RFN.Focus()

    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Any answer other than Yes leaves the fields untouched.
        If MsgBox("האם לבטל?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול") <> MsgBoxResult.Yes Then
        Else
            ClearAll()
        End If
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Both names are needed: BARC, first name, space, last name, is never empty itself.
        If RFN.Text = "" Or RLN.Text = "" Then
            CMsgBox("חסר נתון")
            RFN.Focus()
            Exit Sub
        End If
        'check if the info is already exist
        Try

            ' A match on the full-name key stops the save before any row is written.
            Dim adapter As New OleDbDataAdapter("select * from DataReader where BARC=?", cnString)
            adapter.SelectCommand.Parameters.AddWithValue("@BARC", BARC.Text)
            Dim data As New DataSet
            adapter.Fill(data)
            If data.Tables(0).Rows.Count = 0 Then
                data.Dispose()
                adapter.Dispose()
            Else
                ' Shows the entered key and the stored key, then puts the cursor back in the
                ' first-name box.
                CMsgBox("כבר קיים" & vbNewLine & BARC.Text & vbNewLine & data.Tables(0).Rows(0)("BARC").ToString)
                data.Dispose()
                adapter.Dispose()
                RFN.SelectAll()
                RFN.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbNewLine & ex.Message)
            Exit Sub
        End Try

        Me.Cursor = Cursors.WaitCursor
        Dim cn As New OleDbConnection
        Try
            Dim ds As New DataSet
            cn.ConnectionString = cnString
            cn.Open()
            ' The whole table is loaded so the DataSet has its columns for NewRow. The command
            ' builder derives the INSERT from this SELECT when Update runs.
            Dim sqlstatement As String = "select * from DataReader"
            Dim da As New OleDbDataAdapter(sqlstatement, cn)
            da.Fill(ds, "DataReader")
            Dim cb As New OleDbCommandBuilder(da)
            Dim newrow As DataRow = ds.Tables("DataReader").NewRow()
            newrow("RFN") = RFN.Text
            newrow("RLN") = RLN.Text
            newrow("RID") = RID.Text
            newrow("RGR") = RGR.Text
            newrow("BARC") = BARC.Text
            newrow("BARC1") = BARC1.Text
            newrow("RREM") = RREM.Text
            newrow("RPH") = RPH.Text
            newrow("RPH2") = RPH2.Text
            newrow("RFAX") = RFAX.Text
            newrow("RSTR") = RSTR.Text
            newrow("RHN") = RHN.Text
            newrow("RADR") = RADR.Text
            newrow("RCT") = RCT.Text
            newrow("RCNTRY") = RCNTRY.Text
            newrow("RZP") = RZP.Text
            newrow("RWRKAD") = RWRKAD.Text
            Dim bFile As Byte()
            ' logo.jpg in the startup folder takes priority over whdot.jpg. If neither file
            ' exists, LogoPic is left unset.
            If System.IO.File.Exists(Application.StartupPath & "\logo.jpg") Then
                bFile = File.ReadAllBytes(Application.StartupPath & "\logo.jpg")
                newrow("LogoPic") = bFile
            Else
                If System.IO.File.Exists(Application.StartupPath & "\whdot.jpg") Then
                    bFile = File.ReadAllBytes(Application.StartupPath & "\whdot.jpg")
                    newrow("LogoPic") = bFile
                End If
            End If
            Dim myBarcode As New OnBarcode.Barcode.Linear
            myBarcode.Type = OnBarcode.Barcode.BarcodeType.CODE39
            ' The barcode image encodes the ID field, not the BARC name key.
            myBarcode.Data = RID.Text
            myBarcode.X = 1
            myBarcode.Y = 25
            myBarcode.ShowText = False
            newrow("barcodePic") = myBarcode.drawBarcodeAsBytes()
            ds.Tables("DataReader").Rows.Add(newrow)
            ' Only the single added row is pending, so Update sends one insert.
            da.Update(ds, "DataReader")
            cn.Close()
        Catch ex As Exception
            cn.Close()
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbNewLine & ex.Message)
            Exit Sub
        End Try
        ' Reached only when both Try blocks succeed. An error leaves the fields filled so the user
        ' can retry.
        MyFlashBox("הנתונים נשמרו", 1000)
        ClearAll()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub RFN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RFN.TextChanged
        ' For example, first name A and last name B give BARC "A B" and BARC1 "B A".
        BARC.Text = RFN.Text & " " & RLN.Text
        BARC1.Text = RLN.Text & " " & RFN.Text
    End Sub

    Private Sub RLN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RLN.TextChanged
        BARC.Text = RFN.Text & " " & RLN.Text
        BARC1.Text = RLN.Text & " " & RFN.Text
    End Sub

    Private Sub RSTR_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RSTR.TextChanged
        ' For example, street Main and house number 5 give RADR "Main 5".
        RADR.Text = RSTR.Text & " " & RHN.Text
    End Sub

    Private Sub RHN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RHN.TextChanged
        RADR.Text = RSTR.Text & " " & RHN.Text
    End Sub
End Class
