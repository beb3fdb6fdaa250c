''' <summary>
''' The reserved part 003 (HAT880's Frm_DateTime) with the stand-in and a running cycle.
''' </summary>
Public Class ReservedTests
    <Fact>
    Public Sub TheDateTimeButtonsAskThePasswordAndWriteSettingsAndCounters()
        Using stub As New Device()
            Dim main As FrmMain = OpenMain()
            main.ComboBox1.Text = "HAT660S"
            Connect(main)
            Define.InitValue(5) = "8888"
            Dim enter As Func(Of Form, Boolean) = Function(f)
                                                       Dim box As TextBox = f.Controls.OfType(Of TextBox)().FirstOrDefault()
                                                       If box Is Nothing Then Return False
                                                       box.Text = "8888"
                                                       f.AcceptButton.PerformClick()
                                                       Return True
                                                   End Function
            Dim page As New HAT600Reserv2.Frm_DateTime
            page.Show()
            page.NumericUpDown18.Value = 70000
            Assert.Single(Dialogs(Sub() page.Button14.PerformClick(), DialogResult.OK, enter))
            Assert.Equal(1, Common.OperatePower)
            Assert.True(Pump(Function() stub.Value("r1151") = 4464 And stub.Value("r1152") = 1, 5))
            page.ComboBox5.SelectedIndex = 3
            Dialogs(Sub() page.Button10.PerformClick(), DialogResult.OK, enter)
            Assert.True(Pump(Function() stub.Value("r3407") = 3, 5))
            Dialogs(Sub() page.Button16.PerformClick(), DialogResult.OK, enter)
            Assert.Equal(0UI, Common.ComCmd.WriteJZData)
            Assert.Throws(Of OverflowException)(Sub() Dialogs(Sub() page.Button15.PerformClick(), DialogResult.OK, enter))
            page.Close()
            main.Close()
        End Using
    End Sub
End Class
