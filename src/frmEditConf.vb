' Edits the program's shared settings held in global variables. On load, the form copies the
' database folder and file, documents folder, printer, two names, default quantity and two yes/no
' options into its controls. OK copies them back, writes the config file and rebuilds the
' connection string. The browse buttons fill only the text boxes, so nothing reaches the globals
' until OK. Cancel and Escape close without saving. Errors in loading, saving and browsing are
' caught and shown in a message box.
Option Strict Off
Option Explicit On
Friend Class frmEditConf
    Inherits System.Windows.Forms.Form

    Private Sub frmEditConf_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim KeyCode As System.Windows.Forms.Keys = eventArgs.KeyCode

        If KeyCode = System.Windows.Forms.Keys.Escape Then Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' If the quantity text is not a whole number, CInt throws and the Catch keeps the form open.
    ''' The fields above have already been copied into the globals, but the file is not written.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        Try
            dbPath = path.Text
            dbFileName = FileName.Text
            gbpath = txtGbPath.Text
            printerName = txtPrinterName.Text
            CustName1 = txtName1.Text
            CustName2 = txtName2.Text
            If Prinoren410GavNumYes.Checked = True Then
                Prinoren410GavNum = True
            Else
                Prinoren410GavNum = False
            End If
            ' Any state other than PersonalNo being checked stores "yes", matching Load, which
            ' treats anything but "yes" as No.
            If PersonalNo.Checked = True Then
                Personal = "no"
            Else
                Personal = "yes"
            End If
            ' Empty or non-positive input falls back to 1, so "" and "0" both become "1" before
            ' DefaultQty is set.
            If txtDefaultQty.Text = "" Then
                txtDefaultQty.Text = 1
            End If
            If CInt(txtDefaultQty.Text) <= 0 Then
                txtDefaultQty.Text = 1
            End If

            DefaultQty = txtDefaultQty.Text
            writeConfFile()

            ' Joins folder and file with "\", so "C:\Data" and "books.mdb" give Data
            ' Source=C:\Data\books.mdb for the Jet OLE DB provider.
            cnString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbPath & "\" & dbFileName & ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;Persist Security Info=False"

            ' y_n becomes "yes" only here, after a successful save; Cancel and Escape never set
            ' it.
            y_n = "yes"
            Me.Close()
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub


    Private Sub cmsOpenFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmsOpenFile.Click

        Try
            ' Opens the dialog on the current folder and file and lists only .mdb files.
            commOpen.FileName = path.Text + "\" + FileName.Text
            commOpen.Filter = "Access files (*.mdb)|*.mdb"
            If commOpen.ShowDialog() = DialogResult.OK Then

                If commOpen.FileName <> "" Then
                    ' The fields change only for an existing file; any other name shows an error
                    ' message instead.
                    If FileExists(commOpen.FileName) = True Then
                        ' Splits at the last "\" or "/": "C:\Data\books.mdb" gives "C:\Data" and
                        ' "books.mdb", and "/data/books.mdb" gives "/data" and "books.mdb".
                        path.Text = commOpen.FileName.Substring(0, commOpen.FileName.LastIndexOfAny("\/".ToCharArray()))
                        FileName.Text = commOpen.FileName.Substring(commOpen.FileName.LastIndexOfAny("\/".ToCharArray()) + 1)
                    Else
                        CMsgBox("שם הקובץ לא חוקי")
                    End If

                End If

            End If
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub frmEditConf_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try
            path.Text = dbPath
            FileName.Text = dbFileName
            txtGbPath.Text = gbpath
            txtPrinterName.Text = printerName
            txtName1.Text = CustName1
            txtName2.Text = CustName2
            txtDefaultQty.Text = DefaultQty

            If Prinoren410GavNum = True Then Prinoren410GavNumYes.Checked = True
            If Personal = "yes" Then
                PersonalYes.Checked = True
            Else : PersonalNo.Checked = True
            End If
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub cmdGbPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGbPath.Click

        Try
            FolderBrowserDialog1.Description = "בחר מחיצת מסמכים"
            ' The starting folder is the typed one if it exists, "c:\" if it does not, and the
            ' Documents folder if the box is empty.
            If txtGbPath.Text <> "" Then
                If System.IO.Directory.Exists(txtGbPath.Text) Then
                    FolderBrowserDialog1.SelectedPath = txtGbPath.Text
                Else
                    FolderBrowserDialog1.SelectedPath = "c:\"
                End If
            Else
                FolderBrowserDialog1.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            End If
            ' The dialog result is not checked, so Cancel still copies SelectedPath back; an empty
            ' box then becomes the Documents folder.
            FolderBrowserDialog1.ShowDialog()
            txtGbPath.Text = FolderBrowserDialog1.SelectedPath.ToString()
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The printer name changes only when the dialog returns OK.
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            txtPrinterName.Text = PrintDialog1.PrinterSettings.PrinterName
        End If
    End Sub

    Private Sub txtDefaultQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDefaultQty.KeyPress
        On Error Resume Next
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        ' Digits (48–57) and control characters below 32, such as Backspace (8), pass through; a
        ' letter like "a" (97) or a space (32) is dropped.
        If (KeyAscii < 48 Or KeyAscii > 57) And (KeyAscii >= 32) Then
            e.Handled = True
        End If

    End Sub
End Class
