''' <summary>
''' Asks before the configuration is written (used when the start-screen picture is on).
''' </summary>
Public Class FrmWarning
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole dialog in code. The caller reads the answer from DialogResult, which the OK
    ''' button sets to OK and the Cancel button sets to Cancel.
    ''' </summary>
    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(360, 120)
        ' The title and the red message are looked up by info_Text entries, so they follow the
        ' program's language.
        Me.Text = Common.Info(Parameter.info_Text.警告)
        Dim text As New Label With {.Location = New Point(20, 20), .Size = New Size(320, 50),
            .ForeColor = Color.Red, .Text = Common.Info(Parameter.info_Text.确认将配置写入模块_非专业人员请勿操作)}
        Dim ok As New Button With {.Location = New Point(90, 80), .Size = New Size(80, 26), .Text = "OK", .DialogResult = DialogResult.OK}
        Dim cancel As New Button With {.Location = New Point(190, 80), .Size = New Size(80, 26), .Text = "Cancel", .DialogResult = DialogResult.Cancel}
        Me.Controls.AddRange(New Control() {text, ok, cancel})
        ' Enter acts as OK and Esc acts as Cancel, giving the same results as the buttons.
        Me.AcceptButton = ok
        Me.CancelButton = cancel
    End Sub
End Class
