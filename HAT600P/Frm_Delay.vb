' Edits four delay settings held in the shared IndataConfig array, slots 0 to 3, through four
' EditConfig controls. On load it sets the captions by Language and then copies the array into the
' controls. When the form becomes visible, or its enabled state changes while frToggled() returns
' True, ReadValueFlag picks the direction: True refreshes the controls from the array, and False
' saves the controls into it. Closing the form saves the controls back.
Imports NorleNix.Common

Public Class Frm_Delay

    Private Sub Frm_Delay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Unless frToggled() returns True, an enabled change is ignored and nothing is copied
        ' either way.
        If Not frToggled() Then Exit Sub
        If ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Delay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Delay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub
    ''' <summary>
    ''' The slot order matches the captions in Linguister: 0 and 1 are the S1 normal and abnormal
    ''' delays, and 2 and 3 are the same pair for S2.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = IndataConfig(0)
            EditConfig_2.CValue = IndataConfig(1)
            EditConfig_3.CValue = IndataConfig(2)
            EditConfig_4.CValue = IndataConfig(3)
        Catch ex As Exception
            ' Assignments made before the failing one stay in place, so a partial copy is
            ' possible.
            MsgBox(Me.Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            IndataConfig(0) = EditConfig_1.CValue
            IndataConfig(1) = EditConfig_2.CValue
            IndataConfig(2) = EditConfig_3.CValue
            IndataConfig(3) = EditConfig_4.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub Linguister()
        ' Any language other than the two Chinese variants falls back to the English captions.
        If Language = _Language.Chinese_s Then
            GroupBox1.Text = "交流电延时"
            EditConfig_1.CName = "S1电压正常延时"
            EditConfig_2.CName = "S1电压异常延时"
            EditConfig_3.CName = "S2电压正常延时"
            EditConfig_4.CName = "S2电压异常延时"
        ElseIf Language = _Language.Chinese_T Then
            GroupBox1.Text = "交流電延時"
            EditConfig_1.CName = "S1電壓正常延時"
            EditConfig_2.CName = "S1電壓异常延時"
            EditConfig_3.CName = "S2電壓正常延時"
            EditConfig_4.CName = "S2電壓异常延時"
        Else
            GroupBox1.Text = "AC Delay"
            EditConfig_1.CName = "S1 Available Delay"
            EditConfig_2.CName = "S1 UnavailableDelay"
            EditConfig_3.CName = "S2 Available Delay"
            EditConfig_4.CName = "S2 UnavailableDelay"
        End If
    End Sub

    Private Sub Frm_Delay_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding the form does nothing, so only becoming visible starts a copy.
        If Me.Visible Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
End Class
