Public Class ImportTests
    Private Shared Function WriteFile(ByVal name As String, ByVal text As String, ByVal encoding As Text.Encoding) As String
        Dim path As String = Ui.Folder & "/" & name
        IO.File.WriteAllText(path, text, encoding)
        Return path
    End Function

    ' Prints with the first label type and one copy.
    Private Shared Sub PrintFirstType()
        Ui.Answer(Of frmChosseRDP)(Sub(f) f.lstJobs.SelectedIndex = 0)
    End Sub

    <Fact>
    Public Sub SapirImportSavesEachRecordWithItsBarcodesAndColourThenPrints()
        Ui.Run(Sub()
                   Ui.Start()
                   Dim red As String = WriteFile("red.png", "red picture", Text.Encoding.ASCII)
                   ExecuteData("insert into colors (val, picPath) VALUES ('A1', '" & red & "')", cnConfString)
                   Dim file As String = WriteFile("barcode1.txt",
                       "TI:Book One" & vbCrLf & "AU:Writer" & vbCrLf & "CA:?AB?CD?" & vbCrLf & "CN1:?12?" & vbCrLf & "SN:1234" & vbCrLf &
                       "CNC:2" & vbCrLf & "CLO:A1" & vbCrLf & "CBR:5001" & vbCrLf & "@@:" & vbCrLf &
                       "TI:Book Two" & vbCrLf & "CA:813" & vbCrLf & "CLO:B7" & vbCrLf & "CBR:5002" & vbCrLf & "@@:" & vbCrLf, Text.Encoding.Unicode)
                   Ui.FilesToOpen.Enqueue(file)
                   PrintFirstType()
                   MainForm.MenuBooks_Click(MainForm, EventArgs.Empty)
                   Dim rows As DataTable = Ui.Rows("select * from DataTbl order by LineID")
                   Assert.Equal(2, rows.Rows.Count)
                   Dim first As DataRow = rows.Rows(0)
                   Assert.Equal("Book One", first("Title"))
                   Assert.Equal("DCBA", first("Category1"))
                   Assert.Equal("12", first("Category2"))
                   Assert.Equal("5001", first("Barcode1"))
                   Assert.Equal("", first("Barcode2"))
                   Assert.Equal("red picture", Text.Encoding.ASCII.GetString(CType(first("pic"), Byte())))
                   Dim bars As Image = Image.FromStream(New IO.MemoryStream(CType(first("barcodePic"), Byte())))
                   Assert.Equal(25, bars.Height)
                   Assert.NotEqual(CType(first("barcodePic"), Byte()), CType(first("BarcodePic2"), Byte()))
                   Assert.True(IsDBNull(rows.Rows(1)("pic")))
                   Assert.Contains("Title=Book Two", Ui.Reports.Single())
               End Sub)
    End Sub
End Class
