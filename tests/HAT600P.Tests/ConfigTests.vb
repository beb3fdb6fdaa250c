''' <summary>
''' Reading and writing the configuration with the stand-in, as FrmMain's Read and Write do it.
''' </summary>
Public Class ConfigTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own device and main form, already connected by the constructor.
    ''' </summary>
    Private ReadOnly Stub As Device
    Private ReadOnly Main As FrmMain

    Public Sub New()
        Stub = New Device()
        Main = OpenMain()
        Main.ComboBox1.Text = "HAT660S"
        Main.NewToolStripMenuItem.PerformClick()
        Connect(Main)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' These Common fields are shared, and the password test changes them, so they are restored
        ' for the tests that follow.
        Common.writePicFunc = False
        Common.OperatePower = 1
        Main.Close()
        Stub.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the dialog texts seen while reading. It waits until at least one dialog has shown
    ''' and done() holds.
    ''' </summary>
    Private Function Read(ByVal done As Func(Of Boolean)) As List(Of String)
        Return Dialogs(Sub()
                           Main.ReadToolStripButton.PerformClick()
                           Pump(Function() Shown.Count > 0 And done(), 30)
                       End Sub)
    End Function

    ''' <summary>
    ''' Every dialog is answered with OK. When given, handle sees each form first and returns True
    ''' when it has dealt with it itself.
    ''' </summary>
    Private Function Write(ByVal done As Func(Of Boolean), Optional ByVal handle As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Return Dialogs(Sub()
                           Main.WriteToolStripButton.PerformClick()
                           Pump(done, 30)
                       End Sub, DialogResult.OK, handle)
    End Function

    <Fact>
    Public Sub ReadBringsTheDeviceConfigurationOntoTheOpenPage()
        ' Register 2001 maps to the delay page's EditConfig_2, just as r2002 maps to
        ' IndataConfig(2) in the next test.
        Stub.Measure(2001, 42)
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块配置").Nodes("交流设置").Nodes("延时")
        Dim seen As List(Of String) = Read(Function() Shown.Contains("读取配置完成"))
        Assert.Contains("读取配置完成", seen)
        Assert.Equal(42, CType(Common.fr, Frm_Delay).EditConfig_2.CValue)
    End Sub

    <Fact>
    Public Sub WriteSendsTheEditsAndASecondReadShowsThem()
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块配置").Nodes("交流设置").Nodes("延时")
        CType(Common.fr, Frm_Delay).EditConfig_3.CValue = 66
        Define.Config_string.控制器描述1 = "一号发电机A"
        ' Slot 232 carries the device address and PY_Net the value checked at r3600. After the
        ' write, the toolbar address follows the device to 5.
        Define.IndataConfig(232) = 5
        Define.IndataConfig(PY_Net) = 11
        Dim seen As List(Of String) = Write(Function() Shown.Contains("模块配置写入完成"))
        ' The first dialog is the confirmation asked before anything is sent.
        Assert.Equal("确认将配置写入模块？非专业人员请勿操作！", seen(0))
        Assert.Equal(66, Stub.Value("r2002"))
        Assert.Equal({5, 11}, {Stub.Value("address"), Stub.Value("r3600")})
        Assert.True(Pump(Function() Main.ModAddrToolStripComboBox.Text = "5", 3))
        ' The local copies are cleared so that the values checked after the read can only have
        ' come from the device. The description makes the round trip through the device text
        ' encoding.
        Define.IndataConfig(2) = 0
        Define.Config_string.控制器描述1 = ""
        Read(Function() Shown.Contains("读取配置完成"))
        Assert.Equal(66, Define.IndataConfig(2))
        Assert.Equal("一号发电机A", Define.Config_string.控制器描述1)
    End Sub

    <Fact>
    Public Sub WriteIsRefusedWhileTheModelsDiffer()
        ' A model that differs from the one the device reports refuses the write with a single
        ' dialog. The following read sets the box back to HAT660S.
        Main.ComboBox1.Text = "HAT660B"
        Assert.True(Pump(Function() Common.ContrMonitorName = "HAT660S", 3))
        Define.IndataConfig(2) = 77
        Dim seen As List(Of String) = Write(Function() Shown.Count > 0)
        Assert.Equal({"请选择正确的控制器型号"}, seen)
        Assert.Equal(0, Stub.Value("r2002"))
        Read(Function() Shown.Contains("读取配置完成"))
        Assert.Equal("HAT660S", Main.ComboBox1.Text)
    End Sub

    <Fact>
    Public Sub CancelStopsAWrite()
        Define.IndataConfig(2) = 88
        ' Cancel is clicked as soon as it appears, so the write fails and r2002 keeps 0.
        AddHandler Main.BtnCancel.VisibleChanged, Sub() If Main.BtnCancel.Visible Then Main.BtnCancel.PerformClick()
        Dim seen As List(Of String) = Write(Function() Shown.Contains("写入数据失败"))
        Assert.Contains("写入数据失败", seen)
        Assert.Equal(0, Stub.Value("r2002"))
    End Sub

    <Fact>
    Public Sub APasswordIsAskedWhereTheCodeAsksAndAWrongOneWritesNothing()
        ' writePicFunc set with OperatePower 0 makes the write ask for the password held in
        ' InitValue(5).
        Common.writePicFunc = True
        Common.OperatePower = 0
        Define.InitValue(5) = "8888"
        Define.IndataConfig(2) = 99
        Dim password As String = Nothing
        ' Handles only inPw. A Nothing password cancels the dialog; any other password is typed in
        ' and accepted.
        Dim enter As Func(Of Form, Boolean) = Function(f)
                                                   If TypeOf f IsNot inPw Then Return False
                                                   If password Is Nothing Then f.DialogResult = DialogResult.Cancel : Return True
                                                   CType(f, inPw).TxtPassword.Text = password
                                                   CType(f, inPw).AcceptButton.PerformClick()
                                                   Return True
                                               End Function
        Write(Function() True, enter)
        Assert.False(Common.ComCmd.WConfig)
        password = "1234"
        ' After a wrong password the write flag clears once WorkNum passes 4. The power level
        ' stays 0 and nothing is written.
        Write(Function() Not Common.ComCmd.WConfig And Common.WorkNum > 4, enter)
        Assert.Equal(0, Common.OperatePower)
        Assert.Equal(0, Stub.Value("r2002"))
        password = "8888"
        Dim seen As List(Of String) = Write(Function() Shown.Contains("模块配置写入完成"), enter)
        ' Each Shown entry starts with the form's type name before a colon, so the first two prove
        ' the warning came before the password box.
        Assert.Equal({"FrmWarning", "inPw"}, seen.Take(2).Select(Function(x) x.Split(":"c)(0)))
        Assert.Equal(99, Stub.Value("r2002"))
    End Sub

    <Fact>
    Public Sub TheAddressButtonMovesTheDeviceAndTheLinkFollows()
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块配置").Nodes("模块设置")
        Dim page As Frm_Module = Common.fr
        page.EditConfig_1.CValue = 7
        page.Button25.PerformClick()
        Assert.True(Pump(Function() Stub.Value("address") = 7 And Common.ModAddr = 7, 10))
        Assert.False(Pump(Function() Common.Com_Err, 2))
        Assert.Equal("7", Main.ModAddrToolStripComboBox.Text)
        ' ModAddr is shared, so it is put back to 1 for the tests that follow.
        Common.ModAddr = 1
    End Sub
End Class

''' <summary>
''' There is no shared setup here, because the device must start as another model than the one
''' selected.
''' </summary>
Public Class ModelSwitchTests
    <Fact>
    Public Sub ADeviceOfAnotherModelSwitchesTheModelAndTreeBeforeTheRead()
        Using stub As New Device("--model HAT660B")
            Dim main As FrmMain = OpenMain()
            main.ComboBox1.Text = "HAT660S"
            Connect(main)
            Dialogs(Sub()
                        main.ReadToolStripButton.PerformClick()
                        Pump(Function() Shown.Contains("读取配置完成"), 30)
                    End Sub)
            Assert.Equal("HAT660B", Common.ContrConfigName)
            Assert.Equal("HAT660B", main.ComboBox1.Text)
            ' Looking up a missing key returns Nothing, so this proves the tree was rebuilt for
            ' HAT660B.
            Assert.Null(main.TreeView1.Nodes("模块配置").Nodes("网络设置"))
            ' The model box is reset before closing so that later tests start from HAT660S.
            main.ComboBox1.Text = "HAT660S"
            main.Close()
        End Using
    End Sub
End Class
