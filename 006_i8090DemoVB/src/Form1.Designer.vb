Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents comboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents textBoxX As System.Windows.Forms.TextBox
    Friend WithEvents textBoxY As System.Windows.Forms.TextBox
    Friend WithEvents textBoxZ As System.Windows.Forms.TextBox
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents labelMsg As System.Windows.Forms.Label
    Friend WithEvents timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnReset As System.Windows.Forms.Button

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.label6 = New System.Windows.Forms.Label
        Me.comboBox1 = New System.Windows.Forms.ComboBox
        Me.panel1 = New System.Windows.Forms.Panel
        Me.label2 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.textBoxX = New System.Windows.Forms.TextBox
        Me.textBoxY = New System.Windows.Forms.TextBox
        Me.textBoxZ = New System.Windows.Forms.TextBox
        Me.btnRead = New System.Windows.Forms.Button
        Me.label7 = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.labelMsg = New System.Windows.Forms.Label
        Me.timer1 = New System.Windows.Forms.Timer
        Me.btnReset = New System.Windows.Forms.Button
        '
        'label6
        '
        Me.label6.Location = New System.Drawing.Point(64, 80)
        Me.label6.Text = "Select I-8090 in"
        '
        'comboBox1
        '
        Me.comboBox1.Items.Add("1")
        Me.comboBox1.Items.Add("2")
        Me.comboBox1.Items.Add("3")
        Me.comboBox1.Items.Add("4")
        Me.comboBox1.Items.Add("5")
        Me.comboBox1.Items.Add("6")
        Me.comboBox1.Items.Add("7")
        Me.comboBox1.Location = New System.Drawing.Point(176, 80)
        Me.comboBox1.Size = New System.Drawing.Size(64, 20)
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.Aqua
        Me.panel1.Controls.Add(Me.label2)
        Me.panel1.Controls.Add(Me.label1)
        Me.panel1.Controls.Add(Me.label3)
        Me.panel1.Controls.Add(Me.label4)
        Me.panel1.Controls.Add(Me.textBoxX)
        Me.panel1.Controls.Add(Me.textBoxY)
        Me.panel1.Controls.Add(Me.textBoxZ)
        Me.panel1.Enabled = False
        Me.panel1.Location = New System.Drawing.Point(336, 80)
        Me.panel1.Size = New System.Drawing.Size(240, 272)
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("PMingLiU", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label2.Location = New System.Drawing.Point(24, 64)
        Me.label2.Size = New System.Drawing.Size(64, 24)
        Me.label2.Text = "X- axis"
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("PMingLiU", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label1.Location = New System.Drawing.Point(16, 16)
        Me.label1.Size = New System.Drawing.Size(96, 24)
        Me.label1.Text = "Encoder Value"
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("PMingLiU", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label3.Location = New System.Drawing.Point(24, 112)
        Me.label3.Size = New System.Drawing.Size(64, 24)
        Me.label3.Text = "Y- axis"
        '
        'label4
        '
        Me.label4.Font = New System.Drawing.Font("PMingLiU", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label4.Location = New System.Drawing.Point(24, 160)
        Me.label4.Size = New System.Drawing.Size(64, 24)
        Me.label4.Text = "Z- axis"
        '
        'textBoxX
        '
        Me.textBoxX.Location = New System.Drawing.Point(96, 64)
        Me.textBoxX.ReadOnly = True
        Me.textBoxX.Size = New System.Drawing.Size(120, 22)
        Me.textBoxX.Text = ""
        '
        'textBoxY
        '
        Me.textBoxY.Location = New System.Drawing.Point(96, 112)
        Me.textBoxY.ReadOnly = True
        Me.textBoxY.Size = New System.Drawing.Size(120, 22)
        Me.textBoxY.Text = ""
        '
        'textBoxZ
        '
        Me.textBoxZ.Location = New System.Drawing.Point(96, 160)
        Me.textBoxZ.ReadOnly = True
        Me.textBoxZ.Size = New System.Drawing.Size(120, 22)
        Me.textBoxZ.Text = ""
        '
        'btnRead
        '
        Me.btnRead.Enabled = False
        Me.btnRead.Location = New System.Drawing.Point(88, 184)
        Me.btnRead.Size = New System.Drawing.Size(152, 32)
        Me.btnRead.Text = "Read Encoder Enable"
        '
        'label7
        '
        Me.label7.Location = New System.Drawing.Point(248, 80)
        Me.label7.Size = New System.Drawing.Size(48, 20)
        Me.label7.Text = "Slot"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(88, 320)
        Me.btnExit.Size = New System.Drawing.Size(152, 32)
        Me.btnExit.Text = "Exit"
        '
        'labelMsg
        '
        Me.labelMsg.Location = New System.Drawing.Point(56, 24)
        Me.labelMsg.Size = New System.Drawing.Size(272, 20)
        Me.labelMsg.Text = "I-8090"
        '
        'timer1
        '
        Me.timer1.Interval = 5
        '
        'btnReset
        '
        Me.btnReset.Enabled = False
        Me.btnReset.Location = New System.Drawing.Point(88, 256)
        Me.btnReset.Size = New System.Drawing.Size(152, 32)
        Me.btnReset.Text = "Reset  Encoder"
        '
        'Form1
        '
        Me.Controls.Add(Me.comboBox1)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.labelMsg)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.label6)
        Me.Text = "Form1"

    End Sub
End Class
