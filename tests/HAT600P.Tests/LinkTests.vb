''' <summary>
''' The serial link: Modbus RTU framing, long reads, the error flags, and connecting to the stand-in.
''' </summary>
Public Class LinkTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run before the constructor body, so the stub and its link exist before
    ''' the port is opened.
    ''' </summary>
    Private ReadOnly Stub As New Device()

    Public Sub New()
        ' Define.COM is shared by all tests. Dispose closes it before disposing the stub, so the
        ' port is released before the link file is deleted.
        Define.COM.PortName = Device.Link
        Define.COM.BaudRate = 9600
        Define.COM.Parity = IO.Ports.Parity.None
        Define.COM.Open()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Define.COM.Close()
        Stub.Dispose()
    End Sub

    <Fact>
    Public Sub FramesCarryTheModbusCrc()
        ' The six bytes 01 03 00 00 00 0A give &HCDC5. Modbus RTU sends the CRC low byte first, so
        ' C5 goes on the wire before CD.
        Assert.Equal(&HCDC5US, Common.CRC16({1, 3, 0, 0, 0, 10}, 6))
    End Sub

    <Fact>
    Public Sub ALongReadIsSplitAndComesBackWhole()
        ' A single Modbus read carries at most 125 registers, so 249 takes at least two requests.
        ' The assertions only see the joined InData.
        Assert.True(Common.ReadWriteData(1, 3, Addr_Monitor, 249))
        Assert.Equal(249, Define.InData.Length)
        ' The first three words and word 80 are values from the stub's values file.
        Assert.Equal({380US, 381US, 379US}, Define.InData.Take(3).ToArray())
        Assert.Equal(276, Define.InData(80))
        Assert.False(Common.Com_Err Or Common.ComData_Err)
    End Sub

    <Fact>
    Public Sub WritesReachTheDeviceAndBroadcastsGetNoReply()
        ' Function codes 6, 5 and 16 are Modbus write single register, write single coil and write
        ' multiple registers. &HFF00 is the standard coil-on value.
        Assert.True(Common.ReadWriteData(1, 6, 2600, 1234))
        Assert.True(Common.ReadWriteData(1, 5, Addr_Fun_05 + 2, &HFF00))
        ' OutData supplies the words for function 16. Three registers from 3000 put 7, 8 and 9 in
        ' 3000 to 3002, and the test checks 9 in 3002.
        Common.OutData = {7, 8, 9}
        Assert.True(Common.ReadWriteData(1, 16, 3000, 3))
        ' Address 0 is the Modbus broadcast, which gets no reply. So True here cannot mean the
        ' write arrived, and the Pump below waits for the stub's dump instead.
        Assert.True(Common.ReadWriteData(0, 6, 2601, 55))
        Assert.True(Pump(Function() Stub.Value("r2601") = 55, 5))
        Assert.Equal(1234, Stub.Value("r2600"))
        ' The dump names the coil c15002, and this assertion ties that name to Addr_Fun_05 + 2.
        Assert.Equal(&HFF00, Stub.Value("c15002"))
        Assert.Equal(9, Stub.Value("r3002"))
    End Sub

    <Fact>
    Public Sub AnExceptionReplySetsTheDataErrorAndSilenceTheLinkError()
        ' A read of 100 registers from 65500 would run to 65599, past the last Modbus address. The
        ' reply sets the data error, but not the link error, because an answer did come.
        Assert.False(Common.ReadWriteData(1, 3, 65500, 100))
        Assert.True(Common.ComData_Err)
        Assert.False(Common.Com_Err)
        ' No stub answers slave address 9, so this read gets no reply and sets Com_Err.
        Assert.False(Common.ReadWriteData(9, 3, Addr_Monitor, 1))
        Assert.True(Common.Com_Err)
        ' A good read clears both flags, so they describe only the last call.
        Assert.True(Common.ReadWriteData(1, 3, Addr_Monitor, 1))
        Assert.False(Common.Com_Err Or Common.ComData_Err)
    End Sub
End Class

''' <summary>
''' Connecting as a user does: the port, the status bar, the one-time prompt and a lost link.
''' </summary>
Public Class ConnectTests
    <Fact>
    Public Sub ThePortConnectsShowsTheModelAndFollowsTheDevice()
        Dim main As FrmMain = OpenMain()
        Dim shown As List(Of String)
        ' The model name reaches the stub through --model. Connect answers the one-time
        ' read-configuration prompt with Cancel.
        Using stub As New Device("--model HAT660B")
            shown = Connect(main)
            Assert.Contains(Device.Link, main.PortToolStripComboBox.Items.Cast(Of String)())
            Assert.Equal("通讯已连接，是否读取配置？", Assert.Single(shown))
            Assert.Equal("HAT660B", Common.ContrMonitorName)
            ' Pump's result is ignored here; the next assertion reports a failure.
            Pump(Function() main.ModConnToolStripStatusLabel.Text = "HAT660B", 3)
            Assert.Equal("HAT660B", main.ModConnToolStripStatusLabel.Text)
            Assert.True(main.ReadToolStripButton.Enabled)
            ' Setting register 1500 to 4 must make Warn1 visible within 5 seconds.
            stub.Measure(1500, 4)
            Assert.True(Pump(Function() main.Warn1.Visible, 5))
            ' The program is pumped for 1.5 seconds with no stop condition. This shows that no
            ' modal dialog opens while the warning is shown.
            Assert.Empty(Dialogs(Sub() Pump(Function() False, 1.5)))
        End Using
        ' Leaving the Using block kills the stub and deletes its link. The program must then
        ' notice the lost link and disable Read on its own.
        Assert.True(Pump(Function() Not main.ReadToolStripButton.Enabled, 5))
        Assert.Equal("未连接", main.TXTConnToolStripStatusLabel.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub AWrongAddressOrBaudRateGivesNoConnection()
        Dim main As FrmMain = OpenMain()
        Using stub As New Device("--addr 5 --baud 19200")
            main.RefreshToolStripButton.PerformClick()
            main.PortToolStripComboBox.SelectedItem = Device.Link
            ' Pump returning False means Com_Err stayed set for 3 seconds. The stub listens on
            ' address 5 at 19200, so neither the port alone nor the address alone connects.
            Assert.False(Pump(Function() Not Common.Com_Err, 3))
            main.ModAddrToolStripComboBox.Text = "5"
            Assert.False(Pump(Function() Not Common.Com_Err, 3))
            main.ToolStripComboBox1.Text = "19200bps"
            ' With both address and baud rate matching, the link connects. The prompt it raises is
            ' answered with Cancel.
            Dialogs(Sub() Pump(Function() Not Common.Com_Err, 5), DialogResult.Cancel)
            Assert.False(Common.Com_Err)
            main.ModAddrToolStripComboBox.Text = "1"
            main.ToolStripComboBox1.Text = "9600bps"
        End Using
        main.Close()
    End Sub
End Class
