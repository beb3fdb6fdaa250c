''' <summary>
''' Asks for a password before a write and sets OperatePower from it (Common.PasswordPower).
''' </summary>
Public Class inPw
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cleared on each Load, so a reshown dialog starts empty.
    ''' </summary>
    Friend ReadOnly TxtPassword As New TextBox With {.Location = New Point(20, 20), .Size = New Size(200, 21), .PasswordChar = "*"c}

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(240, 90)
        Dim ok As New Button With {.Location = New Point(30, 55), .Size = New Size(80, 26), .Text = "OK"}
        ' Cancel closes through its DialogResult and leaves OperatePower unchanged, while OK
        ' closes only when OK_Click sets DialogResult.
        Dim cancel As New Button With {.Location = New Point(130, 55), .Size = New Size(80, 26), .Text = "Cancel", .DialogResult = DialogResult.Cancel}
        AddHandler ok.Click, AddressOf OK_Click
        Me.Controls.AddRange(New Control() {TxtPassword, ok, cancel})
        Me.AcceptButton = ok
        Me.CancelButton = cancel
    End Sub

    Private Sub inPw_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Language 0, 1 and 2 select the simplified Chinese, traditional Chinese and English
        ' title.
        Me.Text = Choose(Common.Language + 1, "输入密码", "輸入密碼", "Password")
        TxtPassword.Text = ""
    End Sub

    Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Set before DialogResult, so the caller sees the new power once ShowDialog returns OK,
        ' whatever power the text yields.
        Common.OperatePower = Common.PasswordPower(TxtPassword.Text)
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
