' Drives a calibration screen. A timer keeps copying the shared RealTimeData and ModuleData values
' into labels, and enables the write buttons only while no communication error flag is set and
' ContrMonitorName equals ContrConfigName. Each write button turns an entered reference value into
' a factor (entered × JZCSData(k) ÷ live reading) and keeps it only inside 700–1300. It then
' places the factor in the shared JZDataBuf and sets ComCmd.WriteJZData to a nonzero request code.
' While that code stays nonzero every write handler returns at once, so only one request is held
' at a time. Closing the form clears ComCmd.ReadJZData and calls SaveXSValue.
Imports System
Imports NorleNix

Partial Public Class frmAdjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every Timer1 tick and rebuilds the whole screen state from shared values, so the
    ''' display follows communication state without any other call.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' GroupBox4 is hidden for the HAT600P and HAT600PB models and shown for any other name;
        ' this runs before the error check, so it applies even while readings are blanked.
        If ContrMonitorName = "HAT600P" Or ContrMonitorName = "HAT600PB" Then
            GroupBox4.Visible = False
        Else
            GroupBox4.Visible = True
        End If

        ' When ComData_Err or Com_Err is set, or ContrMonitorName differs from ContrConfigName,
        ' every reading shows "---" and all write buttons are disabled, so no factor can be
        ' computed from stale or mismatched readings; Exit Sub skips the refresh below.
        If ComData_Err = True Or Com_Err = True Or ContrMonitorName <> ContrConfigName Then
            Label111.Text = "---"
            Label112.Text = "---"
            Label113.Text = "---"
            Label114.Text = "---"
            Label115.Text = "---"
            Label116.Text = "---"
            Label121.Text = "---"
            Label122.Text = "---"
            Label123.Text = "---"
            Label124.Text = "---"
            Label125.Text = "---"
            Label126.Text = "---"
            Label131.Text = "---"
            Label132.Text = "---"
            Label133.Text = "---"
            Label134.Text = "---"
            Label135.Text = "---"
            Label201.Text = "---"
            Label202.Text = "---"
            Label203.Text = "---"
            Label204.Text = "---"
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            ButtonYJ3.Enabled = False
            ButtonMR1.Enabled = False
            ButtonMR3.Enabled = False
            Button10.Enabled = False
            ButtonYJ1.Enabled = False
            Button12.Enabled = False
            Button13.Enabled = False
            Button14.Enabled = False
            Button15.Enabled = False
            Button16.Enabled = False
            Button24.Enabled = False
            Button23.Enabled = False
            Button22.Enabled = False
            Button21.Enabled = False
            Button28.Enabled = False
            ButtonMR2.Enabled = False
            ButtonYJ2.Enabled = False
            Button30.Enabled = False
            ButtonMR4.Enabled = False
            ButtonYJ4.Enabled = False
            Button25.Enabled = False
            Button26.Enabled = False
            ButtonMR5.Enabled = False
            Exit Sub

        End If

        ' The same buttons are re-enabled on every healthy tick, which undoes the disabling above
        ' as soon as the flags clear and the names match.
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        ButtonYJ3.Enabled = True
        ButtonMR1.Enabled = True
        ButtonMR3.Enabled = True
        Button10.Enabled = True
        ButtonYJ1.Enabled = True
        Button12.Enabled = True
        Button13.Enabled = True
        Button14.Enabled = True
        Button15.Enabled = True
        Button16.Enabled = True
        Button24.Enabled = True
        Button23.Enabled = True
        Button22.Enabled = True
        Button21.Enabled = True
        Button28.Enabled = True
        ButtonMR2.Enabled = True
        ButtonYJ2.Enabled = True
        Button30.Enabled = True
        ButtonMR4.Enabled = True
        ButtonYJ4.Enabled = True
        Button25.Enabled = True
        Button26.Enabled = True
        ButtonMR5.Enabled = True

        ' Row 11x shows RealTimeData 3–5 first and 0–2 after, matching the handlers: Label111
        ' shows the reading Button1 divides by, Label114 the one Button4 divides by.
        Label111.Text = CStr(RealTimeData(3))
        Label112.Text = CStr(RealTimeData(4))
        Label113.Text = CStr(RealTimeData(5))
        Label114.Text = CStr(RealTimeData(0))
        Label115.Text = CStr(RealTimeData(1))
        Label116.Text = CStr(RealTimeData(2))

        ' Row 12x follows the same order for readings 23–25 and 20–22, the divisors of Button16,
        ' 15, 14 and Button13, 12, 10.
        Label121.Text = CStr(RealTimeData(23))
        Label122.Text = CStr(RealTimeData(24))
        Label123.Text = CStr(RealTimeData(25))
        Label124.Text = CStr(RealTimeData(20))
        Label125.Text = CStr(RealTimeData(21))
        Label126.Text = CStr(RealTimeData(22))

        ' These values are held as tenths: dividing by 10 and formatting with "0.0" turns a raw
        ' 2305 into "230.5". Index 79 is shown unscaled.
        Label131.Text = Format(RealTimeData(40) / 10, "0.0")
        Label132.Text = Format(RealTimeData(41) / 10, "0.0")
        Label133.Text = Format(RealTimeData(42) / 10, "0.0")
        Label134.Text = Format(RealTimeData(43) / 10, "0.0")
        Label135.Text = CStr(RealTimeData(79))

        Label202.Text = Format(RealTimeData(80) / 10, "0.0")
        Label201.Text = ContrMonitorName

        ' The version is shown as "V" plus tenths, so a raw 12 gives "V1.2"; ModuleData 12–14 are
        ' each padded to two digits and joined by dashes, so 3, 7, 9 give "03-07-09".
        Label203.Text = "V" + Format(ModuleData(10) / 10, "0.0")
        Label204.Text = Format(ModuleData(12), "00") & "-" & Format(ModuleData(13), "00") & "-" & Format(ModuleData(14), "00")
    End Sub

    ''' <summary>
    ''' Single-channel write for the reading in Label111: factor = NumericUpDown1 × JZCSData(7) ÷
    ''' RealTimeData(3). The request code is 9000 plus the JZCSData index used, here 9007; the same
    ''' rule gives 9001–9012 across the single-channel handlers.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A nonzero WriteJZData means an earlier request is still set, so the click is ignored
        ' instead of overwriting JZDataBuf underneath it.
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        ' A zero reading would divide by zero; the click is also ignored while JZCSFlag is False.
        ' Both cases exit without any message.
        If RealTimeData(3) = 0 Or (JZCSFlag = False) Then Exit Sub
        ' ReDim without Preserve discards any earlier buffer content and leaves exactly one slot
        ' for this channel.
        ReDim JZDataBuf(0)
        ' Example: entry 220, JZCSData(7) 1000 and reading 200 give 1100, which passes; a reading
        ' of 100 gives 2200, which is rejected.
        JZDataBuf(0) = NumericUpDown1.Value * JZCSData(7) / RealTimeData(3)

        ' Only factors from 700 to 1300 inclusive are requested. Outside that window a message box
        ' appears and WriteJZData stays 0, so nothing is sent.
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9007
            ' An empty message clears any error icon that the all-channel handler left on this
            ' control.
            Err.SetError(NumericUpDown1, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' On closing, ComCmd.ReadJZData is cleared before SaveXSValue runs; the close itself is never
    ''' cancelled here.
    ''' </summary>
    Private Sub frmAdjust_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ComCmd.ReadJZData = False
        SaveXSValue()

    End Sub

    ''' <summary>
    ''' Same flow as Button1 for Label112: NumericUpDown2 × JZCSData(8) ÷ RealTimeData(4), request
    ''' 9008.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(4) = 0 Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown2.Value * JZCSData(8) / RealTimeData(4)

        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9008
            Err.SetError(NumericUpDown2, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Label113: NumericUpDown3 × JZCSData(9) ÷ RealTimeData(5), request 9009.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(5) = 0 Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown3.Value * JZCSData(9) / RealTimeData(5)

        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9009
            Err.SetError(NumericUpDown3, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Fills a nine-slot buffer without reading any entry. Slots 0–2 and 6–8 get 1000, the middle
    ''' of the accepted 700–1300 window, and slots 3–5 get 65535, the value the all-channel handler
    ''' uses for slots it does not fill. It sends 9001 like that handler and, unlike the others, is
    ''' not blocked by a zero reading.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMR1.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub

        If (JZCSFlag = False) Then Exit Sub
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
        ComCmd.WriteJZData = 9001
        ' Err.Clear removes every error icon set through Err, since this write uses no entered
        ' value.
        Err.Clear()

    End Sub

    ''' <summary>
    ''' Builds one nine-slot request for six channels at once. Slot i uses JZCSData(i+1), so slots
    ''' 0–2 come from NumericUpDown4–6 and slots 6–8 from NumericUpDown1–3, while slots 3–5 are
    ''' always 65535. A channel with a zero reading or an out-of-window factor gets 65535 rather
    ''' than stopping the write. A rejected channel is marked by an error icon at the left of its
    ''' control instead of a message box.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonYJ1.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(8)
        ' A zero reading sets the slot to 65535 so no division happens; any earlier error icon on
        ' the control is left unchanged in this case.
        If RealTimeData(3) = 0 Then
            JZDataBuf(6) = 65535
        Else
            JZDataBuf(6) = NumericUpDown1.Value * JZCSData(7) / RealTimeData(3)

            If JZDataBuf(6) >= 700 And JZDataBuf(6) <= 1300 Then

                Err.SetError(NumericUpDown1, "")
            Else
                Err.SetError(NumericUpDown1, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown1, ErrorIconAlignment.MiddleLeft)
                ' The rejected factor, for example 220 × 1000 ÷ 150 ≈ 1467, is replaced with 65535
                ' so it is not sent as a factor.
                JZDataBuf(6) = 65535
            End If
        End If

        If RealTimeData(4) = 0 Then
            JZDataBuf(7) = 65535
        Else
            JZDataBuf(7) = NumericUpDown2.Value * JZCSData(8) / RealTimeData(4)

            If JZDataBuf(7) >= 700 And JZDataBuf(7) <= 1300 Then

                Err.SetError(NumericUpDown2, "")
            Else
                Err.SetError(NumericUpDown2, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown2, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(7) = 65535
            End If
        End If

        If RealTimeData(5) = 0 Then
            JZDataBuf(8) = 65535
        Else
            JZDataBuf(8) = NumericUpDown3.Value * JZCSData(9) / RealTimeData(5)

            If JZDataBuf(8) >= 700 And JZDataBuf(8) <= 1300 Then

                Err.SetError(NumericUpDown3, "")
            Else
                Err.SetError(NumericUpDown3, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown3, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(8) = 65535
            End If
        End If
        ' This handler never computes values for slots 3–5.
        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535

        If RealTimeData(0) = 0 Then
            JZDataBuf(0) = 65535
        Else
            JZDataBuf(0) = NumericUpDown4.Value * JZCSData(1) / RealTimeData(0)

            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then

                Err.SetError(NumericUpDown4, "")
            Else
                Err.SetError(NumericUpDown4, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown4, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = 65535
            End If
        End If


        If RealTimeData(1) = 0 Then
            JZDataBuf(1) = 65535
        Else
            JZDataBuf(1) = NumericUpDown5.Value * JZCSData(2) / RealTimeData(1)

            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then

                Err.SetError(NumericUpDown5, "")
            Else
                Err.SetError(NumericUpDown5, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown5, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = 65535
            End If
        End If

        If RealTimeData(2) = 0 Then
            JZDataBuf(2) = 65535
        Else
            JZDataBuf(2) = NumericUpDown6.Value * JZCSData(3) / RealTimeData(2)

            If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then

                Err.SetError(NumericUpDown6, "")
            Else
                Err.SetError(NumericUpDown6, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown6, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = 65535
            End If
        End If
        ' 9001 is set even if every slot ended as 65535, so a request is placed whenever the two
        ' guards at the top pass.
        ComCmd.WriteJZData = 9001

    End Sub

    ''' <summary>
    ''' Label114: NumericUpDown4 × JZCSData(1) ÷ RealTimeData(0), sent as 9001 with a one-slot
    ''' buffer, the same code the nine-slot handlers use.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(0) = 0 Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown4.Value * JZCSData(1) / RealTimeData(0)

        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9001
            Err.SetError(NumericUpDown4, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Label115: NumericUpDown5 × JZCSData(2) ÷ RealTimeData(1), request 9002.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(1) = 0 Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown5.Value * JZCSData(2) / RealTimeData(1)

        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9002
            Err.SetError(NumericUpDown5, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Label116: NumericUpDown6 × JZCSData(3) ÷ RealTimeData(2), request 9003.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(2) = 0 Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown6.Value * JZCSData(3) / RealTimeData(2)

        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9003
            Err.SetError(NumericUpDown6, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub
    ''' <summary>
    ''' Label121: NumericUpDown7 × JZCSData(10) ÷ RealTimeData(23), request 9010.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(23) = 0 Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown7.Value * JZCSData(10) / RealTimeData(23)

        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9010
            Err.SetError(NumericUpDown7, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If

    End Sub
    ''' <summary>
    ''' Label122: NumericUpDown12 × JZCSData(11) ÷ RealTimeData(24), request 9011.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(24) = 0 Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown12.Value * JZCSData(11) / RealTimeData(24)

        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9011
            Err.SetError(NumericUpDown12, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Label123: NumericUpDown11 × JZCSData(12) ÷ RealTimeData(25), request 9012.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(25) = 0 Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown11.Value * JZCSData(12) / RealTimeData(25)

        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9012
            Err.SetError(NumericUpDown11, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Label124: NumericUpDown10 × JZCSData(4) ÷ RealTimeData(20), request 9004.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(20) = 0 Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown10.Value * JZCSData(4) / RealTimeData(20)

        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9004
            Err.SetError(NumericUpDown10, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Label125: NumericUpDown9 × JZCSData(5) ÷ RealTimeData(21), request 9005.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(21) = 0 Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown9.Value * JZCSData(5) / RealTimeData(21)

        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9005
            Err.SetError(NumericUpDown9, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Label126: NumericUpDown8 × JZCSData(6) ÷ RealTimeData(22), request 9006.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(22) = 0 Or (JZCSFlag = False) Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown8.Value * JZCSData(6) / RealTimeData(22)

        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9006
            Err.SetError(NumericUpDown8, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>The wheel scrolls the page wherever the mouse is.</summary>
    Private Sub FlowLayoutPanel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlowLayoutPanel1.MouseEnter, Me.MouseEnter, Panel1.MouseEnter
        ' Giving FlowLayoutPanel1 the focus routes mouse wheel input to it, so it scrolls even
        ' when the pointer entered over the form or Panel1.
        FlowLayoutPanel1.Focus()
    End Sub
End Class
