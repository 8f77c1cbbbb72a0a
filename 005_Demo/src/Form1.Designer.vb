Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents buttonExit As System.Windows.Forms.Button
    Friend WithEvents buttonAutoScan As System.Windows.Forms.Button
    Friend WithEvents panel5 As System.Windows.Forms.Panel
    Friend WithEvents buttonAI As System.Windows.Forms.Button
    Friend WithEvents label25 As System.Windows.Forms.Label
    Friend WithEvents textBoxAI0 As System.Windows.Forms.TextBox
    Friend WithEvents label26 As System.Windows.Forms.Label
    Friend WithEvents textBoxAI1 As System.Windows.Forms.TextBox
    Friend WithEvents label27 As System.Windows.Forms.Label
    Friend WithEvents textBoxAI2 As System.Windows.Forms.TextBox
    Friend WithEvents label28 As System.Windows.Forms.Label
    Friend WithEvents textBoxAI3 As System.Windows.Forms.TextBox
    Friend WithEvents label29 As System.Windows.Forms.Label
    Friend WithEvents panel3 As System.Windows.Forms.Panel
    Friend WithEvents buttonDI As System.Windows.Forms.Button
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents DI0 As System.Windows.Forms.Panel
    Friend WithEvents checkBoxDO0 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO1 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO2 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO3 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO4 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO5 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO6 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO7 As System.Windows.Forms.CheckBox
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents DI1 As System.Windows.Forms.Panel
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents DI2 As System.Windows.Forms.Panel
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents DI3 As System.Windows.Forms.Panel
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents DI4 As System.Windows.Forms.Panel
    Friend WithEvents label17 As System.Windows.Forms.Label
    Friend WithEvents DI5 As System.Windows.Forms.Panel
    Friend WithEvents label18 As System.Windows.Forms.Label
    Friend WithEvents DI6 As System.Windows.Forms.Panel
    Friend WithEvents buttonOpenCOM As System.Windows.Forms.Button
    Friend WithEvents label19 As System.Windows.Forms.Label
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents DI7 As System.Windows.Forms.Panel
    Friend WithEvents timer1 As System.Windows.Forms.Timer
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    Friend WithEvents comboBox87055 As System.Windows.Forms.ComboBox
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents label16 As System.Windows.Forms.Label
    Friend WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents comboBox87017 As System.Windows.Forms.ComboBox
    Friend WithEvents comboBox87024 As System.Windows.Forms.ComboBox
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents textBoxTimeOut As System.Windows.Forms.TextBox
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents checkBoxCheckSum As System.Windows.Forms.CheckBox
    Friend WithEvents comboBoxStop As System.Windows.Forms.ComboBox
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents comboBoxParity As System.Windows.Forms.ComboBox
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents comboBoxData As System.Windows.Forms.ComboBox
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents comboBoxBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents comboBoxComPort As System.Windows.Forms.ComboBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents buttonCloseCom As System.Windows.Forms.Button
    Friend WithEvents panel4 As System.Windows.Forms.Panel
    Friend WithEvents buttonAO As System.Windows.Forms.Button
    Friend WithEvents label24 As System.Windows.Forms.Label
    Friend WithEvents textBoxAO0 As System.Windows.Forms.TextBox
    Friend WithEvents label20 As System.Windows.Forms.Label
    Friend WithEvents textBoxAO1 As System.Windows.Forms.TextBox
    Friend WithEvents label21 As System.Windows.Forms.Label
    Friend WithEvents textBoxAO2 As System.Windows.Forms.TextBox
    Friend WithEvents label22 As System.Windows.Forms.Label
    Friend WithEvents textBoxAO3 As System.Windows.Forms.TextBox
    Friend WithEvents label23 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.buttonExit = New System.Windows.Forms.Button
        Me.buttonAutoScan = New System.Windows.Forms.Button
        Me.panel5 = New System.Windows.Forms.Panel
        Me.buttonAI = New System.Windows.Forms.Button
        Me.label25 = New System.Windows.Forms.Label
        Me.textBoxAI0 = New System.Windows.Forms.TextBox
        Me.label26 = New System.Windows.Forms.Label
        Me.textBoxAI1 = New System.Windows.Forms.TextBox
        Me.label27 = New System.Windows.Forms.Label
        Me.textBoxAI2 = New System.Windows.Forms.TextBox
        Me.label28 = New System.Windows.Forms.Label
        Me.textBoxAI3 = New System.Windows.Forms.TextBox
        Me.label29 = New System.Windows.Forms.Label
        Me.panel3 = New System.Windows.Forms.Panel
        Me.buttonDI = New System.Windows.Forms.Button
        Me.label9 = New System.Windows.Forms.Label
        Me.DI0 = New System.Windows.Forms.Panel
        Me.checkBoxDO0 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO1 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO2 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO3 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO4 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO5 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO6 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO7 = New System.Windows.Forms.CheckBox
        Me.label10 = New System.Windows.Forms.Label
        Me.DI1 = New System.Windows.Forms.Panel
        Me.label11 = New System.Windows.Forms.Label
        Me.DI2 = New System.Windows.Forms.Panel
        Me.label14 = New System.Windows.Forms.Label
        Me.DI3 = New System.Windows.Forms.Panel
        Me.label15 = New System.Windows.Forms.Label
        Me.DI4 = New System.Windows.Forms.Panel
        Me.label17 = New System.Windows.Forms.Label
        Me.DI5 = New System.Windows.Forms.Panel
        Me.label18 = New System.Windows.Forms.Label
        Me.DI6 = New System.Windows.Forms.Panel
        Me.label19 = New System.Windows.Forms.Label
        Me.DI7 = New System.Windows.Forms.Panel
        Me.timer1 = New System.Windows.Forms.Timer
        Me.panel2 = New System.Windows.Forms.Panel
        Me.label8 = New System.Windows.Forms.Label
        Me.comboBox87055 = New System.Windows.Forms.ComboBox
        Me.label12 = New System.Windows.Forms.Label
        Me.label16 = New System.Windows.Forms.Label
        Me.label13 = New System.Windows.Forms.Label
        Me.comboBox87017 = New System.Windows.Forms.ComboBox
        Me.comboBox87024 = New System.Windows.Forms.ComboBox
        Me.panel1 = New System.Windows.Forms.Panel
        Me.buttonOpenCOM = New System.Windows.Forms.Button
        Me.textBoxTimeOut = New System.Windows.Forms.TextBox
        Me.label7 = New System.Windows.Forms.Label
        Me.checkBoxCheckSum = New System.Windows.Forms.CheckBox
        Me.comboBoxStop = New System.Windows.Forms.ComboBox
        Me.label6 = New System.Windows.Forms.Label
        Me.comboBoxParity = New System.Windows.Forms.ComboBox
        Me.label5 = New System.Windows.Forms.Label
        Me.comboBoxData = New System.Windows.Forms.ComboBox
        Me.label4 = New System.Windows.Forms.Label
        Me.comboBoxBaudRate = New System.Windows.Forms.ComboBox
        Me.label3 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.comboBoxComPort = New System.Windows.Forms.ComboBox
        Me.label1 = New System.Windows.Forms.Label
        Me.buttonCloseCom = New System.Windows.Forms.Button
        Me.panel4 = New System.Windows.Forms.Panel
        Me.buttonAO = New System.Windows.Forms.Button
        Me.label24 = New System.Windows.Forms.Label
        Me.textBoxAO0 = New System.Windows.Forms.TextBox
        Me.label20 = New System.Windows.Forms.Label
        Me.textBoxAO1 = New System.Windows.Forms.TextBox
        Me.label21 = New System.Windows.Forms.Label
        Me.textBoxAO2 = New System.Windows.Forms.TextBox
        Me.label22 = New System.Windows.Forms.Label
        Me.textBoxAO3 = New System.Windows.Forms.TextBox
        Me.label23 = New System.Windows.Forms.Label
        '
        'buttonExit
        '
        Me.buttonExit.Location = New System.Drawing.Point(527, 377)
        Me.buttonExit.Size = New System.Drawing.Size(96, 32)
        Me.buttonExit.Text = "Exit"
        '
        'buttonAutoScan
        '
        Me.buttonAutoScan.Location = New System.Drawing.Point(487, 297)
        Me.buttonAutoScan.Size = New System.Drawing.Size(144, 64)
        Me.buttonAutoScan.Text = "AutoScan DI/AI Enable"
        '
        'panel5
        '
        Me.panel5.BackColor = System.Drawing.Color.Gold
        Me.panel5.Controls.Add(Me.buttonAI)
        Me.panel5.Controls.Add(Me.label25)
        Me.panel5.Controls.Add(Me.textBoxAI0)
        Me.panel5.Controls.Add(Me.label26)
        Me.panel5.Controls.Add(Me.textBoxAI1)
        Me.panel5.Controls.Add(Me.label27)
        Me.panel5.Controls.Add(Me.textBoxAI2)
        Me.panel5.Controls.Add(Me.label28)
        Me.panel5.Controls.Add(Me.textBoxAI3)
        Me.panel5.Controls.Add(Me.label29)
        Me.panel5.Location = New System.Drawing.Point(263, 249)
        Me.panel5.Size = New System.Drawing.Size(256, 168)
        '
        'buttonAI
        '
        Me.buttonAI.Location = New System.Drawing.Point(128, 8)
        Me.buttonAI.Size = New System.Drawing.Size(112, 24)
        Me.buttonAI.Text = "Analog Input"
        '
        'label25
        '
        Me.label25.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.label25.Location = New System.Drawing.Point(8, 8)
        Me.label25.Text = "Analog Input"
        '
        'textBoxAI0
        '
        Me.textBoxAI0.Location = New System.Drawing.Point(104, 40)
        Me.textBoxAI0.ReadOnly = True
        Me.textBoxAI0.Text = "0"
        '
        'label26
        '
        Me.label26.Location = New System.Drawing.Point(24, 40)
        Me.label26.Size = New System.Drawing.Size(72, 20)
        Me.label26.Text = "Channel 0"
        '
        'textBoxAI1
        '
        Me.textBoxAI1.Location = New System.Drawing.Point(104, 72)
        Me.textBoxAI1.ReadOnly = True
        Me.textBoxAI1.Text = "0"
        '
        'label27
        '
        Me.label27.Location = New System.Drawing.Point(24, 72)
        Me.label27.Size = New System.Drawing.Size(72, 20)
        Me.label27.Text = "Channel 1"
        '
        'textBoxAI2
        '
        Me.textBoxAI2.Location = New System.Drawing.Point(104, 104)
        Me.textBoxAI2.ReadOnly = True
        Me.textBoxAI2.Text = "0"
        '
        'label28
        '
        Me.label28.Location = New System.Drawing.Point(24, 104)
        Me.label28.Size = New System.Drawing.Size(72, 20)
        Me.label28.Text = "Channel 2"
        '
        'textBoxAI3
        '
        Me.textBoxAI3.Location = New System.Drawing.Point(104, 136)
        Me.textBoxAI3.ReadOnly = True
        Me.textBoxAI3.Text = "0"
        '
        'label29
        '
        Me.label29.Location = New System.Drawing.Point(24, 136)
        Me.label29.Size = New System.Drawing.Size(72, 20)
        Me.label29.Text = "Channel 3"
        '
        'panel3
        '
        Me.panel3.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.panel3.Controls.Add(Me.buttonDI)
        Me.panel3.Controls.Add(Me.label9)
        Me.panel3.Controls.Add(Me.DI0)
        Me.panel3.Controls.Add(Me.checkBoxDO0)
        Me.panel3.Controls.Add(Me.checkBoxDO1)
        Me.panel3.Controls.Add(Me.checkBoxDO2)
        Me.panel3.Controls.Add(Me.checkBoxDO3)
        Me.panel3.Controls.Add(Me.checkBoxDO4)
        Me.panel3.Controls.Add(Me.checkBoxDO5)
        Me.panel3.Controls.Add(Me.checkBoxDO6)
        Me.panel3.Controls.Add(Me.checkBoxDO7)
        Me.panel3.Controls.Add(Me.label10)
        Me.panel3.Controls.Add(Me.DI1)
        Me.panel3.Controls.Add(Me.label11)
        Me.panel3.Controls.Add(Me.DI2)
        Me.panel3.Controls.Add(Me.label14)
        Me.panel3.Controls.Add(Me.DI3)
        Me.panel3.Controls.Add(Me.label15)
        Me.panel3.Controls.Add(Me.DI4)
        Me.panel3.Controls.Add(Me.label17)
        Me.panel3.Controls.Add(Me.DI5)
        Me.panel3.Controls.Add(Me.label18)
        Me.panel3.Controls.Add(Me.DI6)
        Me.panel3.Controls.Add(Me.label19)
        Me.panel3.Controls.Add(Me.DI7)
        Me.panel3.Location = New System.Drawing.Point(191, 121)
        Me.panel3.Size = New System.Drawing.Size(448, 128)
        '
        'buttonDI
        '
        Me.buttonDI.Location = New System.Drawing.Point(72, 88)
        Me.buttonDI.Size = New System.Drawing.Size(104, 24)
        Me.buttonDI.Text = "Digital Input"
        '
        'label9
        '
        Me.label9.Location = New System.Drawing.Point(24, 56)
        Me.label9.Size = New System.Drawing.Size(24, 20)
        Me.label9.Text = "DI0"
        '
        'DI0
        '
        Me.DI0.BackColor = System.Drawing.Color.Black
        Me.DI0.Location = New System.Drawing.Point(8, 56)
        Me.DI0.Size = New System.Drawing.Size(16, 16)
        '
        'checkBoxDO0
        '
        Me.checkBoxDO0.Location = New System.Drawing.Point(8, 16)
        Me.checkBoxDO0.Size = New System.Drawing.Size(48, 20)
        Me.checkBoxDO0.Text = "DO0"
        '
        'checkBoxDO1
        '
        Me.checkBoxDO1.Location = New System.Drawing.Point(56, 16)
        Me.checkBoxDO1.Size = New System.Drawing.Size(48, 20)
        Me.checkBoxDO1.Text = "DO1"
        '
        'checkBoxDO2
        '
        Me.checkBoxDO2.Location = New System.Drawing.Point(112, 16)
        Me.checkBoxDO2.Size = New System.Drawing.Size(48, 20)
        Me.checkBoxDO2.Text = "DO2"
        '
        'checkBoxDO3
        '
        Me.checkBoxDO3.Location = New System.Drawing.Point(168, 16)
        Me.checkBoxDO3.Size = New System.Drawing.Size(48, 20)
        Me.checkBoxDO3.Text = "DO3"
        '
        'checkBoxDO4
        '
        Me.checkBoxDO4.Location = New System.Drawing.Point(224, 16)
        Me.checkBoxDO4.Size = New System.Drawing.Size(48, 20)
        Me.checkBoxDO4.Text = "DO4"
        '
        'checkBoxDO5
        '
        Me.checkBoxDO5.Location = New System.Drawing.Point(280, 16)
        Me.checkBoxDO5.Size = New System.Drawing.Size(48, 20)
        Me.checkBoxDO5.Text = "DO5"
        '
        'checkBoxDO6
        '
        Me.checkBoxDO6.Location = New System.Drawing.Point(336, 16)
        Me.checkBoxDO6.Size = New System.Drawing.Size(48, 20)
        Me.checkBoxDO6.Text = "DO6"
        '
        'checkBoxDO7
        '
        Me.checkBoxDO7.Location = New System.Drawing.Point(384, 16)
        Me.checkBoxDO7.Size = New System.Drawing.Size(48, 20)
        Me.checkBoxDO7.Text = "DO7"
        '
        'label10
        '
        Me.label10.Location = New System.Drawing.Point(72, 56)
        Me.label10.Size = New System.Drawing.Size(24, 20)
        Me.label10.Text = "DI1"
        '
        'DI1
        '
        Me.DI1.BackColor = System.Drawing.Color.Black
        Me.DI1.Location = New System.Drawing.Point(56, 56)
        Me.DI1.Size = New System.Drawing.Size(16, 16)
        '
        'label11
        '
        Me.label11.Location = New System.Drawing.Point(128, 56)
        Me.label11.Size = New System.Drawing.Size(24, 20)
        Me.label11.Text = "DI2"
        '
        'DI2
        '
        Me.DI2.BackColor = System.Drawing.Color.Black
        Me.DI2.Location = New System.Drawing.Point(112, 56)
        Me.DI2.Size = New System.Drawing.Size(16, 16)
        '
        'label14
        '
        Me.label14.Location = New System.Drawing.Point(184, 56)
        Me.label14.Size = New System.Drawing.Size(24, 20)
        Me.label14.Text = "DI3"
        '
        'DI3
        '
        Me.DI3.BackColor = System.Drawing.Color.Black
        Me.DI3.Location = New System.Drawing.Point(168, 56)
        Me.DI3.Size = New System.Drawing.Size(16, 16)
        '
        'label15
        '
        Me.label15.Location = New System.Drawing.Point(240, 56)
        Me.label15.Size = New System.Drawing.Size(24, 20)
        Me.label15.Text = "DI4"
        '
        'DI4
        '
        Me.DI4.BackColor = System.Drawing.Color.Black
        Me.DI4.Location = New System.Drawing.Point(224, 56)
        Me.DI4.Size = New System.Drawing.Size(16, 16)
        '
        'label17
        '
        Me.label17.Location = New System.Drawing.Point(296, 56)
        Me.label17.Size = New System.Drawing.Size(24, 20)
        Me.label17.Text = "DI5"
        '
        'DI5
        '
        Me.DI5.BackColor = System.Drawing.Color.Black
        Me.DI5.Location = New System.Drawing.Point(280, 56)
        Me.DI5.Size = New System.Drawing.Size(16, 16)
        '
        'label18
        '
        Me.label18.Location = New System.Drawing.Point(352, 56)
        Me.label18.Size = New System.Drawing.Size(24, 20)
        Me.label18.Text = "DI6"
        '
        'DI6
        '
        Me.DI6.BackColor = System.Drawing.Color.Black
        Me.DI6.Location = New System.Drawing.Point(336, 56)
        Me.DI6.Size = New System.Drawing.Size(16, 16)
        '
        'label19
        '
        Me.label19.Location = New System.Drawing.Point(400, 56)
        Me.label19.Size = New System.Drawing.Size(24, 20)
        Me.label19.Text = "DI7"
        '
        'DI7
        '
        Me.DI7.BackColor = System.Drawing.Color.Black
        Me.DI7.Location = New System.Drawing.Point(384, 56)
        Me.DI7.Size = New System.Drawing.Size(16, 16)
        '
        'panel2
        '
        Me.panel2.BackColor = System.Drawing.Color.Goldenrod
        Me.panel2.Controls.Add(Me.label8)
        Me.panel2.Controls.Add(Me.comboBox87055)
        Me.panel2.Controls.Add(Me.label12)
        Me.panel2.Controls.Add(Me.label16)
        Me.panel2.Controls.Add(Me.label13)
        Me.panel2.Controls.Add(Me.comboBox87017)
        Me.panel2.Controls.Add(Me.comboBox87024)
        Me.panel2.Location = New System.Drawing.Point(-1, 121)
        Me.panel2.Size = New System.Drawing.Size(192, 128)
        '
        'label8
        '
        Me.label8.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.label8.Location = New System.Drawing.Point(8, 8)
        Me.label8.Size = New System.Drawing.Size(200, 20)
        Me.label8.Text = "RS-485 Modules Address"
        '
        'comboBox87055
        '
        Me.comboBox87055.Items.Add("0")
        Me.comboBox87055.Items.Add("1")
        Me.comboBox87055.Items.Add("2")
        Me.comboBox87055.Items.Add("3")
        Me.comboBox87055.Items.Add("4")
        Me.comboBox87055.Items.Add("5")
        Me.comboBox87055.Items.Add("6")
        Me.comboBox87055.Items.Add("7")
        Me.comboBox87055.Items.Add("8")
        Me.comboBox87055.Items.Add("9")
        Me.comboBox87055.Items.Add("10")
        Me.comboBox87055.Items.Add("11")
        Me.comboBox87055.Items.Add("12")
        Me.comboBox87055.Items.Add("13")
        Me.comboBox87055.Items.Add("14")
        Me.comboBox87055.Items.Add("15")
        Me.comboBox87055.Items.Add("16")
        Me.comboBox87055.Items.Add("17")
        Me.comboBox87055.Items.Add("18")
        Me.comboBox87055.Items.Add("19")
        Me.comboBox87055.Items.Add("20")
        Me.comboBox87055.Items.Add("21")
        Me.comboBox87055.Items.Add("22")
        Me.comboBox87055.Items.Add("23")
        Me.comboBox87055.Items.Add("24")
        Me.comboBox87055.Items.Add("25")
        Me.comboBox87055.Items.Add("26")
        Me.comboBox87055.Items.Add("27")
        Me.comboBox87055.Items.Add("28")
        Me.comboBox87055.Items.Add("29")
        Me.comboBox87055.Items.Add("30")
        Me.comboBox87055.Items.Add("31")
        Me.comboBox87055.Items.Add("32")
        Me.comboBox87055.Items.Add("33")
        Me.comboBox87055.Items.Add("34")
        Me.comboBox87055.Items.Add("35")
        Me.comboBox87055.Items.Add("36")
        Me.comboBox87055.Items.Add("37")
        Me.comboBox87055.Items.Add("38")
        Me.comboBox87055.Items.Add("39")
        Me.comboBox87055.Items.Add("40")
        Me.comboBox87055.Items.Add("41")
        Me.comboBox87055.Items.Add("42")
        Me.comboBox87055.Items.Add("43")
        Me.comboBox87055.Items.Add("44")
        Me.comboBox87055.Items.Add("45")
        Me.comboBox87055.Items.Add("46")
        Me.comboBox87055.Items.Add("47")
        Me.comboBox87055.Items.Add("48")
        Me.comboBox87055.Items.Add("49")
        Me.comboBox87055.Items.Add("50")
        Me.comboBox87055.Items.Add("51")
        Me.comboBox87055.Items.Add("52")
        Me.comboBox87055.Items.Add("53")
        Me.comboBox87055.Items.Add("54")
        Me.comboBox87055.Items.Add("55")
        Me.comboBox87055.Items.Add("56")
        Me.comboBox87055.Items.Add("57")
        Me.comboBox87055.Items.Add("58")
        Me.comboBox87055.Items.Add("59")
        Me.comboBox87055.Items.Add("60")
        Me.comboBox87055.Items.Add("61")
        Me.comboBox87055.Items.Add("62")
        Me.comboBox87055.Items.Add("63")
        Me.comboBox87055.Items.Add("64")
        Me.comboBox87055.Items.Add("65")
        Me.comboBox87055.Items.Add("66")
        Me.comboBox87055.Items.Add("67")
        Me.comboBox87055.Items.Add("68")
        Me.comboBox87055.Items.Add("69")
        Me.comboBox87055.Items.Add("70")
        Me.comboBox87055.Items.Add("71")
        Me.comboBox87055.Items.Add("72")
        Me.comboBox87055.Items.Add("73")
        Me.comboBox87055.Items.Add("74")
        Me.comboBox87055.Items.Add("75")
        Me.comboBox87055.Items.Add("76")
        Me.comboBox87055.Items.Add("77")
        Me.comboBox87055.Items.Add("78")
        Me.comboBox87055.Items.Add("79")
        Me.comboBox87055.Items.Add("80")
        Me.comboBox87055.Items.Add("81")
        Me.comboBox87055.Items.Add("82")
        Me.comboBox87055.Items.Add("83")
        Me.comboBox87055.Items.Add("84")
        Me.comboBox87055.Items.Add("85")
        Me.comboBox87055.Items.Add("86")
        Me.comboBox87055.Items.Add("87")
        Me.comboBox87055.Items.Add("88")
        Me.comboBox87055.Items.Add("89")
        Me.comboBox87055.Items.Add("90")
        Me.comboBox87055.Items.Add("91")
        Me.comboBox87055.Items.Add("92")
        Me.comboBox87055.Items.Add("93")
        Me.comboBox87055.Items.Add("94")
        Me.comboBox87055.Items.Add("95")
        Me.comboBox87055.Items.Add("96")
        Me.comboBox87055.Items.Add("97")
        Me.comboBox87055.Items.Add("98")
        Me.comboBox87055.Items.Add("99")
        Me.comboBox87055.Items.Add("100")
        Me.comboBox87055.Items.Add("101")
        Me.comboBox87055.Items.Add("102")
        Me.comboBox87055.Items.Add("103")
        Me.comboBox87055.Items.Add("104")
        Me.comboBox87055.Items.Add("105")
        Me.comboBox87055.Items.Add("106")
        Me.comboBox87055.Items.Add("107")
        Me.comboBox87055.Items.Add("108")
        Me.comboBox87055.Items.Add("109")
        Me.comboBox87055.Items.Add("110")
        Me.comboBox87055.Items.Add("111")
        Me.comboBox87055.Items.Add("112")
        Me.comboBox87055.Items.Add("113")
        Me.comboBox87055.Items.Add("114")
        Me.comboBox87055.Items.Add("115")
        Me.comboBox87055.Items.Add("116")
        Me.comboBox87055.Items.Add("117")
        Me.comboBox87055.Items.Add("118")
        Me.comboBox87055.Items.Add("119")
        Me.comboBox87055.Items.Add("120")
        Me.comboBox87055.Items.Add("121")
        Me.comboBox87055.Items.Add("122")
        Me.comboBox87055.Items.Add("123")
        Me.comboBox87055.Items.Add("124")
        Me.comboBox87055.Items.Add("125")
        Me.comboBox87055.Items.Add("126")
        Me.comboBox87055.Items.Add("127")
        Me.comboBox87055.Items.Add("128")
        Me.comboBox87055.Items.Add("129")
        Me.comboBox87055.Items.Add("130")
        Me.comboBox87055.Items.Add("131")
        Me.comboBox87055.Items.Add("132")
        Me.comboBox87055.Items.Add("133")
        Me.comboBox87055.Items.Add("134")
        Me.comboBox87055.Items.Add("135")
        Me.comboBox87055.Items.Add("136")
        Me.comboBox87055.Items.Add("137")
        Me.comboBox87055.Items.Add("138")
        Me.comboBox87055.Items.Add("139")
        Me.comboBox87055.Items.Add("140")
        Me.comboBox87055.Items.Add("141")
        Me.comboBox87055.Items.Add("142")
        Me.comboBox87055.Items.Add("143")
        Me.comboBox87055.Items.Add("144")
        Me.comboBox87055.Items.Add("145")
        Me.comboBox87055.Items.Add("146")
        Me.comboBox87055.Items.Add("147")
        Me.comboBox87055.Items.Add("148")
        Me.comboBox87055.Items.Add("149")
        Me.comboBox87055.Items.Add("150")
        Me.comboBox87055.Items.Add("151")
        Me.comboBox87055.Items.Add("152")
        Me.comboBox87055.Items.Add("153")
        Me.comboBox87055.Items.Add("154")
        Me.comboBox87055.Items.Add("155")
        Me.comboBox87055.Items.Add("156")
        Me.comboBox87055.Items.Add("157")
        Me.comboBox87055.Items.Add("158")
        Me.comboBox87055.Items.Add("159")
        Me.comboBox87055.Items.Add("160")
        Me.comboBox87055.Items.Add("161")
        Me.comboBox87055.Items.Add("162")
        Me.comboBox87055.Items.Add("163")
        Me.comboBox87055.Items.Add("164")
        Me.comboBox87055.Items.Add("165")
        Me.comboBox87055.Items.Add("166")
        Me.comboBox87055.Items.Add("167")
        Me.comboBox87055.Items.Add("168")
        Me.comboBox87055.Items.Add("169")
        Me.comboBox87055.Items.Add("170")
        Me.comboBox87055.Items.Add("171")
        Me.comboBox87055.Items.Add("172")
        Me.comboBox87055.Items.Add("173")
        Me.comboBox87055.Items.Add("174")
        Me.comboBox87055.Items.Add("175")
        Me.comboBox87055.Items.Add("176")
        Me.comboBox87055.Items.Add("177")
        Me.comboBox87055.Items.Add("178")
        Me.comboBox87055.Items.Add("179")
        Me.comboBox87055.Items.Add("180")
        Me.comboBox87055.Items.Add("181")
        Me.comboBox87055.Items.Add("182")
        Me.comboBox87055.Items.Add("183")
        Me.comboBox87055.Items.Add("184")
        Me.comboBox87055.Items.Add("185")
        Me.comboBox87055.Items.Add("186")
        Me.comboBox87055.Items.Add("187")
        Me.comboBox87055.Items.Add("188")
        Me.comboBox87055.Items.Add("189")
        Me.comboBox87055.Items.Add("190")
        Me.comboBox87055.Items.Add("191")
        Me.comboBox87055.Items.Add("192")
        Me.comboBox87055.Items.Add("193")
        Me.comboBox87055.Items.Add("194")
        Me.comboBox87055.Items.Add("195")
        Me.comboBox87055.Items.Add("196")
        Me.comboBox87055.Items.Add("197")
        Me.comboBox87055.Items.Add("198")
        Me.comboBox87055.Items.Add("199")
        Me.comboBox87055.Items.Add("200")
        Me.comboBox87055.Items.Add("201")
        Me.comboBox87055.Items.Add("202")
        Me.comboBox87055.Items.Add("203")
        Me.comboBox87055.Items.Add("204")
        Me.comboBox87055.Items.Add("205")
        Me.comboBox87055.Items.Add("206")
        Me.comboBox87055.Items.Add("207")
        Me.comboBox87055.Items.Add("208")
        Me.comboBox87055.Items.Add("209")
        Me.comboBox87055.Items.Add("210")
        Me.comboBox87055.Items.Add("211")
        Me.comboBox87055.Items.Add("212")
        Me.comboBox87055.Items.Add("213")
        Me.comboBox87055.Items.Add("214")
        Me.comboBox87055.Items.Add("215")
        Me.comboBox87055.Items.Add("216")
        Me.comboBox87055.Items.Add("217")
        Me.comboBox87055.Items.Add("218")
        Me.comboBox87055.Items.Add("219")
        Me.comboBox87055.Items.Add("220")
        Me.comboBox87055.Items.Add("221")
        Me.comboBox87055.Items.Add("222")
        Me.comboBox87055.Items.Add("223")
        Me.comboBox87055.Items.Add("224")
        Me.comboBox87055.Items.Add("225")
        Me.comboBox87055.Items.Add("226")
        Me.comboBox87055.Items.Add("227")
        Me.comboBox87055.Items.Add("228")
        Me.comboBox87055.Items.Add("229")
        Me.comboBox87055.Items.Add("230")
        Me.comboBox87055.Items.Add("231")
        Me.comboBox87055.Items.Add("232")
        Me.comboBox87055.Items.Add("233")
        Me.comboBox87055.Items.Add("234")
        Me.comboBox87055.Items.Add("235")
        Me.comboBox87055.Items.Add("236")
        Me.comboBox87055.Items.Add("237")
        Me.comboBox87055.Items.Add("238")
        Me.comboBox87055.Items.Add("239")
        Me.comboBox87055.Items.Add("240")
        Me.comboBox87055.Items.Add("241")
        Me.comboBox87055.Items.Add("242")
        Me.comboBox87055.Items.Add("243")
        Me.comboBox87055.Items.Add("244")
        Me.comboBox87055.Items.Add("245")
        Me.comboBox87055.Items.Add("246")
        Me.comboBox87055.Items.Add("247")
        Me.comboBox87055.Items.Add("248")
        Me.comboBox87055.Items.Add("249")
        Me.comboBox87055.Items.Add("250")
        Me.comboBox87055.Items.Add("251")
        Me.comboBox87055.Items.Add("252")
        Me.comboBox87055.Items.Add("253")
        Me.comboBox87055.Items.Add("254")
        Me.comboBox87055.Items.Add("255")
        Me.comboBox87055.Items.Add("")
        Me.comboBox87055.Location = New System.Drawing.Point(112, 32)
        Me.comboBox87055.Size = New System.Drawing.Size(72, 20)
        '
        'label12
        '
        Me.label12.Location = New System.Drawing.Point(8, 32)
        Me.label12.Size = New System.Drawing.Size(104, 20)
        Me.label12.Text = "I-87055  Address"
        '
        'label16
        '
        Me.label16.Location = New System.Drawing.Point(8, 96)
        Me.label16.Size = New System.Drawing.Size(104, 20)
        Me.label16.Text = "I-87024  Address"
        '
        'label13
        '
        Me.label13.Location = New System.Drawing.Point(8, 64)
        Me.label13.Size = New System.Drawing.Size(104, 20)
        Me.label13.Text = "I-87017  Address"
        '
        'comboBox87017
        '
        Me.comboBox87017.Items.Add("0")
        Me.comboBox87017.Items.Add("1")
        Me.comboBox87017.Items.Add("2")
        Me.comboBox87017.Items.Add("3")
        Me.comboBox87017.Items.Add("4")
        Me.comboBox87017.Items.Add("5")
        Me.comboBox87017.Items.Add("6")
        Me.comboBox87017.Items.Add("7")
        Me.comboBox87017.Items.Add("8")
        Me.comboBox87017.Items.Add("9")
        Me.comboBox87017.Items.Add("10")
        Me.comboBox87017.Items.Add("11")
        Me.comboBox87017.Items.Add("12")
        Me.comboBox87017.Items.Add("13")
        Me.comboBox87017.Items.Add("14")
        Me.comboBox87017.Items.Add("15")
        Me.comboBox87017.Items.Add("16")
        Me.comboBox87017.Items.Add("17")
        Me.comboBox87017.Items.Add("18")
        Me.comboBox87017.Items.Add("19")
        Me.comboBox87017.Items.Add("20")
        Me.comboBox87017.Items.Add("21")
        Me.comboBox87017.Items.Add("22")
        Me.comboBox87017.Items.Add("23")
        Me.comboBox87017.Items.Add("24")
        Me.comboBox87017.Items.Add("25")
        Me.comboBox87017.Items.Add("26")
        Me.comboBox87017.Items.Add("27")
        Me.comboBox87017.Items.Add("28")
        Me.comboBox87017.Items.Add("29")
        Me.comboBox87017.Items.Add("30")
        Me.comboBox87017.Items.Add("31")
        Me.comboBox87017.Items.Add("32")
        Me.comboBox87017.Items.Add("33")
        Me.comboBox87017.Items.Add("34")
        Me.comboBox87017.Items.Add("35")
        Me.comboBox87017.Items.Add("36")
        Me.comboBox87017.Items.Add("37")
        Me.comboBox87017.Items.Add("38")
        Me.comboBox87017.Items.Add("39")
        Me.comboBox87017.Items.Add("40")
        Me.comboBox87017.Items.Add("41")
        Me.comboBox87017.Items.Add("42")
        Me.comboBox87017.Items.Add("43")
        Me.comboBox87017.Items.Add("44")
        Me.comboBox87017.Items.Add("45")
        Me.comboBox87017.Items.Add("46")
        Me.comboBox87017.Items.Add("47")
        Me.comboBox87017.Items.Add("48")
        Me.comboBox87017.Items.Add("49")
        Me.comboBox87017.Items.Add("50")
        Me.comboBox87017.Items.Add("51")
        Me.comboBox87017.Items.Add("52")
        Me.comboBox87017.Items.Add("53")
        Me.comboBox87017.Items.Add("54")
        Me.comboBox87017.Items.Add("55")
        Me.comboBox87017.Items.Add("56")
        Me.comboBox87017.Items.Add("57")
        Me.comboBox87017.Items.Add("58")
        Me.comboBox87017.Items.Add("59")
        Me.comboBox87017.Items.Add("60")
        Me.comboBox87017.Items.Add("61")
        Me.comboBox87017.Items.Add("62")
        Me.comboBox87017.Items.Add("63")
        Me.comboBox87017.Items.Add("64")
        Me.comboBox87017.Items.Add("65")
        Me.comboBox87017.Items.Add("66")
        Me.comboBox87017.Items.Add("67")
        Me.comboBox87017.Items.Add("68")
        Me.comboBox87017.Items.Add("69")
        Me.comboBox87017.Items.Add("70")
        Me.comboBox87017.Items.Add("71")
        Me.comboBox87017.Items.Add("72")
        Me.comboBox87017.Items.Add("73")
        Me.comboBox87017.Items.Add("74")
        Me.comboBox87017.Items.Add("75")
        Me.comboBox87017.Items.Add("76")
        Me.comboBox87017.Items.Add("77")
        Me.comboBox87017.Items.Add("78")
        Me.comboBox87017.Items.Add("79")
        Me.comboBox87017.Items.Add("80")
        Me.comboBox87017.Items.Add("81")
        Me.comboBox87017.Items.Add("82")
        Me.comboBox87017.Items.Add("83")
        Me.comboBox87017.Items.Add("84")
        Me.comboBox87017.Items.Add("85")
        Me.comboBox87017.Items.Add("86")
        Me.comboBox87017.Items.Add("87")
        Me.comboBox87017.Items.Add("88")
        Me.comboBox87017.Items.Add("89")
        Me.comboBox87017.Items.Add("90")
        Me.comboBox87017.Items.Add("91")
        Me.comboBox87017.Items.Add("92")
        Me.comboBox87017.Items.Add("93")
        Me.comboBox87017.Items.Add("94")
        Me.comboBox87017.Items.Add("95")
        Me.comboBox87017.Items.Add("96")
        Me.comboBox87017.Items.Add("97")
        Me.comboBox87017.Items.Add("98")
        Me.comboBox87017.Items.Add("99")
        Me.comboBox87017.Items.Add("100")
        Me.comboBox87017.Items.Add("101")
        Me.comboBox87017.Items.Add("102")
        Me.comboBox87017.Items.Add("103")
        Me.comboBox87017.Items.Add("104")
        Me.comboBox87017.Items.Add("105")
        Me.comboBox87017.Items.Add("106")
        Me.comboBox87017.Items.Add("107")
        Me.comboBox87017.Items.Add("108")
        Me.comboBox87017.Items.Add("109")
        Me.comboBox87017.Items.Add("110")
        Me.comboBox87017.Items.Add("111")
        Me.comboBox87017.Items.Add("112")
        Me.comboBox87017.Items.Add("113")
        Me.comboBox87017.Items.Add("114")
        Me.comboBox87017.Items.Add("115")
        Me.comboBox87017.Items.Add("116")
        Me.comboBox87017.Items.Add("117")
        Me.comboBox87017.Items.Add("118")
        Me.comboBox87017.Items.Add("119")
        Me.comboBox87017.Items.Add("120")
        Me.comboBox87017.Items.Add("121")
        Me.comboBox87017.Items.Add("122")
        Me.comboBox87017.Items.Add("123")
        Me.comboBox87017.Items.Add("124")
        Me.comboBox87017.Items.Add("125")
        Me.comboBox87017.Items.Add("126")
        Me.comboBox87017.Items.Add("127")
        Me.comboBox87017.Items.Add("128")
        Me.comboBox87017.Items.Add("129")
        Me.comboBox87017.Items.Add("130")
        Me.comboBox87017.Items.Add("131")
        Me.comboBox87017.Items.Add("132")
        Me.comboBox87017.Items.Add("133")
        Me.comboBox87017.Items.Add("134")
        Me.comboBox87017.Items.Add("135")
        Me.comboBox87017.Items.Add("136")
        Me.comboBox87017.Items.Add("137")
        Me.comboBox87017.Items.Add("138")
        Me.comboBox87017.Items.Add("139")
        Me.comboBox87017.Items.Add("140")
        Me.comboBox87017.Items.Add("141")
        Me.comboBox87017.Items.Add("142")
        Me.comboBox87017.Items.Add("143")
        Me.comboBox87017.Items.Add("144")
        Me.comboBox87017.Items.Add("145")
        Me.comboBox87017.Items.Add("146")
        Me.comboBox87017.Items.Add("147")
        Me.comboBox87017.Items.Add("148")
        Me.comboBox87017.Items.Add("149")
        Me.comboBox87017.Items.Add("150")
        Me.comboBox87017.Items.Add("151")
        Me.comboBox87017.Items.Add("152")
        Me.comboBox87017.Items.Add("153")
        Me.comboBox87017.Items.Add("154")
        Me.comboBox87017.Items.Add("155")
        Me.comboBox87017.Items.Add("156")
        Me.comboBox87017.Items.Add("157")
        Me.comboBox87017.Items.Add("158")
        Me.comboBox87017.Items.Add("159")
        Me.comboBox87017.Items.Add("160")
        Me.comboBox87017.Items.Add("161")
        Me.comboBox87017.Items.Add("162")
        Me.comboBox87017.Items.Add("163")
        Me.comboBox87017.Items.Add("164")
        Me.comboBox87017.Items.Add("165")
        Me.comboBox87017.Items.Add("166")
        Me.comboBox87017.Items.Add("167")
        Me.comboBox87017.Items.Add("168")
        Me.comboBox87017.Items.Add("169")
        Me.comboBox87017.Items.Add("170")
        Me.comboBox87017.Items.Add("171")
        Me.comboBox87017.Items.Add("172")
        Me.comboBox87017.Items.Add("173")
        Me.comboBox87017.Items.Add("174")
        Me.comboBox87017.Items.Add("175")
        Me.comboBox87017.Items.Add("176")
        Me.comboBox87017.Items.Add("177")
        Me.comboBox87017.Items.Add("178")
        Me.comboBox87017.Items.Add("179")
        Me.comboBox87017.Items.Add("180")
        Me.comboBox87017.Items.Add("181")
        Me.comboBox87017.Items.Add("182")
        Me.comboBox87017.Items.Add("183")
        Me.comboBox87017.Items.Add("184")
        Me.comboBox87017.Items.Add("185")
        Me.comboBox87017.Items.Add("186")
        Me.comboBox87017.Items.Add("187")
        Me.comboBox87017.Items.Add("188")
        Me.comboBox87017.Items.Add("189")
        Me.comboBox87017.Items.Add("190")
        Me.comboBox87017.Items.Add("191")
        Me.comboBox87017.Items.Add("192")
        Me.comboBox87017.Items.Add("193")
        Me.comboBox87017.Items.Add("194")
        Me.comboBox87017.Items.Add("195")
        Me.comboBox87017.Items.Add("196")
        Me.comboBox87017.Items.Add("197")
        Me.comboBox87017.Items.Add("198")
        Me.comboBox87017.Items.Add("199")
        Me.comboBox87017.Items.Add("200")
        Me.comboBox87017.Items.Add("201")
        Me.comboBox87017.Items.Add("202")
        Me.comboBox87017.Items.Add("203")
        Me.comboBox87017.Items.Add("204")
        Me.comboBox87017.Items.Add("205")
        Me.comboBox87017.Items.Add("206")
        Me.comboBox87017.Items.Add("207")
        Me.comboBox87017.Items.Add("208")
        Me.comboBox87017.Items.Add("209")
        Me.comboBox87017.Items.Add("210")
        Me.comboBox87017.Items.Add("211")
        Me.comboBox87017.Items.Add("212")
        Me.comboBox87017.Items.Add("213")
        Me.comboBox87017.Items.Add("214")
        Me.comboBox87017.Items.Add("215")
        Me.comboBox87017.Items.Add("216")
        Me.comboBox87017.Items.Add("217")
        Me.comboBox87017.Items.Add("218")
        Me.comboBox87017.Items.Add("219")
        Me.comboBox87017.Items.Add("220")
        Me.comboBox87017.Items.Add("221")
        Me.comboBox87017.Items.Add("222")
        Me.comboBox87017.Items.Add("223")
        Me.comboBox87017.Items.Add("224")
        Me.comboBox87017.Items.Add("225")
        Me.comboBox87017.Items.Add("226")
        Me.comboBox87017.Items.Add("227")
        Me.comboBox87017.Items.Add("228")
        Me.comboBox87017.Items.Add("229")
        Me.comboBox87017.Items.Add("230")
        Me.comboBox87017.Items.Add("231")
        Me.comboBox87017.Items.Add("232")
        Me.comboBox87017.Items.Add("233")
        Me.comboBox87017.Items.Add("234")
        Me.comboBox87017.Items.Add("235")
        Me.comboBox87017.Items.Add("236")
        Me.comboBox87017.Items.Add("237")
        Me.comboBox87017.Items.Add("238")
        Me.comboBox87017.Items.Add("239")
        Me.comboBox87017.Items.Add("240")
        Me.comboBox87017.Items.Add("241")
        Me.comboBox87017.Items.Add("242")
        Me.comboBox87017.Items.Add("243")
        Me.comboBox87017.Items.Add("244")
        Me.comboBox87017.Items.Add("245")
        Me.comboBox87017.Items.Add("246")
        Me.comboBox87017.Items.Add("247")
        Me.comboBox87017.Items.Add("248")
        Me.comboBox87017.Items.Add("249")
        Me.comboBox87017.Items.Add("250")
        Me.comboBox87017.Items.Add("251")
        Me.comboBox87017.Items.Add("252")
        Me.comboBox87017.Items.Add("253")
        Me.comboBox87017.Items.Add("254")
        Me.comboBox87017.Items.Add("255")
        Me.comboBox87017.Items.Add("")
        Me.comboBox87017.Location = New System.Drawing.Point(112, 64)
        Me.comboBox87017.Size = New System.Drawing.Size(72, 20)
        '
        'comboBox87024
        '
        Me.comboBox87024.Items.Add("0")
        Me.comboBox87024.Items.Add("1")
        Me.comboBox87024.Items.Add("2")
        Me.comboBox87024.Items.Add("3")
        Me.comboBox87024.Items.Add("4")
        Me.comboBox87024.Items.Add("5")
        Me.comboBox87024.Items.Add("6")
        Me.comboBox87024.Items.Add("7")
        Me.comboBox87024.Items.Add("8")
        Me.comboBox87024.Items.Add("9")
        Me.comboBox87024.Items.Add("10")
        Me.comboBox87024.Items.Add("11")
        Me.comboBox87024.Items.Add("12")
        Me.comboBox87024.Items.Add("13")
        Me.comboBox87024.Items.Add("14")
        Me.comboBox87024.Items.Add("15")
        Me.comboBox87024.Items.Add("16")
        Me.comboBox87024.Items.Add("17")
        Me.comboBox87024.Items.Add("18")
        Me.comboBox87024.Items.Add("19")
        Me.comboBox87024.Items.Add("20")
        Me.comboBox87024.Items.Add("21")
        Me.comboBox87024.Items.Add("22")
        Me.comboBox87024.Items.Add("23")
        Me.comboBox87024.Items.Add("24")
        Me.comboBox87024.Items.Add("25")
        Me.comboBox87024.Items.Add("26")
        Me.comboBox87024.Items.Add("27")
        Me.comboBox87024.Items.Add("28")
        Me.comboBox87024.Items.Add("29")
        Me.comboBox87024.Items.Add("30")
        Me.comboBox87024.Items.Add("31")
        Me.comboBox87024.Items.Add("32")
        Me.comboBox87024.Items.Add("33")
        Me.comboBox87024.Items.Add("34")
        Me.comboBox87024.Items.Add("35")
        Me.comboBox87024.Items.Add("36")
        Me.comboBox87024.Items.Add("37")
        Me.comboBox87024.Items.Add("38")
        Me.comboBox87024.Items.Add("39")
        Me.comboBox87024.Items.Add("40")
        Me.comboBox87024.Items.Add("41")
        Me.comboBox87024.Items.Add("42")
        Me.comboBox87024.Items.Add("43")
        Me.comboBox87024.Items.Add("44")
        Me.comboBox87024.Items.Add("45")
        Me.comboBox87024.Items.Add("46")
        Me.comboBox87024.Items.Add("47")
        Me.comboBox87024.Items.Add("48")
        Me.comboBox87024.Items.Add("49")
        Me.comboBox87024.Items.Add("50")
        Me.comboBox87024.Items.Add("51")
        Me.comboBox87024.Items.Add("52")
        Me.comboBox87024.Items.Add("53")
        Me.comboBox87024.Items.Add("54")
        Me.comboBox87024.Items.Add("55")
        Me.comboBox87024.Items.Add("56")
        Me.comboBox87024.Items.Add("57")
        Me.comboBox87024.Items.Add("58")
        Me.comboBox87024.Items.Add("59")
        Me.comboBox87024.Items.Add("60")
        Me.comboBox87024.Items.Add("61")
        Me.comboBox87024.Items.Add("62")
        Me.comboBox87024.Items.Add("63")
        Me.comboBox87024.Items.Add("64")
        Me.comboBox87024.Items.Add("65")
        Me.comboBox87024.Items.Add("66")
        Me.comboBox87024.Items.Add("67")
        Me.comboBox87024.Items.Add("68")
        Me.comboBox87024.Items.Add("69")
        Me.comboBox87024.Items.Add("70")
        Me.comboBox87024.Items.Add("71")
        Me.comboBox87024.Items.Add("72")
        Me.comboBox87024.Items.Add("73")
        Me.comboBox87024.Items.Add("74")
        Me.comboBox87024.Items.Add("75")
        Me.comboBox87024.Items.Add("76")
        Me.comboBox87024.Items.Add("77")
        Me.comboBox87024.Items.Add("78")
        Me.comboBox87024.Items.Add("79")
        Me.comboBox87024.Items.Add("80")
        Me.comboBox87024.Items.Add("81")
        Me.comboBox87024.Items.Add("82")
        Me.comboBox87024.Items.Add("83")
        Me.comboBox87024.Items.Add("84")
        Me.comboBox87024.Items.Add("85")
        Me.comboBox87024.Items.Add("86")
        Me.comboBox87024.Items.Add("87")
        Me.comboBox87024.Items.Add("88")
        Me.comboBox87024.Items.Add("89")
        Me.comboBox87024.Items.Add("90")
        Me.comboBox87024.Items.Add("91")
        Me.comboBox87024.Items.Add("92")
        Me.comboBox87024.Items.Add("93")
        Me.comboBox87024.Items.Add("94")
        Me.comboBox87024.Items.Add("95")
        Me.comboBox87024.Items.Add("96")
        Me.comboBox87024.Items.Add("97")
        Me.comboBox87024.Items.Add("98")
        Me.comboBox87024.Items.Add("99")
        Me.comboBox87024.Items.Add("100")
        Me.comboBox87024.Items.Add("101")
        Me.comboBox87024.Items.Add("102")
        Me.comboBox87024.Items.Add("103")
        Me.comboBox87024.Items.Add("104")
        Me.comboBox87024.Items.Add("105")
        Me.comboBox87024.Items.Add("106")
        Me.comboBox87024.Items.Add("107")
        Me.comboBox87024.Items.Add("108")
        Me.comboBox87024.Items.Add("109")
        Me.comboBox87024.Items.Add("110")
        Me.comboBox87024.Items.Add("111")
        Me.comboBox87024.Items.Add("112")
        Me.comboBox87024.Items.Add("113")
        Me.comboBox87024.Items.Add("114")
        Me.comboBox87024.Items.Add("115")
        Me.comboBox87024.Items.Add("116")
        Me.comboBox87024.Items.Add("117")
        Me.comboBox87024.Items.Add("118")
        Me.comboBox87024.Items.Add("119")
        Me.comboBox87024.Items.Add("120")
        Me.comboBox87024.Items.Add("121")
        Me.comboBox87024.Items.Add("122")
        Me.comboBox87024.Items.Add("123")
        Me.comboBox87024.Items.Add("124")
        Me.comboBox87024.Items.Add("125")
        Me.comboBox87024.Items.Add("126")
        Me.comboBox87024.Items.Add("127")
        Me.comboBox87024.Items.Add("128")
        Me.comboBox87024.Items.Add("129")
        Me.comboBox87024.Items.Add("130")
        Me.comboBox87024.Items.Add("131")
        Me.comboBox87024.Items.Add("132")
        Me.comboBox87024.Items.Add("133")
        Me.comboBox87024.Items.Add("134")
        Me.comboBox87024.Items.Add("135")
        Me.comboBox87024.Items.Add("136")
        Me.comboBox87024.Items.Add("137")
        Me.comboBox87024.Items.Add("138")
        Me.comboBox87024.Items.Add("139")
        Me.comboBox87024.Items.Add("140")
        Me.comboBox87024.Items.Add("141")
        Me.comboBox87024.Items.Add("142")
        Me.comboBox87024.Items.Add("143")
        Me.comboBox87024.Items.Add("144")
        Me.comboBox87024.Items.Add("145")
        Me.comboBox87024.Items.Add("146")
        Me.comboBox87024.Items.Add("147")
        Me.comboBox87024.Items.Add("148")
        Me.comboBox87024.Items.Add("149")
        Me.comboBox87024.Items.Add("150")
        Me.comboBox87024.Items.Add("151")
        Me.comboBox87024.Items.Add("152")
        Me.comboBox87024.Items.Add("153")
        Me.comboBox87024.Items.Add("154")
        Me.comboBox87024.Items.Add("155")
        Me.comboBox87024.Items.Add("156")
        Me.comboBox87024.Items.Add("157")
        Me.comboBox87024.Items.Add("158")
        Me.comboBox87024.Items.Add("159")
        Me.comboBox87024.Items.Add("160")
        Me.comboBox87024.Items.Add("161")
        Me.comboBox87024.Items.Add("162")
        Me.comboBox87024.Items.Add("163")
        Me.comboBox87024.Items.Add("164")
        Me.comboBox87024.Items.Add("165")
        Me.comboBox87024.Items.Add("166")
        Me.comboBox87024.Items.Add("167")
        Me.comboBox87024.Items.Add("168")
        Me.comboBox87024.Items.Add("169")
        Me.comboBox87024.Items.Add("170")
        Me.comboBox87024.Items.Add("171")
        Me.comboBox87024.Items.Add("172")
        Me.comboBox87024.Items.Add("173")
        Me.comboBox87024.Items.Add("174")
        Me.comboBox87024.Items.Add("175")
        Me.comboBox87024.Items.Add("176")
        Me.comboBox87024.Items.Add("177")
        Me.comboBox87024.Items.Add("178")
        Me.comboBox87024.Items.Add("179")
        Me.comboBox87024.Items.Add("180")
        Me.comboBox87024.Items.Add("181")
        Me.comboBox87024.Items.Add("182")
        Me.comboBox87024.Items.Add("183")
        Me.comboBox87024.Items.Add("184")
        Me.comboBox87024.Items.Add("185")
        Me.comboBox87024.Items.Add("186")
        Me.comboBox87024.Items.Add("187")
        Me.comboBox87024.Items.Add("188")
        Me.comboBox87024.Items.Add("189")
        Me.comboBox87024.Items.Add("190")
        Me.comboBox87024.Items.Add("191")
        Me.comboBox87024.Items.Add("192")
        Me.comboBox87024.Items.Add("193")
        Me.comboBox87024.Items.Add("194")
        Me.comboBox87024.Items.Add("195")
        Me.comboBox87024.Items.Add("196")
        Me.comboBox87024.Items.Add("197")
        Me.comboBox87024.Items.Add("198")
        Me.comboBox87024.Items.Add("199")
        Me.comboBox87024.Items.Add("200")
        Me.comboBox87024.Items.Add("201")
        Me.comboBox87024.Items.Add("202")
        Me.comboBox87024.Items.Add("203")
        Me.comboBox87024.Items.Add("204")
        Me.comboBox87024.Items.Add("205")
        Me.comboBox87024.Items.Add("206")
        Me.comboBox87024.Items.Add("207")
        Me.comboBox87024.Items.Add("208")
        Me.comboBox87024.Items.Add("209")
        Me.comboBox87024.Items.Add("210")
        Me.comboBox87024.Items.Add("211")
        Me.comboBox87024.Items.Add("212")
        Me.comboBox87024.Items.Add("213")
        Me.comboBox87024.Items.Add("214")
        Me.comboBox87024.Items.Add("215")
        Me.comboBox87024.Items.Add("216")
        Me.comboBox87024.Items.Add("217")
        Me.comboBox87024.Items.Add("218")
        Me.comboBox87024.Items.Add("219")
        Me.comboBox87024.Items.Add("220")
        Me.comboBox87024.Items.Add("221")
        Me.comboBox87024.Items.Add("222")
        Me.comboBox87024.Items.Add("223")
        Me.comboBox87024.Items.Add("224")
        Me.comboBox87024.Items.Add("225")
        Me.comboBox87024.Items.Add("226")
        Me.comboBox87024.Items.Add("227")
        Me.comboBox87024.Items.Add("228")
        Me.comboBox87024.Items.Add("229")
        Me.comboBox87024.Items.Add("230")
        Me.comboBox87024.Items.Add("231")
        Me.comboBox87024.Items.Add("232")
        Me.comboBox87024.Items.Add("233")
        Me.comboBox87024.Items.Add("234")
        Me.comboBox87024.Items.Add("235")
        Me.comboBox87024.Items.Add("236")
        Me.comboBox87024.Items.Add("237")
        Me.comboBox87024.Items.Add("238")
        Me.comboBox87024.Items.Add("239")
        Me.comboBox87024.Items.Add("240")
        Me.comboBox87024.Items.Add("241")
        Me.comboBox87024.Items.Add("242")
        Me.comboBox87024.Items.Add("243")
        Me.comboBox87024.Items.Add("244")
        Me.comboBox87024.Items.Add("245")
        Me.comboBox87024.Items.Add("246")
        Me.comboBox87024.Items.Add("247")
        Me.comboBox87024.Items.Add("248")
        Me.comboBox87024.Items.Add("249")
        Me.comboBox87024.Items.Add("250")
        Me.comboBox87024.Items.Add("251")
        Me.comboBox87024.Items.Add("252")
        Me.comboBox87024.Items.Add("253")
        Me.comboBox87024.Items.Add("254")
        Me.comboBox87024.Items.Add("255")
        Me.comboBox87024.Items.Add("")
        Me.comboBox87024.Location = New System.Drawing.Point(112, 96)
        Me.comboBox87024.Size = New System.Drawing.Size(72, 20)
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.DodgerBlue
        Me.panel1.Controls.Add(Me.buttonOpenCOM)
        Me.panel1.Controls.Add(Me.textBoxTimeOut)
        Me.panel1.Controls.Add(Me.label7)
        Me.panel1.Controls.Add(Me.checkBoxCheckSum)
        Me.panel1.Controls.Add(Me.comboBoxStop)
        Me.panel1.Controls.Add(Me.label6)
        Me.panel1.Controls.Add(Me.comboBoxParity)
        Me.panel1.Controls.Add(Me.label5)
        Me.panel1.Controls.Add(Me.comboBoxData)
        Me.panel1.Controls.Add(Me.label4)
        Me.panel1.Controls.Add(Me.comboBoxBaudRate)
        Me.panel1.Controls.Add(Me.label3)
        Me.panel1.Controls.Add(Me.label2)
        Me.panel1.Controls.Add(Me.comboBoxComPort)
        Me.panel1.Controls.Add(Me.label1)
        Me.panel1.Controls.Add(Me.buttonCloseCom)
        Me.panel1.Location = New System.Drawing.Point(-4, 1)
        Me.panel1.Size = New System.Drawing.Size(640, 120)
        '
        'buttonOpenCOM
        '
        Me.buttonOpenCOM.Location = New System.Drawing.Point(504, 32)
        Me.buttonOpenCOM.Text = "Open Com"
        '
        'textBoxTimeOut
        '
        Me.textBoxTimeOut.Location = New System.Drawing.Point(240, 80)
        Me.textBoxTimeOut.Size = New System.Drawing.Size(72, 22)
        Me.textBoxTimeOut.Text = "100"
        '
        'label7
        '
        Me.label7.Location = New System.Drawing.Point(176, 88)
        Me.label7.Size = New System.Drawing.Size(56, 20)
        Me.label7.Text = "TimeOut"
        '
        'checkBoxCheckSum
        '
        Me.checkBoxCheckSum.Location = New System.Drawing.Point(360, 32)
        Me.checkBoxCheckSum.Size = New System.Drawing.Size(96, 16)
        Me.checkBoxCheckSum.Text = "Check Sum"
        '
        'comboBoxStop
        '
        Me.comboBoxStop.Items.Add("1")
        Me.comboBoxStop.Items.Add("1.5")
        Me.comboBoxStop.Items.Add("2")
        Me.comboBoxStop.Location = New System.Drawing.Point(240, 56)
        Me.comboBoxStop.Size = New System.Drawing.Size(72, 20)
        '
        'label6
        '
        Me.label6.Location = New System.Drawing.Point(192, 64)
        Me.label6.Size = New System.Drawing.Size(48, 20)
        Me.label6.Text = "Stop"
        '
        'comboBoxParity
        '
        Me.comboBoxParity.Items.Add("None")
        Me.comboBoxParity.Items.Add("Odd")
        Me.comboBoxParity.Items.Add("Even")
        Me.comboBoxParity.Location = New System.Drawing.Point(240, 32)
        Me.comboBoxParity.Size = New System.Drawing.Size(72, 20)
        '
        'label5
        '
        Me.label5.Location = New System.Drawing.Point(192, 40)
        Me.label5.Size = New System.Drawing.Size(40, 20)
        Me.label5.Text = "Parity"
        '
        'comboBoxData
        '
        Me.comboBoxData.Items.Add("5")
        Me.comboBoxData.Items.Add("6")
        Me.comboBoxData.Items.Add("7")
        Me.comboBoxData.Items.Add("8")
        Me.comboBoxData.Location = New System.Drawing.Point(80, 80)
        Me.comboBoxData.Size = New System.Drawing.Size(72, 20)
        '
        'label4
        '
        Me.label4.Location = New System.Drawing.Point(24, 88)
        Me.label4.Size = New System.Drawing.Size(48, 20)
        Me.label4.Text = "Data"
        '
        'comboBoxBaudRate
        '
        Me.comboBoxBaudRate.Items.Add("1200")
        Me.comboBoxBaudRate.Items.Add("2400")
        Me.comboBoxBaudRate.Items.Add("4800")
        Me.comboBoxBaudRate.Items.Add("9600")
        Me.comboBoxBaudRate.Items.Add("19200")
        Me.comboBoxBaudRate.Items.Add("38400")
        Me.comboBoxBaudRate.Items.Add("57600")
        Me.comboBoxBaudRate.Items.Add("115200")
        Me.comboBoxBaudRate.Location = New System.Drawing.Point(80, 56)
        Me.comboBoxBaudRate.Size = New System.Drawing.Size(100, 20)
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(16, 64)
        Me.label3.Size = New System.Drawing.Size(56, 20)
        Me.label3.Text = "Baud Rate"
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(16, 40)
        Me.label2.Size = New System.Drawing.Size(56, 20)
        Me.label2.Text = "COM Port"
        '
        'comboBoxComPort
        '
        Me.comboBoxComPort.Items.Add("2")
        Me.comboBoxComPort.Items.Add("3")
        Me.comboBoxComPort.Location = New System.Drawing.Point(80, 32)
        Me.comboBoxComPort.Size = New System.Drawing.Size(72, 20)
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.label1.Location = New System.Drawing.Point(16, 8)
        Me.label1.Size = New System.Drawing.Size(160, 20)
        Me.label1.Text = "Com Port Configuration"
        '
        'buttonCloseCom
        '
        Me.buttonCloseCom.Location = New System.Drawing.Point(504, 72)
        Me.buttonCloseCom.Text = "Close Com"
        '
        'panel4
        '
        Me.panel4.BackColor = System.Drawing.Color.DarkTurquoise
        Me.panel4.Controls.Add(Me.buttonAO)
        Me.panel4.Controls.Add(Me.label24)
        Me.panel4.Controls.Add(Me.textBoxAO0)
        Me.panel4.Controls.Add(Me.label20)
        Me.panel4.Controls.Add(Me.textBoxAO1)
        Me.panel4.Controls.Add(Me.label21)
        Me.panel4.Controls.Add(Me.textBoxAO2)
        Me.panel4.Controls.Add(Me.label22)
        Me.panel4.Controls.Add(Me.textBoxAO3)
        Me.panel4.Controls.Add(Me.label23)
        Me.panel4.Location = New System.Drawing.Point(-1, 249)
        Me.panel4.Size = New System.Drawing.Size(256, 168)
        '
        'buttonAO
        '
        Me.buttonAO.Location = New System.Drawing.Point(128, 8)
        Me.buttonAO.Size = New System.Drawing.Size(112, 24)
        Me.buttonAO.Text = "Analog Output"
        '
        'label24
        '
        Me.label24.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.label24.Location = New System.Drawing.Point(8, 8)
        Me.label24.Text = "Analog Output"
        '
        'textBoxAO0
        '
        Me.textBoxAO0.Location = New System.Drawing.Point(104, 40)
        Me.textBoxAO0.Text = "0"
        '
        'label20
        '
        Me.label20.Location = New System.Drawing.Point(24, 40)
        Me.label20.Size = New System.Drawing.Size(72, 20)
        Me.label20.Text = "Channel 0"
        '
        'textBoxAO1
        '
        Me.textBoxAO1.Location = New System.Drawing.Point(104, 72)
        Me.textBoxAO1.Text = "0"
        '
        'label21
        '
        Me.label21.Location = New System.Drawing.Point(24, 72)
        Me.label21.Size = New System.Drawing.Size(72, 20)
        Me.label21.Text = "Channel 1"
        '
        'textBoxAO2
        '
        Me.textBoxAO2.Location = New System.Drawing.Point(104, 104)
        Me.textBoxAO2.Text = "0"
        '
        'label22
        '
        Me.label22.Location = New System.Drawing.Point(24, 104)
        Me.label22.Size = New System.Drawing.Size(72, 20)
        Me.label22.Text = "Channel 2"
        '
        'textBoxAO3
        '
        Me.textBoxAO3.Location = New System.Drawing.Point(104, 136)
        Me.textBoxAO3.Text = "0"
        '
        'label23
        '
        Me.label23.Location = New System.Drawing.Point(24, 136)
        Me.label23.Size = New System.Drawing.Size(72, 20)
        Me.label23.Text = "Channel 3"
        '
        'Form1
        '
        Me.Controls.Add(Me.buttonAutoScan)
        Me.Controls.Add(Me.panel5)
        Me.Controls.Add(Me.panel3)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.buttonExit)
        Me.Text = "Demo remote I-87K series modules for Wincon-8000"

    End Sub
End Class
