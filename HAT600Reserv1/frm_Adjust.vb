' Implements an adjustment form that polls live readings and lets the user write a correction
' factor to the controller. On load it restores saved values, applies the language, sets the
' shared command flags so that adjustment data is read, and puts the date picker on the current
' time. Each Timer1 tick either blanks every reading and disables the buttons when communication
' fails or the monitored controller name differs from the configured one, or shows the
' RealTimeData values and enables the buttons. Closing the form clears the read flag and saves the
' values that loading restored.
Imports NorleNix
Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Public WithEvents LblC_11 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label54 As System.Windows.Forms.Label

    ''' <summary>
    ''' These are Shared, so they belong to the class rather than to one form instance and keep
    ''' their values when the form is closed and opened again; the pair-named fields start at 380
    ''' and the single-index ones at 220.
    ''' </summary>
    Private Shared Mains_U12 As UInt16 = 380
    Private Shared Mains_U23 As UInt16 = 380
    Private Shared Mains_U31 As UInt16 = 380
    Private Shared Mains_U1 As UInt16 = 220
    Private Shared Mains_U2 As UInt16 = 220
    Private Shared Mains_U3 As UInt16 = 220
    Private Shared Gen_U12 As UInt16 = 380
    Private Shared Gen_U23 As UInt16 = 380
    Private Shared Gen_U31 As UInt16 = 380
    Private Shared Gen_U1 As UInt16 = 220
    Private Shared Gen_U2 As UInt16 = 220
    Private Shared Gen_U3 As UInt16 = 220
    Private Shared S3_U12 As UInt16 = 380
    Private Shared S3_U23 As UInt16 = 380
    Private Shared S3_U31 As UInt16 = 380
    Private Shared S3_U1 As UInt16 = 220
    Private Shared S3_U2 As UInt16 = 220
    Private Shared S3_U3 As UInt16 = 220

    ''' <summary>
    ''' These are also Shared defaults: the Load_ fields start at 500, the Sensor_ fields at 300,
    ''' both Voltage_ fields at 27.6 and Version_No at 1.
    ''' </summary>
    Private Shared Load_I1 As Double = 500
    Private Shared Load_I2 As Double = 500
    Private Shared Load_I3 As Double = 500
    Private Shared Load_IN As Double = 500
    Private Shared Sensor_Temp As Double = 300
    Private Shared Sensor_Pressure As Double = 300
    Private Shared Sensor_Level As Double = 300
    Private Shared Sensor_Flexible1 As Double = 300
    Private Shared Sensor_Flexible2 As Double = 300
    Private Shared Voltage_B As Double = 27.6
    Private Shared Voltage_D As Double = 27.6
    Private Shared Version_No As Double = 1


    Private Sub frmAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Saved values are restored before Linguister runs, so any text it sets is applied after
        ' them.
        Call LoadXSValue()

        Linguister()
        ' A work number of 5 is left as it is; any other value becomes 4.
        If Common.WorkNum <> 5 Then Common.WorkNum = 4
        ' These flags on the shared Common.ComCmd object start the reading of adjustment data and
        ' monitor configuration, clear OnCommunicationSet and reset the times counter to 0;
        ' frmAdjust_FormClosing turns ReadJZData off again.
        Common.ComCmd.ReadJZData = True
        Common.ComCmd.RMonitorConfig = True
        Common.ComCmd.OnCommunicationSet = False
        Common.ComCmd.times = 0

        DateTimePicker1.Value = Now
        Common.debugPrint("" & FlowLayoutPanel1.Height, False)
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' VB's Or evaluates all three conditions. If any one is true, every reading shows "---"
        ' and every adjustment button is disabled, so no stale value can be seen or used for a
        ' write.
        If Common.ComData_Err Or Common.Com_Err Or Common.ContrMonitorName <> Common.ContrConfigName Then
            Label4.Text = "---"
            Label5.Text = "---"
            Label6.Text = "---"
            Label7.Text = "---"
            Label10.Text = "---"
            Label12.Text = "---"

            Label23.Text = "---"
            Label25.Text = "---"
            Label27.Text = "---"
            Label31.Text = "---"
            Label30.Text = "---"
            Label29.Text = "---"

            Label42.Text = "---"
            Label44.Text = "---"
            Label46.Text = "---"

            Label39.Text = "---"
            Label52.Text = "---"
            Label53.Text = "---"
            Label55.Text = "---"

            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button9.Enabled = False
            Button10.Enabled = False
            Button11.Enabled = False
            Button12.Enabled = False
            Button13.Enabled = False
            Button14.Enabled = False
            Button15.Enabled = False
            Button16.Enabled = False
            Button24.Enabled = False
            Button23.Enabled = False
            Button22.Enabled = False
            Button21.Enabled = False
            Button18.Enabled = False
            Button17.Enabled = False
            Button30.Enabled = False
            Button20.Enabled = False
            Button19.Enabled = False
            Button25.Enabled = False
            Button26.Enabled = False

            Button27.Enabled = False
            Button28.Enabled = False
            Button29.Enabled = False
            ' The early return leaves the labels blank until a later tick finds the link healthy
            ' again.
            Return
        End If

        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button9.Enabled = True
        Button10.Enabled = True
        Button11.Enabled = True
        Button12.Enabled = True
        Button13.Enabled = True
        Button14.Enabled = True
        Button15.Enabled = True
        Button16.Enabled = True
        Button24.Enabled = True
        Button23.Enabled = True
        Button22.Enabled = True
        Button21.Enabled = True
        Button18.Enabled = True
        Button17.Enabled = True
        Button30.Enabled = True
        Button20.Enabled = True
        Button19.Enabled = True
        Button25.Enabled = True
        Button26.Enabled = True

        Button27.Enabled = True
        Button28.Enabled = True
        Button29.Enabled = True

        ' The indices do not follow label order: Label4 to Label6 show indices 3 to 5, and Label7,
        ' Label10 and Label12 show indices 0 to 2. Button1_Click reads the value at index 3 shown
        ' here.
        Label4.Text = CStr(RealTimeData(3))
        Label5.Text = CStr(RealTimeData(4))
        Label6.Text = CStr(RealTimeData(5))
        Label7.Text = CStr(RealTimeData(0))
        Label10.Text = CStr(RealTimeData(1))
        Label12.Text = CStr(RealTimeData(2))

        Label23.Text = CStr(RealTimeData(23))
        Label25.Text = CStr(RealTimeData(24))
        Label27.Text = CStr(RealTimeData(25))
        Label31.Text = CStr(RealTimeData(20))
        Label30.Text = CStr(RealTimeData(21))
        Label29.Text = CStr(RealTimeData(22))


        ' These raw values are in tenths and are shown with one decimal, so a raw 276 appears as
        ' "27.6".
        Label42.Text = Format(RealTimeData(40) / 10, "0.0")
        Label44.Text = Format(RealTimeData(41) / 10, "0.0")
        Label46.Text = Format(RealTimeData(42) / 10, "0.0")

        Label53.Text = Format(RealTimeData(80) / 10, "0.0")

        ' Two raw values are markers rather than readings: 32767 shows "+ + +" and 65535 shows "#
        ' # #". Any other value is scaled by 10 like the labels above.
        If (RealTimeData(78) = 32767) Then
            Label55.Text = "+ + +"
        ElseIf (RealTimeData(78) = 65535) Then
            Label55.Text = "# # #"
        Else
            Label55.Text = Format(RealTimeData(78) / 10, "0.0")
        End If

        Label39.Text = Common.ContrMonitorHardVersion
        Label52.Text = Common.ContrMonitorHardVersionDate

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The password prompt comes first, before any check or calculation.
        Common_820.ShowPassWordInPutAdjust()

        ' A nonzero WriteJZData means a write request is still pending, so a second click does
        ' nothing until that request is finished.
        If Common.ComCmd.WriteJZData <> 0 Then
            Return
        End If

        ' A zero reading at index 3 would make the division below fail, so the click is ignored.
        ' It is also ignored while Common.JZCSFlag is False.
        If RealTimeData(3) = 0 Or Common.JZCSFlag = False Then
            Return
        End If

        ReDim JZDataBuf(0)
        ' The new factor equals the entered value times the current factor at JZCSData(7), divided
        ' by the live reading. For example, an entry of 400 with a factor of 1000 and a reading of
        ' 380 gives 400 × 1000 / 380 ≈ 1052.6.
        JZDataBuf(0) = NumericUpDown1.Value * JZCSData(7) / RealTimeData(3)

        ' Only results from 700 to 1300 inclusive are queued; 1052.6 passes, while an entry of 300
        ' against the same reading gives about 789.5, and an entry of 600 gives about 1578.9,
        ' which is rejected.
        If (JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300) Then
            ' The offset 7 matches the JZCSData(7) factor used above. Setting this value queues
            ' the write, and the check at the top of this method blocks new clicks while it is
            ' pending.
            Common.ComCmd.WriteJZData = 7 + Mod_Enum_820.Addr_Adjust_9000
            ' Clears any error marker shown next to NumericUpDown1.
            Err.SetError(NumericUpDown1, "")
        Else
            ' When the factor is out of range, nothing is queued and only an information message
            ' is shown.
            MsgBox(Common_820.Info(ParaSet_820.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_820.Info(ParaSet_820.info_Text.提示))
        End If
    End Sub

    Private Sub frmAdjust_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Stops the adjustment-data reading that frmAdjust_Load started.
        Common.ComCmd.ReadJZData = False

        ' Saves the values, matching the LoadXSValue call in frmAdjust_Load, so the next time the
        ' form opens it starts from them.
        Call SaveXSValue()
    End Sub

End Class
