' Builds the HAT660 controller's part of the host application: it fills the host's navigation
' tree, opens the page form chosen there, saves and loads the controller configuration as an XML
' file, and runs the periodic work cycle. The tree's node keys are fixed simplified-Chinese
' strings shared by LoadTree and TreeViewEvents, so the visible text can change with the language
' while the dispatch stays the same. SaveFile writes the nine BigConfig blocks and three
' description strings, and LoadFile reads them back into the same objects by block name and by
' child position. Both file methods toggle the open page form in Common.fr after setting
' Common.ReadValueFlag, so a form is expected to be open.
Imports System.Xml
Imports NorleNix
Imports NorleNix.Common
Public Class HAT660
    Inherits NorleNix.Common
    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        ' When ifSetContrName is False the configuration name keeps its earlier value, while the
        ' monitor name below is set in every case; LoadTree reads ContrConfigName to decide which
        ' model-specific nodes appear.
        If ifSetContrName Then
            Common.ContrConfigName = _Name
        End If
        Common.ContrMonitorName = _Name
        Call Initvalue_660.SetInitvalue()
        Call Mod_SensorPoint.Initial_CurvePoint()
        ' Each of the six working input and output fields (C, TW, E) takes the value of its _Sync
        ' counterpart, so a new instance starts from the _Sync settings.
        ParaSet_660.Input_C = ParaSet_660.Input_Sync_C
        ParaSet_660.Input_TW = ParaSet_660.Input_Sync_TW
        ParaSet_660.Input_E = ParaSet_660.Input_Sync_E
        ParaSet_660.Output_C = ParaSet_660.Output_Sync_C
        ParaSet_660.Output_TW = ParaSet_660.Output_Sync_TW
        ParaSet_660.Output_E = ParaSet_660.Output_Sync_E
        ' The cycle's events go to the host's tree and to the data-analysis page, once.
        RemoveHandler WorkMain_660.Ev_ChangeTreeview, Common.ChangeTreeview
        AddHandler WorkMain_660.Ev_ChangeTreeview, Common.ChangeTreeview
        RemoveHandler WorkMain_660.ReadMoreOverEvent_Small, AddressOf Frm_DataAnalysis.ReadMoreOverEvent_Small
        AddHandler WorkMain_660.ReadMoreOverEvent_Small, AddressOf Frm_DataAnalysis.ReadMoreOverEvent_Small
    End Sub

    '&&&&&&&&&&&&&&&&&&&&&&&&&& TreeView 文件&&&&&&&&&&&&&&&&&&&
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        ' TreeNodeCol points at whichever child collection is being filled; it is reset to Nothing
        ' between groups and reassigned by looking nodes up by key.
        Dim TreeNodeCol As System.Windows.Forms.TreeNodeCollection
        ' Clearing first matters because nodes are looked up by key and Nodes(key) returns the
        ' first match, so reloading without clearing would add a second set and put the children
        ' under the old nodes.
        TV.Nodes.Clear()
        ' The three branches add the same keys in the same order and differ only in the displayed
        ' text; a key changed here must also be changed in TreeViewEvents, which dispatches on
        ' Name. Any language value other than the two Chinese ones gets the English texts.
        Select Case Common.Language
            Case Common._Language.Chinese_s
                TV.Nodes.Add("模块配置", "模块配置")
                TreeNodeCol = TV.Nodes("模块配置").Nodes
                TreeNodeCol.Add("交流设置", "交流设置")
                TreeNodeCol.Add("开关设置", "开关设置")
                TreeNodeCol.Add("输入口", "输入口")
                TreeNodeCol.Add("输出口", "输出口")
                TreeNodeCol.Add("模块设置", "模块设置")
                TreeNodeCol.Add("发电机设置", "发电机设置")
                TreeNodeCol.Add("定时开停机设置", "定时开停机设置")
                TreeNodeCol.Add("负载设置", "负载设置")
                ' The network node is shown only when the configuration name is HAT660S or
                ' HAT660BI; any other name, including plain HAT660, leaves it out.
                If Common.ContrConfigName = "HAT660S" Or Common.ContrConfigName = "HAT660BI" Then
                    TreeNodeCol.Add("网络设置", "网络设置")
                End If
                TreeNodeCol = Nothing
                TreeNodeCol = TV.Nodes("模块配置").Nodes("交流设置").Nodes
                TreeNodeCol.Add("选项", "选项")
                TreeNodeCol.Add("延时", "延时")
                TreeNodeCol.Add("电压", "电压")
                TreeNodeCol.Add("频率", "频率")
                TreeNodeCol = Nothing
                ' The switch node itself is added for every model, but its two children only for
                ' HAT660S; the child's key is 开关 while its text repeats the parent's, and
                ' TreeViewEvents maps both keys to Frm_ATS.
                If Common.ContrConfigName = "HAT660S" Then
                    TreeNodeCol = TV.Nodes("模块配置").Nodes("开关设置").Nodes
                    TreeNodeCol.Add("开关", "开关设置")
                    TreeNodeCol.Add("同步", "同步设置")
                    TreeNodeCol = Nothing
                End If
                TreeNodeCol = TV.Nodes("模块配置").Nodes("输出口").Nodes
                TreeNodeCol.Add("输出口设置", "输出口设置")
                ' TreeViewEvents opens a single form type for all four combined-output nodes and
                ' tells them apart through the form's Tag.
                TreeNodeCol.Add("自定义组合输出1-2", "自定义组合输出1-2")
                TreeNodeCol.Add("自定义组合输出3-4", "自定义组合输出3-4")
                TreeNodeCol.Add("自定义组合输出5-6", "自定义组合输出5-6")
                TreeNodeCol.Add("自定义组合输出7", "自定义组合输出7")
                TreeNodeCol = Nothing
                TV.Nodes.Add("模块监控", "模块监控")
                TreeNodeCol = TV.Nodes("模块监控").Nodes
                TreeNodeCol.Add("实时监控", "实时监控")
                TreeNodeCol.Add("电力监控1", "电力监控1")
                TreeNodeCol.Add("电力监控2", "电力监控2")
                TreeNodeCol.Add("历史记录", "历史记录")
                TreeNodeCol.Add("数据分析", "数据分析")
                TreeNodeCol = Nothing
                TV.Nodes.Add("模块校准", "模块校准")
                TreeNodeCol = TV.Nodes("模块校准").Nodes
                TreeNodeCol.Add("日期/时间及累计数据", "日期/时间及累计数据")
                TreeNodeCol.Add("通讯设置", "通讯设置")
                TreeNodeCol = Nothing
            Case Common._Language.Chinese_T
                TV.Nodes.Add("模块配置", "模塊配置")
                TreeNodeCol = TV.Nodes("模块配置").Nodes
                TreeNodeCol.Add("交流设置", "交流設置")
                TreeNodeCol.Add("开关设置", "開關設置")
                TreeNodeCol.Add("输入口", "輸入口")
                TreeNodeCol.Add("输出口", "輸出口")
                TreeNodeCol.Add("模块设置", "模塊設置")
                TreeNodeCol.Add("发电机设置", "發電機設置")
                TreeNodeCol.Add("定时开停机设置", "定時開停機設置")
                TreeNodeCol.Add("负载设置", "負載設置")
                If Common.ContrConfigName = "HAT660S" Or Common.ContrConfigName = "HAT660BI" Then
                    TreeNodeCol.Add("网络设置", "網絡設置")
                End If
                TreeNodeCol = Nothing
                TreeNodeCol = TV.Nodes("模块配置").Nodes("交流设置").Nodes
                TreeNodeCol.Add("选项", "選項")
                TreeNodeCol.Add("延时", "延時")
                TreeNodeCol.Add("电压", "電壓")
                TreeNodeCol.Add("频率", "頻率")
                TreeNodeCol = Nothing
                If Common.ContrConfigName = "HAT660S" Then
                    TreeNodeCol = TV.Nodes("模块配置").Nodes("开关设置").Nodes
                    TreeNodeCol.Add("开关", "開關設置")
                    TreeNodeCol.Add("同步", "同步設置")
                    TreeNodeCol = Nothing
                End If
                TreeNodeCol = TV.Nodes("模块配置").Nodes("输出口").Nodes
                TreeNodeCol.Add("输出口设置", "輸出口設置")
                TreeNodeCol.Add("自定义组合输出1-2", "自定義組合輸出1-2")
                TreeNodeCol.Add("自定义组合输出3-4", "自定義組合輸出3-4")
                TreeNodeCol.Add("自定义组合输出5-6", "自定義組合輸出5-6")
                TreeNodeCol.Add("自定义组合输出7", "自定義組合輸出7")
                TreeNodeCol = Nothing
                TV.Nodes.Add("模块监控", "模塊監控")
                TreeNodeCol = TV.Nodes("模块监控").Nodes
                TreeNodeCol.Add("实时监控", "實時監控")
                TreeNodeCol.Add("电力监控1", "電力監控1")
                TreeNodeCol.Add("电力监控2", "電力監控2")
                TreeNodeCol.Add("历史记录", "歷史記錄")
                TreeNodeCol.Add("数据分析", "數據分析")
                TreeNodeCol = Nothing
                TV.Nodes.Add("模块校准", "模塊校準")
                TreeNodeCol = TV.Nodes("模块校准").Nodes
                TreeNodeCol.Add("日期/时间及累计数据", "日期/時間及累計數據")
                TreeNodeCol.Add("通讯设置", "通訊設置")
                TreeNodeCol = Nothing
            Case Else
                TV.Nodes.Add("模块配置", "Module")
                TreeNodeCol = TV.Nodes("模块配置").Nodes
                TreeNodeCol.Add("交流设置", "AC Config")
                TreeNodeCol.Add("开关设置", "Switch")
                TreeNodeCol.Add("输入口", "Digital Inputs")
                TreeNodeCol.Add("输出口", "Relay Outputs")
                TreeNodeCol.Add("模块设置", "Module Settings")
                TreeNodeCol.Add("发电机设置", "Generator")
                TreeNodeCol.Add("定时开停机设置", "Scheduled")
                TreeNodeCol.Add("负载设置", "Load")
                If Common.ContrConfigName = "HAT660S" Or Common.ContrConfigName = "HAT660BI" Then
                    TreeNodeCol.Add("网络设置", "Network Settings")
                End If
                TreeNodeCol = Nothing
                TreeNodeCol = TV.Nodes("模块配置").Nodes("交流设置").Nodes
                TreeNodeCol.Add("选项", "Options")
                TreeNodeCol.Add("延时", "Delay")
                TreeNodeCol.Add("电压", "Voltage")
                TreeNodeCol.Add("频率", "Frequency")
                TreeNodeCol = Nothing
                If Common.ContrConfigName = "HAT660S" Then
                    TreeNodeCol = TV.Nodes("模块配置").Nodes("开关设置").Nodes
                    TreeNodeCol.Add("开关", "Switch")
                    TreeNodeCol.Add("同步", "Sync")
                    TreeNodeCol = Nothing
                End If
                TreeNodeCol = TV.Nodes("模块配置").Nodes("输出口").Nodes
                TreeNodeCol.Add("输出口设置", "Relay Outputs")
                TreeNodeCol.Add("自定义组合输出1-2", "Combined Output 1-2")
                TreeNodeCol.Add("自定义组合输出3-4", "Combined Output 3-4")
                TreeNodeCol.Add("自定义组合输出5-6", "Combined Output 5-6")
                TreeNodeCol.Add("自定义组合输出7", "Combined Output 7")
                TreeNodeCol = Nothing
                TV.Nodes.Add("模块监控", "Module Monitoring")
                TreeNodeCol = TV.Nodes("模块监控").Nodes
                TreeNodeCol.Add("实时监控", "Monitoring")
                TreeNodeCol.Add("电力监控1", "Electricity Display 1")
                TreeNodeCol.Add("电力监控2", "Electricity Display 2")
                TreeNodeCol.Add("历史记录", "Event Log")
                TreeNodeCol.Add("数据分析", "Data Analysis")
                TreeNodeCol = Nothing
                TV.Nodes.Add("模块校准", "Module Calibrate")
                TreeNodeCol = TV.Nodes("模块校准").Nodes
                TreeNodeCol.Add("日期/时间及累计数据", "Data/Time and Accumulation")
                TreeNodeCol.Add("通讯设置", "Communication")
                TreeNodeCol = Nothing
        End Select

        ' After expanding, the first root, 模块配置, is selected; TreeViewEvents maps that key to
        ' Frm_Module, the same form as 模块设置.
        TV.ExpandAll()
        TV.SelectedNode = TV.Nodes(0)
    End Sub
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)

        ' Only one page form exists at a time: the previous one in the shared Common.fr is closed
        ' and released before a new one is created, and fr below refers to that same inherited
        ' field.
        If Not (Common.fr Is Nothing) Then
            Common.fr.Close()
            Common.fr = Nothing
        End If
        ' The header label takes the node's display text before dispatch, so it changes even when
        ' the name matches no case and no form opens.
        Common.TopLable.Text = e.Node.Text

        ' Parent nodes open the same form as one of their children: for example 交流设置 and 选项 both
        ' give Frm_GenAC_Option, and 输出口 and 输出口设置 both give Frm_Output.
        Select Case e.Node.Name
            Case "模块配置", "模块设置"
                fr = New Frm_Module
            Case "交流设置", "选项"
                fr = New Frm_GenAC_Option
            Case "延时"
                fr = New Frm_Delay
            Case "电压"
                fr = New Frm_ACVolt
            Case "频率"
                fr = New Frm_GenAC_Frequency
            Case "开关设置", "开关"
                fr = New Frm_ATS
            Case "同步"
                fr = New Frm_Sync
            Case "输入口"
                fr = New Frm_Input
            Case "发电机设置"
                fr = New Frm_Gen
            Case "定时开停机设置"
                fr = New Frm_StartStop
            Case "负载设置"
                fr = New Frm_Load
            Case "输出口", "输出口设置"
                fr = New Frm_Output
            ' The four combined-output entries share Frm_Out_Relay_Com and differ only in the Tag
            ' string set on the new form: "1-2", "3-4", "5-6" or "7".
            Case "自定义组合输出1-2"
                fr = New Frm_Out_Relay_Com
                fr.Tag = "1-2"
            Case "自定义组合输出3-4"
                fr = New Frm_Out_Relay_Com
                fr.Tag = "3-4"
            Case "自定义组合输出5-6"
                fr = New Frm_Out_Relay_Com
                fr.Tag = "5-6"
            Case "自定义组合输出7"
                fr = New Frm_Out_Relay_Com
                fr.Tag = "7"
            Case "网络设置"
                fr = New Frm_Network
            Case "模块监控", "实时监控"
                fr = New frmWatch
            Case "电力监控1"
                fr = New Frm_Power
            Case "电力监控2"
                fr = New Frm_Power_2
            Case "历史记录"
                fr = New Frm_Event
            Case "数据分析"
                fr = New Frm_DataAnalysis
            Case "模块校准", "日期/时间及累计数据"
                fr = New Frm_DateTime_1
            Case "通讯设置"
                fr = New Frm_Communication
            Case "数据校准"
                fr = New frmAdjust
        End Select
        ' A name with no case leaves fr as Nothing after the close above, so no form is shown.
        If fr Is Nothing Then Return
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        ' The page is hosted as an MDI child of Frm_MDI, titled with the node text, given scroll
        ' bars when its content overflows, and shown without minimise, maximise or close buttons.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        ' Maximized after Show: under Mono a child shown maximized raises VisibleChanged twice.
        fr.Show()
        fr.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Returns False without writing when the name is rejected; True is set only after all elements
    ''' are written and flushed, and exceptions from the writer are not caught here.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim setting As System.Xml.XmlWriterSettings
        SaveFile = False
        ' The name must end in .hgm in any letter case: Mid takes four characters starting at
        ' Len-3, so for "a.HGM" (length 5) it reads from position 2 and LCase gives ".hgm"; a name
        ' shorter than five characters is refused.
        If Len(FileName) < 5 Then
            Exit Function
        Else
            If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Exit Function
        End If
        ' ReadValueFlag is False here and True in LoadFile, and frToggling is True only while the
        ' open form's Enabled is switched off and on, so reactions to that toggle can tell a save
        ' from a load; no check guards fr, so a page form must be open.
        Common.ReadValueFlag = False
        Common.frToggling = True
        fr.Enabled = False
        fr.Enabled = True
        Common.frToggling = False
        Dim intIndex As Integer = 0
        setting = New System.Xml.XmlWriterSettings
        setting.Indent = True
        ' Layout written: Controller holds Info (Version, ConName, and IFWriteContrPassword as "1"
        ' or "0") and Config; Config holds one element per BigConfig, named by its Name, followed
        ' by Strs with Description1 to Description3.
        Using ConfigXml = XmlWriter.Create(FileName, setting)
            ConfigXml.WriteStartElement("Controller")
            '基本信息
            ConfigXml.WriteStartElement("Info")
            ConfigXml.WriteElementString("Version", Application.ProductVersion)
            ConfigXml.WriteElementString("ConName", Common.ContrConfigName)
            ConfigXml.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0).ToString)
            ConfigXml.WriteEndElement()
            ConfigXml.WriteStartElement("Config")
            ' Children are numbered from N0001 in list order, with the number in a Value
            ' attribute; the "0000" format pads to four digits, so the 12th entry is N0012.
            ' LoadFile ignores these names and assigns by position, so list order must be the same
            ' when saving and loading.
            ConfigXml.WriteStartElement(BigConfig_2000.Name)
            intIndex = 0
            For Each Config As Config In BigConfig_2000.ConfigList
                intIndex += 1
                ConfigXml.WriteStartElement("N" & Format(intIndex, "0000"))
                ConfigXml.WriteAttributeString("Value", Config.IndataValue)
                ConfigXml.WriteEndElement()
            Next
            ConfigXml.WriteEndElement()

            ' The same pattern repeats for each following block; intIndex restarts at 0 so every
            ' block's numbering begins at N0001.
            ConfigXml.WriteStartElement(BigConfig_2200.Name)
            intIndex = 0
            For Each Config As Config In BigConfig_2200.ConfigList
                intIndex += 1
                ConfigXml.WriteStartElement("N" & Format(intIndex, "0000"))
                ConfigXml.WriteAttributeString("Value", Config.IndataValue)
                ConfigXml.WriteEndElement()
            Next
            ConfigXml.WriteEndElement()

            ConfigXml.WriteStartElement(BigConfig_2400.Name)
            intIndex = 0
            For Each Config As Config In BigConfig_2400.ConfigList
                intIndex += 1
                ConfigXml.WriteStartElement("N" & Format(intIndex, "0000"))
                ConfigXml.WriteAttributeString("Value", Config.IndataValue)
                ConfigXml.WriteEndElement()
            Next
            ConfigXml.WriteEndElement()

            ConfigXml.WriteStartElement(BigConfig_2600.Name)
            intIndex = 0
            For Each Config As Config In BigConfig_2600.ConfigList
                intIndex += 1
                ConfigXml.WriteStartElement("N" & Format(intIndex, "0000"))
                ConfigXml.WriteAttributeString("Value", Config.IndataValue)
                ConfigXml.WriteEndElement()
            Next
            ConfigXml.WriteEndElement()

            ConfigXml.WriteStartElement(BigConfig_2800.Name)
            intIndex = 0
            For Each Config As Config In BigConfig_2800.ConfigList
                intIndex += 1
                ConfigXml.WriteStartElement("N" & Format(intIndex, "0000"))
                ConfigXml.WriteAttributeString("Value", Config.IndataValue)
                ConfigXml.WriteEndElement()
            Next
            ConfigXml.WriteEndElement()

            ConfigXml.WriteStartElement(BigConfig_3000.Name)
            intIndex = 0
            For Each Config As Config In BigConfig_3000.ConfigList
                intIndex += 1
                ConfigXml.WriteStartElement("N" & Format(intIndex, "0000"))
                ConfigXml.WriteAttributeString("Value", Config.IndataValue)
                ConfigXml.WriteEndElement()
            Next
            ConfigXml.WriteEndElement()

            ConfigXml.WriteStartElement(BigConfig_3200.Name)
            intIndex = 0
            For Each Config As Config In BigConfig_3200.ConfigList
                intIndex += 1
                ConfigXml.WriteStartElement("N" & Format(intIndex, "0000"))
                ConfigXml.WriteAttributeString("Value", Config.IndataValue)
                ConfigXml.WriteEndElement()
            Next
            ConfigXml.WriteEndElement()

            ConfigXml.WriteStartElement(BigConfig_3400.Name)
            intIndex = 0
            For Each Config As Config In BigConfig_3400.ConfigList
                intIndex += 1
                ConfigXml.WriteStartElement("N" & Format(intIndex, "0000"))
                ConfigXml.WriteAttributeString("Value", Config.IndataValue)
                ConfigXml.WriteEndElement()
            Next
            ConfigXml.WriteEndElement()

            ConfigXml.WriteStartElement(BigConfig_3600.Name)
            intIndex = 0
            For Each Config As Config In BigConfig_3600.ConfigList
                intIndex += 1
                ConfigXml.WriteStartElement("N" & Format(intIndex, "0000"))
                ConfigXml.WriteAttributeString("Value", Config.IndataValue)
                ConfigXml.WriteEndElement()
            Next
            ConfigXml.WriteEndElement()

            ' Strs sits inside Config after the nine blocks; LoadFile finds the descriptions by
            ' element name anywhere in the document, so their position is not relied on.
            ConfigXml.WriteStartElement("Strs")
            ConfigXml.WriteStartElement("Description1")
            ConfigXml.WriteAttributeString("Value", Config_string.控制器描述1)
            ConfigXml.WriteEndElement()
            ConfigXml.WriteStartElement("Description2")
            ConfigXml.WriteAttributeString("Value", Config_string.控制器描述2)
            ConfigXml.WriteEndElement()
            ConfigXml.WriteStartElement("Description3")
            ConfigXml.WriteAttributeString("Value", Config_string.控制器描述3)
            ConfigXml.WriteEndElement()
            ConfigXml.WriteEndElement()
            ' Controller is not closed explicitly; the writer closes any element still open when
            ' it is disposed at End Using.
            ConfigXml.WriteEndElement() 'End  config

            ConfigXml.Flush()
            SaveFile = True
        End Using

    End Function
    ''' <summary>
    ''' Returns False on any exception, which can leave the configuration partly loaded, because
    ''' each BigConfig is updated in place as it is read.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmlDoc As New XmlDocument
        Dim node As XmlNode
        LoadFile = False
        Try
            ' With no resolver, external DTDs or entities referenced by the file are not fetched
            ' while loading.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(FileName)
            ' A file without an IFWriteContrPassword element leaves node as Nothing, so the next
            ' line throws into the Catch before anything is changed and False is returned. Only
            ' text that Val reads as 1 turns the flag on; Version and ConName from Info are not
            ' read back.
            node = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            IFWriteContrPassword = (Val(node.InnerText) = 1)

            ' Each block is found by its Name; a block missing from the file is skipped and keeps
            ' its current values.
            LoadBigConfig(BigConfig_2000, xmlDoc)
            LoadBigConfig(BigConfig_2200, xmlDoc)
            LoadBigConfig(BigConfig_2400, xmlDoc)
            LoadBigConfig(BigConfig_2600, xmlDoc)
            LoadBigConfig(BigConfig_2800, xmlDoc)
            LoadBigConfig(BigConfig_3000, xmlDoc)
            LoadBigConfig(BigConfig_3200, xmlDoc)
            LoadBigConfig(BigConfig_3400, xmlDoc)
            LoadBigConfig(BigConfig_3600, xmlDoc)

            ' The descriptions have their own Try: if one is missing, those already read stay set,
            ' the rest keep their old values, and loading still succeeds.
            Try
                Config_string.控制器描述1 = xmlDoc.SelectSingleNode("//Description1").Attributes("Value").Value
                Config_string.控制器描述2 = xmlDoc.SelectSingleNode("//Description2").Attributes("Value").Value
                Config_string.控制器描述3 = xmlDoc.SelectSingleNode("//Description3").Attributes("Value").Value
            Catch ex As Exception
            End Try

            ' The form toggle runs only after every value is in place; if no form is open,
            ' fr.Enabled throws and the Catch returns False even though all values were already
            ' loaded.
            Common.ReadValueFlag = True
            Common.frToggling = True
            fr.Enabled = False
            fr.Enabled = True
            Common.frToggling = False
            LoadFile = True

        Catch ex As Exception
            LoadFile = False
        Finally
            xmlDoc = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Assigns the children's Value attributes by position: the first child goes to ConfigList(0),
    ''' the second to ConfigList(1) and so on, whatever the children are named. Val reads leading
    ''' digits, so "12abc" gives 12 and a non-numeric value gives 0. Fewer children than entries
    ''' leaves the tail unchanged; more children, or a child without a Value attribute, throws, and
    ''' the exception reaches LoadFile's Catch.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim ntemp As Integer = 0
        ' "//" & Name returns the first element with that name anywhere in the document, not only
        ' under Config.
        Dim node As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If node Is Nothing Then Exit Sub
        For Each n As XmlNode In node.ChildNodes
            BigCon.ConfigList(ntemp).IndataValue = Val(n.Attributes("Value").Value)
            ntemp += 1
        Next
    End Sub


    ''' <summary>
    ''' Runs the base class's cycle before WorkMain_660.Main_BigCycle on each call; WorkMain_660's
    ''' events are wired to the tree and to the data-analysis page in the constructor.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        Call MyBase.Main_Cycle()
        Call WorkMain_660.Main_BigCycle()
    End Sub
    ''' <summary>
    ''' The body sets no result, so the function returns the Boolean default, False, for any input.
    ''' </summary>
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
    End Function
End Class
