' Edits network settings held in the shared IndataConfig array: an on/off flag, four four-part
' addresses and a six-byte MAC address. ReadValue copies array slots into the controls and
' WriteValue copies them back, so both must use the same slot numbers. The form reads on load and
' writes on close, and when it is re-enabled or shown, ReadValueFlag chooses the direction. The
' checkbox gates Panel2, and the key handlers make the six MAC boxes act as one field.
Imports NorleNix.Common

Public Class Frm_Network
    Private Sub Frm_Net_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Returns early, with no copy either way, when frToggled() is False.
        If Not frToggled() Then Exit Sub
        If ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Net_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Net_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()

        ReadValue()

    End Sub

    Private Sub ReadValue()
        Try
            ' Any stored value other than 1 shows as unchecked.
            CheckBox1.Checked = (IndataConfig(276) = 1)

            ' The four address controls use slots 278-281 and 288-299, while the MAC bytes sit
            ' between them in 282-287.
            IpAddr1.Addr1 = IndataConfig(278)
            IpAddr1.Addr2 = IndataConfig(279)
            IpAddr1.Addr3 = IndataConfig(280)
            IpAddr1.Addr4 = IndataConfig(281)


            IpAddr2.Addr1 = IndataConfig(288)
            IpAddr2.Addr2 = IndataConfig(289)
            IpAddr2.Addr3 = IndataConfig(290)
            IpAddr2.Addr4 = IndataConfig(291)

            IpAddr3.Addr1 = IndataConfig(292)
            IpAddr3.Addr2 = IndataConfig(293)
            IpAddr3.Addr3 = IndataConfig(294)
            IpAddr3.Addr4 = IndataConfig(295)

            IpAddr4.Addr1 = IndataConfig(296)
            IpAddr4.Addr2 = IndataConfig(297)
            IpAddr4.Addr3 = IndataConfig(298)
            IpAddr4.Addr4 = IndataConfig(299)


            ' Pads the hex text and keeps the last two digits: 10 gives "A", then "00A", then
            ' "0A". A value above 255 loses its high digits, so 256 shows as "00".
            MAC1.Text = Strings.Right("00" & Hex(IndataConfig(282)), 2)
            MAC2.Text = Strings.Right("00" & Hex(IndataConfig(283)), 2)
            MAC3.Text = Strings.Right("00" & Hex(IndataConfig(284)), 2)
            MAC4.Text = Strings.Right("00" & Hex(IndataConfig(285)), 2)
            MAC5.Text = Strings.Right("00" & Hex(IndataConfig(286)), 2)
            MAC6.Text = Strings.Right("00" & Hex(IndataConfig(287)), 2)

            ' Called directly because assigning Checked its current value raises no
            ' CheckedChanged, which would leave Panel2 out of step.
            CheckBox1_CheckedChanged(New Object, New System.EventArgs)

        Catch ex As Exception
            ' An exception stops the copy partway, so controls already assigned keep their new
            ' values.
            MsgBox(Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Stores 1 or 0 so that ReadValue's test for 1 round-trips.
            IndataConfig(276) = IIf(CheckBox1.Checked, 1, 0)

            IndataConfig(278) = IpAddr1.Addr1
            IndataConfig(279) = IpAddr1.Addr2
            IndataConfig(280) = IpAddr1.Addr3
            IndataConfig(281) = IpAddr1.Addr4

            IndataConfig(288) = IpAddr2.Addr1
            IndataConfig(289) = IpAddr2.Addr2
            IndataConfig(290) = IpAddr2.Addr3
            IndataConfig(291) = IpAddr2.Addr4

            IndataConfig(292) = IpAddr3.Addr1
            IndataConfig(293) = IpAddr3.Addr2
            IndataConfig(294) = IpAddr3.Addr3
            IndataConfig(295) = IpAddr3.Addr4

            IndataConfig(296) = IpAddr4.Addr1
            IndataConfig(297) = IpAddr4.Addr2
            IndataConfig(298) = IpAddr4.Addr3
            IndataConfig(299) = IpAddr4.Addr4

            ' The "&H0" prefix makes an empty box parse as 0 and "A" parse as 10. Non-hex text
            ' throws, which skips this and every later slot.
            IndataConfig(282) = CLng("&H0" & MAC1.Text)
            IndataConfig(283) = CLng("&H0" & MAC2.Text)
            IndataConfig(284) = CLng("&H0" & MAC3.Text)
            IndataConfig(285) = CLng("&H0" & MAC4.Text)
            IndataConfig(286) = CLng("&H0" & MAC5.Text)
            IndataConfig(287) = CLng("&H0" & MAC6.Text)

        Catch ex As Exception
            MsgBox(Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Sub Linguister()
        ' Any language other than the two Chinese variants falls through to English.
        If Language = _Language.Chinese_s Then
            CheckBox1.Text = "网络通信"
            Label5.Text = "IP地址"
            Label2.Text = "子网掩码"
            Label1.Text = "默认网关"
            Label3.Text = "DNS地址"
            Label4.Text = "MAC地址"

        ElseIf Language = _Language.Chinese_T Then
            CheckBox1.Text = "網絡通信"
            Label5.Text = "IP地址"
            Label2.Text = "子網掩碼"
            Label1.Text = "默認網關"
            Label3.Text = "DNS地址"
            Label4.Text = "MAC地址"


        Else
            CheckBox1.Text = "NetWork"
            Label5.Text = "IP Address"
            Label2.Text = "Subnet Mask"
            Label1.Text = "Gateway"
            Label3.Text = "DNS Address"
            Label4.Text = "MAC Address"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The panel, and so every address and MAC box inside it, can be edited only while the
        ' checkbox is ticked.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub MAC1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MAC1.KeyPress, MAC2.KeyPress, MAC3.KeyPress, MAC4.KeyPress, MAC5.KeyPress, MAC6.KeyPress

        ' Enter or "." is swallowed and moves focus to the next box with its text selected. MAC6
        ' matches no case, so focus stays there.
        If e.KeyChar = vbCr Or e.KeyChar = "." Then
            e.Handled = True

            ' Late-bound access to sender's name, which works only because sender is typed Object.
            Select Case sender.name
                Case MAC1.Name
                    MAC2.Focus()
                    MAC2.SelectAll()
                Case MAC2.Name
                    MAC3.Focus()
                    MAC3.SelectAll()
                Case MAC3.Name
                    MAC4.Focus()
                    MAC4.SelectAll()
                Case MAC4.Name
                    MAC5.Focus()
                    MAC5.SelectAll()
                Case MAC5.Name
                    MAC6.Focus()
                    MAC6.SelectAll()

            End Select

        Else

            ' String ranges compare as text, so only single digits, backspace and hex letters
            ' pass. Every other key is suppressed.
            Select Case e.KeyChar
                Case "0" To "9", vbBack, "."
                    '允许0-9数字、BackSpace
                Case "a" To "f"
                    ' Subtracting 32 maps a lower-case ASCII letter to upper case, for example 'b'
                    ' (98) becomes 'B' (66).
                    e.KeyChar = Chr(Asc(e.KeyChar) - 32)
                Case "A" To "F"
                Case Else
                    e.Handled = True
            End Select


        End If
    End Sub

    Private Sub MAC1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MAC1.KeyDown, MAC2.KeyDown, MAC3.KeyDown, MAC4.KeyDown, MAC5.KeyDown, MAC6.KeyDown
        ' Backspace (key value 8) in an empty box moves to the previous box with the caret at its
        ' end. MAC1 has no previous box.
        If Len(sender.text) = 0 And e.KeyValue = 8 Then

            Select Case sender.name
                Case MAC6.Name
                    MAC5.Focus()
                    MAC5.SelectionStart = Len(MAC5.Text)
                Case MAC5.Name
                    MAC4.Focus()
                    MAC4.SelectionStart = Len(MAC4.Text)
                Case MAC4.Name
                    MAC3.Focus()
                    MAC3.SelectionStart = Len(MAC3.Text)
                Case MAC3.Name
                    MAC2.Focus()
                    MAC2.SelectionStart = Len(MAC2.Text)
                Case MAC2.Name
                    MAC1.Focus()
                    MAC1.SelectionStart = Len(MAC1.Text)
            End Select
        End If
    End Sub

    Private Sub Frm_Network_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Only becoming visible triggers a copy. Hiding the form does nothing.
        If Me.Visible Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

End Class
