Imports System.IO

''' <summary>
''' Configuration files: Save As and Open through the controller, and the files it refuses.
''' </summary>
Public Class FileTests
    Implements IDisposable

    Private ReadOnly Main As FrmMain
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "hat600p-files")

    Public Sub New()
        Main = OpenMain()
        ' The model is chosen before New, so each test starts from a new HAT660S configuration.
        Main.ComboBox1.Text = "HAT660S"
        Main.NewToolStripMenuItem.PerformClick()
        Directory.CreateDirectory(Folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Close()
    End Sub

    <Fact>
    Public Sub SavedEditsComeBackAfterNewAndOpen()
        ' Selecting a tree node makes Common.fr that node's page, which the next line casts to
        ' Frm_Module.
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块配置").Nodes("模块设置")
        CType(Common.fr, Frm_Module).TextBox2.Text = "一号机"
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块配置").Nodes("交流设置").Nodes("延时")
        Dim delay As Frm_Delay = Common.fr
        delay.EditConfig_2.CValue = 77
        Dim file As String = Path.Combine(Folder, "saved.hgm")
        Assert.True(Define.CurrentContr.SaveFile(file))

        ' After New, the delay page is fetched again. The next assertion requires its value to be
        ' back at Define.InitConfig(1), so the saved 77 must have been discarded.
        Main.NewToolStripMenuItem.PerformClick()
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块配置").Nodes("交流设置").Nodes("延时")
        delay = Common.fr
        Assert.Equal(CLng(Define.InitConfig(1)), delay.EditConfig_2.CValue)

        ' The load is checked with the delay page still open. The 77 must appear in that same page
        ' without reopening it.
        Assert.True(Define.CurrentContr.LoadFile(file))
        Assert.Equal(77, delay.EditConfig_2.CValue)
        ' The description typed on the module page must survive the save, the New and the load.
        Assert.Equal("一号机", Define.Config_string.控制器描述1)
    End Sub

    <Theory>
    <InlineData("broken.hgm", "<Controller><Info>")>
    <InlineData("missing.hgm", "<Controller><Config><BigConfig_2000><N0001 Value=""9"" /></BigConfig_2000></Config></Controller>")>
    Public Sub AFileThatIsNotAConfigurationIsRefusedAndChangesNothing(ByVal name As String, ByVal content As String)
        ' The first content is not well-formed XML. The second is well-formed but has only a
        ' BigConfig_2000 entry with a Value of 9.
        Dim file As String = Path.Combine(Folder, name)
        IO.File.WriteAllText(file, content)
        ' The marker 5 is set before loading. Finding it unchanged afterwards shows that a refused
        ' load wrote nothing into the store.
        Define.IndataConfig(0) = 5
        Assert.False(Define.CurrentContr.LoadFile(file))
        Assert.Equal(5, Define.IndataConfig(0))
    End Sub

    <Fact>
    Public Sub SavingToAnotherEndingIsRefused()
        ' Only the ending differs from the .hgm name used above. The next line checks that no file
        ' was left behind.
        Assert.False(Define.CurrentContr.SaveFile(Path.Combine(Folder, "saved.txt")))
        Assert.False(IO.File.Exists(Path.Combine(Folder, "saved.txt")))
    End Sub
End Class
