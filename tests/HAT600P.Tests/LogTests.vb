''' <summary>
''' The event log, the data-analysis log and the language pack, with the stand-in.
''' </summary>
Public Class LogTests
    Implements IDisposable

    Private ReadOnly Stub As Device
    Private ReadOnly Main As FrmMain

    Public Sub New()
        ' Record writes eight words per record. So the 100 records that AFailedReadSaysSo
        ' announces in register 2008 end at offset 799 of the log, the word given to --refuse.
        Stub = New Device("--refuse " & (Addr_EventLog + 799))
        Main = OpenMain()
        Main.ComboBox1.Text = "HAT660S"
        Connect(Main)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Close()
        Stub.Dispose()
    End Sub

    Private Sub Record(ByVal register As Integer, ByVal code As Integer)
        ' The eight words of one record start with its code. Words 2 to 4 come back as the date
        ' 26-12-15 in the event grid.
        For Each word As Integer In {code, 26, 12, 15, 8, 30, 0, 220}
            ' Each word goes through Measure, so one record can wait up to eight times for the
            ' stub's dump.
            Stub.Measure(register, word)
            register += 1
        Next
    End Sub

    Private Function Click(ByVal text As String, ByVal expected As String) As List(Of String)
        Return Dialogs(Sub()
                           ' The button is looked up by its text inside the page's only
                           ' FlowLayoutPanel. Single throws if there is none or more than one.
                           Common.fr.Controls.OfType(Of FlowLayoutPanel)().Single().Controls.OfType(Of Button)().Single(Function(b) b.Text = text).PerformClick()
                           ' Shown is the list that Dialogs is filling, so the wait ends as soon
                           ' as the expected message has appeared, or after 15 seconds.
                           Pump(Function() Shown.Contains(expected), 15)
                       End Sub)
    End Function

    <Fact>
    Public Sub TheEventLogIsReadAndCleared()
        Record(4000, 3)
        Record(4008, 5)
        ' Register 2008 holds the record count. Two records written above must give two grid rows.
        Stub.Measure(2008, 2)
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块监控").Nodes("历史记录")
        Dim grid As DataGridView = Common.fr.Controls.OfType(Of DataGridView)().Single()
        Assert.Contains("读历史记录成功", Click("读取", "读历史记录成功"))
        Assert.Equal(2, grid.Rows.Count)
        Assert.Equal("26-12-15", grid.Rows(1).Cells(2).Value)
        Assert.Contains("清除历史记录成功", Click("清除", "清除历史记录成功"))
        ' Clearing must reset the device's record count in r2008 to 0 as well as empty the grid.
        Assert.Equal(0, Stub.Value("r2008"))
        Assert.Equal(0, grid.Rows.Count)
    End Sub

    Private Sub WriteTheLanguagePack()
        ' A new _ZK starts StrWord empty, so the wait below can only end on characters the program
        ' has read.
        Mod_RWWord.ZK = New Mod_RWWord._ZK
        Common.ComCmd.ReadUcode = True
        Assert.True(Pump(Function() Mod_RWWord.ZK.StrWord <> "", 10))
        Main.写入语言包ToolStripMenuItem.PerformClick()
        ' WriteLangString going back to False marks the end of writing the language pack.
        Assert.True(Pump(Function() Not Common.ComCmd.WriteLangString, 20))
    End Sub

    <Fact>
    Public Sub TheDataAnalysisLogIsReadInTwoBatchesAndClearedBesideTheLanguagePack()
        WriteTheLanguagePack()
        Record(Addr_MoreEventLog, 7)
        ' One record goes to Addr_MoreEventLog and one to MoreEventRecord_SmallAddr. The read must
        ' report success for each and list codes 7 and 9.
        Record(Mod_EventLog.MoreEventRecord_SmallAddr, 9)
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块监控").Nodes("数据分析")
        Dim grid As DataGridView = Common.fr.Controls.OfType(Of DataGridView)().Single()
        Dim seen As List(Of String) = Dialogs(Sub()
                                                  ' Controls(0) is the first control in the page's
                                                  ' FlowLayoutPanel.
                                                  CType(Common.fr.Controls.OfType(Of FlowLayoutPanel)().Single().Controls(0), Button).PerformClick()
                                                  ' One success message is expected per batch, so the
                                                  ' wait ends at two.
                                                  Pump(Function() Shown.Count = 2, 15)
                                              End Sub)
        Assert.Equal({"读历史记录成功", "读历史记录成功"}, seen)
        Assert.Equal({7, 9}, grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(r.Cells(1).Value)))
        Assert.Contains("清除历史记录成功", Click("清除", "清除历史记录成功"))
        Assert.Equal(0, Stub.Value("r" & Addr_MoreEventLog))
        Assert.Equal(0, grid.Rows.Count)
        ' "N" is 78 and "o" is 111, so 78 × 256 + 111 = 20079: two characters per register, the
        ' first in the high byte. Clearing the log must leave this language-pack word in place.
        Assert.Equal(AscW("N"c) * 256 + AscW("o"c), Stub.Value("r" & Addr_LangString))
    End Sub

    <Fact>
    Public Sub AFailedReadSaysSo()
        ' Claiming 100 records makes the read reach the word the stub refuses.
        Stub.Measure(2008, 100)
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块监控").Nodes("历史记录")
        Assert.Contains("读历史记录失败", Click("读取", "读历史记录失败"))
    End Sub

    <Fact>
    Public Sub TheLanguagePackLeavesItsStringsAndCharactersInTheDevice()
        WriteTheLanguagePack()
        Assert.Equal(AscW("N"c) * 256 + AscW("o"c), Stub.Value("r" & Addr_LangString))
        Assert.True(Stub.Value("r20001") > Stub.Value("r20000"))
        ' StrWord is emptied before it is read again, so a "报" afterwards must have come back from
        ' the device.
        Mod_RWWord.ZK.StrWord = ""
        Common.ComCmd.ReadUcode = True
        Assert.True(Pump(Function() Mod_RWWord.ZK.StrWord.Contains("报"), 10))
        ' The four characters must survive a round trip through a 32-byte encoding.
        Dim bytes() As Byte = Mod_RWWord.EncodeString("公共报警", 32)
        Assert.Equal("公共报警", Mod_RWWord.DecodeString(bytes))
        ' The assertion fails only when WriteNewChinese is set and StrWord is longer than the
        ' count in r20001.
        Assert.False(Mod_RWWord.ZK.WriteNewChinese And Mod_RWWord.ZK.StrWord.Length > Stub.Value("r20001"))
    End Sub
End Class
