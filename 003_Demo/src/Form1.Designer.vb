Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	Friend WithEvents panel3 As System.Windows.Forms.Panel
	Friend WithEvents label19 As System.Windows.Forms.Label
	Friend WithEvents label18 As System.Windows.Forms.Label
   Friend WithEvents textBoxAO As System.Windows.Forms.TextBox
   Friend WithEvents buttonAO As System.Windows.Forms.Button
   Friend WithEvents buttonOpenCom As System.Windows.Forms.Button
   Friend WithEvents label11 As System.Windows.Forms.Label
   Friend WithEvents label10 As System.Windows.Forms.Label
   Friend WithEvents label8 As System.Windows.Forms.Label
   Friend WithEvents label17 As System.Windows.Forms.Label
   Friend WithEvents label9 As System.Windows.Forms.Label
   Friend WithEvents textBoxAI As System.Windows.Forms.TextBox
   Friend WithEvents label1 As System.Windows.Forms.Label
   Friend WithEvents comboBoxComPort As System.Windows.Forms.ComboBox
   Friend WithEvents label2 As System.Windows.Forms.Label
   Friend WithEvents buttonAutoScan As System.Windows.Forms.Button
   Friend WithEvents timer1 As System.Windows.Forms.Timer
   Friend WithEvents buttonCloseCom As System.Windows.Forms.Button
   Friend WithEvents buttonExit As System.Windows.Forms.Button
   Friend WithEvents textBox7021 As System.Windows.Forms.TextBox
   Friend WithEvents label3 As System.Windows.Forms.Label
   Friend WithEvents textBox7012 As System.Windows.Forms.TextBox
   Friend WithEvents panel1 As System.Windows.Forms.Panel
   Friend WithEvents panelDI3 As System.Windows.Forms.Panel
   Friend WithEvents label16 As System.Windows.Forms.Label
   Friend WithEvents panelDI2 As System.Windows.Forms.Panel
   Friend WithEvents label15 As System.Windows.Forms.Label
   Friend WithEvents label14 As System.Windows.Forms.Label
   Friend WithEvents panelDI1 As System.Windows.Forms.Panel
   Friend WithEvents checkBoxDO3 As System.Windows.Forms.CheckBox
   Friend WithEvents checkBoxDO2 As System.Windows.Forms.CheckBox
   Friend WithEvents checkBoxDO1 As System.Windows.Forms.CheckBox
   Friend WithEvents label12 As System.Windows.Forms.Label
   Friend WithEvents comboBoxBaudRate As System.Windows.Forms.ComboBox
   Friend WithEvents checkBoxDO0 As System.Windows.Forms.CheckBox
   Friend WithEvents label13 As System.Windows.Forms.Label
   Friend WithEvents panelDI0 As System.Windows.Forms.Panel
   Friend WithEvents buttonDI As System.Windows.Forms.Button
   Friend WithEvents panel2 As System.Windows.Forms.Panel
   Friend WithEvents textBoxTimeOut As System.Windows.Forms.TextBox
   Friend WithEvents trackBar1 As System.Windows.Forms.TrackBar
   Friend WithEvents label7 As System.Windows.Forms.Label
   Friend WithEvents checkBoxCheckSum As System.Windows.Forms.CheckBox
   Friend WithEvents comboBoxStop As System.Windows.Forms.ComboBox
   Friend WithEvents buttonAI As System.Windows.Forms.Button
   Friend WithEvents label6 As System.Windows.Forms.Label
   Friend WithEvents label4 As System.Windows.Forms.Label
   Friend WithEvents textBox7060 As System.Windows.Forms.TextBox
   Friend WithEvents comboBoxParity As System.Windows.Forms.ComboBox
   Friend WithEvents label5 As System.Windows.Forms.Label
   Friend WithEvents comboBoxData As System.Windows.Forms.ComboBox

   Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
     MyBase.Dispose(disposing)
   End Sub

   Private Sub InitializeComponent()
     Me.panel3 = New System.Windows.Forms.Panel
     Me.label19 = New System.Windows.Forms.Label
     Me.label18 = New System.Windows.Forms.Label
     Me.textBoxAO = New System.Windows.Forms.TextBox
     Me.buttonAO = New System.Windows.Forms.Button
     Me.label17 = New System.Windows.Forms.Label
     Me.textBoxAI = New System.Windows.Forms.TextBox
     Me.buttonAI = New System.Windows.Forms.Button
     Me.trackBar1 = New System.Windows.Forms.TrackBar
     Me.panel2 = New System.Windows.Forms.Panel
     Me.buttonDI = New System.Windows.Forms.Button
     Me.panelDI0 = New System.Windows.Forms.Panel
     Me.label13 = New System.Windows.Forms.Label
     Me.checkBoxDO0 = New System.Windows.Forms.CheckBox
     Me.label12 = New System.Windows.Forms.Label
     Me.checkBoxDO1 = New System.Windows.Forms.CheckBox
     Me.checkBoxDO2 = New System.Windows.Forms.CheckBox
     Me.checkBoxDO3 = New System.Windows.Forms.CheckBox
     Me.panelDI1 = New System.Windows.Forms.Panel
     Me.label14 = New System.Windows.Forms.Label
     Me.label15 = New System.Windows.Forms.Label
     Me.panelDI2 = New System.Windows.Forms.Panel
     Me.label16 = New System.Windows.Forms.Label
     Me.panelDI3 = New System.Windows.Forms.Panel
     Me.textBox7012 = New System.Windows.Forms.TextBox
     Me.textBox7021 = New System.Windows.Forms.TextBox
     Me.buttonOpenCom = New System.Windows.Forms.Button
     Me.buttonExit = New System.Windows.Forms.Button
     Me.buttonCloseCom = New System.Windows.Forms.Button
     Me.timer1 = New System.Windows.Forms.Timer
     Me.buttonAutoScan = New System.Windows.Forms.Button
     Me.textBox7060 = New System.Windows.Forms.TextBox
     Me.panel1 = New System.Windows.Forms.Panel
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
     Me.label9 = New System.Windows.Forms.Label
     Me.label8 = New System.Windows.Forms.Label
     Me.label10 = New System.Windows.Forms.Label
     Me.label11 = New System.Windows.Forms.Label
     ' 
     ' panel3
     ' 
     Me.panel3.BackColor = System.Drawing.Color.Cyan
     Me.panel3.Controls.Add(Me.label19)
     Me.panel3.Controls.Add(Me.label18)
     Me.panel3.Controls.Add(Me.textBoxAO)
     Me.panel3.Controls.Add(Me.buttonAO)
     Me.panel3.Controls.Add(Me.label17)
     Me.panel3.Controls.Add(Me.textBoxAI)
     Me.panel3.Controls.Add(Me.buttonAI)
     Me.panel3.Controls.Add(Me.trackBar1)
     Me.panel3.Location = New System.Drawing.Point(209, 281)
     Me.panel3.Size = New System.Drawing.Size(408, 128)
     ' 
     ' label19
     ' 
     Me.label19.Location = New System.Drawing.Point(344, 32)
     Me.label19.Size = New System.Drawing.Size(16, 20)
     Me.label19.Text = "10"
     ' 
     ' label18
     ' 
     Me.label18.Location = New System.Drawing.Point(232, 32)
     Me.label18.Size = New System.Drawing.Size(8, 20)
     Me.label18.Text = "0"
     ' 
     ' textBoxAO
     ' 
     Me.textBoxAO.Location = New System.Drawing.Point(232, 56)
     Me.textBoxAO.Text = "0"
     ' 
     ' buttonAO
     ' 
     Me.buttonAO.Location = New System.Drawing.Point(24, 56)
     Me.buttonAO.Size = New System.Drawing.Size(168, 24)
     Me.buttonAO.Text = "Analog Output I-7021"
     ' 
     ' label17
     ' 
     Me.label17.Font = New System.Drawing.Font("PMingLiU", 9, System.Drawing.FontStyle.Bold)
     Me.label17.Location = New System.Drawing.Point(8, 8)
     Me.label17.Size = New System.Drawing.Size(216, 20)
     Me.label17.Text = "I-7021/12 Analog Input / Output"
     ' 
     ' textBoxAI
     ' 
     Me.textBoxAI.Location = New System.Drawing.Point(232, 88)
     Me.textBoxAI.ReadOnly = True
     Me.textBoxAI.Text = "0"
     ' 
     ' buttonAI
     ' 
     Me.buttonAI.Location = New System.Drawing.Point(24, 88)
     Me.buttonAI.Size = New System.Drawing.Size(168, 24)
     Me.buttonAI.Text = "Analog Input I-7012"
     ' 
     ' trackBar1
     ' 
     Me.trackBar1.Location = New System.Drawing.Point(224, 8)
     Me.trackBar1.Size = New System.Drawing.Size(136, 42)
     ' 
     ' panel2
     ' 
     Me.panel2.BackColor = System.Drawing.Color.Chartreuse
     Me.panel2.Controls.Add(Me.buttonDI)
     Me.panel2.Controls.Add(Me.panelDI0)
     Me.panel2.Controls.Add(Me.label13)
     Me.panel2.Controls.Add(Me.checkBoxDO0)
     Me.panel2.Controls.Add(Me.label12)
     Me.panel2.Controls.Add(Me.checkBoxDO1)
     Me.panel2.Controls.Add(Me.checkBoxDO2)
     Me.panel2.Controls.Add(Me.checkBoxDO3)
     Me.panel2.Controls.Add(Me.panelDI1)
     Me.panel2.Controls.Add(Me.label14)
     Me.panel2.Controls.Add(Me.label15)
     Me.panel2.Controls.Add(Me.panelDI2)
     Me.panel2.Controls.Add(Me.label16)
     Me.panel2.Controls.Add(Me.panelDI3)
     Me.panel2.Location = New System.Drawing.Point(209, 161)
     Me.panel2.Size = New System.Drawing.Size(408, 120)
     ' 
     ' buttonDI
     ' 
     Me.buttonDI.Location = New System.Drawing.Point(16, 72)
     Me.buttonDI.Size = New System.Drawing.Size(80, 24)
     Me.buttonDI.Text = "DI"
     ' 
     ' panelDI0
     ' 
     Me.panelDI0.BackColor = System.Drawing.Color.Black
     Me.panelDI0.Location = New System.Drawing.Point(112, 72)
     Me.panelDI0.Size = New System.Drawing.Size(16, 16)
     ' 
     ' label13
     ' 
     Me.label13.Location = New System.Drawing.Point(128, 72)
     Me.label13.Size = New System.Drawing.Size(32, 20)
     Me.label13.Text = "DI0"
     ' 
     ' checkBoxDO0
     ' 
     Me.checkBoxDO0.Location = New System.Drawing.Point(112, 40)
     Me.checkBoxDO0.Size = New System.Drawing.Size(56, 20)
     Me.checkBoxDO0.Text = "DO0"
     ' 
     ' label12
     ' 
     Me.label12.Font = New System.Drawing.Font("PMingLiU", 9, System.Drawing.FontStyle.Bold)
     Me.label12.Location = New System.Drawing.Point(8, 8)
     Me.label12.Size = New System.Drawing.Size(192, 20)
     Me.label12.Text = "I-7060 Digital Input / Output"
     ' 
     ' checkBoxDO1
     ' 
     Me.checkBoxDO1.Location = New System.Drawing.Point(184, 40)
     Me.checkBoxDO1.Size = New System.Drawing.Size(56, 20)
     Me.checkBoxDO1.Text = "DO1"
     ' 
     ' checkBoxDO2
     ' 
     Me.checkBoxDO2.Location = New System.Drawing.Point(256, 40)
     Me.checkBoxDO2.Size = New System.Drawing.Size(56, 20)
     Me.checkBoxDO2.Text = "DO2"
     ' 
     ' checkBoxDO3
     ' 
     Me.checkBoxDO3.Location = New System.Drawing.Point(328, 40)
     Me.checkBoxDO3.Size = New System.Drawing.Size(56, 20)
     Me.checkBoxDO3.Text = "DO3"
     ' 
     ' panelDI1
     ' 
     Me.panelDI1.BackColor = System.Drawing.Color.Black
     Me.panelDI1.Location = New System.Drawing.Point(184, 72)
     Me.panelDI1.Size = New System.Drawing.Size(16, 16)
     ' 
     ' label14
     ' 
     Me.label14.Location = New System.Drawing.Point(200, 72)
     Me.label14.Size = New System.Drawing.Size(32, 20)
     Me.label14.Text = "DI1"
     ' 
     ' label15
     ' 
     Me.label15.Location = New System.Drawing.Point(272, 72)
     Me.label15.Size = New System.Drawing.Size(32, 20)
     Me.label15.Text = "DI2"
     ' 
     ' panelDI2
     ' 
     Me.panelDI2.BackColor = System.Drawing.Color.Black
     Me.panelDI2.Location = New System.Drawing.Point(256, 72)
     Me.panelDI2.Size = New System.Drawing.Size(16, 16)
     ' 
     ' label16
     ' 
     Me.label16.Location = New System.Drawing.Point(344, 72)
     Me.label16.Size = New System.Drawing.Size(32, 20)
     Me.label16.Text = "DI3"
     ' 
     ' panelDI3
     ' 
     Me.panelDI3.BackColor = System.Drawing.Color.Black
     Me.panelDI3.Location = New System.Drawing.Point(328, 72)
     Me.panelDI3.Size = New System.Drawing.Size(16, 16)
     ' 
     ' textBox7012
     ' 
     Me.textBox7012.Location = New System.Drawing.Point(129, 265)
     Me.textBox7012.Size = New System.Drawing.Size(64, 22)
     Me.textBox7012.Text = "1"
     ' 
     ' textBox7021
     ' 
     Me.textBox7021.Location = New System.Drawing.Point(129, 241)
     Me.textBox7021.Size = New System.Drawing.Size(64, 22)
     Me.textBox7021.Text = "3"
     ' 
     ' buttonOpenCom
     ' 
     Me.buttonOpenCom.Location = New System.Drawing.Point(25, 161)
     Me.buttonOpenCom.Size = New System.Drawing.Size(80, 32)
     Me.buttonOpenCom.Text = "Open Com"
     ' 
     ' buttonExit
     ' 
     Me.buttonExit.Location = New System.Drawing.Point(65, 369)
     Me.buttonExit.Size = New System.Drawing.Size(80, 24)
     Me.buttonExit.Text = "Exit"
     ' 
     ' buttonCloseCom
     ' 
     Me.buttonCloseCom.Location = New System.Drawing.Point(113, 161)
     Me.buttonCloseCom.Size = New System.Drawing.Size(80, 32)
     Me.buttonCloseCom.Text = "Close Com"
     ' 
     ' buttonAutoScan
     ' 
     Me.buttonAutoScan.Location = New System.Drawing.Point(25, 297)
     Me.buttonAutoScan.Size = New System.Drawing.Size(168, 48)
     Me.buttonAutoScan.Text = "Auto Scan DI/AI Enable"
     ' 
     ' textBox7060
     ' 
     Me.textBox7060.Location = New System.Drawing.Point(129, 217)
     Me.textBox7060.Size = New System.Drawing.Size(64, 22)
     Me.textBox7060.Text = "2"
     ' 
     ' panel1
     ' 
     Me.panel1.BackColor = System.Drawing.Color.Lime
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
     Me.panel1.Location = New System.Drawing.Point(17, 9)
     Me.panel1.Size = New System.Drawing.Size(600, 120)
     ' 
     ' textBoxTimeOut
     ' 
     Me.textBoxTimeOut.Location = New System.Drawing.Point(392, 80)
     Me.textBoxTimeOut.Size = New System.Drawing.Size(64, 22)
     Me.textBoxTimeOut.Text = "100"
     ' 
     ' label7
     ' 
     Me.label7.Location = New System.Drawing.Point(320, 80)
     Me.label7.Size = New System.Drawing.Size(64, 20)
     Me.label7.Text = "TimeOut"
     ' 
     ' checkBoxCheckSum
     ' 
     Me.checkBoxCheckSum.Location = New System.Drawing.Point(480, 40)
     Me.checkBoxCheckSum.Text = "Check Sum"
     ' 
     ' comboBoxStop
     ' 
     Me.comboBoxStop.Items.Add("1")
     Me.comboBoxStop.Items.Add("1.5")
     Me.comboBoxStop.Items.Add("2")
     Me.comboBoxStop.Location = New System.Drawing.Point(392, 40)
     Me.comboBoxStop.Size = New System.Drawing.Size(64, 20)
     ' 
     ' label6
     ' 
     Me.label6.Location = New System.Drawing.Point(336, 40)
     Me.label6.Size = New System.Drawing.Size(48, 20)
     Me.label6.Text = "Stop"
     ' 
     ' comboBoxParity
     ' 
     Me.comboBoxParity.Items.Add("None")
     Me.comboBoxParity.Items.Add("Odd")
     Me.comboBoxParity.Items.Add("Even")
     Me.comboBoxParity.Location = New System.Drawing.Point(240, 80)
     Me.comboBoxParity.Size = New System.Drawing.Size(72, 20)
     ' 
     ' label5
     ' 
     Me.label5.Location = New System.Drawing.Point(192, 80)
     Me.label5.Text = "Parity"
     ' 
     ' comboBoxData
     ' 
     Me.comboBoxData.Items.Add("5")
     Me.comboBoxData.Items.Add("6")
     Me.comboBoxData.Items.Add("7")
     Me.comboBoxData.Items.Add("8")
     Me.comboBoxData.Location = New System.Drawing.Point(240, 40)
     Me.comboBoxData.Size = New System.Drawing.Size(72, 20)
     ' 
     ' label4
     ' 
     Me.label4.Location = New System.Drawing.Point(192, 40)
     Me.label4.Size = New System.Drawing.Size(48, 20)
     Me.label4.Text = "Data"
     ' 
     ' comboBoxBaudRate
     ' 
     Me.comboBoxBaudRate.Items.Add("1200")
     Me.comboBoxBaudRate.Items.Add("2400")
     Me.comboBoxBaudRate.Items.Add("4800")
     Me.comboBoxBaudRate.Items.Add("9600")
     Me.comboBoxBaudRate.Items.Add("19200")
     Me.comboBoxBaudRate.Items.Add("38400")
     Me.comboBoxBaudRate.Items.Add("57600")
     Me.comboBoxBaudRate.Items.Add("115200")
     Me.comboBoxBaudRate.Location = New System.Drawing.Point(80, 80)
     Me.comboBoxBaudRate.Size = New System.Drawing.Size(100, 20)
     ' 
     ' label3
     ' 
     Me.label3.Location = New System.Drawing.Point(16, 80)
     Me.label3.Size = New System.Drawing.Size(56, 20)
     Me.label3.Text = "Baud Rate"
     ' 
     ' label2
     ' 
     Me.label2.Location = New System.Drawing.Point(16, 40)
     Me.label2.Size = New System.Drawing.Size(56, 20)
     Me.label2.Text = "COM Port"
     ' 
     ' comboBoxComPort
     ' 
     Me.comboBoxComPort.Items.Add("2")
     Me.comboBoxComPort.Items.Add("3")
     Me.comboBoxComPort.Location = New System.Drawing.Point(80, 40)
     Me.comboBoxComPort.Size = New System.Drawing.Size(72, 20)
     ' 
     ' label1
     ' 
     Me.label1.Font = New System.Drawing.Font("PMingLiU", 9, System.Drawing.FontStyle.Bold)
     Me.label1.Location = New System.Drawing.Point(16, 8)
     Me.label1.Size = New System.Drawing.Size(160, 20)
     Me.label1.Text = "Com Port Configuration"
     ' 
     ' label9
     ' 
     Me.label9.Location = New System.Drawing.Point(25, 217)
     Me.label9.Text = "I-7060 Address"
     ' 
     ' label8
     ' 
     Me.label8.Location = New System.Drawing.Point(25, 137)
     Me.label8.Size = New System.Drawing.Size(336, 20)
     Me.label8.Text = "This Demo use the I-7060, I-7021 and I-7012 Modules."
     ' 
     ' label10
     ' 
     Me.label10.Location = New System.Drawing.Point(25, 241)
     Me.label10.Text = "I-7021 Address"
     ' 
     ' label11
     ' 
     Me.label11.Location = New System.Drawing.Point(25, 265)
     Me.label11.Text = "I-7012 Address"
     ' 
     ' Form1
     ' 
     Me.BackColor = System.Drawing.Color.DeepSkyBlue
     Me.Controls.Add(Me.panel2)
     Me.Controls.Add(Me.textBox7012)
     Me.Controls.Add(Me.textBox7021)
     Me.Controls.Add(Me.buttonOpenCom)
     Me.Controls.Add(Me.buttonExit)
     Me.Controls.Add(Me.buttonCloseCom)
     Me.Controls.Add(Me.buttonAutoScan)
     Me.Controls.Add(Me.textBox7060)
     Me.Controls.Add(Me.panel1)
     Me.Controls.Add(Me.label9)
     Me.Controls.Add(Me.label8)
     Me.Controls.Add(Me.label10)
     Me.Controls.Add(Me.label11)
     Me.Controls.Add(Me.panel3)

     Me.Text = "Demo I-7000 Series Modules for Wincon-8000"
   End Sub 'InitializeComponent
 End Class 'Form1
