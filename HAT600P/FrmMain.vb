' Main window of a serial-link configuration tool: it picks a controller model, shows that model's
' page tree, opens and saves .hgm files, sets port, baud rate, parity, module address and
' language, and reports the link state. Menu and toolbar actions never touch the port. They raise
' ComCmd flags and set WorkNum, and TimerMain runs the controller's Main_Cycle through
' ComTimer_Handler. TmrAlarm repaints the status bar, and on the first good link it offers to read
' the configuration. State is shared through the Common and Define modules. While ComboBox1.Tag is
' True, a change of model name does not build a new controller.
Imports System.Drawing.Printing
Imports NorleNix.Common
Imports NorleNix.Define
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-declared controls wired with WithEvents, so the Handles clauses below can bind to
    ''' them; ComboBox1 holds the model name and Label2 mirrors it.
    ''' </summary>
    Friend WithEvents ModConnToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TXTConnToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBox2 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents 写入语言包ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Tick counter for the blinking model label. It counts 0 to 4, and the fifth tick toggles the
    ''' colour and resets it, so at a 500 ms interval the label changes colour every 2.5 s.
    ''' </summary>
    Dim ModNameflash As UInt16
    ''' <summary>
    ''' Keeps the port menu and the port box in step: exactly one menu item ends up checked.
    ''' </summary>
    Private Sub PortToolStripMenuItem_DropDownItemClicked(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles PortToolStripMenuItem.DropDownItemClicked
        Dim item As ToolStripMenuItem
        For Each item In PortToolStripMenuItem.DropDownItems
            item.Checked = False
        Next
        DirectCast(e.ClickedItem, ToolStripMenuItem).Checked = True               '将选中端口赋给PortToolStripComboBox.Text值

        ' Selecting the same name in the box raises its SelectedIndexChanged, which stores the
        ' port and marks the link as failed so it starts again.
        PortToolStripComboBox.SelectedItem = e.ClickedItem.Text
    End Sub
    Public Sub TmrMain_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerMain.Tick
        ' Any exception from the cycle is swallowed here so the timer keeps ticking;
        ' ComTimer_Handler's Finally has already released its busy flag by then.
        Try
            ComTimer_Handler()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Repaints the connection status every tick. While the link is up it also shows alarms,
    ''' enables read and write, and once offers to read the configuration.
    ''' </summary>
    Public Sub TmrWork_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrAlarm.Tick
        ' Stopped for the whole handler because MsgBox below pumps messages; a running timer would
        ' enter this handler again while the question is still open.
        TmrAlarm.Stop()
        ' A link or data error disables read and write, hides both alarm labels and blinks the
        ' link icon.
        If (ComData_Err Or Com_Err) Then    '通讯故障 204:通讯故障
            TmrAlarm.Interval = 500
            ModConnToolStripStatusLabel.BackColor = Color.Transparent
            TXTConnToolStripStatusLabel.Text = Common.Info(Parameter.info_Text.未连接)

            ' The icon's Tag records which image is showing, so the image flips on each tick and
            ' blinks at the 500 ms interval.
            If PicConnToolStripStatusLabel.Tag = 1 Then
                PicConnToolStripStatusLabel.Image = My.Resources.通讯连接
                PicConnToolStripStatusLabel.Tag = 0
            Else
                PicConnToolStripStatusLabel.Image = My.Resources.通讯故障
                PicConnToolStripStatusLabel.Tag = 1
            End If
            ReadToolStripButton.Enabled = False
            ReadToolStripMenuItem.Enabled = False
            WriteToolStripButton.Enabled = False
            WriteToolStripMenuItem.Enabled = False
            Warn1.Visible = False
            Warn2.Visible = False
        Else      '通讯正常
            TmrAlarm.Interval = 500

            TXTConnToolStripStatusLabel.Text = Common.Info(Parameter.info_Text.已连接) & "-"
            ' The status bar shows the model the device reports; ContrConfigName is the model
            ' being edited.
            ModConnToolStripStatusLabel.Text = ContrMonitorName
            ' The address box shows the address the link uses, unless the user is typing one.
            If Not ModAddrToolStripComboBox.Focused Then ModAddrToolStripComboBox.Text = ModAddr

            ' When the reported and edited models differ, the model label blinks yellow; when they
            ' match, it is reset to transparent.
            If (ContrMonitorName <> ContrConfigName) Then
                If ModNameflash >= 4 Then
                    ModNameflash = 0
                    If ModConnToolStripStatusLabel.BackColor = Color.Yellow Then
                        ModConnToolStripStatusLabel.BackColor = Color.Transparent
                    Else
                        ModConnToolStripStatusLabel.BackColor = Color.Yellow
                    End If
                Else
                    ModNameflash += 1
                End If
            Else
                ModConnToolStripStatusLabel.BackColor = Color.Transparent
            End If

            PicConnToolStripStatusLabel.Image = My.Resources.通讯正常
            ReadToolStripButton.Enabled = True
            ReadToolStripMenuItem.Enabled = True
            WriteToolStripButton.Enabled = True
            WriteToolStripMenuItem.Enabled = True

            ' The alarm texts come from the shared alarm flags and the info table, so they follow
            ' the current language.
            If (公共故障报警) Then
                Warn1.Text = Common.Info(Parameter.info_Text.严重故障)
                Warn1.Visible = True
            Else
                Warn1.Visible = False
            End If

            If (公共警告报警) Then
                Warn2.Text = Common.Info(Parameter.info_Text.一般告警)
                Warn2.Visible = True
            Else
                Warn2.Visible = False
            End If

            ' Runs only until FirstConnect is set, and it is set whether the user answers OK or
            ' Cancel, so the question is asked once.
            If (FirstConnect = False) Then
                If (MsgBox(Common.Info(Parameter.info_Text.通讯已连接是否读取配置), MsgBoxStyle.Information + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok) Then
                    If (ContrConfigName <> ContrMonitorName) Then
                        ' Tag True keeps ComboBox1_SelectedIndexChanged from building a second
                        ' controller while NewContr changes the name.
                        ComboBox1.Tag = True
                        Select Case ContrMonitorName
                            Case "HAT600PBI"
                                NewContr(Enum_ContrName.HAT600PBI, "HAT600PBI", False)
                            Case "HAT600PI"
                                NewContr(Enum_ContrName.HAT600PI, "HAT600PI", False)
                            Case "HAT600PB"
                                NewContr(Enum_ContrName.HAT600PB, "HAT600PB", False)
                            Case "HAT600P"
                                NewContr(Enum_ContrName.HAT600P, "HAT600P", False)
                            Case "HAT600PS"
                                NewContr(Enum_ContrName.HAT600PS, "HAT600PS", False)
                        End Select
                        ComboBox1.Tag = False
                    End If
                    ' Requests a configuration read in read mode (WorkNum 2), then makes the
                    ' edited model follow the reported one and rebuilds the tree.
                    ComCmd.RConfig = True
                    WorkNum = 2
                    _ChangeTreeview()
                End If
                ' Setting Label2 copies the name into ComboBox1 through Label2_TextChanged, so the
                ' Tag guard is needed here too.
                ComboBox1.Tag = True
                Label2.Text = NorleNix.Common.ContrConfigName
                ComboBox1.Tag = False
                FirstConnect = True
            End If
        End If
        TmrAlarm.Start()
    End Sub

    ''' <summary>
    ''' Reads the device's configuration. If the device reports another model, the editor first
    ''' switches to that model and rebuilds the tree.
    ''' </summary>
    Private Sub ReadToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadToolStripButton.Click
        If (ContrConfigName <> ContrMonitorName) Then
            ComboBox1.Tag = True
            Select Case ContrMonitorName
                ' The HAT660 names map to fixed enum members. The HAT600P names are parsed from
                ' the name itself, which must match an Enum_ContrName member exactly or Enum.Parse
                ' throws.
                Case "HAT660BI"
                    NewContr(Enum_ContrName.HAT660BI, "HAT660BI", False)
                Case "HAT660B"
                    NewContr(Enum_ContrName.HAT660B, "HAT660B", False)
                Case "HAT660S"
                    NewContr(Enum_ContrName.HAT660S, "HAT660S", False)
                Case "HAT600PBI", "HAT600PI", "HAT600PB", "HAT600P", "HAT600PS"
                    NewContr([Enum].Parse(GetType(Enum_ContrName), ContrMonitorName), ContrMonitorName, False)
                Case Else
                    ' Any other monitored name that differs from the configured one ends the
                    ' handler before a read is requested.
                    ComboBox1.Tag = False
                    Exit Sub
            End Select
            ComboBox1.Tag = False
            ' After the switch, ContrConfigName equals ContrMonitorName, and the device's
            ' character table is requested as well.
            _ChangeTreeview()
            ComCmd.ReadUcode = True
        End If
        ' The screen now holds device data rather than a file, so the file path box is cleared and
        ' hidden.
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        ComCmd.RConfig = True
        ComboBox1.Tag = True
        Label2.Text = NorleNix.Common.ContrConfigName
        ComboBox1.Tag = False
        ' WorkNum 2 is read mode, and 3 is write mode, set in WriteToolStripButton_Click.
        If (WorkNum <> 2) Then
            WorkNum = 2
        End If


    End Sub

    ''' <summary>
    ''' Mirrors the model label into the model box. Whether that builds a new controller depends on
    ''' ComboBox1.Tag at that moment.
    ''' </summary>
    Private Sub Label2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.TextChanged
        ComboBox1.Text = Label2.Text
    End Sub

    ''' <summary>
    ''' Unlike the toolbar button, the menu item only raises the read flag: no model switch, no tree
    ''' rebuild, and the path box is left alone.
    ''' </summary>
    Private Sub ReadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadToolStripMenuItem.Click
        ComCmd.RConfig = True
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Sets the shared cancel flag to 0.
        Define.CancelFlag = 0
    End Sub

    ''' <summary>
    ''' Writes the edited configuration to the device. It refuses when the edited model differs from
    ''' the reported one, and it always asks for confirmation first.
    ''' </summary>
    Private Sub WriteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WriteToolStripButton.Click, WriteToolStripMenuItem.Click
        If ContrConfigName <> ContrMonitorName Then
            MsgBox(Common.Info(Parameter.info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Common.Info(Parameter.info_Text.提示))
            Exit Sub
        End If
        ' With writePicFunc set, confirmation is the FrmWarning dialog. Outside the HAT600P
        ' family, operators with power 0 or 3 must also pass the inPw password dialog.
        If (Common.writePicFunc = True) Then
            Dim frm As Form = New FrmWarning
            If (frm.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
                If ((OperatePower = 0 Or OperatePower = 3) And ContrConfigName <> "HAT600PBI" And ContrConfigName <> "HAT600PI" And ContrConfigName <> "HAT600PB" And ContrConfigName <> "HAT600P" And ContrConfigName <> "HAT600PS") Then
                    inPw.TopMost = True
                    If inPw.ShowDialog(NorleNix.Common.Frm_MDI) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
                End If
                ' UI_Set_fr_From runs before WConfig is raised, so the write request is set only
                ' after that call returns.
                NorleNix.Common.ReadValueFlag = False
                NorleNix.Common.UI_Set_fr_From()
                NorleNix.Common.ComCmd.WConfig = True
                If (NorleNix.Common.WorkNum <> 3) Then
                    NorleNix.Common.WorkNum = 3
                End If
            End If
        Else
            ' Without writePicFunc, a plain OK/Cancel box is the only confirmation and no password
            ' is asked.
            If (MsgBox(Common.Info(Parameter.info_Text.确认将配置写入模块_非专业人员请勿操作), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(Parameter.info_Text.警告)) = MsgBoxResult.Ok) Then
                NorleNix.Common.ReadValueFlag = False
                NorleNix.Common.UI_Set_fr_From()
                NorleNix.Common.ComCmd.WConfig = True
                If (NorleNix.Common.WorkNum <> 3) Then
                    NorleNix.Common.WorkNum = 3
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Save to the current path. HAT600P-family models always go through Save As, and other models
    ''' fall back to it when SaveFile returns False.
    ''' </summary>
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        Dim flag As Boolean = False

        Select Case Define.InitValue(0)
            Case "HAT600PBI", "HAT600PI", "HAT600PB", "HAT600P", "HAT600PS"

            Case Else
                If (Define.CurrentContr.SaveFile(ToolStripTextBox4.Text)) Then
                    MsgBox(Common.Info(Parameter.info_Text.文件保存成功), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Common.Info(Parameter.info_Text.保存))
                    flag = True
                End If
        End Select
        ' flag is True only after a successful save to the existing path; in every other case the
        ' user is asked for a new path.
        If (flag) Then
            Exit Sub
        End If
        SaveAsToolStripMenuItem_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Asks for a .hgm path and saves through the current controller; the path box is shown only
    ''' for a file that was written.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim dlg As New SaveFileDialog()
        Dim fileName As String
        dlg.FileName = ""
        dlg.Filter = "Config Files (*.hgm)|*.hgm"
        ' The Catch covers exceptions from both the dialog and SaveFile and handles them like a
        ' failed save.
        Try
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                fileName = dlg.FileName
                ToolStripTextBox4.Text = fileName
                ToolStripLabel4.Visible = True
                ToolStripTextBox4.Visible = True
                ' Both families save through the current controller object. On failure the path
                ' is cleared and hidden, so the box never keeps a path that was not written.
                Select Case Define.InitValue(0)
                    Case "HAT600PBI", "HAT600PI", "HAT600PB", "HAT600P", "HAT600PS"
                        If Define.CurrentContr.SaveFile(ToolStripTextBox4.Text) = True Then
                            MsgBox(Common.Info(Parameter.info_Text.文件保存成功), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Common.Info(Parameter.info_Text.保存))
                        Else
                            ToolStripTextBox4.Text = ""
                            ToolStripLabel4.Visible = False
                            ToolStripTextBox4.Visible = False
                            MsgBox(Common.Info(Parameter.info_Text.文件保存失败), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Common.Info(Parameter.info_Text.警告))
                        End If
                    Case Else
                        If (Define.CurrentContr.SaveFile(ToolStripTextBox4.Text)) Then
                            MsgBox(Common.Info(Parameter.info_Text.文件保存成功), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Common.Info(Parameter.info_Text.保存))
                        Else
                            ToolStripTextBox4.Text = ""
                            ToolStripLabel4.Visible = False
                            ToolStripTextBox4.Visible = False
                            MsgBox(Common.Info(Parameter.info_Text.文件保存失败), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Common.Info(Parameter.info_Text.警告))
                        End If
                End Select

            End If

        Catch
            ToolStripTextBox4.Text = ""
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Visible = False
            MsgBox(Common.Info(Parameter.info_Text.文件保存失败), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Common.Info(Parameter.info_Text.警告))
        End Try


    End Sub

    ''' <summary>
    ''' Opens a .hgm configuration through the current controller; the open page takes its values.
    ''' A refused file leaves the path box empty and hidden.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        ' Only .hgm files are offered; the extension is checked again in lower case below.
        Dim dlg As New OpenFileDialog()
        dlg.Filter = "Config Files (*.hgm)|*.hgm"
        If dlg.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' AndAlso means LoadFile is never called for a file whose extension is not .hgm.
        If LCase(IO.Path.GetExtension(dlg.FileName)) = ".hgm" AndAlso Define.CurrentContr.LoadFile(dlg.FileName) Then
            ' ReadValueFlag False after a load, matching the read and write paths.
            Common.ReadValueFlag = False
            ToolStripTextBox4.Text = dlg.FileName
            ToolStripLabel4.Visible = True
            ToolStripTextBox4.Visible = True
        Else
            ToolStripTextBox4.Text = ""
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Visible = False
            MsgBox(Common.Info(Parameter.info_Text.文件打开失败), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Common.Info(Parameter.info_Text.警告))
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveToolStripButton_Click(Sender, e)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        Dim FilePath As String = ""

        ' The help file is always Help_CN.chm beside the executable, whatever the language.
        FilePath = Application.StartupPath & "\Help_CN.chm"
        Help.ShowHelp(Me, FilePath)
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        PrintConfig.d()
    End Sub


    ''' <summary>
    ''' Each language item sets the language, relabels the window and rebuilds the tree, then
    ''' selects the first root node. That selection raises AfterSelect, which opens its page.
    ''' </summary>
    Private Sub 英文EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 英文EnglishToolStripMenuItem.Click
        NorleNix.Common.Language = NorleNix.Common._Language.English
        ChangeLanguage()
        ' The rebuilt tree must have at least one root node, or Nodes(0) throws.
        TreeView1.Nodes(0).Expand()
        TreeView1.SelectedNode = TreeView1.Nodes(0)

        ' The three description strings are emptied on every language change.
        Define.Config_string.控制器描述1 = ""
        Define.Config_string.控制器描述2 = ""
        Define.Config_string.控制器描述3 = ""
    End Sub

    Private Sub 简体中文CHSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 简体中文CHSToolStripMenuItem.Click
        NorleNix.Common.Language = NorleNix.Common._Language.Chinese_s
        ChangeLanguage()
        TreeView1.Nodes(0).Expand()
        TreeView1.SelectedNode = TreeView1.Nodes(0)

        Define.Config_string.控制器描述1 = ""
        Define.Config_string.控制器描述2 = ""
        Define.Config_string.控制器描述3 = ""
    End Sub


    ''' <summary>
    ''' Relabels the window for Common.Language and rebuilds the tree in that language; any value
    ''' other than the two Chinese ones gets English.
    ''' </summary>
    Public Sub ChangeLanguage()
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese_s Then                              '简体中文
            '更新控件


            ToolStripComboBox2.Items.Clear()
            ' Parity items come from the language's table, but the shown text comes from
            ' GetDisplayStr, which gets all three tables and the stored parity value.
            ToolStripComboBox2.Items.AddRange(Parameter.Partial_C)
            ToolStripComboBox2.Text = Common.GetDisplayStr(Parameter.Partial_C, Parameter.Partial_TW, Parameter.Partial_E, NorleNix.Common._Parity)

            ToolStripComboBox1.Items.Clear()
            ToolStripComboBox1.Items.AddRange(Parameter.Bit_C)
            ' The baud box shows the rate with a suffix, for example 9600 gives "9600bps";
            ' ToolStripComboBox1_SelectedIndexChanged turns it back into 9600 with Val.
            ToolStripComboBox1.Text = NorleNix.Common._BaudRate & "bps"

            FileMenu.Text = "文件(&F)"
            NewToolStripMenuItem.Text = "新建配置(&N)"
            OpenToolStripMenuItem.Text = "打开配置(&O)"
            SaveToolStripMenuItem.Text = "保存配置(&S)"
            SaveAsToolStripMenuItem.Text = "配置另存为(&A)"
            打印PToolStripMenuItem.Text = "打印配置(&P)"
            ExitToolStripMenuItem.Text = "退出(&X)"
            ConnectMenu.Text = "连接(&E)"
            PortToolStripMenuItem.Text = "端口(&U)"
            ReadToolStripMenuItem.Text = "读取配置(&R)"
            WriteToolStripMenuItem.Text = "写入配置(&W)"
            写入语言包ToolStripMenuItem.Text = "写入语言包"
            HelpMenu.Text = "帮助(&H)"
            IndexToolStripMenuItem.Text = "目录"
            AboutToolStripMenuItem.Text = "关于(&A) ..."
            NewToolStripButton.ToolTipText = "新建配置"
            OpenToolStripButton.ToolTipText = "打开配置"
            SaveToolStripButton.ToolTipText = "保存配置"
            ReadToolStripButton.ToolTipText = "读取配置"
            WriteToolStripButton.ToolTipText = "写入配置"
            RefreshToolStripButton.Text = "刷新端口 "
            RefreshToolStripButton.ToolTipText = "刷新端口"
            ModAddrToolStripLabel.Text = "模块地址:"
            PortToolStripLabel.Text = "端口:"
            ToolStripLabel4.Text = "配置文件"
            StateToolStripStatusLabel.Text = "通讯状态"
            BtnCancel.Text = "取消"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Chinese_T Then

            ToolStripComboBox2.Items.Clear()
            ToolStripComboBox2.Items.AddRange(Parameter.Partial_TW)
            ToolStripComboBox2.Text = Common.GetDisplayStr(Parameter.Partial_C, Parameter.Partial_TW, Parameter.Partial_E, NorleNix.Common._Parity)

            ToolStripComboBox1.Items.Clear()
            ToolStripComboBox1.Items.AddRange(Parameter.Bit_C)
            ToolStripComboBox1.Text = NorleNix.Common._BaudRate & "bps"


            FileMenu.Text = "文件(&F)"
            NewToolStripMenuItem.Text = "新建配置(&N)"
            OpenToolStripMenuItem.Text = "打開配置(&O)"
            SaveToolStripMenuItem.Text = "保存配置(&S)"
            SaveAsToolStripMenuItem.Text = "配置另存爲(&A)"
            打印PToolStripMenuItem.Text = "打印配置(&P)"
            ExitToolStripMenuItem.Text = "退出(&X)"
            ConnectMenu.Text = "連接(&E)"
            PortToolStripMenuItem.Text = "端口(&U)"
            ReadToolStripMenuItem.Text = "讀取配置(&R)"
            WriteToolStripMenuItem.Text = "寫入配置(&W)"
            写入语言包ToolStripMenuItem.Text = "寫入語言包"
            HelpMenu.Text = "幫助(&H)"
            IndexToolStripMenuItem.Text = "目錄"
            AboutToolStripMenuItem.Text = "關于(&A) ..."
            NewToolStripButton.ToolTipText = "新建配置"
            OpenToolStripButton.ToolTipText = "打開配置"
            SaveToolStripButton.ToolTipText = "保存配置"
            ReadToolStripButton.ToolTipText = "讀取配置"
            WriteToolStripButton.ToolTipText = "寫入配置"
            RefreshToolStripButton.Text = "刷新端口 "
            RefreshToolStripButton.ToolTipText = "刷新端口"
            ModAddrToolStripLabel.Text = "模塊地址:"
            PortToolStripLabel.Text = "端口:"
            ToolStripLabel4.Text = "配置文件"
            StateToolStripStatusLabel.Text = "通訊狀態"
            BtnCancel.Text = "取消"

        Else    '英文
            ToolStripComboBox2.Items.Clear()
            ToolStripComboBox2.Items.AddRange(Parameter.Partial_E)
            ToolStripComboBox2.Text = Common.GetDisplayStr(Parameter.Partial_C, Parameter.Partial_TW, Parameter.Partial_E, NorleNix.Common._Parity)
            ToolStripComboBox1.Items.Clear()
            ToolStripComboBox1.Items.AddRange(Parameter.Bit_C)
            ToolStripComboBox1.Text = NorleNix.Common._BaudRate & "bps"
            FileMenu.Text = "&File"
            NewToolStripMenuItem.Text = "&New"
            OpenToolStripMenuItem.Text = "&Open"
            SaveToolStripMenuItem.Text = "&Save"
            SaveAsToolStripMenuItem.Text = "Save As(&A)"
            打印PToolStripMenuItem.Text = "&Print"
            ExitToolStripMenuItem.Text = "&Exit"
            ConnectMenu.Text = "&Connection"
            PortToolStripMenuItem.Text = "&COM"
            ReadToolStripMenuItem.Text = "&Read Config"
            WriteToolStripMenuItem.Text = "&Write Config"
            写入语言包ToolStripMenuItem.Text = "Language pack"
            HelpMenu.Text = "&Help"
            IndexToolStripMenuItem.Text = "&Content"
            AboutToolStripMenuItem.Text = "&About ..."
            NewToolStripButton.ToolTipText = "New"
            OpenToolStripButton.ToolTipText = "Open"
            SaveToolStripButton.ToolTipText = "Save"
            ReadToolStripButton.ToolTipText = "Read Config"
            WriteToolStripButton.ToolTipText = "Write Config"
            RefreshToolStripButton.Text = "Refurbish"
            RefreshToolStripButton.ToolTipText = "Refurbish COM"
            ModAddrToolStripLabel.Text = "Module Addr:"
            PortToolStripLabel.Text = "COM:"
            ToolStripLabel4.Text = "Config File:"
            StateToolStripStatusLabel.Text = "COM State "
            BtnCancel.Text = "Cancel"

        End If
        ' The tree is built last, after the labels, and needs Define.CurrentContr to be set
        ' already.
        LoadTree()
    End Sub

    ''' <summary>
    ''' Same steps as the other two language items, for traditional Chinese.
    ''' </summary>
    Private Sub 繁体中文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 繁体中文ToolStripMenuItem.Click
        NorleNix.Common.Language = NorleNix.Common._Language.Chinese_T
        ChangeLanguage()
        TreeView1.Nodes(0).Expand()
        TreeView1.SelectedNode = TreeView1.Nodes(0)

        Define.Config_string.控制器描述1 = ""
        Define.Config_string.控制器描述2 = ""
        Define.Config_string.控制器描述3 = ""
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Joins the framework to this window, starts from the default configuration and restores the
    ''' settings of the last run.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form and its label, progress bar and cancel button are handed to Common before
        ' anything else, so shared code can reach them.
        Common.Frm_MDI = Me
        Common.TopLable = Label1
        Common.LableModeName = Label2
        Common.ProgressBar = ToolStripProgressBar1
        Common.ExitButton = BtnCancel
        Common.ChangeTreeview = AddressOf _ChangeTreeview
        ' The info table is registered before ChangeLanguage and the timers run, since they all
        ' read texts through Common.Info.
        Common.RegisterInfo(GetType(Parameter.info_Text), Parameter.info_Text_C, Parameter.info_Text_TW, Parameter.info_Text_E)
        ' The default configuration is built once and cloned into the working copy, so later edits
        ' leave InitConfig unchanged.
        IndataConfig_Init()
        Define.IndataConfig = Define.InitConfig.Clone()

        ' InitValue keeps the saved model (0), language (1), port (2) and the two user and admin
        ' values (3 to 5); FrmMain_FormClosing writes most of them back.
        Common.Language = My.Settings.Language
        Common._BaudRate = My.Settings.BaudRate
        Common._Parity = My.Settings.Parity
        Common.ModAddr = My.Settings.ModAddr
        Define.InitValue(0) = My.Settings.ModName
        Define.InitValue(1) = My.Settings.Language
        Define.InitValue(2) = My.Settings.ComPort
        Define.InitValue(3) = My.Settings.User1
        Define.InitValue(4) = My.Settings.User2
        Define.InitValue(5) = My.Settings.Admin
        ModAddrToolStripComboBox.Text = Common.ModAddr
        ComboBox1.Tag = True
        ' The saved model name must be an Enum_ContrName member, or Enum.Parse throws during load.
        NewContr([Enum].Parse(GetType(Enum_ContrName), Define.InitValue(0)), Define.InitValue(0), True)
        Label2.Text = Common.ContrConfigName
        ComboBox1.Tag = False
        ' ChangeLanguage runs after NewContr because LoadTree needs the controller.
        ChangeLanguage()
        ' Filling the port lists re-selects the saved port, which also marks the link as failed so
        ' it starts on that port.
        RefreshToolStripButton.PerformClick()
        TmrAlarm.Start()
    End Sub

    ''' <summary>
    ''' Saves the link, model and user settings, then closes the serial port if it is open.
    ''' </summary>
    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Language = Common.Language
        My.Settings.BaudRate = Common._BaudRate
        My.Settings.Parity = Common._Parity
        My.Settings.ModAddr = Common.ModAddr
        My.Settings.ModName = Define.InitValue(0)
        My.Settings.ComPort = Define.InitValue(2)
        My.Settings.User1 = Define.InitValue(3)
        My.Settings.User2 = Define.InitValue(4)
        My.Settings.Admin = Define.InitValue(5)
        If Define.COM.IsOpen Then Define.COM.Close()
    End Sub

    ''' <summary>
    ''' The current controller builds the tree in the current language; the calibration node joins
    ''' it under 模块校准.
    ''' </summary>
    Private Sub LoadTree()
        ' LoadTree looks up the calibration node by its key "模块校准", so the controller's tree must
        ' contain that root node or calibration is Nothing and Add throws.
        Define.CurrentContr.LoadTree(TreeView1)
        Dim calibration As TreeNode = TreeView1.Nodes("模块校准")
        ' The key "数据校准" is the node Name that TreeView1_AfterSelect tests. The text is chosen by
        ' Language: value 0 gives the first text, 1 the second, 2 the third.
        calibration.Nodes.Add("数据校准", Choose(Common.Language + 1, "数据校准", "數據校準", "Data Adjust"))
        calibration.Expand()
    End Sub

    ''' <summary>
    ''' The configured model follows the monitored one, and the tree is built for it.
    ''' </summary>
    Private Sub _ChangeTreeview()
        ' Also handed to Common as the ChangeTreeview delegate, so shared code can switch the
        ' model too. The Tag guard keeps Label2's change from building a controller here.
        ComboBox1.Tag = True
        Common.ContrConfigName = Common.ContrMonitorName
        Define.InitValue(0) = Common.ContrConfigName
        Label2.Text = Common.ContrConfigName
        ComboBox1.Tag = False
        LoadTree()
    End Sub

    ''' <summary>
    ''' A node opens its page. The calibration of the HAT600P family is this program's own page.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' Any other node, including the calibration node of other models, goes to the controller's
        ' own TreeViewEvents.
        If e.Node.Name = "数据校准" And Common.ContrConfigName.StartsWith("HAT600P") Then
            ' Only one page is open at a time: the previous page in Common.fr is closed before the
            ' new one is made.
            If Common.fr IsNot Nothing Then Common.fr.Close()
            Common.TopLable.Text = e.Node.Text
            ' The page is a maximized MDI child without a control box, so it is closed only
            ' through this code.
            Common.fr = New frmAdjust With {.Text = e.Node.Text, .AutoScroll = True, .MdiParent = Me, .ControlBox = False, .WindowState = FormWindowState.Maximized}
            Common.fr.Show()
        Else
            Define.CurrentContr.TreeViewEvents(e)
        End If
    End Sub

    ''' <summary>
    ''' A model chosen by the user builds a new controller with defaults and rebuilds the tree.
    ''' Changes made by code set Tag True first and are ignored here.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Tag = True Then Exit Sub
        NewContr([Enum].Parse(GetType(Enum_ContrName), ComboBox1.Text), ComboBox1.Text, True)
        Label2.Text = Common.ContrConfigName
        LoadTree()
    End Sub

    ''' <summary>
    ''' A new configuration of the chosen model, with the defaults.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click, NewToolStripButton.ButtonClick
        ' A new configuration belongs to no file, so the path box is cleared and hidden.
        ToolStripTextBox4.Text = ""
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ' The tree first: the page it closes still writes into the old configuration.
        NewContr([Enum].Parse(GetType(Enum_ContrName), Common.ContrConfigName), Common.ContrConfigName, True)
        LoadTree()
        ' After the tree, the defaults are rebuilt and cloned, and the text fields reset.
        ' FromRefresh then runs with ReadValueFlag True.
        IndataConfig_Init()
        Define.IndataConfig = Define.InitConfig.Clone()
        Define.Config_string = New Define._Config_string
        Common.ReadValueFlag = True
        Common.FromRefresh()
    End Sub

    ''' <summary>
    ''' Lists the serial ports in the port menu and the port box, and picks the chosen one again.
    ''' </summary>
    Private Sub RefreshToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripButton.Click
        ' The saved port is read before the lists are cleared, because clearing the box can change
        ' its selection and overwrite InitValue(2).
        Dim chosen As String = Define.InitValue(2)
        PortToolStripMenuItem.DropDownItems.Clear()
        PortToolStripComboBox.Items.Clear()
        For Each port As String In IO.Ports.SerialPort.GetPortNames()
            PortToolStripMenuItem.DropDownItems.Add(New ToolStripMenuItem(port))
            PortToolStripComboBox.Items.Add(port)
        Next
        ' If the saved port is no longer present, nothing ends up selected.
        PortToolStripComboBox.SelectedItem = chosen
    End Sub

    ''' <summary>The link starts again on the chosen port.</summary>
    Private Sub PortToolStripComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortToolStripComboBox.SelectedIndexChanged
        ' Stores the port for the next connection and for the settings saved on close.
        Define.InitValue(2) = PortToolStripComboBox.Text
        ' Marking the link as failed shows it as disconnected until the cycle connects again.
        Common.Com_Err = True
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' Val reads the leading number, so "19200bps" gives 19200.
        Common._BaudRate = Val(ToolStripComboBox1.Text)
    End Sub

    Private Sub ToolStripComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        ' Parity is stored as the item's index, so the three parity tables must list their entries
        ' in the same order.
        Common._Parity = ToolStripComboBox2.SelectedIndex
    End Sub

    ''' <summary>The station address the link talks to (1 to 254).</summary>
    Private Sub ModAddrToolStripComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModAddrToolStripComboBox.SelectedIndexChanged, ModAddrToolStripComboBox.TextChanged
        ' Val reads the leading digits, so "12a" gives 12. Values outside 1 to 254, such as 0 or
        ' 255, leave the previous address in place.
        Dim address As Integer = Val(ModAddrToolStripComboBox.Text)
        If address >= 1 And address <= 254 Then Common.ModAddr = address
    End Sub

    ''' <summary>
    ''' Asks the cycle to write the language pack: the output functions in English and in the current
    ''' language. Characters the device's table lacks join it, and the table is written first.
    ''' </summary>
    Private Sub 写入语言包ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 写入语言包ToolStripMenuItem.Click
        ' Without the device's character table nothing can be encoded, so the table is requested
        ' first and the user has to choose this item again.
        If Mod_RWWord.ZK.StrWord = "" Then
            ComCmd.ReadUcode = True
            Exit Sub
        End If
        ' Language value 2 adds an empty array, so English output names are sent alone; for the
        ' Chinese values, the matching table follows the English one.
        Mod_RWWord.LangString = Parameter.Output_E.Concat(Choose(Common.Language + 1, Parameter.Output_C, Parameter.Output_TW, New String() {})).ToArray()
        ' Reset before encoding, so after the loop the flag shows only whether this pass added
        ' characters to the table.
        Mod_RWWord.ZK.WriteNewChinese = False
        For Each text As String In Mod_RWWord.LangString
            Mod_RWWord.EncodeString(text, 32)
        Next
        ' Clearing flash is requested only when new characters were added; the strings are then
        ' requested in the same call.
        ComCmd.WriteClearFlash = Mod_RWWord.ZK.WriteNewChinese
        ComCmd.WriteLangString = True
    End Sub

    ''' <summary>
    ''' Set while Main_Cycle runs, so a tick that arrives while a message box from the cycle is open
    ''' does not start a second cycle.
    ''' </summary>
    Private CycleBusy As Boolean

    ''' <summary>
    ''' One step of the controller's cycle. A step still running, or its message box, is not entered again.
    ''' </summary>
    Public Sub ComTimer_Handler()
        ' No controller yet, or a cycle already running, means this tick does nothing.
        If CycleBusy Or Define.CurrentContr Is Nothing Then Exit Sub
        CycleBusy = True
        Try
            Define.CurrentContr.Main_Cycle()
        Finally
            CycleBusy = False
        End Try
    End Sub
End Class
