''' <summary>
''' The calibration pages of HAT660 and of the HAT600P family with the stand-in: readings, the
''' factor rule, one key, the rejection, the defaults and the kept references.
''' </summary>
Public Class AdjustTests
    Implements IDisposable

    ''' <summary>
    ''' Both are set by OpenAdjust, which every test calls first, and Dispose relies on both.
    ''' </summary>
    Private Stub As Device
    Private Main As FrmMain

    ''' <summary>
    ''' Resets the calibration flag and the shared command block so that requests from an earlier
    ''' test do not carry over. It then opens the calibration page once the device's model is
    ''' connected and live readings show 220, and restores the defaults. Callers cast the page it
    ''' returns to their model's type.
    ''' </summary>
    Private Function OpenAdjust(ByVal model As String, ByVal answer As DialogResult) As Form
        Common.JZCSFlag = False
        Common.ComCmd = New Common._ComCmd
        Stub = New Device("--model " & model)
        Main = OpenMain()
        Main.ComboBox1.Text = "HAT660S"
        Main.RefreshToolStripButton.PerformClick()
        Dialogs(Sub()
                    Main.PortToolStripComboBox.SelectedItem = Device.Link
                    Pump(Function() Shown.Count > 0 And Common.ContrConfigName = model And Common.FirstConnect, 20)
                    ' With Cancel as the answer, no second dialog is waited for.
                    Pump(Function() Shown.Count > 1 Or answer = DialogResult.Cancel, 20)
                End Sub, answer)
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块校准").Nodes("数据校准")
        Pump(Function() Common.JZCSFlag And Define.RealTimeData(3) = 220, 10)
        ' ButtonDF is read through reflection with non-public binding, because the form type is
        ' only known at run time.
        CType(Common.fr.GetType().GetProperty("ButtonDF", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Common.fr), Button).PerformClick()
        Return Common.fr
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The model box is set back to HAT660S so the next test starts from the same model.
        Main.ComboBox1.Text = "HAT660S"
        Main.Close()
        Stub.Dispose()
    End Sub

    <Fact>
    Public Sub TheHat660PageShowsTheDeviceInEachLanguage()
        Dim page As HAT660.frmAdjust = OpenAdjust("HAT660S", DialogResult.Cancel)
        Assert.True(Pump(Function() page.Label111.Text = "220", 5))
        Assert.Equal("380", page.Label114.Text)
        Assert.Equal("HAT660S", page.Label201.Text)
        Assert.Equal("V1.2", page.Label203.Text)
        Assert.Equal("26-12-15", page.Label204.Text)
        For Each language As String() In {New String() {"英文EnglishToolStripMenuItem", "Current"}, New String() {"繁体中文ToolStripMenuItem", "電流"},
                                          New String() {"简体中文CHSToolStripMenuItem", "电流"}}
            ' The language items are non-public, so they are clicked through reflection.
            CType(GetType(FrmMain).GetProperty(language(0), Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Main), ToolStripMenuItem).PerformClick()
            ' The node is selected again so the page is rebuilt in the new language before its
            ' caption is checked.
            Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块校准").Nodes("数据校准")
            Assert.Equal(language(1), CType(Common.fr, HAT660.frmAdjust).GroupBox4.Text)
        Next
    End Sub

    <Fact>
    Public Sub AChannelWritesItsFactorAndATooLargeErrorWritesNothing()
        Dim page As HAT660.frmAdjust = OpenAdjust("HAT660S", DialogResult.Cancel)
        page.NumericUpDown1.Value = 230
        ' A reading of 230 against the live 220 stores 1045, in line with 1000 × 230 / 220 ≈ 1045.
        page.Button1.PerformClick()
        Assert.True(Pump(Function() Stub.Value("r9007") = 1045, 5))
        ' Waits for the first write request to clear so that the next click starts from an idle
        ' command block.
        Pump(Function() Common.ComCmd.WriteJZData = 0, 5)
        page.NumericUpDown2.Value = 500
        Assert.Equal({"误差太大，不能写入！"}, Dialogs(Sub() page.Button2.PerformClick()))
        ' Pump returning False means r9008 kept its 1000 for the whole wait, so the rejected entry
        ' wrote nothing.
        Assert.False(Pump(Function() Stub.Value("r9008") <> 1000, 2))
    End Sub

    <Fact>
    Public Sub OneKeyWritesEveryChannelAndMarksTheRefusedOnes()
        Dim page As HAT660.frmAdjust = OpenAdjust("HAT660S", DialogResult.Cancel)
        page.NumericUpDown4.Value = 500
        ' The one-key write changes r9002 to 997 while r9001 and r9007 stay at 1000. Only
        ' NumericUpDown4 is then marked with an error.
        page.ButtonYJ1.PerformClick()
        Assert.True(Pump(Function() Stub.Value("r9002") = 997, 5))
        Assert.Equal(1000, Stub.Value("r9001"))
        Assert.Equal(1000, Stub.Value("r9007"))
        Assert.NotEqual("", page.Err.GetError(page.NumericUpDown4))
        Assert.Equal("", page.Err.GetError(page.NumericUpDown5))
        Pump(Function() Common.ComCmd.WriteJZData = 0, 5)
        page.ButtonMR1.PerformClick()
        Assert.True(Pump(Function() Stub.Value("r9002") = 1000, 5))
    End Sub

    <Fact>
    Public Sub TheFamilyPageWritesAndKeepsItsReferences()
        Dim page As HAT600P.frmAdjust = OpenAdjust("HAT600PS", DialogResult.OK)
        ' 126 is stored as a reference through Button24, and the later write through Button13 must
        ' leave r9004 unchanged.
        page.NumericUpDown13.Value = 126
        page.Button24.PerformClick()
        page.NumericUpDown10.Value = 400
        Dim kept As Integer = Stub.Value("r9004")
        page.Button13.PerformClick()
        Assert.True(Pump(Function() Stub.Value("r9013") = 1050, 5))
        Assert.Equal(kept, Stub.Value("r9004"))
        ' Moving away and back rebuilds the page; it still shows 126 until ButtonDF restores 500.
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块校准").Nodes("通讯设置")
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块校准").Nodes("数据校准")
        Assert.Equal(126D, CType(Common.fr, HAT600P.frmAdjust).NumericUpDown13.Value)
        CType(Common.fr, HAT600P.frmAdjust).ButtonDF.PerformClick()
        Assert.Equal(500D, CType(Common.fr, HAT600P.frmAdjust).NumericUpDown13.Value)
    End Sub
End Class
