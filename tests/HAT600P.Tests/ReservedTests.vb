Imports HAT600Reserv1

''' <summary>
''' The reserved parts 002 (820: frm_Adjust and its cycle) and 003 (880: Frm_DateTime), joined by
''' the example's host on the stand-in.
''' </summary>
Public Class ReservedTests
    Implements IDisposable

    ''' <summary>
    ''' Registers the tests read back through Value("r…") live on this device, and its Link is what
    ''' the example's host is started on.
    ''' </summary>
    Private ReadOnly Stub As New Device()
    ''' <summary>
    ''' The timer returned by Program.Start; it is kept only so Dispose can stop it.
    ''' </summary>
    Private ReadOnly Cycle As Timer

    ''' <summary>The example's link and 820 cycle, with 8888 as the engineer's password.</summary>
    Public Sub New()
        ' Config name, monitor name and error flag are reset before Start, so the wait below
        ' passes only once the new link has cleared the error and filled in a config name.
        Common.ContrConfigName = ""
        Common.ContrMonitorName = ""
        Common.Com_Err = True
        Common.Language = Common._Language.Chinese_s
        Cycle = ReservedExample.Program.Start(Device.Link, "8888")
        ' And evaluates both sides, which is harmless here since both are plain reads.
        Pump(Function() Not Common.Com_Err And Common.ContrConfigName <> "", 10)
    End Sub

    ''' <summary>Answers the password prompt with the text, and every other dialog with OK.</summary>
    Private Shared Function Password(ByVal text As String) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim box As TextBox = f.Controls.OfType(Of TextBox)().FirstOrDefault()
                   ' A dialog without a text box is declined here, so the handler only ever types
                   ' into the password prompt.
                   If box Is Nothing Then Return False
                   box.Text = text
                   f.AcceptButton.PerformClick()
                   Return True
               End Function
    End Function

    Private Function OpenAdjust() As frm_Adjust
        Dim page As New frm_Adjust
        page.Show()
        ' Label4 showing 220 and JZCSFlag being set mean the readings have arrived, so no test
        ' edits a value before the page has filled itself in.
        Assert.True(Pump(Function() page.Label4.Text = "220" And Common.JZCSFlag, 10))
        Return page
    End Function

    <Fact>
    Public Sub TheCalibrationPageShowsReadingsWritesAFactorAfterThePasswordAndBlanksForAnotherModel()
        Dim page As frm_Adjust = OpenAdjust()
        Assert.Equal("121.0", page.Label46.Text)
        ' Against the 220 reading, 231 is 1.05 times as much, matching the 1050 expected in r9007.
        page.NumericUpDown1.Value = 231
        Dim shown As List(Of String) = Dialogs(Sub()
                                                   page.Button1.PerformClick()
                                                   Pump(Function() Stub.Value("r9007") = 1050, 5)
                                               End Sub, DialogResult.OK, Password("8888"))
        Assert.Equal(1050, Stub.Value("r9007"))
        ' Only one dialog appears, so the correct password brings no further message after the
        ' write.
        Assert.Single(shown)
        ' Choosing another model makes the open page blank its readings to "---" and disable its
        ' write button.
        Common.ContrConfigName = "HAT600P"
        Assert.True(Pump(Function() page.Label4.Text = "---" And Not page.Button1.Enabled, 3))
        page.Close()
    End Sub

    <Fact>
    Public Sub SetAllWritesTheFactorsInRangeAndMarksTheOthers()
        Dim page As frm_Adjust = OpenAdjust()
        page.NumericUpDown4.Value = 399
        page.NumericUpDown5.Value = 1000
        Dialogs(Sub()
                    page.Button11.PerformClick()
                    ' r9009 is the register waited on before all six are checked.
                    Pump(Function() Stub.Value("r9009") = 1005, 5)
                End Sub, DialogResult.OK, Password("8888"))
        ' Five factors reach their registers, while the one on NumericUpDown5 is refused and
        ' marked through the error provider instead.
        Assert.Equal({1050, 1000, 1003, 1000, 995, 1005}, {9001, 9002, 9003, 9007, 9008, 9009}.Select(Function(r) Stub.Value("r" & r)).ToArray())
        Assert.Equal(Common_820.Info(ParaSet_820.info_Text.误差太大_不能写入), page.Err.GetError(page.NumericUpDown5))
        page.Close()
    End Sub

    <Fact>
    Public Sub AFactorOutOfRangeIsRefusedAndAWrongPasswordStopsTheWrite()
        Dim page As frm_Adjust = OpenAdjust()
        page.NumericUpDown4.Value = 1000
        Dim shown As List(Of String) = Dialogs(Sub() page.Button4.PerformClick(), DialogResult.OK, Password("8888"))
        Assert.Contains(Common_820.Info(ParaSet_820.info_Text.误差太大_不能写入), shown)
        ' A refused factor leaves no write command pending, so nothing was queued before the
        ' password.
        Assert.Equal(0UI, Common.ComCmd.WriteJZData)
        page.NumericUpDown4.Value = 399
        shown = Dialogs(Sub()
                            page.Button4.PerformClick()
                            ' The command is waited on until it clears, so the wrong-password path
                            ' is checked only after the write has been abandoned.
                            Pump(Function() Common.ComCmd.WriteJZData = 0, 5)
                        End Sub, DialogResult.OK, Password("1"))
        Assert.Contains(Common_820.Info(ParaSet_820.info_Text.密码错误或无权操作), shown)
        ' r9001 is unchanged at 1000, since the rejected password stopped the write.
        Assert.Equal(1000, Stub.Value("r9001"))
        page.Close()
    End Sub

    <Fact>
    Public Sub TheSensorOffsetIsWrittenAsASigned16BitWord()
        Stub.Measure(1078, 305)
        Dim page As frm_Adjust = OpenAdjust()
        ' The measured 305 appears as 30.5, so the offset is handled in tenths.
        Assert.True(Pump(Function() page.Label55.Text = "30.5", 3))
        page.NumericUpDown19.Value = 30
        Dialogs(Sub()
                    page.Button29.PerformClick()
                    Pump(Function() Stub.Value("r9018") <> 0, 5)
                End Sub, DialogResult.OK, Password("8888"))
        ' Setting 30 against 30.5 gives −0.5, which is −5 in tenths, stored as the 16-bit word
        ' 65536 − 5 = 65531.
        Assert.Equal(65531, Stub.Value("r9018"))
        page.Close()
    End Sub

    <Fact>
    Public Sub TheDateTimeButtonsAskThePasswordAndWriteSettingsAndCounters()
        Dim page As New HAT600Reserv2.Frm_DateTime
        page.Show()
        page.NumericUpDown18.Value = 70000
        Assert.Single(Dialogs(Sub() page.Button14.PerformClick(), DialogResult.OK, Password("8888")))
        ' The correct password raises OperatePower to 1.
        Assert.Equal(1, Common.OperatePower)
        ' 70000 exceeds one 16-bit word: 70000 = 1 × 65536 + 4464, so r1151 receives 4464 and
        ' r1152 receives 1.
        Assert.True(Pump(Function() Stub.Value("r1151") = 4464 And Stub.Value("r1152") = 1, 5))
        page.ComboBox5.SelectedIndex = 3
        Dialogs(Sub() page.Button10.PerformClick(), DialogResult.OK, Password("8888"))
        Assert.True(Pump(Function() Stub.Value("r3407") = 3, 5))
        ' With nothing chosen on their selections, these buttons queue no write even after the
        ' correct password.
        For Each nothingChosen As Button In {page.Button16, page.Button15, page.Button18}
            Dialogs(Sub() nothingChosen.PerformClick(), DialogResult.OK, Password("8888"))
            Assert.Equal(0UI, Common.ComCmd.WriteJZData)
        Next
        page.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is stopped first, then the port is closed, and the device is disposed last.
        Cycle.Dispose()
        Define.COM.Close()
        Stub.Dispose()
    End Sub
End Class
