Imports NorleNix.Common
Imports NorleNix.SharedFun
Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' NumericUpDown1–6 hold the S1 reference values and 7–12 the S2 ones. Within S1, boxes 4–6 go
    ''' with factor indexes 1–3 and boxes 1–3 with 7–9; within S2, boxes 10, 9, 8 go with 4–6 and
    ''' boxes 7, 12, 11 with 10–12, as the Set handlers below pass them.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    ''' <summary>
    ''' Marks a reference box whose computed factor fell outside 700–1300 in a Set All. A single Set
    ''' clears the mark on its own box when it succeeds, and the Default buttons for S1, S2 and
    ''' current clear every mark.
    ''' </summary>
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox


    ''' <summary>
    ''' Picks the captions for every group, button and label from Language. Only the simplified and
    ''' traditional Chinese values have their own branch; any other value falls through to English.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.Chinese_s Then
            GroupBox1.Text = "数据校准"
            GroupBox2.Text = "S1"
            Button1.Text = "设置"
            Button2.Text = "设置"
            Button3.Text = "设置"
            Button4.Text = "设置"
            Button5.Text = "设置"
            Button6.Text = "设置"
            Button11.Text = "一键设置"
            Button8.Text = "恢复默认"
            GroupBox3.Text = "S2"
            Button16.Text = "设置"
            Button15.Text = "设置"
            Button14.Text = "设置"
            Button13.Text = "设置"
            Button12.Text = "设置"
            Button10.Text = "设置"
            Button7.Text = "一键设置"
            Button9.Text = "恢复默认"
            GroupBox4.Text = "电流"
            Button24.Text = "设置"
            Button23.Text = "设置"
            Button22.Text = "设置"
            Button21.Text = "设置"
            Button18.Text = "恢复默认"
            Button17.Text = "一键设置"
            GroupBox5.Text = "电池电压"
            Label38.Text = "电压"
            Button30.Text = "设置"
            Button20.Text = "恢复默认"
            Button19.Text = "一键设置"
            GroupBox6.Text = "温度传感器"
            Label48.Text = "电阻"
            Button29.Text = "设置"
            Button28.Text = "恢复默认"
            Button27.Text = "一键设置"
            GroupBox7.Text = "硬件版本信息"
            Label49.Text = "硬件版本"
            LblC_11.Text = "发布日期"
            Button25.Text = "设置"
            Button26.Text = "设置"
            Button50.Text = "恢复默认校准值"

        ElseIf Language = _Language.Chinese_T Then
            GroupBox1.Text = "數據校準"
            GroupBox2.Text = "S1"
            Button1.Text = "設置"
            Button2.Text = "設置"
            Button3.Text = "設置"
            Button4.Text = "設置"
            Button5.Text = "設置"
            Button6.Text = "設置"
            Button11.Text = "一鍵設置"
            Button8.Text = "恢復默認"
            GroupBox3.Text = "S2"
            Button16.Text = "設置"
            Button15.Text = "設置"
            Button14.Text = "設置"
            Button13.Text = "設置"
            Button12.Text = "設置"
            Button10.Text = "設置"
            Button7.Text = "一鍵設置"
            Button9.Text = "恢復默認"
            GroupBox4.Text = "電流"
            Button24.Text = "設置"
            Button23.Text = "設置"
            Button22.Text = "設置"
            Button21.Text = "設置"
            Button18.Text = "恢復默認"
            Button17.Text = "一鍵設置"
            GroupBox5.Text = "電池電壓"
            Label38.Text = "電壓"
            Button30.Text = "設置"
            Button20.Text = "恢復默認"
            Button19.Text = "一鍵設置"
            GroupBox6.Text = "溫度傳感器"
            Label48.Text = "電阻"
            Button29.Text = "設置"
            Button28.Text = "恢復默認"
            Button27.Text = "一鍵設置"
            GroupBox7.Text = "硬件版本信息"
            Label49.Text = "硬件版本"
            LblC_11.Text = "發布日期"
            Button25.Text = "設置"
            Button26.Text = "設置"
            Button50.Text = "恢復默認校準值"
        Else
            GroupBox1.Text = "Data Adjust"
            GroupBox2.Text = "S1"
            Button1.Text = "Set"
            Button2.Text = "Set"
            Button3.Text = "Set"
            Button4.Text = "Set"
            Button5.Text = "Set"
            Button6.Text = "Set"
            Button11.Text = "Set All"
            Button8.Text = "Default"
            GroupBox3.Text = "S2"
            Button16.Text = "Set"
            Button15.Text = "Set"
            Button14.Text = "Set"
            Button13.Text = "Set"
            Button12.Text = "Set"
            Button10.Text = "Set"
            Button7.Text = "Set All"
            Button9.Text = "Default"
            GroupBox4.Text = "Current"
            Button24.Text = "Set"
            Button23.Text = "Set"
            Button22.Text = "Set"
            Button21.Text = "Set"
            Button18.Text = "Default"
            Button17.Text = "Set All"
            GroupBox5.Text = "Battery Voltage"
            Label38.Text = "Volt."
            Button30.Text = "Set"
            Button20.Text = "Default"
            Button19.Text = "Set All"
            GroupBox6.Text = "Temperature Sensors"
            Label48.Text = "Res."
            Button29.Text = "Set"
            Button28.Text = "Default"
            Button27.Text = "Set All"
            GroupBox7.Text = "Hardware Information"
            Label49.Text = "Version"
            LblC_11.Text = "Issue Date"
            Button25.Text = "Set"
            Button26.Text = "Set"
            Button50.Text = "Restore default calibration"
        End If
    End Sub


    ''' <summary>
    ''' Writes the default S2 factors in one block of nine words starting at factor index 4.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        ' The password prompt runs before any check, so it appears even when a write is already
        ' pending or JZCSFlag is False.
        ShowPassWordInPutAdjust()


        ' A non-zero WriteJZData means an earlier request has not been taken yet. Returning here
        ' keeps JZDataBuf from being overwritten while that request still points at it.
        If ComCmd.WriteJZData <> 0 Then
            Return
        End If
        ' With JZCSFlag False, nothing is written.
        If JZCSFlag = False Then
            Return
        End If

        ' Indexes 4–6 and 10–12 belong to S2 and get 1000. Slots 3–5 land on indexes 7–9, which
        ' belong to S1, and get 65535, the value Set All uses to leave a factor as it is.
        ReDim JZDataBuf(8)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535
        JZDataBuf(6) = 1000
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000


        ' Setting the start address is the last step, after the whole buffer is filled.
        ComCmd.WriteJZData = Addr_Adjust_9000 + 4

        ' Clears every error mark on the form, not only those of S2.
        Me.Err.Clear()
    End Sub

    ''' <summary>
    ''' Sets the factor for current I1, factor index 13, against reading 40. It uses the same
    ''' formula as SetChannel with scale 10.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData <> 0 Then
            Return
        End If
        ' The zero check also keeps the division below from dividing by zero.
        If RealTimeData(40) = 0 Or JZCSFlag = False Then
            Return
        End If

        ReDim JZDataBuf(0)
        ' Example: reference 500 A × 10 × current factor 1000 ÷ reading 4000 gives 1250, which is
        ' accepted. A reading of 3500 gives about 1428, which is refused.
        JZDataBuf(0) = NumericUpDown13.Value * 10 * JZCSData(13) / RealTimeData(40)
        ' Here the 700–1300 test reads back the value already stored in JZDataBuf, whereas
        ' SetChannel tests the unrounded Double before storing it.
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 13
            Me.Err.SetError(NumericUpDown13, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData <> 0 Then
            Return
        End If
        If RealTimeData(41) = 0 Or JZCSFlag = False Then
            Return
        End If

        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown18.Value * 10 * JZCSData(14) / RealTimeData(41)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 14
            Me.Err.SetError(NumericUpDown18, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData <> 0 Then
            Return
        End If
        If RealTimeData(42) = 0 Or JZCSFlag = False Then
            Return
        End If

        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown17.Value * 10 * JZCSData(15) / RealTimeData(42)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 15
            Me.Err.SetError(NumericUpDown17, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub


    ''' <summary>
    ''' Resets only indexes 13–15 (I1–I3) to 1000. The neutral factor at index 16 is left untouched.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData <> 0 Then
            Return
        End If
        If JZCSFlag = False Then
            Return
        End If

        ReDim JZDataBuf(2)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000

        ComCmd.WriteJZData = Addr_Adjust_9000 + 13

        Me.Err.Clear()

    End Sub

    ''' <summary>
    ''' Set All for currents. It builds four slots from index 13 and sends them in one write even if
    ''' every slot ends up as 65535.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click ' 一键设置
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData <> 0 Then
            Return
        End If
        If JZCSFlag = False Then
            Return
        End If

        ' Slot order matches the single-channel buttons: I1 from reading 40, I2 from 41, I3 from
        ' 42. Each uses reference × 10 × factor ÷ reading.
        ReDim JZDataBuf(3)
        ' A zero reading leaves the slot at 65535 without an error mark and without a message.
        If RealTimeData(40) = 0 Then
            JZDataBuf(0) = 65535
        Else
            JZDataBuf(0) = NumericUpDown13.Value * 10 * JZCSData(13) / RealTimeData(40)
            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                Me.Err.SetError(NumericUpDown13, "")
            Else
                ' A refused slot gets a visible mark on its box instead of a message box, so the
                ' other slots can still be sent.
                Me.Err.SetError(NumericUpDown13, Info(info_Text.误差太大_不能写入))
                Me.Err.SetIconAlignment(NumericUpDown13, Windows.Forms.ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = 65535
            End If
        End If
        If RealTimeData(41) = 0 Then
            JZDataBuf(1) = 65535
        Else
            JZDataBuf(1) = NumericUpDown18.Value * 10 * JZCSData(14) / RealTimeData(41)
            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                Me.Err.SetError(NumericUpDown18, "")
            Else
                Me.Err.SetError(NumericUpDown18, Info(info_Text.误差太大_不能写入))
                Me.Err.SetIconAlignment(NumericUpDown18, Windows.Forms.ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = 65535
            End If
        End If

        If RealTimeData(42) = 0 Then
            JZDataBuf(2) = 65535
        Else
            JZDataBuf(2) = NumericUpDown17.Value * 10 * JZCSData(15) / RealTimeData(42)
            If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then
                Me.Err.SetError(NumericUpDown17, "")
            Else
                Me.Err.SetError(NumericUpDown17, Info(info_Text.误差太大_不能写入))
                Me.Err.SetIconAlignment(NumericUpDown17, Windows.Forms.ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = 65535
            End If
        End If

        ' Slot 3 (index 16, neutral) is always 65535. Only Button21 sets that factor.
        JZDataBuf(3) = 65535

        ' The four-word write starts at index 13, so slots 0–3 map to indexes 13–16.
        ComCmd.WriteJZData = Addr_Adjust_9000 + 13

    End Sub

    ''' <summary>
    ''' Battery voltage factor, index 17, from reading 80, with reference × 10. Example: 27.6 V × 10
    ''' × 1000 ÷ 270 is about 1022, which is accepted.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData <> 0 Then
            Return
        End If
        If RealTimeData(80) = 0 Or JZCSFlag = False Then
            Return
        End If

        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown14.Value * 10 * JZCSData(17) / RealTimeData(80)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 17
            Me.Err.SetError(NumericUpDown14, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Writes 1000 to index 17. It does not clear any error mark.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData <> 0 Then
            Return
        End If
        If JZCSFlag = False Then
            Return
        End If

        ReDim JZDataBuf(0)
        JZDataBuf(0) = 1000

        ComCmd.WriteJZData = Addr_Adjust_9000 + 17


    End Sub

    ''' <summary>
    ''' Same computation and window as Button30, but it leaves the error mark on NumericUpDown14 as
    ''' it was.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData <> 0 Then
            Return
        End If
        If RealTimeData(80) = 0 Or JZCSFlag = False Then
            Return
        End If

        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown14.Value * 10 * JZCSData(17) / RealTimeData(80)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 17
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Writes the version number to Addr_ModuleInfo + 10. There is no JZCSFlag check, so it goes
    ''' through even when JZCSFlag is False.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ShowPassWordInPutAdjust()


        If ComCmd.WriteJZData <> 0 Then
            Return
        End If

        ReDim JZDataBuf(0)
        ' The box value is multiplied by 10, so a version of 1.2 is written as 12.
        JZDataBuf(0) = NumericUpDown15.Value * 10
        ComCmd.WriteJZData = Addr_ModuleInfo + 10

    End Sub

    ''' <summary>
    ''' Writes the issue date as three consecutive words (year, month, day) starting at
    ''' Addr_ModuleInfo + 12.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData <> 0 Then
            Return
        End If

        ReDim JZDataBuf(2)
        ' The full year, such as 2000, is written as-is, not offset or shortened.
        JZDataBuf(0) = DateTimePicker1.Value.Year
        JZDataBuf(1) = DateTimePicker1.Value.Month
        JZDataBuf(2) = DateTimePicker1.Value.Day
        ComCmd.WriteJZData = Addr_ModuleInfo + 12
    End Sub

    ''' <summary>
    ''' Copies the stored reference values into their boxes. Assigning a Value outside a box's
    ''' Minimum/Maximum throws ArgumentOutOfRangeException, so the boxes' ranges must cover these
    ''' values.
    ''' </summary>
    Private Sub LoadXSValue()
        NumericUpDown4.Value = Mains_U12
        NumericUpDown5.Value = Mains_U23
        NumericUpDown6.Value = Mains_U31
        NumericUpDown1.Value = Mains_U1
        NumericUpDown2.Value = Mains_U2
        NumericUpDown3.Value = Mains_U3
        NumericUpDown10.Value = Gen_U12
        NumericUpDown9.Value = Gen_U23
        NumericUpDown8.Value = Gen_U31
        NumericUpDown7.Value = Gen_U1
        NumericUpDown12.Value = Gen_U2
        NumericUpDown11.Value = Gen_U3
        NumericUpDown13.Value = Load_I1
        NumericUpDown18.Value = Load_I2
        NumericUpDown17.Value = Load_I3
        NumericUpDown16.Value = Load_IN
        NumericUpDown14.Value = Voltage_B
        NumericUpDown15.Value = Version_No
        NumericUpDown19.Value = Sensor_Temp
    End Sub

    ''' <summary>
    ''' The reverse of LoadXSValue. Voltages are stored as whole numbers, while currents, battery
    ''' voltage and temperature keep their fractions.
    ''' </summary>
    Private Sub SaveXSValue()
        ' CUShort rounds to the nearest whole number with ties to even, so 380.5 becomes 380 and
        ' 381.5 becomes 382.
        Mains_U12 = CUShort(NumericUpDown4.Value)
        Mains_U23 = CUShort(NumericUpDown5.Value)
        Mains_U31 = CUShort(NumericUpDown6.Value)
        Mains_U1 = CUShort(NumericUpDown1.Value)
        Mains_U2 = CUShort(NumericUpDown2.Value)
        Mains_U3 = CUShort(NumericUpDown3.Value)
        Gen_U12 = CUShort(NumericUpDown10.Value)
        Gen_U23 = CUShort(NumericUpDown9.Value)
        Gen_U31 = CUShort(NumericUpDown8.Value)
        Gen_U1 = CUShort(NumericUpDown7.Value)
        Gen_U2 = CUShort(NumericUpDown12.Value)
        Gen_U3 = CUShort(NumericUpDown11.Value)
        Load_I1 = CDbl(NumericUpDown13.Value)
        Load_I2 = CDbl(NumericUpDown18.Value)
        Load_I3 = CDbl(NumericUpDown17.Value)
        Load_IN = CDbl(NumericUpDown16.Value)
        Voltage_B = CDbl(NumericUpDown14.Value)
        Sensor_Temp = CDbl(NumericUpDown19.Value)
    End Sub


    ''' <summary>
    ''' Sets every reference value to its default. The trailing comments give the units.
    ''' </summary>
    Private Sub InitXSValue()
        Mains_U12 = 380
        Mains_U23 = 380
        Mains_U31 = 380
        Mains_U1 = 220
        Mains_U2 = 220
        Mains_U3 = 220
        Gen_U12 = 380
        Gen_U23 = 380
        Gen_U31 = 380
        Gen_U1 = 220
        Gen_U2 = 220
        Gen_U3 = 220
        Load_I1 = 500           'A
        Load_I2 = 500               'A
        Load_I3 = 500           'A
        Load_IN = 500               'A
        Sensor_Temp = 300           '℃
        Sensor_Pressure = 300       'Kpa
        Sensor_Level = 300          '%
        Sensor_Flexible1 = 300      '%
        Sensor_Flexible2 = 300      '%
        Voltage_B = 27.6            'V
        Voltage_D = 27.6            'V
        Version_No = 1
    End Sub

    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InitXSValue()
        LoadXSValue()
    End Sub

    ''' <summary>
    ''' Reloads the default references into the boxes only. Nothing is written, and the JZCSFlag and
    ''' pending-write checks are not applied.
    ''' </summary>
    Private Sub Button50_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        ShowPassWordInPutAdjust()
        InitXSValue()
        LoadXSValue()
    End Sub

    ''' <summary>
    ''' Handles both the temperature Set and Set All buttons. Unlike the other channels, it computes
    ''' an additive offset at index 18 rather than a ratio factor.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click, Button29.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData <> 0 Then
            Return
        End If
        ' Reading 78 is the temperature sensor value that the offset is adjusted against.
        If RealTimeData(78) = 0 Or JZCSFlag = False Then
            Return
        End If

        ReDim JZDataBuf(0)
        Try
            ' New offset = target × 10 − reading + current offset. Example: target 25.0, reading
            ' 245 and current offset 0 give 250 − 245 + 0 = 5.
            JZDataBuf(0) = Cuint16(Cint16(CUShort(NumericUpDown19.Value * 10)) - Cint16(RealTimeData(78)) + Cint16(JZCSData(18)))
        Catch ex As Exception
            ' Any exception from the conversions yields 201, which the window below refuses, so a
            ' failed conversion shows the message instead of writing.
            JZDataBuf(0) = 201
        End Try

        ' Only 0–200 and 65336–65535 (65536 − 200) are written, so the 16-bit result must lie
        ' within 200 of zero counting wraparound. Everything between is refused.
        If JZDataBuf(0) < 65336 And JZDataBuf(0) > 200 Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        Else
            ComCmd.WriteJZData = Addr_Adjust_9000 + 18
        End If
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData <> 0 Then
            Return
        End If
        If RealTimeData(78) = 0 Or JZCSFlag = False Then
            Return
        End If

        ReDim JZDataBuf(0)

        JZDataBuf(0) = NumericUpDown14.Value * JZCSData(18) * 10 / (Math.Abs(JZCSData(18) - 1) + 1)
        If JZDataBuf(0) < 800 Or JZDataBuf(0) > 1400 Then
            ComCmd.WriteJZData = Addr_Adjust_9000 + 18
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Resets the temperature offset at index 18 to 0. The ratio factors reset to 1000 instead.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        ShowPassWordInPutAdjust()

        If ComCmd.WriteJZData <> 0 Then
            Return
        End If
        If JZCSFlag = False Then
            Return
        End If

        ReDim JZDataBuf(0)
        JZDataBuf(0) = 0
        ComCmd.WriteJZData = Addr_Adjust_9000 + 18

    End Sub

    ''' <summary>
    ''' After the password, one channel's factor, reference × scale × factor ÷ reading, to
    ''' Addr_Adjust_9000 + jz, as Button1 does; a factor outside 700–1300 is refused with the message.
    ''' </summary>
    Private Sub SetChannel(ByVal nud As NumericUpDown, ByVal scale As Integer, ByVal jz As Integer, ByVal reading As UInt16)
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData <> 0 Then Return
        If reading = 0 Or JZCSFlag = False Then Return
        ' The new factor scales the current factor by reference ÷ reading. A reading already equal
        ' to reference × scale keeps the factor unchanged.
        Dim factor As Double = nud.Value * scale * JZCSData(jz) / reading
        ' 700–1300 is 30% either side of 1000, the value the Default buttons write.
        If factor >= 700 And factor <= 1300 Then
            ReDim JZDataBuf(0)
            JZDataBuf(0) = factor
            ComCmd.WriteJZData = CUInt(Addr_Adjust_9000 + jz)
            Me.Err.SetError(nud, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' After the password, "Set All": the factors of consecutive channels from Addr_Adjust_9000 + first
    ''' on, each {box, reading index} or Nothing; a channel that is Nothing, unread or refused keeps
    ''' its factor (65535) and a refused one is marked, as Button17 does.
    ''' </summary>
    Private Sub SetChannels(ByVal first As Integer, ByVal ParamArray channels()() As Object)
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData <> 0 Then Return
        If JZCSFlag = False Then Return
        ' One slot per entry in channels, so the write covers indexes first to first +
        ' channels.Length − 1, including entries given as Nothing.
        ReDim JZDataBuf(channels.Length - 1)
        For i As Integer = 0 To channels.Length - 1
            ' Each slot starts as 65535, so an entry that is skipped or refused still occupies its
            ' position and keeps the later slots on their own indexes.
            JZDataBuf(i) = 65535
            ' Each entry is an Object array {box, reading index}. The lookups are late-bound, so a
            ' wrong order or type fails only at run time.
            If channels(i) Is Nothing OrElse RealTimeData(channels(i)(1)) = 0 Then Continue For
            Dim nud As NumericUpDown = channels(i)(0)
            ' There is no scale factor here, so this suits only the voltage channels, which pass
            ' scale 1 to SetChannel. The currents use ×10 in Button17.
            Dim factor As Double = nud.Value * JZCSData(first + i) / RealTimeData(channels(i)(1))
            If factor >= 700 And factor <= 1300 Then
                JZDataBuf(i) = factor
                Me.Err.SetError(nud, "")
            Else
                Me.Err.SetError(nud, Info(info_Text.误差太大_不能写入))
                Me.Err.SetIconAlignment(nud, Windows.Forms.ErrorIconAlignment.MiddleLeft)
            End If
        Next
        ' The start address is set even when every slot stayed 65535.
        ComCmd.WriteJZData = CUInt(Addr_Adjust_9000 + first)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' S1 phase 2 uses factor index 8 and reading 4. The S1 mapping runs box 4/5/6 → index
        ' 1/2/3 → reading 0/1/2 and box 1/2/3 → index 7/8/9 → reading 3/4/5.
        SetChannel(NumericUpDown2, 1, 8, RealTimeData(4))
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        SetChannel(NumericUpDown3, 1, 9, RealTimeData(5))
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        SetChannel(NumericUpDown4, 1, 1, RealTimeData(0))
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        SetChannel(NumericUpDown5, 1, 2, RealTimeData(1))
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        SetChannel(NumericUpDown6, 1, 3, RealTimeData(2))
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' The S2 mapping is box 7/12/11 → index 10/11/12 → reading 23/24/25 and box 10/9/8 → index
        ' 4/5/6 → reading 20/21/22.
        SetChannel(NumericUpDown7, 1, 10, RealTimeData(23))
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        SetChannel(NumericUpDown12, 1, 11, RealTimeData(24))
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        SetChannel(NumericUpDown11, 1, 12, RealTimeData(25))
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        SetChannel(NumericUpDown10, 1, 4, RealTimeData(20))
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        SetChannel(NumericUpDown9, 1, 5, RealTimeData(21))
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        SetChannel(NumericUpDown8, 1, 6, RealTimeData(22))
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        ' The neutral current, index 16 from reading 43, uses scale 10 like the other currents.
        SetChannel(NumericUpDown16, 10, 16, RealTimeData(43))
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' Nine entries from index 1. The three Nothing entries fill indexes 4–6, which belong to
        ' S2, and send 65535 there.
        SetChannels(1, New Object() {NumericUpDown4, 0}, New Object() {NumericUpDown5, 1}, New Object() {NumericUpDown6, 2}, Nothing, Nothing, Nothing,
                    New Object() {NumericUpDown1, 3}, New Object() {NumericUpDown2, 4}, New Object() {NumericUpDown3, 5})
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Nine entries from index 4. The Nothing entries fall on indexes 7–9, the S1 phase
        ' factors, so S1 keeps its values.
        SetChannels(4, New Object() {NumericUpDown10, 20}, New Object() {NumericUpDown9, 21}, New Object() {NumericUpDown8, 22}, Nothing, Nothing, Nothing,
                    New Object() {NumericUpDown7, 23}, New Object() {NumericUpDown12, 24}, New Object() {NumericUpDown11, 25})
    End Sub

    ''' <summary>The S1 defaults, as Button9 writes S2's, from Addr_Adjust_9000 + 1 on.</summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ShowPassWordInPutAdjust()
        If ComCmd.WriteJZData <> 0 Then Return
        If JZCSFlag = False Then Return
        ' Indexes 1–3 and 7–9 get 1000. Slots 3–5 land on indexes 4–6, which belong to S2, and get
        ' 65535.
        JZDataBuf = New UInt16() {1000, 1000, 1000, 65535, 65535, 65535, 1000, 1000, 1000}
        ComCmd.WriteJZData = Addr_Adjust_9000 + 1
        Me.Err.Clear()
    End Sub
End Class
