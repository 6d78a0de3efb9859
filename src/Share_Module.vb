Imports System.Data.OleDb
''' <summary>
''' What the forms and modules share: the main connection string, the answers that dialogs hand
''' back, the messages, the SQL runner and the text helpers that the imports use.
''' </summary>
Module Share_Module
    Public cnString As String
    ' A dialog's answer: frmInputBox's text, or "yes" from the search and settings dialogs.
    Public y_n As String = ""
    ' 0: the search condition or the chosen label type, 1: "Personal" for a personal layout,
    ' 2: the quantity, 3: the blank labels to skip.
    Public getdet(3) As String

    Public Sub CMsgBox(ByVal text As String)
        MsgBox(text, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "תקלה")
    End Sub

    Public Sub IMsgBox(ByVal text As String)
        MsgBox(text, MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "הודעה")
    End Sub

    ''' <summary>
    ''' Shows the text and closes by itself after the given milliseconds.
    ''' </summary>
    Public Sub MyFlashBox(ByVal text As String, ByVal milliseconds As Integer)
        Dim fr As New frmFlashBox
        fr.lblCounter.Text = text
        fr.Timer1.Interval = milliseconds
        fr.Timer1.Enabled = True
        fr.ShowDialog()
    End Sub

    Public Function FileExists(ByVal path As String) As Boolean
        Return System.IO.File.Exists(path)
    End Function

    ''' <summary>
    ''' Runs one statement against the connection given, or against cnString for "". On failure
    ''' the error is shown and False returned.
    ''' </summary>
    Public Function ExecuteData(ByVal sql As String, ByVal connString As String) As Boolean
        Try
            RunSql(sql, connString)
            Return True
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
            Return False
        End Try
    End Function

    Public Function ExecuteDataNoMsg(ByVal sql As String, ByVal connString As String) As Boolean
        Try
            RunSql(sql, connString)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub RunSql(ByVal sql As String, ByVal connString As String)
        If connString = "" Then connString = cnString
        Dim cn As New OleDbConnection(connString)
        Try
            cn.Open()
            Dim cmd As New OleDbCommand(sql, cn)
            cmd.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' No blanks at either end, and each run of blanks inside made one: "  a   b " gives "a b".
    ''' </summary>
    Public Function cut_blanks(ByVal s As String) As String
        s = Trim(s)
        Do While InStr(s, "  ") > 0
            s = Replace(s, "  ", " ")
        Loop
        Return s
    End Function

    ''' <summary>
    ''' The text without the character ch repeated at its end.
    ''' </summary>
    Public Function cutEndSpaceRight(ByVal s As String, ByVal ch As String) As String
        Do While Len(s) > 0 And Right(s, 1) = ch
            s = Left(s, Len(s) - 1)
        Loop
        Return s & ""
    End Function

    ''' <summary>
    ''' The text without the character ch repeated at its start.
    ''' </summary>
    Public Function cutEndSpaceLeft(ByVal s As String, ByVal ch As String) As String
        Do While Len(s) > 0 And Left(s, 1) = ch
            s = Mid(s, 2)
        Loop
        Return s & ""
    End Function

    ''' <summary>
    ''' Each DOS Hebrew letter (code page 862, 128 to 154) becomes the Windows Hebrew letter; other
    ''' characters stay.
    ''' </summary>
    Public Function dos2win(ByVal s As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In s & ""
            If AscW(c) >= 128 And AscW(c) <= 154 Then
                sb.Append(ChrW(&H5D0 + AscW(c) - 128))
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Hebrew stored in visual order turned into logical order: the text is reversed, then each run
    ''' of Latin letters and digits in it is put back in its own order. Text without Hebrew stays.
    ''' </summary>
    Public Function heb1(ByVal s As String) As String
        s = s & ""
        If Not System.Text.RegularExpressions.Regex.IsMatch(s, "[\u0590-\u05FF]") Then Return s
        Dim chars As Char() = s.ToCharArray()
        Array.Reverse(chars)
        Return System.Text.RegularExpressions.Regex.Replace(New String(chars), "[^\s\u0590-\u05FF](?:[^\u0590-\u05FF]*[^\s\u0590-\u05FF])?",
            Function(m) StrReverse(m.Value))
    End Function

    ''' <summary>
    ''' Today's date as the installation file holds it: each character of " dd MM yyyy" raised by 42.
    ''' </summary>
    Public Function str_date() As String
        Dim s As String = ""
        For Each c As Char In Format(Today, " dd MM yyyy")
            s = s & Chr(Asc(c) + 42)
        Next
        Return s
    End Function

    Public Function DefaultPrinterName() As String
        Try
            Return New System.Drawing.Printing.PrinterSettings().PrinterName
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Makes the printer the system's default. This system has no such call (it is a Windows one),
    ''' so nothing changes here and printing goes on with the printer named in the report.
    ''' </summary>
    Public Sub SetDefaultSystemPrinter(ByVal name As String)
    End Sub

    ''' <summary>
    ''' The installation password, asked for in an input box that hides what is typed.
    ''' </summary>
    Public Function get_pass() As Boolean
        y_n = ""
        Dim iBox As New frmInputBox
        iBox.Label1.Text = vbCrLf & "נא להכניס סיסמה"
        iBox.Text1.PasswordChar = "*"
        iBox.ShowDialog()
        get_pass = check_pass(y_n)
        If Not get_pass Then CMsgBox("הסיסמה שגויה" & vbCrLf & "נא לפנות לחברת selrotia")
        y_n = ""
    End Function

    ''' <summary>
    ''' The installation keys are not part of this code, so every entry is refused.
    ''' </summary>
    Public Function check_pass(ByVal text As String) As Boolean
        Return False
    End Function

    Public Function check_pass2(ByVal text As String) As Boolean
        Return False
    End Function
End Module

Public Enum CellDoubleClickAction
    EditRec
    GetRec
    Other
End Enum
