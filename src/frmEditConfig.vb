' Lets the user view and change the program's settings, which live in shared module variables, and
' save them. On load, the shared values are copied into the form's controls. The mode radio
' buttons then reset the option groups through AllFalse and fill in default file extensions. On
' confirm, write_tavitconf copies the controls back into the shared variables and rewrites
' tavitconf.dat, and y_n tells the caller "yes" or "no". The API key is saved on its own, behind a
' password prompt, to the PrgConf table.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Friend Class frmEditConfig
	Inherits System.Windows.Forms.Form
	
	
	Private Sub CmdGetPathFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdGetPathFile.Click
		Try

            FolderBrowserDialog1.Description = "בחר מחיצת קבצים"

            ' An existing folder in the box is used as the start folder. A typed path that does
            ' not exist starts at c:\, and an empty box starts at Documents.
            If txtPathFile.Text <> "" Then
                If System.IO.Directory.Exists(txtPathFile.Text) Then FolderBrowserDialog1.SelectedPath = txtPathFile.Text Else FolderBrowserDialog1.SelectedPath = "c:\"
            Else
                FolderBrowserDialog1.SelectedPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments)
            End If

            ' The dialog result is not checked, so Cancel still writes the start folder back into
            ' the box. An empty or missing path therefore becomes Documents or c:\.
            FolderBrowserDialog1.ShowDialog()
            txtPathFile.Text = FolderBrowserDialog1.SelectedPath.ToString

        Catch ex As Exception
            Share_Module.CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
	End Sub
	
	''' <summary>
	''' y_n is set only when the user confirms. Answering No leaves the form open with its edits
	''' intact.
	''' </summary>
	Private Sub cmdno_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNo.Click
		
		If MsgBox("השינויים החדשים לא ישמרו" & vbCr & "האם לצאת?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "ביטול") = MsgBoxResult.Yes Then
			y_n = "no"
			Me.Close()
		End If
	End Sub
	
	Private Sub frmEditConfig_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' With On Error Resume Next, a failing assignment is skipped and loading goes on with the
        ' next line.
        On Error Resume Next

		'Set the radio buttons according to prg configuration
		Select Case MangProg
			Case "sapir" 'ספיר - since version 1.0.0.36 - only one option, with barcode reload in CBR or CNCN format
				MangProgSapir.Checked = True
                GroupBoxBarcodeSapir.Enabled = True
                GroupBoxColorField.Enabled = True
                GroupBoxColorField1.Enabled = True
                ' Any BarcodeField other than "CBR", including an empty one, selects SNCNC.
                If BarcodeField = "CBR" Then RadioButtonCBR.Checked = True Else RadioButtonSNCNC.Checked = True
            Case "sapirxml"
                MangProgSapirXML.Checked = True
                GroupBoxBarcodeSapir.Enabled = True
                GroupBoxColorField.Enabled = True
                GroupBoxColorField1.Enabled = True
                If BarcodeField = "CBR" Then RadioButtonCBR.Checked = True Else RadioButtonSNCNC.Checked = True
			Case "top" 'עיתוני תל אביב - לא בשימוש למעט שחזור
				MangProgTop.Checked = True
                Collection.Checked = True
                allColorVal.Checked = True
                GroupBoxBarcodeSapir.Enabled = False
                GroupBoxColorField.Enabled = False
                GroupBoxColorField1.Enabled = False

            Case "alef" 'אלף
                MangProgAlef.Checked = True
                GroupBoxBarcodeSapir.Enabled = False
                GroupBoxColorField.Enabled = False
                GroupBoxColorField1.Enabled = False

            Case "alma" 'עלמא
                MangProgAlma.Checked = True
                GroupBoxBarcodeSapir.Enabled = False
                GroupBoxColorField.Enabled = False
                GroupBoxColorField1.Enabled = False

            Case "top_csv"
                MangProgTopCsv.Checked = True
                Collection.Checked = True
                allColorVal.Checked = True
                GroupBoxBarcodeSapir.Enabled = False
                GroupBoxColorField.Enabled = False
                GroupBoxColorField1.Enabled = False

            ' An unknown or empty MangProg is shown as "top_csv", so saving without changes writes
            ' "top_csv".
            Case Else

                MangProgTopCsv.Checked = True
                GroupBoxBarcodeSapir.Enabled = False
                GroupBoxColorField.Enabled = False
                GroupBoxColorField1.Enabled = False

        End Select


        txtPathFile.Text = Module1.HASAVAPathFile

        txtExtFileBooks.Text = ExtFileBooks

        txtExtFileRusit.Text = ExtFileRusit

        txtSortCode.Text = SortCode

        ' Unrecognised values, including the "Collection" that write_tavitconf stores, fall
        ' through to the Collection button.
        If ColorField = "CCL" Then ccl.Checked = True Else If ColorField = "TY" Then ty.Checked = True Else If ColorField = "CLO" Then clo.Checked = True Else If ColorField = "CA" Then ca.Checked = True Else If ColorField = "CN1" Then CN1.Checked = True Else If ColorField = "CN1CLO" Then CN1CLO.Checked = True Else Collection.Checked = True


        ' Any ColorValSearch other than "ALL" shows as start-of-value search, with the length box
        ' enabled.
        If ColorValSearch = "ALL" Then
            allColorVal.Checked = True
            txtColorValLength.Enabled = False
        Else
            startColorVal.Checked = True
            txtColorValLength.Enabled = True
        End If

        ' Option Strict Off lets the numeric length go straight into Text.
        txtColorValLength.Text = ColorValLength

        If SpecialReadFile Then SpecialReadFileYes.Checked = True Else SpecialReadFileNo.Checked = True

        If AlmaRemoveSymbols Then AlmaRemoveYes.Checked = True Else AlmaRemoveNo.Checked = True
	End Sub

	
	Private Sub allColorVal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allColorVal.CheckedChanged
        ' Together with startColorVal_CheckedChanged, this keeps the length box usable only for
        ' start-of-value search.
        If allColorVal.Checked Then txtColorValLength.Enabled = False Else txtColorValLength.Enabled = True
	End Sub
	
	Private Sub startColorVal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startColorVal.CheckedChanged
        If startColorVal.Checked Then txtColorValLength.Enabled = True Else txtColorValLength.Enabled = False
	End Sub
	
	''' <summary>
	''' The shared variables are updated before the file is written. If writing the file fails, the
	''' in-memory settings still hold the new values and only the file stays old.
	''' </summary>
	Private Sub write_tavitconf()
		Dim i As Integer
		Dim BarcodeFieldStr As String = ""
		Dim MangProgStr As String = ""

		Dim ColorFieldStr As String = ""

        Dim streamW As System.IO.StreamWriter


		' Only the two Sapir choices keep a barcode field. For every other choice BarcodeFieldStr
		' stays empty, and that empty value is what ends up in BarcodeField.
		If MangProgSapir.Checked Then
			MangProgStr = "sapir"
			If RadioButtonCBR.Checked Then BarcodeFieldStr = "CBR" Else BarcodeFieldStr = "SNCNC"
        ElseIf MangProgSapirXML.Checked Then
            MangProgStr = "sapirxml"
            If RadioButtonCBR.Checked Then BarcodeFieldStr = "CBR" Else BarcodeFieldStr = "SNCNC"
        ElseIf MangProgTop.Checked Then
			MangProgStr = "top"
			BarcodeFieldStr = ""
        ElseIf MangProgAlef.Checked Then
            MangProgStr = "alef"
            BarcodeFieldStr = ""
        ElseIf MangProgAlma.Checked Then
            MangProgStr = "alma"
            BarcodeFieldStr = ""
        Else
            MangProgStr = "top_csv"
            BarcodeField = ""
        End If
		
		' The color field is mapped the same way in reverse of the load code. The fallback is the
		' literal "Collection", which the load code again maps to the Collection button.
		If ccl.Checked Then
			ColorFieldStr = "CCL"
		ElseIf ty.Checked Then 
			ColorFieldStr = "TY"
		ElseIf clo.Checked Then 
			ColorFieldStr = "CLO"
        ElseIf ca.Checked Then
            ColorFieldStr = "CA"
        ElseIf CN1.Checked Then
            ColorFieldStr = "CN1"
        ElseIf CN1CLO.Checked Then
            ColorFieldStr = "CN1CLO"
        Else
            ColorFieldStr = "Collection"
        End If

        ' The KeyPress filter and MaxLength 2 keep typing to 0-99. An empty or pasted non-numeric
        ' field or zero becomes 5, so "" gives 5, "00" gives 5 and "12" gives 12.
        If Not IsNumeric(txtSortCode.Text) Then
            txtSortCode.Text = "5"
        End If
        If (CInt(txtSortCode.Text) <= 0) Then
            txtSortCode.Text = "5"

        End If

        MangProg = MangProgStr
        BarcodeField = BarcodeFieldStr
        HASAVAPathFile = txtPathFile.Text
        ExtFileBooks = txtExtFileBooks.Text
        ExtFileRusit = txtExtFileRusit.Text
        SortCode = CInt(txtSortCode.Text)
        ColorField = ColorFieldStr

        ' An empty or non-numeric field or zero becomes 1, so the stored length is never below 1.
        If Not IsNumeric(txtColorValLength.Text) Then
            txtColorValLength.Text = "1"
        End If
        If (CInt(txtColorValLength.Text) <= 0) Then
            txtColorValLength.Text = "1"

        End If

        ColorValLength = CInt(txtColorValLength.Text)

        ' The length is stored whichever search mode is chosen, so it is kept for the next switch
        ' back to START.
        If allColorVal.Checked Then
            ColorValSearch = "ALL"
        Else
            ColorValSearch = "START"
        End If


        If SpecialReadFileYes.Checked Then
            SpecialReadFile = True
        Else
            SpecialReadFile = False
        End If

        If AlmaRemoveYes.Checked Then AlmaRemoveSymbols = True Else AlmaRemoveSymbols = False

        'Adjust the tavitconf.dat file to the file configuration
        '---------------------------------------------------------------
        Try

            ' False overwrites the file rather than appending. The file goes next to the
            ' executable in UTF-8.
            streamW = New System.IO.StreamWriter(System.Windows.Forms.Application.StartupPath & "\tavitconf.dat", False, System.Text.Encoding.UTF8)

            ' The reader depends on fixed line positions: 1 mode, 2 path, 3 and 4 extensions, 5
            ' barcode, 6 to 25 blank, 26 sort code, 27 special read flag, 28 color field, 29
            ' search mode, 30 length, 31 yes/no. Adding a line anywhere but the end shifts every
            ' later line.
            streamW.WriteLine(MangProgStr)
            streamW.WriteLine(txtPathFile.Text)
            streamW.WriteLine(txtExtFileBooks.Text)
            streamW.WriteLine(txtExtFileRusit.Text)

            streamW.WriteLine(BarcodeField)
            For i = 1 To 20
                streamW.WriteLine("")
            Next

            streamW.WriteLine(CStr(SortCode))

            ' Writing a Boolean produces the text "True" or "False", unlike the "yes"/"no" used
            ' for the last line.
            streamW.WriteLine(SpecialReadFile)

            streamW.WriteLine(ColorField)
            streamW.WriteLine(ColorValSearch)
            streamW.WriteLine(ColorValLength)

            If AlmaRemoveSymbols Then
                streamW.WriteLine("yes")
            Else
                streamW.WriteLine("no")
            End If

            streamW.Close()
            '---------------------------------------------------------------

        Catch ex As Exception
            Share_Module.CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
	End Sub
	
	
	Private Sub cmdYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdYes.Click
		' write_tavitconf handles its own errors, so y_n becomes "yes" even when the file could
		' not be written.
		write_tavitconf()
		y_n = "yes"
		Me.Close()
	End Sub
	
	
	''' <summary>
	''' Each mode handler calls AllFalse first and then enables only what that mode uses. Here that
	''' is the barcode and color groups, with Collection and CN1CLO blocked and xml as the default
	''' extension.
	''' </summary>
	Private Sub MangProgSapirXML_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MangProgSapirXML.CheckedChanged
        If MangProgSapirXML.Checked Then
            AllFalse()
            Collection.Enabled = False
            CN1CLO.Enabled = False
            txtExtFileBooks.Text = "xml"
            txtExtFileRusit.Text = "xml"
            GroupBoxBarcodeSapir.Enabled = True
            GroupBoxColorField.Enabled = True
            GroupBoxColorField1.Enabled = True
        End If
    End Sub
	''' <summary>
	''' Same as the XML mode except that CN1CLO stays available and the default extension is txt.
	''' </summary>
	Private Sub MangProgSapir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MangProgSapir.CheckedChanged
        If MangProgSapir.Checked Then
            AllFalse()
            Collection.Enabled = False
            CN1CLO.Enabled = True
            txtExtFileBooks.Text = "txt"
            txtExtFileRusit.Text = "txt"
            GroupBoxBarcodeSapir.Enabled = True
            GroupBoxColorField.Enabled = True
            GroupBoxColorField1.Enabled = True
        End If
    End Sub
	
	''' <summary>
	''' Forces the Collection color field and whole-value search, and leaves every option group
	''' disabled.
	''' </summary>
	Private Sub MangProgTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MangProgTop.CheckedChanged
        If MangProgTop.Checked Then
            AllFalse()
            Collection.Checked = True
            CN1CLO.Enabled = False
            allColorVal.Checked = True
            txtExtFileBooks.Text = "brc"
            txtExtFileRusit.Text = "brc"
        End If
    End Sub

    ''' <summary>
    ''' Only the Alef group is re-enabled. The color options stay as they were, though disabled.
    ''' </summary>
    Private Sub MangProgAlef_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MangProgAlef.CheckedChanged
        If MangProgAlef.Checked Then
            AllFalse()
            CN1CLO.Enabled = False

            txtExtFileBooks.Text = "dat"
            txtExtFileRusit.Text = "dat"

            GroupBoxAlef.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Unlike the other mode handlers, this one does not test Checked. It also runs when the button
    ''' is unchecked because another mode was picked.
    ''' </summary>
    Private Sub MangProgTopCsv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MangProgTopCsv.CheckedChanged
        AllFalse()
        Collection.Checked = True
        allColorVal.Checked = True
        CN1CLO.Enabled = False
        txtExtFileBooks.Text = "xls"
        txtExtFileRusit.Text = "xls"

    End Sub

    ''' <summary>
    ''' Also runs on uncheck. This mode alone enables the API key button and clears both extensions.
    ''' </summary>
    Private Sub MangProgAlma_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MangProgAlma.CheckedChanged
        AllFalse()
        cmdApiKey.Enabled = True
        txtExtFileBooks.Text = ""
        txtExtFileRusit.Text = ""

    End Sub

    ''' <summary>
    ''' Click fires even when the button is already checked, when CheckedChanged does not, so the
    ''' groups still get disabled.
    ''' </summary>
    Private Sub MangProgTopCsv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MangProgTopCsv.Click
        AllFalse()
    End Sub

    ''' <summary>
    ''' Disables every mode-specific group and the API key button. The mode handlers rely on this as
    ''' a clean base before enabling their own controls.
    ''' </summary>
    Public Sub AllFalse()
        GroupBoxBarcodeSapir.Enabled = False
        GroupBoxColorField.Enabled = False
        GroupBoxColorField1.Enabled = False
        cmdApiKey.Enabled = False
        GroupBoxAlef.Enabled = False

    End Sub


    Private Sub txtSortCode_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSortCode.KeyPress
        On Error Resume Next
        ' Digits 48 to 57 pass, and so do control codes below 32, such as backspace (8). Any other
        ' printable character is swallowed.
        Dim KeyAscii As Integer = Asc(e.KeyChar)
        'If only numeric key was pressed, handle the KeyPress event normally. 
        If (KeyAscii < 48 Or KeyAscii > 57) And KeyAscii >= 32 Then e.Handled = True
    End Sub


    Private Sub cmdColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdColor.Click
        Try
            ' y_n is cleared because the child form may report its result through it.
            y_n = ""
            Dim frm As New frmColors
            ' The grid action and subrefresh are set before ShowDialog, so the list is loaded and
            ' ready for editing when the dialog opens.
            frm.GridAction = CellDoubleClickAction.EditRec
            frm.subrefresh()

            frm.ShowDialog()

        Catch ex As Exception
            Share_Module.CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub cmdApiKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApiKey.Click
        Dim strsql As String

        y_n = ""
        Dim frm As New frmInputBox
        ' The first box masks its input because it asks for the maintenance password.
        frm.Text1.PasswordChar = "*"
        frm.Label1.Text = "מערכת - תחזוקה" & vbCrLf & "סיסמה ארוכה חדשה"

        frm.ShowDialog()
        ' frmInputBox hands back its text through the shared y_n, which is why y_n is cleared
        ' before each box.
        ' The maintenance password is a setting in CyteVik.exe.config.
        If y_n = Configuration.ConfigurationManager.OpenExeConfiguration(Application.StartupPath & "\CyteVik.exe").AppSettings.Settings("MaintenancePassword").Value Then
            y_n = ""
            Dim frmb As New frmInputBox
            frmb.Label1.Text = "עלמא API KEY"
            ' The current key is prefilled, so the user can edit it rather than retype it.
            frmb.Text1.Text = AlmaAPIkey

            ' Only a Yes result saves. Any other result shows the cancelled message and leaves the
            ' key and the table untouched.
            If frmb.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                ' The shared key is replaced before the table is written, so it holds the new
                ' value even if saving fails.
                AlmaAPIkey = y_n

                ' Deleting every row first leaves PrgConf with exactly one row, holding only the
                ' key.
                strsql = "delete * from PrgConf"
                Share_Module.ExecuteData(strsql, cnConfString)

                ' Doubling each single quote keeps a key like a'b inside the SQL literal as
                ' 'a''b'.
                strsql = "insert into PrgConf (AlmaAPIkey) VALUES ('" & Replace(AlmaAPIkey, "'", "''") & "')"

                Dim saved As Boolean = Share_Module.ExecuteData(strsql, cnConfString)

                ' Nothing is shown when the insert does not report success.
                If saved Then
                    Share_Module.IMsgBox("נשמר")
                End If

            Else
                Share_Module.IMsgBox("הפעולה התבטלה")
            End If

        Else
            Share_Module.IMsgBox("הפעולה התבטלה")
        End If

    End Sub

End Class
