''' <summary>
''' Models and the tree: the model box, File > New, a device's model, and every node's page.
''' </summary>
Public Class TreeTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh main window is opened for each test and closed in Dispose.
    ''' </summary>
    Private ReadOnly Main As FrmMain

    Public Sub New()
        Main = OpenMain()
        ' Every test starts in Simplified Chinese, so node texts are predictable, while the node
        ' Names used as keys stay Chinese in any language.
        Main.简体中文CHSToolStripMenuItem.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Close()
    End Sub

    ''' <summary>
    ''' Walks the tree depth-first, listing each node's Name before the names of its children, so
    ''' one list covers every level.
    ''' </summary>
    Private Function Keys(ByVal nodes As TreeNodeCollection) As List(Of String)
        Dim all As New List(Of String)
        For Each node As TreeNode In nodes
            all.Add(node.Name)
            all.AddRange(Keys(node.Nodes))
        Next
        Return all
    End Function

    <Fact>
    Public Sub EachModelOfTheModelBoxGivesItsTree()
        Main.ComboBox1.Text = "HAT660B"
        ' Only HAT660BI adds the network node, and only HAT660S fills the switch-settings node
        ' with its two children.
        Assert.DoesNotContain("网络设置", Keys(Main.TreeView1.Nodes))
        Assert.Empty(Main.TreeView1.Nodes("模块配置").Nodes("开关设置").Nodes)
        Main.ComboBox1.Text = "HAT660BI"
        Assert.Contains("网络设置", Keys(Main.TreeView1.Nodes))
        Assert.Empty(Main.TreeView1.Nodes("模块配置").Nodes("开关设置").Nodes)
        Main.ComboBox1.Text = "HAT660S"
        Assert.Equal({"开关", "同步"}, Keys(Main.TreeView1.Nodes("模块配置").Nodes("开关设置").Nodes))
        Assert.Contains("数据校准", Keys(Main.TreeView1.Nodes))
        ' Switching to English keeps the chosen model and renames node texts, while lookups by
        ' Name keep working.
        Main.英文EnglishToolStripMenuItem.PerformClick()
        Assert.Equal("HAT660S", Main.ComboBox1.Text)
        Assert.Equal("Switch", Main.TreeView1.Nodes("模块配置").Nodes("开关设置").Text)
        ' Switched back so the window ends in the language the constructor set.
        Main.简体中文CHSToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub FileNewBringsTheDefaultsBack()
        Define.IndataConfig(12) = 230
        Define.Config_string.控制器描述1 = "abc"
        Main.NewToolStripMenuItem.PerformClick()
        Assert.Equal(220, Define.IndataConfig(12))
        ' Appending "" turns Nothing into "", so an empty or missing description both pass.
        Assert.Equal("", Define.Config_string.控制器描述1 & "")
    End Sub

    <Fact>
    Public Sub ADeviceOfTheFamilyGivesItsModelAndTree()
        Common.Com_Err = False
        Common.ComData_Err = False
        Common.FirstConnect = False
        Common.ContrMonitorName = "HAT600PS"
        ' With the link flags cleared and a monitor name set, one tick reports the connection and
        ' offers to read the configuration, which adopts the device's model.
        Dim shown As List(Of String) = Dialogs(Sub() Main.TmrWork_Tick(Nothing, Nothing))
        ' The error flag is raised again straight after the tick.
        Common.Com_Err = True
        Assert.Equal("通讯已连接，是否读取配置？", Assert.Single(shown))
        Assert.Equal("HAT600PS", Common.ContrConfigName)
        Assert.Equal("HAT600PS", Define.InitValue(0))
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块校准").Nodes("数据校准")
        ' For HAT600PS the calibration node opens HAT600P.frmAdjust, and after choosing HAT660S
        ' the same node opens HAT660.frmAdjust.
        Assert.IsType(Of HAT600P.frmAdjust)(Common.fr)
        Main.ComboBox1.Text = "HAT660B"
        Main.ComboBox1.Text = "HAT660S"
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块校准").Nodes("数据校准")
        Assert.Equal("HAT660.frmAdjust", Common.fr.GetType().FullName)
        Common.Com_Err = False
        Common.ContrMonitorName = "HAT600PS"
        Main.TmrWork_Tick(Nothing, Nothing)
        ' Reading after another tick brings the connected model back as the config name.
        Main.ReadToolStripButton.PerformClick()
        Common.Com_Err = True
        ' A fresh command set ensures no command from the read stays pending.
        Common.ComCmd = New Common._ComCmd
        Assert.Equal("HAT600PS", Common.ContrConfigName)
        Main.ComboBox1.Text = "HAT660B"
        Assert.Equal("HAT660B", Common.ContrConfigName)
    End Sub

    <Fact>
    Public Sub EveryNodeOpensItsPageAloneMaximizedAndTitled()
        Main.ComboBox1.Text = "HAT660S"
        For Each key As String In Keys(Main.TreeView1.Nodes)
            Dim node As TreeNode = Main.TreeView1.Nodes.Find(key, True)(0)
            ' Clearing the selection first makes every assignment a real change, so each node's
            ' page is opened anew.
            Main.TreeView1.SelectedNode = Nothing
            Main.TreeView1.SelectedNode = node
            Assert.Equal(node.Text, Common.fr.Text)
            Assert.Equal(node.Text, Main.Label1.Text)
            Assert.Equal(FormWindowState.Maximized, Common.fr.WindowState)
            ' The page settles; one laid out again and again is stopped after ten sizes, so the test ends.
            Dim page As Form = Common.fr, resized As Integer = 0
            AddHandler page.SizeChanged, Sub()
                                             resized += 1
                                             If resized = 10 Then page.AutoSize = False
                                         End Sub
            ' A condition that is never true makes Pump simply let the page lay itself out for the
            ' given time.
            Pump(Function() False, 0.1)
            Assert.True(resized < 10, key)
            ' Opening a page leaves exactly one live MDI child, so the previous page is closed
            ' each time.
            Assert.Single(Main.MdiChildren.Where(Function(f) Not f.IsDisposed))
        Next
    End Sub

    <Fact>
    Public Sub SettingsPagesOfTheBlocksKeepTheirValues()
        Main.ComboBox1.Text = "HAT660S"
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块配置").Nodes("发电机设置")
        Dim grid As DataGridView = Common.fr.Controls.OfType(Of DataGridView)().Single()
        ' Row 0, column 2 shows IndataConfig(PY_Gens), and row 1 maps to the next index.
        Assert.Equal(Define.IndataConfig(PY_Gens), grid.Rows(0).Cells(2).Value)
        grid.Rows(1).Cells(2).Value = "1234"
        ' Leaving the page for another node is what stores the edited 1234 into
        ' IndataConfig(PY_Gens + 1).
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块配置").Nodes("负载设置")
        Assert.Equal(1234, Define.IndataConfig(PY_Gens + 1))
    End Sub

    <Fact>
    Public Sub TheModelChosenIsTheOneOfTheNextStart()
        Main.ComboBox1.Text = "HAT660BI"
        Main.Close()
        ' Closing and reopening shows that the chosen model is what the next start restores, both
        ' in the box and as the config name.
        Dim again As FrmMain = OpenMain(False)
        Assert.Equal("HAT660BI", again.ComboBox1.Text)
        Assert.Equal("HAT660BI", Common.ContrConfigName)
        ' Choosing HAT660S before closing makes it the model the next start opens with.
        again.ComboBox1.Text = "HAT660S"
        again.Close()
    End Sub
End Class
