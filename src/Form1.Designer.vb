Imports System.Windows.Forms

Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.OutputGroupBox1 = New System.Windows.Forms.GroupBox
        Me.Output1Button63 = New System.Windows.Forms.Button
        Me.Output1Button62 = New System.Windows.Forms.Button
        Me.Output1Button61 = New System.Windows.Forms.Button
        Me.Output1Button60 = New System.Windows.Forms.Button
        Me.Output1Button59 = New System.Windows.Forms.Button
        Me.Output1Button58 = New System.Windows.Forms.Button
        Me.Output1Button57 = New System.Windows.Forms.Button
        Me.Output1Button56 = New System.Windows.Forms.Button
        Me.Output1Button55 = New System.Windows.Forms.Button
        Me.Output1Button54 = New System.Windows.Forms.Button
        Me.Output1Button53 = New System.Windows.Forms.Button
        Me.Output1Button52 = New System.Windows.Forms.Button
        Me.Output1Button51 = New System.Windows.Forms.Button
        Me.Output1Button50 = New System.Windows.Forms.Button
        Me.Output1Button49 = New System.Windows.Forms.Button
        Me.Output1Button48 = New System.Windows.Forms.Button
        Me.Output1Button47 = New System.Windows.Forms.Button
        Me.Output1Button46 = New System.Windows.Forms.Button
        Me.Output1Button45 = New System.Windows.Forms.Button
        Me.Output1Button44 = New System.Windows.Forms.Button
        Me.Output1Button43 = New System.Windows.Forms.Button
        Me.Output1Button42 = New System.Windows.Forms.Button
        Me.Output1Button41 = New System.Windows.Forms.Button
        Me.Output1Button40 = New System.Windows.Forms.Button
        Me.Output1Button39 = New System.Windows.Forms.Button
        Me.Output1Button38 = New System.Windows.Forms.Button
        Me.Output1Button37 = New System.Windows.Forms.Button
        Me.Output1Button36 = New System.Windows.Forms.Button
        Me.Output1Button35 = New System.Windows.Forms.Button
        Me.Output1Button34 = New System.Windows.Forms.Button
        Me.Output1Button33 = New System.Windows.Forms.Button
        Me.Output1Button32 = New System.Windows.Forms.Button
        Me.Output1Button31 = New System.Windows.Forms.Button
        Me.Output1Button30 = New System.Windows.Forms.Button
        Me.Output1Button29 = New System.Windows.Forms.Button
        Me.Output1Button28 = New System.Windows.Forms.Button
        Me.Output1Button27 = New System.Windows.Forms.Button
        Me.Output1Button26 = New System.Windows.Forms.Button
        Me.Output1Button25 = New System.Windows.Forms.Button
        Me.Output1Button24 = New System.Windows.Forms.Button
        Me.Output1Button23 = New System.Windows.Forms.Button
        Me.Output1Button22 = New System.Windows.Forms.Button
        Me.Output1Button21 = New System.Windows.Forms.Button
        Me.Output1Button20 = New System.Windows.Forms.Button
        Me.Output1Button19 = New System.Windows.Forms.Button
        Me.Output1Button18 = New System.Windows.Forms.Button
        Me.Output1Button17 = New System.Windows.Forms.Button
        Me.Output1Button16 = New System.Windows.Forms.Button
        Me.Output1Button15 = New System.Windows.Forms.Button
        Me.Output1Button14 = New System.Windows.Forms.Button
        Me.Output1Button13 = New System.Windows.Forms.Button
        Me.Output1Button12 = New System.Windows.Forms.Button
        Me.Output1Button11 = New System.Windows.Forms.Button
        Me.Output1Button10 = New System.Windows.Forms.Button
        Me.Output1Button9 = New System.Windows.Forms.Button
        Me.Output1Button8 = New System.Windows.Forms.Button
        Me.Output1Button7 = New System.Windows.Forms.Button
        Me.Output1Button6 = New System.Windows.Forms.Button
        Me.Output1Button5 = New System.Windows.Forms.Button
        Me.Output1Button4 = New System.Windows.Forms.Button
        Me.Output1Button3 = New System.Windows.Forms.Button
        Me.Output1Button2 = New System.Windows.Forms.Button
        Me.Output1Button1 = New System.Windows.Forms.Button
        Me.Output1Button0 = New System.Windows.Forms.Button
        Me.run = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.DeviceID = New System.Windows.Forms.NumericUpDown
        Me.DeviceType = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.RS232RadioButton = New System.Windows.Forms.RadioButton
        Me.COMNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.AutoCheckBox = New System.Windows.Forms.CheckBox
        Me.SpeedTrackBar = New System.Windows.Forms.TrackBar
        Me.interfaceGroupBox = New System.Windows.Forms.GroupBox
        Me.USBRadioButton = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.InputGroupBox1 = New System.Windows.Forms.GroupBox
        Me.Input1Button63 = New System.Windows.Forms.Button
        Me.Input1Button62 = New System.Windows.Forms.Button
        Me.Input1Button61 = New System.Windows.Forms.Button
        Me.Input1Button60 = New System.Windows.Forms.Button
        Me.Input1Button59 = New System.Windows.Forms.Button
        Me.Input1Button58 = New System.Windows.Forms.Button
        Me.Input1Button57 = New System.Windows.Forms.Button
        Me.Input1Button56 = New System.Windows.Forms.Button
        Me.Input1Button55 = New System.Windows.Forms.Button
        Me.Input1Button54 = New System.Windows.Forms.Button
        Me.Input1Button53 = New System.Windows.Forms.Button
        Me.Input1Button52 = New System.Windows.Forms.Button
        Me.Input1Button51 = New System.Windows.Forms.Button
        Me.Input1Button50 = New System.Windows.Forms.Button
        Me.Input1Button49 = New System.Windows.Forms.Button
        Me.Input1Button48 = New System.Windows.Forms.Button
        Me.Input1Button47 = New System.Windows.Forms.Button
        Me.Input1Button46 = New System.Windows.Forms.Button
        Me.Input1Button45 = New System.Windows.Forms.Button
        Me.Input1Button44 = New System.Windows.Forms.Button
        Me.Input1Button43 = New System.Windows.Forms.Button
        Me.Input1Button42 = New System.Windows.Forms.Button
        Me.Input1Button41 = New System.Windows.Forms.Button
        Me.Input1Button40 = New System.Windows.Forms.Button
        Me.Input1Button39 = New System.Windows.Forms.Button
        Me.Input1Button38 = New System.Windows.Forms.Button
        Me.Input1Button37 = New System.Windows.Forms.Button
        Me.Input1Button36 = New System.Windows.Forms.Button
        Me.Input1Button35 = New System.Windows.Forms.Button
        Me.Input1Button34 = New System.Windows.Forms.Button
        Me.Input1Button33 = New System.Windows.Forms.Button
        Me.Input1Button32 = New System.Windows.Forms.Button
        Me.Input1Button31 = New System.Windows.Forms.Button
        Me.Input1Button30 = New System.Windows.Forms.Button
        Me.Input1Button29 = New System.Windows.Forms.Button
        Me.Input1Button28 = New System.Windows.Forms.Button
        Me.Input1Button27 = New System.Windows.Forms.Button
        Me.Input1Button26 = New System.Windows.Forms.Button
        Me.Input1Button25 = New System.Windows.Forms.Button
        Me.Input1Button24 = New System.Windows.Forms.Button
        Me.Input1Button23 = New System.Windows.Forms.Button
        Me.Input1Button22 = New System.Windows.Forms.Button
        Me.Input1Button21 = New System.Windows.Forms.Button
        Me.Input1Button20 = New System.Windows.Forms.Button
        Me.Input1Button19 = New System.Windows.Forms.Button
        Me.Input1Button18 = New System.Windows.Forms.Button
        Me.Input1Button17 = New System.Windows.Forms.Button
        Me.Input1Button16 = New System.Windows.Forms.Button
        Me.Input1Button15 = New System.Windows.Forms.Button
        Me.Input1Button14 = New System.Windows.Forms.Button
        Me.Input1Button13 = New System.Windows.Forms.Button
        Me.Input1Button12 = New System.Windows.Forms.Button
        Me.Input1Button11 = New System.Windows.Forms.Button
        Me.Input1Button10 = New System.Windows.Forms.Button
        Me.Input1Button9 = New System.Windows.Forms.Button
        Me.Input1Button8 = New System.Windows.Forms.Button
        Me.Input1Button7 = New System.Windows.Forms.Button
        Me.Input1Button6 = New System.Windows.Forms.Button
        Me.Input1Button5 = New System.Windows.Forms.Button
        Me.Input1Button4 = New System.Windows.Forms.Button
        Me.Input1Button3 = New System.Windows.Forms.Button
        Me.Input1Button2 = New System.Windows.Forms.Button
        Me.Input1Button1 = New System.Windows.Forms.Button
        Me.Input1Button0 = New System.Windows.Forms.Button
        Me.Timer_P = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_R = New System.Windows.Forms.Timer(Me.components)
        Me.Button2 = New System.Windows.Forms.Button
        Me.IndustryGroupBox = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.JP4Type = New System.Windows.Forms.ListBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.JP2Type = New System.Windows.Forms.ListBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.JP5Type = New System.Windows.Forms.ListBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.JP3Type = New System.Windows.Forms.ListBox
        Me.DIOGroupBox = New System.Windows.Forms.GroupBox
        Me.DIO15 = New System.Windows.Forms.Button
        Me.DIO14 = New System.Windows.Forms.Button
        Me.DIO7 = New System.Windows.Forms.Button
        Me.DIO13 = New System.Windows.Forms.Button
        Me.DIO6 = New System.Windows.Forms.Button
        Me.DIO12 = New System.Windows.Forms.Button
        Me.DIO5 = New System.Windows.Forms.Button
        Me.DIO11 = New System.Windows.Forms.Button
        Me.DIO4 = New System.Windows.Forms.Button
        Me.DIO10 = New System.Windows.Forms.Button
        Me.DIO3 = New System.Windows.Forms.Button
        Me.DIO9 = New System.Windows.Forms.Button
        Me.DIO2 = New System.Windows.Forms.Button
        Me.DIO8 = New System.Windows.Forms.Button
        Me.DIO1 = New System.Windows.Forms.Button
        Me.DIO0 = New System.Windows.Forms.Button
        Me.Timer_DI = New System.Windows.Forms.Timer(Me.components)
        Me.initial = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBoxAD = New System.Windows.Forms.GroupBox
        Me.ADC7 = New System.Windows.Forms.Label
        Me.ADC6 = New System.Windows.Forms.Label
        Me.ADC5 = New System.Windows.Forms.Label
        Me.ADC4 = New System.Windows.Forms.Label
        Me.ADC3 = New System.Windows.Forms.Label
        Me.ADC2 = New System.Windows.Forms.Label
        Me.ADC1 = New System.Windows.Forms.Label
        Me.ADC0 = New System.Windows.Forms.Label
        Me.ADCLabel7 = New System.Windows.Forms.Label
        Me.ADCLabel6 = New System.Windows.Forms.Label
        Me.ADCLabel5 = New System.Windows.Forms.Label
        Me.ADCLabel4 = New System.Windows.Forms.Label
        Me.ADCLabel3 = New System.Windows.Forms.Label
        Me.ADCLabel2 = New System.Windows.Forms.Label
        Me.ADCLabel1 = New System.Windows.Forms.Label
        Me.ADCLabel0 = New System.Windows.Forms.Label
        Me.Timer_AD = New System.Windows.Forms.Timer(Me.components)
        Me.LabKitGroupBox = New System.Windows.Forms.GroupBox
        Me.kit3 = New System.Windows.Forms.Button
        Me.kit2 = New System.Windows.Forms.Button
        Me.kit1 = New System.Windows.Forms.Button
        Me.kit0 = New System.Windows.Forms.Button
        Me.DIOSet = New System.Windows.Forms.GroupBox
        Me.DIOSetTxt1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DIOSetTxt2 = New System.Windows.Forms.Label
        Me.DIOmessage2 = New System.Windows.Forms.Label
        Me.DIOoutput2 = New System.Windows.Forms.RadioButton
        Me.DIOinput2 = New System.Windows.Forms.RadioButton
        Me.DIOmessage1 = New System.Windows.Forms.Label
        Me.DIOoutput1 = New System.Windows.Forms.RadioButton
        Me.DIOinput1 = New System.Windows.Forms.RadioButton
        Me.DIORunGroupBox = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.DIOTrackBar = New System.Windows.Forms.TrackBar
        Me.DIOAutoCheckBox = New System.Windows.Forms.CheckBox
        Me.Timer_DO = New System.Windows.Forms.Timer(Me.components)
        Me.OutputGroupBox1.SuspendLayout()
        CType(Me.DeviceID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.COMNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpeedTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.interfaceGroupBox.SuspendLayout()
        Me.InputGroupBox1.SuspendLayout()
        Me.IndustryGroupBox.SuspendLayout()
        Me.DIOGroupBox.SuspendLayout()
        Me.GroupBoxAD.SuspendLayout()
        Me.LabKitGroupBox.SuspendLayout()
        Me.DIOSet.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.DIORunGroupBox.SuspendLayout()
        CType(Me.DIOTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OutputGroupBox1
        '
        Me.OutputGroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.ProgressBar
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button63)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button62)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button61)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button60)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button59)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button58)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button57)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button56)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button55)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button54)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button53)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button52)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button51)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button50)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button49)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button48)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button47)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button46)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button45)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button44)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button43)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button42)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button41)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button40)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button39)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button38)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button37)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button36)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button35)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button34)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button33)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button32)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button31)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button30)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button29)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button28)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button27)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button26)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button25)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button24)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button23)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button22)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button21)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button20)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button19)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button18)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button17)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button16)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button15)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button14)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button13)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button12)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button11)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button10)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button9)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button8)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button7)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button6)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button5)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button4)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button3)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button2)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button1)
        Me.OutputGroupBox1.Controls.Add(Me.Output1Button0)
        Me.OutputGroupBox1.Location = New System.Drawing.Point(18, 245)
        Me.OutputGroupBox1.Name = "OutputGroupBox1"
        Me.OutputGroupBox1.Size = New System.Drawing.Size(590, 172)
        Me.OutputGroupBox1.TabIndex = 2
        Me.OutputGroupBox1.TabStop = False
        Me.OutputGroupBox1.Text = "OutputGroupBox"
        '
        'Output1Button63
        '
        Me.Output1Button63.BackColor = System.Drawing.Color.White
        Me.Output1Button63.Location = New System.Drawing.Point(546, 129)
        Me.Output1Button63.Name = "Output1Button63"
        Me.Output1Button63.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button63.TabIndex = 63
        Me.Output1Button63.Text = "63"
        Me.Output1Button63.UseVisualStyleBackColor = False
        '
        'Output1Button62
        '
        Me.Output1Button62.BackColor = System.Drawing.Color.White
        Me.Output1Button62.Location = New System.Drawing.Point(510, 129)
        Me.Output1Button62.Name = "Output1Button62"
        Me.Output1Button62.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button62.TabIndex = 62
        Me.Output1Button62.Text = "62"
        Me.Output1Button62.UseVisualStyleBackColor = False
        '
        'Output1Button61
        '
        Me.Output1Button61.BackColor = System.Drawing.Color.White
        Me.Output1Button61.Location = New System.Drawing.Point(474, 129)
        Me.Output1Button61.Name = "Output1Button61"
        Me.Output1Button61.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button61.TabIndex = 61
        Me.Output1Button61.Text = "61"
        Me.Output1Button61.UseVisualStyleBackColor = False
        '
        'Output1Button60
        '
        Me.Output1Button60.BackColor = System.Drawing.Color.White
        Me.Output1Button60.Location = New System.Drawing.Point(438, 129)
        Me.Output1Button60.Name = "Output1Button60"
        Me.Output1Button60.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button60.TabIndex = 60
        Me.Output1Button60.Text = "60"
        Me.Output1Button60.UseVisualStyleBackColor = False
        '
        'Output1Button59
        '
        Me.Output1Button59.BackColor = System.Drawing.Color.White
        Me.Output1Button59.Location = New System.Drawing.Point(402, 129)
        Me.Output1Button59.Name = "Output1Button59"
        Me.Output1Button59.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button59.TabIndex = 59
        Me.Output1Button59.Text = "59"
        Me.Output1Button59.UseVisualStyleBackColor = False
        '
        'Output1Button58
        '
        Me.Output1Button58.BackColor = System.Drawing.Color.White
        Me.Output1Button58.Location = New System.Drawing.Point(366, 129)
        Me.Output1Button58.Name = "Output1Button58"
        Me.Output1Button58.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button58.TabIndex = 58
        Me.Output1Button58.Text = "58"
        Me.Output1Button58.UseVisualStyleBackColor = False
        '
        'Output1Button57
        '
        Me.Output1Button57.BackColor = System.Drawing.Color.White
        Me.Output1Button57.Location = New System.Drawing.Point(330, 129)
        Me.Output1Button57.Name = "Output1Button57"
        Me.Output1Button57.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button57.TabIndex = 57
        Me.Output1Button57.Text = "57"
        Me.Output1Button57.UseVisualStyleBackColor = False
        '
        'Output1Button56
        '
        Me.Output1Button56.BackColor = System.Drawing.Color.White
        Me.Output1Button56.Location = New System.Drawing.Point(294, 129)
        Me.Output1Button56.Name = "Output1Button56"
        Me.Output1Button56.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button56.TabIndex = 56
        Me.Output1Button56.Text = "56"
        Me.Output1Button56.UseVisualStyleBackColor = False
        '
        'Output1Button55
        '
        Me.Output1Button55.BackColor = System.Drawing.Color.White
        Me.Output1Button55.Location = New System.Drawing.Point(258, 129)
        Me.Output1Button55.Name = "Output1Button55"
        Me.Output1Button55.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button55.TabIndex = 55
        Me.Output1Button55.Text = "55"
        Me.Output1Button55.UseVisualStyleBackColor = False
        '
        'Output1Button54
        '
        Me.Output1Button54.BackColor = System.Drawing.Color.White
        Me.Output1Button54.Location = New System.Drawing.Point(222, 129)
        Me.Output1Button54.Name = "Output1Button54"
        Me.Output1Button54.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button54.TabIndex = 54
        Me.Output1Button54.Text = "54"
        Me.Output1Button54.UseVisualStyleBackColor = False
        '
        'Output1Button53
        '
        Me.Output1Button53.BackColor = System.Drawing.Color.White
        Me.Output1Button53.Location = New System.Drawing.Point(186, 129)
        Me.Output1Button53.Name = "Output1Button53"
        Me.Output1Button53.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button53.TabIndex = 53
        Me.Output1Button53.Text = "53"
        Me.Output1Button53.UseVisualStyleBackColor = False
        '
        'Output1Button52
        '
        Me.Output1Button52.BackColor = System.Drawing.Color.White
        Me.Output1Button52.Location = New System.Drawing.Point(150, 129)
        Me.Output1Button52.Name = "Output1Button52"
        Me.Output1Button52.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button52.TabIndex = 52
        Me.Output1Button52.Text = "52"
        Me.Output1Button52.UseVisualStyleBackColor = False
        '
        'Output1Button51
        '
        Me.Output1Button51.BackColor = System.Drawing.Color.White
        Me.Output1Button51.Location = New System.Drawing.Point(114, 129)
        Me.Output1Button51.Name = "Output1Button51"
        Me.Output1Button51.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button51.TabIndex = 51
        Me.Output1Button51.Text = "51"
        Me.Output1Button51.UseVisualStyleBackColor = False
        '
        'Output1Button50
        '
        Me.Output1Button50.BackColor = System.Drawing.Color.White
        Me.Output1Button50.Location = New System.Drawing.Point(78, 129)
        Me.Output1Button50.Name = "Output1Button50"
        Me.Output1Button50.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button50.TabIndex = 50
        Me.Output1Button50.Text = "50"
        Me.Output1Button50.UseVisualStyleBackColor = False
        '
        'Output1Button49
        '
        Me.Output1Button49.BackColor = System.Drawing.Color.White
        Me.Output1Button49.Location = New System.Drawing.Point(42, 129)
        Me.Output1Button49.Name = "Output1Button49"
        Me.Output1Button49.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button49.TabIndex = 49
        Me.Output1Button49.Text = "49"
        Me.Output1Button49.UseVisualStyleBackColor = False
        '
        'Output1Button48
        '
        Me.Output1Button48.BackColor = System.Drawing.Color.White
        Me.Output1Button48.Location = New System.Drawing.Point(6, 129)
        Me.Output1Button48.Name = "Output1Button48"
        Me.Output1Button48.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button48.TabIndex = 48
        Me.Output1Button48.Text = "48"
        Me.Output1Button48.UseVisualStyleBackColor = False
        '
        'Output1Button47
        '
        Me.Output1Button47.BackColor = System.Drawing.Color.White
        Me.Output1Button47.Location = New System.Drawing.Point(546, 93)
        Me.Output1Button47.Name = "Output1Button47"
        Me.Output1Button47.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button47.TabIndex = 47
        Me.Output1Button47.Text = "47"
        Me.Output1Button47.UseVisualStyleBackColor = False
        '
        'Output1Button46
        '
        Me.Output1Button46.BackColor = System.Drawing.Color.White
        Me.Output1Button46.Location = New System.Drawing.Point(510, 93)
        Me.Output1Button46.Name = "Output1Button46"
        Me.Output1Button46.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button46.TabIndex = 46
        Me.Output1Button46.Text = "46"
        Me.Output1Button46.UseVisualStyleBackColor = False
        '
        'Output1Button45
        '
        Me.Output1Button45.BackColor = System.Drawing.Color.White
        Me.Output1Button45.Location = New System.Drawing.Point(474, 93)
        Me.Output1Button45.Name = "Output1Button45"
        Me.Output1Button45.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button45.TabIndex = 45
        Me.Output1Button45.Text = "45"
        Me.Output1Button45.UseVisualStyleBackColor = False
        '
        'Output1Button44
        '
        Me.Output1Button44.BackColor = System.Drawing.Color.White
        Me.Output1Button44.Location = New System.Drawing.Point(438, 93)
        Me.Output1Button44.Name = "Output1Button44"
        Me.Output1Button44.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button44.TabIndex = 44
        Me.Output1Button44.Text = "44"
        Me.Output1Button44.UseVisualStyleBackColor = False
        '
        'Output1Button43
        '
        Me.Output1Button43.BackColor = System.Drawing.Color.White
        Me.Output1Button43.Location = New System.Drawing.Point(402, 93)
        Me.Output1Button43.Name = "Output1Button43"
        Me.Output1Button43.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button43.TabIndex = 43
        Me.Output1Button43.Text = "43"
        Me.Output1Button43.UseVisualStyleBackColor = False
        '
        'Output1Button42
        '
        Me.Output1Button42.BackColor = System.Drawing.Color.White
        Me.Output1Button42.Location = New System.Drawing.Point(366, 93)
        Me.Output1Button42.Name = "Output1Button42"
        Me.Output1Button42.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button42.TabIndex = 42
        Me.Output1Button42.Text = "42"
        Me.Output1Button42.UseVisualStyleBackColor = False
        '
        'Output1Button41
        '
        Me.Output1Button41.BackColor = System.Drawing.Color.White
        Me.Output1Button41.Location = New System.Drawing.Point(330, 93)
        Me.Output1Button41.Name = "Output1Button41"
        Me.Output1Button41.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button41.TabIndex = 41
        Me.Output1Button41.Text = "41"
        Me.Output1Button41.UseVisualStyleBackColor = False
        '
        'Output1Button40
        '
        Me.Output1Button40.BackColor = System.Drawing.Color.White
        Me.Output1Button40.Location = New System.Drawing.Point(294, 93)
        Me.Output1Button40.Name = "Output1Button40"
        Me.Output1Button40.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button40.TabIndex = 40
        Me.Output1Button40.Text = "40"
        Me.Output1Button40.UseVisualStyleBackColor = False
        '
        'Output1Button39
        '
        Me.Output1Button39.BackColor = System.Drawing.Color.White
        Me.Output1Button39.Location = New System.Drawing.Point(258, 93)
        Me.Output1Button39.Name = "Output1Button39"
        Me.Output1Button39.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button39.TabIndex = 39
        Me.Output1Button39.Text = "39"
        Me.Output1Button39.UseVisualStyleBackColor = False
        '
        'Output1Button38
        '
        Me.Output1Button38.BackColor = System.Drawing.Color.White
        Me.Output1Button38.Location = New System.Drawing.Point(222, 93)
        Me.Output1Button38.Name = "Output1Button38"
        Me.Output1Button38.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button38.TabIndex = 38
        Me.Output1Button38.Text = "38"
        Me.Output1Button38.UseVisualStyleBackColor = False
        '
        'Output1Button37
        '
        Me.Output1Button37.BackColor = System.Drawing.Color.White
        Me.Output1Button37.Location = New System.Drawing.Point(186, 93)
        Me.Output1Button37.Name = "Output1Button37"
        Me.Output1Button37.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button37.TabIndex = 37
        Me.Output1Button37.Text = "37"
        Me.Output1Button37.UseVisualStyleBackColor = False
        '
        'Output1Button36
        '
        Me.Output1Button36.BackColor = System.Drawing.Color.White
        Me.Output1Button36.Location = New System.Drawing.Point(150, 93)
        Me.Output1Button36.Name = "Output1Button36"
        Me.Output1Button36.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button36.TabIndex = 36
        Me.Output1Button36.Text = "36"
        Me.Output1Button36.UseVisualStyleBackColor = False
        '
        'Output1Button35
        '
        Me.Output1Button35.BackColor = System.Drawing.Color.White
        Me.Output1Button35.Location = New System.Drawing.Point(114, 93)
        Me.Output1Button35.Name = "Output1Button35"
        Me.Output1Button35.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button35.TabIndex = 35
        Me.Output1Button35.Text = "35"
        Me.Output1Button35.UseVisualStyleBackColor = False
        '
        'Output1Button34
        '
        Me.Output1Button34.BackColor = System.Drawing.Color.White
        Me.Output1Button34.Location = New System.Drawing.Point(78, 93)
        Me.Output1Button34.Name = "Output1Button34"
        Me.Output1Button34.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button34.TabIndex = 34
        Me.Output1Button34.Text = "34"
        Me.Output1Button34.UseVisualStyleBackColor = False
        '
        'Output1Button33
        '
        Me.Output1Button33.BackColor = System.Drawing.Color.White
        Me.Output1Button33.Location = New System.Drawing.Point(42, 93)
        Me.Output1Button33.Name = "Output1Button33"
        Me.Output1Button33.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button33.TabIndex = 33
        Me.Output1Button33.Text = "33"
        Me.Output1Button33.UseVisualStyleBackColor = False
        '
        'Output1Button32
        '
        Me.Output1Button32.BackColor = System.Drawing.Color.White
        Me.Output1Button32.Location = New System.Drawing.Point(6, 93)
        Me.Output1Button32.Name = "Output1Button32"
        Me.Output1Button32.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button32.TabIndex = 32
        Me.Output1Button32.Text = "32"
        Me.Output1Button32.UseVisualStyleBackColor = False
        '
        'Output1Button31
        '
        Me.Output1Button31.BackColor = System.Drawing.Color.White
        Me.Output1Button31.Location = New System.Drawing.Point(546, 57)
        Me.Output1Button31.Name = "Output1Button31"
        Me.Output1Button31.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button31.TabIndex = 31
        Me.Output1Button31.Text = "31"
        Me.Output1Button31.UseVisualStyleBackColor = False
        '
        'Output1Button30
        '
        Me.Output1Button30.BackColor = System.Drawing.Color.White
        Me.Output1Button30.Location = New System.Drawing.Point(510, 57)
        Me.Output1Button30.Name = "Output1Button30"
        Me.Output1Button30.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button30.TabIndex = 30
        Me.Output1Button30.Text = "30"
        Me.Output1Button30.UseVisualStyleBackColor = False
        '
        'Output1Button29
        '
        Me.Output1Button29.BackColor = System.Drawing.Color.White
        Me.Output1Button29.Location = New System.Drawing.Point(474, 57)
        Me.Output1Button29.Name = "Output1Button29"
        Me.Output1Button29.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button29.TabIndex = 29
        Me.Output1Button29.Text = "29"
        Me.Output1Button29.UseVisualStyleBackColor = False
        '
        'Output1Button28
        '
        Me.Output1Button28.BackColor = System.Drawing.Color.White
        Me.Output1Button28.Location = New System.Drawing.Point(438, 57)
        Me.Output1Button28.Name = "Output1Button28"
        Me.Output1Button28.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button28.TabIndex = 28
        Me.Output1Button28.Text = "28"
        Me.Output1Button28.UseVisualStyleBackColor = False
        '
        'Output1Button27
        '
        Me.Output1Button27.BackColor = System.Drawing.Color.White
        Me.Output1Button27.Location = New System.Drawing.Point(402, 57)
        Me.Output1Button27.Name = "Output1Button27"
        Me.Output1Button27.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button27.TabIndex = 27
        Me.Output1Button27.Text = "27"
        Me.Output1Button27.UseVisualStyleBackColor = False
        '
        'Output1Button26
        '
        Me.Output1Button26.BackColor = System.Drawing.Color.White
        Me.Output1Button26.Location = New System.Drawing.Point(366, 57)
        Me.Output1Button26.Name = "Output1Button26"
        Me.Output1Button26.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button26.TabIndex = 26
        Me.Output1Button26.Text = "26"
        Me.Output1Button26.UseVisualStyleBackColor = False
        '
        'Output1Button25
        '
        Me.Output1Button25.BackColor = System.Drawing.Color.White
        Me.Output1Button25.Location = New System.Drawing.Point(330, 57)
        Me.Output1Button25.Name = "Output1Button25"
        Me.Output1Button25.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button25.TabIndex = 25
        Me.Output1Button25.Text = "25"
        Me.Output1Button25.UseVisualStyleBackColor = False
        '
        'Output1Button24
        '
        Me.Output1Button24.BackColor = System.Drawing.Color.White
        Me.Output1Button24.Location = New System.Drawing.Point(294, 57)
        Me.Output1Button24.Name = "Output1Button24"
        Me.Output1Button24.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button24.TabIndex = 24
        Me.Output1Button24.Text = "24"
        Me.Output1Button24.UseVisualStyleBackColor = False
        '
        'Output1Button23
        '
        Me.Output1Button23.BackColor = System.Drawing.Color.White
        Me.Output1Button23.Location = New System.Drawing.Point(258, 57)
        Me.Output1Button23.Name = "Output1Button23"
        Me.Output1Button23.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button23.TabIndex = 23
        Me.Output1Button23.Text = "23"
        Me.Output1Button23.UseVisualStyleBackColor = False
        '
        'Output1Button22
        '
        Me.Output1Button22.BackColor = System.Drawing.Color.White
        Me.Output1Button22.Location = New System.Drawing.Point(222, 57)
        Me.Output1Button22.Name = "Output1Button22"
        Me.Output1Button22.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button22.TabIndex = 22
        Me.Output1Button22.Text = "22"
        Me.Output1Button22.UseVisualStyleBackColor = False
        '
        'Output1Button21
        '
        Me.Output1Button21.BackColor = System.Drawing.Color.White
        Me.Output1Button21.Location = New System.Drawing.Point(186, 57)
        Me.Output1Button21.Name = "Output1Button21"
        Me.Output1Button21.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button21.TabIndex = 21
        Me.Output1Button21.Text = "21"
        Me.Output1Button21.UseVisualStyleBackColor = False
        '
        'Output1Button20
        '
        Me.Output1Button20.BackColor = System.Drawing.Color.White
        Me.Output1Button20.Location = New System.Drawing.Point(150, 57)
        Me.Output1Button20.Name = "Output1Button20"
        Me.Output1Button20.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button20.TabIndex = 20
        Me.Output1Button20.Text = "20"
        Me.Output1Button20.UseVisualStyleBackColor = False
        '
        'Output1Button19
        '
        Me.Output1Button19.BackColor = System.Drawing.Color.White
        Me.Output1Button19.Location = New System.Drawing.Point(114, 57)
        Me.Output1Button19.Name = "Output1Button19"
        Me.Output1Button19.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button19.TabIndex = 19
        Me.Output1Button19.Text = "19"
        Me.Output1Button19.UseVisualStyleBackColor = False
        '
        'Output1Button18
        '
        Me.Output1Button18.BackColor = System.Drawing.Color.White
        Me.Output1Button18.Location = New System.Drawing.Point(78, 57)
        Me.Output1Button18.Name = "Output1Button18"
        Me.Output1Button18.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button18.TabIndex = 18
        Me.Output1Button18.Text = "18"
        Me.Output1Button18.UseVisualStyleBackColor = False
        '
        'Output1Button17
        '
        Me.Output1Button17.BackColor = System.Drawing.Color.White
        Me.Output1Button17.Location = New System.Drawing.Point(42, 57)
        Me.Output1Button17.Name = "Output1Button17"
        Me.Output1Button17.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button17.TabIndex = 17
        Me.Output1Button17.Text = "17"
        Me.Output1Button17.UseVisualStyleBackColor = False
        '
        'Output1Button16
        '
        Me.Output1Button16.BackColor = System.Drawing.Color.White
        Me.Output1Button16.Location = New System.Drawing.Point(6, 57)
        Me.Output1Button16.Name = "Output1Button16"
        Me.Output1Button16.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button16.TabIndex = 16
        Me.Output1Button16.Text = "16"
        Me.Output1Button16.UseVisualStyleBackColor = False
        '
        'Output1Button15
        '
        Me.Output1Button15.BackColor = System.Drawing.Color.White
        Me.Output1Button15.Location = New System.Drawing.Point(546, 21)
        Me.Output1Button15.Name = "Output1Button15"
        Me.Output1Button15.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button15.TabIndex = 15
        Me.Output1Button15.Text = "15"
        Me.Output1Button15.UseVisualStyleBackColor = False
        '
        'Output1Button14
        '
        Me.Output1Button14.BackColor = System.Drawing.Color.White
        Me.Output1Button14.Location = New System.Drawing.Point(510, 21)
        Me.Output1Button14.Name = "Output1Button14"
        Me.Output1Button14.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button14.TabIndex = 14
        Me.Output1Button14.Text = "14"
        Me.Output1Button14.UseVisualStyleBackColor = False
        '
        'Output1Button13
        '
        Me.Output1Button13.BackColor = System.Drawing.Color.White
        Me.Output1Button13.Location = New System.Drawing.Point(474, 21)
        Me.Output1Button13.Name = "Output1Button13"
        Me.Output1Button13.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button13.TabIndex = 13
        Me.Output1Button13.Text = "13"
        Me.Output1Button13.UseVisualStyleBackColor = False
        '
        'Output1Button12
        '
        Me.Output1Button12.BackColor = System.Drawing.Color.White
        Me.Output1Button12.Location = New System.Drawing.Point(438, 21)
        Me.Output1Button12.Name = "Output1Button12"
        Me.Output1Button12.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button12.TabIndex = 12
        Me.Output1Button12.Text = "12"
        Me.Output1Button12.UseVisualStyleBackColor = False
        '
        'Output1Button11
        '
        Me.Output1Button11.BackColor = System.Drawing.Color.White
        Me.Output1Button11.Location = New System.Drawing.Point(402, 21)
        Me.Output1Button11.Name = "Output1Button11"
        Me.Output1Button11.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button11.TabIndex = 11
        Me.Output1Button11.Text = "11"
        Me.Output1Button11.UseVisualStyleBackColor = False
        '
        'Output1Button10
        '
        Me.Output1Button10.BackColor = System.Drawing.Color.White
        Me.Output1Button10.Location = New System.Drawing.Point(366, 21)
        Me.Output1Button10.Name = "Output1Button10"
        Me.Output1Button10.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button10.TabIndex = 10
        Me.Output1Button10.Text = "10"
        Me.Output1Button10.UseVisualStyleBackColor = False
        '
        'Output1Button9
        '
        Me.Output1Button9.BackColor = System.Drawing.Color.White
        Me.Output1Button9.Location = New System.Drawing.Point(330, 21)
        Me.Output1Button9.Name = "Output1Button9"
        Me.Output1Button9.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button9.TabIndex = 9
        Me.Output1Button9.Text = "9"
        Me.Output1Button9.UseVisualStyleBackColor = False
        '
        'Output1Button8
        '
        Me.Output1Button8.BackColor = System.Drawing.Color.White
        Me.Output1Button8.Location = New System.Drawing.Point(294, 21)
        Me.Output1Button8.Name = "Output1Button8"
        Me.Output1Button8.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button8.TabIndex = 8
        Me.Output1Button8.Text = "8"
        Me.Output1Button8.UseVisualStyleBackColor = False
        '
        'Output1Button7
        '
        Me.Output1Button7.BackColor = System.Drawing.Color.White
        Me.Output1Button7.Location = New System.Drawing.Point(258, 21)
        Me.Output1Button7.Name = "Output1Button7"
        Me.Output1Button7.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button7.TabIndex = 7
        Me.Output1Button7.Text = "7"
        Me.Output1Button7.UseVisualStyleBackColor = False
        '
        'Output1Button6
        '
        Me.Output1Button6.BackColor = System.Drawing.Color.White
        Me.Output1Button6.Location = New System.Drawing.Point(222, 21)
        Me.Output1Button6.Name = "Output1Button6"
        Me.Output1Button6.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button6.TabIndex = 6
        Me.Output1Button6.Text = "6"
        Me.Output1Button6.UseVisualStyleBackColor = False
        '
        'Output1Button5
        '
        Me.Output1Button5.BackColor = System.Drawing.Color.White
        Me.Output1Button5.Location = New System.Drawing.Point(186, 21)
        Me.Output1Button5.Name = "Output1Button5"
        Me.Output1Button5.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button5.TabIndex = 5
        Me.Output1Button5.Text = "5"
        Me.Output1Button5.UseVisualStyleBackColor = False
        '
        'Output1Button4
        '
        Me.Output1Button4.BackColor = System.Drawing.Color.White
        Me.Output1Button4.Location = New System.Drawing.Point(150, 21)
        Me.Output1Button4.Name = "Output1Button4"
        Me.Output1Button4.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button4.TabIndex = 4
        Me.Output1Button4.Text = "4"
        Me.Output1Button4.UseVisualStyleBackColor = False
        '
        'Output1Button3
        '
        Me.Output1Button3.BackColor = System.Drawing.Color.White
        Me.Output1Button3.Location = New System.Drawing.Point(114, 21)
        Me.Output1Button3.Name = "Output1Button3"
        Me.Output1Button3.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button3.TabIndex = 3
        Me.Output1Button3.Text = "3"
        Me.Output1Button3.UseVisualStyleBackColor = False
        '
        'Output1Button2
        '
        Me.Output1Button2.BackColor = System.Drawing.Color.White
        Me.Output1Button2.Location = New System.Drawing.Point(78, 21)
        Me.Output1Button2.Name = "Output1Button2"
        Me.Output1Button2.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button2.TabIndex = 2
        Me.Output1Button2.Text = "2"
        Me.Output1Button2.UseVisualStyleBackColor = False
        '
        'Output1Button1
        '
        Me.Output1Button1.BackColor = System.Drawing.Color.White
        Me.Output1Button1.Location = New System.Drawing.Point(42, 21)
        Me.Output1Button1.Name = "Output1Button1"
        Me.Output1Button1.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button1.TabIndex = 1
        Me.Output1Button1.Text = "1"
        Me.Output1Button1.UseVisualStyleBackColor = False
        '
        'Output1Button0
        '
        Me.Output1Button0.BackColor = System.Drawing.Color.White
        Me.Output1Button0.Location = New System.Drawing.Point(6, 21)
        Me.Output1Button0.Name = "Output1Button0"
        Me.Output1Button0.Size = New System.Drawing.Size(30, 30)
        Me.Output1Button0.TabIndex = 0
        Me.Output1Button0.Text = "0"
        Me.Output1Button0.UseVisualStyleBackColor = False
        '
        'run
        '
        Me.run.Location = New System.Drawing.Point(239, 64)
        Me.run.Name = "run"
        Me.run.Size = New System.Drawing.Size(79, 51)
        Me.run.TabIndex = 3
        Me.run.Text = "run"
        Me.run.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("PMingLiU", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Device Type"
        '
        'DeviceID
        '
        Me.DeviceID.Location = New System.Drawing.Point(239, 27)
        Me.DeviceID.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.DeviceID.Name = "DeviceID"
        Me.DeviceID.Size = New System.Drawing.Size(79, 22)
        Me.DeviceID.TabIndex = 5
        '
        'DeviceType
        '
        Me.DeviceType.FormattingEnabled = True
        Me.DeviceType.ItemHeight = 12
        Me.DeviceType.Items.AddRange(New Object() {"USB 16 Photo Input / Output Board", "USB LAB KIT", "USB 16 Photo Input / Relay Output Board", "USB STARTER", "----------------------------------------------------USB 14 AD/DA Board", "USB 8 Photo Input / Relay Output Board", "USB 4 Photo Input / Relay Output Board", "USB 8 Photo Input Board", "USB 8 Relay Output Board", "USB 16 Photo Input Board", "USB 16 Relay Output Board", "USB 32 Photo Input Board", "USB 32 Relay Output Board", "USB Industry", "Mini USB 4 I/O"})
        Me.DeviceType.Location = New System.Drawing.Point(24, 27)
        Me.DeviceType.Name = "DeviceType"
        Me.DeviceType.Size = New System.Drawing.Size(205, 184)
        Me.DeviceType.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("PMingLiU", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(237, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Device ID"
        '
        'RS232RadioButton
        '
        Me.RS232RadioButton.AutoSize = True
        Me.RS232RadioButton.Location = New System.Drawing.Point(6, 43)
        Me.RS232RadioButton.Name = "RS232RadioButton"
        Me.RS232RadioButton.Size = New System.Drawing.Size(55, 16)
        Me.RS232RadioButton.TabIndex = 10
        Me.RS232RadioButton.Text = "RS232"
        Me.RS232RadioButton.UseVisualStyleBackColor = True
        '
        'COMNumericUpDown
        '
        Me.COMNumericUpDown.Location = New System.Drawing.Point(49, 62)
        Me.COMNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.COMNumericUpDown.Name = "COMNumericUpDown"
        Me.COMNumericUpDown.Size = New System.Drawing.Size(43, 22)
        Me.COMNumericUpDown.TabIndex = 11
        Me.COMNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("PMingLiU", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "COM"
        '
        'AutoCheckBox
        '
        Me.AutoCheckBox.AccessibleRole = System.Windows.Forms.AccessibleRole.Animation
        Me.AutoCheckBox.AutoSize = True
        Me.AutoCheckBox.Enabled = False
        Me.AutoCheckBox.Location = New System.Drawing.Point(241, 121)
        Me.AutoCheckBox.Name = "AutoCheckBox"
        Me.AutoCheckBox.Size = New System.Drawing.Size(47, 16)
        Me.AutoCheckBox.TabIndex = 13
        Me.AutoCheckBox.Text = "Auto"
        Me.AutoCheckBox.UseVisualStyleBackColor = True
        '
        'SpeedTrackBar
        '
        Me.SpeedTrackBar.Enabled = False
        Me.SpeedTrackBar.LargeChange = 50
        Me.SpeedTrackBar.Location = New System.Drawing.Point(233, 140)
        Me.SpeedTrackBar.Maximum = 1000
        Me.SpeedTrackBar.Minimum = 1
        Me.SpeedTrackBar.Name = "SpeedTrackBar"
        Me.SpeedTrackBar.Size = New System.Drawing.Size(199, 45)
        Me.SpeedTrackBar.TabIndex = 14
        Me.SpeedTrackBar.TickFrequency = 100
        Me.SpeedTrackBar.Value = 300
        '
        'interfaceGroupBox
        '
        Me.interfaceGroupBox.Controls.Add(Me.USBRadioButton)
        Me.interfaceGroupBox.Controls.Add(Me.RS232RadioButton)
        Me.interfaceGroupBox.Controls.Add(Me.COMNumericUpDown)
        Me.interfaceGroupBox.Controls.Add(Me.Label3)
        Me.interfaceGroupBox.Location = New System.Drawing.Point(334, 12)
        Me.interfaceGroupBox.Name = "interfaceGroupBox"
        Me.interfaceGroupBox.Size = New System.Drawing.Size(98, 104)
        Me.interfaceGroupBox.TabIndex = 15
        Me.interfaceGroupBox.TabStop = False
        Me.interfaceGroupBox.Text = "Interface"
        '
        'USBRadioButton
        '
        Me.USBRadioButton.AutoSize = True
        Me.USBRadioButton.Checked = True
        Me.USBRadioButton.Location = New System.Drawing.Point(6, 21)
        Me.USBRadioButton.Name = "USBRadioButton"
        Me.USBRadioButton.Size = New System.Drawing.Size(45, 16)
        Me.USBRadioButton.TabIndex = 10
        Me.USBRadioButton.TabStop = True
        Me.USBRadioButton.Text = "USB"
        Me.USBRadioButton.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(389, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 12)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "300mS"
        '
        'InputGroupBox1
        '
        Me.InputGroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.ProgressBar
        Me.InputGroupBox1.Controls.Add(Me.Input1Button63)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button62)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button61)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button60)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button59)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button58)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button57)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button56)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button55)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button54)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button53)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button52)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button51)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button50)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button49)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button48)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button47)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button46)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button45)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button44)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button43)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button42)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button41)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button40)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button39)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button38)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button37)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button36)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button35)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button34)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button33)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button32)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button31)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button30)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button29)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button28)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button27)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button26)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button25)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button24)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button23)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button22)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button21)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button20)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button19)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button18)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button17)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button16)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button15)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button14)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button13)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button12)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button11)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button10)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button9)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button8)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button7)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button6)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button5)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button4)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button3)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button2)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button1)
        Me.InputGroupBox1.Controls.Add(Me.Input1Button0)
        Me.InputGroupBox1.Location = New System.Drawing.Point(18, 423)
        Me.InputGroupBox1.Name = "InputGroupBox1"
        Me.InputGroupBox1.Size = New System.Drawing.Size(590, 170)
        Me.InputGroupBox1.TabIndex = 32
        Me.InputGroupBox1.TabStop = False
        Me.InputGroupBox1.Text = "InputGroupBox"
        '
        'Input1Button63
        '
        Me.Input1Button63.BackColor = System.Drawing.Color.White
        Me.Input1Button63.Location = New System.Drawing.Point(546, 129)
        Me.Input1Button63.Name = "Input1Button63"
        Me.Input1Button63.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button63.TabIndex = 63
        Me.Input1Button63.Text = "63"
        Me.Input1Button63.UseVisualStyleBackColor = False
        '
        'Input1Button62
        '
        Me.Input1Button62.BackColor = System.Drawing.Color.White
        Me.Input1Button62.Location = New System.Drawing.Point(510, 129)
        Me.Input1Button62.Name = "Input1Button62"
        Me.Input1Button62.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button62.TabIndex = 62
        Me.Input1Button62.Text = "62"
        Me.Input1Button62.UseVisualStyleBackColor = False
        '
        'Input1Button61
        '
        Me.Input1Button61.BackColor = System.Drawing.Color.White
        Me.Input1Button61.Location = New System.Drawing.Point(474, 129)
        Me.Input1Button61.Name = "Input1Button61"
        Me.Input1Button61.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button61.TabIndex = 61
        Me.Input1Button61.Text = "61"
        Me.Input1Button61.UseVisualStyleBackColor = False
        '
        'Input1Button60
        '
        Me.Input1Button60.BackColor = System.Drawing.Color.White
        Me.Input1Button60.Location = New System.Drawing.Point(438, 129)
        Me.Input1Button60.Name = "Input1Button60"
        Me.Input1Button60.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button60.TabIndex = 60
        Me.Input1Button60.Text = "60"
        Me.Input1Button60.UseVisualStyleBackColor = False
        '
        'Input1Button59
        '
        Me.Input1Button59.BackColor = System.Drawing.Color.White
        Me.Input1Button59.Location = New System.Drawing.Point(402, 129)
        Me.Input1Button59.Name = "Input1Button59"
        Me.Input1Button59.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button59.TabIndex = 59
        Me.Input1Button59.Text = "59"
        Me.Input1Button59.UseVisualStyleBackColor = False
        '
        'Input1Button58
        '
        Me.Input1Button58.BackColor = System.Drawing.Color.White
        Me.Input1Button58.Location = New System.Drawing.Point(366, 129)
        Me.Input1Button58.Name = "Input1Button58"
        Me.Input1Button58.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button58.TabIndex = 58
        Me.Input1Button58.Text = "58"
        Me.Input1Button58.UseVisualStyleBackColor = False
        '
        'Input1Button57
        '
        Me.Input1Button57.BackColor = System.Drawing.Color.White
        Me.Input1Button57.Location = New System.Drawing.Point(330, 129)
        Me.Input1Button57.Name = "Input1Button57"
        Me.Input1Button57.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button57.TabIndex = 57
        Me.Input1Button57.Text = "57"
        Me.Input1Button57.UseVisualStyleBackColor = False
        '
        'Input1Button56
        '
        Me.Input1Button56.BackColor = System.Drawing.Color.White
        Me.Input1Button56.Location = New System.Drawing.Point(294, 129)
        Me.Input1Button56.Name = "Input1Button56"
        Me.Input1Button56.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button56.TabIndex = 56
        Me.Input1Button56.Text = "56"
        Me.Input1Button56.UseVisualStyleBackColor = False
        '
        'Input1Button55
        '
        Me.Input1Button55.BackColor = System.Drawing.Color.White
        Me.Input1Button55.Location = New System.Drawing.Point(258, 129)
        Me.Input1Button55.Name = "Input1Button55"
        Me.Input1Button55.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button55.TabIndex = 55
        Me.Input1Button55.Text = "55"
        Me.Input1Button55.UseVisualStyleBackColor = False
        '
        'Input1Button54
        '
        Me.Input1Button54.BackColor = System.Drawing.Color.White
        Me.Input1Button54.Location = New System.Drawing.Point(222, 129)
        Me.Input1Button54.Name = "Input1Button54"
        Me.Input1Button54.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button54.TabIndex = 54
        Me.Input1Button54.Text = "54"
        Me.Input1Button54.UseVisualStyleBackColor = False
        '
        'Input1Button53
        '
        Me.Input1Button53.BackColor = System.Drawing.Color.White
        Me.Input1Button53.Location = New System.Drawing.Point(186, 129)
        Me.Input1Button53.Name = "Input1Button53"
        Me.Input1Button53.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button53.TabIndex = 53
        Me.Input1Button53.Text = "53"
        Me.Input1Button53.UseVisualStyleBackColor = False
        '
        'Input1Button52
        '
        Me.Input1Button52.BackColor = System.Drawing.Color.White
        Me.Input1Button52.Location = New System.Drawing.Point(150, 129)
        Me.Input1Button52.Name = "Input1Button52"
        Me.Input1Button52.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button52.TabIndex = 52
        Me.Input1Button52.Text = "52"
        Me.Input1Button52.UseVisualStyleBackColor = False
        '
        'Input1Button51
        '
        Me.Input1Button51.BackColor = System.Drawing.Color.White
        Me.Input1Button51.Location = New System.Drawing.Point(114, 129)
        Me.Input1Button51.Name = "Input1Button51"
        Me.Input1Button51.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button51.TabIndex = 51
        Me.Input1Button51.Text = "51"
        Me.Input1Button51.UseVisualStyleBackColor = False
        '
        'Input1Button50
        '
        Me.Input1Button50.BackColor = System.Drawing.Color.White
        Me.Input1Button50.Location = New System.Drawing.Point(78, 129)
        Me.Input1Button50.Name = "Input1Button50"
        Me.Input1Button50.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button50.TabIndex = 50
        Me.Input1Button50.Text = "50"
        Me.Input1Button50.UseVisualStyleBackColor = False
        '
        'Input1Button49
        '
        Me.Input1Button49.BackColor = System.Drawing.Color.White
        Me.Input1Button49.Location = New System.Drawing.Point(42, 129)
        Me.Input1Button49.Name = "Input1Button49"
        Me.Input1Button49.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button49.TabIndex = 49
        Me.Input1Button49.Text = "49"
        Me.Input1Button49.UseVisualStyleBackColor = False
        '
        'Input1Button48
        '
        Me.Input1Button48.BackColor = System.Drawing.Color.White
        Me.Input1Button48.Location = New System.Drawing.Point(6, 129)
        Me.Input1Button48.Name = "Input1Button48"
        Me.Input1Button48.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button48.TabIndex = 48
        Me.Input1Button48.Text = "48"
        Me.Input1Button48.UseVisualStyleBackColor = False
        '
        'Input1Button47
        '
        Me.Input1Button47.BackColor = System.Drawing.Color.White
        Me.Input1Button47.Location = New System.Drawing.Point(546, 93)
        Me.Input1Button47.Name = "Input1Button47"
        Me.Input1Button47.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button47.TabIndex = 47
        Me.Input1Button47.Text = "47"
        Me.Input1Button47.UseVisualStyleBackColor = False
        '
        'Input1Button46
        '
        Me.Input1Button46.BackColor = System.Drawing.Color.White
        Me.Input1Button46.Location = New System.Drawing.Point(510, 93)
        Me.Input1Button46.Name = "Input1Button46"
        Me.Input1Button46.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button46.TabIndex = 46
        Me.Input1Button46.Text = "46"
        Me.Input1Button46.UseVisualStyleBackColor = False
        '
        'Input1Button45
        '
        Me.Input1Button45.BackColor = System.Drawing.Color.White
        Me.Input1Button45.Location = New System.Drawing.Point(474, 93)
        Me.Input1Button45.Name = "Input1Button45"
        Me.Input1Button45.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button45.TabIndex = 45
        Me.Input1Button45.Text = "45"
        Me.Input1Button45.UseVisualStyleBackColor = False
        '
        'Input1Button44
        '
        Me.Input1Button44.BackColor = System.Drawing.Color.White
        Me.Input1Button44.Location = New System.Drawing.Point(438, 93)
        Me.Input1Button44.Name = "Input1Button44"
        Me.Input1Button44.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button44.TabIndex = 44
        Me.Input1Button44.Text = "44"
        Me.Input1Button44.UseVisualStyleBackColor = False
        '
        'Input1Button43
        '
        Me.Input1Button43.BackColor = System.Drawing.Color.White
        Me.Input1Button43.Location = New System.Drawing.Point(402, 93)
        Me.Input1Button43.Name = "Input1Button43"
        Me.Input1Button43.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button43.TabIndex = 43
        Me.Input1Button43.Text = "43"
        Me.Input1Button43.UseVisualStyleBackColor = False
        '
        'Input1Button42
        '
        Me.Input1Button42.BackColor = System.Drawing.Color.White
        Me.Input1Button42.Location = New System.Drawing.Point(366, 93)
        Me.Input1Button42.Name = "Input1Button42"
        Me.Input1Button42.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button42.TabIndex = 42
        Me.Input1Button42.Text = "42"
        Me.Input1Button42.UseVisualStyleBackColor = False
        '
        'Input1Button41
        '
        Me.Input1Button41.BackColor = System.Drawing.Color.White
        Me.Input1Button41.Location = New System.Drawing.Point(330, 93)
        Me.Input1Button41.Name = "Input1Button41"
        Me.Input1Button41.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button41.TabIndex = 41
        Me.Input1Button41.Text = "41"
        Me.Input1Button41.UseVisualStyleBackColor = False
        '
        'Input1Button40
        '
        Me.Input1Button40.BackColor = System.Drawing.Color.White
        Me.Input1Button40.Location = New System.Drawing.Point(294, 93)
        Me.Input1Button40.Name = "Input1Button40"
        Me.Input1Button40.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button40.TabIndex = 40
        Me.Input1Button40.Text = "40"
        Me.Input1Button40.UseVisualStyleBackColor = False
        '
        'Input1Button39
        '
        Me.Input1Button39.BackColor = System.Drawing.Color.White
        Me.Input1Button39.Location = New System.Drawing.Point(258, 93)
        Me.Input1Button39.Name = "Input1Button39"
        Me.Input1Button39.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button39.TabIndex = 39
        Me.Input1Button39.Text = "39"
        Me.Input1Button39.UseVisualStyleBackColor = False
        '
        'Input1Button38
        '
        Me.Input1Button38.BackColor = System.Drawing.Color.White
        Me.Input1Button38.Location = New System.Drawing.Point(222, 93)
        Me.Input1Button38.Name = "Input1Button38"
        Me.Input1Button38.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button38.TabIndex = 38
        Me.Input1Button38.Text = "38"
        Me.Input1Button38.UseVisualStyleBackColor = False
        '
        'Input1Button37
        '
        Me.Input1Button37.BackColor = System.Drawing.Color.White
        Me.Input1Button37.Location = New System.Drawing.Point(186, 93)
        Me.Input1Button37.Name = "Input1Button37"
        Me.Input1Button37.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button37.TabIndex = 37
        Me.Input1Button37.Text = "37"
        Me.Input1Button37.UseVisualStyleBackColor = False
        '
        'Input1Button36
        '
        Me.Input1Button36.BackColor = System.Drawing.Color.White
        Me.Input1Button36.Location = New System.Drawing.Point(150, 93)
        Me.Input1Button36.Name = "Input1Button36"
        Me.Input1Button36.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button36.TabIndex = 36
        Me.Input1Button36.Text = "36"
        Me.Input1Button36.UseVisualStyleBackColor = False
        '
        'Input1Button35
        '
        Me.Input1Button35.BackColor = System.Drawing.Color.White
        Me.Input1Button35.Location = New System.Drawing.Point(114, 93)
        Me.Input1Button35.Name = "Input1Button35"
        Me.Input1Button35.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button35.TabIndex = 35
        Me.Input1Button35.Text = "35"
        Me.Input1Button35.UseVisualStyleBackColor = False
        '
        'Input1Button34
        '
        Me.Input1Button34.BackColor = System.Drawing.Color.White
        Me.Input1Button34.Location = New System.Drawing.Point(78, 93)
        Me.Input1Button34.Name = "Input1Button34"
        Me.Input1Button34.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button34.TabIndex = 34
        Me.Input1Button34.Text = "34"
        Me.Input1Button34.UseVisualStyleBackColor = False
        '
        'Input1Button33
        '
        Me.Input1Button33.BackColor = System.Drawing.Color.White
        Me.Input1Button33.Location = New System.Drawing.Point(42, 93)
        Me.Input1Button33.Name = "Input1Button33"
        Me.Input1Button33.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button33.TabIndex = 33
        Me.Input1Button33.Text = "33"
        Me.Input1Button33.UseVisualStyleBackColor = False
        '
        'Input1Button32
        '
        Me.Input1Button32.BackColor = System.Drawing.Color.White
        Me.Input1Button32.Location = New System.Drawing.Point(6, 93)
        Me.Input1Button32.Name = "Input1Button32"
        Me.Input1Button32.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button32.TabIndex = 32
        Me.Input1Button32.Text = "32"
        Me.Input1Button32.UseVisualStyleBackColor = False
        '
        'Input1Button31
        '
        Me.Input1Button31.BackColor = System.Drawing.Color.White
        Me.Input1Button31.Location = New System.Drawing.Point(546, 57)
        Me.Input1Button31.Name = "Input1Button31"
        Me.Input1Button31.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button31.TabIndex = 31
        Me.Input1Button31.Text = "31"
        Me.Input1Button31.UseVisualStyleBackColor = False
        '
        'Input1Button30
        '
        Me.Input1Button30.BackColor = System.Drawing.Color.White
        Me.Input1Button30.Location = New System.Drawing.Point(510, 57)
        Me.Input1Button30.Name = "Input1Button30"
        Me.Input1Button30.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button30.TabIndex = 30
        Me.Input1Button30.Text = "30"
        Me.Input1Button30.UseVisualStyleBackColor = False
        '
        'Input1Button29
        '
        Me.Input1Button29.BackColor = System.Drawing.Color.White
        Me.Input1Button29.Location = New System.Drawing.Point(474, 57)
        Me.Input1Button29.Name = "Input1Button29"
        Me.Input1Button29.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button29.TabIndex = 29
        Me.Input1Button29.Text = "29"
        Me.Input1Button29.UseVisualStyleBackColor = False
        '
        'Input1Button28
        '
        Me.Input1Button28.BackColor = System.Drawing.Color.White
        Me.Input1Button28.Location = New System.Drawing.Point(438, 57)
        Me.Input1Button28.Name = "Input1Button28"
        Me.Input1Button28.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button28.TabIndex = 28
        Me.Input1Button28.Text = "28"
        Me.Input1Button28.UseVisualStyleBackColor = False
        '
        'Input1Button27
        '
        Me.Input1Button27.BackColor = System.Drawing.Color.White
        Me.Input1Button27.Location = New System.Drawing.Point(402, 57)
        Me.Input1Button27.Name = "Input1Button27"
        Me.Input1Button27.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button27.TabIndex = 27
        Me.Input1Button27.Text = "27"
        Me.Input1Button27.UseVisualStyleBackColor = False
        '
        'Input1Button26
        '
        Me.Input1Button26.BackColor = System.Drawing.Color.White
        Me.Input1Button26.Location = New System.Drawing.Point(366, 57)
        Me.Input1Button26.Name = "Input1Button26"
        Me.Input1Button26.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button26.TabIndex = 26
        Me.Input1Button26.Text = "26"
        Me.Input1Button26.UseVisualStyleBackColor = False
        '
        'Input1Button25
        '
        Me.Input1Button25.BackColor = System.Drawing.Color.White
        Me.Input1Button25.Location = New System.Drawing.Point(330, 57)
        Me.Input1Button25.Name = "Input1Button25"
        Me.Input1Button25.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button25.TabIndex = 25
        Me.Input1Button25.Text = "25"
        Me.Input1Button25.UseVisualStyleBackColor = False
        '
        'Input1Button24
        '
        Me.Input1Button24.BackColor = System.Drawing.Color.White
        Me.Input1Button24.Location = New System.Drawing.Point(294, 57)
        Me.Input1Button24.Name = "Input1Button24"
        Me.Input1Button24.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button24.TabIndex = 24
        Me.Input1Button24.Text = "24"
        Me.Input1Button24.UseVisualStyleBackColor = False
        '
        'Input1Button23
        '
        Me.Input1Button23.BackColor = System.Drawing.Color.White
        Me.Input1Button23.Location = New System.Drawing.Point(258, 57)
        Me.Input1Button23.Name = "Input1Button23"
        Me.Input1Button23.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button23.TabIndex = 23
        Me.Input1Button23.Text = "23"
        Me.Input1Button23.UseVisualStyleBackColor = False
        '
        'Input1Button22
        '
        Me.Input1Button22.BackColor = System.Drawing.Color.White
        Me.Input1Button22.Location = New System.Drawing.Point(222, 57)
        Me.Input1Button22.Name = "Input1Button22"
        Me.Input1Button22.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button22.TabIndex = 22
        Me.Input1Button22.Text = "22"
        Me.Input1Button22.UseVisualStyleBackColor = False
        '
        'Input1Button21
        '
        Me.Input1Button21.BackColor = System.Drawing.Color.White
        Me.Input1Button21.Location = New System.Drawing.Point(186, 57)
        Me.Input1Button21.Name = "Input1Button21"
        Me.Input1Button21.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button21.TabIndex = 21
        Me.Input1Button21.Text = "21"
        Me.Input1Button21.UseVisualStyleBackColor = False
        '
        'Input1Button20
        '
        Me.Input1Button20.BackColor = System.Drawing.Color.White
        Me.Input1Button20.Location = New System.Drawing.Point(150, 57)
        Me.Input1Button20.Name = "Input1Button20"
        Me.Input1Button20.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button20.TabIndex = 20
        Me.Input1Button20.Text = "20"
        Me.Input1Button20.UseVisualStyleBackColor = False
        '
        'Input1Button19
        '
        Me.Input1Button19.BackColor = System.Drawing.Color.White
        Me.Input1Button19.Location = New System.Drawing.Point(114, 57)
        Me.Input1Button19.Name = "Input1Button19"
        Me.Input1Button19.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button19.TabIndex = 19
        Me.Input1Button19.Text = "19"
        Me.Input1Button19.UseVisualStyleBackColor = False
        '
        'Input1Button18
        '
        Me.Input1Button18.BackColor = System.Drawing.Color.White
        Me.Input1Button18.Location = New System.Drawing.Point(78, 57)
        Me.Input1Button18.Name = "Input1Button18"
        Me.Input1Button18.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button18.TabIndex = 18
        Me.Input1Button18.Text = "18"
        Me.Input1Button18.UseVisualStyleBackColor = False
        '
        'Input1Button17
        '
        Me.Input1Button17.BackColor = System.Drawing.Color.White
        Me.Input1Button17.Location = New System.Drawing.Point(42, 57)
        Me.Input1Button17.Name = "Input1Button17"
        Me.Input1Button17.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button17.TabIndex = 17
        Me.Input1Button17.Text = "17"
        Me.Input1Button17.UseVisualStyleBackColor = False
        '
        'Input1Button16
        '
        Me.Input1Button16.BackColor = System.Drawing.Color.White
        Me.Input1Button16.Location = New System.Drawing.Point(6, 57)
        Me.Input1Button16.Name = "Input1Button16"
        Me.Input1Button16.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button16.TabIndex = 16
        Me.Input1Button16.Text = "16"
        Me.Input1Button16.UseVisualStyleBackColor = False
        '
        'Input1Button15
        '
        Me.Input1Button15.BackColor = System.Drawing.Color.White
        Me.Input1Button15.Location = New System.Drawing.Point(546, 21)
        Me.Input1Button15.Name = "Input1Button15"
        Me.Input1Button15.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button15.TabIndex = 15
        Me.Input1Button15.Text = "15"
        Me.Input1Button15.UseVisualStyleBackColor = False
        '
        'Input1Button14
        '
        Me.Input1Button14.BackColor = System.Drawing.Color.White
        Me.Input1Button14.Location = New System.Drawing.Point(510, 21)
        Me.Input1Button14.Name = "Input1Button14"
        Me.Input1Button14.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button14.TabIndex = 14
        Me.Input1Button14.Text = "14"
        Me.Input1Button14.UseVisualStyleBackColor = False
        '
        'Input1Button13
        '
        Me.Input1Button13.BackColor = System.Drawing.Color.White
        Me.Input1Button13.Location = New System.Drawing.Point(474, 21)
        Me.Input1Button13.Name = "Input1Button13"
        Me.Input1Button13.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button13.TabIndex = 13
        Me.Input1Button13.Text = "13"
        Me.Input1Button13.UseVisualStyleBackColor = False
        '
        'Input1Button12
        '
        Me.Input1Button12.BackColor = System.Drawing.Color.White
        Me.Input1Button12.Location = New System.Drawing.Point(438, 21)
        Me.Input1Button12.Name = "Input1Button12"
        Me.Input1Button12.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button12.TabIndex = 12
        Me.Input1Button12.Text = "12"
        Me.Input1Button12.UseVisualStyleBackColor = False
        '
        'Input1Button11
        '
        Me.Input1Button11.BackColor = System.Drawing.Color.White
        Me.Input1Button11.Location = New System.Drawing.Point(402, 21)
        Me.Input1Button11.Name = "Input1Button11"
        Me.Input1Button11.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button11.TabIndex = 11
        Me.Input1Button11.Text = "11"
        Me.Input1Button11.UseVisualStyleBackColor = False
        '
        'Input1Button10
        '
        Me.Input1Button10.BackColor = System.Drawing.Color.White
        Me.Input1Button10.Location = New System.Drawing.Point(366, 21)
        Me.Input1Button10.Name = "Input1Button10"
        Me.Input1Button10.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button10.TabIndex = 10
        Me.Input1Button10.Text = "10"
        Me.Input1Button10.UseVisualStyleBackColor = False
        '
        'Input1Button9
        '
        Me.Input1Button9.BackColor = System.Drawing.Color.White
        Me.Input1Button9.Location = New System.Drawing.Point(330, 21)
        Me.Input1Button9.Name = "Input1Button9"
        Me.Input1Button9.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button9.TabIndex = 9
        Me.Input1Button9.Text = "9"
        Me.Input1Button9.UseVisualStyleBackColor = False
        '
        'Input1Button8
        '
        Me.Input1Button8.BackColor = System.Drawing.Color.White
        Me.Input1Button8.Location = New System.Drawing.Point(294, 21)
        Me.Input1Button8.Name = "Input1Button8"
        Me.Input1Button8.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button8.TabIndex = 8
        Me.Input1Button8.Text = "8"
        Me.Input1Button8.UseVisualStyleBackColor = False
        '
        'Input1Button7
        '
        Me.Input1Button7.BackColor = System.Drawing.Color.White
        Me.Input1Button7.Location = New System.Drawing.Point(258, 21)
        Me.Input1Button7.Name = "Input1Button7"
        Me.Input1Button7.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button7.TabIndex = 7
        Me.Input1Button7.Text = "7"
        Me.Input1Button7.UseVisualStyleBackColor = False
        '
        'Input1Button6
        '
        Me.Input1Button6.BackColor = System.Drawing.Color.White
        Me.Input1Button6.Location = New System.Drawing.Point(222, 21)
        Me.Input1Button6.Name = "Input1Button6"
        Me.Input1Button6.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button6.TabIndex = 6
        Me.Input1Button6.Text = "6"
        Me.Input1Button6.UseVisualStyleBackColor = False
        '
        'Input1Button5
        '
        Me.Input1Button5.BackColor = System.Drawing.Color.White
        Me.Input1Button5.Location = New System.Drawing.Point(186, 21)
        Me.Input1Button5.Name = "Input1Button5"
        Me.Input1Button5.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button5.TabIndex = 5
        Me.Input1Button5.Text = "5"
        Me.Input1Button5.UseVisualStyleBackColor = False
        '
        'Input1Button4
        '
        Me.Input1Button4.BackColor = System.Drawing.Color.White
        Me.Input1Button4.Location = New System.Drawing.Point(150, 21)
        Me.Input1Button4.Name = "Input1Button4"
        Me.Input1Button4.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button4.TabIndex = 4
        Me.Input1Button4.Text = "4"
        Me.Input1Button4.UseVisualStyleBackColor = False
        '
        'Input1Button3
        '
        Me.Input1Button3.BackColor = System.Drawing.Color.White
        Me.Input1Button3.Location = New System.Drawing.Point(114, 21)
        Me.Input1Button3.Name = "Input1Button3"
        Me.Input1Button3.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button3.TabIndex = 3
        Me.Input1Button3.Text = "3"
        Me.Input1Button3.UseVisualStyleBackColor = False
        '
        'Input1Button2
        '
        Me.Input1Button2.BackColor = System.Drawing.Color.White
        Me.Input1Button2.Location = New System.Drawing.Point(78, 21)
        Me.Input1Button2.Name = "Input1Button2"
        Me.Input1Button2.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button2.TabIndex = 2
        Me.Input1Button2.Text = "2"
        Me.Input1Button2.UseVisualStyleBackColor = False
        '
        'Input1Button1
        '
        Me.Input1Button1.BackColor = System.Drawing.Color.White
        Me.Input1Button1.Location = New System.Drawing.Point(42, 21)
        Me.Input1Button1.Name = "Input1Button1"
        Me.Input1Button1.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button1.TabIndex = 1
        Me.Input1Button1.Text = "1"
        Me.Input1Button1.UseVisualStyleBackColor = False
        '
        'Input1Button0
        '
        Me.Input1Button0.BackColor = System.Drawing.Color.White
        Me.Input1Button0.Location = New System.Drawing.Point(6, 21)
        Me.Input1Button0.Name = "Input1Button0"
        Me.Input1Button0.Size = New System.Drawing.Size(30, 30)
        Me.Input1Button0.TabIndex = 0
        Me.Input1Button0.Text = "0"
        Me.Input1Button0.UseVisualStyleBackColor = False
        '
        'Timer_P
        '
        Me.Timer_P.Interval = 25
        '
        'Timer_R
        '
        Me.Timer_R.Interval = 300
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(643, 302)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(79, 36)
        Me.Button2.TabIndex = 34
        Me.Button2.Text = "Initial Set"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.UseWaitCursor = True
        Me.Button2.Visible = False
        '
        'IndustryGroupBox
        '
        Me.IndustryGroupBox.Controls.Add(Me.Label8)
        Me.IndustryGroupBox.Controls.Add(Me.JP4Type)
        Me.IndustryGroupBox.Controls.Add(Me.Label7)
        Me.IndustryGroupBox.Controls.Add(Me.JP2Type)
        Me.IndustryGroupBox.Controls.Add(Me.Label6)
        Me.IndustryGroupBox.Controls.Add(Me.JP5Type)
        Me.IndustryGroupBox.Controls.Add(Me.Label5)
        Me.IndustryGroupBox.Controls.Add(Me.JP3Type)
        Me.IndustryGroupBox.Location = New System.Drawing.Point(442, 11)
        Me.IndustryGroupBox.Name = "IndustryGroupBox"
        Me.IndustryGroupBox.Size = New System.Drawing.Size(166, 149)
        Me.IndustryGroupBox.TabIndex = 38
        Me.IndustryGroupBox.TabStop = False
        Me.IndustryGroupBox.Text = "Industry"
        Me.IndustryGroupBox.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(84, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 12)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "JP4"
        '
        'JP4Type
        '
        Me.JP4Type.DisplayMember = "1"
        Me.JP4Type.FormattingEnabled = True
        Me.JP4Type.ItemHeight = 12
        Me.JP4Type.Items.AddRange(New Object() {"Relay", "Photo", "Photo ; Relay"})
        Me.JP4Type.Location = New System.Drawing.Point(86, 104)
        Me.JP4Type.Name = "JP4Type"
        Me.JP4Type.Size = New System.Drawing.Size(72, 40)
        Me.JP4Type.TabIndex = 45
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(0, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 12)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = "JP2"
        '
        'JP2Type
        '
        Me.JP2Type.DisplayMember = "1"
        Me.JP2Type.FormattingEnabled = True
        Me.JP2Type.ItemHeight = 12
        Me.JP2Type.Items.AddRange(New Object() {"Relay", "Photo", "Photo ; Relay"})
        Me.JP2Type.Location = New System.Drawing.Point(2, 104)
        Me.JP2Type.Name = "JP2Type"
        Me.JP2Type.Size = New System.Drawing.Size(72, 40)
        Me.JP2Type.TabIndex = 43
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(84, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 12)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "JP5"
        '
        'JP5Type
        '
        Me.JP5Type.DisplayMember = "1"
        Me.JP5Type.FormattingEnabled = True
        Me.JP5Type.ItemHeight = 12
        Me.JP5Type.Items.AddRange(New Object() {"Relay", "Photo", "Photo ; Relay"})
        Me.JP5Type.Location = New System.Drawing.Point(86, 36)
        Me.JP5Type.Name = "JP5Type"
        Me.JP5Type.Size = New System.Drawing.Size(72, 40)
        Me.JP5Type.TabIndex = 41
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(0, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 12)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "JP3"
        '
        'JP3Type
        '
        Me.JP3Type.DisplayMember = "1"
        Me.JP3Type.FormattingEnabled = True
        Me.JP3Type.ItemHeight = 12
        Me.JP3Type.Items.AddRange(New Object() {"Relay", "Photo", "Photo ; Relay"})
        Me.JP3Type.Location = New System.Drawing.Point(2, 36)
        Me.JP3Type.Name = "JP3Type"
        Me.JP3Type.Size = New System.Drawing.Size(72, 40)
        Me.JP3Type.TabIndex = 38
        '
        'DIOGroupBox
        '
        Me.DIOGroupBox.Controls.Add(Me.DIO15)
        Me.DIOGroupBox.Controls.Add(Me.DIO14)
        Me.DIOGroupBox.Controls.Add(Me.DIO7)
        Me.DIOGroupBox.Controls.Add(Me.DIO13)
        Me.DIOGroupBox.Controls.Add(Me.DIO6)
        Me.DIOGroupBox.Controls.Add(Me.DIO12)
        Me.DIOGroupBox.Controls.Add(Me.DIO5)
        Me.DIOGroupBox.Controls.Add(Me.DIO11)
        Me.DIOGroupBox.Controls.Add(Me.DIO4)
        Me.DIOGroupBox.Controls.Add(Me.DIO10)
        Me.DIOGroupBox.Controls.Add(Me.DIO3)
        Me.DIOGroupBox.Controls.Add(Me.DIO9)
        Me.DIOGroupBox.Controls.Add(Me.DIO2)
        Me.DIOGroupBox.Controls.Add(Me.DIO8)
        Me.DIOGroupBox.Controls.Add(Me.DIO1)
        Me.DIOGroupBox.Controls.Add(Me.DIO0)
        Me.DIOGroupBox.Location = New System.Drawing.Point(18, 600)
        Me.DIOGroupBox.Name = "DIOGroupBox"
        Me.DIOGroupBox.Size = New System.Drawing.Size(590, 62)
        Me.DIOGroupBox.TabIndex = 39
        Me.DIOGroupBox.TabStop = False
        Me.DIOGroupBox.Text = "DIOGroupBox"
        Me.DIOGroupBox.Visible = False
        '
        'DIO15
        '
        Me.DIO15.BackColor = System.Drawing.Color.White
        Me.DIO15.Location = New System.Drawing.Point(546, 22)
        Me.DIO15.Name = "DIO15"
        Me.DIO15.Size = New System.Drawing.Size(30, 30)
        Me.DIO15.TabIndex = 45
        Me.DIO15.Text = "15"
        Me.DIO15.UseVisualStyleBackColor = False
        '
        'DIO14
        '
        Me.DIO14.BackColor = System.Drawing.Color.White
        Me.DIO14.Location = New System.Drawing.Point(510, 22)
        Me.DIO14.Name = "DIO14"
        Me.DIO14.Size = New System.Drawing.Size(30, 30)
        Me.DIO14.TabIndex = 44
        Me.DIO14.Text = "14"
        Me.DIO14.UseVisualStyleBackColor = False
        '
        'DIO7
        '
        Me.DIO7.BackColor = System.Drawing.Color.White
        Me.DIO7.Location = New System.Drawing.Point(258, 22)
        Me.DIO7.Name = "DIO7"
        Me.DIO7.Size = New System.Drawing.Size(30, 30)
        Me.DIO7.TabIndex = 23
        Me.DIO7.Text = "7"
        Me.DIO7.UseVisualStyleBackColor = False
        '
        'DIO13
        '
        Me.DIO13.BackColor = System.Drawing.Color.White
        Me.DIO13.Location = New System.Drawing.Point(474, 22)
        Me.DIO13.Name = "DIO13"
        Me.DIO13.Size = New System.Drawing.Size(30, 30)
        Me.DIO13.TabIndex = 43
        Me.DIO13.Text = "13"
        Me.DIO13.UseVisualStyleBackColor = False
        '
        'DIO6
        '
        Me.DIO6.BackColor = System.Drawing.Color.White
        Me.DIO6.Location = New System.Drawing.Point(222, 22)
        Me.DIO6.Name = "DIO6"
        Me.DIO6.Size = New System.Drawing.Size(30, 30)
        Me.DIO6.TabIndex = 22
        Me.DIO6.Text = "6"
        Me.DIO6.UseVisualStyleBackColor = False
        '
        'DIO12
        '
        Me.DIO12.BackColor = System.Drawing.Color.White
        Me.DIO12.Location = New System.Drawing.Point(438, 22)
        Me.DIO12.Name = "DIO12"
        Me.DIO12.Size = New System.Drawing.Size(30, 30)
        Me.DIO12.TabIndex = 42
        Me.DIO12.Text = "12"
        Me.DIO12.UseVisualStyleBackColor = False
        '
        'DIO5
        '
        Me.DIO5.BackColor = System.Drawing.Color.White
        Me.DIO5.Location = New System.Drawing.Point(186, 22)
        Me.DIO5.Name = "DIO5"
        Me.DIO5.Size = New System.Drawing.Size(30, 30)
        Me.DIO5.TabIndex = 21
        Me.DIO5.Text = "5"
        Me.DIO5.UseVisualStyleBackColor = False
        '
        'DIO11
        '
        Me.DIO11.BackColor = System.Drawing.Color.White
        Me.DIO11.Location = New System.Drawing.Point(402, 22)
        Me.DIO11.Name = "DIO11"
        Me.DIO11.Size = New System.Drawing.Size(30, 30)
        Me.DIO11.TabIndex = 41
        Me.DIO11.Text = "11"
        Me.DIO11.UseVisualStyleBackColor = False
        '
        'DIO4
        '
        Me.DIO4.BackColor = System.Drawing.Color.White
        Me.DIO4.Location = New System.Drawing.Point(150, 22)
        Me.DIO4.Name = "DIO4"
        Me.DIO4.Size = New System.Drawing.Size(30, 30)
        Me.DIO4.TabIndex = 20
        Me.DIO4.Text = "4"
        Me.DIO4.UseVisualStyleBackColor = False
        '
        'DIO10
        '
        Me.DIO10.BackColor = System.Drawing.Color.White
        Me.DIO10.Location = New System.Drawing.Point(366, 22)
        Me.DIO10.Name = "DIO10"
        Me.DIO10.Size = New System.Drawing.Size(30, 30)
        Me.DIO10.TabIndex = 40
        Me.DIO10.Text = "10"
        Me.DIO10.UseVisualStyleBackColor = False
        '
        'DIO3
        '
        Me.DIO3.BackColor = System.Drawing.Color.White
        Me.DIO3.Location = New System.Drawing.Point(114, 22)
        Me.DIO3.Name = "DIO3"
        Me.DIO3.Size = New System.Drawing.Size(30, 30)
        Me.DIO3.TabIndex = 19
        Me.DIO3.Text = "3"
        Me.DIO3.UseVisualStyleBackColor = False
        '
        'DIO9
        '
        Me.DIO9.BackColor = System.Drawing.Color.White
        Me.DIO9.Location = New System.Drawing.Point(330, 22)
        Me.DIO9.Name = "DIO9"
        Me.DIO9.Size = New System.Drawing.Size(30, 30)
        Me.DIO9.TabIndex = 39
        Me.DIO9.Text = "9"
        Me.DIO9.UseVisualStyleBackColor = False
        '
        'DIO2
        '
        Me.DIO2.BackColor = System.Drawing.Color.White
        Me.DIO2.Location = New System.Drawing.Point(78, 22)
        Me.DIO2.Name = "DIO2"
        Me.DIO2.Size = New System.Drawing.Size(30, 30)
        Me.DIO2.TabIndex = 18
        Me.DIO2.Text = "2"
        Me.DIO2.UseVisualStyleBackColor = False
        '
        'DIO8
        '
        Me.DIO8.BackColor = System.Drawing.Color.White
        Me.DIO8.Location = New System.Drawing.Point(294, 22)
        Me.DIO8.Name = "DIO8"
        Me.DIO8.Size = New System.Drawing.Size(30, 30)
        Me.DIO8.TabIndex = 38
        Me.DIO8.Text = "8"
        Me.DIO8.UseVisualStyleBackColor = False
        '
        'DIO1
        '
        Me.DIO1.BackColor = System.Drawing.Color.White
        Me.DIO1.Location = New System.Drawing.Point(42, 22)
        Me.DIO1.Name = "DIO1"
        Me.DIO1.Size = New System.Drawing.Size(30, 30)
        Me.DIO1.TabIndex = 17
        Me.DIO1.Text = "1"
        Me.DIO1.UseVisualStyleBackColor = False
        '
        'DIO0
        '
        Me.DIO0.BackColor = System.Drawing.Color.White
        Me.DIO0.Location = New System.Drawing.Point(6, 22)
        Me.DIO0.Name = "DIO0"
        Me.DIO0.Size = New System.Drawing.Size(30, 30)
        Me.DIO0.TabIndex = 16
        Me.DIO0.Text = "0"
        Me.DIO0.UseVisualStyleBackColor = False
        '
        'Timer_DI
        '
        Me.Timer_DI.Interval = 300
        '
        'initial
        '
        Me.initial.Location = New System.Drawing.Point(328, 202)
        Me.initial.Name = "initial"
        Me.initial.Size = New System.Drawing.Size(98, 37)
        Me.initial.TabIndex = 43
        Me.initial.Text = "Initial Set"
        Me.initial.UseVisualStyleBackColor = True
        Me.initial.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("PMingLiU", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label9.Location = New System.Drawing.Point(805, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 16)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "Label9"
        Me.Label9.UseWaitCursor = True
        '
        'GroupBoxAD
        '
        Me.GroupBoxAD.Controls.Add(Me.ADC7)
        Me.GroupBoxAD.Controls.Add(Me.ADC6)
        Me.GroupBoxAD.Controls.Add(Me.ADC5)
        Me.GroupBoxAD.Controls.Add(Me.ADC4)
        Me.GroupBoxAD.Controls.Add(Me.ADC3)
        Me.GroupBoxAD.Controls.Add(Me.ADC2)
        Me.GroupBoxAD.Controls.Add(Me.ADC1)
        Me.GroupBoxAD.Controls.Add(Me.ADC0)
        Me.GroupBoxAD.Controls.Add(Me.ADCLabel7)
        Me.GroupBoxAD.Controls.Add(Me.ADCLabel6)
        Me.GroupBoxAD.Controls.Add(Me.ADCLabel5)
        Me.GroupBoxAD.Controls.Add(Me.ADCLabel4)
        Me.GroupBoxAD.Controls.Add(Me.ADCLabel3)
        Me.GroupBoxAD.Controls.Add(Me.ADCLabel2)
        Me.GroupBoxAD.Controls.Add(Me.ADCLabel1)
        Me.GroupBoxAD.Controls.Add(Me.ADCLabel0)
        Me.GroupBoxAD.Location = New System.Drawing.Point(620, 578)
        Me.GroupBoxAD.Name = "GroupBoxAD"
        Me.GroupBoxAD.Size = New System.Drawing.Size(392, 93)
        Me.GroupBoxAD.TabIndex = 49
        Me.GroupBoxAD.TabStop = False
        Me.GroupBoxAD.Text = "ADGroupBox"
        Me.GroupBoxAD.Visible = False
        '
        'ADC7
        '
        Me.ADC7.AutoSize = True
        Me.ADC7.Location = New System.Drawing.Point(342, 69)
        Me.ADC7.Name = "ADC7"
        Me.ADC7.Size = New System.Drawing.Size(35, 12)
        Me.ADC7.TabIndex = 15
        Me.ADC7.Text = "ADC7"
        '
        'ADC6
        '
        Me.ADC6.AutoSize = True
        Me.ADC6.Location = New System.Drawing.Point(292, 69)
        Me.ADC6.Name = "ADC6"
        Me.ADC6.Size = New System.Drawing.Size(35, 12)
        Me.ADC6.TabIndex = 14
        Me.ADC6.Text = "ADC6"
        '
        'ADC5
        '
        Me.ADC5.AutoSize = True
        Me.ADC5.Location = New System.Drawing.Point(242, 69)
        Me.ADC5.Name = "ADC5"
        Me.ADC5.Size = New System.Drawing.Size(35, 12)
        Me.ADC5.TabIndex = 13
        Me.ADC5.Text = "ADC5"
        '
        'ADC4
        '
        Me.ADC4.AutoSize = True
        Me.ADC4.Location = New System.Drawing.Point(192, 69)
        Me.ADC4.Name = "ADC4"
        Me.ADC4.Size = New System.Drawing.Size(35, 12)
        Me.ADC4.TabIndex = 12
        Me.ADC4.Text = "ADC4"
        '
        'ADC3
        '
        Me.ADC3.AutoSize = True
        Me.ADC3.Location = New System.Drawing.Point(147, 69)
        Me.ADC3.Name = "ADC3"
        Me.ADC3.Size = New System.Drawing.Size(35, 12)
        Me.ADC3.TabIndex = 11
        Me.ADC3.Text = "ADC3"
        '
        'ADC2
        '
        Me.ADC2.AutoSize = True
        Me.ADC2.Location = New System.Drawing.Point(103, 69)
        Me.ADC2.Name = "ADC2"
        Me.ADC2.Size = New System.Drawing.Size(35, 12)
        Me.ADC2.TabIndex = 10
        Me.ADC2.Text = "ADC2"
        '
        'ADC1
        '
        Me.ADC1.AutoSize = True
        Me.ADC1.Location = New System.Drawing.Point(59, 69)
        Me.ADC1.Name = "ADC1"
        Me.ADC1.Size = New System.Drawing.Size(35, 12)
        Me.ADC1.TabIndex = 9
        Me.ADC1.Text = "ADC1"
        '
        'ADC0
        '
        Me.ADC0.AutoSize = True
        Me.ADC0.Location = New System.Drawing.Point(15, 69)
        Me.ADC0.Name = "ADC0"
        Me.ADC0.Size = New System.Drawing.Size(35, 12)
        Me.ADC0.TabIndex = 8
        Me.ADC0.Text = "ADC0"
        '
        'ADCLabel7
        '
        Me.ADCLabel7.AutoSize = True
        Me.ADCLabel7.Location = New System.Drawing.Point(342, 22)
        Me.ADCLabel7.Name = "ADCLabel7"
        Me.ADCLabel7.Size = New System.Drawing.Size(44, 24)
        Me.ADCLabel7.TabIndex = 7
        Me.ADCLabel7.Text = "+Pin.17 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Pin.18"
        '
        'ADCLabel6
        '
        Me.ADCLabel6.AutoSize = True
        Me.ADCLabel6.Location = New System.Drawing.Point(292, 22)
        Me.ADCLabel6.Name = "ADCLabel6"
        Me.ADCLabel6.Size = New System.Drawing.Size(44, 24)
        Me.ADCLabel6.TabIndex = 6
        Me.ADCLabel6.Text = "+Pin.15 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Pin.16"
        '
        'ADCLabel5
        '
        Me.ADCLabel5.AutoSize = True
        Me.ADCLabel5.Location = New System.Drawing.Point(242, 22)
        Me.ADCLabel5.Name = "ADCLabel5"
        Me.ADCLabel5.Size = New System.Drawing.Size(44, 24)
        Me.ADCLabel5.TabIndex = 5
        Me.ADCLabel5.Text = "+Pin.13 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Pin.14"
        '
        'ADCLabel4
        '
        Me.ADCLabel4.AutoSize = True
        Me.ADCLabel4.Location = New System.Drawing.Point(192, 22)
        Me.ADCLabel4.Name = "ADCLabel4"
        Me.ADCLabel4.Size = New System.Drawing.Size(44, 24)
        Me.ADCLabel4.TabIndex = 4
        Me.ADCLabel4.Text = "+Pin.11 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Pin.12"
        '
        'ADCLabel3
        '
        Me.ADCLabel3.AutoSize = True
        Me.ADCLabel3.Location = New System.Drawing.Point(147, 22)
        Me.ADCLabel3.Name = "ADCLabel3"
        Me.ADCLabel3.Size = New System.Drawing.Size(39, 24)
        Me.ADCLabel3.TabIndex = 3
        Me.ADCLabel3.Text = "+Pin.9 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Pin.10"
        '
        'ADCLabel2
        '
        Me.ADCLabel2.AutoSize = True
        Me.ADCLabel2.Location = New System.Drawing.Point(103, 22)
        Me.ADCLabel2.Name = "ADCLabel2"
        Me.ADCLabel2.Size = New System.Drawing.Size(38, 24)
        Me.ADCLabel2.TabIndex = 2
        Me.ADCLabel2.Text = "+Pin.7 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Pin.8"
        '
        'ADCLabel1
        '
        Me.ADCLabel1.AutoSize = True
        Me.ADCLabel1.Location = New System.Drawing.Point(59, 22)
        Me.ADCLabel1.Name = "ADCLabel1"
        Me.ADCLabel1.Size = New System.Drawing.Size(38, 24)
        Me.ADCLabel1.TabIndex = 1
        Me.ADCLabel1.Text = "+Pin.5 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Pin.6"
        '
        'ADCLabel0
        '
        Me.ADCLabel0.AutoSize = True
        Me.ADCLabel0.Location = New System.Drawing.Point(15, 22)
        Me.ADCLabel0.Name = "ADCLabel0"
        Me.ADCLabel0.Size = New System.Drawing.Size(38, 24)
        Me.ADCLabel0.TabIndex = 0
        Me.ADCLabel0.Text = "+Pin.3 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Pin.4"
        '
        'Timer_AD
        '
        Me.Timer_AD.Interval = 300
        '
        'LabKitGroupBox
        '
        Me.LabKitGroupBox.Controls.Add(Me.kit3)
        Me.LabKitGroupBox.Controls.Add(Me.kit2)
        Me.LabKitGroupBox.Controls.Add(Me.kit1)
        Me.LabKitGroupBox.Controls.Add(Me.kit0)
        Me.LabKitGroupBox.Location = New System.Drawing.Point(614, 505)
        Me.LabKitGroupBox.Name = "LabKitGroupBox"
        Me.LabKitGroupBox.Size = New System.Drawing.Size(150, 55)
        Me.LabKitGroupBox.TabIndex = 50
        Me.LabKitGroupBox.TabStop = False
        Me.LabKitGroupBox.Text = "Lab Kit"
        Me.LabKitGroupBox.Visible = False
        '
        'kit3
        '
        Me.kit3.BackColor = System.Drawing.Color.White
        Me.kit3.Location = New System.Drawing.Point(114, 21)
        Me.kit3.Name = "kit3"
        Me.kit3.Size = New System.Drawing.Size(30, 30)
        Me.kit3.TabIndex = 3
        Me.kit3.Text = "D8"
        Me.kit3.UseVisualStyleBackColor = False
        '
        'kit2
        '
        Me.kit2.BackColor = System.Drawing.Color.White
        Me.kit2.Location = New System.Drawing.Point(78, 21)
        Me.kit2.Name = "kit2"
        Me.kit2.Size = New System.Drawing.Size(30, 30)
        Me.kit2.TabIndex = 2
        Me.kit2.Text = "D6"
        Me.kit2.UseVisualStyleBackColor = False
        '
        'kit1
        '
        Me.kit1.BackColor = System.Drawing.Color.White
        Me.kit1.Location = New System.Drawing.Point(42, 21)
        Me.kit1.Name = "kit1"
        Me.kit1.Size = New System.Drawing.Size(30, 30)
        Me.kit1.TabIndex = 1
        Me.kit1.Text = "D5"
        Me.kit1.UseVisualStyleBackColor = False
        '
        'kit0
        '
        Me.kit0.BackColor = System.Drawing.Color.White
        Me.kit0.Location = New System.Drawing.Point(6, 21)
        Me.kit0.Name = "kit0"
        Me.kit0.Size = New System.Drawing.Size(30, 30)
        Me.kit0.TabIndex = 0
        Me.kit0.Text = "D4"
        Me.kit0.UseVisualStyleBackColor = False
        '
        'DIOSet
        '
        Me.DIOSet.Controls.Add(Me.DIOSetTxt1)
        Me.DIOSet.Controls.Add(Me.GroupBox2)
        Me.DIOSet.Controls.Add(Me.DIOmessage1)
        Me.DIOSet.Controls.Add(Me.DIOoutput1)
        Me.DIOSet.Controls.Add(Me.DIOinput1)
        Me.DIOSet.Location = New System.Drawing.Point(620, 18)
        Me.DIOSet.Name = "DIOSet"
        Me.DIOSet.Size = New System.Drawing.Size(166, 166)
        Me.DIOSet.TabIndex = 51
        Me.DIOSet.TabStop = False
        Me.DIOSet.Text = "DIOSet"
        Me.DIOSet.Visible = False
        '
        'DIOSetTxt1
        '
        Me.DIOSetTxt1.AutoSize = True
        Me.DIOSetTxt1.Location = New System.Drawing.Point(6, 18)
        Me.DIOSetTxt1.Name = "DIOSetTxt1"
        Me.DIOSetTxt1.Size = New System.Drawing.Size(113, 12)
        Me.DIOSetTxt1.TabIndex = 39
        Me.DIOSetTxt1.Text = "Set 0~7 input or output"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DIOSetTxt2)
        Me.GroupBox2.Controls.Add(Me.DIOmessage2)
        Me.GroupBox2.Controls.Add(Me.DIOoutput2)
        Me.GroupBox2.Controls.Add(Me.DIOinput2)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 75)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(166, 91)
        Me.GroupBox2.TabIndex = 38
        Me.GroupBox2.TabStop = False
        '
        'DIOSetTxt2
        '
        Me.DIOSetTxt2.AutoSize = True
        Me.DIOSetTxt2.Location = New System.Drawing.Point(8, 13)
        Me.DIOSetTxt2.Name = "DIOSetTxt2"
        Me.DIOSetTxt2.Size = New System.Drawing.Size(119, 12)
        Me.DIOSetTxt2.TabIndex = 58
        Me.DIOSetTxt2.Text = "Set 8~15 input or output"
        '
        'DIOmessage2
        '
        Me.DIOmessage2.AutoSize = True
        Me.DIOmessage2.Font = New System.Drawing.Font("PMingLiU", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.DIOmessage2.ForeColor = System.Drawing.Color.Red
        Me.DIOmessage2.Location = New System.Drawing.Point(81, 47)
        Me.DIOmessage2.Name = "DIOmessage2"
        Me.DIOmessage2.Size = New System.Drawing.Size(60, 13)
        Me.DIOmessage2.TabIndex = 57
        Me.DIOmessage2.Text = "JP10 Open"
        '
        'DIOoutput2
        '
        Me.DIOoutput2.AutoSize = True
        Me.DIOoutput2.Checked = True
        Me.DIOoutput2.Location = New System.Drawing.Point(8, 34)
        Me.DIOoutput2.Name = "DIOoutput2"
        Me.DIOoutput2.Size = New System.Drawing.Size(70, 16)
        Me.DIOoutput2.TabIndex = 56
        Me.DIOoutput2.TabStop = True
        Me.DIOoutput2.Text = "Output IO"
        Me.DIOoutput2.UseVisualStyleBackColor = True
        '
        'DIOinput2
        '
        Me.DIOinput2.AutoSize = True
        Me.DIOinput2.Location = New System.Drawing.Point(8, 57)
        Me.DIOinput2.Name = "DIOinput2"
        Me.DIOinput2.Size = New System.Drawing.Size(63, 16)
        Me.DIOinput2.TabIndex = 55
        Me.DIOinput2.Text = "Input IO"
        Me.DIOinput2.UseVisualStyleBackColor = True
        '
        'DIOmessage1
        '
        Me.DIOmessage1.AutoSize = True
        Me.DIOmessage1.Font = New System.Drawing.Font("PMingLiU", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.DIOmessage1.ForeColor = System.Drawing.Color.Red
        Me.DIOmessage1.Location = New System.Drawing.Point(82, 47)
        Me.DIOmessage1.Name = "DIOmessage1"
        Me.DIOmessage1.Size = New System.Drawing.Size(54, 13)
        Me.DIOmessage1.TabIndex = 37
        Me.DIOmessage1.Text = "JP9 Open"
        '
        'DIOoutput1
        '
        Me.DIOoutput1.AutoSize = True
        Me.DIOoutput1.Checked = True
        Me.DIOoutput1.Location = New System.Drawing.Point(8, 38)
        Me.DIOoutput1.Name = "DIOoutput1"
        Me.DIOoutput1.Size = New System.Drawing.Size(70, 16)
        Me.DIOoutput1.TabIndex = 36
        Me.DIOoutput1.TabStop = True
        Me.DIOoutput1.Text = "Output IO"
        Me.DIOoutput1.UseVisualStyleBackColor = True
        '
        'DIOinput1
        '
        Me.DIOinput1.AutoSize = True
        Me.DIOinput1.Location = New System.Drawing.Point(8, 59)
        Me.DIOinput1.Name = "DIOinput1"
        Me.DIOinput1.Size = New System.Drawing.Size(63, 16)
        Me.DIOinput1.TabIndex = 35
        Me.DIOinput1.Text = "Input IO"
        Me.DIOinput1.UseVisualStyleBackColor = True
        '
        'DIORunGroupBox
        '
        Me.DIORunGroupBox.Controls.Add(Me.Label10)
        Me.DIORunGroupBox.Controls.Add(Me.DIOTrackBar)
        Me.DIORunGroupBox.Controls.Add(Me.DIOAutoCheckBox)
        Me.DIORunGroupBox.Location = New System.Drawing.Point(620, 190)
        Me.DIORunGroupBox.Name = "DIORunGroupBox"
        Me.DIORunGroupBox.Size = New System.Drawing.Size(166, 66)
        Me.DIORunGroupBox.TabIndex = 55
        Me.DIORunGroupBox.TabStop = False
        Me.DIORunGroupBox.Text = "DIO Auto run"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.Location = New System.Drawing.Point(119, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 12)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "300mS"
        '
        'DIOTrackBar
        '
        Me.DIOTrackBar.Enabled = False
        Me.DIOTrackBar.LargeChange = 50
        Me.DIOTrackBar.Location = New System.Drawing.Point(5, 37)
        Me.DIOTrackBar.Maximum = 1000
        Me.DIOTrackBar.Minimum = 5
        Me.DIOTrackBar.Name = "DIOTrackBar"
        Me.DIOTrackBar.Size = New System.Drawing.Size(161, 45)
        Me.DIOTrackBar.SmallChange = 10
        Me.DIOTrackBar.TabIndex = 56
        Me.DIOTrackBar.TickFrequency = 100
        Me.DIOTrackBar.Value = 300
        '
        'DIOAutoCheckBox
        '
        Me.DIOAutoCheckBox.AccessibleRole = System.Windows.Forms.AccessibleRole.Animation
        Me.DIOAutoCheckBox.AutoSize = True
        Me.DIOAutoCheckBox.Enabled = False
        Me.DIOAutoCheckBox.Location = New System.Drawing.Point(9, 15)
        Me.DIOAutoCheckBox.Name = "DIOAutoCheckBox"
        Me.DIOAutoCheckBox.Size = New System.Drawing.Size(47, 16)
        Me.DIOAutoCheckBox.TabIndex = 55
        Me.DIOAutoCheckBox.Text = "Auto"
        Me.DIOAutoCheckBox.UseVisualStyleBackColor = True
        '
        'Timer_DO
        '
        Me.Timer_DO.Interval = 300
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 708)
        Me.Controls.Add(Me.DIORunGroupBox)
        Me.Controls.Add(Me.DIOSet)
        Me.Controls.Add(Me.LabKitGroupBox)
        Me.Controls.Add(Me.GroupBoxAD)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.initial)
        Me.Controls.Add(Me.DIOGroupBox)
        Me.Controls.Add(Me.IndustryGroupBox)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.InputGroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.interfaceGroupBox)
        Me.Controls.Add(Me.SpeedTrackBar)
        Me.Controls.Add(Me.AutoCheckBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DeviceType)
        Me.Controls.Add(Me.DeviceID)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.run)
        Me.Controls.Add(Me.OutputGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Northwind Test V20161215"
        Me.OutputGroupBox1.ResumeLayout(False)
        CType(Me.DeviceID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.COMNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpeedTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.interfaceGroupBox.ResumeLayout(False)
        Me.interfaceGroupBox.PerformLayout()
        Me.InputGroupBox1.ResumeLayout(False)
        Me.IndustryGroupBox.ResumeLayout(False)
        Me.IndustryGroupBox.PerformLayout()
        Me.DIOGroupBox.ResumeLayout(False)
        Me.GroupBoxAD.ResumeLayout(False)
        Me.GroupBoxAD.PerformLayout()
        Me.LabKitGroupBox.ResumeLayout(False)
        Me.DIOSet.ResumeLayout(False)
        Me.DIOSet.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.DIORunGroupBox.ResumeLayout(False)
        Me.DIORunGroupBox.PerformLayout()
        CType(Me.DIOTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OutputGroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Output1Button31 As System.Windows.Forms.Button
    Friend WithEvents Output1Button30 As System.Windows.Forms.Button
    Friend WithEvents Output1Button29 As System.Windows.Forms.Button
    Friend WithEvents Output1Button28 As System.Windows.Forms.Button
    Friend WithEvents Output1Button27 As System.Windows.Forms.Button
    Friend WithEvents Output1Button26 As System.Windows.Forms.Button
    Friend WithEvents Output1Button25 As System.Windows.Forms.Button
    Friend WithEvents Output1Button24 As System.Windows.Forms.Button
    Friend WithEvents Output1Button23 As System.Windows.Forms.Button
    Friend WithEvents Output1Button22 As System.Windows.Forms.Button
    Friend WithEvents Output1Button21 As System.Windows.Forms.Button
    Friend WithEvents Output1Button20 As System.Windows.Forms.Button
    Friend WithEvents Output1Button19 As System.Windows.Forms.Button
    Friend WithEvents Output1Button18 As System.Windows.Forms.Button
    Friend WithEvents Output1Button17 As System.Windows.Forms.Button
    Friend WithEvents Output1Button16 As System.Windows.Forms.Button
    Friend WithEvents Output1Button15 As System.Windows.Forms.Button
    Friend WithEvents Output1Button14 As System.Windows.Forms.Button
    Friend WithEvents Output1Button13 As System.Windows.Forms.Button
    Friend WithEvents Output1Button12 As System.Windows.Forms.Button
    Friend WithEvents Output1Button11 As System.Windows.Forms.Button
    Friend WithEvents Output1Button10 As System.Windows.Forms.Button
    Friend WithEvents Output1Button9 As System.Windows.Forms.Button
    Friend WithEvents Output1Button8 As System.Windows.Forms.Button
    Friend WithEvents Output1Button7 As System.Windows.Forms.Button
    Friend WithEvents Output1Button6 As System.Windows.Forms.Button
    Friend WithEvents Output1Button5 As System.Windows.Forms.Button
    Friend WithEvents Output1Button4 As System.Windows.Forms.Button
    Friend WithEvents Output1Button3 As System.Windows.Forms.Button
    Friend WithEvents Output1Button2 As System.Windows.Forms.Button
    Friend WithEvents Output1Button1 As System.Windows.Forms.Button
    Friend WithEvents Output1Button0 As System.Windows.Forms.Button
    Friend WithEvents run As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DeviceID As System.Windows.Forms.NumericUpDown
    Friend WithEvents DeviceType As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RS232RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents COMNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AutoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SpeedTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents interfaceGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents USBRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents InputGroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Input1Button31 As System.Windows.Forms.Button
    Friend WithEvents Input1Button30 As System.Windows.Forms.Button
    Friend WithEvents Input1Button29 As System.Windows.Forms.Button
    Friend WithEvents Input1Button28 As System.Windows.Forms.Button
    Friend WithEvents Input1Button27 As System.Windows.Forms.Button
    Friend WithEvents Input1Button26 As System.Windows.Forms.Button
    Friend WithEvents Input1Button25 As System.Windows.Forms.Button
    Friend WithEvents Input1Button24 As System.Windows.Forms.Button
    Friend WithEvents Input1Button23 As System.Windows.Forms.Button
    Friend WithEvents Input1Button22 As System.Windows.Forms.Button
    Friend WithEvents Input1Button21 As System.Windows.Forms.Button
    Friend WithEvents Input1Button20 As System.Windows.Forms.Button
    Friend WithEvents Input1Button19 As System.Windows.Forms.Button
    Friend WithEvents Input1Button18 As System.Windows.Forms.Button
    Friend WithEvents Input1Button17 As System.Windows.Forms.Button
    Friend WithEvents Input1Button16 As System.Windows.Forms.Button
    Friend WithEvents Input1Button15 As System.Windows.Forms.Button
    Friend WithEvents Input1Button14 As System.Windows.Forms.Button
    Friend WithEvents Input1Button13 As System.Windows.Forms.Button
    Friend WithEvents Input1Button12 As System.Windows.Forms.Button
    Friend WithEvents Input1Button11 As System.Windows.Forms.Button
    Friend WithEvents Input1Button10 As System.Windows.Forms.Button
    Friend WithEvents Input1Button9 As System.Windows.Forms.Button
    Friend WithEvents Input1Button8 As System.Windows.Forms.Button
    Friend WithEvents Input1Button7 As System.Windows.Forms.Button
    Friend WithEvents Input1Button6 As System.Windows.Forms.Button
    Friend WithEvents Input1Button5 As System.Windows.Forms.Button
    Friend WithEvents Input1Button4 As System.Windows.Forms.Button
    Friend WithEvents Input1Button3 As System.Windows.Forms.Button
    Friend WithEvents Input1Button2 As System.Windows.Forms.Button
    Friend WithEvents Input1Button1 As System.Windows.Forms.Button
    Friend WithEvents Input1Button0 As System.Windows.Forms.Button
    Friend WithEvents Timer_P As System.Windows.Forms.Timer
    Friend WithEvents Timer_R As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Output1Button63 As System.Windows.Forms.Button
    Friend WithEvents Output1Button62 As System.Windows.Forms.Button
    Friend WithEvents Output1Button61 As System.Windows.Forms.Button
    Friend WithEvents Output1Button60 As System.Windows.Forms.Button
    Friend WithEvents Output1Button59 As System.Windows.Forms.Button
    Friend WithEvents Output1Button58 As System.Windows.Forms.Button
    Friend WithEvents Output1Button57 As System.Windows.Forms.Button
    Friend WithEvents Output1Button56 As System.Windows.Forms.Button
    Friend WithEvents Output1Button55 As System.Windows.Forms.Button
    Friend WithEvents Output1Button54 As System.Windows.Forms.Button
    Friend WithEvents Output1Button53 As System.Windows.Forms.Button
    Friend WithEvents Output1Button52 As System.Windows.Forms.Button
    Friend WithEvents Output1Button51 As System.Windows.Forms.Button
    Friend WithEvents Output1Button50 As System.Windows.Forms.Button
    Friend WithEvents Output1Button49 As System.Windows.Forms.Button
    Friend WithEvents Output1Button48 As System.Windows.Forms.Button
    Friend WithEvents Output1Button47 As System.Windows.Forms.Button
    Friend WithEvents Output1Button46 As System.Windows.Forms.Button
    Friend WithEvents Output1Button45 As System.Windows.Forms.Button
    Friend WithEvents Output1Button44 As System.Windows.Forms.Button
    Friend WithEvents Output1Button43 As System.Windows.Forms.Button
    Friend WithEvents Output1Button42 As System.Windows.Forms.Button
    Friend WithEvents Output1Button41 As System.Windows.Forms.Button
    Friend WithEvents Output1Button40 As System.Windows.Forms.Button
    Friend WithEvents Output1Button39 As System.Windows.Forms.Button
    Friend WithEvents Output1Button38 As System.Windows.Forms.Button
    Friend WithEvents Output1Button37 As System.Windows.Forms.Button
    Friend WithEvents Output1Button36 As System.Windows.Forms.Button
    Friend WithEvents Output1Button35 As System.Windows.Forms.Button
    Friend WithEvents Output1Button34 As System.Windows.Forms.Button
    Friend WithEvents Output1Button33 As System.Windows.Forms.Button
    Friend WithEvents Output1Button32 As System.Windows.Forms.Button
    Friend WithEvents Input1Button63 As System.Windows.Forms.Button
    Friend WithEvents Input1Button62 As System.Windows.Forms.Button
    Friend WithEvents Input1Button61 As System.Windows.Forms.Button
    Friend WithEvents Input1Button60 As System.Windows.Forms.Button
    Friend WithEvents Input1Button59 As System.Windows.Forms.Button
    Friend WithEvents Input1Button58 As System.Windows.Forms.Button
    Friend WithEvents Input1Button57 As System.Windows.Forms.Button
    Friend WithEvents Input1Button56 As System.Windows.Forms.Button
    Friend WithEvents Input1Button55 As System.Windows.Forms.Button
    Friend WithEvents Input1Button54 As System.Windows.Forms.Button
    Friend WithEvents Input1Button53 As System.Windows.Forms.Button
    Friend WithEvents Input1Button52 As System.Windows.Forms.Button
    Friend WithEvents Input1Button51 As System.Windows.Forms.Button
    Friend WithEvents Input1Button50 As System.Windows.Forms.Button
    Friend WithEvents Input1Button49 As System.Windows.Forms.Button
    Friend WithEvents Input1Button48 As System.Windows.Forms.Button
    Friend WithEvents Input1Button47 As System.Windows.Forms.Button
    Friend WithEvents Input1Button46 As System.Windows.Forms.Button
    Friend WithEvents Input1Button45 As System.Windows.Forms.Button
    Friend WithEvents Input1Button44 As System.Windows.Forms.Button
    Friend WithEvents Input1Button43 As System.Windows.Forms.Button
    Friend WithEvents Input1Button42 As System.Windows.Forms.Button
    Friend WithEvents Input1Button41 As System.Windows.Forms.Button
    Friend WithEvents Input1Button40 As System.Windows.Forms.Button
    Friend WithEvents Input1Button39 As System.Windows.Forms.Button
    Friend WithEvents Input1Button38 As System.Windows.Forms.Button
    Friend WithEvents Input1Button37 As System.Windows.Forms.Button
    Friend WithEvents Input1Button36 As System.Windows.Forms.Button
    Friend WithEvents Input1Button35 As System.Windows.Forms.Button
    Friend WithEvents Input1Button34 As System.Windows.Forms.Button
    Friend WithEvents Input1Button33 As System.Windows.Forms.Button
    Friend WithEvents Input1Button32 As System.Windows.Forms.Button
    Friend WithEvents IndustryGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents JP4Type As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents JP2Type As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents JP5Type As System.Windows.Forms.ListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents JP3Type As System.Windows.Forms.ListBox
    Friend WithEvents DIOGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DIO7 As System.Windows.Forms.Button
    Friend WithEvents DIO6 As System.Windows.Forms.Button
    Friend WithEvents DIO5 As System.Windows.Forms.Button
    Friend WithEvents DIO4 As System.Windows.Forms.Button
    Friend WithEvents DIO3 As System.Windows.Forms.Button
    Friend WithEvents DIO2 As System.Windows.Forms.Button
    Friend WithEvents DIO1 As System.Windows.Forms.Button
    Friend WithEvents DIO0 As System.Windows.Forms.Button
    Friend WithEvents Timer_DI As System.Windows.Forms.Timer
    Friend WithEvents initial As System.Windows.Forms.Button
    Friend WithEvents DIO15 As System.Windows.Forms.Button
    Friend WithEvents DIO14 As System.Windows.Forms.Button
    Friend WithEvents DIO13 As System.Windows.Forms.Button
    Friend WithEvents DIO12 As System.Windows.Forms.Button
    Friend WithEvents DIO11 As System.Windows.Forms.Button
    Friend WithEvents DIO10 As System.Windows.Forms.Button
    Friend WithEvents DIO9 As System.Windows.Forms.Button
    Friend WithEvents DIO8 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxAD As System.Windows.Forms.GroupBox
    Friend WithEvents ADC7 As System.Windows.Forms.Label
    Friend WithEvents ADC6 As System.Windows.Forms.Label
    Friend WithEvents ADC5 As System.Windows.Forms.Label
    Friend WithEvents ADC4 As System.Windows.Forms.Label
    Friend WithEvents ADC3 As System.Windows.Forms.Label
    Friend WithEvents ADC2 As System.Windows.Forms.Label
    Friend WithEvents ADC1 As System.Windows.Forms.Label
    Friend WithEvents ADC0 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel7 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel6 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel5 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel4 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel3 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel2 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel1 As System.Windows.Forms.Label
    Friend WithEvents ADCLabel0 As System.Windows.Forms.Label
    Friend WithEvents Timer_AD As System.Windows.Forms.Timer
    Friend WithEvents LabKitGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents kit3 As System.Windows.Forms.Button
    Friend WithEvents kit2 As System.Windows.Forms.Button
    Friend WithEvents kit1 As System.Windows.Forms.Button
    Friend WithEvents kit0 As System.Windows.Forms.Button
    Friend WithEvents DIOSet As System.Windows.Forms.GroupBox
    Friend WithEvents DIOSetTxt1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DIOmessage2 As System.Windows.Forms.Label
    Friend WithEvents DIOoutput2 As System.Windows.Forms.RadioButton
    Friend WithEvents DIOinput2 As System.Windows.Forms.RadioButton
    Friend WithEvents DIOmessage1 As System.Windows.Forms.Label
    Friend WithEvents DIOoutput1 As System.Windows.Forms.RadioButton
    Friend WithEvents DIOinput1 As System.Windows.Forms.RadioButton
    Friend WithEvents DIOSetTxt2 As System.Windows.Forms.Label
    Friend WithEvents DIORunGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DIOTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents DIOAutoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Timer_DO As System.Windows.Forms.Timer

End Class
