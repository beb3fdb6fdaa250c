' Edits a twelve-entry block of the shared IndataConfig array for one pair of relay outputs, using
' six rows of paired combo boxes whose selected indexes are the stored values. Me.Tag picks the
' pair: "1-2", "3-4" and "5-6" map to blocks starting at 195, 207 and 219, twelve apart. initUI
' refills the lists in the current language, ReadValue copies config values into the selections,
' and WriteValue copies the selections back. The shared ReadValueFlag decides, whenever the form
' is shown or re-enabled, whether it reloads from the config or saves into it, and closing the
' form saves.
Imports NorleNix

Public Class Frm_Out_Relay_Com
    ''' <summary>
    ''' Acts only when frToggled() returns True. With ReadValueFlag set, the lists are rebuilt and
    ''' reloaded from the config. Otherwise the current selections are saved, and the lists are left
    ''' untouched so the selections are still there to be written.
    ''' </summary>
    Private Sub Frm_Out_Relay_Com_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Not frToggled() Then Exit Sub
        If ReadValueFlag = True Then
            ' initUI must come first, because clearing the items drops every selection and
            ' ReadValue needs the refilled lists so its indexes fall within range.
            initUI()
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Out_Relay_Com_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves on close, so edits reach IndataConfig even when the flag-driven handlers did not
        ' save them.
        WriteValue()
    End Sub

    Private Sub Frm_Out_Relay_Com_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initUI()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Odd-numbered combo boxes get the plain output list and even-numbered ones get the list that
    ''' adds AV entries. The language follows Common.Language, and any setting other than the two
    ''' Chinese ones falls back to English.
    ''' </summary>
    Private Sub initUI()
        Dim OutputItem_C() As String = Parameter.Output_C
        Dim OutputItem_TW() As String = Parameter.Output_TW
        Dim OutputItem_E() As String = Parameter.Output_E

        ' Clearing first stops repeated calls from each show or enable from appending duplicate
        ' items. It also resets every selection, which is why each caller here runs ReadValue
        ' right after.
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()
        ComboBox4.Items.Clear()
        ComboBox5.Items.Clear()
        ComboBox6.Items.Clear()
        ComboBox7.Items.Clear()
        ComboBox8.Items.Clear()
        ComboBox9.Items.Clear()
        ComboBox10.Items.Clear()
        ComboBox11.Items.Clear()
        ComboBox12.Items.Clear()

        If Common.Language = Common._Language.Chinese_s Then
            GroupBox3.Text = "自定义组合输出配置内容"

            ComboBox1.Items.AddRange(OutputItem_C)
            ComboBox3.Items.AddRange(OutputItem_C)
            ComboBox5.Items.AddRange(OutputItem_C)
            ComboBox7.Items.AddRange(OutputItem_C)
            ComboBox9.Items.AddRange(OutputItem_C)
            ComboBox11.Items.AddRange(OutputItem_C)

            ComboBox2.Items.AddRange(Parameter.OutputAndAV_C)
            ComboBox4.Items.AddRange(Parameter.OutputAndAV_C)
            ComboBox6.Items.AddRange(Parameter.OutputAndAV_C)
            ComboBox8.Items.AddRange(Parameter.OutputAndAV_C)
            ComboBox10.Items.AddRange(Parameter.OutputAndAV_C)
            ComboBox12.Items.AddRange(Parameter.OutputAndAV_C)

        ElseIf Common.Language = Common._Language.Chinese_T Then
            GroupBox3.Text = "自定義組合輸出配置內容"
            ComboBox1.Items.AddRange(OutputItem_TW)
            ComboBox3.Items.AddRange(OutputItem_TW)
            ComboBox5.Items.AddRange(OutputItem_TW)
            ComboBox7.Items.AddRange(OutputItem_TW)
            ComboBox9.Items.AddRange(OutputItem_TW)
            ComboBox11.Items.AddRange(OutputItem_TW)

            ComboBox2.Items.AddRange(Parameter.OutputAndAV_TW)
            ComboBox4.Items.AddRange(Parameter.OutputAndAV_TW)
            ComboBox6.Items.AddRange(Parameter.OutputAndAV_TW)
            ComboBox8.Items.AddRange(Parameter.OutputAndAV_TW)
            ComboBox10.Items.AddRange(Parameter.OutputAndAV_TW)
            ComboBox12.Items.AddRange(Parameter.OutputAndAV_TW)

        Else
            GroupBox3.Text = "Custom Combined Outputs"

            ComboBox1.Items.AddRange(OutputItem_E)
            ComboBox3.Items.AddRange(OutputItem_E)
            ComboBox5.Items.AddRange(OutputItem_E)
            ComboBox7.Items.AddRange(OutputItem_E)
            ComboBox9.Items.AddRange(OutputItem_E)
            ComboBox11.Items.AddRange(OutputItem_E)

            ComboBox2.Items.AddRange(Parameter.OutputAndAV_E)
            ComboBox4.Items.AddRange(Parameter.OutputAndAV_E)
            ComboBox6.Items.AddRange(Parameter.OutputAndAV_E)
            ComboBox8.Items.AddRange(Parameter.OutputAndAV_E)
            ComboBox10.Items.AddRange(Parameter.OutputAndAV_E)
            ComboBox12.Items.AddRange(Parameter.OutputAndAV_E)

        End If

    End Sub

    ''' <summary>
    ''' Layout per pair: row k (0 to 5) reads ComboBox(2k+2) from base+2k and ComboBox(2k+1) from
    ''' base+2k+1. For "3-4" the base is 207, so the third row sets ComboBox6 from 211 and ComboBox5
    ''' from 212.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' A Tag that matches none of the three cases changes no labels or selections.
            Dim Switchstr As String = Me.Tag
            Select Case Switchstr
                Case "1-2"
                    ' The labels show the two relay numbers of the selected pair, and the integers
                    ' are converted to text on assignment.
                    Label1.Text = 1
                    Label2.Text = 2
                    ' A stored value below -1 or not below the item count makes this assignment
                    ' throw. The Catch then reports it, and the later boxes in this case keep
                    ' their previous selections.
                    ComboBox1.SelectedIndex = IndataConfig(196)
                    ComboBox3.SelectedIndex = IndataConfig(198)
                    ComboBox5.SelectedIndex = IndataConfig(200)
                    ComboBox7.SelectedIndex = IndataConfig(202)
                    ComboBox9.SelectedIndex = IndataConfig(204)
                    ComboBox11.SelectedIndex = IndataConfig(206)

                    ComboBox2.SelectedIndex = IndataConfig(195)
                    ComboBox4.SelectedIndex = IndataConfig(197)
                    ComboBox6.SelectedIndex = IndataConfig(199)
                    ComboBox8.SelectedIndex = IndataConfig(201)
                    ComboBox10.SelectedIndex = IndataConfig(203)
                    ComboBox12.SelectedIndex = IndataConfig(205)
                Case "3-4"
                    Label1.Text = 3
                    Label2.Text = 4
                    ComboBox1.SelectedIndex = IndataConfig(208)
                    ComboBox3.SelectedIndex = IndataConfig(210)
                    ComboBox5.SelectedIndex = IndataConfig(212)
                    ComboBox7.SelectedIndex = IndataConfig(214)
                    ComboBox9.SelectedIndex = IndataConfig(216)
                    ComboBox11.SelectedIndex = IndataConfig(218)

                    ComboBox2.SelectedIndex = IndataConfig(207)
                    ComboBox4.SelectedIndex = IndataConfig(209)
                    ComboBox6.SelectedIndex = IndataConfig(211)
                    ComboBox8.SelectedIndex = IndataConfig(213)
                    ComboBox10.SelectedIndex = IndataConfig(215)
                    ComboBox12.SelectedIndex = IndataConfig(217)
                Case "5-6"
                    Label1.Text = 5
                    Label2.Text = 6
                    ComboBox1.SelectedIndex = IndataConfig(220)
                    ComboBox3.SelectedIndex = IndataConfig(222)
                    ComboBox5.SelectedIndex = IndataConfig(224)
                    ComboBox7.SelectedIndex = IndataConfig(226)
                    ComboBox9.SelectedIndex = IndataConfig(228)
                    ComboBox11.SelectedIndex = IndataConfig(230)

                    ComboBox2.SelectedIndex = IndataConfig(219)
                    ComboBox4.SelectedIndex = IndataConfig(221)
                    ComboBox6.SelectedIndex = IndataConfig(223)
                    ComboBox8.SelectedIndex = IndataConfig(225)
                    ComboBox10.SelectedIndex = IndataConfig(227)
                    ComboBox12.SelectedIndex = IndataConfig(229)

            End Select
        Catch ex As Exception
            ' The error is reported, not rethrown, so the form stays open with a partly loaded set
            ' of selections.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue with the same indexes, so a change to one mapping must be made in the
    ''' other as well. A box with nothing selected writes -1.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Dim Switchstr As String = Me.Tag
            Select Case Switchstr
                Case "1-2"

                    ' For "1-2" the base is 195, so odd boxes fill the odd offsets 196 to 206 and
                    ' even boxes fill the even offsets 195 to 205.
                    IndataConfig(196) = ComboBox1.SelectedIndex
                    IndataConfig(198) = ComboBox3.SelectedIndex
                    IndataConfig(200) = ComboBox5.SelectedIndex
                    IndataConfig(202) = ComboBox7.SelectedIndex
                    IndataConfig(204) = ComboBox9.SelectedIndex
                    IndataConfig(206) = ComboBox11.SelectedIndex

                    IndataConfig(195) = ComboBox2.SelectedIndex
                    IndataConfig(197) = ComboBox4.SelectedIndex
                    IndataConfig(199) = ComboBox6.SelectedIndex
                    IndataConfig(201) = ComboBox8.SelectedIndex
                    IndataConfig(203) = ComboBox10.SelectedIndex
                    IndataConfig(205) = ComboBox12.SelectedIndex

                Case "3-4"
                    IndataConfig(208) = ComboBox1.SelectedIndex
                    IndataConfig(210) = ComboBox3.SelectedIndex
                    IndataConfig(212) = ComboBox5.SelectedIndex
                    IndataConfig(214) = ComboBox7.SelectedIndex
                    IndataConfig(216) = ComboBox9.SelectedIndex
                    IndataConfig(218) = ComboBox11.SelectedIndex

                    IndataConfig(207) = ComboBox2.SelectedIndex
                    IndataConfig(209) = ComboBox4.SelectedIndex
                    IndataConfig(211) = ComboBox6.SelectedIndex
                    IndataConfig(213) = ComboBox8.SelectedIndex
                    IndataConfig(215) = ComboBox10.SelectedIndex
                    IndataConfig(217) = ComboBox12.SelectedIndex

                Case "5-6"
                    IndataConfig(220) = ComboBox1.SelectedIndex
                    IndataConfig(222) = ComboBox3.SelectedIndex
                    IndataConfig(224) = ComboBox5.SelectedIndex
                    IndataConfig(226) = ComboBox7.SelectedIndex
                    IndataConfig(228) = ComboBox9.SelectedIndex
                    IndataConfig(230) = ComboBox11.SelectedIndex

                    IndataConfig(219) = ComboBox2.SelectedIndex
                    IndataConfig(221) = ComboBox4.SelectedIndex
                    IndataConfig(223) = ComboBox6.SelectedIndex
                    IndataConfig(225) = ComboBox8.SelectedIndex
                    IndataConfig(227) = ComboBox10.SelectedIndex
                    IndataConfig(229) = ComboBox12.SelectedIndex

            End Select
        Catch ex As Exception
            ' As in ReadValue, an error stops the remaining assignments in the case, and the
            ' entries already written stay updated.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub


    Private Sub GroupBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox6.Enter

    End Sub

    ''' <summary>
    ''' Fires on both show and hide, but only showing acts. It makes the same read-or-write choice
    ''' as the EnabledChanged handler, without the frToggled() check.
    ''' </summary>
    Private Sub Frm_Out_Relay_Com_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then
            If ReadValueFlag = True Then
                initUI()
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
End Class
