Partial Class Form1
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		MyBase.Dispose(disposing)
	End Sub

	Friend WithEvents textBoxXor As System.Windows.Forms.TextBox
	Friend WithEvents textBoxA0 As System.Windows.Forms.TextBox
	Friend WithEvents label11 As System.Windows.Forms.Label
	Friend WithEvents textBoxModeA0 As System.Windows.Forms.TextBox
	Friend WithEvents label3 As System.Windows.Forms.Label
	Friend WithEvents buttonReadMode As System.Windows.Forms.Button
	Friend WithEvents buttonClrA0 As System.Windows.Forms.Button
	Friend WithEvents textBoxMode As System.Windows.Forms.TextBox
	Friend WithEvents buttonSetMode As System.Windows.Forms.Button
	Friend WithEvents label2 As System.Windows.Forms.Label
	Friend WithEvents textBoxSlot As System.Windows.Forms.TextBox
	Friend WithEvents label1 As System.Windows.Forms.Label
	Friend WithEvents buttonClrB3 As System.Windows.Forms.Button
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
	Friend WithEvents textBoxModeA3 As System.Windows.Forms.TextBox
	Friend WithEvents label9 As System.Windows.Forms.Label
	Friend WithEvents textBoxModeB3 As System.Windows.Forms.TextBox
	Friend WithEvents label10 As System.Windows.Forms.Label
	Friend WithEvents buttonAutoRead As System.Windows.Forms.Button
	Friend WithEvents buttonRead As System.Windows.Forms.Button
	Friend WithEvents textBoxOverA0 As System.Windows.Forms.TextBox
	Friend WithEvents label12 As System.Windows.Forms.Label
	Friend WithEvents textBoxOverB3 As System.Windows.Forms.TextBox
	Friend WithEvents textBoxB3 As System.Windows.Forms.TextBox
	Friend WithEvents label13 As System.Windows.Forms.Label
	Friend WithEvents label14 As System.Windows.Forms.Label
	Friend WithEvents timer2 As System.Windows.Forms.Timer
	Friend WithEvents buttonReadXor As System.Windows.Forms.Button
	Friend WithEvents buttonReadDiXor As System.Windows.Forms.Button
	Friend WithEvents timer1 As System.Windows.Forms.Timer
	Friend WithEvents textBoxDiXor As System.Windows.Forms.TextBox

	' NOTE: The following procedure is required by the Windows Form Designer
	' It can be modified using the Windows Form Designer.  
	' Do not modify it using the code editor.
	Private Sub InitializeComponent()
		Me.textBoxXor = New System.Windows.Forms.TextBox
		Me.textBoxA0 = New System.Windows.Forms.TextBox
		Me.label11 = New System.Windows.Forms.Label
		Me.textBoxModeA0 = New System.Windows.Forms.TextBox
		Me.label3 = New System.Windows.Forms.Label
		Me.buttonReadMode = New System.Windows.Forms.Button
		Me.buttonClrA0 = New System.Windows.Forms.Button
		Me.textBoxMode = New System.Windows.Forms.TextBox
		Me.buttonSetMode = New System.Windows.Forms.Button
		Me.label2 = New System.Windows.Forms.Label
		Me.textBoxSlot = New System.Windows.Forms.TextBox
		Me.label1 = New System.Windows.Forms.Label
		Me.buttonClrB3 = New System.Windows.Forms.Button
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
		Me.textBoxModeA3 = New System.Windows.Forms.TextBox
		Me.label9 = New System.Windows.Forms.Label
		Me.textBoxModeB3 = New System.Windows.Forms.TextBox
		Me.label10 = New System.Windows.Forms.Label
		Me.buttonAutoRead = New System.Windows.Forms.Button
		Me.buttonRead = New System.Windows.Forms.Button
		Me.textBoxOverA0 = New System.Windows.Forms.TextBox
		Me.label12 = New System.Windows.Forms.Label
		Me.textBoxOverB3 = New System.Windows.Forms.TextBox
		Me.textBoxB3 = New System.Windows.Forms.TextBox
		Me.label13 = New System.Windows.Forms.Label
		Me.label14 = New System.Windows.Forms.Label
		Me.timer2 = New System.Windows.Forms.Timer
		Me.buttonReadXor = New System.Windows.Forms.Button
		Me.buttonReadDiXor = New System.Windows.Forms.Button
		Me.timer1 = New System.Windows.Forms.Timer
		Me.textBoxDiXor = New System.Windows.Forms.TextBox
		'
		'textBoxXor
		'
		Me.textBoxXor.Location = New System.Drawing.Point(193, 312)
		Me.textBoxXor.ReadOnly = True
		Me.textBoxXor.Size = New System.Drawing.Size(88, 22)
		Me.textBoxXor.Text = ""
		'
		'textBoxA0
		'
		Me.textBoxA0.Location = New System.Drawing.Point(305, 160)
		Me.textBoxA0.ReadOnly = True
		Me.textBoxA0.Size = New System.Drawing.Size(168, 22)
		Me.textBoxA0.Text = ""
		'
		'label11
		'
		Me.label11.Location = New System.Drawing.Point(201, 160)
		Me.label11.Text = "Counter A0 Value"
		'
		'textBoxModeA0
		'
		Me.textBoxModeA0.Location = New System.Drawing.Point(537, 16)
		Me.textBoxModeA0.ReadOnly = True
		Me.textBoxModeA0.Size = New System.Drawing.Size(64, 22)
		Me.textBoxModeA0.Text = ""
		'
		'label3
		'
		Me.label3.Location = New System.Drawing.Point(489, 24)
		Me.label3.Size = New System.Drawing.Size(48, 20)
		Me.label3.Text = "CH A0"
		'
		'buttonReadMode
		'
		Me.buttonReadMode.Location = New System.Drawing.Point(289, 64)
		Me.buttonReadMode.Size = New System.Drawing.Size(168, 24)
		Me.buttonReadMode.Text = "Read8080ChannelMode"
		'
		'buttonClrA0
		'
		Me.buttonClrA0.Location = New System.Drawing.Point(49, 112)
		Me.buttonClrA0.Size = New System.Drawing.Size(136, 24)
		Me.buttonClrA0.Text = "Clear Counter A0"
		'
		'textBoxMode
		'
		Me.textBoxMode.Location = New System.Drawing.Point(201, 64)
		Me.textBoxMode.Size = New System.Drawing.Size(56, 22)
		Me.textBoxMode.Text = "03"
		'
		'buttonSetMode
		'
		Me.buttonSetMode.Location = New System.Drawing.Point(49, 64)
		Me.buttonSetMode.Size = New System.Drawing.Size(136, 24)
		Me.buttonSetMode.Text = "Set8080ChannelMode"
		'
		'label2
		'
		Me.label2.Location = New System.Drawing.Point(273, 16)
		Me.label2.Size = New System.Drawing.Size(40, 20)
		Me.label2.Text = "Slot"
		'
		'textBoxSlot
		'
		Me.textBoxSlot.Location = New System.Drawing.Point(209, 8)
		Me.textBoxSlot.ReadOnly = True
		Me.textBoxSlot.Size = New System.Drawing.Size(48, 22)
		Me.textBoxSlot.Text = ""
		'
		'label1
		'
		Me.label1.Location = New System.Drawing.Point(49, 16)
		Me.label1.Size = New System.Drawing.Size(160, 16)
		Me.label1.Text = "This I-8080 module found in"
		'
		'buttonClrB3
		'
		Me.buttonClrB3.Location = New System.Drawing.Point(201, 112)
		Me.buttonClrB3.Size = New System.Drawing.Size(136, 24)
		Me.buttonClrB3.Text = "Clear Counter B3"
		'
		'label4
		'
		Me.label4.Location = New System.Drawing.Point(489, 56)
		Me.label4.Size = New System.Drawing.Size(48, 20)
		Me.label4.Text = "CH B0"
		'
		'textBoxModeB0
		'
		Me.textBoxModeB0.Location = New System.Drawing.Point(537, 48)
		Me.textBoxModeB0.ReadOnly = True
		Me.textBoxModeB0.Size = New System.Drawing.Size(64, 22)
		Me.textBoxModeB0.Text = ""
		'
		'label5
		'
		Me.label5.Location = New System.Drawing.Point(489, 88)
		Me.label5.Size = New System.Drawing.Size(48, 20)
		Me.label5.Text = "CH A1"
		'
		'textBoxModeA1
		'
		Me.textBoxModeA1.Location = New System.Drawing.Point(537, 80)
		Me.textBoxModeA1.ReadOnly = True
		Me.textBoxModeA1.Size = New System.Drawing.Size(64, 22)
		Me.textBoxModeA1.Text = ""
		'
		'textBoxModeB1
		'
		Me.textBoxModeB1.Location = New System.Drawing.Point(537, 112)
		Me.textBoxModeB1.ReadOnly = True
		Me.textBoxModeB1.Size = New System.Drawing.Size(64, 22)
		Me.textBoxModeB1.Text = ""
		'
		'label6
		'
		Me.label6.Location = New System.Drawing.Point(489, 120)
		Me.label6.Size = New System.Drawing.Size(48, 20)
		Me.label6.Text = "CH B1"
		'
		'textBoxModeA2
		'
		Me.textBoxModeA2.Location = New System.Drawing.Point(537, 144)
		Me.textBoxModeA2.ReadOnly = True
		Me.textBoxModeA2.Size = New System.Drawing.Size(64, 22)
		Me.textBoxModeA2.Text = ""
		'
		'label7
		'
		Me.label7.Location = New System.Drawing.Point(489, 152)
		Me.label7.Size = New System.Drawing.Size(48, 20)
		Me.label7.Text = "CH A2"
		'
		'label8
		'
		Me.label8.Location = New System.Drawing.Point(489, 176)
		Me.label8.Size = New System.Drawing.Size(48, 20)
		Me.label8.Text = "CH B2"
		'
		'textBoxModeB2
		'
		Me.textBoxModeB2.Location = New System.Drawing.Point(537, 176)
		Me.textBoxModeB2.ReadOnly = True
		Me.textBoxModeB2.Size = New System.Drawing.Size(64, 22)
		Me.textBoxModeB2.Text = ""
		'
		'textBoxModeA3
		'
		Me.textBoxModeA3.Location = New System.Drawing.Point(537, 208)
		Me.textBoxModeA3.ReadOnly = True
		Me.textBoxModeA3.Size = New System.Drawing.Size(64, 22)
		Me.textBoxModeA3.Text = ""
		'
		'label9
		'
		Me.label9.Location = New System.Drawing.Point(489, 208)
		Me.label9.Size = New System.Drawing.Size(48, 20)
		Me.label9.Text = "CH A3"
		'
		'textBoxModeB3
		'
		Me.textBoxModeB3.Location = New System.Drawing.Point(537, 240)
		Me.textBoxModeB3.ReadOnly = True
		Me.textBoxModeB3.Size = New System.Drawing.Size(64, 22)
		Me.textBoxModeB3.Text = ""
		'
		'label10
		'
		Me.label10.Location = New System.Drawing.Point(489, 240)
		Me.label10.Size = New System.Drawing.Size(48, 20)
		Me.label10.Text = "CH B3"
		'
		'buttonAutoRead
		'
		Me.buttonAutoRead.Location = New System.Drawing.Point(49, 184)
		Me.buttonAutoRead.Size = New System.Drawing.Size(136, 24)
		Me.buttonAutoRead.Text = "Enable Auto Read"
		'
		'buttonRead
		'
		Me.buttonRead.Location = New System.Drawing.Point(49, 232)
		Me.buttonRead.Size = New System.Drawing.Size(136, 24)
		Me.buttonRead.Text = "Read Counter"
		'
		'textBoxOverA0
		'
		Me.textBoxOverA0.Location = New System.Drawing.Point(305, 192)
		Me.textBoxOverA0.ReadOnly = True
		Me.textBoxOverA0.Size = New System.Drawing.Size(168, 22)
		Me.textBoxOverA0.Text = ""
		'
		'label12
		'
		Me.label12.Location = New System.Drawing.Point(201, 192)
		Me.label12.Text = "Overflow A0"
		'
		'textBoxOverB3
		'
		Me.textBoxOverB3.Location = New System.Drawing.Point(305, 264)
		Me.textBoxOverB3.ReadOnly = True
		Me.textBoxOverB3.Size = New System.Drawing.Size(168, 22)
		Me.textBoxOverB3.Text = ""
		'
		'textBoxB3
		'
		Me.textBoxB3.Location = New System.Drawing.Point(305, 232)
		Me.textBoxB3.ReadOnly = True
		Me.textBoxB3.Size = New System.Drawing.Size(168, 22)
		Me.textBoxB3.Text = ""
		'
		'label13
		'
		Me.label13.Location = New System.Drawing.Point(193, 232)
		Me.label13.Text = "Counter B3 Value"
		'
		'label14
		'
		Me.label14.Location = New System.Drawing.Point(193, 264)
		Me.label14.Text = "Overflow B3"
		'
		'buttonReadXor
		'
		Me.buttonReadXor.Location = New System.Drawing.Point(49, 312)
		Me.buttonReadXor.Size = New System.Drawing.Size(136, 24)
		Me.buttonReadXor.Text = "Read8080XorRegister"
		'
		'buttonReadDiXor
		'
		Me.buttonReadDiXor.Location = New System.Drawing.Point(313, 312)
		Me.buttonReadDiXor.Size = New System.Drawing.Size(136, 24)
		Me.buttonReadDiXor.Text = "Read8080DiXor"
		'
		'timer1
		'
		Me.timer1.Interval = 3
		'
		'textBoxDiXor
		'
		Me.textBoxDiXor.Location = New System.Drawing.Point(457, 312)
		Me.textBoxDiXor.ReadOnly = True
		Me.textBoxDiXor.Size = New System.Drawing.Size(88, 22)
		Me.textBoxDiXor.Text = ""
		'
		'Form1
		'
		Me.Controls.Add(Me.label11)
		Me.Controls.Add(Me.textBoxModeA0)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.buttonReadMode)
		Me.Controls.Add(Me.buttonClrA0)
		Me.Controls.Add(Me.textBoxMode)
		Me.Controls.Add(Me.buttonSetMode)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.textBoxSlot)
		Me.Controls.Add(Me.label1)
		Me.Controls.Add(Me.buttonClrB3)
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
		Me.Controls.Add(Me.textBoxOverA0)
		Me.Controls.Add(Me.label12)
		Me.Controls.Add(Me.textBoxOverB3)
		Me.Controls.Add(Me.textBoxB3)
		Me.Controls.Add(Me.label13)
		Me.Controls.Add(Me.label14)
		Me.Controls.Add(Me.buttonReadXor)
		Me.Controls.Add(Me.buttonReadDiXor)
		Me.Controls.Add(Me.textBoxDiXor)
		Me.Controls.Add(Me.textBoxXor)
		Me.Controls.Add(Me.textBoxA0)
		Me.Text = "UpCount1 I-8080 Demo for Wincon-8000"

	End Sub

End Class
