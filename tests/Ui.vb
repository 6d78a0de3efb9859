Imports System.Collections.Concurrent
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one window thread, as the program runs, and answers the modal dialogs that
''' the program opens: a handler queued with Answer takes the next dialog of its type; message
''' boxes are recorded and answered Yes; the report viewer is recorded and closed.
''' </summary>
Public Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Thread
    Private ReadOnly answers As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly handled As New HashSet(Of Form)
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Reports As New List(Of String)
    ' The files that the next open-file dialogs choose.
    Public ReadOnly FilesToOpen As New Queue(Of String)
    Public ReadOnly Folder As String = Application.StartupPath

    Public Sub Run(ByVal body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(AddressOf Loop_)
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Using done As New ManualResetEvent(False)
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             ' Every form that the test opened, shown or answered, is disposed here on the window
                             ' thread: Mono's finalizer cannot dispose a form.
                             For Each f As Form In Application.OpenForms.Cast(Of Form)().Concat(handled).ToList()
                                 f.Dispose()
                             Next
                             done.Set()
                         End Try
                     End Sub)
            done.WaitOne()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub Loop_()
        Dim timer As New Windows.Forms.Timer With {.Interval = 150}
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
        For Each action As Action In work.GetConsumingEnumerable()
            action()
        Next
    End Sub

    Public Sub Answer(Of T As Form)(ByVal handler As Action(Of T))
        answers.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) handler(CType(f, T))))
    End Sub

    ' A handler runs from the message loop, not inside the tick, so the dialogs it opens are answered too.
    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal OrElse handled.Contains(f) Then Continue For
            handled.Add(f)
            ' A new dialog is activated, as a window manager does; Xvfb has none.
            f.BeginInvoke(New Action(Sub() GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty})))
            Dim i As Integer = answers.FindIndex(Function(a) a.Key Is f.GetType())
            If i >= 0 Then
                f.BeginInvoke(answers(i).Value, f)
                answers.RemoveAt(i)
            ElseIf f.GetType().Name = "DialogForm" And FilesToOpen.Count > 0 Then
                f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = FilesToOpen.Dequeue()
                f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
            ElseIf TypeOf f Is frmCRViewer Then
                Reports.Add(CType(f, frmCRViewer).CrystalReportViewer1.Text)
                f.Close()
            ElseIf f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.DialogResult = DialogResult.Yes
            ElseIf TypeOf f Is frmFlashBox Then
                Messages.Add(CType(f, frmFlashBox).lblCounter.Text)
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' What Main sets up behind the licence check, on a new label database and the shipped
    ''' settings: the settings, the upgrades, prinorenConf.mdb and the main window.
    ''' </summary>
    Public Sub Start()
        answers.Clear()
        handled.Clear()
        FilesToOpen.Clear()
        Messages.Clear()
        Reports.Clear()
        For Each pattern As String In {"*.upd", "*.mdb", "Data_*.xls", "alma*", "whdot.jpg", "logo.jpg"}
            For Each f As String In IO.Directory.GetFiles(Folder, pattern)
                IO.File.Delete(f)
            Next
        Next
        For Each subFolder As String In {"/gb", "/Personal"}
            If IO.Directory.Exists(Folder & subFolder) Then IO.Directory.Delete(Folder & subFolder, True)
            IO.Directory.CreateDirectory(Folder & subFolder)
        Next
        NewDatabase(Folder & "/prinoren.mdb")
        IO.File.Copy(Folder & "/Conf.DAT.orig", Folder & "/Conf.DAT", True)
        IO.File.Copy(Folder & "/tavitconf.dat.orig", Folder & "/tavitconf.dat", True)
        dbPath = Folder
        dbFileName = "prinoren.mdb"
        gbpath = Folder & "\gb"
        gbCounter = 0
        dbConfPath = Folder
        dbConfFileName = "prinorenConf.mdb"
        CustName1 = ""
        CustName2 = ""
        printerName = ""
        Personal = "no"
        Prinoren410GavNum = False
        DefaultQty = 1
        cnString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbPath & "\" & dbFileName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Persist Security Info=False"
        cnConfString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbConfPath & "\" & dbConfFileName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Persist Security Info=False"
        load_tavitconf()
        ' The open-file dialogs start here, not in the folder that Mono remembers from an earlier run, which may be gone.
        HASAVAPathFile = Folder
        LoadJobArr()
        LoadJobArrR()
        DB_UPDS()
        upd09012022()
        GetPrgConf()
        MainForm = New frmMainNew
        EnableReaders()
        MainForm.Show()
    End Sub

    Public Sub NewDatabase(ByVal path As String)
        Using cn As New SqliteConnection("Data Source=" & path)
            cn.Open()
            Using cmd As New SqliteCommand(IO.File.ReadAllText(Folder & "/prinoren.sql"), cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' The rows of a query on a database beside the program.
    Public Function Rows(ByVal sql As String, Optional ByVal file As String = "prinoren.mdb") As DataTable
        Dim table As New DataTable
        Using da As New SqliteDataAdapter(sql, "Data Source=" & Folder & "/" & file)
            da.Fill(table)
        End Using
        Return table
    End Function

    Public Function Child(Of T As Form)() As T
        Return MainForm.MdiChildren.OfType(Of T)().Last()
    End Function

    ' Types the text into the next input box and confirms it.
    Public Sub Type(ByVal text As String)
        Answer(Of frmInputBox)(Sub(f)
                                   f.Text1.Text = text
                                   f.cmdOk.PerformClick()
                               End Sub)
    End Sub

    ' A double click on a row of a grid, as the user makes it.
    Public Sub DoubleClick(ByVal grid As DataGridView, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(0)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, row)})
    End Sub

    ' A picture file beside the program.
    Public Function Picture(ByVal name As String, ByVal color As Color) As String
        Using b As New Bitmap(4, 4)
            Graphics.FromImage(b).Clear(color)
            b.Save(Folder & "/" & name, Imaging.ImageFormat.Png)
        End Using
        Return Folder & "/" & name
    End Function
End Module
