' Binds one settings form to shared slots of Define.IndataConfig, copying slot values into combo
' boxes, check boxes, EditConfig controls and numeric spinners and copying them back again. Load
' first sets captions for the active Common.Language, then fills the combo lists, then reads,
' because a SelectedIndex can only be set once its items exist. Whether the form reads or writes
' when it is re-enabled or shown depends on Common.ReadValueFlag. Closing the form always writes
' back. The combo handlers enable or hide dependent controls.
Imports NorleNix

Public Class Frm_ATS
    Private Sub Frm_ATS_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Acts only when Common.frToggled() returns True. The flag then decides whether shared
        ' data refreshes the controls or the controls are saved back.
        If Not Common.frToggled() Then Exit Sub
        If Common.ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_ATS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always saves, so edits made since the last enable or show change are not lost.
        WriteValue()
    End Sub

    Private Sub Frm_ATS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        ' Forces these two editors visible on every load, whatever the designer set.
        EditConfig_4.Visible = True
        EditConfig_5.Visible = True

        ' Captions are set before this. Each language branch fills the same four combo boxes in
        ' the same order, so an index read from IndataConfig selects the matching entry in any
        ' language.
        If Common.Language = Common._Language.Chinese_s Then
            ComboBox1.Items.AddRange(HAT600P.Parameter.ATSType_C)
            ComboBox2.Items.AddRange(HAT600P.Parameter.BreakAction_C)
            ComboBox4.Items.AddRange(HAT600P.Parameter.ATSPowerType_C)
            ComboBox5.Items.AddRange(Parameter.ATSZTZF_C)
        ElseIf Common.Language = Common._Language.Chinese_T Then
            ComboBox1.Items.AddRange(HAT600P.Parameter.ATSType_TW)
            ComboBox2.Items.AddRange(HAT600P.Parameter.BreakAction_TW)
            ComboBox4.Items.AddRange(HAT600P.Parameter.ATSPowerType_TW)
            ComboBox5.Items.AddRange(Parameter.ATSZTZF_TW)
        Else
            ComboBox1.Items.AddRange(HAT600P.Parameter.ATSType_E)
            ComboBox2.Items.AddRange(HAT600P.Parameter.BreakAction_E)
            ComboBox4.Items.AddRange(HAT600P.Parameter.ATSPowerType_E)
            ComboBox5.Items.AddRange(Parameter.ATSZTZF_E)
        End If

        ' Must follow the AddRange calls: setting SelectedIndex on an empty list would throw.
        ReadValue()
    End Sub

    ''' <summary>
    ''' Setting ComboBox4 and ComboBox5 here raises their SelectedIndexChanged handlers when the
    ''' index actually changes, so the dependent enabling and visibility follow the loaded data.
    ''' </summary>
    Private Sub ReadValue()
        ' Any value out of range for its control raises an exception that is caught as a whole.
        ' This includes a combo index past the item count or a spinner value outside Minimum and
        ' Maximum. The assignments after the failing one are then skipped. For example, a bad slot
        ' 42 leaves every later control unchanged.
        Try
            ComboBox1.SelectedIndex = Define.IndataConfig(42)
            ComboBox2.SelectedIndex = Define.IndataConfig(43)
            ComboBox4.SelectedIndex = Define.IndataConfig(59)
            ComboBox5.SelectedIndex = Define.IndataConfig(39)

            ' Repeats the ComboBox5 handler's rule here, because no change event fires when the
            ' loaded index equals the current one.
            CheckBox3.Visible = (Define.IndataConfig(39) <> 1)
            ' Flags are stored as 1 for checked; any other value reads as unchecked.
            CheckBox3.Checked = (Define.IndataConfig(45) = 1)
            CheckBox2.Checked = (Define.IndataConfig(35) = 1)
            CheckBox1.Checked = (Define.IndataConfig(44) = 1)

            EditConfig_1.CValue = Define.IndataConfig(36)
            EditConfig_2.CValue = Define.IndataConfig(37)
            EditConfig_3.CValue = Define.IndataConfig(38)
            EditConfig_4.CValue = Define.IndataConfig(40)
            EditConfig_5.CValue = Define.IndataConfig(41)
            EditConfig_11.CValue = Define.IndataConfig(60)
            EditConfig_12.CValue = Define.IndataConfig(61)

            EditConfig_6.CValue = Define.IndataConfig(57)
            EditConfig_7.CValue = Define.IndataConfig(58)

            CheckBox5.Checked = (Define.IndataConfig(66) = 1)
            EditConfig_8.CValue = Define.IndataConfig(67)

            NumericUpDown2.Value = Define.IndataConfig(68)
            NumericUpDown1.Value = Define.IndataConfig(69)
            NumericUpDown4.Value = Define.IndataConfig(70)
            NumericUpDown3.Value = Define.IndataConfig(71)

            ' Same sizing rule as the FlowLayoutPanel1 resize handler, applied once after the
            ' values may have changed the editors' layout.
            GroupBox1.Height = FlowLayoutPanel1.Height + 30
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Writes every mapped slot, including CheckBox3 while it is hidden, so its last checked state
    ''' is kept. An unselected combo stores -1.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Define.IndataConfig(42) = ComboBox1.SelectedIndex
            Define.IndataConfig(43) = ComboBox2.SelectedIndex
            Define.IndataConfig(59) = ComboBox4.SelectedIndex
            Define.IndataConfig(39) = ComboBox5.SelectedIndex
            ' IIf returns Object; the 1 or 0 is converted on assignment to the slot's type.
            Define.IndataConfig(45) = IIf(CheckBox3.Checked = True, 1, 0)
            Define.IndataConfig(35) = IIf(CheckBox2.Checked = True, 1, 0)
            Define.IndataConfig(44) = IIf(CheckBox1.Checked = True, 1, 0)

            Define.IndataConfig(36) = EditConfig_1.CValue
            Define.IndataConfig(37) = EditConfig_2.CValue
            Define.IndataConfig(38) = EditConfig_3.CValue

            Define.IndataConfig(40) = EditConfig_4.CValue
            Define.IndataConfig(41) = EditConfig_5.CValue

            Define.IndataConfig(60) = EditConfig_11.CValue
            Define.IndataConfig(61) = EditConfig_12.CValue
            Define.IndataConfig(57) = EditConfig_6.CValue
            Define.IndataConfig(58) = EditConfig_7.CValue

            Define.IndataConfig(66) = IIf(CheckBox5.Checked = True, 1, 0)
            Define.IndataConfig(67) = EditConfig_8.CValue

            ' Decimal spinner values are converted to the slot's type on assignment.
            Define.IndataConfig(68) = NumericUpDown2.Value
            Define.IndataConfig(69) = NumericUpDown1.Value
            Define.IndataConfig(70) = NumericUpDown4.Value
            Define.IndataConfig(71) = NumericUpDown3.Value
        Catch ex As Exception
            ' A failure stops the copy part-way, so earlier slots are already updated.
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub


    ''' <summary>
    ''' Only captions change here; values and combo items are handled in Frm_ATS_Load and ReadValue.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.Chinese_s Then
            GroupBox2.Text = "基本设置"
            Label1.Text = "开关类型"
            Label2.Text = "强制分断动作"
            Label4.Text = "开关供电类型"
            Label5.Text = "自投自复设置"

            CheckBox3.Text = "互为备用"
            CheckBox2.Text = "合分闸时间固定使能"
            CheckBox1.Text = "合闸持续输出使能"
            CheckBox4.Text = "交流供电异常手动切换"

            GroupBox1.Text = "阈值"
            EditConfig_1.CName = "合闸时间"
            EditConfig_2.CName = "分闸时间"
            EditConfig_3.CName = "开关转换间隔"
            EditConfig_4.CName = "再扣合闸延时"
            EditConfig_5.CName = "再扣分闸延时"
            EditConfig_11.CName = "交流供电电压下限"
            EditConfig_12.CName = "交流供电电压上限"
            EditConfig_6.CName = "负载依次转换间隔"
            EditConfig_7.CName = "负载合闸时间"
            CheckBox5.Text = "无分闸转换使能"

            GroupBox3.Text = "自复设置"
            EditConfig_8.CName = "自复等待时间"
            Label7.Text = "起始时间"
            Label8.Text = "停止时间"


        ElseIf Common.Language = Common._Language.Chinese_T Then
            GroupBox2.Text = "基本設置"
            Label1.Text = "開關類型"
            Label2.Text = "强制分斷動作"
            Label4.Text = "開關供電類型"
            Label5.Text = "自投自復設置"

            CheckBox3.Text = "互為備用"
            CheckBox2.Text = "合分閘時間固定使能"
            CheckBox1.Text = "合閘持續輸出使能"
            CheckBox4.Text = "交流供電異常手動切換"

            GroupBox1.Text = "閾值"
            EditConfig_1.CName = "合閘時間"
            EditConfig_2.CName = "分閘時間"
            EditConfig_3.CName = "開關轉換間隔"
            EditConfig_4.CName = "再扣合閘延時"
            EditConfig_5.CName = "再扣分閘延時"
            EditConfig_11.CName = "交流供電電壓下限"
            EditConfig_12.CName = "交流供電電壓上限"
            EditConfig_6.CName = "負載依次切換間隔"
            EditConfig_7.CName = "負載投入時間"
            CheckBox5.Text = "無分閘轉換功能"

            GroupBox3.Text = "自複設置"
            EditConfig_8.CName = "自複等待時間"
            Label7.Text = "起始時間"
            Label8.Text = "停止時間"

        Else
            GroupBox2.Text = "Basic Settings"
            Label1.Text = "ATS Type"
            Label2.Text = "Forced Open Action"
            Label4.Text = "ATS Power Type"
            Label5.Text = "AutoTrans./Restore"

            CheckBox3.Text = "Each Backup"
            CheckBox2.Text = "Definite C/O Time"
            CheckBox1.Text = "Continually Close"
            CheckBox4.Text = "AC Fault MAN Trans."

            GroupBox1.Text = "Set Value"
            EditConfig_1.CName = "Close Time"
            EditConfig_2.CName = "Open Time"
            EditConfig_3.CName = "Transfer Time"
            EditConfig_4.CName = "Again Close Time"
            EditConfig_5.CName = "Again Open Time"
            EditConfig_11.CName = "ATS Power Low Point"
            EditConfig_12.CName = "ATS Power High Point"
            EditConfig_6.CName = "Load Transfer Time"
            EditConfig_7.CName = "Load Close Time"
            CheckBox5.Text = "No Open Transfer Set"

            GroupBox3.Text = "Restore"
            EditConfig_8.CName = "Restore Time"
            Label7.Text = "Start Time"
            Label8.Text = "Stop Time"

        End If
    End Sub

    ''' <summary>
    ''' Shared by the load events of two editors.
    ''' </summary>
    Private Sub EditConfig_5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_7.Load, EditConfig_5.Load

    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' Only index 1 makes the two voltage limit editors editable. Any other index, including
        ' -1, disables them.
        If ComboBox4.SelectedIndex = 1 Then
            EditConfig_11.Enabled = True
            EditConfig_12.Enabled = True
        Else
            EditConfig_11.Enabled = False
            EditConfig_12.Enabled = False
        End If
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        ' Index 1 hides CheckBox3. Every other index shows it.
        If ComboBox5.SelectedIndex = 1 Then
            CheckBox3.Visible = False
        Else
            CheckBox3.Visible = True
        End If
    End Sub

    Private Sub EditConfig_11_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_11.CValueChange
        ' The percentage is shown together with a volt figure based on slot 12. For example,
        ' CValue 85 with slot 12 at 230 gives 85*230/100 = 195.5, which Int truncates, so the view
        ' is "85%(195V)". The slot 12 value is read at change time, so later changes to that slot
        ' do not refresh the view.
        EditConfig_11.CView = EditConfig_11.CValue & "%" & "(" & Int(EditConfig_11.CValue * Define.IndataConfig(12) / 100) & "V)"
    End Sub

    Private Sub EditConfig_12_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_12.CValueChange
        ' Same display rule as the lower limit, using the same slot 12 base.
        EditConfig_12.CView = EditConfig_12.CValue & "%" & "(" & Int(EditConfig_12.CValue * Define.IndataConfig(12) / 100) & "V)"

    End Sub

    Private Sub Frm_ATS_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Acts only on becoming visible. Hiding the form neither reads nor writes.
        If Me.Visible Then
            If Common.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub

    Private Sub FlowLayoutPanel1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlowLayoutPanel1.Resize
        ' Keeps GroupBox1 30 pixels taller than the panel it holds as the panel grows or shrinks.
        GroupBox1.Height = FlowLayoutPanel1.Height + 30

    End Sub
End Class
