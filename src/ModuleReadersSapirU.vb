' Imports reader records into the DataReader table from a UTF-16 text file in which each line is
' KEY:value and a line starting with "@@:" closes a record. ReadSapirReader collects values into
' the module fields. At each closing line it builds the combined name and address fields, calls
' Save_Rec to insert the row, and calls init_rec to clear the fields for the next record.
Imports System.IO
Imports System.Data.OleDb
Module ModuleReadersSapirU
    Dim RFN As String
    Dim RLN As String
    Dim RGR As String
    Dim RID As String
    Dim barc As String
    Dim barc1 As String
    Dim RREM As String
    Dim RPH As String
    Dim RPH2 As String
    Dim RFAX As String
    Dim RSTR As String
    Dim RHN As String
    Dim RADR As String
    Dim RCT As String
    Dim RCNTRY As String
    Dim RZP As String
    Dim RWRKAD As String

    Dim cmds() As String
    ''' <summary>
    ''' Empties every reader field so that values from one record never carry into the next.
    ''' </summary>
    Public Sub init_rec()
        RFN = ""
        RLN = ""
        RGR = ""
        RID = ""
        barc = ""
        barc1 = ""
        RREM = ""
        RPH = ""
        RPH2 = ""
        RFAX = ""
        RSTR = ""
        RHN = ""
        RADR = ""
        RCT = ""
        RCNTRY = ""
        RZP = ""
        RWRKAD = ""
    End Sub


    ''' <summary>
    ''' Fills the whole DataReader table so the OleDbCommandBuilder can generate the INSERT that
    ''' da.Update runs, then adds one row built from the fields. Each value is cut with Mid to its
    ''' column limit. Errors are shown and swallowed, so the reading loop continues.
    ''' </summary>
    Sub Save_Rec()
        Dim cnTemp As New OleDbConnection
        Try

            Dim ds As New DataSet
            Dim da As OleDbDataAdapter
            Dim cmdb As OleDbCommandBuilder
            Dim newRow As DataRow
            Dim strSQL As String

            cnTemp.ConnectionString = cnString
            cnTemp.Open()
            strSQL = "select * from DataReader"
            da = New OleDbDataAdapter(strSQL, cnTemp)
            da.Fill(ds, "DataReader")
            cmdb = New OleDbCommandBuilder(da)
            newRow = ds.Tables("DataReader").NewRow()
            newRow("RFN") = Mid(RFN, 1, 30)
            newRow("RLN") = Mid(RLN, 1, 30)
            newRow("RGR") = Mid(RGR, 1, 30)
            newRow("RID") = Mid(RID, 1, 30)
            ' The 61-character limit fits two 30-character values and the space between them,
            ' which is how barc, barc1 and RADR are built.
            newRow("BARC") = Mid(barc, 1, 61)
            newRow("BARC1") = Mid(barc1, 1, 61)
            newRow("RREM") = Mid(RREM, 1, 30)
            newRow("RPH") = Mid(RPH, 1, 30)
            newRow("RPH2") = Mid(RPH2, 1, 30)
            newRow("RFAX") = Mid(RFAX, 1, 30)
            newRow("RSTR") = Mid(RSTR, 1, 30)
            newRow("RHN") = Mid(RHN, 1, 30)
            newRow("RADR") = Mid(RADR, 1, 61)
            newRow("RCT") = Mid(RCT, 1, 30)
            newRow("RCNTRY") = Mid(RCNTRY, 1, 30)
            newRow("RZP") = Mid(RZP, 1, 30)
            newRow("RWRKAD") = Mid(RWRKAD, 1, 250)

            If File.Exists(Application.StartupPath & "\logo.jpg") Then
                Dim img() As Byte
                img = File.ReadAllBytes(Application.StartupPath & "\logo.jpg")
                newRow("LogoPic") = img
            ElseIf File.Exists(Application.StartupPath & "\whdot.jpg") Then
                Dim img() As Byte
                img = File.ReadAllBytes(Application.StartupPath & "\whdot.jpg")
                newRow("LogoPic") = img
            End If


            ' The barcode image is drawn from the reader ID, not from the name text stored in
            ' BARC.
            Dim b As New OnBarcode.Barcode.Linear
            b.Type = OnBarcode.Barcode.BarcodeType.CODE39
            b.Data = RID
            b.X = 1
            b.Y = 25
            b.ShowText = False

            newRow("barcodePic") = b.drawBarcodeAsBytes()


            ds.Tables("DataReader").Rows.Add(newRow)
            da.Update(ds, "DataReader")
            cnTemp.Close()
        Catch ex As Exception
            cnTemp.Close()
            Share_Module.CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    Public Sub ReadSapirReader(fileName As String)
        Dim stin As String
        Dim oStreamReader As StreamReader
        Dim temp1 As Integer
        Try

            ' Stops without reading when DeleteDataTable returns False.
            If Not DeleteDataTable() Then
                Exit Sub
            End If

            oStreamReader = New StreamReader(fileName, System.Text.Encoding.Unicode)
            init_rec()
            ' At end of file ReadLine returns Nothing. Mid and InStr then give an empty string and
            ' 0, so that pass changes nothing, and values after the last closing line are never
            ' saved.
            Do
                stin = oStreamReader.ReadLine()
                ' Example: RFN "A" and RLN "B" give barc "A B" and barc1 "B A", and RSTR "Main"
                ' with RHN "5" gives RADR "Main 5". Fields not seen since the last closing line
                ' stay empty.
                If Mid(stin, 1, 3) = "@@:" Then
                    barc = RFN & " " & RLN
                    barc1 = RLN & " " & RFN
                    RADR = RSTR & " " & RHN
                    Save_Rec()
                    init_rec()
                Else
                    ' The key is the text before the first colon, so a value may itself contain
                    ' colons. Lines without a colon and unknown keys are ignored. The key REM
                    ' fills RREM, and each value is cut to 30 characters, or 250 for RWRKAD.
                    temp1 = InStr(stin, ":")
                    If temp1 > 0 Then
                        Select Case Mid(stin, 1, temp1 - 1)
                            Case "RFN"
                                RFN = Mid(stin, temp1 + 1, 30)
                            Case "RLN"
                                RLN = Mid(stin, temp1 + 1, 30)
                            Case "RGR"
                                RGR = Mid(stin, temp1 + 1, 30)
                            Case "RID"
                                RID = Mid(stin, temp1 + 1, 30)
                            Case "REM"
                                RREM = Mid(stin, temp1 + 1, 30)
                            Case "RPH"
                                RPH = Mid(stin, temp1 + 1, 30)
                            Case "RPH2"
                                RPH2 = Mid(stin, temp1 + 1, 30)
                            Case "RFAX"
                                RFAX = Mid(stin, temp1 + 1, 30)
                            Case "RSTR"
                                RSTR = Mid(stin, temp1 + 1, 30)
                            Case "RHN"
                                RHN = Mid(stin, temp1 + 1, 30)
                            Case "RCT"
                                RCT = Mid(stin, temp1 + 1, 30)
                            Case "RCNTRY"
                                RCNTRY = Mid(stin, temp1 + 1, 30)
                            Case "RZP"
                                RZP = Mid(stin, temp1 + 1, 30)
                            Case "RWRKAD"
                                RWRKAD = Mid(stin, temp1 + 1, 250)
                        End Select


                    End If

                End If
            Loop Until stin Is Nothing

            oStreamReader.Close()
            Share_Module.MyFlashBox("הנתונים נשמרו", 1000)
        Catch ex As Exception
            Share_Module.CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

End Module
