' Edits one row of the DataReader table, chosen by LineID. databind reads the row through an OleDb
' adapter on cnString and fills the text boxes. cmdOk_Click writes every box back with one UPDATE
' statement run by Share_Module.ExecuteData, and closes the form only when that call returns True.
' The caller must set LineID before databind. The TextChanged handlers keep BARC, BARC1 and RADR
' built from the name, street and house-number boxes.
Imports CyteVik.Share_Module
Imports System.Data.OleDb

Public Class frmEditReaderDataRec
    ''' <summary>
    ''' Row key used in the WHERE clause of both the SELECT and the UPDATE. It is joined into the
    ''' SQL as a bare number, without quotes.
    ''' </summary>
    Public LineID As Long

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub text_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectAll()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If MsgBox("האם לבטל?", vbYesNo + vbQuestion + vbMsgBoxRight + vbMsgBoxRtlReading, "ביטול") = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, for example O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' If ExecuteData returns anything other than True, the form stays open with the user's edits.
    ''' An exception shows its message and also leaves the form open.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            Dim S As String = ""
            S = "UPDATE DataReader SET "
            S = S & " RFN='" & SqlText(RFN.Text) & "',"
            S = S & " RLN='" & SqlText(RLN.Text) & "',"
            S = S & " RGR='" & SqlText(RGR.Text) & "',"
            S = S & " RID='" & SqlText(RID.Text) & "',"
            S = S & " BARC='" & SqlText(BARC.Text) & "',"
            S = S & " BARC1='" & SqlText(BARC1.Text) & "',"
            S = S & " RREM='" & SqlText(RREM.Text) & "',"
            S = S & " RPH='" & SqlText(RPH.Text) & "',"
            S = S & " RPH2='" & SqlText(RPH2.Text) & "',"
            S = S & " RFAX='" & SqlText(RFAX.Text) & "',"
            S = S & " RSTR='" & SqlText(RSTR.Text) & "',"
            S = S & " RHN='" & SqlText(RHN.Text) & "',"
            S = S & " RADR='" & SqlText(RADR.Text) & "',"
            S = S & " RCT='" & SqlText(RCT.Text) & "',"
            S = S & " RCNTRY='" & SqlText(RCNTRY.Text) & "',"
            S = S & " RZP='" & SqlText(RZP.Text) & "',"
            S = S & " RWRKAD='" & SqlText(RWRKAD.Text) & "'"
            S = S & " where LineID=" & LineID

            If Share_Module.ExecuteData(S, "") = True Then
                MyFlashBox("הנתונים נשמרו", 1000)
                Me.Close()
            End If
            Exit Sub
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Load order matters because setting RFN, RLN, RSTR and RHN fires the handlers below. BARC,
    ''' BARC1 and RADR are filled after those fields, so their stored values replace the ones the
    ''' handlers just built.
    ''' </summary>
    Sub databind()
        Try
            Dim S As String
            S = "select * from DataReader where LineID=" & LineID


            Dim Adp As New OleDbDataAdapter(S, cnString)
            Dim Ds As New DataSet
            Adp.Fill(Ds)

            ' When no row matches LineID, a message is shown and the boxes keep their current
            ' contents.
            If Ds.Tables(0).Rows.Count = 0 Then
                CMsgBox("תקלה באיתור רשומה")
                Adp.Dispose()
                Adp.Dispose()
                Exit Sub
            End If

            With Ds.Tables(0)
                RFN.Text = .Rows(0)("RFN").ToString
                RLN.Text = .Rows(0)("RLN").ToString
                RGR.Text = .Rows(0)("RGR").ToString
                RID.Text = .Rows(0)("RID").ToString
                BARC.Text = .Rows(0)("BARC").ToString
                BARC1.Text = .Rows(0)("BARC1").ToString
                RREM.Text = .Rows(0)("RREM").ToString
                RPH.Text = .Rows(0)("RPH").ToString
                RPH2.Text = .Rows(0)("RPH2").ToString
                RFAX.Text = .Rows(0)("RFAX").ToString
                RSTR.Text = .Rows(0)("RSTR").ToString
                RHN.Text = .Rows(0)("RHN").ToString
                RADR.Text = .Rows(0)("RADR").ToString
                RCT.Text = .Rows(0)("RCT").ToString
                RCNTRY.Text = .Rows(0)("RCNTRY").ToString
                RZP.Text = .Rows(0)("RZP").ToString
                RWRKAD.Text = .Rows(0)("RWRKAD").ToString
                ' Reassigns LineID from the fetched row. The row was selected by this same key.
                LineID = CLng(.Rows(0)("LineID").ToString)
            End With

            Adp.Dispose()
            Adp.Dispose()
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds both name orders: with RFN "Ann" and RLN "Lee", BARC becomes "Ann Lee" and BARC1
    ''' becomes "Lee Ann". Any manual edit to BARC or BARC1 is overwritten on the next name change.
    ''' </summary>
    Private Sub RFN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RFN.TextChanged
        BARC.Text = RFN.Text & " " & RLN.Text
        BARC1.Text = RLN.Text & " " & RFN.Text
    End Sub

    Private Sub RLN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RLN.TextChanged
        BARC.Text = RFN.Text & " " & RLN.Text
        BARC1.Text = RLN.Text & " " & RFN.Text
    End Sub


    ''' <summary>
    ''' Rebuilds RADR as street, then a space, then house number. For example, "Main" and "5" give
    ''' "Main 5".
    ''' </summary>
    Private Sub RSTR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RSTR.TextChanged
        RADR.Text = RSTR.Text & " " & RHN.Text
    End Sub


    Private Sub RHN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RHN.TextChanged
        RADR.Text = RSTR.Text & " " & RHN.Text
    End Sub
End Class
