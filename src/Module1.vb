Imports System.Data.OleDb
Imports System.IO
''' <summary>
''' Runs the start-up and shared routines of a label-printing program that keeps its data in Access
''' databases through the Jet OLE DB provider and renders labels with Crystal Reports. Main checks a
''' protection file, creates working folders and reads tavitconf.dat and Conf.DAT into the public
''' fields. It then builds both connection strings, applies one-time schema changes guarded by
''' marker files and shows the main form modally; when that form closes, it copies the database to a
''' rotating backup and rewrites Conf.DAT. The public fields are shared state for the print, export
''' and lookup routines, so Main must finish loading them before any of those routines runs.
''' PrintSticks and PrintReadersSticks let the user pick a layout in frmChosseRDP, which returns its
''' choice through getdet, then bind a query result to that layout and show it in a viewer while the
''' chosen printer is the system default.
''' </summary>
Module Module1
  Public openform As Boolean
    Public UserAllowUpd As Boolean = True
    ''' <summary>
    ''' Main assigns this just before EnableReaders, which reads controls of this form, so
    ''' EnableReaders cannot run earlier.
    ''' </summary>
    Public MainForm As frmMainNew
    ''' <summary>
    ''' Taken from the 26th line of tavitconf.dat; load_tavitconf sets 5 when that line is not
    ''' numeric.
    ''' </summary>
    Public SortCode As Integer
    ''' <summary>
    ''' Folder of the main database; Main falls back to the application folder when Conf.DAT leaves
    ''' it blank, and every user joins it to dbFileName with a backslash.
    ''' </summary>
    Public dbPath As String
    Public dbFileName As String

    ''' <summary>
    ''' Folder for rotating backups written by MakeGb; the default is the gb folder that Main
    ''' creates under the startup path.
    ''' </summary>
    Public gbpath As String
    ''' <summary>
    ''' Main always sets this to the startup folder; GetPrgConf creates the configuration database
    ''' here if it is missing.
    ''' </summary>
    Public dbConfPath As String
    Public dbConfFileName As String

    ''' <summary>
    ''' Connection to the configuration database, used by GetPrgConf and getColorPic; the main
    ''' database uses cnString instead.
    ''' </summary>
    Public cnConfString As String
    ''' <summary>
    ''' Number of backups made so far; it is stored on the fourth line of Conf.DAT, and MakeGb takes
    ''' it modulo 10 to choose a backup slot.
    ''' </summary>
    Public gbCounter As Long
    ''' <summary>
    ''' The system default printer saved by the print routines before they switch printers, and
    ''' restored when they finish.
    ''' </summary>
    Public DefaultPrinterNameStr As String
    ''' <summary>
    ''' Printer named in Conf.DAT; when it is not blank, the print routines make it the system
    ''' default while printing and also assign it to the report.
    ''' </summary>
    Public printerName As String
    Public BarcodeField As String
    Public ColorField As String
    ''' <summary>
    ''' First line of tavitconf.dat; EnableReaders compares it with exact literal values to decide
    ''' which menus are enabled.
    ''' </summary>
    Public MangProg As String
    Public HASAVAPathFile As String
    ''' <summary>
    ''' Read from tavitconf.dat; a value of csv is stored as xls.
    ''' </summary>
    Public ExtFileBooks As String
    Public ExtFileRusit As String
    Public newFlag As Boolean

    ''' <summary>
    ''' Set from a tavitconf.dat line through VB's string-to-Boolean conversion, so that line must
    ''' hold True, False or a number.
    ''' </summary>
    Public SpecialReadFile As Boolean


    ''' <summary>
    ''' CustName1 and CustName2 come from Conf.DAT and are written into header text objects of the
    ''' label reports.
    ''' </summary>
    Public CustName1 As String
    Public CustName2 As String
    ''' <summary>
    ''' Built-in layout table: row k, column 1 holds the display name that PrintSticks compares with
    ''' the chooser's selection, and column 2 holds a report name as text. LoadJobArr resizes the
    ''' array and fills rows 1 to 19.
    ''' </summary>
    Public jobArr(21, 3) As String
    ''' <summary>
    ''' Must cover the highest row that LoadJobArr fills, because ReDim sizes the array to JobNum+1
    ''' rows.
    ''' </summary>
    Public JobNum As Integer = 19
    ''' <summary>
    ''' Reader-label counterpart of jobArr, filled by LoadJobArrR and matched in PrintReadersSticks.
    ''' </summary>
    Public jobArrR(21, 3) As String
    Public JobNumR As Integer = 10


    ''' <summary>
    ''' Number of leading characters of a colour value that getColorPic matches when the search mode
    ''' is not ALL.
    ''' </summary>
    Public ColorValLength As Integer = 1
    ''' <summary>
    ''' Taken from the tenth line of Conf.DAT; Main sets 1 when that line is blank or not numeric.
    ''' </summary>
    Public DefaultQty As Integer = 1
    Public ColorValSearch As String = "ALL"
    ''' <summary>
    ''' True only when the eighth line of Conf.DAT is exactly yes; when False, PrintSticks hides the
    ''' copy and serial fields on some built-in layouts.
    ''' </summary>
    Public Prinoren410GavNum As Boolean = False
    ''' <summary>
    ''' Last line of Conf.DAT, which writeConfFile writes back unchanged.
    ''' </summary>
    Public Personal As String = "no"
    ''' <summary>
    ''' Stays True unless the 31st line of tavitconf.dat is exactly no.
    ''' </summary>
    Public AlmaRemoveSymbols As Boolean = True
    ''' <summary>
    ''' Filled by GetPrgConf from the first PrgConf row of the configuration database; it is left
    ''' blank when there is no row or no database.
    ''' </summary>
    Public AlmaAPIkey As String = ""

    '***********************************************************************
    Public Sub Main()
        ' Start-up order: protection check, folders, tavitconf.dat, Conf.DAT, layout tables,
        ' connection strings, schema updates, configuration database, then the main form. Later
        ' steps depend on fields set by earlier ones.
        Dim st As String
        Dim strCheck As String = ""

        ' בדיקה אם קיים קובץ הגנה
        Dim strDy As String = Environment.GetEnvironmentVariable("windir") & "\dyfs.sys"
        ' And evaluates both FileExists calls. The date check on dyfs.sys runs only when both
        ' files are present; otherwise the start form must approve, and conv1.sys is then written
        ' so that the next start takes this first branch.
        If FileExists(strDy) = True And FileExists(Environment.GetEnvironmentVariable("windir") & "\conv1.sys") = True Then
            ' קיים קובץ הגנה חדש (כנראה המשתמש ביצע החלפת גרסה)
            If check_valberia_add_for_ex() = False Then
                End
            End If

            ' Input reads only the first field of conv1.sys into strCheck.
            FileOpen(1, Environment.GetEnvironmentVariable("windir") & "\conv1.sys", OpenMode.Input)
            Input(1, strCheck)
            FileClose(1)
            If strCheck <> "_ _jyj_ 8986 ddrt ____ּbjhcj8768r7jh   jyd  _" Then
                ' זה לא קובץ הגנה חוקי
            End If
        Else
            ' אין קובץ הגנה חדש, יבדוק אם הגרסה מתאימה
            If get_pass_demo() = False Then
                End
            End If
            ' יוצר קובץ חדש
            FileOpen(2, Environment.GetEnvironmentVariable("windir") & "\Conv1.sys", OpenMode.Output)
            PrintLine(2, "_ _jyj_ 8986 ddrt ____ּbjhcj8768r7jh   jyd  _")
            FileClose(2)

        End If

        ' Creates three folders: gb is the default backup target, empty may hold the blank
        ' database template used by DeleteDataTable, and Personal holds the user report files that
        ' the print routines load by name.
        If Directory.Exists(Application.StartupPath & "\gb") = False Then
            Directory.CreateDirectory(Application.StartupPath & "\gb")
        End If
        If Directory.Exists(Application.StartupPath & "\empty") = False Then
            Directory.CreateDirectory(Application.StartupPath & "\empty")
        End If

        If Directory.Exists(Application.StartupPath & "\Personal") = False Then
            Directory.CreateDirectory(Application.StartupPath & "\Personal")
        End If

        ' Raw Conf.DAT values stay in these locals until the validation block below turns them
        ' into typed fields.
        Dim strGbCounter As String = ""
        Dim strPic As String = ""
        ' Clears the shared fields before reading Conf.DAT. ReadLine returns Nothing past the end
        ' of the file, and VB compares Nothing equal to "", so a short file still reaches the
        ' defaults below.
        dbPath = ""
        dbFileName = ""
        gbpath = ""

        gbCounter = 0
        CustName1 = ""
        CustName2 = ""
        printerName = ""
        SpecialReadFile = False
        Personal = "no"
        Dim Prinoren410txt As String = ""
        ' The configuration database always lives in the startup folder, whatever dbPath says.
        dbConfPath = Application.StartupPath
        dbConfFileName = "prinorenConf.mdb"


        ' Runs before Conf.DAT is read; if tavitconf.dat is missing, it shows a message and its
        ' fields keep their defaults.
        load_tavitconf()

        Dim stat As StreamReader
        ' Conf.DAT lines in order: database folder, database file, backup folder, backup counter,
        ' an unused line, printer, customer name 1, yes or no for the label flag, customer name 2,
        ' default quantity, Personal. writeConfFile writes the same order, so change both
        ' together.
        If FileExists(Application.StartupPath & "\Conf.DAT") = False Then
            cmsgbox("חסר קובץ הגדרות")
        Else
            ' If Conf.DAT is missing, only a message is shown and every setting falls back to its
            ' default below.
            stat = New StreamReader(Application.StartupPath & "\Conf.DAT", System.Text.Encoding.UTF8)
            Try
                dbPath = stat.ReadLine()
                dbFileName = stat.ReadLine()
                gbpath = stat.ReadLine()
                strGbCounter = stat.ReadLine()
                st = stat.ReadLine()
                printerName = stat.ReadLine
                CustName1 = stat.ReadLine
                Prinoren410txt = stat.ReadLine()
                CustName2 = stat.ReadLine
                strPic = stat.ReadLine
                Personal = stat.ReadLine
                stat.Close()
            Catch ex As Exception
                ' Lines read before the failure keep their values, and the rest get defaults from
                ' the block below.
                stat.Close()
                cmsgbox("תקלה בקריאת קובץ הגדרות")
            End Try
        End If
        ' The layout tables must exist before any print routine matches a selection against them.
        LoadJobArr()
        LoadJobArrR()

        Try
            ' Only the exact text yes sets the flag; anything else, including a missing line,
            ' leaves it False.
            If Prinoren410txt = "yes" Then
                Prinoren410GavNum = True
            End If

            ' For example, an empty or non-numeric counter line such as abc becomes 0. A numeric
            ' text too large for Long makes CLng throw, and the Catch below shows the error and
            ' returns from Main without opening the main form.
            If strGbCounter = "" Or IsNumeric(strGbCounter) = False Then
                strGbCounter = "0"
            End If
            gbCounter = CLng(strGbCounter)

            If dbFileName = "" Then
                dbFileName = "prinoren.mdb"
            End If
            If gbpath = "" Then
                gbpath = Application.StartupPath & "\gb"
            End If

            If dbPath = "" Then
                dbPath = My.Application.Info.DirectoryPath
            End If

            ' For example, 3 gives a default quantity of 3, and a blank line gives 1.
            If strPic = "" Or IsNumeric(strPic) = False Then
                strPic = "1"
            End If

            DefaultQty = CInt(strPic)

            ' The Jet 4.0 provider can be loaded only by a 32-bit process. Both strings must be
            ' set before DB_UPDS, because the update routines and GetPrgConf open these databases.
            cnString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbPath & "\" & dbFileName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Persist Security Info=False"
            cnConfString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbConfPath & "\" & dbConfFileName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Persist Security Info=False"

            ' Schema changes run before GetPrgConf, which may create the configuration database by
            ' copying the main database file, so the copy already carries the added columns.
            DB_UPDS()

            upd09012022()
            GetPrgConf()
            ' The form must exist before EnableReaders, which sets Enabled on its menu and toolbar
            ' items.
            MainForm = New frmMainNew
            EnableReaders()

            ' ShowDialog blocks until the main form closes; the backup is taken only then, and End
            ' closes the application.
            MainForm.ShowDialog()
            MakeGb()
            End

        Catch ex As Exception
            cmsgbox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    '***********************************************************************
    Public Sub DB_UPDS()
        ' Applies one-time database changes. Each step runs only if its marker file is missing
        ' from the startup folder and writes that marker afterwards, so deleting a marker makes
        ' its step run again on the next start.
        Dim sw0 As System.IO.StreamWriter
        Dim sw1 As System.IO.StreamWriter
        Dim sw2 As System.IO.StreamWriter

        Dim st As String

        ' Returns without writing any marker while the main database file is missing, so the steps
        ' run on a later start once the file exists.
        If checkMdbNoMsg() = False Then Exit Sub

        Try
            ' The first two markers carry no schema change; they are only created.
            If System.IO.File.Exists(Application.StartupPath & "\02.02.16.upd") = False Then

                sw0 = New System.IO.StreamWriter(Application.StartupPath & "\02.02.16.upd", False, System.Text.Encoding.UTF8)
                sw0.WriteLine("02.02.16")
                sw0.Close()
            End If
        Catch ex As Exception
            ' An exception skips the remaining steps for this run; their markers stay absent, so
            ' those steps are tried again on the next start.
            Exit Sub
        End Try
        Try
            If System.IO.File.Exists(Application.StartupPath & "\30.08.17.upd") = False Then

                sw1 = New System.IO.StreamWriter(Application.StartupPath & "\30.08.17.upd", False, System.Text.Encoding.UTF8)
                sw1.WriteLine("30.08.17")
                sw1.Close()
            End If
        Catch ex As Exception
            Exit Sub
        End Try

        Try
            If System.IO.File.Exists(Application.StartupPath & "\16.12.2020.upd") = False Then
                ' Adds the custName and comma1 columns that AddBlankRow fills, so this step must
                ' have run on a database before blank rows are added to it.
                st = "ALTER TABLE DataTbl ADD custName text(100) "
                ExecuteData(st, "")

                st = "ALTER TABLE DataTbl ADD comma1 text(10) "
                ExecuteData(st, "")

                ' The marker is written only after both ALTER statements have been issued.
                sw2 = New System.IO.StreamWriter(Application.StartupPath & "\16.12.2020.upd", False, System.Text.Encoding.UTF8)
                sw2.WriteLine("16.12.2020")
                sw2.Close()
            End If
        Catch ex As Exception
            Exit Sub
        End Try


    End Sub
    Public Sub upd09012022()
        ' Adds the color and CVO columns and sets them to empty text in existing rows. Unlike
        ' DB_UPDS, the Catch block also writes the marker, so a failed attempt is not repeated on
        ' later starts.
        Dim srw As System.IO.StreamWriter
        Dim st As String
        Dim swx As System.IO.StreamWriter

        Try

            If System.IO.File.Exists(Application.StartupPath & "\09.01.2022.upd") = False Then


                st = "ALTER TABLE DataTbl ADD color text(50), CVO text(50)"
                ExecuteDataNoMsg(st, "")

                ' Existing rows get empty strings instead of Null in the new columns.
                st = "update DataTbl set color='', CVO='' "
                ExecuteDataNoMsg(st, "")


                srw = New System.IO.StreamWriter(Application.StartupPath & "\09.01.2022.upd", False, System.Text.Encoding.UTF8)
                srw.WriteLine("09.01.2022")
                srw.Close()
            End If

        Catch ex As Exception
            swx = New System.IO.StreamWriter(Application.StartupPath & "\09.01.2022.upd", False, System.Text.Encoding.UTF8)
            swx.WriteLine("09.01.2022")
            swx.Close()
        End Try
    End Sub
    '***********************************************************************
    Public Sub EnableReaders()
        ' The readers menu and the three toolbar buttons are enabled only for one exact MangProg
        ' value, compared with case. A missing tavitconf.dat leaves MangProg as Nothing, which
        ' never equals a literal, so everything is disabled.
        If MangProg <> "sapir" Then
            MainForm.MenuReaders.Enabled = False
            MainForm.toolbar_CmdReaders.Enabled = False
            MainForm.ToolStripButton1.Enabled = False
            MainForm.ToolStripButton2.Enabled = False
        Else
            MainForm.MenuReaders.Enabled = True
            MainForm.toolbar_CmdReaders.Enabled = True
            MainForm.ToolStripButton1.Enabled = True
            MainForm.ToolStripButton2.Enabled = True


        End If

        ' The Russit button accepts that same value or its xml variant; any other value disables
        ' it.
        If MangProg <> "sapir" And MangProg <> "sapirxml" Then
            MainForm.cmdRussit.Enabled = False
        Else
            MainForm.cmdRussit.Enabled = True

        End If

    End Sub

    '***********************************************************************
    Public Sub writexls(ByRef DataGridView1 As DataGridView, ByVal sender As Object, ByVal firstCol As Boolean, ByVal a As Integer)
        ' Exports the grid's visible columns to a new Excel workbook through COM interop, then
        ' saves it under a name based on today's date in the startup folder. sender is used
        ' late-bound, so it must expose Text and Label1. When firstCol is False, grid column 0 is
        ' skipped.
        Dim i As Integer
        Dim FullNum As Long
        Dim LineLen As Integer
        Dim XLS_Url As String
        If DataGridView1.Rows.Count = 0 Then
            cmsgbox("אין שורות ליצוא")
            Exit Sub
        End If

        Try

            ' Picks the file name: Data_ followed by the date in dd_MM_yy form. If that name
            ' exists, the loop tries suffixes _1 to _100; for example, with the base name and _1
            ' taken, it stops at i = 2.
            XLS_Url = Application.StartupPath & "\Data_" & Format(Now(), "dd_MM_yy") & ".xls"
            If FileExists(XLS_Url) Then
                For i = 1 To 100
                    XLS_Url = Application.StartupPath & "\Data_" & Format(Now(), "dd_MM_yy") & "_" & CStr(i) & ".xls"
                    If FileExists(XLS_Url) = False Then
                        Exit For
                    End If
                Next
            End If

            Dim xls_sheet As Microsoft.Office.Interop.Excel.Worksheet
            ' i is 101 only when all hundred suffixes were taken; the base file is then deleted
            ' and its name reused. If the base name was free, the loop never ran and i is still 0.
            If i = 101 Then
                Kill(Application.StartupPath & "\Data_" & Format(Now(), "dd_MM_yy") & ".xls")
                XLS_Url = Application.StartupPath & "\Data_" & Format(Now(), "dd_MM_yy") & ".xls"
            End If

            ' Opens a new visible Excel instance, so the user watches the sheet fill. The workbook
            ' is saved but not closed.
            Dim excel As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.ApplicationClass

            If excel Is Nothing Then
                cmsgbox("תקלה בטעינת Excel.exe")
            Else
                excel.Visible = True

                Dim excel_workbooks As Microsoft.Office.Interop.Excel.Workbooks = excel.Workbooks
                Dim xls_workbook As Microsoft.Office.Interop.Excel.Workbook = excel_workbooks.Add
                xls_sheet = xls_workbook.Sheets(1)
                ' Sheet layout: row 1 holds the form title, row 3 the label text, row 5 the column
                ' headers, and data starts at row 6.
                xls_sheet.Cells(1, 1) = sender.Text

                xls_sheet.Cells(1, 1).Font.Bold = True
                xls_sheet.Cells(1, 1).Font.Size = 12
                xls_sheet.Cells(3, 1) = sender.Label1.Text
                xls_sheet.Cells(3, 1).Font.Bold = True
                xls_sheet.Cells(3, 1).Font.Size = 11
                Dim firstNum, colDiv As Integer
                firstNum = 0
                colDiv = 0
                ' firstNum shifts every Excel column one place left when grid column 0 is skipped.
                If firstCol = False Then
                    firstNum = 1
                End If
                For i = firstNum To DataGridView1.Columns.Count - 1
                    ' The Excel column follows the grid index, so a hidden grid column leaves its
                    ' Excel column empty; colDiv counts hidden columns only to shorten the rule
                    ' drawn under the headers.
                    If DataGridView1.Columns(i).Visible Then
                        xls_sheet.Cells(5, i + 1 - firstNum) = DataGridView1.Columns(i).HeaderText
                        xls_sheet.Cells(5, i + 1 - firstNum).Font.Size = 11
                        xls_sheet.Cells(5, i + 1 - firstNum).Font.Bold = True
                        xls_sheet.Columns(i + 1 - firstNum).ColumnWidth = 15

                        xls_sheet.Columns(i + 1 - firstNum).HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlRight
                    Else
                        colDiv += 1
                    End If
                Next
                ' After the loop, i equals Columns.Count. With 5 visible columns and firstNum 0,
                ' this takes the left edge of column 6, which is the right edge of the last
                ' header.
                LineLen = xls_sheet.Cells(6, i + 1 - firstNum - colDiv).left
                xls_sheet.Shapes.AddLine(0, xls_sheet.Cells(6, 1).Top, LineLen, xls_sheet.Cells(6, 1).Top).Select()
                excel.Selection.ShapeRange.Line.Weight = 1

                ' FullNum is the next sheet row to write, starting at the first data row.
                FullNum = 6

                For i = 0 To DataGridView1.Rows.Count - 1
                    For j As Int16 = firstNum To DataGridView1.Columns.Count - 1
                        If DataGridView1.Columns(j).Visible Then
                            xls_sheet.Cells(FullNum, j + 1 - firstNum) = DataGridView1.Rows(i).Cells(j).Value
                        End If

                    Next
                    FullNum += 1
                    ' Each time FullNum reaches a multiple of 34, a cell four rows lower is
                    ' selected to scroll the window; at 34, for example, A38 is selected.
                    If FullNum Mod 34 = 0 Then
                        xls_sheet.Range("A" & CStr(FullNum + 4)).Select()
                    End If
                Next
                ' Skips one row, then writes the total. After N data rows FullNum is 6+N, then 7+N
                ' after this step, so FullNum-7 gives N; for example, 10 rows lead to 17 and a
                ' total of 10.
                FullNum += 1
                xls_sheet.Cells(FullNum, 1) = "סה""כ שורות " & FullNum - 7
                xls_sheet.Cells(FullNum, 1).Font.Bold = True
                xls_sheet.Cells(FullNum, 1).Font.Size = 11
                FullNum += 1
                ' Draws a closing rule below the total line, and the footer text goes on the row
                ' after it.
                xls_sheet.Shapes.AddLine(0, xls_sheet.Cells(FullNum, 1).Top, LineLen, xls_sheet.Cells(FullNum, 1).Top).Select()
                excel.Selection.ShapeRange.line.Weight = 1

                xls_sheet.Cells(FullNum + 1, 1) = "הופק ע""י ""מערכת ניהול הזמנות"" חברת selrotia בע""מ  טלפון: 03-0000000"
                xls_sheet.Cells(FullNum + 1, 1).Font.Bold = True
                xls_sheet.Range("A" & CStr(i + 4)).Select()
                xls_workbook.SaveAs(XLS_Url)
                DataGridView1.Focus()
                IMsgBox("הפעולה הסתיימה")

            End If
        Catch ex As Exception
            cmsgbox("התקלה הבאה אירעה" & ControlChars.CrLf & ex.Message)
        End Try
    End Sub
    '***********************************************************************
    Public Sub writeConfFile()
        ' Overwrites Conf.DAT in the same 11-line order that Main reads. The fifth line is always
        ' written blank, and the flag is stored as yes or no.
        Try
            Dim st As System.IO.StreamWriter
            st = New System.IO.StreamWriter(Application.StartupPath & "\Conf.DAT", False, System.Text.Encoding.UTF8)
            st.WriteLine(dbPath)
            st.WriteLine(dbFileName)
            st.WriteLine(gbpath)
            st.WriteLine(CStr(gbCounter))
            st.WriteLine("") ' place tipul pic
            st.WriteLine(printerName)
            st.WriteLine(CustName1)
            If Prinoren410GavNum = False Then
                st.WriteLine("no")
            Else
                st.WriteLine("yes")

            End If

            st.WriteLine(CustName2)
            st.WriteLine(CStr(DefaultQty))
            st.WriteLine(Personal)
            st.Close()
        Catch ex As Exception
            cmsgbox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try

    End Sub
    '***********************************************************************
    Public Sub MakeGb()
        ' Keeps ten rotating backups. The slot is (gbCounter Mod 10) + 1; & binds more loosely
        ' than +, so the arithmetic runs first. For example, a counter of 23 overwrites
        ' dataGB4.mdb.
        Try
            Dim gbfilename As String = gbpath & "\dataGB" & (gbCounter Mod 10) + 1 & ".mdb"
            If FileExists(gbfilename) = True Then
                ' Deletes the old backup in this slot first, because FileCopy does not overwrite.
                Kill(gbfilename)
            End If
            FileCopy(dbPath & "\" & dbFileName, gbfilename)
            ' The counter advances and is saved only after a successful copy, so a failed copy
            ' reuses the same slot next time.
            gbCounter += 1
            writeConfFile()
        Catch ex As Exception
            cmsgbox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try

    End Sub
    '***********************************************************************
    Private Function checkMdbNoMsg() As Boolean
        ' Returns True only when the main database file exists, and shows no message.
        If FileExists(dbPath & "\" & dbFileName) = True Then
            Return True
        Else
            Return False
        End If
    End Function
    '***********************************************************************
    Public Sub PrintReadersSticks(ByVal sql As String)
        ' Prints reader labels: the user picks a layout, the num table gets rows 1..N, the query
        ' is run against SeeDataReader, and the result is bound to the chosen report and shown in
        ' a modal viewer.
        Dim txtFileStr, str As String
        Dim reportreader As Object
        Dim chooseRDP As frmChosseRDP
        Dim i As Integer
        Dim seedata As OleDbDataAdapter
        Dim da_seedata As DataSet

        Try

            ' Clears the chooser's result slots so that a cancelled or partial choice cannot reuse
            ' an earlier selection. The dialog sets slot 0 to the layout name, slot 1 to Personal
            ' for a user file, and slot 2 to the number N.
            getdet(0) = ""
            getdet(1) = ""
            getdet(2) = ""
            chooseRDP = New frmChosseRDP

            chooseRDP.todo = "get"
            chooseRDP.filllist2()

            If chooseRDP.ShowDialog() = DialogResult.OK Then
                ' The current default printer is saved here and restored on the no-rows,
                ' missing-file and completed paths.
                DefaultPrinterNameStr = DefaultPrinterName()
                If printerName <> "" Then
                    SetDefaultSystemPrinter(printerName)
                End If
                ' Rebuilds num with one row per value from 1 to N; for example, N = 3 inserts 1, 2
                ' and 3, and N = 0 leaves num empty. A non-numeric slot makes CInt throw, which
                ' the outer Catch reports.
                str = "delete from num"
                ExecuteData(str, "")
                For i = 1 To CInt(getdet(2))
                    str = "insert into num (num) VALUES (" & CStr(i) & ")"
                    ExecuteData(str, "")
                Next

                ' Replaces every case-sensitive occurrence of DataReader in the caller's SQL, so
                ' the query reads SeeDataReader instead.
                seedata = New OleDbDataAdapter(Replace(sql, "DataReader", "SeeDataReader"), cnString)
                da_seedata = New DataSet
                seedata.Fill(da_seedata, "SeeDataReader")


                If da_seedata.Tables(0).Rows.Count <= 0 Then
                    SetDefaultSystemPrinter(DefaultPrinterNameStr)
                    CMsgBox("לא נמצאו שורות להדפסה")
                    seedata.Dispose()
                    da_seedata.Dispose()
                    Exit Sub
                End If

                ' A Personal choice loads the named report file from the Personal folder into a
                ' generic ReportDocument rather than a built-in layout class.
                If getdet(1) = "Personal" Then
                    txtFileStr = Application.StartupPath & "\Personal\" & getdet(0)
                    If System.IO.File.Exists(txtFileStr) = False Then
                        SetDefaultSystemPrinter(DefaultPrinterNameStr)
                        CMsgBox("לא ניתן לטעון את הקובץ" & vbCrLf & txtFileStr)
                        Exit Sub
                    End If

                    reportreader = New CrystalDecisions.CrystalReports.Engine.ReportDocument
                    reportreader.Load(txtFileStr)
                Else
                    ' Select Case checks the names in row order, so the first matching name wins;
                    ' an unknown name falls back to the first layout.
                    If getdet(0) <> "" Then
                        Select Case getdet(0)
                            Case jobArrR(1, 1)
                                reportreader = New Label_Readers_700_250
                            Case jobArrR(2, 1)
                                reportreader = New Label_Readers_700_350
                            Case jobArrR(3, 1)
                                reportreader = New Label_Readers_700_380
                            Case jobArrR(4, 1)
                                reportreader = New Label_Readers_school_700_250
                            Case jobArrR(5, 1)
                                reportreader = New Label_Readers_school_700_350
                            Case jobArrR(6, 1)
                                reportreader = New Label_Readers_school_700_380
                            Case jobArrR(7, 1)
                                reportreader = New Label_Readers_700_250_barcode
                            Case jobArrR(8, 1)
                                reportreader = New Label_Readers_700_350_barcode
                            Case jobArrR(9, 1)
                                reportreader = New Label_Readers_700_380_barcode
                            Case jobArrR(10, 1)
                                reportreader = New Label_Readers_700_250_7_11
                            Case Else
                                reportreader = New Label_Readers_700_250

                        End Select
                    End If
                End If
                ' reportreader is declared as Object, so these members are resolved late-bound at
                ' run time on whichever report class was chosen.
                reportreader.PrintOptions.PrinterName = printerName
                reportreader.SetDataSource(da_seedata.Tables(0))
                ' Printing happens from the viewer; the adapter is disposed and the printer
                ' restored only after the viewer closes.
                Dim crv As New frmCRViewer
                crv.CrystalReportViewer1.ReportSource() = reportreader
                crv.CrystalReportViewer1.Refresh()
                crv.CrystalReportViewer1.ShowRefreshButton = False
                crv.CrystalReportViewer1.ShowGroupTreeButton = False
                crv.CrystalReportViewer1.DisplayGroupTree = False

                crv.ShowDialog()
                seedata.Dispose()
                da_seedata.Dispose()

                SetDefaultSystemPrinter(DefaultPrinterNameStr)

            Else
                MyFlashBox("הפעולה בוטלה", 1000)
            End If
            Exit Sub

        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    '***********************************************************************
    Public Sub PrintSticks(ByVal sql As String)
        ' Prints book labels. It follows the same flow as PrintReadersSticks, but also adds
        ' padding rows to DataTbl, matches layouts in jobArr and writes customer names into report
        ' headers.
        Dim txtFileStr, str As String
        Dim report As Object
        Dim chooseRDP As frmChosseRDP
        Dim i As Integer
        Dim seedata As OleDbDataAdapter
        Dim da_seedata As DataSet

        Try
            getdet(0) = ""
            getdet(1) = ""

            chooseRDP = New frmChosseRDP

            chooseRDP.todo = "get"
            chooseRDP.filllist1()

            If chooseRDP.ShowDialog() = DialogResult.OK Then
                DefaultPrinterNameStr = DefaultPrinterName()
                If printerName <> "" Then
                    SetDefaultSystemPrinter(printerName)
                End If
                str = "delete from num"
                ExecuteData(str, "")
                For i = 1 To CInt(getdet(2))
                    str = "insert into num (num) VALUES (" & CStr(i) & ")"
                    ExecuteData(str, "")
                Next

                ' Removes padding rows left from an earlier run and marks every real row with
                ' sortNum 1, so the padding rows added next, which have sortNum 0, sort ahead of
                ' the data.
                str = "delete from DataTbl where sortNum=0"
                ExecuteData(str, "")
                str = "update DataTbl set sortNum=1"
                ExecuteData(str, "")
                ' Adds one blank row per unit of slot 3; for example, 2 gives two blank labels
                ' before the data, and a non-numeric or non-positive value adds none.
                If IsNumeric(getdet(3)) Then
                    If CLng(getdet(3)) > 0 Then
                        For i = 1 To CLng(getdet(3))
                            AddBlankRow()
                        Next

                    End If


                End If

                ' The ordering change applies only when the SQL contains this exact case-sensitive
                ' text; otherwise the padding rows are not placed first.
                sql = Replace(sql, "order by LineID", "order by sortNum, lineID")
                seedata = New OleDbDataAdapter(Replace(sql, "DataTbl", "SeeDataTbl"), cnString)
                da_seedata = New DataSet
                seedata.Fill(da_seedata, "SeeDataTbl")


                ' Each early exit from here deletes the padding rows again, as the normal path
                ' does after the viewer closes.
                If da_seedata.Tables("SeeDataTbl").Rows.Count <= 0 Then
                    SetDefaultSystemPrinter(DefaultPrinterNameStr)
                    ExecuteData("delete * from DataTbl where sortNum=0", "")
                    CMsgBox("לא נמצאו שורות להדפסה")
                    seedata.Dispose()
                    da_seedata.Dispose()
                    Exit Sub
                End If

                ' For a Personal report, the four header objects below each have their own Try, so
                ' an object missing from the file does not stop the others from being set.
                If getdet(1) = "Personal" Then
                    txtFileStr = Application.StartupPath & "\Personal\" & getdet(0)
                    If System.IO.File.Exists(txtFileStr) = False Then
                        SetDefaultSystemPrinter(DefaultPrinterNameStr)
                        ExecuteData("delete * from DataTbl where sortNum=0", "")
                        CMsgBox("לא ניתן לטעון את הקובץ" & vbCrLf & txtFileStr)
                        Exit Sub
                    End If

                    report = New CrystalDecisions.CrystalReports.Engine.ReportDocument
                    report.Load(txtFileStr)
                    report.SetDataSource(da_seedata.Tables("SeeDataTbl"))

                    Try
                        If CustName1 <> "" Then
                            Try
                                CType(report.ReportDefinition.ReportObjects.Item("lblHead"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CustName1
                            Catch ex As Exception
                            End Try
                            Try
                                CType(report.ReportDefinition.ReportObjects.Item("lblHead1"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CustName1
                            Catch ex As Exception
                            End Try
                            Try
                                CType(report.ReportDefinition.ReportObjects.Item("lblHead2"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CustName1
                            Catch ex As Exception
                            End Try
                            Try
                                CType(report.ReportDefinition.ReportObjects.Item("lblHeadB"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CustName1
                            Catch ex As Exception
                            End Try
                        End If

                    Catch ex As Exception
                    End Try

                    ' These assignments share one Try, so the first missing object skips the rest.
                    ' CustName2 is applied afterwards and therefore wins on lblHead2.
                    Try
                        If CustName1 <> "" Then

                            CType(report.ReportDefinition.ReportObjects.Item("lblHead1"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CustName1
                            CType(report.ReportDefinition.ReportObjects.Item("lblHead1B"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CustName1
                            CType(report.ReportDefinition.ReportObjects.Item("lblHead2"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CustName1
                        End If
                    Catch ex As Exception

                    End Try

                    Try
                        If CustName2 <> "" Then

                            CType(report.ReportDefinition.ReportObjects.Item("lblHead2"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CustName2
                            CType(report.ReportDefinition.ReportObjects.Item("lblHead2B"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CustName2
                        End If
                    Catch ex As Exception

                    End Try

                Else
                    ' Built-in layouts are matched against column 1 of jobArr, in row order.
                    If getdet(0) <> "" Then
                        Select Case getdet(0)
                            Case jobArr(1, 1)
                                report = New Label_PRINOREN_10
                            Case jobArr(2, 1)
                                report = New Label_PRINOREN_10_SEM
                            Case jobArr(3, 1)
                                report = New Label_PRINOREN_410_stamp
                            Case jobArr(4, 1)
                                report = New LabelBooks_700_350
                            Case jobArr(5, 1)
                                report = New LabelBooks_700_380
                            Case jobArr(6, 1)
                                report = New Label_PRINOREN_GAV
                            Case jobArr(7, 1)
                                report = New Label_PRINOREN_GAV_Color
                            Case jobArr(8, 1)
                                report = New Label_PRINOREN_10_Color
                            Case jobArr(9, 1)
                                report = New Label_PRINOREN_410_Color_stamp
                            Case jobArr(10, 1)
                                report = New Label_700_350_3in1
                            Case jobArr(11, 1)
                                report = New Label_700_380_3in1
                            Case jobArr(12, 1)
                                report = New Label_700_380_3in1_alef
                            Case jobArr(13, 1)
                                report = New Label_350_230
                            Case jobArr(14, 1)
                                report = New Label_350_230_Only_sort
                            Case jobArr(15, 1)
                                report = New Label_PRINOREN_10_alef
                            Case jobArr(16, 1)
                                report = New Label_PRINOREN_10_alef_num
                            Case jobArr(17, 1)
                                report = New Label_PRINOREN_10_big_logo
                            Case jobArr(18, 1)
                                report = New Label_700_380_3in1NoLogo
                            Case jobArr(19, 1)
                                report = New Label_disk
                            Case Else
                                report = New Label_PRINOREN_10
                        End Select

                        report.SetDataSource(da_seedata.Tables("SeeDataTbl"))

                        ' Mid takes an 8-character prefix. The 410 name is 8 characters long, so
                        ' both 410 entries match, but the row-1 name is 7 characters, so only that
                        ' exact name matches and the longer names of rows 8 and 15 to 17 do not.
                        ' All three changes share one Try.
                        If Prinoren410GavNum = False Then
                            If Mid(getdet(0), 1, 8) = "תוית 410" Or Mid(getdet(0), 1, 8) = "תוית 10" Then
                                Try
                                    If TypeOf report.ReportDefinition.ReportObjects.Item("CopyNum4") Is CrystalDecisions.CrystalReports.Engine.FieldObject Then
                                        CType(report.ReportDefinition.ReportObjects.Item("CopyNum4"), CrystalDecisions.CrystalReports.Engine.FieldObject).Width = 0
                                    End If
                                    If TypeOf report.ReportDefinition.ReportObjects.Item("SerialNum4") Is CrystalDecisions.CrystalReports.Engine.FieldObject Then
                                        CType(report.ReportDefinition.ReportObjects.Item("SerialNum4"), CrystalDecisions.CrystalReports.Engine.FieldObject).Width = 0
                                    End If
                                    CType(report.ReportDefinition.ReportObjects.Item("Text2"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = ""
                                Catch ex As Exception
                                End Try
                            End If
                        End If

                        ' Skips the header for rows 13, 14 and 19, and skips lblHead for the names
                        ' of rows 6 and 7. These lines have no Try, so every layout that reaches
                        ' them must contain the objects named here. The literal names must stay
                        ' identical to the LoadJobArr entries.
                        If getdet(0) <> jobArr(13, 1) And getdet(0) <> jobArr(14, 1) And getdet(0) <> jobArr(19, 1) Then
                            If getdet(0) <> "גב ספר" And getdet(0) <> "גב ספר כולל צבע" Then

                                CType(report.ReportDefinition.ReportObjects.Item("lblHead"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CustName1

                            End If

                            If Mid(getdet(0), 1, 8) = "תוית 410" Or
                            getdet(0) = "תוית 35*70 - שתי מדבקות ברקוד ואחת גב" Or
                            getdet(0) = "אלף - תוית 38*70 - שתי מדבקות ברקוד ואחת גב" Or
                            getdet(0) = "תוית 38*70 - שתי מדבקות ברקוד ואחת גב" Or
                         getdet(0) = "תוית 38*70 - שתי מדבקות ברקוד ואחת גב ללא לוגו" Then
                                CType(report.ReportDefinition.ReportObjects.Item("lblHead1"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CustName1
                            End If
                            If Mid(getdet(0), 1, 8) = "תוית 410" Then
                                CType(report.ReportDefinition.ReportObjects.Item("lblHead2"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CustName1
                            End If

                        End If
                    End If

                End If
                report.PrintOptions.PrinterName = printerName
                Dim crv As New frmCRViewer
                crv.CrystalReportViewer1.ReportSource() = report
                crv.CrystalReportViewer1.Refresh()
                crv.CrystalReportViewer1.ShowRefreshButton = False
                crv.CrystalReportViewer1.ShowGroupTreeButton = False
                crv.CrystalReportViewer1.DisplayGroupTree = False

                crv.ShowDialog()
                seedata.Dispose()
                da_seedata.Dispose()

                ' Removes the padding rows once the viewer closes, so they never remain among the
                ' real data.
                str = "delete * from DataTbl where sortNum=0"
                ExecuteData(str, "")

                SetDefaultSystemPrinter(DefaultPrinterNameStr)

            Else
                MyFlashBox("הפעולה בוטלה", 1000)
            End If
            Exit Sub

        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    '***********************************************************************
    Sub LoadJobArr()
        ' ReDim discards any earlier contents. Column 1 holds the names the chooser returns and
        ' PrintSticks compares against; columns 0 and 3 are not filled.
        ReDim jobArr(JobNum + 1, 3)
        jobArr(1, 1) = "תוית 10"
        jobArr(1, 2) = "Label_PRINOREN_10"
        jobArr(2, 1) = "תוית 10 גב ספר מאונך"
        jobArr(2, 2) = "Label_PRINOREN_10_SEM"
        jobArr(3, 1) = "תוית 410"
        jobArr(3, 2) = "Label_PRINOREN_410_stamp"
        jobArr(4, 1) = "70X35"
        jobArr(4, 2) = "LabelBooks_700_350"
        jobArr(5, 1) = "70X38"
        jobArr(5, 2) = "LabelBooks_700_380"
        jobArr(6, 1) = "גב ספר"
        jobArr(6, 2) = "Label_PRINOREN_GAV"
        jobArr(7, 1) = "גב ספר כולל צבע"
        jobArr(7, 2) = "Label_PRINOREN_GAV_Color"
        jobArr(8, 1) = "תוית 10 - כולל צבעי גב ספר"
        jobArr(8, 2) = "Label_PRINOREN_10_Color"
        jobArr(9, 1) = "תוית 410 - כולל צבעי גב ספר"
        jobArr(9, 2) = "Label_PRINOREN_410_Color"
        jobArr(10, 1) = "תוית 35*70 - שתי מדבקות ברקוד ואחת גב"
        jobArr(10, 2) = "Label_700_350_3in1"
        jobArr(11, 1) = "תוית 38*70 - שתי מדבקות ברקוד ואחת גב"
        jobArr(11, 2) = "Label_700_380_3in1"
        jobArr(12, 1) = "אלף - תוית 38*70 - שתי מדבקות ברקוד ואחת גב"
        jobArr(12, 2) = "Label_700_380_3in1_alef"
        jobArr(13, 1) = "35X23"
        jobArr(13, 2) = "Label_350_230"
        jobArr(14, 1) = "35X23 רק מיון"
        jobArr(14, 2) = "Label_350_230_Only_sort"
        jobArr(15, 1) = "תוית 10 אלף"
        jobArr(15, 2) = "Label_PRINOREN_10_alef"
        jobArr(16, 1) = "תוית 10 אלף-סידורי"
        jobArr(16, 2) = "Label_PRINOREN_10_alef_num"
        jobArr(17, 1) = "תוית 10 לוגו גדול"
        jobArr(17, 2) = "Label_PRINOREN_10_big_logo"
        jobArr(18, 1) = "תוית 38*70 - שתי מדבקות ברקוד ואחת גב ללא לוגו"
        jobArr(18, 2) = "Label_700_380_3in1NoLogo"
        jobArr(19, 1) = "DVD"
        jobArr(19, 2) = "Label_disk"

    End Sub
    '***********************************************************************
    Sub LoadJobArrR()
        ' Same shape as LoadJobArr for reader layouts, sized from JobNumR.
        ReDim jobArrR(JobNumR + 1, 3)
        jobArrR(1, 1) = "70X25 קוראים"
        jobArrR(1, 2) = "Label_Readers_700_250"
        jobArrR(2, 1) = "70X35 קוראים"
        jobArrR(2, 2) = "Label_Readers_700_350"
        jobArrR(3, 1) = "70X38 קוראים"
        jobArrR(3, 2) = "Label_Readers_700_380"
        jobArrR(4, 1) = "70X25 קוראים בית ספר"
        jobArrR(4, 2) = "Label_Readers_school_700_250"
        jobArrR(5, 1) = "70X35 קוראים בית ספר"
        jobArrR(5, 2) = "Label_Readers_school_700_350"
        jobArrR(6, 1) = "70X38 קוראים בית ספר"
        jobArrR(6, 2) = "Label_Readers_school_700_380"

        jobArrR(7, 1) = "70X25 קוראים ברקוד"
        jobArrR(7, 2) = "Label_Readers_700_250_barcode"
        jobArrR(8, 1) = "70X35 קוראים ברקוד"
        jobArrR(8, 2) = "Label_Readers_700_350_barcode"
        jobArrR(9, 1) = "70X38 קוראים ברקוד"
        jobArrR(9, 2) = "Label_Readers_700_380_barcode"
        jobArrR(10, 1) = "70X25 קוראים 7-11"
        jobArrR(10, 2) = "Label_Readers_700_250_7-11"

    End Sub
    '***********************************************************************
    Sub load_tavitconf()
        ' tavitconf.dat lines in order: MangProg, HASAVAPathFile, ExtFileBooks, ExtFileRusit,
        ' BarcodeField, 20 skipped lines, sort code, SpecialReadFile, ColorField, ColorValSearch,
        ' colour length, then the yes/no symbol flag. It is decoded as ASCII, so any non-ASCII
        ' byte becomes a question mark.
        Dim srdat As StreamReader
        Dim st As String

        If FileExists(Application.StartupPath & "\tavitconf.dat") = False Then
            cmsgbox("חסר קובץ הגדרות")
        Else
            srdat = New StreamReader(Application.StartupPath & "\tavitconf.dat", System.Text.Encoding.ASCII)
            Try
                st = ""
                Dim j As Integer
                Dim str, str2 As String
                Dim boolStr As String
                Dim boolb As Boolean
                str2 = ""
                MangProg = srdat.ReadLine()
                HASAVAPathFile = srdat.ReadLine()
                ExtFileBooks = srdat.ReadLine()
                If ExtFileBooks = "csv" Then
                    ExtFileBooks = "xls"
                End If

                ExtFileRusit = srdat.ReadLine()
                BarcodeField = srdat.ReadLine()
                For j = 1 To 20

                    str = srdat.ReadLine()
                Next
                str2 = srdat.ReadLine()

                ' The implicit string-to-Boolean conversion throws on other text, and the outer
                ' Catch then skips all later settings, including SortCode.
                SpecialReadFile = srdat.ReadLine()
                ' ReadLine returns Nothing at the end of the file rather than throwing, so a short
                ' file sets these fields to Nothing.
                Try
                    ColorField = srdat.ReadLine()
                Catch ex As Exception

                End Try
                Try
                    ColorValSearch = srdat.ReadLine()
                    st = srdat.ReadLine

                Catch ex As Exception

                End Try

                ' The flag defaults to True; only the exact text no turns it off.
                boolb = True
                Try
                    boolStr = ""
                    boolStr = srdat.ReadLine()
                    If boolStr = "no" Then
                        boolb = False
                    End If
                Catch ex As Exception

                End Try
                AlmaRemoveSymbols = boolb

                srdat.Close()
                ' A blank or non-numeric line gives sort code 5 and colour length 1.
                If IsNumeric(str2) Then
                    SortCode = CInt(str2)
                Else
                    SortCode = 5
                End If
                If IsNumeric(st) Then
                    ColorValLength = CInt(st)
                Else
                    ColorValLength = 1
                End If

            Catch ex As Exception
                srdat.Close()
                cmsgbox("תקלה בקריאת קובץ הגדרות")
            End Try
        End If
    End Sub
    '***********************************************************************
    Public Function GetNextBarcode() As Long
        ' Returns the largest Barcode1 value, converted with Jet's CLng, plus one; for example, a
        ' maximum of 1050 gives 1051. On an empty table the maximum is Null and the addition
        ' fails, so the result is 0, as it is for any other error.
        Dim retVal As Long
        retVal = 0
        Try

            Dim strGetMaxMax As String = "SELECT max(clng(barcode1)) as maxmax FROM DataTbl"
            Dim da_maxmax As New OleDbDataAdapter(strGetMaxMax, cnString)
            Dim ds_maxmax As New DataSet
            da_maxmax.Fill(ds_maxmax)
            If ds_maxmax.Tables(0).Rows.Count = 0 Then
                da_maxmax.Dispose()
                da_maxmax.Dispose()
                Exit Try
            End If
            With ds_maxmax.Tables(0)
                retVal = CLng(.Rows(0).Item("maxmax") + 1)
            End With
            da_maxmax.Dispose()
            da_maxmax.Dispose()

        Catch ex As Exception
            retVal = 0
        End Try
        Return retVal
    End Function

    '***********************************************************************
    Public Function getColorPic(ByVal colorVal As String, ByVal ColorValSearchSec As String) As String
        ' Looks up a colour picture path in the configuration database. The key is the first
        ' ColorValLength characters of the value, or the whole value when the mode is ALL, with
        ' backslashes doubled. For example, R12 with length 1 searches for R. The first match's
        ' picPath is returned, or an empty string when nothing matches.
        Dim retStr As String = ""
        Dim da_colors As OleDbDataAdapter
        Dim ds_colors As DataSet
        Dim strGetPic As String = "select * from colors where val=?"
        Dim searchVal As String = Replace(Mid(colorVal, 1, ColorValLength), "\", "\\")

        If ColorValSearchSec = "ALL" Then
            searchVal = Replace(colorVal, "\", "\\")
        End If
        ' OleDb binds ? placeholders by position, so the parameter's name does not affect the
        ' match. Errors here are not caught and reach the caller.
        da_colors = New OleDbDataAdapter(strGetPic, cnConfString)
        da_colors.SelectCommand.Parameters.AddWithValue("@val", If(searchVal, ""))
        ds_colors = New DataSet
        da_colors.Fill(ds_colors, "colors")
        If ds_colors.Tables(0).Rows.Count > 0 Then
            retStr = ds_colors.Tables(0).Rows(0).Item("picPath")
        End If

        da_colors.Dispose()
        ds_colors.Dispose()
        Return retStr

    End Function
    '***********************************************************************
    Public Sub AddBlankRow()
        ' Inserts one DataTbl row with sortNum 0 and empty text fields. Fill supplies the schema
        ' that NewRow uses, and the command builder derives the INSERT from the select. The
        ' custName and comma1 columns must already exist.
        Dim myConnection As OleDbConnection = Nothing
        Try
            Dim myCommand As OleDbCommandBuilder
            Dim strSelect As String
            Dim da_datatbl As OleDbDataAdapter
            Dim ds_datatbl As DataSet
            Dim myRow As DataRow

            myConnection = New OleDbConnection
            ds_datatbl = New DataSet
            myConnection.ConnectionString = cnString
            myConnection.Open()

            strSelect = "select * from DataTbl"
            da_datatbl = New OleDbDataAdapter(strSelect, myConnection)
            da_datatbl.Fill(ds_datatbl, "DataTbl")
            myCommand = New OleDbCommandBuilder(da_datatbl)
            myRow = ds_datatbl.Tables("DataTbl").NewRow()
            myRow("Title") = ""
            myRow("Author") = ""
            myRow("CopyNum") = ""
            myRow("VolNum") = ""
            myRow("SerialNum") = ""
            myRow("Collection") = ""
            myRow("Barcode1") = ""
            myRow("Barcode2") = ""
            myRow("Category1") = ""
            myRow("Category2") = ""
            myRow("Category3") = ""
            myRow("Line1") = ""
            myRow("Line2") = ""
            myRow("Line3") = ""
            myRow("Line4") = ""
            myRow("Line5") = ""
            myRow("custName") = ""
            myRow("comma1") = ""
            myRow("sortNum") = 0
            ' When whdot.jpg exists, its bytes go into all three image columns; otherwise those
            ' columns keep their defaults.
            If System.IO.File.Exists(Application.StartupPath & "\whdot.jpg") = True Then
                Dim bArr As Byte()
                bArr = System.IO.File.ReadAllBytes(Application.StartupPath & "\whdot.jpg")
                myRow("pic") = bArr
                myRow("LogoPic") = bArr
                myRow("barcodePic") = bArr

            End If
            ds_datatbl.Tables("DataTbl").Rows.Add(myRow)
            ' Update sends only the newly added row, as a single INSERT.
            da_datatbl.Update(ds_datatbl, "DataTbl")
            myConnection.Close()

        Catch ex As Exception
            If myConnection IsNot Nothing Then myConnection.Close()
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    '***********************************************************************
    Public Sub GetPrgConf()
        ' Creates the configuration database when it is missing by copying the main database file,
        ' then adds the PrgConf and colors tables. The copy therefore also holds the main tables.
        ' Any error in this step is ignored by the inner Catch.
        Try
            Try
                If System.IO.File.Exists(dbConfPath & "\" & dbConfFileName) = False Then
                    If System.IO.File.Exists(dbPath & "\" & dbFileName) = True Then
                        System.IO.File.Copy(dbPath & "\" & dbFileName, dbConfPath & "\" & dbConfFileName)
                        Dim str As String = "CREATE TABLE PrgConf (AlmaAPIkey text (250))"
                        ExecuteDataNoMsg(str, cnConfString)

                        str = "CREATE TABLE colors (val text(150),picPath nvarchar(255),ID AUTOINCREMENT)"
                        ExecuteDataNoMsg(str, cnConfString)

                    Else
                        AlmaAPIkey = ""
                        ' With neither database present, the key stays blank and nothing is read.
                        Exit Sub
                    End If
                End If
            Catch ex As Exception
            End Try


            Dim sqlStr As String = "SELECT * FROM PrgConf"
            Dim da_PrgConf As New OleDbDataAdapter(sqlStr, cnConfString)
            Dim ds_PrgConf As New DataSet
            da_PrgConf.Fill(ds_PrgConf)
            If ds_PrgConf.Tables(0).Rows.Count = 0 Then
                da_PrgConf.Dispose()
                da_PrgConf.Dispose()
                AlmaAPIkey = ""
                Exit Sub
            End If

            With ds_PrgConf.Tables(0)
                ' Only the first row is used; ToString turns a Null key into an empty string.
                AlmaAPIkey = .Rows(0).Item("AlmaAPIkey").ToString

            End With

            da_PrgConf.Dispose()
            da_PrgConf.Dispose()
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & ex.Message)
        End Try

    End Sub

    '***********************************************************************
    Public Function get_pass_demo() As Boolean
        ' Shows the start form modally and returns True only if the shared y_n value is exactly
        ' yes afterwards.
        Dim startForm As FrmStart
        startForm = New FrmStart
        startForm.ShowDialog()
        If y_n = "yes" Then
            Return True
        Else
            Return False
        End If

    End Function
    '***********************************************************************
    Private Function check_valberia_add_for_ex() As Boolean
        ' On Error Resume Next makes every failing statement continue with the next one. The loop
        ' leaves only the last field of dyfs.sys in strLoan.
        On Error Resume Next
        Dim strLoan As String = ""
        Dim DayStart(2) As String
        Dim MonthEnd(2) As String
        Dim YearEnd(4) As String
        Dim RetStr As Boolean
        RetStr = False

        Dim strEndDay As String
        Dim EndTime As DateTime
        Dim DayDif As Integer

        FileOpen(1, Environment.GetEnvironmentVariable("windir") & "\dyfs.sys", OpenMode.Input)
        Do While Not EOF(1)
            Input(1, strLoan)
        Loop
        FileClose(1)


        ' Without a leading asterisk the check passes. Otherwise, characters 3-4, 6-7 and 9-12
        ' each have their code lowered by 42 and are joined into three space-separated groups for
        ' CDate.
        If Mid(strLoan, 1, 1) = "*" Then
            ' בודק תווים 3 4
            DayStart(1) = Chr(Asc(Mid(strLoan, 3, 1)) - 42)
            DayStart(2) = Chr(Asc(Mid(strLoan, 4, 1)) - 42)
            ' בודק תווים 6 7
            MonthEnd(1) = Chr(Asc(Mid(strLoan, 6, 1)) - 42)
            MonthEnd(2) = Chr(Asc(Mid(strLoan, 7, 1)) - 42)
            ' בודק תווים 9 10 11 12
            YearEnd(1) = Chr(Asc(Mid(strLoan, 9, 1)) - 42)
            YearEnd(2) = Chr(Asc(Mid(strLoan, 10, 1)) - 42)
            YearEnd(3) = Chr(Asc(Mid(strLoan, 11, 1)) - 42)
            YearEnd(4) = Chr(Asc(Mid(strLoan, 12, 1)) - 42)

            strEndDay = DayStart(1) & DayStart(2) & " " & MonthEnd(1) & MonthEnd(2) & " " & YearEnd(1) & YearEnd(2) & YearEnd(3) & YearEnd(4)

            EndTime = CDate(strEndDay)
            ' Passes only when the date is 0 to 6 days before today; 7 days or more, or a future
            ' date, fails and deletes conv1.sys. If CDate fails, EndTime keeps its minimum
            ' default, so the difference is large and the check fails.
            DayDif = DateDiff("d", EndTime, Today, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            If DayDif >= 7 Or DayDif < 0 Then
                cmsgbox("תקופת הנסיון הסתיימה" & vbCr & "נא לפנות לחברת selrotia")
                If FileExists(Environ("WINDIR") & "\CONV1.SYS") = True Then
                    Kill(Environ("WINDIR") & "\CONV1.SYS")
                End If
                RetStr = False
            Else
                RetStr = True
            End If
        Else
            RetStr = True
        End If
        Return RetStr
    End Function
    '*************************************************************
    Public Function DeleteDataTable() As Boolean
        ' Empties the main data. When the template empty\prinoren.mdb exists, the database file is
        ' deleted and replaced by a copy of the template under the configured file name; otherwise
        ' only DataTbl rows are deleted. Any exception, such as a locked file, returns False.
        Try
            Dim str As String
            If IO.File.Exists(Application.StartupPath & "\empty\prinoren.mdb") Then
                IO.File.Delete(dbPath & "\" & dbFileName)
                System.IO.File.Copy(Application.StartupPath & "\empty\prinoren.mdb", dbPath & "\" & dbFileName)
                ' Confirms that the copy produced the file before the call reports success.
                If IO.File.Exists(dbPath & "\" & dbFileName) = False Then
                    CMsgBox("תקלה באחזור מסד - אנא פנה לחברת selrotia")
                    Return False
                End If
            Else
                str = "delete from datatbl"
                ExecuteData(str, "")
            End If


            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    '***********************************************************************

End Module
'***********************************************************************
