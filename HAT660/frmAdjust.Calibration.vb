' Calibration screen of the adjust form: a timer shows live readings and enables or disables the
' buttons depending on link state, and each button turns a reference value typed by the user into
' a correction factor queued for writing through ComCmd. A factor is the entered value times the
' matching JZCSData entry, divided by the live reading, and is accepted only between 700 and 1300.
' Each button handler fills the shared JZDataBuf first and only then sets ComCmd.WriteJZData to a
' nonzero code, because that code marks the write as pending. Every button handler returns at once
' while a previous code is still set.
Imports NorleNix.Common
Imports System.IO.File

Partial Public Class frmAdjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pairings used by the click handlers: NumericUpDown1-3 go with RealTimeData(3..5),
    ''' NumericUpDown4-6 with RealTimeData(0..2), NumericUpDown7, 12 and 11 with
    ''' RealTimeData(23..25), and NumericUpDown10, 9 and 8 with RealTimeData(20..22).
    ''' </summary>
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents ButtonMR1 As System.Windows.Forms.Button
    Friend WithEvents ButtonYJ1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Shows per-input error icons. The one-key handler sets them for rejected channels, a
    ''' successful single-channel write clears that control's icon, and the reset handler clears all
    ''' of them.
    ''' </summary>
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonYJ3 As System.Windows.Forms.Button
    Friend WithEvents ButtonMR3 As System.Windows.Forms.Button
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Runs on every timer tick, so both the button states and the displayed readings follow the
    ''' current link state and device identity.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Only the model name HAT660B hides GroupBox4. Every other name shows it.
        If ContrMonitorName = "HAT660B" Then
            GroupBox4.Visible = False
        Else
            GroupBox4.Visible = True
        End If
        ' Any communication error flag, or a mismatch between the connected model and the
        ' configured model, blanks the readings and locks out writes. VB's Or evaluates all three
        ' operands.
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

            ' The secondary labels and the identity labels are blanked too, so no stale values
            ' from a different device stay on screen.
            Label131.Text = "---"
            Label132.Text = "---"
            Label133.Text = "---"
            Label134.Text = "---"
            Label135.Text = "---"
            Label201.Text = "---"
            Label202.Text = "---"
            Label203.Text = "---"
            Label204.Text = "---"
            ' Disabling the buttons keeps factors from being computed against readings of a
            ' faulted link or the wrong model.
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
        Else
            ' The buttons are re-enabled on each healthy tick, so recovery needs no extra action.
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
            ' Label numbering does not follow the RealTimeData index order. The voltage labels
            ' read indices 3-5 and the current labels read 0-2.
            Label111.Text = RealTimeData(3) '电压A
            Label112.Text = RealTimeData(4) '电压B
            Label113.Text = RealTimeData(5) '电压C

            Label114.Text = RealTimeData(0) '电流A
            Label115.Text = RealTimeData(1) '电流B
            Label116.Text = RealTimeData(2) '电流C

            Label121.Text = RealTimeData(23) '测量电压A
            Label122.Text = RealTimeData(24) '测量电压B
            Label123.Text = RealTimeData(25) '测量电压C

            Label124.Text = RealTimeData(20) '测量电流A
            Label125.Text = RealTimeData(21) '测量电流B
            Label126.Text = RealTimeData(22) '测量电流C

            ' Raw values are scaled down by ten and shown with one decimal. For example, 503
            ' displays as "50.3".
            Label131.Text = Format(RealTimeData(40) / 10, "0.0")
            Label132.Text = Format(RealTimeData(41) / 10, "0.0")
            Label133.Text = Format(RealTimeData(42) / 10, "0.0")

            Label201.Text = ContrMonitorName
            Label203.Text = ContrMonitorHardVersion
            Label204.Text = ContrMonitorHardVersionDate
        End If

    End Sub
    ''' <summary>
    ''' Single-channel write for the reading in RealTimeData(3), using reference NumericUpDown1 and
    ''' JZCSData(7).
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A nonzero WriteJZData means a write is still pending, so the click is ignored until that
        ' code is cleared.
        If ComCmd.WriteJZData Then Exit Sub
        ' A zero reading would cause a division by zero. JZCSFlag must be True before JZCSData is
        ' used.
        If RealTimeData(3) = 0 Or JZCSFlag = False Then Exit Sub
        ' ReDim without Preserve drops the previous buffer, so only this one factor is queued.
        ReDim JZDataBuf(0)
        ' For example, an entered 220 with JZCSData(7) = 1000 and a reading of 215 gives about
        ' 1023.3, which is accepted. A reading of 150 gives about 1466.7, which is rejected.
        JZDataBuf(0) = (NumericUpDown1.Value * JZCSData(7)) / RealTimeData(3)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ' For single-channel writes the code is 9000 plus the JZCSData index used (here 7). It
            ' is assigned last so the buffer is complete before the write is marked pending.
            ComCmd.WriteJZData = 9007
            Err.SetError(NumericUpDown1, "")
        Else
            ' On rejection nothing is queued and WriteJZData stays unchanged, so the user can
            ' correct the value and retry.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Clearing ReadJZData stops the read request before SaveXSValue persists the values.
    ''' </summary>
    Private Sub frmAdjust_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ComCmd.ReadJZData = False
        SaveXSValue()

    End Sub

    ''' <summary>
    ''' Same flow as Button1 for RealTimeData(4), with NumericUpDown2 and JZCSData(8). The code is
    ''' 9008.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(4) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown2.Value * JZCSData(8)) / RealTimeData(4)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9008
            Err.SetError(NumericUpDown2, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Same flow for RealTimeData(5), with NumericUpDown3 and JZCSData(9). The code is 9009.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(5) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown3.Value * JZCSData(9)) / RealTimeData(5)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9009
            Err.SetError(NumericUpDown3, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Queues a nine-slot buffer holding 1000 in slots 0-2 and 6-8 and &amp;HFFFF in slots 3-5,
    ''' under code 9001. It needs no live reading, only JZCSFlag.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMR1.Click
        If ComCmd.WriteJZData Then Exit Sub
        If JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(8)

        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        JZDataBuf(3) = &HFFFF
        JZDataBuf(4) = &HFFFF
        JZDataBuf(5) = &HFFFF
        JZDataBuf(6) = 1000
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000
        ComCmd.WriteJZData = 9001
        ' Clears every error icon, because all computed slots are replaced by the fixed values.
        Err.Clear()

    End Sub

    ''' <summary>
    ''' One-key write of six factors in one nine-slot buffer. Slot i is derived from JZCSData(i +
    ''' 1): slots 0-2 come from the currents and slots 6-8 from the voltages.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonYJ1.Click
        If ComCmd.WriteJZData Then Exit Sub
        If JZCSFlag = False Then Exit Sub

        ReDim JZDataBuf(8)

        ' Unlike the single-channel handlers, a zero reading does not abort the whole write. Only
        ' this slot gets &HFFFF.
        If RealTimeData(3) = 0 Then
            JZDataBuf(6) = &HFFFF
        Else
            JZDataBuf(6) = (NumericUpDown1.Value * JZCSData(7)) / RealTimeData(3)
            If JZDataBuf(6) >= 700 And JZDataBuf(6) <= 1300 Then
                Err.SetError(NumericUpDown1, "")
            Else
                ' An out-of-range factor is flagged with an icon next to its input instead of a
                ' message box. The slot is overwritten with &HFFFF and the other channels are
                ' still processed.
                Err.SetError(NumericUpDown1, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown1, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(6) = &HFFFF
            End If
        End If
        If RealTimeData(4) = 0 Then
            JZDataBuf(7) = &HFFFF
        Else
            JZDataBuf(7) = (NumericUpDown2.Value * JZCSData(8)) / RealTimeData(4)
            If JZDataBuf(7) >= 700 And JZDataBuf(7) <= 1300 Then
                Err.SetError(NumericUpDown2, "")
            Else
                Err.SetError(NumericUpDown2, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown2, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(7) = &HFFFF
            End If
        End If
        If RealTimeData(5) = 0 Then
            JZDataBuf(8) = &HFFFF
        Else
            JZDataBuf(8) = (NumericUpDown3.Value * JZCSData(9)) / RealTimeData(5)
            If JZDataBuf(8) >= 700 And JZDataBuf(8) <= 1300 Then
                Err.SetError(NumericUpDown3, "")
            Else
                Err.SetError(NumericUpDown3, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown3, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(8) = &HFFFF
            End If
        End If

        ' Slots 3-5 are never computed here and always carry &HFFFF, matching the reset handler.
        JZDataBuf(3) = &HFFFF
        JZDataBuf(4) = &HFFFF
        JZDataBuf(5) = &HFFFF

        ' Current channels use NumericUpDown4-6 against RealTimeData(0..2), the same pairings as
        ' Button4-6.
        If RealTimeData(0) = 0 Then
            JZDataBuf(0) = &HFFFF
        Else
            JZDataBuf(0) = (NumericUpDown4.Value * JZCSData(1)) / RealTimeData(0)
            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                Err.SetError(NumericUpDown4, "")
            Else
                Err.SetError(NumericUpDown4, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown4, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = &HFFFF
            End If
        End If
        If RealTimeData(1) = 0 Then
            JZDataBuf(1) = &HFFFF
        Else
            JZDataBuf(1) = (NumericUpDown5.Value * JZCSData(2)) / RealTimeData(1)
            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                Err.SetError(NumericUpDown5, "")
            Else
                Err.SetError(NumericUpDown5, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown5, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = &HFFFF
            End If
        End If
        If RealTimeData(2) = 0 Then
            JZDataBuf(2) = &HFFFF
        Else
            JZDataBuf(2) = (NumericUpDown6.Value * JZCSData(3)) / RealTimeData(2)
            If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then
                Err.SetError(NumericUpDown6, "")
            Else
                Err.SetError(NumericUpDown6, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown6, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = &HFFFF
            End If
        End If

        ' The write is queued even if every slot ended up as &HFFFF. No check is made that any
        ' factor was accepted.
        ComCmd.WriteJZData = 9001
    End Sub

    ''' <summary>
    ''' Single-channel write for RealTimeData(0) with NumericUpDown4 and JZCSData(1). It uses code
    ''' 9001, the same code as the nine-slot writes, but with a one-element buffer.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(0) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown4.Value * JZCSData(1)) / RealTimeData(0)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9001
            Err.SetError(NumericUpDown4, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' RealTimeData(1) with NumericUpDown5 and JZCSData(2), code 9002.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(1) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown5.Value * JZCSData(2)) / RealTimeData(1)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9002
            Err.SetError(NumericUpDown5, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' RealTimeData(2) with NumericUpDown6 and JZCSData(3), code 9003.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(2) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown6.Value * JZCSData(3)) / RealTimeData(2)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9003
            Err.SetError(NumericUpDown6, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' RealTimeData(23) with NumericUpDown7 and JZCSData(10), code 9010.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(23) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown7.Value * JZCSData(10)) / RealTimeData(23)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9010
            Err.SetError(NumericUpDown7, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' RealTimeData(24) is paired with NumericUpDown12, not NumericUpDown8. It uses JZCSData(11)
    ''' and code 9011.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(24) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown12.Value * JZCSData(11)) / RealTimeData(24)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9011
            Err.SetError(NumericUpDown12, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' RealTimeData(25) is paired with NumericUpDown11. It uses JZCSData(12) and code 9012.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(25) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown11.Value * JZCSData(12)) / RealTimeData(25)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9012
            Err.SetError(NumericUpDown11, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' RealTimeData(20) with NumericUpDown10 and JZCSData(4), code 9004. Here the JZCSData index
    ''' runs opposite to the control number.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(20) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown10.Value * JZCSData(4)) / RealTimeData(20)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9004
            Err.SetError(NumericUpDown10, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' RealTimeData(21) with NumericUpDown9 and JZCSData(5), code 9005.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(21) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown9.Value * JZCSData(5)) / RealTimeData(21)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9005
            Err.SetError(NumericUpDown9, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' RealTimeData(22) with NumericUpDown8 and JZCSData(6), code 9006.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If ComCmd.WriteJZData Then Exit Sub
        If RealTimeData(22) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = (NumericUpDown8.Value * JZCSData(6)) / RealTimeData(22)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 9006
            Err.SetError(NumericUpDown8, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub
End Class
