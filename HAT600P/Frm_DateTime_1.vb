''' <summary>
''' Shows a module's clock, supply times, energy totals and close counts read from the shared
''' Define.RealTimeData array, and queues writes of new values through Define.JZDataBuf and
''' NorleNix.Common.ComCmd.WriteJZData. Load turns on Timer1 and sets ComCmd.RMonitorConfig, which
''' FormClosed clears again. Each tick reruns DisplayData, so the shown values and whether the Set
''' buttons are enabled follow the link state. Each write handler does nothing while WriteJZData is
''' nonzero; otherwise it sizes and fills the buffer, then stores a code in WriteJZData as its last
''' step. Each code is 1000 more than the first RealTimeData index the display reads for the same
''' value, such as 1117 for indices 117 to 120.
''' </summary>
Public Class Frm_DateTime_1

    Private Sub Frm_DateTime_1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the shared flag that Load sets to True, undoing that step when the form goes
        ' away.
        NorleNix.Common.ComCmd.RMonitorConfig = False
    End Sub

    ''' <summary>
    ''' Timer1 is enabled before the first DisplayData call, so the view keeps refreshing from then
    ''' on. The pickers are set to Now only here, and the timer never moves them. Label texts are
    ''' replaced only for the three languages tested below; any other Language value keeps the
    ''' designer texts.
    ''' </summary>
    Private Sub Frm_DateTime_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        NorleNix.Common.ComCmd.RMonitorConfig = True
        DisplayData()
        DateTimePicker1.Value = Now
        DateTimePicker2.Value = Now

        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese_s Then
            Groupbox11.Text = "日期/时间 "
            Groupbox12.Text = "设置模块日期/时间"
            LblC_11.Text = "日期 "
            LblC_12.Text = "时间"
            TimeSet_Command.Text = "设置"
            PCTime_Command.Text = "与电脑时间同步"
            Groupbox13.Text = "当前模块"
            LblC_13.Text = "模块日期(yyyy-mm-dd)"
            LblC_14.Text = "模块时间(hh:mm:ss)"

            GroupBox5.Text = "累计 "
            Label87.Text = "上次连续供电时间"
            Label89.Text = "S1累计供电时间"
            Label91.Text = "S2累计供电时间"
            Label93.Text = "S1累计有功电能(kWh)"
            Label95.Text = "S2累计有功电能(kWh)"
            Label97.Text = "S1累计无功电能(kvarh)"
            Label99.Text = "S2累计无功电能(kvarh)"
            Label101.Text = "S1累计合闸次数"
            Label107.Text = "S2累计合闸次数"
            Label2.Text = "小时"
            Label1.Text = "分钟"
            Label4.Text = "小时"
            Label3.Text = "分钟"
            Label6.Text = "小时"
            Label5.Text = "分钟"


            Button1.Text = "设置"
            Button2.Text = "设置"
            Button3.Text = "设置"
            Button4.Text = "设置"
            Button5.Text = "设置"
            Button6.Text = "设置"
            Button7.Text = "设置"
            Button8.Text = "设置"
            Button9.Text = "设置"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Chinese_T Then
            Groupbox11.Text = "日期/時間 "
            Groupbox12.Text = "設置模塊日期/時間"
            LblC_11.Text = "日期 "
            LblC_12.Text = "時間"
            TimeSet_Command.Text = "設置"
            PCTime_Command.Text = "與電腦時間同步"
            Groupbox13.Text = "當前模塊"
            LblC_13.Text = "模塊日期(yyyy-mm-dd)"
            LblC_14.Text = "模塊時間(hh:mm:ss)"

            GroupBox5.Text = "累計 "
            Label87.Text = "上次連續受電時間"
            Label89.Text = "S1累計供電時間"
            Label91.Text = "S2累計供電時間"
            Label93.Text = "S1累計有功電能(kWh)"
            Label95.Text = "S2累計有功電能(kWh)"
            Label97.Text = "S1累計無功電能(kvarh)"
            Label99.Text = "S2累計無功電能(kvarh)"
            Label101.Text = "S1累計合閘次數"
            Label107.Text = "S2累計合閘次數"
            Label2.Text = "小時"
            Label1.Text = "分鐘"
            Label4.Text = "小時"
            Label3.Text = "分鐘"
            Label6.Text = "小時"
            Label5.Text = "分鐘"
            Button1.Text = "設置"
            Button2.Text = "設置"
            Button3.Text = "設置"
            Button4.Text = "設置"
            Button5.Text = "設置"
            Button6.Text = "設置"
            Button7.Text = "設置"
            Button8.Text = "設置"
            Button9.Text = "設置"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.English Then
            Groupbox11.Text = "Date/Time "
            Groupbox12.Text = "Set Value"
            LblC_11.Text = "Date "
            LblC_12.Text = "Time"
            TimeSet_Command.Text = "Set"
            PCTime_Command.Text = "Use PC Time"
            Groupbox13.Text = "Current Module "
            LblC_13.Text = "Module Date"
            LblC_14.Text = "Module Time"

            GroupBox5.Text = "Total "
            Label87.Text = "LastCont. Electrical"
            Label89.Text = "S1 Total Supply Time"
            Label91.Text = "S2 Total Supply Time"
            Label93.Text = "S1 Total kWh"
            Label95.Text = "S2 Total kWh"
            Label97.Text = "S1 Total kvarh"
            Label99.Text = "S2 Total kvarh"
            Label101.Text = "S1 Total Close Nums"
            Label107.Text = "S2 Total Close Nums"
            Label2.Text = "h"
            Label1.Text = "min"
            Label4.Text = "h"
            Label3.Text = "min"
            Label6.Text = "h"
            Label5.Text = "min"
            Button1.Text = "Set"
            Button2.Text = "Set"
            Button3.Text = "Set"
            Button4.Text = "Set"
            Button5.Text = "Set"
            Button6.Text = "Set"
            Button7.Text = "Set"
            Button8.Text = "Set"
            Button9.Text = "Set"
        End If
    End Sub

    Private Sub DisplayData()
        ' Any of the two error flags, or a monitored controller name that differs from the
        ' configured one, blanks every value and disables all Set buttons and both time commands,
        ' so none of the write handlers can be clicked while this holds. Because the timer calls
        ' this method on each tick, the controls come back on once all three conditions clear.
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Or NorleNix.Common.ContrMonitorName <> NorleNix.Common.ContrConfigName Then
            TimeSet_Command.Enabled = False
            PCTime_Command.Enabled = False
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button9.Enabled = False
            LblV_11.Text = "XXXX - XX - XX"
            LblV_12.Text = "XX:XX:XX"
            Label88.Text = "---"
            Label90.Text = "---"
            Label92.Text = "---"
            Label94.Text = "---"
            Label96.Text = "---"
            Label98.Text = "---"
            Label100.Text = "---"
            Label109.Text = "---"
            Label110.Text = "---"
            Return
        Else
            TimeSet_Command.Enabled = True
            PCTime_Command.Enabled = True
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
            Button5.Enabled = True
            Button6.Enabled = True
            Button7.Enabled = True
            Button8.Enabled = True
            Button9.Enabled = True
            ' The year is stored as two digits and shown with a fixed 20 prefix, so 24, 3, 7 shows
            ' as 2024-03-07. Index 103 is not shown; it is the slot where both time writes place
            ' 65535.
            LblV_11.Text = "20" & Format(Define.RealTimeData(100), "00") & "-" & Format(Define.RealTimeData(101), "00") & "-" & Format(Define.RealTimeData(102), "00")
            LblV_12.Text = Format(Define.RealTimeData(104), "00") & ":" & Format(Define.RealTimeData(105), "00") & ":" & Format(Define.RealTimeData(106), "00")
            ' These hours are a single word shown without padding, while minutes and seconds are
            ' padded to two digits.
            Label88.Text = Define.RealTimeData(114) & ":" & Format(Define.RealTimeData(115), "00") & ":" & Format(Define.RealTimeData(116), "00")
            ' Supply-time hours span two words: the high word times 65536 plus the low word. With
            ' 118 = 1 and 117 = 10, the hours read 65546, followed by minutes and seconds from the
            ' next two indices.
            Label90.Text = Define.RealTimeData(118) * 65536.0 + Define.RealTimeData(117) & ":" & Format(Define.RealTimeData(119), "00") & ":" & Format(Define.RealTimeData(120), "00")
            Label92.Text = Define.RealTimeData(122) * 65536.0 + Define.RealTimeData(121) & ":" & Format(Define.RealTimeData(123), "00") & ":" & Format(Define.RealTimeData(124), "00")
            ' Each energy total joins a high and a low word, passes the result through
            ' Common.Cint32 and divides by 10 for one decimal place, so a joined value of 1234
            ' shows as 123.4. The pairs are not read in label order: 125/126, 131/132, 127/128 and
            ' 133/134 feed Label94, Label96, Label98 and Label100.
            Label94.Text = Format(Common.Cint32(Define.RealTimeData(126) * 65536.0 + Define.RealTimeData(125)) / 10, "0.0")
            Label96.Text = Format(Common.Cint32(Define.RealTimeData(132) * 65536.0 + Define.RealTimeData(131)) / 10, "0.0")
            Label98.Text = Format(Common.Cint32(Define.RealTimeData(128) * 65536.0 + Define.RealTimeData(127)) / 10, "0.0")
            Label100.Text = Format(Common.Cint32(Define.RealTimeData(134) * 65536.0 + Define.RealTimeData(133)) / 10, "0.0")
            ' Close counts use the same high/low join but no scaling or format string, so the
            ' Double is shown as its default text.
            Label109.Text = Define.RealTimeData(130) * 65536.0 + Define.RealTimeData(129)
            Label110.Text = Define.RealTimeData(136) * 65536.0 + Define.RealTimeData(135)
        End If
    End Sub

    ''' <summary>
    ''' Refreshes values and button states from whatever RealTimeData holds at each tick. Nothing is
    ''' read from the link here.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        DisplayData()
    End Sub

    Private Sub TimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeSet_Command.Click
        ' A nonzero WriteJZData means an earlier write is still pending, so the click is dropped
        ' instead of overwriting JZDataBuf.
        If NorleNix.Common.ComCmd.WriteJZData Then Exit Sub
        ReDim Define.JZDataBuf(6)
        ' The date comes from DateTimePicker1 and the time from DateTimePicker2. The year keeps
        ' only the text after its first two characters, so 2024 becomes 24, matching the two-digit
        ' year the display reads at index 100.
        Define.JZDataBuf(0) = Val(DateTimePicker1.Value.Year.ToString.Substring(2))
        Define.JZDataBuf(1) = DateTimePicker1.Value.Month
        Define.JZDataBuf(2) = DateTimePicker1.Value.Day
        ' Slot 3 is fixed at 65535 between day and hour, the same position the display skips at
        ' index 103.
        Define.JZDataBuf(3) = 65535
        Define.JZDataBuf(4) = DateTimePicker2.Value.Hour
        Define.JZDataBuf(5) = DateTimePicker2.Value.Minute
        Define.JZDataBuf(6) = DateTimePicker2.Value.Second
        ' The code is stored only after the buffer is complete. 1100 lines up with the date and
        ' time that are read from indices 100 to 106.
        NorleNix.Common.ComCmd.WriteJZData = 1100
    End Sub

    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click
        If NorleNix.Common.ComCmd.WriteJZData Then Exit Sub
        ReDim Define.JZDataBuf(6)
        ' The pickers are ignored here. The PC clock is read once, so every field is of one moment.
        Dim pcNow As Date = Now
        Define.JZDataBuf(0) = Val(pcNow.Year.ToString.Substring(2))
        Define.JZDataBuf(1) = pcNow.Month
        Define.JZDataBuf(2) = pcNow.Day
        Define.JZDataBuf(3) = 65535
        Define.JZDataBuf(4) = pcNow.Hour
        Define.JZDataBuf(5) = pcNow.Minute
        Define.JZDataBuf(6) = pcNow.Second
        NorleNix.Common.ComCmd.WriteJZData = 1100
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If NorleNix.Common.ComCmd.WriteJZData Then Exit Sub
        ' Three words go out with code 1114, matching what Label88 shows from indices 114 to 116:
        ' NumericUpDown2 first, NumericUpDown1 second and 0 in the third slot.
        ReDim Define.JZDataBuf(2)
        Define.JZDataBuf(0) = NumericUpDown2.Value
        Define.JZDataBuf(1) = NumericUpDown1.Value
        Define.JZDataBuf(2) = 0
        NorleNix.Common.ComCmd.WriteJZData = 1114
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If NorleNix.Common.ComCmd.WriteJZData Then Exit Sub
        ReDim Define.JZDataBuf(3)
        ' The hours value is split into a low word and a high word, the reverse of the display's
        ' join, so 70000 gives 4464 and 1. NumericUpDown3 follows, and the last slot is 0,
        ' matching indices 117 to 120.
        Define.JZDataBuf(0) = NumericUpDown4.Value And 65535
        Define.JZDataBuf(1) = NumericUpDown4.Value >> 16
        Define.JZDataBuf(2) = NumericUpDown3.Value
        Define.JZDataBuf(3) = 0
        NorleNix.Common.ComCmd.WriteJZData = 1117
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If NorleNix.Common.ComCmd.WriteJZData Then Exit Sub
        ReDim Define.JZDataBuf(3)
        ' Same layout as Button2, for the second supply time that is shown from indices 121 to
        ' 124.
        Define.JZDataBuf(0) = NumericUpDown8.Value And 65535
        Define.JZDataBuf(1) = NumericUpDown8.Value >> 16
        Define.JZDataBuf(2) = NumericUpDown7.Value
        Define.JZDataBuf(3) = 0
        NorleNix.Common.ComCmd.WriteJZData = 1121
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If NorleNix.Common.ComCmd.WriteJZData Then Exit Sub
        ReDim Define.JZDataBuf(1)
        ' Energy is multiplied by 10 before the split, undoing the display's division, so 12.3
        ' becomes 123 and is sent as 123 and 0. These two-word writes carry no extra slots.
        Define.JZDataBuf(0) = (NumericUpDown9.Value * 10) And 65535
        Define.JZDataBuf(1) = (NumericUpDown9.Value * 10) >> 16
        NorleNix.Common.ComCmd.WriteJZData = 1125
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If NorleNix.Common.ComCmd.WriteJZData Then Exit Sub
        ReDim Define.JZDataBuf(1)
        ' Same scaling, sent with code 1131 for the pair that Label96 reads at 131/132.
        Define.JZDataBuf(0) = (NumericUpDown10.Value * 10) And 65535
        Define.JZDataBuf(1) = (NumericUpDown10.Value * 10) >> 16
        NorleNix.Common.ComCmd.WriteJZData = 1131
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If NorleNix.Common.ComCmd.WriteJZData Then Exit Sub
        ReDim Define.JZDataBuf(1)
        ' Code 1127 matches the pair at 127/128 that Label98 reads.
        Define.JZDataBuf(0) = (NumericUpDown11.Value * 10) And 65535
        Define.JZDataBuf(1) = (NumericUpDown11.Value * 10) >> 16
        NorleNix.Common.ComCmd.WriteJZData = 1127
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If NorleNix.Common.ComCmd.WriteJZData Then Exit Sub
        ReDim Define.JZDataBuf(1)
        ' Code 1133 matches the pair at 133/134 that Label100 reads.
        Define.JZDataBuf(0) = (NumericUpDown12.Value * 10) And 65535
        Define.JZDataBuf(1) = (NumericUpDown12.Value * 10) >> 16
        NorleNix.Common.ComCmd.WriteJZData = 1133
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If NorleNix.Common.ComCmd.WriteJZData Then Exit Sub
        ReDim Define.JZDataBuf(1)
        ' Counts are split into two words without scaling, matching Label109's unscaled join of
        ' indices 129 and 130.
        Define.JZDataBuf(0) = NumericUpDown13.Value And 65535
        Define.JZDataBuf(1) = NumericUpDown13.Value >> 16
        NorleNix.Common.ComCmd.WriteJZData = 1129
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If NorleNix.Common.ComCmd.WriteJZData Then Exit Sub
        ReDim Define.JZDataBuf(1)
        ' Code 1135 matches the 135/136 pair behind Label110.
        Define.JZDataBuf(0) = NumericUpDown14.Value And 65535
        Define.JZDataBuf(1) = NumericUpDown14.Value >> 16
        NorleNix.Common.ComCmd.WriteJZData = 1135
    End Sub

    Private Sub Frm_DateTime_1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        ' Moves focus to CheckBox1 whenever the pointer enters the form.
        CheckBox1.Focus()
    End Sub
End Class
