' Sets up the adjustment form when it loads: it calls LoadXSValue and Linguister, forces WorkNum
' to 4 unless it is already 5, and raises the ReadJZData and RMonitorConfig flags on ComCmd. It
' then fills the controller list, selects its first entry, and shows GroupBox4 only for
' configurations other than HAT600P and HAT600PB.
Imports NorleNix.Common

Partial Public Class frmAdjust
    Inherits System.Windows.Forms.Form

    Public WithEvents LblC_11 As System.Windows.Forms.Label

#Region " Private Variable "
    ''' <summary>
    ''' Shared fields exist once per process, so a value changed through one form instance is still
    ''' there when another instance opens.
    ''' </summary>
    Private Shared Mains_U12 As UShort = 380
    Private Shared Mains_U23 As UShort = 380
    Private Shared Mains_U31 As UShort = 380
    Private Shared Mains_U1 As UShort = 220
    Private Shared Mains_U2 As UShort = 220
    Private Shared Mains_U3 As UShort = 220
    Private Shared Gen_U12 As UShort = 380
    Private Shared Gen_U23 As UShort = 380
    Private Shared Gen_U31 As UShort = 380
    Private Shared Gen_U1 As UShort = 220
    Private Shared Gen_U2 As UShort = 220
    Private Shared Gen_U3 As UShort = 220
    Private Shared S3_U12 As UShort = 380
    Private Shared S3_U23 As UShort = 380
    Private Shared S3_U31 As UShort = 380
    Private Shared S3_U1 As UShort = 220
    Private Shared S3_U2 As UShort = 220
    Private Shared S3_U3 As UShort = 220
    Private Shared Load_I1 As Double = 500
    Private Shared Load_I2 As Double = 500
    Private Shared Load_I3 As Double = 500
    Private Shared Load_IN As Double = 500
    Private Shared Load_UA3 As UShort = 220
    Private Shared Sensor_Temp As Double = 300
    Private Shared Sensor_Pressure As Double = 300
    Private Shared Sensor_Level As Double = 300
    Private Shared Sensor_Flexible1 As Double = 300
    Private Shared Sensor_Flexible2 As Double = 300
    Private Shared Voltage_B As Double = 27.6
    Private Shared Voltage_D As Double = 27.6
    Private Shared Version_No As Double = 1

#End Region

    Private Sub frmAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadXSValue()

        Linguister()

        ' Any WorkNum other than 5 becomes 4; for example, 3 becomes 4 while 5 stays 5.
        If WorkNum <> 5 Then
            WorkNum = 4
        End If

        ComCmd.ReadJZData = True
        ComCmd.RMonitorConfig = True
        ComboBox1.Items.AddRange(Parameter.ContrName)
        ' Index 0 needs Parameter.ContrName to hold at least one entry, because an empty list
        ' makes this assignment throw.
        ComboBox1.SelectedIndex = 0
        DateTimePicker1.Value = Now

        If (ContrConfigName = "HAT600P") Or (ContrConfigName = "HAT600PB") Then
            GroupBox4.Visible = False
        Else
            GroupBox4.Visible = True
        End If

        ' Concatenating with an empty string turns the integer height into text for debugPrint.
        debugPrint("" & FlowLayoutPanel1.Height, False)
    End Sub

End Class
