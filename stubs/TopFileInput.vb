' Stand-in for four members of the Visual Basic run-time, FileOpen, EOF, LineInput and FileClose,
' as ModuleBooksTop.ReadTopBooks uses them, and for that module alone. Mono's run-time reads the
' file as UTF-8, which turns the DOS Hebrew letters of the top export (code page 862, bytes 128 to
' 154) into U+FFFD before dos2win sees them; these read each byte as the character of the same
' number (ISO-8859-1), so that dos2win gets the DOS letters.
Partial Module ModuleBooksTop
    Private ReadOnly topFiles As New Dictionary(Of Integer, IO.StreamReader)

    Private Sub FileOpen(ByVal FileNumber As Integer, ByVal FileName As String, ByVal Mode As OpenMode, ByVal Access As OpenAccess, ByVal Share As OpenShare)
        topFiles(FileNumber) = New IO.StreamReader(New IO.FileStream(FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read), Text.Encoding.GetEncoding(28591))
    End Sub

    Private Function EOF(ByVal FileNumber As Integer) As Boolean
        Return topFiles(FileNumber).EndOfStream
    End Function

    Private Function LineInput(ByVal FileNumber As Integer) As String
        Return topFiles(FileNumber).ReadLine()
    End Function

    Private Sub FileClose(ByVal FileNumber As Integer)
        topFiles(FileNumber).Close()
        topFiles.Remove(FileNumber)
    End Sub
End Module
