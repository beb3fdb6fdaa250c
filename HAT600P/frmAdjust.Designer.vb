Partial Public Class frmAdjust
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ButtonDF = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.ButtonYJ1 = New System.Windows.Forms.Button
        Me.ButtonMR1 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.Button16 = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.Button15 = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.Button14 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.Button12 = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.Button10 = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.ButtonYJ3 = New System.Windows.Forms.Button
        Me.ButtonMR3 = New System.Windows.Forms.Button
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.Button24 = New System.Windows.Forms.Button
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown
        Me.Button23 = New System.Windows.Forms.Button
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown
        Me.Button22 = New System.Windows.Forms.Button
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown
        Me.Button21 = New System.Windows.Forms.Button
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.ButtonYJ2 = New System.Windows.Forms.Button
        Me.ButtonMR2 = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label202 = New System.Windows.Forms.Label
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.Button30 = New System.Windows.Forms.Button
        Me.Label57 = New System.Windows.Forms.Label
        Me.ButtonYJ4 = New System.Windows.Forms.Button
        Me.ButtonMR4 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label201 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Button27 = New System.Windows.Forms.Button
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown
        Me.Button28 = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label203 = New System.Windows.Forms.Label
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.Button25 = New System.Windows.Forms.Button
        Me.LblC_11 = New System.Windows.Forms.Label
        Me.Label204 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Button26 = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.ButtonMR5 = New System.Windows.Forms.Button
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
        Me.GroupBox8.SuspendLayout()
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
        Me.FlowLayoutPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.GroupBox2, Me.GroupBox3, Me.GroupBox4, Me.GroupBox5, Me.GroupBox6, Me.GroupBox7, Me.GroupBox8, Me.Panel1})
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(860, 640)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ButtonDF)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 40)
        '
        'ButtonDF
        '
        Me.ButtonDF.Location = New System.Drawing.Point(6, 6)
        Me.ButtonDF.Name = "ButtonDF"
        Me.ButtonDF.Size = New System.Drawing.Size(200, 26)
        Me.ButtonDF.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label20, Me.Label21, Me.Label37, Me.Label1, Me.Label111, Me.NumericUpDown1, Me.Button1, Me.Label2, Me.Label112, Me.NumericUpDown2, Me.Button2, Me.Label3, Me.Label113, Me.NumericUpDown3, Me.Button3, Me.ButtonYJ1, Me.ButtonMR1})
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 166)
        Me.GroupBox1.TabStop = False
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(90, 18)
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(105, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(90, 18)
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(200, 20)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(90, 18)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 18)
        '
        'Label111
        '
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label111.Text = "---"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label111.Location = New System.Drawing.Point(110, 46)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.DecimalPlaces = 0
        Me.NumericUpDown1.Increment = New Decimal(1R)
        Me.NumericUpDown1.Maximum = New Decimal(1000)
        Me.NumericUpDown1.Minimum = New Decimal(0)
        Me.NumericUpDown1.Location = New System.Drawing.Point(200, 42)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(120, 21)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(330, 41)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(70, 24)
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 18)
        '
        'Label112
        '
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label112.Text = "---"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label112.Location = New System.Drawing.Point(110, 74)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.DecimalPlaces = 0
        Me.NumericUpDown2.Increment = New Decimal(1R)
        Me.NumericUpDown2.Maximum = New Decimal(1000)
        Me.NumericUpDown2.Minimum = New Decimal(0)
        Me.NumericUpDown2.Location = New System.Drawing.Point(200, 70)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(120, 21)
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(330, 69)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(70, 24)
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 18)
        '
        'Label113
        '
        Me.Label113.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label113.Text = "---"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label113.Location = New System.Drawing.Point(110, 102)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.DecimalPlaces = 0
        Me.NumericUpDown3.Increment = New Decimal(1R)
        Me.NumericUpDown3.Maximum = New Decimal(1000)
        Me.NumericUpDown3.Minimum = New Decimal(0)
        Me.NumericUpDown3.Location = New System.Drawing.Point(200, 98)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(120, 21)
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(330, 97)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(70, 24)
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ButtonYJ1
        '
        Me.ButtonYJ1.Location = New System.Drawing.Point(10, 130)
        Me.ButtonYJ1.Name = "ButtonYJ1"
        Me.ButtonYJ1.Size = New System.Drawing.Size(100, 26)
        Me.ButtonYJ1.UseVisualStyleBackColor = True
        '
        'ButtonMR1
        '
        Me.ButtonMR1.Location = New System.Drawing.Point(120, 130)
        Me.ButtonMR1.Name = "ButtonMR1"
        Me.ButtonMR1.Size = New System.Drawing.Size(100, 26)
        Me.ButtonMR1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label13, Me.Label14, Me.Label15, Me.Label8, Me.Label114, Me.NumericUpDown4, Me.Button4, Me.Label9, Me.Label115, Me.NumericUpDown5, Me.Button5, Me.Label11, Me.Label116, Me.NumericUpDown6, Me.Button6})
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(420, 132)
        Me.GroupBox2.TabStop = False
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 18)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(105, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 18)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(200, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 18)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 18)
        '
        'Label114
        '
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label114.Text = "---"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label114.Location = New System.Drawing.Point(110, 46)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.DecimalPlaces = 0
        Me.NumericUpDown4.Increment = New Decimal(1R)
        Me.NumericUpDown4.Maximum = New Decimal(1000)
        Me.NumericUpDown4.Minimum = New Decimal(0)
        Me.NumericUpDown4.Location = New System.Drawing.Point(200, 42)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(120, 21)
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(330, 41)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(70, 24)
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 18)
        '
        'Label115
        '
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label115.Text = "---"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label115.Location = New System.Drawing.Point(110, 74)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.DecimalPlaces = 0
        Me.NumericUpDown5.Increment = New Decimal(1R)
        Me.NumericUpDown5.Maximum = New Decimal(1000)
        Me.NumericUpDown5.Minimum = New Decimal(0)
        Me.NumericUpDown5.Location = New System.Drawing.Point(200, 70)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(120, 21)
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(330, 69)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(70, 24)
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 102)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 18)
        '
        'Label116
        '
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label116.Text = "---"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label116.Location = New System.Drawing.Point(110, 102)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.DecimalPlaces = 0
        Me.NumericUpDown6.Increment = New Decimal(1R)
        Me.NumericUpDown6.Maximum = New Decimal(1000)
        Me.NumericUpDown6.Minimum = New Decimal(0)
        Me.NumericUpDown6.Location = New System.Drawing.Point(200, 98)
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(120, 21)
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(330, 97)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(70, 24)
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label26, Me.Label28, Me.Label32, Me.Label16, Me.Label121, Me.NumericUpDown7, Me.Button16, Me.Label17, Me.Label122, Me.NumericUpDown12, Me.Button15, Me.Label18, Me.Label123, Me.NumericUpDown11, Me.Button14, Me.Label19, Me.Label124, Me.NumericUpDown10, Me.Button13, Me.Label22, Me.Label125, Me.NumericUpDown9, Me.Button12, Me.Label24, Me.Label126, Me.NumericUpDown8, Me.Button10, Me.Label33, Me.Label34, Me.Label35, Me.ButtonYJ3, Me.ButtonMR3})
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(420, 250)
        Me.GroupBox3.TabStop = False
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(10, 20)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(90, 18)
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(105, 20)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 18)
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(200, 20)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(90, 18)
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 46)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 18)
        '
        'Label121
        '
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label121.Text = "---"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label121.Location = New System.Drawing.Point(110, 46)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.DecimalPlaces = 0
        Me.NumericUpDown7.Increment = New Decimal(1R)
        Me.NumericUpDown7.Maximum = New Decimal(1000)
        Me.NumericUpDown7.Minimum = New Decimal(0)
        Me.NumericUpDown7.Location = New System.Drawing.Point(200, 42)
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(120, 21)
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(330, 41)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(70, 24)
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 18)
        '
        'Label122
        '
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label122.Text = "---"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label122.Location = New System.Drawing.Point(110, 74)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.DecimalPlaces = 0
        Me.NumericUpDown12.Increment = New Decimal(1R)
        Me.NumericUpDown12.Maximum = New Decimal(1000)
        Me.NumericUpDown12.Minimum = New Decimal(0)
        Me.NumericUpDown12.Location = New System.Drawing.Point(200, 70)
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(120, 21)
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(330, 69)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(70, 24)
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(10, 102)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 18)
        '
        'Label123
        '
        Me.Label123.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label123.Text = "---"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label123.Location = New System.Drawing.Point(110, 102)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.DecimalPlaces = 0
        Me.NumericUpDown11.Increment = New Decimal(1R)
        Me.NumericUpDown11.Maximum = New Decimal(1000)
        Me.NumericUpDown11.Minimum = New Decimal(0)
        Me.NumericUpDown11.Location = New System.Drawing.Point(200, 98)
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(120, 21)
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(330, 97)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(70, 24)
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 130)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 18)
        '
        'Label124
        '
        Me.Label124.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label124.Text = "---"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label124.Location = New System.Drawing.Point(110, 130)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.DecimalPlaces = 0
        Me.NumericUpDown10.Increment = New Decimal(1R)
        Me.NumericUpDown10.Maximum = New Decimal(1000)
        Me.NumericUpDown10.Minimum = New Decimal(0)
        Me.NumericUpDown10.Location = New System.Drawing.Point(200, 126)
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(120, 21)
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(330, 125)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(70, 24)
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 158)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(95, 18)
        '
        'Label125
        '
        Me.Label125.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label125.Text = "---"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label125.Location = New System.Drawing.Point(110, 158)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.DecimalPlaces = 0
        Me.NumericUpDown9.Increment = New Decimal(1R)
        Me.NumericUpDown9.Maximum = New Decimal(1000)
        Me.NumericUpDown9.Minimum = New Decimal(0)
        Me.NumericUpDown9.Location = New System.Drawing.Point(200, 154)
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(120, 21)
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(330, 153)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(70, 24)
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(10, 186)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(95, 18)
        '
        'Label126
        '
        Me.Label126.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label126.Text = "---"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label126.Location = New System.Drawing.Point(110, 186)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.DecimalPlaces = 0
        Me.NumericUpDown8.Increment = New Decimal(1R)
        Me.NumericUpDown8.Maximum = New Decimal(1000)
        Me.NumericUpDown8.Minimum = New Decimal(0)
        Me.NumericUpDown8.Location = New System.Drawing.Point(200, 182)
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(120, 21)
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(330, 181)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(70, 24)
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(405, 42)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(10, 18)
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(405, 64)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(10, 18)
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(405, 86)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(10, 18)
        '
        'ButtonYJ3
        '
        Me.ButtonYJ3.Location = New System.Drawing.Point(10, 214)
        Me.ButtonYJ3.Name = "ButtonYJ3"
        Me.ButtonYJ3.Size = New System.Drawing.Size(100, 26)
        Me.ButtonYJ3.UseVisualStyleBackColor = True
        '
        'ButtonMR3
        '
        Me.ButtonMR3.Location = New System.Drawing.Point(120, 214)
        Me.ButtonMR3.Name = "ButtonMR3"
        Me.ButtonMR3.Size = New System.Drawing.Size(100, 26)
        Me.ButtonMR3.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label47, Me.Label51, Me.Label54, Me.Label40, Me.Label131, Me.NumericUpDown13, Me.Button24, Me.Label41, Me.Label132, Me.NumericUpDown18, Me.Button23, Me.Label43, Me.Label133, Me.NumericUpDown17, Me.Button22, Me.Label45, Me.Label134, Me.NumericUpDown16, Me.Button21, Me.Label36, Me.ButtonYJ2, Me.ButtonMR2})
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(420, 194)
        Me.GroupBox4.TabStop = False
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(10, 20)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(90, 18)
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(105, 20)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(90, 18)
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(200, 20)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(90, 18)
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(10, 46)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(95, 18)
        '
        'Label131
        '
        Me.Label131.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label131.Text = "---"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label131.Location = New System.Drawing.Point(110, 46)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.DecimalPlaces = 1
        Me.NumericUpDown13.Increment = New Decimal(0.1R)
        Me.NumericUpDown13.Maximum = New Decimal(10000)
        Me.NumericUpDown13.Minimum = New Decimal(0)
        Me.NumericUpDown13.Location = New System.Drawing.Point(200, 42)
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(120, 21)
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(330, 41)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(70, 24)
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(10, 74)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(95, 18)
        '
        'Label132
        '
        Me.Label132.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label132.Text = "---"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label132.Location = New System.Drawing.Point(110, 74)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.DecimalPlaces = 1
        Me.NumericUpDown18.Increment = New Decimal(0.1R)
        Me.NumericUpDown18.Maximum = New Decimal(10000)
        Me.NumericUpDown18.Minimum = New Decimal(0)
        Me.NumericUpDown18.Location = New System.Drawing.Point(200, 70)
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Size = New System.Drawing.Size(120, 21)
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(330, 69)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(70, 24)
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(10, 102)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(95, 18)
        '
        'Label133
        '
        Me.Label133.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label133.Text = "---"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label133.Location = New System.Drawing.Point(110, 102)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.DecimalPlaces = 1
        Me.NumericUpDown17.Increment = New Decimal(0.1R)
        Me.NumericUpDown17.Maximum = New Decimal(10000)
        Me.NumericUpDown17.Minimum = New Decimal(0)
        Me.NumericUpDown17.Location = New System.Drawing.Point(200, 98)
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(120, 21)
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(330, 97)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(70, 24)
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(10, 130)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(95, 18)
        '
        'Label134
        '
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label134.Text = "---"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label134.Location = New System.Drawing.Point(110, 130)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.DecimalPlaces = 1
        Me.NumericUpDown16.Increment = New Decimal(0.1R)
        Me.NumericUpDown16.Maximum = New Decimal(10000)
        Me.NumericUpDown16.Minimum = New Decimal(0)
        Me.NumericUpDown16.Location = New System.Drawing.Point(200, 126)
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(120, 21)
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(330, 125)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(70, 24)
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(405, 42)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(10, 18)
        '
        'ButtonYJ2
        '
        Me.ButtonYJ2.Location = New System.Drawing.Point(10, 158)
        Me.ButtonYJ2.Name = "ButtonYJ2"
        Me.ButtonYJ2.Size = New System.Drawing.Size(100, 26)
        Me.ButtonYJ2.UseVisualStyleBackColor = True
        '
        'ButtonMR2
        '
        Me.ButtonMR2.Location = New System.Drawing.Point(120, 158)
        Me.ButtonMR2.Name = "ButtonMR2"
        Me.ButtonMR2.Size = New System.Drawing.Size(100, 26)
        Me.ButtonMR2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label57, Me.Label38, Me.Label202, Me.NumericUpDown14, Me.Button30, Me.ButtonYJ4, Me.ButtonMR4})
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(420, 110)
        Me.GroupBox5.TabStop = False
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(10, 20)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(90, 18)
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(10, 46)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(95, 18)
        '
        'Label202
        '
        Me.Label202.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label202.Text = "---"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label202.Location = New System.Drawing.Point(110, 46)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.DecimalPlaces = 1
        Me.NumericUpDown14.Increment = New Decimal(0.1R)
        Me.NumericUpDown14.Maximum = New Decimal(100)
        Me.NumericUpDown14.Minimum = New Decimal(0)
        Me.NumericUpDown14.Location = New System.Drawing.Point(200, 42)
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(120, 21)
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(330, 41)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(70, 24)
        Me.Button30.UseVisualStyleBackColor = True
        '
        'ButtonYJ4
        '
        Me.ButtonYJ4.Location = New System.Drawing.Point(10, 74)
        Me.ButtonYJ4.Name = "ButtonYJ4"
        Me.ButtonYJ4.Size = New System.Drawing.Size(100, 26)
        Me.ButtonYJ4.UseVisualStyleBackColor = True
        '
        'ButtonMR4
        '
        Me.ButtonMR4.Location = New System.Drawing.Point(120, 74)
        Me.ButtonMR4.Name = "ButtonMR4"
        Me.ButtonMR4.Size = New System.Drawing.Size(100, 26)
        Me.ButtonMR4.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label58, Me.Label201, Me.ComboBox1, Me.Button27, Me.Label55, Me.Label135, Me.NumericUpDown19, Me.Button28, Me.CheckBox1})
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(420, 82)
        Me.GroupBox6.TabStop = False
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(10, 24)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(95, 18)
        '
        'Label201
        '
        Me.Label201.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label201.Text = "---"
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label201.Location = New System.Drawing.Point(110, 24)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(85, 18)
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(200, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(120, 21)
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(330, 19)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(70, 24)
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(10, 52)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(95, 18)
        '
        'Label135
        '
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label135.Text = "---"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label135.Location = New System.Drawing.Point(110, 52)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.DecimalPlaces = 0
        Me.NumericUpDown19.Increment = New Decimal(1R)
        Me.NumericUpDown19.Maximum = New Decimal(10000)
        Me.NumericUpDown19.Minimum = New Decimal(0)
        Me.NumericUpDown19.Location = New System.Drawing.Point(200, 48)
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(120, 21)
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(330, 47)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(70, 24)
        Me.Button28.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(405, 28)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label49, Me.Label203, Me.NumericUpDown15, Me.Button25, Me.LblC_11, Me.Label204, Me.DateTimePicker1, Me.Button26})
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(420, 82)
        Me.GroupBox7.TabStop = False
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(10, 24)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(95, 18)
        '
        'Label203
        '
        Me.Label203.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label203.Text = "---"
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label203.Location = New System.Drawing.Point(110, 24)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(85, 18)
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.DecimalPlaces = 1
        Me.NumericUpDown15.Increment = New Decimal(0.1R)
        Me.NumericUpDown15.Maximum = New Decimal(100)
        Me.NumericUpDown15.Minimum = New Decimal(0)
        Me.NumericUpDown15.Location = New System.Drawing.Point(200, 20)
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(120, 21)
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(330, 19)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(70, 24)
        Me.Button25.UseVisualStyleBackColor = True
        '
        'LblC_11
        '
        Me.LblC_11.Location = New System.Drawing.Point(10, 52)
        Me.LblC_11.Name = "LblC_11"
        Me.LblC_11.Size = New System.Drawing.Size(95, 18)
        '
        'Label204
        '
        Me.Label204.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label204.Text = "---"
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label204.Location = New System.Drawing.Point(110, 52)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(85, 18)
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1.Location = New System.Drawing.Point(200, 48)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(120, 21)
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(330, 47)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(70, 24)
        Me.Button26.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.AddRange(New System.Windows.Forms.Control() {Me.ButtonMR5})
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(420, 60)
        Me.GroupBox8.TabStop = False
        '
        'ButtonMR5
        '
        Me.ButtonMR5.Location = New System.Drawing.Point(10, 24)
        Me.ButtonMR5.Name = "ButtonMR5"
        Me.ButtonMR5.Size = New System.Drawing.Size(100, 26)
        Me.ButtonMR5.UseVisualStyleBackColor = True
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
        'frmAdjust
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 640)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "frmAdjust"
        Me.Text = "frmAdjust"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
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
