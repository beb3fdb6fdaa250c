' Defines the settings-adjustment window: the controls it holds, shared default readings for
' mains, generator, a third source, load, sensors and two supply voltages, and the setup that runs
' when the window opens. On load, the form first runs LoadXSValue and Linguister. It then sets the
' shared WorkNum mode and raises two request flags on ComCmd. Finally it fills the controller
' list, stamps the date picker with the current time and decides whether GroupBox4 is shown.
Imports NorleNix

Partial Public Class frmAdjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring the controls WithEvents lets event handlers attach to them through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonYJ2 As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents ButtonMR2 As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonYJ4 As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ButtonMR4 As System.Windows.Forms.Button
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Public WithEvents LblC_11 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ButtonDF As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonMR5 As System.Windows.Forms.Button

    ''' <summary>
    ''' These are Shared, so all frmAdjust instances share one copy and the values outlive any
    ''' single window. As UInt16 they hold only 0 to 65535, so negative volts cannot be stored.
    ''' </summary>
    Shared Mains_U12 As UInt16 = 380 'uab

    Shared Mains_U23 As UInt16 = 380 'ubc
    Shared Mains_U31 As UInt16 = 380 'uca
    Shared Mains_U1 As UInt16 = 220 'ua
    Shared Mains_U2 As UInt16 = 220 'ub
    Shared Mains_U3 As UInt16 = 220 'uc
    ''' <summary>
    ''' The generator defaults repeat the mains values of 380 line-to-line and 220 per phase.
    ''' </summary>
    Shared Gen_U12 As UInt16 = 380 'uab

    Shared Gen_U23 As UInt16 = 380 'ubc
    Shared Gen_U31 As UInt16 = 380 'uca
    Shared Gen_U1 As UInt16 = 220 'ua
    Shared Gen_U2 As UInt16 = 220 'ub
    Shared Gen_U3 As UInt16 = 220 'uc

    Shared S3_U12 As UInt16 = 380 'uab
    Shared S3_U23 As UInt16 = 380 'ubc
    Shared S3_U31 As UInt16 = 380 'uca
    Shared S3_U1 As UInt16 = 220 'ua
    Shared S3_U2 As UInt16 = 220 'ub
    Shared S3_U3 As UInt16 = 220 'uc

    ''' <summary>
    ''' Currents are Double, unlike the UInt16 voltages, so fractional amps can be held.
    ''' </summary>
    Shared Load_I1 As Double = 500    'IA
    Shared Load_I2 As Double = 500    'IB
    Shared Load_I3 As Double = 500    'IC
    Shared Load_IN As Double = 500    'IN
    ''' <summary>
    ''' This is UInt16 like the phase voltages, not Double like the currents beside it.
    ''' </summary>
    Shared Load_UA3 As UInt16 = 220

    ''' <summary>
    ''' Every sensor channel starts at the same value of 300.
    ''' </summary>
    Shared Sensor_Temp As Double = 300
    Shared Sensor_Pressure As Double = 300
    Shared Sensor_Level As Double = 300
    Shared Sensor_Flexible1 As Double = 300
    Shared Sensor_Flexible2 As Double = 300

    ''' <summary>
    ''' Both supply voltages start at 27.6 and are Double, so the fraction is kept.
    ''' </summary>
    Shared Voltage_B As Double = 27.6
    Shared Voltage_D As Double = 27.6
    Shared Version_No As Double = 1

    ''' <summary>
    ''' The order is fixed: stored values and language are applied before the controls are filled
    ''' and shown.
    ''' </summary>
    Private Sub frmAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadXSValue()
        Linguister()
        ' A mode of 5 is kept as it is, and any other value becomes 4. For example, 0 or 3 becomes
        ' 4, while 5 stays 5.
        If WorkNum <> 5 Then
            WorkNum = 4
        End If

        ' This handler only sets both flags to True and sends nothing itself.
        ComCmd.ReadJZData = True
        ComCmd.RMonitorConfig = True

        ' AddRange appends the names, so the list is filled once for each new form instance.
        ComboBox1.Items.AddRange(ParaSet_660.ContrName)
        ' ContrName must yield at least one entry, or setting index 0 throws
        ' ArgumentOutOfRangeException.
        ComboBox1.SelectedIndex = 0
        ' The picker starts at the moment the window opens, not at a stored date.
        DateTimePicker1.Value = Now()
        ' Only the exact value HAT660B hides GroupBox4, and any other configuration name shows it.
        If ContrConfigName = "HAT660B" Then
            GroupBox4.Visible = False
        Else
            GroupBox4.Visible = True
        End If

        ' Concatenating with "" turns the integer height into text before it is passed on.
        debugPrint("" & Me.FlowLayoutPanel1.Height(), False)
    End Sub

End Class
