Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents textBoxA0 As System.Windows.Forms.TextBox
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents textBoxModeA0 As System.Windows.Forms.TextBox
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents buttonReadMode As System.Windows.Forms.Button
    Friend WithEvents textBoxMode As System.Windows.Forms.TextBox
    Friend WithEvents buttonSetMode As System.Windows.Forms.Button
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents textBoxSlot As System.Windows.Forms.TextBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents textBoxModeB0 As System.Windows.Forms.TextBox
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents textBoxModeA1 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxModeB1 As System.Windows.Forms.TextBox
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents textBoxModeA2 As System.Windows.Forms.TextBox
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents textBoxModeB2 As System.Windows.Forms.TextBox
    Friend WithEvents timer2 As System.Windows.Forms.Timer
    Friend WithEvents textBoxModeA3 As System.Windows.Forms.TextBox
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents textBoxModeB3 As System.Windows.Forms.TextBox
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents buttonAutoRead As System.Windows.Forms.Button
    Friend WithEvents buttonRead As System.Windows.Forms.Button
    Friend WithEvents textBoxB3 As System.Windows.Forms.TextBox
    Friend WithEvents timer1 As System.Windows.Forms.Timer
    Friend WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents buttonXor As System.Windows.Forms.Button
    Friend WithEvents textBoxAutoTT As System.Windows.Forms.TextBox
    Friend WithEvents buttonDiXor As System.Windows.Forms.Button
    Friend WithEvents textBoxAutoVV As System.Windows.Forms.TextBox
    Friend WithEvents button1 As System.Windows.Forms.Button
    Friend WithEvents button2 As System.Windows.Forms.Button
    Friend WithEvents textBoxXor As System.Windows.Forms.TextBox
    Friend WithEvents textBoxDiXor As System.Windows.Forms.TextBox
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents textBoxLowTT As System.Windows.Forms.TextBox
    Friend WithEvents label16 As System.Windows.Forms.Label
    Friend WithEvents textBoxLowVV As System.Windows.Forms.TextBox
    Friend WithEvents textBoxHighVV As System.Windows.Forms.TextBox
    Friend WithEvents label17 As System.Windows.Forms.Label
    Friend WithEvents textBoxHighTT As System.Windows.Forms.TextBox
    Friend WithEvents label18 As System.Windows.Forms.Label

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.label12 = New System.Windows.Forms.Label
        Me.textBoxA0 = New System.Windows.Forms.TextBox
        Me.label11 = New System.Windows.Forms.Label
        Me.textBoxModeA0 = New System.Windows.Forms.TextBox
        Me.label3 = New System.Windows.Forms.Label
        Me.buttonReadMode = New System.Windows.Forms.Button
        Me.textBoxMode = New System.Windows.Forms.TextBox
        Me.buttonSetMode = New System.Windows.Forms.Button
        Me.label2 = New System.Windows.Forms.Label
        Me.textBoxSlot = New System.Windows.Forms.TextBox
        Me.label1 = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.textBoxModeB0 = New System.Windows.Forms.TextBox
        Me.label5 = New System.Windows.Forms.Label
        Me.textBoxModeA1 = New System.Windows.Forms.TextBox
        Me.textBoxModeB1 = New System.Windows.Forms.TextBox
        Me.label6 = New System.Windows.Forms.Label
        Me.textBoxModeA2 = New System.Windows.Forms.TextBox
        Me.label7 = New System.Windows.Forms.Label
        Me.label8 = New System.Windows.Forms.Label
        Me.textBoxModeB2 = New System.Windows.Forms.TextBox
        Me.timer2 = New System.Windows.Forms.Timer
        Me.textBoxModeA3 = New System.Windows.Forms.TextBox
        Me.label9 = New System.Windows.Forms.Label
        Me.textBoxModeB3 = New System.Windows.Forms.TextBox
        Me.label10 = New System.Windows.Forms.Label
        Me.buttonAutoRead = New System.Windows.Forms.Button
        Me.buttonRead = New System.Windows.Forms.Button
        Me.textBoxB3 = New System.Windows.Forms.TextBox
        Me.timer1 = New System.Windows.Forms.Timer
        Me.label13 = New System.Windows.Forms.Label
        Me.buttonXor = New System.Windows.Forms.Button
        Me.textBoxAutoTT = New System.Windows.Forms.TextBox
        Me.buttonDiXor = New System.Windows.Forms.Button
        Me.textBoxAutoVV = New System.Windows.Forms.TextBox
        Me.button1 = New System.Windows.Forms.Button
        Me.button2 = New System.Windows.Forms.Button
        Me.textBoxXor = New System.Windows.Forms.TextBox
        Me.textBoxDiXor = New System.Windows.Forms.TextBox
        Me.label14 = New System.Windows.Forms.Label
        Me.label15 = New System.Windows.Forms.Label
        Me.textBoxLowTT = New System.Windows.Forms.TextBox
        Me.label16 = New System.Windows.Forms.Label
        Me.textBoxLowVV = New System.Windows.Forms.TextBox
        Me.textBoxHighVV = New System.Windows.Forms.TextBox
        Me.label17 = New System.Windows.Forms.Label
        Me.textBoxHighTT = New System.Windows.Forms.TextBox
        Me.label18 = New System.Windows.Forms.Label
        '
        'label12
        '
        Me.label12.Location = New System.Drawing.Point(181, 296)
        Me.label12.Size = New System.Drawing.Size(56, 20)
        Me.label12.Text = "AutoTT"
        '
        'textBoxA0
        '
        Me.textBoxA0.Location = New System.Drawing.Point(294, 104)
        Me.textBoxA0.ReadOnly = True
        Me.textBoxA0.Size = New System.Drawing.Size(127, 22)
        Me.textBoxA0.Text = ""
        '
        'label11
        '
        Me.label11.Location = New System.Drawing.Point(190, 104)
        Me.label11.Text = "Freq A0 Value"
        '
        'textBoxModeA0
        '
        Me.textBoxModeA0.Location = New System.Drawing.Point(526, 16)
        Me.textBoxModeA0.ReadOnly = True
        Me.textBoxModeA0.Size = New System.Drawing.Size(64, 22)
        Me.textBoxModeA0.Text = ""
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(478, 24)
        Me.label3.Size = New System.Drawing.Size(48, 20)
        Me.label3.Text = "CH A0"
        '
        'buttonReadMode
        '
        Me.buttonReadMode.Location = New System.Drawing.Point(278, 64)
        Me.buttonReadMode.Size = New System.Drawing.Size(168, 24)
        Me.buttonReadMode.Text = "Read8080ChannelMode"
        '
        'textBoxMode
        '
        Me.textBoxMode.Location = New System.Drawing.Point(190, 64)
        Me.textBoxMode.Size = New System.Drawing.Size(56, 22)
        Me.textBoxMode.Text = "02"
        '
        'buttonSetMode
        '
        Me.buttonSetMode.Location = New System.Drawing.Point(38, 64)
        Me.buttonSetMode.Size = New System.Drawing.Size(136, 24)
        Me.buttonSetMode.Text = "Set8080ChannelMode"
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(262, 16)
        Me.label2.Size = New System.Drawing.Size(40, 20)
        Me.label2.Text = "Slot"
        '
        'textBoxSlot
        '
        Me.textBoxSlot.Location = New System.Drawing.Point(198, 8)
        Me.textBoxSlot.ReadOnly = True
        Me.textBoxSlot.Size = New System.Drawing.Size(48, 22)
        Me.textBoxSlot.Text = ""
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(38, 16)
        Me.label1.Size = New System.Drawing.Size(160, 16)
        Me.label1.Text = "This I-8080 module found in"
        '
        'label4
        '
        Me.label4.Location = New System.Drawing.Point(478, 56)
        Me.label4.Size = New System.Drawing.Size(48, 20)
        Me.label4.Text = "CH B0"
        '
        'textBoxModeB0
        '
        Me.textBoxModeB0.Location = New System.Drawing.Point(526, 48)
        Me.textBoxModeB0.ReadOnly = True
        Me.textBoxModeB0.Size = New System.Drawing.Size(64, 22)
        Me.textBoxModeB0.Text = ""
        '
        'label5
        '
        Me.label5.Location = New System.Drawing.Point(478, 88)
        Me.label5.Size = New System.Drawing.Size(48, 20)
        Me.label5.Text = "CH A1"
        '
        'textBoxModeA1
        '
        Me.textBoxModeA1.Location = New System.Drawing.Point(526, 80)
        Me.textBoxModeA1.ReadOnly = True
        Me.textBoxModeA1.Size = New System.Drawing.Size(64, 22)
        Me.textBoxModeA1.Text = ""
        '
        'textBoxModeB1
        '
        Me.textBoxModeB1.Location = New System.Drawing.Point(526, 112)
        Me.textBoxModeB1.ReadOnly = True
        Me.textBoxModeB1.Size = New System.Drawing.Size(64, 22)
        Me.textBoxModeB1.Text = ""
        '
        'label6
        '
        Me.label6.Location = New System.Drawing.Point(478, 120)
        Me.label6.Size = New System.Drawing.Size(48, 20)
        Me.label6.Text = "CH B1"
        '
        'textBoxModeA2
        '
        Me.textBoxModeA2.Location = New System.Drawing.Point(526, 144)
        Me.textBoxModeA2.ReadOnly = True
        Me.textBoxModeA2.Size = New System.Drawing.Size(64, 22)
        Me.textBoxModeA2.Text = ""
        '
        'label7
        '
        Me.label7.Location = New System.Drawing.Point(478, 152)
        Me.label7.Size = New System.Drawing.Size(48, 20)
        Me.label7.Text = "CH A2"
        '
        'label8
        '
        Me.label8.Location = New System.Drawing.Point(478, 176)
        Me.label8.Size = New System.Drawing.Size(48, 20)
        Me.label8.Text = "CH B2"
        '
        'textBoxModeB2
        '
        Me.textBoxModeB2.Location = New System.Drawing.Point(526, 176)
        Me.textBoxModeB2.ReadOnly = True
        Me.textBoxModeB2.Size = New System.Drawing.Size(64, 22)
        Me.textBoxModeB2.Text = ""
        '
        'textBoxModeA3
        '
        Me.textBoxModeA3.Location = New System.Drawing.Point(526, 208)
        Me.textBoxModeA3.ReadOnly = True
        Me.textBoxModeA3.Size = New System.Drawing.Size(64, 22)
        Me.textBoxModeA3.Text = ""
        '
        'label9
        '
        Me.label9.Location = New System.Drawing.Point(478, 208)
        Me.label9.Size = New System.Drawing.Size(48, 20)
        Me.label9.Text = "CH A3"
        '
        'textBoxModeB3
        '
        Me.textBoxModeB3.Location = New System.Drawing.Point(526, 240)
        Me.textBoxModeB3.ReadOnly = True
        Me.textBoxModeB3.Size = New System.Drawing.Size(64, 22)
        Me.textBoxModeB3.Text = ""
        '
        'label10
        '
        Me.label10.Location = New System.Drawing.Point(478, 240)
        Me.label10.Size = New System.Drawing.Size(48, 20)
        Me.label10.Text = "CH B3"
        '
        'buttonAutoRead
        '
        Me.buttonAutoRead.Location = New System.Drawing.Point(38, 104)
        Me.buttonAutoRead.Size = New System.Drawing.Size(136, 24)
        Me.buttonAutoRead.Text = "Enable Auto ReadFreq"
        '
        'buttonRead
        '
        Me.buttonRead.Location = New System.Drawing.Point(38, 144)
        Me.buttonRead.Size = New System.Drawing.Size(136, 24)
        Me.buttonRead.Text = "Read Freq"
        '
        'textBoxB3
        '
        Me.textBoxB3.Location = New System.Drawing.Point(294, 152)
        Me.textBoxB3.ReadOnly = True
        Me.textBoxB3.Size = New System.Drawing.Size(127, 22)
        Me.textBoxB3.Text = ""
        '
        'timer1
        '
        Me.timer1.Interval = 3
        '
        'label13
        '
        Me.label13.Location = New System.Drawing.Point(190, 152)
        Me.label13.Text = "Freq B3 Value"
        '
        'buttonXor
        '
        Me.buttonXor.Location = New System.Drawing.Point(37, 192)
        Me.buttonXor.Size = New System.Drawing.Size(136, 24)
        Me.buttonXor.Text = "Read8080XorRegister"
        '
        'textBoxAutoTT
        '
        Me.textBoxAutoTT.Location = New System.Drawing.Point(245, 296)
        Me.textBoxAutoTT.Size = New System.Drawing.Size(80, 22)
        Me.textBoxAutoTT.Text = ""
        '
        'buttonDiXor
        '
        Me.buttonDiXor.Location = New System.Drawing.Point(37, 232)
        Me.buttonDiXor.Size = New System.Drawing.Size(136, 24)
        Me.buttonDiXor.Text = "Read8080DiXor"
        '
        'textBoxAutoVV
        '
        Me.textBoxAutoVV.Location = New System.Drawing.Point(245, 328)
        Me.textBoxAutoVV.Size = New System.Drawing.Size(80, 22)
        Me.textBoxAutoVV.Text = ""
        '
        'button1
        '
        Me.button1.Location = New System.Drawing.Point(13, 288)
        Me.button1.Size = New System.Drawing.Size(160, 24)
        Me.button1.Text = "ReadFreqConfiguration"
        '
        'button2
        '
        Me.button2.Location = New System.Drawing.Point(13, 328)
        Me.button2.Size = New System.Drawing.Size(160, 24)
        Me.button2.Text = "SetFreqConfiguration"
        '
        'textBoxXor
        '
        Me.textBoxXor.Location = New System.Drawing.Point(197, 192)
        Me.textBoxXor.ReadOnly = True
        Me.textBoxXor.Size = New System.Drawing.Size(127, 22)
        Me.textBoxXor.Text = ""
        '
        'textBoxDiXor
        '
        Me.textBoxDiXor.Location = New System.Drawing.Point(197, 232)
        Me.textBoxDiXor.ReadOnly = True
        Me.textBoxDiXor.Size = New System.Drawing.Size(127, 22)
        Me.textBoxDiXor.Text = ""
        '
        'label14
        '
        Me.label14.Location = New System.Drawing.Point(181, 328)
        Me.label14.Size = New System.Drawing.Size(56, 20)
        Me.label14.Text = "AutoVV"
        '
        'label15
        '
        Me.label15.Location = New System.Drawing.Point(333, 296)
        Me.label15.Size = New System.Drawing.Size(48, 20)
        Me.label15.Text = "LowTT"
        '
        'textBoxLowTT
        '
        Me.textBoxLowTT.Location = New System.Drawing.Point(389, 296)
        Me.textBoxLowTT.Size = New System.Drawing.Size(80, 22)
        Me.textBoxLowTT.Text = ""
        '
        'label16
        '
        Me.label16.Location = New System.Drawing.Point(333, 328)
        Me.label16.Size = New System.Drawing.Size(48, 20)
        Me.label16.Text = "LowVV"
        '
        'textBoxLowVV
        '
        Me.textBoxLowVV.Location = New System.Drawing.Point(389, 328)
        Me.textBoxLowVV.Size = New System.Drawing.Size(80, 22)
        Me.textBoxLowVV.Text = ""
        '
        'textBoxHighVV
        '
        Me.textBoxHighVV.Location = New System.Drawing.Point(541, 328)
        Me.textBoxHighVV.Size = New System.Drawing.Size(80, 22)
        Me.textBoxHighVV.Text = ""
        '
        'label17
        '
        Me.label17.Location = New System.Drawing.Point(477, 328)
        Me.label17.Size = New System.Drawing.Size(56, 20)
        Me.label17.Text = "HighVV"
        '
        'textBoxHighTT
        '
        Me.textBoxHighTT.Location = New System.Drawing.Point(541, 296)
        Me.textBoxHighTT.Size = New System.Drawing.Size(80, 22)
        Me.textBoxHighTT.Text = ""
        '
        'label18
        '
        Me.label18.Location = New System.Drawing.Point(477, 296)
        Me.label18.Size = New System.Drawing.Size(56, 20)
        Me.label18.Text = "HighTT"
        '
        'Form1
        '
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.textBoxModeA0)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.buttonReadMode)
        Me.Controls.Add(Me.textBoxMode)
        Me.Controls.Add(Me.buttonSetMode)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.textBoxSlot)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.textBoxModeB0)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.textBoxModeA1)
        Me.Controls.Add(Me.textBoxModeB1)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.textBoxModeA2)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.textBoxModeB2)
        Me.Controls.Add(Me.textBoxModeA3)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.textBoxModeB3)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.buttonAutoRead)
        Me.Controls.Add(Me.buttonRead)
        Me.Controls.Add(Me.textBoxB3)
        Me.Controls.Add(Me.label13)
        Me.Controls.Add(Me.buttonXor)
        Me.Controls.Add(Me.textBoxAutoTT)
        Me.Controls.Add(Me.buttonDiXor)
        Me.Controls.Add(Me.textBoxAutoVV)
        Me.Controls.Add(Me.button1)
        Me.Controls.Add(Me.button2)
        Me.Controls.Add(Me.textBoxXor)
        Me.Controls.Add(Me.textBoxDiXor)
        Me.Controls.Add(Me.label14)
        Me.Controls.Add(Me.label15)
        Me.Controls.Add(Me.textBoxLowTT)
        Me.Controls.Add(Me.label16)
        Me.Controls.Add(Me.textBoxLowVV)
        Me.Controls.Add(Me.textBoxHighVV)
        Me.Controls.Add(Me.label17)
        Me.Controls.Add(Me.textBoxHighTT)
        Me.Controls.Add(Me.label18)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.textBoxA0)
        Me.Text = "Freq1 I-8080 Demo for Wincon-8000"

    End Sub
End Class
