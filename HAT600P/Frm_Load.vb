' Edits the load-monitoring settings kept in most slots from 116 to 142 of IndataConfig, and shows
' a live estimate of the over-current trip time. ReadValue copies those slots into the check
' boxes, combo boxes and EditConfig controls, and WriteValue copies them back. Load,
' EnabledChanged, VisibleChanged and FormClosed choose the direction, using ReadValueFlag where it
' applies. While the form is open, Timer1 compares the phase A current in RealTimeData(40) against
' the S1 or S2 rating, chosen by bits 4 and 5 of BitData(7), and queues an IDMT time whenever the
' current is above the threshold. Label5 shows the average of the last ten times, and the shared
' queueArray is cleared whenever that history stops being valid.
Imports NorleNix

Public Class Frm_Load

    Private InitName As String

    ''' <summary>
    ''' Holds the most recent nonzero IDMT times, at most ten. It is created in Load, so any code
    ''' that touches it must run after Load or check for Nothing, as the value-change handler does.
    ''' </summary>
    Dim queueArray As Queue(Of Double)


#Region "ComboBox"
    ''' <summary>
    ''' Index 0 shows only the plain delay value (EditConfig_7). Any other index hides it and shows
    ''' the multiplier EditConfig_8 together with Panel7. This handler also fires when ReadValue
    ''' sets the index, so loaded settings drive the layout.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.SelectedIndex = 0 Then
            EditConfig_7.Visible = True
            EditConfig_8.Visible = False
            Panel7.Visible = False
        Else
            EditConfig_7.Visible = False
            EditConfig_8.Visible = True
            Panel7.Visible = True
        End If
    End Sub

#End Region
    ''' <summary>
    ''' When ReadValueFlag is set, the controls are refreshed from IndataConfig. Otherwise the
    ''' current control values are pushed into it. Neither happens unless frToggled() returns True.
    ''' </summary>
    Private Sub Frm_Load_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Not frToggled() Then Exit Sub
        If ReadValueFlag = True Then
            ReadValue()
            ChangeUI()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Load_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Drops the RMonitorConfig flag raised in Load, then saves any edits back into
        ' IndataConfig.
        ComCmd.RMonitorConfig = False
        WriteValue()
    End Sub

    Private Sub Frm_Load_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '---- 电流 队列
        queueArray = New Queue(Of Double)

        ComCmd.RMonitorConfig = True
        Timer1.Enabled = True

        ' The queue must exist before this first tick, since every branch of Timer1_Tick can clear
        ' it. Calling the handler directly fills Label5 and Label6 without waiting for the first
        ' interval.
        Timer1_Tick(sender, e)

        If ContrConfigName = "HAT600P" Or ContrConfigName = "HAT600PB" Then
            GroupBox1.Visible = False
        Else
            GroupBox1.Visible = True
        End If

        ' Linguister must run before ReadValue because it fills ComboBox1 and ComboBox2. Setting
        ' SelectedIndex on an empty list throws, which ReadValue would catch and report, leaving
        ' the later controls unset.
        Me.Linguister()

        ReadValue()
        ChangeUI()


    End Sub

#Region "赋值"
    ''' <summary>
    ''' Any exception, such as a stored combo index outside the item list, stops the copy at that
    ''' point and shows a message; controls after it keep their old values. Setting Checked and
    ''' SelectedIndex here raises the change handlers, so panel enabling and delay-field visibility
    ''' follow the loaded values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            CheckBox1.Checked = (IndataConfig(116) = 1)
            EditConfig_1.CValue = IndataConfig(117)
            EditConfig_2.CValue = IndataConfig(118)
            EditConfig_3.CValue = IndataConfig(119)
            EditConfig_4.CValue = IndataConfig(120)
            EditConfig_5.CValue = IndataConfig(121)
            CheckBox2.Checked = (IndataConfig(122) = 1)
            EditConfig_6.CValue = IndataConfig(123)
            ComboBox1.SelectedIndex = IndataConfig(124)
            ComboBox2.SelectedIndex = IndataConfig(125)
            EditConfig_7.CValue = IndataConfig(126)
            EditConfig_8.CValue = IndataConfig(127)

            CheckBox3.Checked = (IndataConfig(133) = 1)
            EditConfig_9.CValue = IndataConfig(134)
            EditConfig_10.CValue = IndataConfig(135)
            EditConfig_11.CValue = IndataConfig(136)
            EditConfig_12.CValue = IndataConfig(137)

            CheckBox4.Checked = (IndataConfig(138) = 1)
            EditConfig_13.CValue = IndataConfig(139)
            EditConfig_14.CValue = IndataConfig(140)
            ' Slot 141 is shown as the combo text rather than as an index, and WriteValue stores
            ' that text back.
            ComboBox3.Text = CType(IndataConfig(141), UInteger)
            CheckBox5.Checked = (IndataConfig(142) = 1)

            CheckBox6.Checked = (IndataConfig(128) = 1)
            EditConfig_16.CValue = IndataConfig(129)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Check boxes are stored as 1 or 0 and the first two combo boxes by index, the same encoding
    ''' ReadValue decodes, so each slot round-trips. Slots 130 to 132 are neither read nor written
    ''' here.
    ''' </summary>
    Private Sub WriteValue()
        Try
            IndataConfig(116) = IIf(CheckBox1.Checked, 1, 0)
            IndataConfig(117) = EditConfig_1.CValue
            IndataConfig(118) = EditConfig_2.CValue
            IndataConfig(119) = EditConfig_3.CValue
            IndataConfig(120) = EditConfig_4.CValue
            IndataConfig(121) = EditConfig_5.CValue
            IndataConfig(122) = IIf(CheckBox2.Checked, 1, 0)
            IndataConfig(123) = EditConfig_6.CValue
            IndataConfig(124) = ComboBox1.SelectedIndex
            IndataConfig(125) = ComboBox2.SelectedIndex
            IndataConfig(126) = EditConfig_7.CValue
            IndataConfig(127) = EditConfig_8.CValue
            IndataConfig(133) = IIf(CheckBox3.Checked, 1, 0)
            IndataConfig(134) = EditConfig_9.CValue
            IndataConfig(135) = EditConfig_10.CValue
            IndataConfig(136) = EditConfig_11.CValue
            IndataConfig(137) = EditConfig_12.CValue
            IndataConfig(138) = IIf(CheckBox4.Checked, 1, 0)
            IndataConfig(139) = EditConfig_13.CValue
            IndataConfig(140) = EditConfig_14.CValue
            IndataConfig(141) = ComboBox3.Text
            IndataConfig(142) = IIf(CheckBox5.Checked, 1, 0)

            IndataConfig(128) = IIf(CheckBox6.Checked, 1, 0)
            IndataConfig(129) = EditConfig_16.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub



#End Region

#Region "CheckBox"
    ''' <summary>
    ''' Each check box enables or disables the panel that holds its group's settings.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel5.Enabled = CheckBox4.Checked
    End Sub


    ''' <summary>
    ''' Fills the two combo lists and all captions for simplified Chinese, for traditional Chinese
    ''' or, for any other language, English. AddRange appends, so a second call would duplicate the
    ''' items; Load calls it once.
    ''' </summary>
    Private Sub Linguister()

        If Language = _Language.Chinese_s Then
            ComboBox1.Items.AddRange(Action_OverCurrent_C)
            ComboBox2.Items.AddRange(DelayType_C)

            CheckBox1.Text = "电流监测"
            EditConfig_1.CName = "电流互感器变比"
            EditConfig_2.CName = "S1满载电流"
            EditConfig_3.CName = "S2满载电流"
            EditConfig_4.CName = "S1最大有功功率"
            EditConfig_5.CName = "S2最大有功功率"

            CheckBox2.Text = "过流保护"
            EditConfig_6.CName = "过载电流"
            Label1.Text = "过流保护动作"
            Label2.Text = "过流延时类型选择"
            EditConfig_7.CName = "延时值"
            EditConfig_8.CName = "延时倍率"

            CheckBox3.Text = "非重要负载NEL跳闸"
            EditConfig_9.CName = "跳闸1设置"
            EditConfig_10.CName = "跳闸1延时"
            EditConfig_11.CName = "跳闸2设置"
            EditConfig_12.CName = "跳闸2延时"

            CheckBox4.Text = "NEL过功率返回"
            EditConfig_13.CName = "设置"
            EditConfig_14.CName = "延时"
            Label3.Text = "非重要负载NEL个数"
            CheckBox5.Text = "市电带载时NEL使能"

            CheckBox6.Text = "电梯控制"
            EditConfig_16.CName = "电梯延时"
            Label4.Text = "延时时间"
            Label5.Text = "---"

        ElseIf Language = _Language.Chinese_T Then
            ComboBox1.Items.AddRange(Action_OverCurrent_TW)
            ComboBox2.Items.AddRange(DelayType_TW)


            CheckBox1.Text = "電流監測"
            EditConfig_1.CName = "電流互感器變比"
            EditConfig_2.CName = "S1滿載電流"
            EditConfig_3.CName = "S2滿載電流"
            EditConfig_4.CName = "S1最大有功功率"
            EditConfig_5.CName = "S2最大有功功率"

            CheckBox2.Text = "過流保護"
            EditConfig_6.CName = "過載電流"
            Label1.Text = "過流保護動作"
            Label2.Text = "過流延時類型選擇"
            EditConfig_7.CName = "延時值"
            EditConfig_8.CName = "延時倍率"

            CheckBox3.Text = "非重要負載NEL跳閘"
            EditConfig_9.CName = "跳閘1設置"
            EditConfig_10.CName = "跳閘1延時"
            EditConfig_11.CName = "跳閘2設置"
            EditConfig_12.CName = "跳閘2延時"

            CheckBox4.Text = "NEL過功率返回"
            EditConfig_13.CName = "設置"
            EditConfig_14.CName = "延時"
            Label3.Text = "非重要負載NEL個數"
            CheckBox5.Text = "市電帶載時NEL使能"

            CheckBox6.Text = "電梯控制"
            EditConfig_16.CName = "電梯延時"
            Label4.Text = "延時時間"
            Label5.Text = "---"

        Else

            ComboBox1.Items.AddRange(Action_OverCurrent_E)
            ComboBox2.Items.AddRange(DelayType_E)

            CheckBox1.Text = "Current CT Enable"
            EditConfig_1.CName = "CT Primary"
            EditConfig_2.CName = "S1 Full Load Rating"
            EditConfig_3.CName = "S2 Full Load Rating"
            EditConfig_4.CName = "S1 Max kW Rating"
            EditConfig_5.CName = "S2 Max kW Rating"

            CheckBox2.Text = "Over Current Enable"
            EditConfig_6.CName = "Over Current"
            Label1.Text = "Action"
            Label2.Text = "Type"
            EditConfig_7.CName = "Delay"
            EditConfig_8.CName = "Multiply"

            CheckBox3.Text = "NEL Trip"
            EditConfig_9.CName = "NEL 1 Set Value"
            EditConfig_10.CName = "NEL 1 Delay"
            EditConfig_11.CName = "NEL 2 Set Value"
            EditConfig_12.CName = "NEL 2 Delay"

            CheckBox4.Text = "NEL Return Enable"
            EditConfig_13.CName = "Set Value"
            EditConfig_14.CName = "Delay"
            Label3.Text = "NEL Num"
            CheckBox5.Text = "Mains Load NEL Enable"

            CheckBox6.Text = "Elevator Enable"
            EditConfig_16.CName = "Elevator Delay"
            Label4.Text = "Delay"
            Label5.Text = "---"
        End If
    End Sub
#End Region

    Private Sub EditConfig_3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.Load

    End Sub

    Private Sub EditConfig_9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_9.Load

    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Panel6.Enabled = CheckBox6.Checked
    End Sub


    Private Sub ChangeUI()

    End Sub
    ''' <summary>
    ''' Makes the same read-or-write choice as EnabledChanged, but only when the form becomes
    ''' visible; hiding it does nothing.
    ''' </summary>
    Private Sub Frm_Load_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            If ReadValueFlag = True Then
                ReadValue()
                ChangeUI()
            Else
                WriteValue()
            End If
        End If
    End Sub

#Region "定时器"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' After a link error, or when the monitored controller differs from the one being
        ' configured, the live figures would not match these settings. The readout is therefore
        ' blanked and the history dropped.
        If ComData_Err = True Or Com_Err = True Or (ContrMonitorName <> ContrConfigName) Then
            Label5.Text = "---"
            queueArray.Clear()
        Else
            Try
                ' Bit 4 pairs the phase A current with the S1 rating and bit 5 with S2; if neither
                ' bit is set, the history is cleared. Example: a rating of 100 and an over-current
                ' setting of 110 give a threshold of 100*110/10 = 1100. A current of 1320 then
                ' adds an IDMT time, while a current of 1000 clears the queue.
                If BitByteN(BitData(7), 4) = True Then
                    Label6.Text = "A相电流:" & RealTimeData(40) & "1路过载电流" & EditConfig_2.CValue & "*" & EditConfig_6.CValue & "%"
                    If RealTimeData(40) > ((EditConfig_2.CValue * EditConfig_6.CValue) / 10) Then
                        IDMT(RealTimeData(40), EditConfig_2.CValue, EditConfig_6.CValue, EditConfig_8.CValue)

                    Else
                        queueArray.Clear()
                    End If
                ElseIf BitByteN(BitData(7), 5) = True Then
                    Label6.Text = "A相电流:" & RealTimeData(40) & "2路过载电流" & EditConfig_3.CValue & "*" & EditConfig_6.CValue & "%"
                    If RealTimeData(40) > (EditConfig_3.CValue * EditConfig_6.CValue) / 10 Then
                        IDMT(RealTimeData(40), EditConfig_3.CValue, EditConfig_6.CValue, EditConfig_8.CValue)
                    Else
                        queueArray.Clear()
                    End If
                Else
                    queueArray.Clear()
                End If

                ' Example: queued times of 200 and 210 average to 205 and show as 205s. An empty
                ' queue averages 0 and shows ---.
                If avgTime() = 0 Then
                    Label5.Text = "---"
                Else
                    Label5.Text = Format(avgTime(), "0") & "s"
                End If
            Catch ex As Exception
                Label5.Text = "error"
            End Try
        End If
    End Sub
#End Region


#Region "IDMT各项用时"
    ''' <summary>
    ''' The time is the multiplier divided by (ratio - 1) squared, where ratio = current*10 /
    ''' (rating*percent), the same scaling as the threshold in Timer1_Tick. Example: current 1320,
    ''' rating 100 and percent 110 give a ratio of 1.2, so a multiplier of 8 gives 8 / 0.04 = 200.
    ''' Timer1_Tick calls this only above the threshold, so the ratio there exceeds 1.
    ''' </summary>
    Private Function IDMT(电流 As Long, 过载值 As Long, 百分值 As Long, 倍率 As Long) As Double
        Dim time As Double = 0
        Try
            time = 倍率 / (((电流 * 10) / (过载值 * 百分值) - 1) * ((电流 * 10) / (过载值 * 百分值) - 1))
        Catch ex As Exception
        End Try
        ' A zero time is never queued, so it cannot pull the average down.
        If time <> 0 Then
            queueArray.Enqueue(time)
            ' Trims the queue to the newest ten entries. The loop bounds are fixed when the loop
            ' starts, so with 11 items it runs once and dequeues the oldest, and with 10 or fewer
            ' it does not run.
            For i = queueArray.Count To 11 Step -1
                queueArray.Dequeue()
            Next
        End If
        Return time
    End Function
#End Region

#Region "求平均值"
    ''' <summary>
    ''' Returns the plain mean of the queued times, or 0 when the queue is empty, which Timer1_Tick
    ''' treats as no estimate. Each value and the result are also written to the debug output.
    ''' </summary>
    Private Function avgTime() As Double
        Dim avg As Double = 0
        Dim total As Double = 0
        If queueArray.Count > 0 Then
            Dim st As Double() = queueArray.ToArray()
            For i As Integer = 0 To st.Length - 1
                NorleNix.Common.debugPrint("################队列数值" & i & "  " & st(i), False)
                total = total + st(i)
            Next
            avg = total / st.Length
            NorleNix.Common.debugPrint("################计算" & st.Length - 1 & "结果  " & avg, False)
        End If
        Return avg
    End Function
#End Region

    ''' <summary>
    ''' A change to the S1 or S2 rating, the over-current percent or the multiplier invalidates
    ''' times computed with the old values, so the history restarts. The Nothing check covers
    ''' changes raised before Load creates the queue.
    ''' </summary>
    Private Sub EditConfig_8_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_8.CValueChange, EditConfig_2.CValueChange, EditConfig_3.CValueChange, EditConfig_6.CValueChange
        If queueArray IsNot Nothing Then
            queueArray.Clear()
        End If
    End Sub

End Class
