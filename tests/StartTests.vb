Public Class StartTests
    <Fact>
    Public Sub FirstStartAddsTheUpgradeColumnsOnceMakesTheConfDatabaseAndEnablesTheMenus()
        Ui.Run(Sub()
                   Ui.Start()
                   Assert.Equal("sapir", MangProg)
                   Assert.Equal("CBR", BarcodeFiled)
                   Dim columns As DataColumnCollection = Ui.Rows("select * from DataTbl").Columns
                   Assert.True(columns.Contains("custName") And columns.Contains("comma1") And columns.Contains("color") And columns.Contains("CVO"))
                   Assert.Equal(0, Ui.Rows("select * from PrgConf", "prinorenConf.mdb").Rows.Count)
                   Assert.Equal(0, Ui.Rows("select * from colors", "prinorenConf.mdb").Rows.Count)
                   Assert.True(MainForm.MenuReaders.Enabled And MainForm.cmdRussit.Enabled)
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
