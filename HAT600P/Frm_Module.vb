' Binds a module-settings form to shared configuration: ReadValue copies IndataConfig slots 231 to
' 234, 240 and 241, the three Config_string descriptions and IFWriteContrPassword into the
' controls, and WriteValue copies the controls back. Load fills the combo lists through Linguister
' before reading, FormClosed always writes back, and the EnabledChanged and VisibleChanged
' handlers read or write depending on Common.ReadValueFlag. The three description boxes show a
' grey prompt from Info(...) when empty. The prompt in any of the three languages is turned back
' into an empty string on write, so it never reaches Config_string.
Imports NorleNix
Public Class Frm_Module
    ''' <summary>
    ''' Digits accepted by TextBox1_KeyPress for the password box; any character not found here by
    ''' IndexOf is rejected unless it is Backspace.
    ''' </summary>
    Const charSet As String = "0123456789"
    ''' <summary>
    ''' Tracks whether the password is shown in clear text; False means the next PictureBox1 click
    ''' unmasks it.
    ''' </summary>
    Dim isOpen1 As Boolean = False
    Private Sub Frm_Module_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Nothing is synced unless Common.frToggled() returns True; after that, ReadValueFlag
        ' picks the direction, just as in the VisibleChanged handler.
        If Not Common.frToggled() Then Exit Sub
        If Common.ReadValueFlag Then  'ReadValueFlag 为True就从sys中读取数据
            ReadValue()
        Else
            WriteValue()  '为false就把控件中的数据写到sys中
        End If

    End Sub

    Private Sub Frm_Module_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Module_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Linguister must run before ReadValue because it fills ComboBox1 and ComboBox3 with
        ' items, and setting SelectedIndex on an empty list throws. Load runs once, so the
        ' AddRange calls inside do not add duplicate items.
        Linguister()
        ReadValue()
        If Common.writePicFunc Then
            Button1.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' 这里的控件值都为0时，是跟sys中的常量一一对应的！！！禁止随便赋值大于0的值，除非后面其他变量也做相应的改变！！！
    ''' </summary>
    Private Sub ReadValue()
        ' Any exception, such as a stored index outside a combo's item range, jumps to the message
        ' box and skips every later assignment in this Try block.
        Try

            Me.CheckBox1.Checked = Define.IFWriteContrPassword
            Me.ComboBox1.SelectedIndex = Define.IndataConfig(231) '模块上电模式  [Manual(0),Auto(1)]
            Me.EditConfig_1.CValue = Define.IndataConfig(232) '模块地址
            Me.ComboBox3.SelectedIndex = Define.IndataConfig(233)   '语言设置 , [English(0),Chinese(1),TW(2)]
            ' The stored number is converted implicitly to text; WriteValue reverses this with
            ' Val, so an empty box is stored as 0.
            Me.TextBox1.Text = Define.IndataConfig(234) '控制器密码 0-65534
            Me.EditConfig_3.CValue = Define.IndataConfig(240) '液晶背光点亮时间

            Me.TextBox2.Text = Define.Config_string.控制器描述1
            Me.TextBox3.Text = Define.Config_string.控制器描述2
            Me.TextBox4.Text = Define.Config_string.控制器描述3
            Me.TextBox2.ForeColor = Color.Black
            Me.TextBox3.ForeColor = Color.Black
            Me.TextBox4.ForeColor = Color.Black

            ' A blank description is replaced by the localized prompt in grey (124,124,124) so the
            ' user sees a hint; WriteValue recognizes this text and stores "" again.
            If Len(Trim(Me.TextBox2.Text)) = 0 Then
                Me.TextBox2.Text = Info(info_Text.输入控制器描述)
                Me.TextBox2.ForeColor = Color.FromArgb(124, 124, 124)
            Else
                Me.TextBox2.ForeColor = Color.Black
            End If
            If Len(Trim(Me.TextBox3.Text)) = 0 Then
                Me.TextBox3.Text = Info(info_Text.输入控制器描述)
                Me.TextBox3.ForeColor = Color.FromArgb(124, 124, 124)
            Else
                Me.TextBox3.ForeColor = Color.Black
            End If
            If Len(Trim(Me.TextBox4.Text)) = 0 Then
                Me.TextBox4.Text = Info(info_Text.输入控制器描述)
                Me.TextBox4.ForeColor = Color.FromArgb(124, 124, 124)
            Else
                Me.TextBox4.ForeColor = Color.Black
            End If
            ' Setting Checked to the value it already has raises no CheckedChanged event, so the
            ' handler is called directly to make the password box and picture match the checkbox.
            Call CheckBox1_CheckedChanged(Nothing, Nothing)
            ' Only a stored value of exactly 1 checks the box; any other value reads as unchecked.
            Me.CheckBox2.Checked = (Define.IndataConfig(241) = 1)

        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' 这里的控件值都为0时，是跟sys中的常量一一对应的！！！禁止随便赋值大于0的值，除非后面其他变量也做相应的改变！！！
    ''' </summary>
    Private Sub WriteValue()
        Try
            Define.IndataConfig(231) = Me.ComboBox1.SelectedIndex  '模块上电模式  [Manual(0),Auto(1)]
            Define.IndataConfig(232) = Me.EditConfig_1.CValue '模块地址
            Define.IndataConfig(233) = Me.ComboBox3.SelectedIndex '语言设置 , [English(0),Chinese(1),TW(2)]
            ' Val returns 0 for empty text; TextChanged has already capped the value at 65534.
            Define.IndataConfig(234) = Val(Me.TextBox1.Text) '控制器密码 0-65534
            Define.IndataConfig(240) = Me.EditConfig_3.CValue '液晶背光点亮时间
            ' Each prompt language is tested because the box may hold the prompt from whichever
            ' language was active when it was filled; any match stores an empty description.
            If Trim(Me.TextBox2.Text) = Parameter.info_Text_C(info_Text.输入控制器描述) Or Trim(Me.TextBox2.Text) = Parameter.info_Text_E(info_Text.输入控制器描述) Or Trim(Me.TextBox2.Text) = Parameter.info_Text_TW(info_Text.输入控制器描述) Then
                Define.Config_string.控制器描述1 = ""
            Else
                Define.Config_string.控制器描述1 = Me.TextBox2.Text
            End If
            If Trim(Me.TextBox3.Text) = Parameter.info_Text_C(info_Text.输入控制器描述) Or Trim(Me.TextBox3.Text) = Parameter.info_Text_E(info_Text.输入控制器描述) Or Trim(Me.TextBox3.Text) = Parameter.info_Text_TW(info_Text.输入控制器描述) Then
                Define.Config_string.控制器描述2 = ""
            Else
                Define.Config_string.控制器描述2 = Me.TextBox3.Text
            End If
            If Trim(Me.TextBox4.Text) = Parameter.info_Text_C(info_Text.输入控制器描述) Or Trim(Me.TextBox4.Text) = Parameter.info_Text_E(info_Text.输入控制器描述) Or Trim(Me.TextBox4.Text) = Parameter.info_Text_TW(info_Text.输入控制器描述) Then
                Define.Config_string.控制器描述3 = ""
            Else
                Define.Config_string.控制器描述3 = Me.TextBox4.Text
            End If
            ' Stored as 1 or 0, which matches the test in ReadValue.
            Define.IndataConfig(241) = IIf(Me.CheckBox2.Checked, 1, 0)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub
    Sub Linguister()
        ' Sets captions and combo items for simplified Chinese, traditional Chinese, or, for any
        ' other language value, English. The item order of each SDModule_ and Language_ array must
        ' match the stored index values noted in ReadValue.
        If Common.Language = Common._Language.Chinese_s Then
            Me.Button1.Text = "开机界面"
            Me.GroupBox7.Text = "模块选项"
            Me.Label1.Text = "模块上电模式"
            Me.EditConfig_1.CName = "模块地址"
            Me.Label3.Text = "语言选择"
            Me.CheckBox1.Text = "密码设置"
            Me.Label25.Text = "控制器描述1"
            Me.Label26.Text = "控制器描述2"
            Me.Label2.Text = "控制器描述3"
            EditConfig_3.CName = "液晶背光延时"
            Me.Button25.Text = "设置"
            Me.CheckBox2.Text = "自动模式禁止参数设置"
            Me.ComboBox1.Items.AddRange(Parameter.SDModule_C)
            Me.ComboBox3.Items.AddRange(Parameter.Language_C)

        ElseIf Common.Language = Common._Language.Chinese_T Then
            Me.Button1.Text = "開機界面"
            Me.GroupBox7.Text = "模塊選項"
            Me.Label1.Text = "模塊上電模式"
            Me.EditConfig_1.CName = "模塊地址"
            Me.Label3.Text = "語言選擇"
            Me.CheckBox1.Text = "口令設置"
            Me.Label25.Text = "控制器描述1"
            Me.Label26.Text = "控制器描述2"
            Me.Label2.Text = "控制器描述3"
            EditConfig_3.CName = "液晶背光延時"
            Me.Button25.Text = "設置"
            Me.CheckBox2.Text = "自動模式禁止參數設置"
            Me.ComboBox1.Items.AddRange(Parameter.SDModule_TW)
            Me.ComboBox3.Items.AddRange(Parameter.Language_TW)

        Else
            Me.Button1.Text = "Set Start Interface Picture"
            Me.GroupBox7.Text = "Module Options"
            Me.Label1.Text = "Power On Mode"
            Me.EditConfig_1.CName = "Module Address"
            Me.Label3.Text = "Language"
            Me.CheckBox1.Text = "Password"
            Me.Label25.Text = "Description 1"
            Me.Label26.Text = "Description 2"
            Me.Label2.Text = "Description 3"
            EditConfig_3.CName = "LCD Backlight Delay"
            Me.Button25.Text = "Set"
            Me.CheckBox2.Text = "Auto No Change Para"
            Me.ComboBox1.Items.AddRange(Parameter.SDModule_E)
            Me.ComboBox3.Items.AddRange(Parameter.Language_E)

        End If
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        '只允许输入0-9和回退键,还有%和'不允许输入
        If charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> ChrW(Keys.Back) Or e.KeyChar = "%" Or e.KeyChar = "'" Then
            e.Handled = True
        End If

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Clamps the value; for example, typing "70000" turns the text into "65534". That
        ' assignment raises TextChanged again, but 65534 is not greater than 65534, so the
        ' clamping stops.
        If Val(Me.TextBox1.Text) > 65534 Then
            Me.TextBox1.Text = 65534
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The password box and the eye icon are usable only while password setting is checked. The
        ' icon's back color copies the text box when active and the form when inactive.
        Me.TextBox1.Enabled = Me.CheckBox1.Checked
        Me.PictureBox1.Enabled = Me.CheckBox1.Checked
        If Me.CheckBox1.Checked Then
            Me.PictureBox1.BackColor = Me.TextBox1.BackColor
            IFWriteContrPassword = True
        Else
            Me.PictureBox1.BackColor = Me.BackColor
            IFWriteContrPassword = False

        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If isOpen1 = True Then
            isOpen1 = False
            ' A PasswordChar of "*" masks the text, and Chr(0) turns masking off in WinForms; the
            ' image swaps to match.
            Me.PictureBox1.Image = My.Resources.闭眼
            Me.TextBox1.PasswordChar = "*"
        Else
            isOpen1 = True
            Me.PictureBox1.Image = My.Resources.睁眼
            Me.TextBox1.PasswordChar = Chr(0)
        End If
    End Sub
    ''' <summary>
    ''' 点击“设置”自动设置地址
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ' Only copies the address editor's value into WriteModaddr; IndataConfig(232) is still
        ' written only by WriteValue.
        WriteModaddr = EditConfig_1.CValue
    End Sub
    ''' <summary>
    ''' 在点击了窗口菜单时都重读界面值
    ''' </summary>
    Private Sub Frm_Module_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Reacts only when the form becomes visible; hiding it neither reads nor writes.
        If Me.Visible Then
            If Common.ReadValueFlag Then  'ReadValueFlag 为True就从sys中读取数据
                ReadValue()
            Else
                WriteValue()  '为false就把控件中的数据写到sys中
            End If
        End If
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' warnFrmShow stays True for the whole time the modal warnFrm is open, because ShowDialog
        ' blocks until it closes.
        warnFrmShow = True
        warnFrm.ShowDialog()
        warnFrmShow = False
    End Sub
    Private Sub TextBox2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.LostFocus
        ' When focus leaves an empty box or one holding a prompt, the prompt in the current
        ' language is restored in grey, so a prompt from another language is also replaced.
        If Trim(Me.TextBox2.Text) = "" Or Trim(Me.TextBox2.Text) = Parameter.info_Text_C(info_Text.输入控制器描述) Or Trim(Me.TextBox2.Text) = Parameter.info_Text_E(info_Text.输入控制器描述) Or Trim(Me.TextBox2.Text) = Parameter.info_Text_TW(info_Text.输入控制器描述) Then
            Me.TextBox2.Text = Info(info_Text.输入控制器描述)
            Me.TextBox2.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            Me.TextBox2.ForeColor = Color.Black
        End If
    End Sub

    Private Sub TextBox2_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.Click
        ' Clears the prompt on click so typing starts from an empty black box; real text is left
        ' as is.
        If Trim(Me.TextBox2.Text) = "" Or Trim(Me.TextBox2.Text) = Parameter.info_Text_C(info_Text.输入控制器描述) Or Trim(Me.TextBox2.Text) = Parameter.info_Text_E(info_Text.输入控制器描述) Or Trim(Me.TextBox2.Text) = Parameter.info_Text_TW(info_Text.输入控制器描述) Then
            Me.TextBox2.Text = ""
            Me.TextBox2.ForeColor = Color.Black
        End If
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' Blank or prompt text stays grey. Only real text is shown in black and passed with the
        ' value 20 to ChkTxtMaxByte, so the prompt itself is never checked.
        If Trim(Me.TextBox2.Text) = "" Or Trim(Me.TextBox2.Text) = Parameter.info_Text_C(info_Text.输入控制器描述) Or Trim(Me.TextBox2.Text) = Parameter.info_Text_E(info_Text.输入控制器描述) Or Trim(Me.TextBox2.Text) = Parameter.info_Text_TW(info_Text.输入控制器描述) Then
            Me.TextBox2.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            Me.TextBox2.ForeColor = Color.Black
            ChkTxtMaxByte(Me.TextBox2, 20)
        End If
    End Sub

    Private Sub TextBox3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.LostFocus
        ' Same restore rule as TextBox2_LostFocus, applied to the second description box.
        If Trim(Me.TextBox3.Text) = "" Or Me.TextBox3.Text = Parameter.info_Text_C(info_Text.输入控制器描述) Or Trim(Me.TextBox3.Text) = Parameter.info_Text_E(info_Text.输入控制器描述) Or Trim(Me.TextBox3.Text) = Parameter.info_Text_TW(info_Text.输入控制器描述) Then
            Me.TextBox3.Text = Info(info_Text.输入控制器描述)
            Me.TextBox3.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            Me.TextBox3.ForeColor = Color.Black
        End If
    End Sub

    Private Sub TextBox3_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox3.Click
        ' Same clearing rule as TextBox2_Click, for the second description.
        If Trim(Me.TextBox3.Text) = "" Or Me.TextBox3.Text = Parameter.info_Text_C(info_Text.输入控制器描述) Or Trim(Me.TextBox3.Text) = Parameter.info_Text_E(info_Text.输入控制器描述) Or Trim(Me.TextBox3.Text) = Parameter.info_Text_TW(info_Text.输入控制器描述) Then
            Me.TextBox3.Text = ""
            Me.TextBox3.ForeColor = Color.Black
        End If
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        ' Same coloring rule as TextBox2_TextChanged; ChkTxtMaxByte gets this box and the value
        ' 20.
        If Trim(Me.TextBox3.Text) = "" Or Me.TextBox3.Text = Parameter.info_Text_C(info_Text.输入控制器描述) Or Trim(Me.TextBox3.Text) = Parameter.info_Text_E(info_Text.输入控制器描述) Or Trim(Me.TextBox3.Text) = Parameter.info_Text_TW(info_Text.输入控制器描述) Then
            Me.TextBox3.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            Me.TextBox3.ForeColor = Color.Black
            ChkTxtMaxByte(Me.TextBox3, 20)
        End If
    End Sub

    Private Sub TextBox4_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox4.Click
        ' Same clearing rule as TextBox2_Click, for the third description.
        If Trim(Me.TextBox4.Text) = "" Or Me.TextBox4.Text = Parameter.info_Text_C(info_Text.输入控制器描述) Or Trim(Me.TextBox4.Text) = Parameter.info_Text_E(info_Text.输入控制器描述) Or Trim(Me.TextBox4.Text) = Parameter.info_Text_TW(info_Text.输入控制器描述) Then
            Me.TextBox4.Text = ""
            Me.TextBox4.ForeColor = Color.Black
        End If
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        ' Same coloring rule as TextBox2_TextChanged, for the third description box.
        If Trim(Me.TextBox4.Text) = "" Or Me.TextBox4.Text = Parameter.info_Text_C(info_Text.输入控制器描述) Or Trim(Me.TextBox4.Text) = Parameter.info_Text_E(info_Text.输入控制器描述) Or Trim(Me.TextBox4.Text) = Parameter.info_Text_TW(info_Text.输入控制器描述) Then
            Me.TextBox4.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            Me.TextBox4.ForeColor = Color.Black
            ChkTxtMaxByte(Me.TextBox4, 20)
        End If
    End Sub

    Private Sub TextBox4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.LostFocus
        ' Same restore rule as TextBox2_LostFocus, for the third description box.
        If Trim(Me.TextBox4.Text) = "" Or Me.TextBox4.Text = Parameter.info_Text_C(info_Text.输入控制器描述) Or Trim(Me.TextBox4.Text) = Parameter.info_Text_E(info_Text.输入控制器描述) Or Trim(Me.TextBox4.Text) = Parameter.info_Text_TW(info_Text.输入控制器描述) Then
            Me.TextBox4.Text = Info(info_Text.输入控制器描述)
            Me.TextBox4.ForeColor = Color.FromArgb(124, 124, 124)
        Else
            Me.TextBox4.ForeColor = Color.Black
        End If
    End Sub
End Class
