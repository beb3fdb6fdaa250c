''' <summary>
''' The members the two calibration pages (HAT600P's and HAT660's frmAdjust, one form in two copies)
''' lack: their texts, the reference values and the calibration writes. HAT660 compiles this file too.
''' </summary>
Partial Public Class frmAdjust
    ''' <summary>
    ''' The texts of the page in the current language.
    ''' </summary>
    Private Sub Linguister()
        ' k serves both as the column in each row below, after the control at index 0, and as the
        ' 1-based Choose index, so Language must be 0, 1 or 2.
        Dim k As Integer = Common.Language + 1
        ' Each row pairs a control with its three texts, so adding a control means adding one row
        ' in the same column order.
        For Each t As Object() In New Object()() {
            New Object() {Me, "数据校准", "數據校準", "Data Adjust"},
            New Object() {GroupBox1, "S1相电压", "S1相電壓", "S1 Phase Voltage"},
            New Object() {GroupBox2, "S1线电压", "S1線電壓", "S1 Line Voltage"},
            New Object() {GroupBox3, "S2电压", "S2電壓", "S2 Voltage"},
            New Object() {GroupBox4, "电流", "電流", "Current"},
            New Object() {GroupBox5, "电池电压", "電池電壓", "Battery Voltage"},
            New Object() {GroupBox6, "型号及温度传感器", "型號及溫度傳感器", "Model and Temperature Sensor"},
            New Object() {GroupBox7, "硬件版本信息", "硬件版本信息", "Hardware Information"},
            New Object() {GroupBox8, "默认校准", "默認校準", "Default Calibration"},
            New Object() {Label38, "电压", "電壓", "Volt."},
            New Object() {Label58, "型号", "型號", "Model"},
            New Object() {Label55, "温度", "溫度", "Temp."},
            New Object() {Label49, "硬件版本", "硬件版本", "Version"},
            New Object() {LblC_11, "发布日期", "發布日期", "Issue Date"},
            New Object() {Button27, "写入型号", "寫入型號", "Write Model"},
            New Object() {CheckBox1, "允许", "允許", "Allow"},
            New Object() {ButtonMR5, "全部恢复默认", "全部恢復默認", "All Default"},
            New Object() {ButtonDF, "恢复默认参考值", "恢復默認參考值", "Default References"}}
            ' The call is late-bound through Object, so every first element must expose a Text
            ' property; Me sets the form's caption.
            t(0).Text = t(k)
        Next
        ' Column heads that several groups share get the same text, with one loop per kind of
        ' heading.
        For Each head As Label In {Label20, Label13, Label26, Label47}
            head.Text = Choose(k, "通道", "通道", "Channel")
        Next
        For Each head As Label In {Label21, Label14, Label28, Label51, Label57}
            head.Text = Choose(k, "实测值", "實測值", "Reading")
        Next
        For Each head As Label In {Label37, Label15, Label32, Label54}
            head.Text = Choose(k, "参考值", "參考值", "Reference")
        Next
        For Each button As Button In {Button1, Button2, Button3, Button4, Button5, Button6, Button10, Button12, Button13, Button14, Button15, Button16,
                                      Button21, Button22, Button23, Button24, Button25, Button26, Button28, Button30}
            button.Text = Choose(k, "设置", "設置", "Set")
        Next
        For Each button As Button In {ButtonYJ1, ButtonYJ2, ButtonYJ3, ButtonYJ4}
            button.Text = Choose(k, "一键设置", "一鍵設置", "Set All")
        Next
        For Each button As Button In {ButtonMR1, ButtonMR2, ButtonMR3, ButtonMR4}
            button.Text = Choose(k, "恢复默认", "恢復默認", "Default")
        Next
        ' The caption and label arrays are matched by index and must stay the same length; the
        ' loop runs over labels, so a shorter captions array would throw.
        Dim captions() As String = {"Ua", "Ub", "Uc", "Uab", "Ubc", "Uca", "Ua", "Ub", "Uc", "Uab", "Ubc", "Uca", "Ia", "Ib", "Ic", "In"}
        Dim labels() As Label = {Label1, Label2, Label3, Label8, Label9, Label11, Label16, Label17, Label18, Label19, Label22, Label24, Label40, Label41, Label43, Label45}
        For i As Integer = 0 To labels.Length - 1
            labels(i).Text = captions(i)
        Next
    End Sub

    ''' <summary>The reference values kept from the last opening into the boxes.</summary>
    Private Sub LoadXSValue()
        ' Setting Value outside a box's Minimum to Maximum range throws, so each stored value must
        ' fit the range of its box.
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
    ''' Called from FormClosing so the next opening shows the same references; CUShort rounds the
    ''' box value and throws if it falls outside 0 to 65535.
    ''' </summary>
    Private Sub SaveXSValue()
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
    ''' Restores the values the field declarations start with; ButtonDF follows this with
    ''' LoadXSValue to show them.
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
        Load_I1 = 500
        Load_I2 = 500
        Load_I3 = 500
        Load_IN = 500
        Sensor_Temp = 300
        Voltage_B = 27.6
        Version_No = 1
    End Sub

    ''' <summary>
    ''' Writes one channel's factor, reference × scale × factor ÷ reading, to register Addr_Adjust_9000 + jz;
    ''' a factor outside 700–1300 is refused with the message.
    ''' </summary>
    Private Sub SetChannel(ByVal nud As NumericUpDown, ByVal scale As Integer, ByVal jz As Integer, ByVal reading As UInt16)
        ' This is the same pending-write guard every writer here uses; returning keeps the queued
        ' buffer intact.
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If reading = 0 Or (JZCSFlag = False) Then Exit Sub
        ' For a current box, scale 10 turns the reference into tenths: 50.0 gives 500, and with
        ' JZCSData 1000 and a reading of 502 the factor is 500 × 1000 ÷ 502 ≈ 996, which is inside
        ' the window.
        Dim factor As Double = nud.Value * scale * JZCSData(jz) / reading
        If factor >= 700 And factor <= 1300 Then
            ' The buffer is replaced only after the range check, so a refused factor leaves any
            ' earlier buffer as it was.
            ReDim JZDataBuf(0)
            JZDataBuf(0) = factor
            ' Set last, after the buffer holds the factor; the offset is the same jz that chose
            ' the JZCSData entry.
            ComCmd.WriteJZData = Addr_Adjust_9000 + jz
            Err.SetError(nud, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' One key: the factors of consecutive channels from Addr_Adjust_9000 + first on, each {box, scale, reading
    ''' index}; a channel that is Nothing, unread or refused keeps its factor (65535) and a refused
    ''' one is marked.
    ''' </summary>
    Private Sub SetChannels(ByVal first As Integer, ByVal ParamArray channels()() As Object)
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If (JZCSFlag = False) Then Exit Sub
        ' There is one slot per channel, using JZCSData(first + i) and written at Addr_Adjust_9000
        ' + first + i; Nothing entries still take a slot, so later channels keep their positions.
        ReDim JZDataBuf(channels.Length - 1)
        For i As Integer = 0 To channels.Length - 1
            ' Each slot starts at 65535, so a skipped or refused channel leaves its register as it
            ' is.
            JZDataBuf(i) = 65535
            ' OrElse stops before indexing a Nothing entry; a zero reading is skipped because it
            ' would divide by zero.
            If channels(i) Is Nothing OrElse RealTimeData(channels(i)(2)) = 0 Then Continue For
            Dim nud As NumericUpDown = channels(i)(0)
            ' This late-bound product is box value × scale × current factor ÷ reading, the same
            ' formula SetChannel uses.
            Dim factor As Double = nud.Value * channels(i)(1) * JZCSData(first + i) / RealTimeData(channels(i)(2))
            If factor >= 700 And factor <= 1300 Then
                JZDataBuf(i) = factor
                Err.SetError(nud, "")
            Else
                Err.SetError(nud, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(nud, ErrorIconAlignment.MiddleLeft)
            End If
        Next
        ' The write is queued even when every slot stayed 65535, and only after the whole buffer
        ' is filled.
        ComCmd.WriteJZData = Addr_Adjust_9000 + first
    End Sub

    ''' <summary>Writes the given defaults from Addr_Adjust_9000 + first on (65535 leaves a register as it is).</summary>
    Private Sub SetDefaults(ByVal first As Integer, ByVal ParamArray values() As UInt16)
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If (JZCSFlag = False) Then Exit Sub
        ' ParamArray builds a new array on each call, and that array becomes the buffer directly.
        JZDataBuf = values
        ComCmd.WriteJZData = Addr_Adjust_9000 + first
        ' All error icons go, since every written channel is now at a default.
        Err.Clear()
    End Sub

    ''' <summary>Writes words to the module information block from Addr_ModuleInfo + offset on.</summary>
    Private Sub SetModuleInfo(ByVal offset As Integer, ByVal ParamArray values() As UInt16)
        ' There is no JZCSFlag check here, because these words do not use JZCSData.
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        JZDataBuf = values
        ComCmd.WriteJZData = Addr_ModuleInfo + offset
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ' Scale is 10 because RealTimeData(40–43) hold currents in tenths; jz 13–16 match the four
        ' slots ButtonYJ2 writes.
        SetChannel(NumericUpDown13, 10, 13, RealTimeData(40))
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        SetChannel(NumericUpDown18, 10, 14, RealTimeData(41))
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        SetChannel(NumericUpDown17, 10, 15, RealTimeData(42))
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        SetChannel(NumericUpDown16, 10, 16, RealTimeData(43))
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        ' The reading RealTimeData(80) is shown in tenths too, hence scale 10; jz 17 is the single
        ' slot ButtonYJ4 writes.
        SetChannel(NumericUpDown14, 10, 17, RealTimeData(80))
    End Sub

    Private Sub ButtonYJ3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonYJ3.Click
        ' This writes nine slots from offset 4; the three Nothing entries put 65535 at offsets
        ' 7–9, where ButtonMR3 also leaves registers as they are. Scale is 1 because these
        ' readings are shown unscaled.
        SetChannels(4, New Object() {NumericUpDown10, 1, 20}, New Object() {NumericUpDown9, 1, 21}, New Object() {NumericUpDown8, 1, 22}, Nothing, Nothing, Nothing,
                    New Object() {NumericUpDown7, 1, 23}, New Object() {NumericUpDown12, 1, 24}, New Object() {NumericUpDown11, 1, 25})
    End Sub

    Private Sub ButtonYJ2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonYJ2.Click
        ' Offsets 13–16 take the four currents, each with scale 10 like Button24 to Button21.
        SetChannels(13, New Object() {NumericUpDown13, 10, 40}, New Object() {NumericUpDown18, 10, 41}, New Object() {NumericUpDown17, 10, 42}, New Object() {NumericUpDown16, 10, 43})
    End Sub

    Private Sub ButtonYJ4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonYJ4.Click
        SetChannels(17, New Object() {NumericUpDown14, 10, 80})
    End Sub

    Private Sub ButtonMR3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMR3.Click
        ' This covers offsets 4–12; the three 65535 values keep offsets 7–9 as they are.
        SetDefaults(4, 1000, 1000, 1000, 65535, 65535, 65535, 1000, 1000, 1000)
    End Sub

    Private Sub ButtonMR2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMR2.Click
        SetDefaults(13, 1000, 1000, 1000, 1000)
    End Sub

    Private Sub ButtonMR4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMR4.Click
        SetDefaults(17, 1000)
    End Sub

    ''' <summary>Every factor back to 1000 and the sensor offset to 0.</summary>
    Private Sub ButtonMR5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMR5.Click
        ' Seventeen factors go to offsets 1–17, then 0 goes to offset 18 for the sensor offset.
        SetDefaults(1, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 0)
    End Sub

    ''' <summary>
    ''' The temperature sensor's offset (register 9018): reference - reading + offset now, refused
    ''' outside -200 to 200.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        If ComCmd.WriteJZData <> 0 Or JZCSFlag = False Then Exit Sub
        ' JZCSData(18) holds the offset now applied, so the new offset adds what is still missing:
        ' reference 300, reading 310 and offset 4 give 300 − 310 + 4 = −6, which is inside the
        ' window. The Decimal result is rounded to Integer.
        Dim offset As Integer = NumericUpDown19.Value - RealTimeData(79) + Cint16(JZCSData(18))
        If offset < -200 Or offset > 200 Then
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        JZDataBuf(0) = Cuint16(offset)
        ComCmd.WriteJZData = 9018
    End Sub

    ''' <summary>The hardware version (tenths) to Addr_ModuleInfo + 10.</summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ' The version is stored in tenths, so 1.2 becomes 12.
        SetModuleInfo(10, NumericUpDown15.Value * 10)
    End Sub

    ''' <summary>The issue date to Addr_ModuleInfo + 12 to 14.</summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ' Only the last two digits of the year are kept, so a year ending in 05 is written as 5.
        SetModuleInfo(12, DateTimePicker1.Value.Year Mod 100, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
    End Sub

    ''' <summary>The chosen model name, two characters a word, to Addr_ModuleInfo + 0 to 7, where allowed.</summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        ' Nothing is written unless the Allow box is ticked.
        If Not CheckBox1.Checked Then Exit Sub
        ' The name is padded with Chr(0) to 16 characters to fill eight words; a longer name keeps
        ' only its first 16, since the loop reads no further.
        Dim name As String = ComboBox1.Text.PadRight(16, Chr(0))
        Dim words(7) As UInt16
        For i As Integer = 0 To 7
            ' The first character goes in the high byte: "AB" gives 65 × 256 + 66 = 16706, and the
            ' padding makes the trailing words 0.
            words(i) = Asc(name(i * 2)) * 256 + Asc(name(i * 2 + 1))
        Next
        SetModuleInfo(0, words)
    End Sub

    Private Sub ButtonDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDF.Click
        ' Only the boxes change; nothing is sent until a Set button is pressed.
        InitXSValue()
        LoadXSValue()
    End Sub
End Class
