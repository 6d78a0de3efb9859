' Imports a delimited book-catalogue text file into the DataTbl table, producing one label row per
' input line. ReadAlefBooks reads each line and splits it into the shared module-level data array,
' then calls Save_Rec, which reads that array to build and insert the row. The shared array is the
' only link between them, so init_rec must clear it before each line is parsed. Save_Rec also
' renders a Code 39 barcode image and attaches logo pictures found beside the executable.
Imports OnBarcode.Barcode

Module ModuleBooksAlef
    ''' <summary>
    ''' Field slots indexed from 1; a line with more than 40 delimited fields overflows this array
    ''' and lands in the caller's error handler.
    ''' </summary>
    Dim data(40) As String
    Sub init_rec()
        Try
            ' Clears slots 1 to 39, so a short line cannot inherit fields from the previous
            ' record.
            For i As Integer = 1 To 39
                data(i) = ""
            Next
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    Sub Save_Rec()
        Dim mycnn As New OleDb.OleDbConnection
        Try
            Dim ds As New DataSet
            mycnn.ConnectionString = cnString
            mycnn.Open()
            ' The whole table is loaded on every call, and the command builder below derives the
            ' INSERT that Update uses for the added row.
            Dim sql As String = "select * from DataTbl"
            Dim myDataAdapter As System.Data.OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(sql, mycnn)
            'fill dataset
            myDataAdapter.Fill(ds, "DataTbl")
            Dim cb As New OleDb.OleDbCommandBuilder(myDataAdapter)

            Dim line(15) As String
            Dim n As Integer = 1
            Dim s As String = ""
            Dim i As Integer = 1
            data(SortCode) = cut_blanks(data(SortCode))
            ' Splits the SortCode field on single spaces, e.g. "AB CD" gives line(1)="AB" and
            ' line(2)="CD"; only line(1) to line(4) reach the row.
            Do While (i < Len(data(SortCode)))
                If Mid(data(SortCode), i, 1) = " " Then
                    line(n) = s
                    n = n + 1
                    s = ""
                    i = i + 1
                Else
                    s = s + Mid(data(SortCode), i, 1)
                    i = i + 1
                End If
            Loop
            ' The loop stops before the last character, so it is appended here to finish the final
            ' word.
            s = s + Mid(data(SortCode), i, 1)
            line(n) = s
            If SpecialReadFile Then
                ' Leading zeros are dropped before prefixing, so "003" becomes "c. 3" while "000"
                ' becomes empty and gets no prefix.
                data(4) = Mid(data(4), 1, 50).TrimStart("0"c)
                If Not (data(4) = "") Then data(4) = "c. " + data(4)
                data(17) = Mid(data(17), 1, 50).TrimStart("0"c)
                If Not (data(17) = "") Then data(17) = "Vol. " + data(17)
            End If
            Dim NewRow As DataRow
            NewRow = ds.Tables("DataTbl").NewRow
            NewRow("Title") = Mid(data(11), 1, 50)
            NewRow("Author") = Mid(data(10), 1, 50)
            NewRow("SerialNum") = Mid(data(5), 1, 50)
            NewRow("Collection") = Mid(data(3), 1, 50)
            NewRow("CopyNum") = Mid(data(4), 1, 50)
            NewRow("VolNum") = Mid(data(17), 1, 50)
            NewRow("Barcode1") = data(1)
            ' Asterisks are the Code 39 start/stop characters, for printing this value in a
            ' barcode font.
            NewRow("Barcode2") = "*" & data(1) & "*"
            NewRow("Category1") = Mid(data(13), 1, 50)
            NewRow("Category2") = Mid(data(14), 1, 50)
            NewRow("Category3") = Mid(data(7), 1, 50)
            NewRow("Line1") = line(1)
            NewRow("Line2") = line(2)
            NewRow("Line3") = line(3)
            NewRow("Line4") = line(4)
            NewRow("Line5") = Mid(data(6), 1, 50)
            NewRow("ISNO") = ""
            NewRow("ISDS") = ""
            NewRow("custName") = CustName1
            NewRow("comma1") = "-"

            ' logo.jpg is preferred and whdot.jpg is the fallback; if neither exists, LogoPic is
            ' left unset.
            If System.IO.File.Exists(Application.StartupPath & "\logo.jpg") Then
                Dim bytes() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\logo.jpg")
                NewRow("LogoPic") = bytes
            ElseIf System.IO.File.Exists(Application.StartupPath & "\whdot.jpg") Then
                Dim bytes() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\whdot.jpg")
                NewRow("LogoPic") = bytes
            End If


            Dim bc As Linear = New Linear()
            bc.Type = BarcodeType.CODE39

            bc.Data = data(1)
            bc.X = 1.0!
            bc.Y = 25
            bc.ShowText = False
            NewRow("barcodePic") = bc.drawBarcodeAsBytes()

            If System.IO.File.Exists(Application.StartupPath & "\whdot.jpg") Then
                Dim barcodePic2() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\whdot.jpg")
                NewRow("barcodePic2") = barcodePic2
            End If

            ds.Tables("DataTbl").Rows.Add(NewRow)

            myDataAdapter.Update(ds, "DataTbl")

            mycnn.Close()
        Catch ex As Exception
            ' Closing here and reporting, rather than rethrowing, lets ReadAlefBooks continue with
            ' the next line after a failed save.
            mycnn.Close()
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    Public Sub ReadAlefBooks(ByVal fileName As String)
        Dim sr As IO.StreamReader = Nothing
        Try
            ' If DeleteDataTable returns False, the file is never opened.
            If Not DeleteDataTable() Then Exit Sub
            sr = New IO.StreamReader(fileName, System.Text.Encoding.UTF8)
            Dim sa As String
            Do
                sa = sr.ReadLine()
                ' ReadLine returns Nothing at end of file and Len(Nothing) is 0, so this one check
                ' ends the loop on end of file and also on the first blank line.
                If Len(sa) = 0 Then Exit Do
                init_rec()
                Dim j As Integer = 1
                Dim s As String = ""
                Dim i As Integer = 1
                ' A field is stored only when a "~~~" follows it, e.g. "A~~~B~~~" gives
                ' data(1)="A" and data(2)="B".
                Do While (i < Len(sa))
                    If Mid(sa, i, 3) = "~~~" Then
                        data(j) = s
                        j = j + 1
                        s = ""
                        i = i + 3
                    Else
                        s = s + Mid(sa, i, 1)
                        i = i + 1
                    End If
                Loop
                For i = 1 To 25
                    data(i) = cut_blanks(data(i))
                Next
                ' Fields 5, 11 and 21 are cut to 40 characters here, before Save_Rec takes them.
                data(5) = Mid(data(5), 1, 40)
                data(11) = Mid(data(11), 1, 40)
                data(11) = Replace(data(11), ":", "")
                data(21) = Mid(data(21), 1, 40)
                Save_Rec()
            Loop Until sa Is Nothing

            sr.Close()
            MyFlashBox("הנתונים נשמרו", 1000)
        Catch ex As Exception
            If sr IsNot Nothing Then sr.Close()
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

End Module
