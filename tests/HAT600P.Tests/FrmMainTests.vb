''' <summary>
''' The main window: it opens, switches language, keeps the choice, shows About and exits.
''' </summary>
Public Class FrmMainTests
    <Fact>
    Public Sub OpensWithMenusToolStripTreeAndStatusBar()
        Dim main As FrmMain = OpenMain()
        ' The plain And evaluates all three Visible checks, and all must be True.
        Assert.True(main.MenuStrip.Visible And main.ToolStrip.Visible And main.StatusStrip.Visible)
        Assert.True(main.TreeView1.Nodes.Count > 0)
        ' Opening the window makes it the program's Common.Frm_MDI.
        Assert.Same(main, Common.Frm_MDI)
        main.Close()
    End Sub

    <Fact>
    Public Sub EachLanguageRelabelsAndIsKeptForTheNextStart()
        Dim main As FrmMain = OpenMain()
        ' The language changes in the order English, Traditional, Simplified, English. The last
        ' English is the choice that must survive the restart.
        main.英文EnglishToolStripMenuItem.PerformClick()
        Assert.Equal("&File", main.FileMenu.Text)
        Assert.Equal("Open", main.OpenToolStripButton.ToolTipText)
        main.繁体中文ToolStripMenuItem.PerformClick()
        Assert.Equal("打開配置(&O)", main.OpenToolStripMenuItem.Text)
        Assert.Equal(Common._Language.Chinese_T, Common.Language)
        main.简体中文CHSToolStripMenuItem.PerformClick()
        Assert.Equal("打开配置(&O)", main.OpenToolStripMenuItem.Text)
        main.英文EnglishToolStripMenuItem.PerformClick()
        main.Close()
        ' Saving and then reloading makes the next OpenMain read the language from the stored
        ' settings, not from values left in memory.
        Settings().Save()
        Settings().Reload()

        ' Language is set to Simplified Chinese in memory, and OpenMain(False) skips resetting the
        ' settings. English on the next assertion can therefore only come from the saved setting.
        Common.Language = Common._Language.Chinese_s
        main = OpenMain(False)
        Assert.Equal(Common._Language.English, Common.Language)
        Assert.Equal("&File", main.FileMenu.Text)
        ' This switches back to Simplified Chinese before closing, the language whose texts the
        ' other tests compare.
        main.简体中文CHSToolStripMenuItem.PerformClick()
        main.Close()
    End Sub

    <Fact>
    Public Sub AboutOpensAndExitCloses()
        Dim main As FrmMain = OpenMain()
        Dim shown As List(Of String) = Dialogs(Sub() main.AboutToolStripMenuItem.PerformClick())
        ' Exactly one modal dialog must appear. Dialogs records a form as "TypeName:Title", so the
        ' About window's title ends in HAT600P.
        Assert.StartsWith("frmAbout:", Assert.Single(shown))
        Assert.EndsWith("HAT600P", shown(0))
        main.ExitToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub
End Class
