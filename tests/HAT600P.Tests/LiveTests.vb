''' <summary>
''' Live data with the stand-in: the date/time page and its Set buttons, the load page's delay
''' estimate and a remote-control command.
''' </summary>
Public Class LiveTests
    Implements IDisposable

    ''' <summary>
    ''' The constructor creates the stub before Connect selects its link, and Dispose disposes it
    ''' only after the main window has closed.
    ''' </summary>
    Private ReadOnly Stub As Device
    Private ReadOnly Main As FrmMain

    Public Sub New()
        Stub = New Device()
        Main = OpenMain()
        Main.ComboBox1.Text = "HAT660S"
        Connect(Main)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Close()
        Stub.Dispose()
    End Sub

    ''' <summary>
    ''' Each key but the last steps one level down the tree. For example, ("模块校准", "日期/时间及累计数据")
    ''' selects the second node under the first, and the page that selection puts in Common.fr is
    ''' returned as T.
    ''' </summary>
    Private Function Open(Of T As Form)(ByVal ParamArray path() As String) As T
        Dim nodes As TreeNodeCollection = Main.TreeView1.Nodes
        ' An empty path leaves nothing for path.Last() and throws.
        For Each key As String In path.Take(path.Length - 1)
            nodes = nodes(key).Nodes
        Next
        Main.TreeView1.SelectedNode = nodes(path.Last())
        Return Common.fr
    End Function

    <Fact>
    Public Sub TheDateTimePageFollowsTheDeviceAndItsSetGroupsWriteIt()
        Dim page As Frm_DateTime_1 = Open(Of Frm_DateTime_1)("模块校准", "日期/时间及累计数据")
        Assert.True(Pump(Function() page.LblV_11.Text = "2026-12-15", 5))
        ' Register 1104 set to 9 must turn the shown time into 09:30:00.
        Stub.Measure(1104, 9)
        Assert.True(Pump(Function() page.LblV_12.Text = "09:30:00", 5))

        page.DateTimePicker1.Value = New Date(2031, 4, 5)
        page.DateTimePicker2.Value = New Date(2031, 4, 5, 6, 7, 8)
        page.TimeSet_Command.PerformClick()
        ' The test waits for the seconds value, 8, to reach r1106 before checking the other six
        ' registers.
        Assert.True(Pump(Function() Stub.Value("r1106") = 8, 5))
        ' The values 2031-04-05 06:07:08 must appear as 31, 4 and 5 in 1100 to 1102, 0 in 1103,
        ' and 6 and 7 in 1104 and 1105. The year is kept as two digits.
        Assert.Equal({31, 4, 5, 0, 6, 7}, {1100, 1101, 1102, 1103, 1104, 1105}.Select(Function(r) Stub.Value("r" & r)))

        ' Each group holds a button, its numeric box, the value to enter, the low register and the
        ' expected 32-bit total. For example, 7000.5 is expected as 70005.
        For Each group As Object() In {New Object() {page.Button2, page.NumericUpDown4, 70000, 1117, 70000},
                                       New Object() {page.Button4, page.NumericUpDown9, 7000.5, 1125, 70005},
                                       New Object() {page.Button8, page.NumericUpDown13, 65537, 1129, 65537}}
            ' group(2) is an Object, so the Value assignment converts it at run time.
            CType(group(1), NumericUpDown).Value = group(2)
            CType(group(0), Button).PerformClick()
            ' The high word sits in the next register. 70000 splits into 1 in r1118 and 4464 in
            ' r1117, because 1 × 65536 + 4464 = 70000.
            Assert.True(Pump(Function() Stub.Value("r" & (group(3) + 1)) * 65536 + Stub.Value("r" & group(3)) = group(4), 5))
        Next
        Assert.True(Pump(Function() page.Label90.Text.StartsWith("70000:"), 5))
        Assert.Equal("7000.5", page.Label94.Text)
    End Sub

    <Fact>
    Public Sub WithTheLinkDownEveryValueShowsItsPlaceholder()
        Dim page As Frm_DateTime_1 = Open(Of Frm_DateTime_1)("模块校准", "日期/时间及累计数据")
        ' The enabled Button1 serves as the sign that the page sees a live link.
        Assert.True(Pump(Function() page.Button1.Enabled, 5))
        ' The stub is disposed in the middle of the test. The class's Dispose disposes it again,
        ' and Device's HasExited and File.Exists guards make that second call harmless.
        Stub.Dispose()
        Assert.True(Pump(Function() Not page.Button1.Enabled, 5))
        Assert.Equal("XXXX - XX - XX", page.LblV_11.Text)
        Assert.Equal("---", page.Label94.Text)
    End Sub

    <Fact>
    Public Sub TheLoadPageEstimatesTheDelayOnlyAboveTheOverloadThreshold()
        Dim page As Frm_Load = Open(Of Frm_Load)("模块配置", "负载设置")
        page.EditConfig_2.CValue = 100
        page.EditConfig_6.CValue = 110
        page.EditConfig_8.CValue = 5
        Stub.Measure(1507, 16)
        ' With 100, 110 and 5 in the three fields and 16 in register 1507, the page must show
        ' 605s.
        Assert.True(Pump(Function() page.Label5.Text = "605s", 5))
        ' Register 1040 at 1000 must turn the estimate into "---". The test name ties that to a
        ' load not above the overload threshold.
        Stub.Measure(1040, 1000)
        Assert.True(Pump(Function() page.Label5.Text = "---", 5))
    End Sub

    <Fact>
    Public Sub ARemoteControlCommandReachesTheDeviceCoil()
        Dim page As HAT660.frmWatch = Open(Of HAT660.frmWatch)("模块监控", "实时监控")
        ' Waiting for 220 in row 3, column 2 makes sure live data has arrived before any command
        ' is sent.
        Assert.True(Pump(Function() page.Controls.OfType(Of DataGridView)().Single().Rows(3).Cells(2).Value = 220, 5))
        ' Command 3 switches coil c15002: BtnOn must set it to &HFF00 and BtnOff back to 0. It is
        ' the same coil LinkTests reaches as Addr_Fun_05 + 2.
        page.Command.Value = 3
        page.BtnOn.PerformClick()
        Assert.True(Pump(Function() Stub.Value("c15002") = &HFF00, 5))
        page.BtnOff.PerformClick()
        Assert.True(Pump(Function() Stub.Value("c15002") = 0, 5))
    End Sub
End Class
