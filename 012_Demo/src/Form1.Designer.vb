Partial Class Form1
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents textBoxDO As System.Windows.Forms.TextBox
    Friend WithEvents timer1 As System.Windows.Forms.Timer
    Friend WithEvents buttonExit As System.Windows.Forms.Button
    Friend WithEvents buttonAutoScan As System.Windows.Forms.Button
    Friend WithEvents buttonDI As System.Windows.Forms.Button
    Friend WithEvents label17 As System.Windows.Forms.Label
    Friend WithEvents DI0 As System.Windows.Forms.Panel
    Friend WithEvents checkBoxDO0 As System.Windows.Forms.CheckBox
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents buttonOpenCOM As System.Windows.Forms.Button
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents textBoxSlot1 As System.Windows.Forms.TextBox
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents comboBoxNetID As System.Windows.Forms.ComboBox
    Friend WithEvents label8 As System.Windows.Forms.Label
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
    Friend WithEvents label23 As System.Windows.Forms.Label
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents textBoxSlot2 As System.Windows.Forms.TextBox
    Friend WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents textBoxSlot3 As System.Windows.Forms.TextBox
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents textBoxSlot4 As System.Windows.Forms.TextBox
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents label16 As System.Windows.Forms.Label
    Friend WithEvents buttonCloseCom As System.Windows.Forms.Button
    Friend WithEvents checkBoxDO1 As System.Windows.Forms.CheckBox
    Friend WithEvents label22 As System.Windows.Forms.Label
    Friend WithEvents checkBoxDO2 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO3 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO4 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO5 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO6 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO7 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO13 As System.Windows.Forms.CheckBox
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    Friend WithEvents checkBoxDO14 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO12 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO9 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO15 As System.Windows.Forms.CheckBox
    Friend WithEvents DI5 As System.Windows.Forms.Panel
    Friend WithEvents checkBoxDO8 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO10 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO11 As System.Windows.Forms.CheckBox
    Friend WithEvents DI1 As System.Windows.Forms.Panel
    Friend WithEvents label18 As System.Windows.Forms.Label
    Friend WithEvents label19 As System.Windows.Forms.Label
    Friend WithEvents DI2 As System.Windows.Forms.Panel
    Friend WithEvents DI3 As System.Windows.Forms.Panel
    Friend WithEvents label20 As System.Windows.Forms.Label
    Friend WithEvents DI4 As System.Windows.Forms.Panel
    Friend WithEvents label21 As System.Windows.Forms.Label
    Friend WithEvents DI14 As System.Windows.Forms.Panel
    Friend WithEvents label24 As System.Windows.Forms.Label
    Friend WithEvents label25 As System.Windows.Forms.Label
    Friend WithEvents DI13 As System.Windows.Forms.Panel
    Friend WithEvents DI10 As System.Windows.Forms.Panel
    Friend WithEvents label26 As System.Windows.Forms.Label
    Friend WithEvents DI6 As System.Windows.Forms.Panel
    Friend WithEvents label27 As System.Windows.Forms.Label
    Friend WithEvents DI7 As System.Windows.Forms.Panel
    Friend WithEvents DI9 As System.Windows.Forms.Panel
    Friend WithEvents DI11 As System.Windows.Forms.Panel
    Friend WithEvents label28 As System.Windows.Forms.Label
    Friend WithEvents DI8 As System.Windows.Forms.Panel
    Friend WithEvents DI15 As System.Windows.Forms.Panel
    Friend WithEvents DI12 As System.Windows.Forms.Panel
    Friend WithEvents label29 As System.Windows.Forms.Label
    Friend WithEvents label30 As System.Windows.Forms.Label
    Friend WithEvents label31 As System.Windows.Forms.Label
    Friend WithEvents label32 As System.Windows.Forms.Label
    Friend WithEvents panel18 As System.Windows.Forms.Panel
    Friend WithEvents buttonAO As System.Windows.Forms.Button
    Friend WithEvents label37 As System.Windows.Forms.Label
    Friend WithEvents label33 As System.Windows.Forms.Label
    Friend WithEvents textBoxAO0 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxAO1 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxAO2 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxAO3 As System.Windows.Forms.TextBox
    Friend WithEvents label34 As System.Windows.Forms.Label
    Friend WithEvents label35 As System.Windows.Forms.Label
    Friend WithEvents label36 As System.Windows.Forms.Label
    Friend WithEvents panel19 As System.Windows.Forms.Panel
    Friend WithEvents buttonAI As System.Windows.Forms.Button
    Friend WithEvents label38 As System.Windows.Forms.Label
    Friend WithEvents label39 As System.Windows.Forms.Label
    Friend WithEvents textBoxAI0 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxAI1 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxAI2 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxAI3 As System.Windows.Forms.TextBox
    Friend WithEvents label40 As System.Windows.Forms.Label
    Friend WithEvents label41 As System.Windows.Forms.Label
    Friend WithEvents label42 As System.Windows.Forms.Label
    Friend WithEvents buttonDO As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.textBoxDO = New System.Windows.Forms.TextBox
        Me.timer1 = New System.Windows.Forms.Timer
        Me.buttonExit = New System.Windows.Forms.Button
        Me.buttonAutoScan = New System.Windows.Forms.Button
        Me.buttonDI = New System.Windows.Forms.Button
        Me.label17 = New System.Windows.Forms.Label
        Me.DI0 = New System.Windows.Forms.Panel
        Me.checkBoxDO0 = New System.Windows.Forms.CheckBox
        Me.panel1 = New System.Windows.Forms.Panel
        Me.buttonOpenCOM = New System.Windows.Forms.Button
        Me.label10 = New System.Windows.Forms.Label
        Me.textBoxSlot1 = New System.Windows.Forms.TextBox
        Me.label9 = New System.Windows.Forms.Label
        Me.comboBoxNetID = New System.Windows.Forms.ComboBox
        Me.label8 = New System.Windows.Forms.Label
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
        Me.label11 = New System.Windows.Forms.Label
        Me.label12 = New System.Windows.Forms.Label
        Me.textBoxSlot2 = New System.Windows.Forms.TextBox
        Me.label13 = New System.Windows.Forms.Label
        Me.textBoxSlot3 = New System.Windows.Forms.TextBox
        Me.label14 = New System.Windows.Forms.Label
        Me.textBoxSlot4 = New System.Windows.Forms.TextBox
        Me.label15 = New System.Windows.Forms.Label
        Me.label16 = New System.Windows.Forms.Label
        Me.buttonCloseCom = New System.Windows.Forms.Button
        Me.checkBoxDO1 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO2 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO3 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO4 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO5 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO6 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO7 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO13 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO14 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO12 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO9 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO15 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO8 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO10 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO11 = New System.Windows.Forms.CheckBox
        Me.DI1 = New System.Windows.Forms.Panel
        Me.label18 = New System.Windows.Forms.Label
        Me.label19 = New System.Windows.Forms.Label
        Me.DI2 = New System.Windows.Forms.Panel
        Me.DI3 = New System.Windows.Forms.Panel
        Me.label20 = New System.Windows.Forms.Label
        Me.DI4 = New System.Windows.Forms.Panel
        Me.label21 = New System.Windows.Forms.Label
        Me.DI5 = New System.Windows.Forms.Panel
        Me.label22 = New System.Windows.Forms.Label
        Me.label23 = New System.Windows.Forms.Label
        Me.DI6 = New System.Windows.Forms.Panel
        Me.DI7 = New System.Windows.Forms.Panel
        Me.label24 = New System.Windows.Forms.Label
        Me.DI9 = New System.Windows.Forms.Panel
        Me.DI11 = New System.Windows.Forms.Panel
        Me.label25 = New System.Windows.Forms.Label
        Me.DI8 = New System.Windows.Forms.Panel
        Me.label26 = New System.Windows.Forms.Label
        Me.DI14 = New System.Windows.Forms.Panel
        Me.label27 = New System.Windows.Forms.Label
        Me.label28 = New System.Windows.Forms.Label
        Me.DI13 = New System.Windows.Forms.Panel
        Me.DI10 = New System.Windows.Forms.Panel
        Me.label29 = New System.Windows.Forms.Label
        Me.DI15 = New System.Windows.Forms.Panel
        Me.label30 = New System.Windows.Forms.Label
        Me.label31 = New System.Windows.Forms.Label
        Me.label32 = New System.Windows.Forms.Label
        Me.DI12 = New System.Windows.Forms.Panel
        Me.panel18 = New System.Windows.Forms.Panel
        Me.buttonAO = New System.Windows.Forms.Button
        Me.label37 = New System.Windows.Forms.Label
        Me.label33 = New System.Windows.Forms.Label
        Me.textBoxAO0 = New System.Windows.Forms.TextBox
        Me.textBoxAO1 = New System.Windows.Forms.TextBox
        Me.textBoxAO2 = New System.Windows.Forms.TextBox
        Me.textBoxAO3 = New System.Windows.Forms.TextBox
        Me.label34 = New System.Windows.Forms.Label
        Me.label35 = New System.Windows.Forms.Label
        Me.label36 = New System.Windows.Forms.Label
        Me.panel19 = New System.Windows.Forms.Panel
        Me.buttonAI = New System.Windows.Forms.Button
        Me.label38 = New System.Windows.Forms.Label
        Me.label39 = New System.Windows.Forms.Label
        Me.textBoxAI0 = New System.Windows.Forms.TextBox
        Me.textBoxAI1 = New System.Windows.Forms.TextBox
        Me.textBoxAI2 = New System.Windows.Forms.TextBox
        Me.textBoxAI3 = New System.Windows.Forms.TextBox
        Me.label40 = New System.Windows.Forms.Label
        Me.label41 = New System.Windows.Forms.Label
        Me.label42 = New System.Windows.Forms.Label
        Me.buttonDO = New System.Windows.Forms.Button
        Me.panel2 = New System.Windows.Forms.Panel

        Me.textBoxDO.Location = New System.Drawing.Point(533, 169)
        Me.textBoxDO.Size = New System.Drawing.Size(88, 22)
        Me.textBoxDO.Text = "0"

        Me.buttonExit.Location = New System.Drawing.Point(517, 369)
        Me.buttonExit.Size = New System.Drawing.Size(88, 24)
        Me.buttonExit.Text = "Exit"

        Me.buttonAutoScan.Location = New System.Drawing.Point(493, 257)
        Me.buttonAutoScan.Size = New System.Drawing.Size(136, 56)
        Me.buttonAutoScan.Text = "AutoScan DI/AI Enable"

        Me.buttonDI.Location = New System.Drawing.Point(533, 209)
        Me.buttonDI.Size = New System.Drawing.Size(88, 24)
        Me.buttonDI.Text = "Digital Input"

        Me.label17.Location = New System.Drawing.Point(37, 185)
        Me.label17.Size = New System.Drawing.Size(24, 20)
        Me.label17.Text = "DI0"

        Me.DI0.BackColor = System.Drawing.Color.Black
        Me.DI0.Location = New System.Drawing.Point(13, 185)
        Me.DI0.Size = New System.Drawing.Size(16, 16)

        Me.checkBoxDO0.Location = New System.Drawing.Point(13, 129)
        Me.checkBoxDO0.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO0.Text = "DO0"

        Me.panel1.BackColor = System.Drawing.Color.DodgerBlue
        Me.panel1.Controls.Add(Me.buttonOpenCOM)
        Me.panel1.Controls.Add(Me.label10)
        Me.panel1.Controls.Add(Me.textBoxSlot1)
        Me.panel1.Controls.Add(Me.label9)
        Me.panel1.Controls.Add(Me.comboBoxNetID)
        Me.panel1.Controls.Add(Me.label8)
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
        Me.panel1.Controls.Add(Me.label11)
        Me.panel1.Controls.Add(Me.label12)
        Me.panel1.Controls.Add(Me.textBoxSlot2)
        Me.panel1.Controls.Add(Me.label13)
        Me.panel1.Controls.Add(Me.textBoxSlot3)
        Me.panel1.Controls.Add(Me.label14)
        Me.panel1.Controls.Add(Me.textBoxSlot4)
        Me.panel1.Controls.Add(Me.label15)
        Me.panel1.Controls.Add(Me.label16)
        Me.panel1.Controls.Add(Me.buttonCloseCom)
        Me.panel1.Location = New System.Drawing.Point(-3, 1)
        Me.panel1.Size = New System.Drawing.Size(640, 120)

        Me.buttonOpenCOM.Location = New System.Drawing.Point(240, 8)
        Me.buttonOpenCOM.Text = "Open Com"

        Me.label10.Location = New System.Drawing.Point(592, 24)
        Me.label10.Size = New System.Drawing.Size(32, 20)
        Me.label10.Text = "Slot"

        Me.textBoxSlot1.Location = New System.Drawing.Point(536, 16)
        Me.textBoxSlot1.Size = New System.Drawing.Size(48, 22)
        Me.textBoxSlot1.Text = "0"

        Me.label9.Location = New System.Drawing.Point(480, 24)
        Me.label9.Size = New System.Drawing.Size(56, 20)
        Me.label9.Text = "I-8053"

        Me.comboBoxNetID.Items.Add("0")
        Me.comboBoxNetID.Items.Add("1")
        Me.comboBoxNetID.Items.Add("2")
        Me.comboBoxNetID.Items.Add("3")
        Me.comboBoxNetID.Items.Add("4")
        Me.comboBoxNetID.Items.Add("5")
        Me.comboBoxNetID.Items.Add("6")
        Me.comboBoxNetID.Items.Add("7")
        Me.comboBoxNetID.Items.Add("8")
        Me.comboBoxNetID.Items.Add("9")
        Me.comboBoxNetID.Items.Add("10")
        Me.comboBoxNetID.Items.Add("11")
        Me.comboBoxNetID.Items.Add("12")
        Me.comboBoxNetID.Items.Add("13")
        Me.comboBoxNetID.Items.Add("14")
        Me.comboBoxNetID.Items.Add("15")
        Me.comboBoxNetID.Items.Add("16")
        Me.comboBoxNetID.Items.Add("17")
        Me.comboBoxNetID.Items.Add("18")
        Me.comboBoxNetID.Items.Add("19")
        Me.comboBoxNetID.Items.Add("20")
        Me.comboBoxNetID.Items.Add("21")
        Me.comboBoxNetID.Items.Add("22")
        Me.comboBoxNetID.Items.Add("23")
        Me.comboBoxNetID.Items.Add("24")
        Me.comboBoxNetID.Items.Add("25")
        Me.comboBoxNetID.Items.Add("26")
        Me.comboBoxNetID.Items.Add("27")
        Me.comboBoxNetID.Items.Add("28")
        Me.comboBoxNetID.Items.Add("29")
        Me.comboBoxNetID.Items.Add("30")
        Me.comboBoxNetID.Items.Add("31")
        Me.comboBoxNetID.Items.Add("32")
        Me.comboBoxNetID.Items.Add("33")
        Me.comboBoxNetID.Items.Add("34")
        Me.comboBoxNetID.Items.Add("35")
        Me.comboBoxNetID.Items.Add("36")
        Me.comboBoxNetID.Items.Add("37")
        Me.comboBoxNetID.Items.Add("38")
        Me.comboBoxNetID.Items.Add("39")
        Me.comboBoxNetID.Items.Add("40")
        Me.comboBoxNetID.Items.Add("41")
        Me.comboBoxNetID.Items.Add("42")
        Me.comboBoxNetID.Items.Add("43")
        Me.comboBoxNetID.Items.Add("44")
        Me.comboBoxNetID.Items.Add("45")
        Me.comboBoxNetID.Items.Add("46")
        Me.comboBoxNetID.Items.Add("47")
        Me.comboBoxNetID.Items.Add("48")
        Me.comboBoxNetID.Items.Add("49")
        Me.comboBoxNetID.Items.Add("50")
        Me.comboBoxNetID.Items.Add("51")
        Me.comboBoxNetID.Items.Add("52")
        Me.comboBoxNetID.Items.Add("53")
        Me.comboBoxNetID.Items.Add("54")
        Me.comboBoxNetID.Items.Add("55")
        Me.comboBoxNetID.Items.Add("56")
        Me.comboBoxNetID.Items.Add("57")
        Me.comboBoxNetID.Items.Add("58")
        Me.comboBoxNetID.Items.Add("59")
        Me.comboBoxNetID.Items.Add("60")
        Me.comboBoxNetID.Items.Add("61")
        Me.comboBoxNetID.Items.Add("62")
        Me.comboBoxNetID.Items.Add("63")
        Me.comboBoxNetID.Items.Add("64")
        Me.comboBoxNetID.Items.Add("65")
        Me.comboBoxNetID.Items.Add("66")
        Me.comboBoxNetID.Items.Add("67")
        Me.comboBoxNetID.Items.Add("68")
        Me.comboBoxNetID.Items.Add("69")
        Me.comboBoxNetID.Items.Add("70")
        Me.comboBoxNetID.Items.Add("71")
        Me.comboBoxNetID.Items.Add("72")
        Me.comboBoxNetID.Items.Add("73")
        Me.comboBoxNetID.Items.Add("74")
        Me.comboBoxNetID.Items.Add("75")
        Me.comboBoxNetID.Items.Add("76")
        Me.comboBoxNetID.Items.Add("77")
        Me.comboBoxNetID.Items.Add("78")
        Me.comboBoxNetID.Items.Add("79")
        Me.comboBoxNetID.Items.Add("80")
        Me.comboBoxNetID.Items.Add("81")
        Me.comboBoxNetID.Items.Add("82")
        Me.comboBoxNetID.Items.Add("83")
        Me.comboBoxNetID.Items.Add("84")
        Me.comboBoxNetID.Items.Add("85")
        Me.comboBoxNetID.Items.Add("86")
        Me.comboBoxNetID.Items.Add("87")
        Me.comboBoxNetID.Items.Add("88")
        Me.comboBoxNetID.Items.Add("89")
        Me.comboBoxNetID.Items.Add("90")
        Me.comboBoxNetID.Items.Add("91")
        Me.comboBoxNetID.Items.Add("92")
        Me.comboBoxNetID.Items.Add("93")
        Me.comboBoxNetID.Items.Add("94")
        Me.comboBoxNetID.Items.Add("95")
        Me.comboBoxNetID.Items.Add("96")
        Me.comboBoxNetID.Items.Add("97")
        Me.comboBoxNetID.Items.Add("98")
        Me.comboBoxNetID.Items.Add("99")
        Me.comboBoxNetID.Items.Add("100")
        Me.comboBoxNetID.Items.Add("101")
        Me.comboBoxNetID.Items.Add("102")
        Me.comboBoxNetID.Items.Add("103")
        Me.comboBoxNetID.Items.Add("104")
        Me.comboBoxNetID.Items.Add("105")
        Me.comboBoxNetID.Items.Add("106")
        Me.comboBoxNetID.Items.Add("107")
        Me.comboBoxNetID.Items.Add("108")
        Me.comboBoxNetID.Items.Add("109")
        Me.comboBoxNetID.Items.Add("110")
        Me.comboBoxNetID.Items.Add("111")
        Me.comboBoxNetID.Items.Add("112")
        Me.comboBoxNetID.Items.Add("113")
        Me.comboBoxNetID.Items.Add("114")
        Me.comboBoxNetID.Items.Add("115")
        Me.comboBoxNetID.Items.Add("116")
        Me.comboBoxNetID.Items.Add("117")
        Me.comboBoxNetID.Items.Add("118")
        Me.comboBoxNetID.Items.Add("119")
        Me.comboBoxNetID.Items.Add("120")
        Me.comboBoxNetID.Items.Add("121")
        Me.comboBoxNetID.Items.Add("122")
        Me.comboBoxNetID.Items.Add("123")
        Me.comboBoxNetID.Items.Add("124")
        Me.comboBoxNetID.Items.Add("125")
        Me.comboBoxNetID.Items.Add("126")
        Me.comboBoxNetID.Items.Add("127")
        Me.comboBoxNetID.Items.Add("128")
        Me.comboBoxNetID.Items.Add("129")
        Me.comboBoxNetID.Items.Add("130")
        Me.comboBoxNetID.Items.Add("131")
        Me.comboBoxNetID.Items.Add("132")
        Me.comboBoxNetID.Items.Add("133")
        Me.comboBoxNetID.Items.Add("134")
        Me.comboBoxNetID.Items.Add("135")
        Me.comboBoxNetID.Items.Add("136")
        Me.comboBoxNetID.Items.Add("137")
        Me.comboBoxNetID.Items.Add("138")
        Me.comboBoxNetID.Items.Add("139")
        Me.comboBoxNetID.Items.Add("140")
        Me.comboBoxNetID.Items.Add("141")
        Me.comboBoxNetID.Items.Add("142")
        Me.comboBoxNetID.Items.Add("143")
        Me.comboBoxNetID.Items.Add("144")
        Me.comboBoxNetID.Items.Add("145")
        Me.comboBoxNetID.Items.Add("146")
        Me.comboBoxNetID.Items.Add("147")
        Me.comboBoxNetID.Items.Add("148")
        Me.comboBoxNetID.Items.Add("149")
        Me.comboBoxNetID.Items.Add("150")
        Me.comboBoxNetID.Items.Add("151")
        Me.comboBoxNetID.Items.Add("152")
        Me.comboBoxNetID.Items.Add("153")
        Me.comboBoxNetID.Items.Add("154")
        Me.comboBoxNetID.Items.Add("155")
        Me.comboBoxNetID.Items.Add("156")
        Me.comboBoxNetID.Items.Add("157")
        Me.comboBoxNetID.Items.Add("158")
        Me.comboBoxNetID.Items.Add("159")
        Me.comboBoxNetID.Items.Add("160")
        Me.comboBoxNetID.Items.Add("161")
        Me.comboBoxNetID.Items.Add("162")
        Me.comboBoxNetID.Items.Add("163")
        Me.comboBoxNetID.Items.Add("164")
        Me.comboBoxNetID.Items.Add("165")
        Me.comboBoxNetID.Items.Add("166")
        Me.comboBoxNetID.Items.Add("167")
        Me.comboBoxNetID.Items.Add("168")
        Me.comboBoxNetID.Items.Add("169")
        Me.comboBoxNetID.Items.Add("170")
        Me.comboBoxNetID.Items.Add("171")
        Me.comboBoxNetID.Items.Add("172")
        Me.comboBoxNetID.Items.Add("173")
        Me.comboBoxNetID.Items.Add("174")
        Me.comboBoxNetID.Items.Add("175")
        Me.comboBoxNetID.Items.Add("176")
        Me.comboBoxNetID.Items.Add("177")
        Me.comboBoxNetID.Items.Add("178")
        Me.comboBoxNetID.Items.Add("179")
        Me.comboBoxNetID.Items.Add("180")
        Me.comboBoxNetID.Items.Add("181")
        Me.comboBoxNetID.Items.Add("182")
        Me.comboBoxNetID.Items.Add("183")
        Me.comboBoxNetID.Items.Add("184")
        Me.comboBoxNetID.Items.Add("185")
        Me.comboBoxNetID.Items.Add("186")
        Me.comboBoxNetID.Items.Add("187")
        Me.comboBoxNetID.Items.Add("188")
        Me.comboBoxNetID.Items.Add("189")
        Me.comboBoxNetID.Items.Add("190")
        Me.comboBoxNetID.Items.Add("191")
        Me.comboBoxNetID.Items.Add("192")
        Me.comboBoxNetID.Items.Add("193")
        Me.comboBoxNetID.Items.Add("194")
        Me.comboBoxNetID.Items.Add("195")
        Me.comboBoxNetID.Items.Add("196")
        Me.comboBoxNetID.Items.Add("197")
        Me.comboBoxNetID.Items.Add("198")
        Me.comboBoxNetID.Items.Add("199")
        Me.comboBoxNetID.Items.Add("200")
        Me.comboBoxNetID.Items.Add("201")
        Me.comboBoxNetID.Items.Add("202")
        Me.comboBoxNetID.Items.Add("203")
        Me.comboBoxNetID.Items.Add("204")
        Me.comboBoxNetID.Items.Add("205")
        Me.comboBoxNetID.Items.Add("206")
        Me.comboBoxNetID.Items.Add("207")
        Me.comboBoxNetID.Items.Add("208")
        Me.comboBoxNetID.Items.Add("209")
        Me.comboBoxNetID.Items.Add("210")
        Me.comboBoxNetID.Items.Add("211")
        Me.comboBoxNetID.Items.Add("212")
        Me.comboBoxNetID.Items.Add("213")
        Me.comboBoxNetID.Items.Add("214")
        Me.comboBoxNetID.Items.Add("215")
        Me.comboBoxNetID.Items.Add("216")
        Me.comboBoxNetID.Items.Add("217")
        Me.comboBoxNetID.Items.Add("218")
        Me.comboBoxNetID.Items.Add("219")
        Me.comboBoxNetID.Items.Add("220")
        Me.comboBoxNetID.Items.Add("221")
        Me.comboBoxNetID.Items.Add("222")
        Me.comboBoxNetID.Items.Add("223")
        Me.comboBoxNetID.Items.Add("224")
        Me.comboBoxNetID.Items.Add("225")
        Me.comboBoxNetID.Items.Add("226")
        Me.comboBoxNetID.Items.Add("227")
        Me.comboBoxNetID.Items.Add("228")
        Me.comboBoxNetID.Items.Add("229")
        Me.comboBoxNetID.Items.Add("230")
        Me.comboBoxNetID.Items.Add("231")
        Me.comboBoxNetID.Items.Add("232")
        Me.comboBoxNetID.Items.Add("233")
        Me.comboBoxNetID.Items.Add("234")
        Me.comboBoxNetID.Items.Add("235")
        Me.comboBoxNetID.Items.Add("236")
        Me.comboBoxNetID.Items.Add("237")
        Me.comboBoxNetID.Items.Add("238")
        Me.comboBoxNetID.Items.Add("239")
        Me.comboBoxNetID.Items.Add("240")
        Me.comboBoxNetID.Items.Add("241")
        Me.comboBoxNetID.Items.Add("242")
        Me.comboBoxNetID.Items.Add("243")
        Me.comboBoxNetID.Items.Add("244")
        Me.comboBoxNetID.Items.Add("245")
        Me.comboBoxNetID.Items.Add("246")
        Me.comboBoxNetID.Items.Add("247")
        Me.comboBoxNetID.Items.Add("248")
        Me.comboBoxNetID.Items.Add("249")
        Me.comboBoxNetID.Items.Add("250")
        Me.comboBoxNetID.Items.Add("251")
        Me.comboBoxNetID.Items.Add("252")
        Me.comboBoxNetID.Items.Add("253")
        Me.comboBoxNetID.Items.Add("254")
        Me.comboBoxNetID.Items.Add("255")
        Me.comboBoxNetID.Items.Add("")
        Me.comboBoxNetID.Location = New System.Drawing.Point(376, 32)
        Me.comboBoxNetID.Size = New System.Drawing.Size(72, 20)

        Me.label8.Location = New System.Drawing.Point(328, 40)
        Me.label8.Size = New System.Drawing.Size(48, 16)
        Me.label8.Text = "Net.ID"

        Me.textBoxTimeOut.Location = New System.Drawing.Point(240, 80)
        Me.textBoxTimeOut.Size = New System.Drawing.Size(72, 22)
        Me.textBoxTimeOut.Text = "100"

        Me.label7.Location = New System.Drawing.Point(176, 88)
        Me.label7.Size = New System.Drawing.Size(56, 20)
        Me.label7.Text = "TimeOut"

        Me.checkBoxCheckSum.Location = New System.Drawing.Point(376, 64)
        Me.checkBoxCheckSum.Size = New System.Drawing.Size(96, 16)
        Me.checkBoxCheckSum.Text = "Check Sum"

        Me.comboBoxStop.Items.Add("1")
        Me.comboBoxStop.Items.Add("1.5")
        Me.comboBoxStop.Items.Add("2")
        Me.comboBoxStop.Location = New System.Drawing.Point(240, 56)
        Me.comboBoxStop.Size = New System.Drawing.Size(72, 20)

        Me.label6.Location = New System.Drawing.Point(192, 64)
        Me.label6.Size = New System.Drawing.Size(48, 20)
        Me.label6.Text = "Stop"

        Me.comboBoxParity.Items.Add("None")
        Me.comboBoxParity.Items.Add("Odd")
        Me.comboBoxParity.Items.Add("Even")
        Me.comboBoxParity.Location = New System.Drawing.Point(240, 32)
        Me.comboBoxParity.Size = New System.Drawing.Size(72, 20)

        Me.label5.Location = New System.Drawing.Point(192, 40)
        Me.label5.Size = New System.Drawing.Size(40, 20)
        Me.label5.Text = "Parity"

        Me.comboBoxData.Items.Add("5")
        Me.comboBoxData.Items.Add("6")
        Me.comboBoxData.Items.Add("7")
        Me.comboBoxData.Items.Add("8")
        Me.comboBoxData.Location = New System.Drawing.Point(80, 80)
        Me.comboBoxData.Size = New System.Drawing.Size(72, 20)

        Me.label4.Location = New System.Drawing.Point(24, 88)
        Me.label4.Size = New System.Drawing.Size(48, 20)
        Me.label4.Text = "Data"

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

        Me.label3.Location = New System.Drawing.Point(16, 64)
        Me.label3.Size = New System.Drawing.Size(56, 20)
        Me.label3.Text = "Baud Rate"

        Me.label2.Location = New System.Drawing.Point(16, 40)
        Me.label2.Size = New System.Drawing.Size(56, 20)
        Me.label2.Text = "COM Port"

        Me.comboBoxComPort.Items.Add("2")
        Me.comboBoxComPort.Items.Add("3")
        Me.comboBoxComPort.Location = New System.Drawing.Point(80, 32)
        Me.comboBoxComPort.Size = New System.Drawing.Size(72, 20)

        Me.label1.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.label1.Location = New System.Drawing.Point(16, 8)
        Me.label1.Size = New System.Drawing.Size(160, 20)
        Me.label1.Text = "Com Port Configuration"

        Me.label11.Location = New System.Drawing.Point(592, 48)
        Me.label11.Size = New System.Drawing.Size(32, 20)
        Me.label11.Text = "Slot"

        Me.label12.Location = New System.Drawing.Point(480, 48)
        Me.label12.Size = New System.Drawing.Size(56, 20)
        Me.label12.Text = "I-8057"

        Me.textBoxSlot2.Location = New System.Drawing.Point(536, 40)
        Me.textBoxSlot2.Size = New System.Drawing.Size(48, 22)
        Me.textBoxSlot2.Text = "1"

        Me.label13.Location = New System.Drawing.Point(480, 72)
        Me.label13.Size = New System.Drawing.Size(56, 20)
        Me.label13.Text = "I-8017H"

        Me.textBoxSlot3.Location = New System.Drawing.Point(536, 64)
        Me.textBoxSlot3.Size = New System.Drawing.Size(48, 22)
        Me.textBoxSlot3.Text = "2"

        Me.label14.Location = New System.Drawing.Point(592, 72)
        Me.label14.Size = New System.Drawing.Size(32, 20)
        Me.label14.Text = "Slot"

        Me.textBoxSlot4.Location = New System.Drawing.Point(536, 88)
        Me.textBoxSlot4.Size = New System.Drawing.Size(48, 22)
        Me.textBoxSlot4.Text = "3"

        Me.label15.Location = New System.Drawing.Point(592, 96)
        Me.label15.Size = New System.Drawing.Size(32, 20)
        Me.label15.Text = "Slot"

        Me.label16.Location = New System.Drawing.Point(480, 96)
        Me.label16.Size = New System.Drawing.Size(56, 20)
        Me.label16.Text = "I-8024"

        Me.buttonCloseCom.Location = New System.Drawing.Point(376, 8)
        Me.buttonCloseCom.Text = "Close Com"

        Me.checkBoxDO1.Location = New System.Drawing.Point(77, 129)
        Me.checkBoxDO1.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO1.Text = "DO1"

        Me.checkBoxDO2.Location = New System.Drawing.Point(141, 129)
        Me.checkBoxDO2.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO2.Text = "DO2"

        Me.checkBoxDO3.Location = New System.Drawing.Point(205, 129)
        Me.checkBoxDO3.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO3.Text = "DO3"

        Me.checkBoxDO4.Location = New System.Drawing.Point(269, 129)
        Me.checkBoxDO4.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO4.Text = "DO4"

        Me.checkBoxDO5.Location = New System.Drawing.Point(333, 129)
        Me.checkBoxDO5.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO5.Text = "DO5"

        Me.checkBoxDO6.Location = New System.Drawing.Point(397, 129)
        Me.checkBoxDO6.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO6.Text = "DO6"

        Me.checkBoxDO7.Location = New System.Drawing.Point(461, 129)
        Me.checkBoxDO7.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO7.Text = "DO7"

        Me.checkBoxDO13.Location = New System.Drawing.Point(333, 153)
        Me.checkBoxDO13.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO13.Text = "DO13"

        Me.checkBoxDO14.Location = New System.Drawing.Point(397, 153)
        Me.checkBoxDO14.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO14.Text = "DO14"

        Me.checkBoxDO12.Location = New System.Drawing.Point(269, 153)
        Me.checkBoxDO12.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO12.Text = "DO12"

        Me.checkBoxDO9.Location = New System.Drawing.Point(77, 153)
        Me.checkBoxDO9.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO9.Text = "DO9"

        Me.checkBoxDO15.Location = New System.Drawing.Point(461, 153)
        Me.checkBoxDO15.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO15.Text = "DO15"

        Me.checkBoxDO8.Location = New System.Drawing.Point(13, 153)
        Me.checkBoxDO8.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO8.Text = "DO8"

        Me.checkBoxDO10.Location = New System.Drawing.Point(141, 153)
        Me.checkBoxDO10.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO10.Text = "DO10"

        Me.checkBoxDO11.Location = New System.Drawing.Point(205, 153)
        Me.checkBoxDO11.Size = New System.Drawing.Size(56, 20)
        Me.checkBoxDO11.Text = "DO11"

        Me.DI1.BackColor = System.Drawing.Color.Black
        Me.DI1.Location = New System.Drawing.Point(77, 185)
        Me.DI1.Size = New System.Drawing.Size(16, 16)

        Me.label18.Location = New System.Drawing.Point(101, 185)
        Me.label18.Size = New System.Drawing.Size(24, 20)
        Me.label18.Text = "DI1"

        Me.label19.Location = New System.Drawing.Point(165, 185)
        Me.label19.Size = New System.Drawing.Size(24, 20)
        Me.label19.Text = "DI2"

        Me.DI2.BackColor = System.Drawing.Color.Black
        Me.DI2.Location = New System.Drawing.Point(141, 185)
        Me.DI2.Size = New System.Drawing.Size(16, 16)

        Me.DI3.BackColor = System.Drawing.Color.Black
        Me.DI3.Location = New System.Drawing.Point(205, 185)
        Me.DI3.Size = New System.Drawing.Size(16, 16)

        Me.label20.Location = New System.Drawing.Point(229, 185)
        Me.label20.Size = New System.Drawing.Size(24, 20)
        Me.label20.Text = "DI3"

        Me.DI4.BackColor = System.Drawing.Color.Black
        Me.DI4.Location = New System.Drawing.Point(269, 185)
        Me.DI4.Size = New System.Drawing.Size(16, 16)

        Me.label21.Location = New System.Drawing.Point(293, 185)
        Me.label21.Size = New System.Drawing.Size(24, 20)
        Me.label21.Text = "DI4"

        Me.DI5.BackColor = System.Drawing.Color.Black
        Me.DI5.Location = New System.Drawing.Point(333, 185)
        Me.DI5.Size = New System.Drawing.Size(16, 16)

        Me.label22.Location = New System.Drawing.Point(357, 185)
        Me.label22.Size = New System.Drawing.Size(24, 20)
        Me.label22.Text = "DI5"

        Me.label23.Location = New System.Drawing.Point(421, 185)
        Me.label23.Size = New System.Drawing.Size(24, 20)
        Me.label23.Text = "DI6"

        Me.DI6.BackColor = System.Drawing.Color.Black
        Me.DI6.Location = New System.Drawing.Point(397, 185)
        Me.DI6.Size = New System.Drawing.Size(16, 16)

        Me.DI7.BackColor = System.Drawing.Color.Black
        Me.DI7.Location = New System.Drawing.Point(461, 185)
        Me.DI7.Size = New System.Drawing.Size(16, 16)

        Me.label24.Location = New System.Drawing.Point(485, 185)
        Me.label24.Size = New System.Drawing.Size(24, 20)
        Me.label24.Text = "DI7"

        Me.DI9.BackColor = System.Drawing.Color.Black
        Me.DI9.Location = New System.Drawing.Point(77, 217)
        Me.DI9.Size = New System.Drawing.Size(16, 16)

        Me.DI11.BackColor = System.Drawing.Color.Black
        Me.DI11.Location = New System.Drawing.Point(205, 217)
        Me.DI11.Size = New System.Drawing.Size(16, 16)

        Me.label25.Location = New System.Drawing.Point(293, 217)
        Me.label25.Size = New System.Drawing.Size(32, 20)
        Me.label25.Text = "DI12"

        Me.DI8.BackColor = System.Drawing.Color.Black
        Me.DI8.Location = New System.Drawing.Point(13, 217)
        Me.DI8.Size = New System.Drawing.Size(16, 16)

        Me.label26.Location = New System.Drawing.Point(165, 217)
        Me.label26.Size = New System.Drawing.Size(32, 20)
        Me.label26.Text = "DI10"

        Me.DI14.BackColor = System.Drawing.Color.Black
        Me.DI14.Location = New System.Drawing.Point(397, 217)
        Me.DI14.Size = New System.Drawing.Size(16, 16)

        Me.label27.Location = New System.Drawing.Point(421, 217)
        Me.label27.Size = New System.Drawing.Size(32, 20)
        Me.label27.Text = "DI14"

        Me.label28.Location = New System.Drawing.Point(101, 217)
        Me.label28.Size = New System.Drawing.Size(24, 20)
        Me.label28.Text = "DI9"

        Me.DI13.BackColor = System.Drawing.Color.Black
        Me.DI13.Location = New System.Drawing.Point(333, 217)
        Me.DI13.Size = New System.Drawing.Size(16, 16)

        Me.DI10.BackColor = System.Drawing.Color.Black
        Me.DI10.Location = New System.Drawing.Point(141, 217)
        Me.DI10.Size = New System.Drawing.Size(16, 16)

        Me.label29.Location = New System.Drawing.Point(229, 217)
        Me.label29.Size = New System.Drawing.Size(32, 20)
        Me.label29.Text = "DI11"

        Me.DI15.BackColor = System.Drawing.Color.Black
        Me.DI15.Location = New System.Drawing.Point(461, 217)
        Me.DI15.Size = New System.Drawing.Size(16, 16)

        Me.label30.Location = New System.Drawing.Point(485, 217)
        Me.label30.Size = New System.Drawing.Size(32, 20)
        Me.label30.Text = "DI15"

        Me.label31.Location = New System.Drawing.Point(37, 217)
        Me.label31.Size = New System.Drawing.Size(24, 20)
        Me.label31.Text = "DI8"

        Me.label32.Location = New System.Drawing.Point(357, 217)
        Me.label32.Size = New System.Drawing.Size(32, 20)
        Me.label32.Text = "DI13"

        Me.DI12.BackColor = System.Drawing.Color.Black
        Me.DI12.Location = New System.Drawing.Point(269, 217)
        Me.DI12.Size = New System.Drawing.Size(16, 16)

        Me.panel18.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.panel18.Controls.Add(Me.buttonAO)
        Me.panel18.Controls.Add(Me.label37)
        Me.panel18.Controls.Add(Me.label33)
        Me.panel18.Controls.Add(Me.textBoxAO0)
        Me.panel18.Controls.Add(Me.textBoxAO1)
        Me.panel18.Controls.Add(Me.textBoxAO2)
        Me.panel18.Controls.Add(Me.textBoxAO3)
        Me.panel18.Controls.Add(Me.label34)
        Me.panel18.Controls.Add(Me.label35)
        Me.panel18.Controls.Add(Me.label36)
        Me.panel18.Location = New System.Drawing.Point(-3, 249)
        Me.panel18.Size = New System.Drawing.Size(240, 168)

        Me.buttonAO.Location = New System.Drawing.Point(112, 8)
        Me.buttonAO.Size = New System.Drawing.Size(112, 24)
        Me.buttonAO.Text = "Analog Output"

        Me.label37.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.label37.Location = New System.Drawing.Point(8, 16)
        Me.label37.Text = "Analog Output"

        Me.label33.Location = New System.Drawing.Point(24, 48)
        Me.label33.Size = New System.Drawing.Size(72, 20)
        Me.label33.Text = "Channel 0"

        Me.textBoxAO0.Location = New System.Drawing.Point(120, 40)
        Me.textBoxAO0.Text = "0"

        Me.textBoxAO1.Location = New System.Drawing.Point(120, 72)
        Me.textBoxAO1.Text = "0"

        Me.textBoxAO2.Location = New System.Drawing.Point(120, 104)
        Me.textBoxAO2.Text = "0"

        Me.textBoxAO3.Location = New System.Drawing.Point(120, 136)
        Me.textBoxAO3.Text = "0"

        Me.label34.Location = New System.Drawing.Point(24, 72)
        Me.label34.Size = New System.Drawing.Size(72, 20)
        Me.label34.Text = "Channel 1"

        Me.label35.Location = New System.Drawing.Point(24, 104)
        Me.label35.Size = New System.Drawing.Size(72, 20)
        Me.label35.Text = "Channel 2"

        Me.label36.Location = New System.Drawing.Point(24, 136)
        Me.label36.Size = New System.Drawing.Size(72, 20)
        Me.label36.Text = "Channel 3"

        Me.panel19.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.panel19.Controls.Add(Me.buttonAI)
        Me.panel19.Controls.Add(Me.label38)
        Me.panel19.Controls.Add(Me.label39)
        Me.panel19.Controls.Add(Me.textBoxAI0)
        Me.panel19.Controls.Add(Me.textBoxAI1)
        Me.panel19.Controls.Add(Me.textBoxAI2)
        Me.panel19.Controls.Add(Me.textBoxAI3)
        Me.panel19.Controls.Add(Me.label40)
        Me.panel19.Controls.Add(Me.label41)
        Me.panel19.Controls.Add(Me.label42)
        Me.panel19.Location = New System.Drawing.Point(245, 249)
        Me.panel19.Size = New System.Drawing.Size(240, 168)

        Me.buttonAI.Location = New System.Drawing.Point(112, 8)
        Me.buttonAI.Size = New System.Drawing.Size(112, 24)
        Me.buttonAI.Text = "Analog Input"

        Me.label38.Font = New System.Drawing.Font("PMingLiU", 9.0!, System.Drawing.FontStyle.Bold)
        Me.label38.Location = New System.Drawing.Point(8, 16)
        Me.label38.Text = "Analog Input"

        Me.label39.Location = New System.Drawing.Point(24, 48)
        Me.label39.Size = New System.Drawing.Size(72, 20)
        Me.label39.Text = "Channel 0"

        Me.textBoxAI0.Location = New System.Drawing.Point(120, 40)
        Me.textBoxAI0.ReadOnly = True
        Me.textBoxAI0.Text = "0"

        Me.textBoxAI1.Location = New System.Drawing.Point(120, 72)
        Me.textBoxAI1.ReadOnly = True
        Me.textBoxAI1.Text = "0"

        Me.textBoxAI2.Location = New System.Drawing.Point(120, 104)
        Me.textBoxAI2.ReadOnly = True
        Me.textBoxAI2.Text = "0"

        Me.textBoxAI3.Location = New System.Drawing.Point(120, 136)
        Me.textBoxAI3.ReadOnly = True
        Me.textBoxAI3.Text = "0"

        Me.label40.Location = New System.Drawing.Point(24, 72)
        Me.label40.Size = New System.Drawing.Size(72, 20)
        Me.label40.Text = "Channel 1"

        Me.label41.Location = New System.Drawing.Point(24, 104)
        Me.label41.Size = New System.Drawing.Size(72, 20)
        Me.label41.Text = "Channel 2"

        Me.label42.Location = New System.Drawing.Point(24, 136)
        Me.label42.Size = New System.Drawing.Size(72, 20)
        Me.label42.Text = "Channel 3"

        Me.buttonDO.Location = New System.Drawing.Point(533, 129)
        Me.buttonDO.Size = New System.Drawing.Size(88, 24)
        Me.buttonDO.Text = "Digital Output"

        Me.panel2.BackColor = System.Drawing.Color.MediumAquamarine
        Me.panel2.Location = New System.Drawing.Point(525, 121)
        Me.panel2.Size = New System.Drawing.Size(104, 80)

        Me.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Controls.Add(Me.buttonExit)
        Me.Controls.Add(Me.buttonAutoScan)
        Me.Controls.Add(Me.buttonDI)
        Me.Controls.Add(Me.label17)
        Me.Controls.Add(Me.DI0)
        Me.Controls.Add(Me.checkBoxDO0)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.checkBoxDO1)
        Me.Controls.Add(Me.checkBoxDO2)
        Me.Controls.Add(Me.checkBoxDO3)
        Me.Controls.Add(Me.checkBoxDO4)
        Me.Controls.Add(Me.checkBoxDO5)
        Me.Controls.Add(Me.checkBoxDO6)
        Me.Controls.Add(Me.checkBoxDO7)
        Me.Controls.Add(Me.checkBoxDO13)
        Me.Controls.Add(Me.checkBoxDO14)
        Me.Controls.Add(Me.checkBoxDO12)
        Me.Controls.Add(Me.checkBoxDO9)
        Me.Controls.Add(Me.checkBoxDO15)
        Me.Controls.Add(Me.checkBoxDO8)
        Me.Controls.Add(Me.checkBoxDO10)
        Me.Controls.Add(Me.checkBoxDO11)
        Me.Controls.Add(Me.DI1)
        Me.Controls.Add(Me.label18)
        Me.Controls.Add(Me.label19)
        Me.Controls.Add(Me.DI2)
        Me.Controls.Add(Me.DI3)
        Me.Controls.Add(Me.label20)
        Me.Controls.Add(Me.DI4)
        Me.Controls.Add(Me.label21)
        Me.Controls.Add(Me.DI5)
        Me.Controls.Add(Me.label22)
        Me.Controls.Add(Me.label23)
        Me.Controls.Add(Me.DI6)
        Me.Controls.Add(Me.DI7)
        Me.Controls.Add(Me.label24)
        Me.Controls.Add(Me.DI9)
        Me.Controls.Add(Me.DI11)
        Me.Controls.Add(Me.label25)
        Me.Controls.Add(Me.DI8)
        Me.Controls.Add(Me.label26)
        Me.Controls.Add(Me.DI14)
        Me.Controls.Add(Me.label27)
        Me.Controls.Add(Me.label28)
        Me.Controls.Add(Me.DI13)
        Me.Controls.Add(Me.DI10)
        Me.Controls.Add(Me.label29)
        Me.Controls.Add(Me.DI15)
        Me.Controls.Add(Me.label30)
        Me.Controls.Add(Me.label31)
        Me.Controls.Add(Me.label32)
        Me.Controls.Add(Me.DI12)
        Me.Controls.Add(Me.panel18)
        Me.Controls.Add(Me.panel19)
        Me.Controls.Add(Me.buttonDO)
        Me.Controls.Add(Me.textBoxDO)
        Me.Controls.Add(Me.panel2)
        Me.Text = "Demo I-8000 series modules for Wincon-8000"
    End Sub

End Class
