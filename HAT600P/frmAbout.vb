''' <summary>
''' The About box: the program's name, version and copyright.
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(320, 130)
        Dim info As New Label With {.Location = New Point(20, 20), .Size = New Size(280, 60),
            .Text = Application.ProductName & vbCrLf & "V" & Application.ProductVersion & vbCrLf & Application.CompanyName}
        ' DialogResult OK closes the modal box when clicked, and AcceptButton below lets Enter do
        ' the same.
        Dim ok As New Button With {.Location = New Point(120, 90), .Size = New Size(80, 26), .Text = "OK", .DialogResult = DialogResult.OK}
        Me.Controls.AddRange(New Control() {info, ok})
        Me.AcceptButton = ok
    End Sub

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Choose is 1-based, so Language 0, 1 and 2 pick the three captions; any other value gives
        ' Nothing, and the title is just a space and the product name.
        Me.Text = Choose(Common.Language + 1, "关于", "關於", "About") & " " & Application.ProductName
    End Sub
End Class
