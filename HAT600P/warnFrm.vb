''' <summary>
''' The start-screen picture: the chosen image goes to the device with the next configuration write.
''' </summary>
Public Class warnFrm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(300, 90)
        Dim pick As New Button With {.Location = New Point(30, 30), .Size = New Size(110, 26), .Text = "..."}
        ' OK closes the dialog through its DialogResult, whether or not a picture was chosen.
        Dim ok As New Button With {.Location = New Point(160, 30), .Size = New Size(110, 26), .Text = "OK", .DialogResult = DialogResult.OK}
        AddHandler pick.Click, AddressOf Pick_Click
        Me.Controls.AddRange(New Control() {pick, ok})
        Me.AcceptButton = ok
    End Sub

    Private Sub warnFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = Choose(Common.Language + 1, "开机界面", "開機界面", "Start Interface Picture")
    End Sub

    Private Sub Pick_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim dlg As New OpenFileDialog With {.Filter = "Pictures (*.bmp;*.png)|*.bmp;*.png"}
        ' Cancelling the file dialog leaves StartPicture and the pending write flag as they were.
        If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        Common.StartPicture = New Bitmap(dlg.FileName)
        ' Nothing is sent here. The next configuration write in WorkMain_820 step 4 sends the
        ' picture after the configuration and then clears this flag.
        Common.ComCmd.WritePicture = True
    End Sub
End Class
