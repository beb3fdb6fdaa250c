<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button50 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.Button6 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.Button16 = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.Button15 = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.Button14 = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.Button12 = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.Button24 = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown
        Me.Button23 = New System.Windows.Forms.Button
        Me.Label46 = New System.Windows.Forms.Label
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown
        Me.Button22 = New System.Windows.Forms.Button
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.Button30 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button28 = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.Button25 = New System.Windows.Forms.Button
        Me.LblC_11 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Button26 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.GroupBox2, Me.GroupBox3, Me.GroupBox4, Me.GroupBox5, Me.GroupBox6, Me.GroupBox7, Me.Panel1})
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(700, 640)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(330, 40)
        '
        'Button50
        '
        Me.Button50.Location = New System.Drawing.Point(6, 6)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(200, 26)
        Me.Button50.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.NumericUpDown1, Me.Button1, Me.Label5, Me.NumericUpDown2, Me.Button2, Me.Label6, Me.NumericUpDown3, Me.Button3, Me.Button11, Me.Button8})
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 144)
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Text = "---"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(85, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.DecimalPlaces = 0
        Me.NumericUpDown1.Increment = New Decimal(1R)
        Me.NumericUpDown1.Maximum = New Decimal(1000)
        Me.NumericUpDown1.Minimum = New Decimal(0)
        Me.NumericUpDown1.Location = New System.Drawing.Point(175, 20)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(90, 21)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(270, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 24)
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Text = "---"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(85, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.DecimalPlaces = 0
        Me.NumericUpDown2.Increment = New Decimal(1R)
        Me.NumericUpDown2.Maximum = New Decimal(1000)
        Me.NumericUpDown2.Minimum = New Decimal(0)
        Me.NumericUpDown2.Location = New System.Drawing.Point(175, 48)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(90, 21)
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(270, 47)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(50, 24)
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Text = "---"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(85, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.DecimalPlaces = 0
        Me.NumericUpDown3.Increment = New Decimal(1R)
        Me.NumericUpDown3.Maximum = New Decimal(1000)
        Me.NumericUpDown3.Minimum = New Decimal(0)
        Me.NumericUpDown3.Location = New System.Drawing.Point(175, 76)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(90, 21)
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(270, 75)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(50, 24)
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(10, 108)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(100, 26)
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(120, 108)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 26)
        Me.Button8.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label7, Me.NumericUpDown4, Me.Button4, Me.Label10, Me.NumericUpDown5, Me.Button5, Me.Label12, Me.NumericUpDown6, Me.Button6})
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(330, 110)
        Me.GroupBox2.TabStop = False
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Text = "---"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(85, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.DecimalPlaces = 0
        Me.NumericUpDown4.Increment = New Decimal(1R)
        Me.NumericUpDown4.Maximum = New Decimal(1000)
        Me.NumericUpDown4.Minimum = New Decimal(0)
        Me.NumericUpDown4.Location = New System.Drawing.Point(175, 20)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(90, 21)
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(270, 19)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(50, 24)
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Text = "---"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Location = New System.Drawing.Point(85, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.DecimalPlaces = 0
        Me.NumericUpDown5.Increment = New Decimal(1R)
        Me.NumericUpDown5.Maximum = New Decimal(1000)
        Me.NumericUpDown5.Minimum = New Decimal(0)
        Me.NumericUpDown5.Location = New System.Drawing.Point(175, 48)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(90, 21)
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(270, 47)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(50, 24)
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Text = "---"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Location = New System.Drawing.Point(85, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.DecimalPlaces = 0
        Me.NumericUpDown6.Increment = New Decimal(1R)
        Me.NumericUpDown6.Maximum = New Decimal(1000)
        Me.NumericUpDown6.Minimum = New Decimal(0)
        Me.NumericUpDown6.Location = New System.Drawing.Point(175, 76)
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(90, 21)
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(270, 75)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(50, 24)
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label23, Me.NumericUpDown7, Me.Button16, Me.Label25, Me.NumericUpDown12, Me.Button15, Me.Label27, Me.NumericUpDown11, Me.Button14, Me.Label31, Me.NumericUpDown10, Me.Button13, Me.Label30, Me.NumericUpDown9, Me.Button12, Me.Label29, Me.NumericUpDown8, Me.Button10, Me.Button7, Me.Button9})
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(330, 228)
        Me.GroupBox3.TabStop = False
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Text = "---"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Location = New System.Drawing.Point(85, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.DecimalPlaces = 0
        Me.NumericUpDown7.Increment = New Decimal(1R)
        Me.NumericUpDown7.Maximum = New Decimal(1000)
        Me.NumericUpDown7.Minimum = New Decimal(0)
        Me.NumericUpDown7.Location = New System.Drawing.Point(175, 20)
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(90, 21)
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(270, 19)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(50, 24)
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Text = "---"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Location = New System.Drawing.Point(85, 52)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.DecimalPlaces = 0
        Me.NumericUpDown12.Increment = New Decimal(1R)
        Me.NumericUpDown12.Maximum = New Decimal(1000)
        Me.NumericUpDown12.Minimum = New Decimal(0)
        Me.NumericUpDown12.Location = New System.Drawing.Point(175, 48)
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(90, 21)
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(270, 47)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(50, 24)
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Text = "---"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.Location = New System.Drawing.Point(85, 80)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.DecimalPlaces = 0
        Me.NumericUpDown11.Increment = New Decimal(1R)
        Me.NumericUpDown11.Maximum = New Decimal(1000)
        Me.NumericUpDown11.Minimum = New Decimal(0)
        Me.NumericUpDown11.Location = New System.Drawing.Point(175, 76)
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(90, 21)
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(270, 75)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(50, 24)
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Text = "---"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label31.Location = New System.Drawing.Point(85, 108)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.DecimalPlaces = 0
        Me.NumericUpDown10.Increment = New Decimal(1R)
        Me.NumericUpDown10.Maximum = New Decimal(1000)
        Me.NumericUpDown10.Minimum = New Decimal(0)
        Me.NumericUpDown10.Location = New System.Drawing.Point(175, 104)
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(90, 21)
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(270, 103)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(50, 24)
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.Text = "---"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label30.Location = New System.Drawing.Point(85, 136)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.DecimalPlaces = 0
        Me.NumericUpDown9.Increment = New Decimal(1R)
        Me.NumericUpDown9.Maximum = New Decimal(1000)
        Me.NumericUpDown9.Minimum = New Decimal(0)
        Me.NumericUpDown9.Location = New System.Drawing.Point(175, 132)
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(90, 21)
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(270, 131)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(50, 24)
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Text = "---"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label29.Location = New System.Drawing.Point(85, 164)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.DecimalPlaces = 0
        Me.NumericUpDown8.Increment = New Decimal(1R)
        Me.NumericUpDown8.Maximum = New Decimal(1000)
        Me.NumericUpDown8.Minimum = New Decimal(0)
        Me.NumericUpDown8.Location = New System.Drawing.Point(175, 160)
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(90, 21)
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(270, 159)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(50, 24)
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(10, 192)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 26)
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(120, 192)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 26)
        Me.Button9.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label42, Me.NumericUpDown13, Me.Button24, Me.Label44, Me.NumericUpDown18, Me.Button23, Me.Label46, Me.NumericUpDown17, Me.Button22, Me.NumericUpDown16, Me.Button21, Me.Button17, Me.Button18})
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(330, 172)
        Me.GroupBox4.TabStop = False
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Text = "---"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label42.Location = New System.Drawing.Point(85, 24)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.DecimalPlaces = 1
        Me.NumericUpDown13.Increment = New Decimal(0.1R)
        Me.NumericUpDown13.Maximum = New Decimal(10000)
        Me.NumericUpDown13.Minimum = New Decimal(0)
        Me.NumericUpDown13.Location = New System.Drawing.Point(175, 20)
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(90, 21)
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(270, 19)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(50, 24)
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label44.Text = "---"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label44.Location = New System.Drawing.Point(85, 52)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.DecimalPlaces = 1
        Me.NumericUpDown18.Increment = New Decimal(0.1R)
        Me.NumericUpDown18.Maximum = New Decimal(10000)
        Me.NumericUpDown18.Minimum = New Decimal(0)
        Me.NumericUpDown18.Location = New System.Drawing.Point(175, 48)
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Size = New System.Drawing.Size(90, 21)
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(270, 47)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(50, 24)
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label46.Text = "---"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label46.Location = New System.Drawing.Point(85, 80)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.DecimalPlaces = 1
        Me.NumericUpDown17.Increment = New Decimal(0.1R)
        Me.NumericUpDown17.Maximum = New Decimal(10000)
        Me.NumericUpDown17.Minimum = New Decimal(0)
        Me.NumericUpDown17.Location = New System.Drawing.Point(175, 76)
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(90, 21)
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(270, 75)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(50, 24)
        Me.Button22.UseVisualStyleBackColor = True
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.DecimalPlaces = 1
        Me.NumericUpDown16.Increment = New Decimal(0.1R)
        Me.NumericUpDown16.Maximum = New Decimal(10000)
        Me.NumericUpDown16.Minimum = New Decimal(0)
        Me.NumericUpDown16.Location = New System.Drawing.Point(175, 104)
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(90, 21)
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(270, 103)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(50, 24)
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(10, 136)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(100, 26)
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(120, 136)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(100, 26)
        Me.Button18.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label38, Me.Label53, Me.NumericUpDown14, Me.Button30, Me.Button19, Me.Button20})
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(330, 88)
        Me.GroupBox5.TabStop = False
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(10, 24)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(70, 18)
        '
        'Label53
        '
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label53.Text = "---"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label53.Location = New System.Drawing.Point(85, 24)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.DecimalPlaces = 1
        Me.NumericUpDown14.Increment = New Decimal(0.1R)
        Me.NumericUpDown14.Maximum = New Decimal(100)
        Me.NumericUpDown14.Minimum = New Decimal(0)
        Me.NumericUpDown14.Location = New System.Drawing.Point(175, 20)
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(90, 21)
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(270, 19)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(50, 24)
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(10, 52)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(100, 26)
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(120, 52)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(100, 26)
        Me.Button20.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label48, Me.Label55, Me.NumericUpDown19, Me.Button29, Me.Button27, Me.Button28})
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(330, 88)
        Me.GroupBox6.TabStop = False
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(10, 24)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(70, 18)
        '
        'Label55
        '
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label55.Text = "---"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label55.Location = New System.Drawing.Point(85, 24)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.DecimalPlaces = 1
        Me.NumericUpDown19.Increment = New Decimal(0.1R)
        Me.NumericUpDown19.Maximum = New Decimal(1000)
        Me.NumericUpDown19.Minimum = New Decimal(0)
        Me.NumericUpDown19.Location = New System.Drawing.Point(175, 20)
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(90, 21)
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(270, 19)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(50, 24)
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(10, 52)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(100, 26)
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(120, 52)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(100, 26)
        Me.Button28.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label49, Me.Label39, Me.NumericUpDown15, Me.Button25, Me.LblC_11, Me.Label52, Me.DateTimePicker1, Me.Button26})
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(330, 82)
        Me.GroupBox7.TabStop = False
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(10, 24)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(70, 18)
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Text = "---"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label39.Location = New System.Drawing.Point(85, 24)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.DecimalPlaces = 1
        Me.NumericUpDown15.Increment = New Decimal(0.1R)
        Me.NumericUpDown15.Maximum = New Decimal(100)
        Me.NumericUpDown15.Minimum = New Decimal(0)
        Me.NumericUpDown15.Location = New System.Drawing.Point(175, 20)
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(90, 21)
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(270, 19)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(50, 24)
        Me.Button25.UseVisualStyleBackColor = True
        '
        'LblC_11
        '
        Me.LblC_11.Location = New System.Drawing.Point(10, 52)
        Me.LblC_11.Name = "LblC_11"
        Me.LblC_11.Size = New System.Drawing.Size(70, 18)
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.Text = "---"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label52.Location = New System.Drawing.Point(85, 52)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(85, 18)
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1.Location = New System.Drawing.Point(175, 48)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(90, 21)
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(270, 47)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(50, 24)
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'frm_Adjust
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 640)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "frm_Adjust"
        Me.Text = "frm_Adjust"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
