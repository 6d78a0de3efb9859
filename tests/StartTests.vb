''' <summary>
''' Covers program start: the licence screen, which refuses both passwords tried, and the
''' first-start upgrade of the books database and the settings database. The second test then reruns
''' the upgrade routines on the same data and checks that an existing PrgConf key survives and that
''' no message is raised.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub TheLicenceScreenRefusesEveryPasswordAndKeepsTheProgramClosed()
        Ui.Run(Sub()
                   Ui.Start()
                   Dim hidden As Char
                   Ui.Answer(Of FrmStart)(Sub(f)
                                              ' 1234 is typed for the 30-day button; the input box
                                              ' answer is registered after that click, so it
                                              ' serves the box opened by CmdAllways, which masks
                                              ' input with an asterisk.
                                              Ui.Type("1234")
                                              f.Cmd30days.PerformClick()
                                              Ui.Answer(Of frmInputBox)(Sub(box)
                                                                            hidden = box.Text1.PasswordChar
                                                                            box.Text1.Text = "secret"
                                                                            box.cmdOk.PerformClick()
                                                                        End Sub)
                                              f.CmdAllways.PerformClick()
                                              f.Close()
                                          End Sub)
                   ' get_pass_demo stays false, and each of the two tries ends in a message
                   ' starting with the same refusal text.
                   Assert.False(get_pass_demo())
                   Assert.Equal("*"c, hidden)
                   Assert.Equal(2, Ui.Messages.Count)
                   Assert.All(Ui.Messages, Sub(m) Assert.StartsWith("הסיסמה שגויה", m))
               End Sub)
    End Sub

    <Fact>
    Public Sub FirstStartAddsTheUpgradeColumnsOnceMakesTheConfDatabaseAndEnablesTheMenus()
        Ui.Run(Sub()
                   Ui.Start()
                   ' A fresh start defaults to sapir with CBR barcodes, adds the upgrade columns
                   ' to DataTbl, and creates prinorenConf.mdb with empty PrgConf and colors
                   ' tables.
                   Assert.Equal("sapir", MangProg)
                   Assert.Equal("CBR", BarcodeField)
                   Dim columns As DataColumnCollection = Ui.Rows("select * from DataTbl").Columns
                   Assert.True(columns.Contains("custName") And columns.Contains("comma1") And columns.Contains("color") And columns.Contains("CVO"))
                   Assert.Equal(0, Ui.Rows("select * from PrgConf", "prinorenConf.mdb").Rows.Count)
                   Assert.Equal(0, Ui.Rows("select * from colors", "prinorenConf.mdb").Rows.Count)
                   Assert.True(MainForm.MenuReaders.Enabled And MainForm.cmdRussit.Enabled)
                   Dim about As String = ""
                   Ui.Answer(Of frmAbout)(Sub(f)
                                              about = f.Label1.Text
                                              f.Close()
                                          End Sub)
                   MainForm.menuAbout.PerformClick()
                   ' The about text carries the version label at the start of its own line.
                   Assert.Contains(vbCrLf & "גרסה ", about)
                   ' A second start: the markers keep the upgrades from running again.
                   ExecuteData("insert into PrgConf (AlmaAPIkey) VALUES ('k1')", cnConfString)
                   DB_UPDS()
                   upd09012022()
                   GetPrgConf()
                   Assert.Equal("k1", AlmaAPIkey)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub
End Class
