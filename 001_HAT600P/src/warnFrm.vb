''' <summary>
''' The start-screen picture dialog of Frm_Module (shown only where the picture function is on).
''' </summary>
Public Class warnFrm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(300, 90)
        Dim ok As New Button With {.Location = New Point(110, 30), .Size = New Size(80, 26), .Text = "OK", .DialogResult = DialogResult.OK}
        Me.Controls.Add(ok)
        Me.AcceptButton = ok
    End Sub

    Private Sub warnFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = Choose(Common.Language + 1, "开机界面", "開機界面", "Start Interface Picture")
    End Sub
End Class
