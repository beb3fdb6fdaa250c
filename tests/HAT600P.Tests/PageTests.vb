''' <summary>
''' HAT600P's configuration pages: each shows the store, keeps an edit, and speaks each language.
''' </summary>
Public Class PageTests
    Implements IDisposable

    Private ReadOnly Main As FrmMain

    Public Sub New()
        Main = OpenMain()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The language is reset to Simplified Chinese because
        ' EveryPageOpensWithTheDefaultsInEachLanguage leaves it at English, and the other tests
        ' compare Chinese texts.
        Common.Language = Common._Language.Chinese_s
        Main.Close()
    End Sub

    <Fact>
    Public Sub EveryPageOpensWithTheDefaultsInEachLanguage()
        ' In each language all six pages open under Dialogs, so any message box, such as a
        ' WriteValue error, would end up in shown.
        For Each language As Common._Language In {Common._Language.Chinese_s, Common._Language.Chinese_T, Common._Language.English}
            Common.Language = language
            Dim shown As List(Of String) = Dialogs(Sub()
                                                       ' The combined output page needs a tag. "1-2" is the
                                                       ' one that CombinedOutputPagesUseTheirOwnSlots ties
                                                       ' to slot 196.
                                                       For Each page As Form In {OpenPage(Of Frm_Module)(Main), OpenPage(Of Frm_Delay)(Main), OpenPage(Of Frm_ATS)(Main),
                                                                                 OpenPage(Of Frm_Load)(Main), OpenPage(Of Frm_Network)(Main), OpenPage(Of Frm_Out_Relay_Com)(Main, "1-2")}
                                                           page.Close()
                                                       Next
                                                   End Sub)
            Assert.Empty(shown)
        Next
        ' The loop ended in English, so this page must show its English texts.
        Dim ats As Frm_ATS = OpenPage(Of Frm_ATS)(Main)
        Assert.Equal("Set Value", ats.GroupBox1.Text)
        Assert.Equal("CB Class", ats.ComboBox1.Items(1))
    End Sub

    <Fact>
    Public Sub ModulePageKeepsItsEditsAndDescriptions()
        Dim page As Frm_Module = OpenPage(Of Frm_Module)(Main)
        Assert.Equal(Define.IndataConfig(232), page.EditConfig_1.CValue)
        ' The text typed into the inner NumericUpDown reaches CValue only after ValidateChildren.
        page.EditConfig_1.Controls.OfType(Of NumericUpDown)().Single().Text = "9"
        page.ValidateChildren()
        Assert.Equal(9, page.EditConfig_1.CValue)
        Assert.Equal("输入控制器描述", page.TextBox2.Text)
        page.EditConfig_1.CValue = 7
        ' Thirteen characters go in and only the first ten stay.
        page.TextBox2.Text = "一二三四五六七八九十abc"
        Assert.Equal("一二三四五六七八九十", page.TextBox2.Text)
        ' Closing the page is what writes its values to IndataConfig(232) and Config_string.
        page.Close()
        Assert.Equal(7, Define.IndataConfig(232))
        Assert.Equal("一二三四五六七八九十", Define.Config_string.控制器描述1)
        page = OpenPage(Of Frm_Module)(Main)
        Assert.Equal(7, page.EditConfig_1.CValue)
        page.CheckBox1.Checked = True
        ClickOn(page.PictureBox1)
        ' Chr(0) as PasswordChar means the WinForms text box shows its text unmasked.
        Assert.Equal(Chr(0), page.TextBox1.PasswordChar)
        page.Close()
    End Sub

    <Fact>
    Public Sub DelayAndLoadPagesKeepTheirEdits()
        Dim delay As Frm_Delay = OpenPage(Of Frm_Delay)(Main)
        Assert.Equal(CLng(Define.IndataConfig(0)), delay.EditConfig_1.CValue)
        delay.EditConfig_1.CValue = 33
        ' ReadValueFlag is set to False before UI_Set_fr_From. The next assertion shows that the
        ' page's 33 then reached IndataConfig(0).
        Common.ReadValueFlag = False
        Common.UI_Set_fr_From()
        Assert.Equal(33, Define.IndataConfig(0))
        delay.Close()
        Dim load As Frm_Load = OpenPage(Of Frm_Load)(Main)
        load.ComboBox2.SelectedIndex = 1
        load.Close()
        load = OpenPage(Of Frm_Load)(Main)
        Assert.Equal(1, load.ComboBox2.SelectedIndex)
        load.Close()
    End Sub

    <Fact>
    Public Sub APageThatCannotShowAValueSaysSoOnceUnderModalDialogs()
        ' Setting 0 in IndataConfig(141) makes the load page fail in WriteValue with the failed
        ' message.
        Define.IndataConfig(141) = 0
        Dim failed As String = "负载设置 - WriteValue() Error!"
        ' A second error mends the page, so that a page syncing again under each box stops.
        Dim shown As List(Of String) = Dialogs(Sub()
                                                   Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块配置").Nodes("负载设置")
                                                   Common.MsgboxShow("x")
                                                   Common.fr.Close()
                                               End Sub, handle:=Function(f)
                                                                    ' The handle counts failed messages in
                                                                    ' Program.Shown. From the second one on, it sets
                                                                    ' ComboBox3 to "1" so the page stops failing. It
                                                                    ' returns False, so Dialogs still answers each box
                                                                    ' with OK.
                                                                    If Program.Shown.Where(Function(text) text = failed).Count() > 1 Then CType(Common.fr, Frm_Load).ComboBox3.Text = "1"
                                                                    Return False
                                                                End Function)
        ' The order must be exact: one failure on opening, the "x" box, and one more failure while
        ' that box is shown.
        Assert.Equal({failed, "x", failed}, shown)
    End Sub

    <Fact>
    Public Sub AtsPageShowsItsVoltageLimitsInVolts()
        Dim page As Frm_ATS = OpenPage(Of Frm_ATS)(Main)
        page.EditConfig_11.CValue = 110
        ' 242 V is 110% of 220 V.
        Assert.Equal("110%(242V)", page.EditConfig_11.CView)
        page.Close()
        Assert.Equal(110, Define.IndataConfig(60))
    End Sub

    <Fact>
    Public Sub NetworkPageKeepsAddressesAndMac()
        Dim page As Frm_Network = OpenPage(Of Frm_Network)(Main)
        Assert.Equal("192.168.0.100", page.IpAddr1.IpAddress)
        Assert.Equal("DC", page.MAC3.Text)
        page.IpAddr1.IpAddress = "10.0.0.9"
        page.MAC3.Text = "7F"
        page.Close()
        Assert.Equal({10US, 0US, 0US, 9US}, Define.IndataConfig.Skip(278).Take(4).ToArray())
        ' MAC3's hex text "7F" must be stored as 127 in slot 284.
        Assert.Equal(&H7F, Define.IndataConfig(284))
    End Sub

    <Fact>
    Public Sub CombinedOutputPagesUseTheirOwnSlots()
        For Each pair As String() In {New String() {"1-2", "196"}, New String() {"3-4", "208"}, New String() {"5-6", "220"}}
            ' Mod binds tighter than +, so slots 196, 208 and 220 get 21, 23 and 20. Each page
            ' must open showing its own slot's value.
            Define.IndataConfig(CInt(pair(1))) = 20 + CInt(pair(1)) Mod 5
            Dim page As Frm_Out_Relay_Com = OpenPage(Of Frm_Out_Relay_Com)(Main, pair(0))
            Assert.Equal(Define.IndataConfig(CInt(pair(1))), page.ComboBox1.SelectedIndex)
            page.ComboBox1.SelectedIndex = 2
            page.Close()
            ' Each tag must write back to its own slot only: 196 for "1-2", 208 for "3-4" and 220
            ' for "5-6".
            Assert.Equal(2, Define.IndataConfig(CInt(pair(1))))
        Next
    End Sub
End Class
