Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnManualDI As System.Windows.Forms.Button
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents panelDI0 As System.Windows.Forms.Panel
    Friend WithEvents panelDI6 As System.Windows.Forms.Panel
    Friend WithEvents btnDO As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents label16 As System.Windows.Forms.Label
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents AO3 As System.Windows.Forms.TextBox
    Friend WithEvents AO2 As System.Windows.Forms.TextBox
    Friend WithEvents AO1 As System.Windows.Forms.TextBox
    Friend WithEvents AO0 As System.Windows.Forms.TextBox
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents btnAO As System.Windows.Forms.Button
    Friend WithEvents panel10 As System.Windows.Forms.Panel
    Friend WithEvents btnManualAI As System.Windows.Forms.Button
    Friend WithEvents btnAutoScanAI As System.Windows.Forms.Button
    Friend WithEvents AI5 As System.Windows.Forms.TextBox
    Friend WithEvents AI7 As System.Windows.Forms.TextBox
    Friend WithEvents AI6 As System.Windows.Forms.TextBox
    Friend WithEvents AI4 As System.Windows.Forms.TextBox
    Friend WithEvents label25 As System.Windows.Forms.Label
    Friend WithEvents label24 As System.Windows.Forms.Label
    Friend WithEvents label23 As System.Windows.Forms.Label
    Friend WithEvents label22 As System.Windows.Forms.Label
    Friend WithEvents label21 As System.Windows.Forms.Label
    Friend WithEvents label20 As System.Windows.Forms.Label
    Friend WithEvents label19 As System.Windows.Forms.Label
    Friend WithEvents panelDI5 As System.Windows.Forms.Panel
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents panelDI4 As System.Windows.Forms.Panel
    Friend WithEvents panelDI3 As System.Windows.Forms.Panel
    Friend WithEvents label18 As System.Windows.Forms.Label
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents panelDI2 As System.Windows.Forms.Panel
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents panelDI1 As System.Windows.Forms.Panel
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents checkBoxDO7 As System.Windows.Forms.CheckBox
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents checkBoxDO6 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO5 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO4 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO3 As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxDO2 As System.Windows.Forms.CheckBox
    Friend WithEvents AI0 As System.Windows.Forms.TextBox
    Friend WithEvents checkBoxDO1 As System.Windows.Forms.CheckBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents panelDI7 As System.Windows.Forms.Panel
    Friend WithEvents checkBoxDO0 As System.Windows.Forms.CheckBox
    Friend WithEvents btnAutoScanDI As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents panel11 As System.Windows.Forms.Panel
    Friend WithEvents label17 As System.Windows.Forms.Label
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents AI1 As System.Windows.Forms.TextBox
    Friend WithEvents AI2 As System.Windows.Forms.TextBox
    Friend WithEvents AI3 As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private Sub InitializeComponent()
        Me.panel1 = New System.Windows.Forms.Panel
        Me.btnManualDI = New System.Windows.Forms.Button
        Me.label4 = New System.Windows.Forms.Label
        Me.panelDI0 = New System.Windows.Forms.Panel
        Me.btnDO = New System.Windows.Forms.Button
        Me.checkBoxDO0 = New System.Windows.Forms.CheckBox
        Me.label1 = New System.Windows.Forms.Label
        Me.checkBoxDO1 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO2 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO3 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO4 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO5 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO6 = New System.Windows.Forms.CheckBox
        Me.checkBoxDO7 = New System.Windows.Forms.CheckBox
        Me.label5 = New System.Windows.Forms.Label
        Me.panelDI1 = New System.Windows.Forms.Panel
        Me.label6 = New System.Windows.Forms.Label
        Me.panelDI2 = New System.Windows.Forms.Panel
        Me.label7 = New System.Windows.Forms.Label
        Me.panelDI3 = New System.Windows.Forms.Panel
        Me.panelDI4 = New System.Windows.Forms.Panel
        Me.label8 = New System.Windows.Forms.Label
        Me.label9 = New System.Windows.Forms.Label
        Me.panelDI5 = New System.Windows.Forms.Panel
        Me.panelDI6 = New System.Windows.Forms.Panel
        Me.label10 = New System.Windows.Forms.Label
        Me.label11 = New System.Windows.Forms.Label
        Me.panelDI7 = New System.Windows.Forms.Panel
        Me.btnAutoScanDI = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.label2 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.panel11 = New System.Windows.Forms.Panel
        Me.label17 = New System.Windows.Forms.Label
        Me.AI1 = New System.Windows.Forms.TextBox
        Me.AI3 = New System.Windows.Forms.TextBox
        Me.AI2 = New System.Windows.Forms.TextBox
        Me.AI0 = New System.Windows.Forms.TextBox
        Me.label18 = New System.Windows.Forms.Label
        Me.label19 = New System.Windows.Forms.Label
        Me.label20 = New System.Windows.Forms.Label
        Me.label21 = New System.Windows.Forms.Label
        Me.label22 = New System.Windows.Forms.Label
        Me.label23 = New System.Windows.Forms.Label
        Me.label24 = New System.Windows.Forms.Label
        Me.label25 = New System.Windows.Forms.Label
        Me.AI4 = New System.Windows.Forms.TextBox
        Me.AI6 = New System.Windows.Forms.TextBox
        Me.AI7 = New System.Windows.Forms.TextBox
        Me.AI5 = New System.Windows.Forms.TextBox
        Me.btnAutoScanAI = New System.Windows.Forms.Button
        Me.btnManualAI = New System.Windows.Forms.Button
        Me.panel10 = New System.Windows.Forms.Panel
        Me.btnAO = New System.Windows.Forms.Button
        Me.label13 = New System.Windows.Forms.Label
        Me.label12 = New System.Windows.Forms.Label
        Me.AO0 = New System.Windows.Forms.TextBox
        Me.AO1 = New System.Windows.Forms.TextBox
        Me.AO2 = New System.Windows.Forms.TextBox
        Me.AO3 = New System.Windows.Forms.TextBox
        Me.label14 = New System.Windows.Forms.Label
        Me.label15 = New System.Windows.Forms.Label
        Me.label16 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.Timer2 = New System.Windows.Forms.Timer
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.Aquamarine
        Me.panel1.Controls.Add(Me.btnManualDI)
        Me.panel1.Controls.Add(Me.label4)
        Me.panel1.Controls.Add(Me.panelDI0)
        Me.panel1.Controls.Add(Me.btnDO)
        Me.panel1.Controls.Add(Me.checkBoxDO0)
        Me.panel1.Controls.Add(Me.label1)
        Me.panel1.Controls.Add(Me.checkBoxDO1)
        Me.panel1.Controls.Add(Me.checkBoxDO2)
        Me.panel1.Controls.Add(Me.checkBoxDO3)
        Me.panel1.Controls.Add(Me.checkBoxDO4)
        Me.panel1.Controls.Add(Me.checkBoxDO5)
        Me.panel1.Controls.Add(Me.checkBoxDO6)
        Me.panel1.Controls.Add(Me.checkBoxDO7)
        Me.panel1.Controls.Add(Me.label5)
        Me.panel1.Controls.Add(Me.panelDI1)
        Me.panel1.Controls.Add(Me.label6)
        Me.panel1.Controls.Add(Me.panelDI2)
        Me.panel1.Controls.Add(Me.label7)
        Me.panel1.Controls.Add(Me.panelDI3)
        Me.panel1.Controls.Add(Me.panelDI4)
        Me.panel1.Controls.Add(Me.label8)
        Me.panel1.Controls.Add(Me.label9)
        Me.panel1.Controls.Add(Me.panelDI5)
        Me.panel1.Controls.Add(Me.panelDI6)
        Me.panel1.Controls.Add(Me.label10)
        Me.panel1.Controls.Add(Me.label11)
        Me.panel1.Controls.Add(Me.panelDI7)
        Me.panel1.Controls.Add(Me.btnAutoScanDI)
        Me.panel1.Size = New System.Drawing.Size(632, 184)
        '
        'btnManualDI
        '
        Me.btnManualDI.Location = New System.Drawing.Point(328, 152)
        Me.btnManualDI.Size = New System.Drawing.Size(120, 24)
        Me.btnManualDI.Text = "Manual Scan DI"
        '
        'label4
        '
        Me.label4.Location = New System.Drawing.Point(48, 120)
        Me.label4.Size = New System.Drawing.Size(32, 20)
        Me.label4.Text = "DI0"
        '
        'panelDI0
        '
        Me.panelDI0.BackColor = System.Drawing.Color.Black
        Me.panelDI0.Location = New System.Drawing.Point(24, 120)
        Me.panelDI0.Size = New System.Drawing.Size(16, 16)
        '
        'btnDO
        '
        Me.btnDO.Location = New System.Drawing.Point(240, 80)
        Me.btnDO.Size = New System.Drawing.Size(128, 24)
        Me.btnDO.Text = "Digital Output"
        '
        'checkBoxDO0
        '
        Me.checkBoxDO0.Location = New System.Drawing.Point(24, 48)
        Me.checkBoxDO0.Size = New System.Drawing.Size(64, 20)
        Me.checkBoxDO0.Text = "DO0"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(16, 16)
        Me.label1.Size = New System.Drawing.Size(400, 20)
        Me.label1.Text = "DI/DO test  the I-87055 module plug in the slot 1 of the Wincon-8000"
        '
        'checkBoxDO1
        '
        Me.checkBoxDO1.Location = New System.Drawing.Point(96, 48)
        Me.checkBoxDO1.Size = New System.Drawing.Size(64, 20)
        Me.checkBoxDO1.Text = "DO1"
        '
        'checkBoxDO2
        '
        Me.checkBoxDO2.Location = New System.Drawing.Point(168, 48)
        Me.checkBoxDO2.Size = New System.Drawing.Size(64, 20)
        Me.checkBoxDO2.Text = "DO2"
        '
        'checkBoxDO3
        '
        Me.checkBoxDO3.Location = New System.Drawing.Point(240, 48)
        Me.checkBoxDO3.Size = New System.Drawing.Size(64, 20)
        Me.checkBoxDO3.Text = "DO3"
        '
        'checkBoxDO4
        '
        Me.checkBoxDO4.Location = New System.Drawing.Point(312, 48)
        Me.checkBoxDO4.Size = New System.Drawing.Size(64, 20)
        Me.checkBoxDO4.Text = "DO4"
        '
        'checkBoxDO5
        '
        Me.checkBoxDO5.Location = New System.Drawing.Point(384, 48)
        Me.checkBoxDO5.Size = New System.Drawing.Size(64, 20)
        Me.checkBoxDO5.Text = "DO5"
        '
        'checkBoxDO6
        '
        Me.checkBoxDO6.Location = New System.Drawing.Point(456, 48)
        Me.checkBoxDO6.Size = New System.Drawing.Size(64, 20)
        Me.checkBoxDO6.Text = "DO6"
        '
        'checkBoxDO7
        '
        Me.checkBoxDO7.Location = New System.Drawing.Point(528, 48)
        Me.checkBoxDO7.Size = New System.Drawing.Size(64, 20)
        Me.checkBoxDO7.Text = "DO7"
        '
        'label5
        '
        Me.label5.Location = New System.Drawing.Point(120, 120)
        Me.label5.Size = New System.Drawing.Size(32, 20)
        Me.label5.Text = "DI1"
        '
        'panelDI1
        '
        Me.panelDI1.BackColor = System.Drawing.Color.Black
        Me.panelDI1.Location = New System.Drawing.Point(96, 120)
        Me.panelDI1.Size = New System.Drawing.Size(16, 16)
        '
        'label6
        '
        Me.label6.Location = New System.Drawing.Point(192, 120)
        Me.label6.Size = New System.Drawing.Size(32, 20)
        Me.label6.Text = "DI2"
        '
        'panelDI2
        '
        Me.panelDI2.BackColor = System.Drawing.Color.Black
        Me.panelDI2.Location = New System.Drawing.Point(168, 120)
        Me.panelDI2.Size = New System.Drawing.Size(16, 16)
        '
        'label7
        '
        Me.label7.Location = New System.Drawing.Point(264, 120)
        Me.label7.Size = New System.Drawing.Size(32, 20)
        Me.label7.Text = "DI3"
        '
        'panelDI3
        '
        Me.panelDI3.BackColor = System.Drawing.Color.Black
        Me.panelDI3.Location = New System.Drawing.Point(240, 120)
        Me.panelDI3.Size = New System.Drawing.Size(16, 16)
        '
        'panelDI4
        '
        Me.panelDI4.BackColor = System.Drawing.Color.Black
        Me.panelDI4.Location = New System.Drawing.Point(312, 120)
        Me.panelDI4.Size = New System.Drawing.Size(16, 16)
        '
        'label8
        '
        Me.label8.Location = New System.Drawing.Point(336, 120)
        Me.label8.Size = New System.Drawing.Size(32, 20)
        Me.label8.Text = "DI4"
        '
        'label9
        '
        Me.label9.Location = New System.Drawing.Point(408, 120)
        Me.label9.Size = New System.Drawing.Size(32, 20)
        Me.label9.Text = "DI5"
        '
        'panelDI5
        '
        Me.panelDI5.BackColor = System.Drawing.Color.Black
        Me.panelDI5.Location = New System.Drawing.Point(384, 120)
        Me.panelDI5.Size = New System.Drawing.Size(16, 16)
        '
        'panelDI6
        '
        Me.panelDI6.BackColor = System.Drawing.Color.Black
        Me.panelDI6.Location = New System.Drawing.Point(456, 120)
        Me.panelDI6.Size = New System.Drawing.Size(16, 16)
        '
        'label10
        '
        Me.label10.Location = New System.Drawing.Point(480, 120)
        Me.label10.Size = New System.Drawing.Size(32, 20)
        Me.label10.Text = "DI6"
        '
        'label11
        '
        Me.label11.Location = New System.Drawing.Point(552, 120)
        Me.label11.Size = New System.Drawing.Size(32, 20)
        Me.label11.Text = "DI7"
        '
        'panelDI7
        '
        Me.panelDI7.BackColor = System.Drawing.Color.Black
        Me.panelDI7.Location = New System.Drawing.Point(528, 120)
        Me.panelDI7.Size = New System.Drawing.Size(16, 16)
        '
        'btnAutoScanDI
        '
        Me.btnAutoScanDI.Location = New System.Drawing.Point(152, 152)
        Me.btnAutoScanDI.Size = New System.Drawing.Size(144, 24)
        Me.btnAutoScanDI.Text = "Auto Scan DI Enable"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(496, 200)
        Me.btnExit.Size = New System.Drawing.Size(96, 32)
        Me.btnExit.Text = "Exit"
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(40, 200)
        Me.label2.Size = New System.Drawing.Size(400, 20)
        Me.label2.Text = "AI test  the I-87017 module plug in the slot 3 of the Wincon-8000"
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(40, 224)
        Me.label3.Size = New System.Drawing.Size(400, 20)
        Me.label3.Text = "AO test  the I-87024 module plug in the slot 2 of the Wincon-8000"
        '
        'panel11
        '
        Me.panel11.BackColor = System.Drawing.Color.Orchid
        Me.panel11.Controls.Add(Me.label17)
        Me.panel11.Controls.Add(Me.AI1)
        Me.panel11.Controls.Add(Me.AI3)
        Me.panel11.Controls.Add(Me.AI2)
        Me.panel11.Controls.Add(Me.AI0)
        Me.panel11.Controls.Add(Me.label18)
        Me.panel11.Controls.Add(Me.label19)
        Me.panel11.Controls.Add(Me.label20)
        Me.panel11.Controls.Add(Me.label21)
        Me.panel11.Controls.Add(Me.label22)
        Me.panel11.Controls.Add(Me.label23)
        Me.panel11.Controls.Add(Me.label24)
        Me.panel11.Controls.Add(Me.label25)
        Me.panel11.Controls.Add(Me.AI4)
        Me.panel11.Controls.Add(Me.AI6)
        Me.panel11.Controls.Add(Me.AI7)
        Me.panel11.Controls.Add(Me.AI5)
        Me.panel11.Controls.Add(Me.btnAutoScanAI)
        Me.panel11.Controls.Add(Me.btnManualAI)
        Me.panel11.Location = New System.Drawing.Point(264, 248)
        Me.panel11.Size = New System.Drawing.Size(368, 168)
        '
        'label17
        '
        Me.label17.Location = New System.Drawing.Point(16, 8)
        Me.label17.Size = New System.Drawing.Size(56, 20)
        Me.label17.Text = "I-87017"
        '
        'AI1
        '
        Me.AI1.Location = New System.Drawing.Point(72, 72)
        Me.AI1.ReadOnly = True
        Me.AI1.Size = New System.Drawing.Size(88, 22)
        Me.AI1.Text = ""
        '
        'AI3
        '
        Me.AI3.Location = New System.Drawing.Point(72, 136)
        Me.AI3.ReadOnly = True
        Me.AI3.Size = New System.Drawing.Size(88, 22)
        Me.AI3.Text = ""
        '
        'AI2
        '
        Me.AI2.Location = New System.Drawing.Point(72, 104)
        Me.AI2.ReadOnly = True
        Me.AI2.Size = New System.Drawing.Size(88, 22)
        Me.AI2.Text = ""
        '
        'AI0
        '
        Me.AI0.Location = New System.Drawing.Point(72, 40)
        Me.AI0.ReadOnly = True
        Me.AI0.Size = New System.Drawing.Size(88, 22)
        Me.AI0.Text = ""
        '
        'label18
        '
        Me.label18.Location = New System.Drawing.Point(8, 104)
        Me.label18.Size = New System.Drawing.Size(64, 20)
        Me.label18.Text = "channel 2"
        '
        'label19
        '
        Me.label19.Location = New System.Drawing.Point(8, 72)
        Me.label19.Size = New System.Drawing.Size(64, 20)
        Me.label19.Text = "channel 1"
        '
        'label20
        '
        Me.label20.Location = New System.Drawing.Point(8, 136)
        Me.label20.Size = New System.Drawing.Size(64, 20)
        Me.label20.Text = "channel 3"
        '
        'label21
        '
        Me.label21.Location = New System.Drawing.Point(8, 48)
        Me.label21.Size = New System.Drawing.Size(64, 20)
        Me.label21.Text = "channel 0"
        '
        'label22
        '
        Me.label22.Location = New System.Drawing.Point(184, 48)
        Me.label22.Size = New System.Drawing.Size(64, 20)
        Me.label22.Text = "channel 4"
        '
        'label23
        '
        Me.label23.Location = New System.Drawing.Point(184, 136)
        Me.label23.Size = New System.Drawing.Size(64, 20)
        Me.label23.Text = "channel 7"
        '
        'label24
        '
        Me.label24.Location = New System.Drawing.Point(184, 72)
        Me.label24.Size = New System.Drawing.Size(64, 20)
        Me.label24.Text = "channel 5"
        '
        'label25
        '
        Me.label25.Location = New System.Drawing.Point(184, 104)
        Me.label25.Size = New System.Drawing.Size(64, 20)
        Me.label25.Text = "channel 6"
        '
        'AI4
        '
        Me.AI4.Location = New System.Drawing.Point(256, 40)
        Me.AI4.ReadOnly = True
        Me.AI4.Size = New System.Drawing.Size(88, 22)
        Me.AI4.Text = ""
        '
        'AI6
        '
        Me.AI6.Location = New System.Drawing.Point(256, 104)
        Me.AI6.ReadOnly = True
        Me.AI6.Size = New System.Drawing.Size(88, 22)
        Me.AI6.Text = ""
        '
        'AI7
        '
        Me.AI7.Location = New System.Drawing.Point(256, 136)
        Me.AI7.ReadOnly = True
        Me.AI7.Size = New System.Drawing.Size(88, 22)
        Me.AI7.Text = ""
        '
        'AI5
        '
        Me.AI5.Location = New System.Drawing.Point(256, 72)
        Me.AI5.ReadOnly = True
        Me.AI5.Size = New System.Drawing.Size(88, 22)
        Me.AI5.Text = ""
        '
        'btnAutoScanAI
        '
        Me.btnAutoScanAI.Location = New System.Drawing.Point(88, 8)
        Me.btnAutoScanAI.Size = New System.Drawing.Size(144, 24)
        Me.btnAutoScanAI.Text = "Auto Scan AI Enable"
        '
        'btnManualAI
        '
        Me.btnManualAI.Location = New System.Drawing.Point(240, 8)
        Me.btnManualAI.Size = New System.Drawing.Size(120, 24)
        Me.btnManualAI.Text = "Manual Scan AI"
        '
        'panel10
        '
        Me.panel10.BackColor = System.Drawing.Color.Orange
        Me.panel10.Controls.Add(Me.btnAO)
        Me.panel10.Controls.Add(Me.label13)
        Me.panel10.Controls.Add(Me.label12)
        Me.panel10.Controls.Add(Me.AO0)
        Me.panel10.Controls.Add(Me.AO1)
        Me.panel10.Controls.Add(Me.AO2)
        Me.panel10.Controls.Add(Me.AO3)
        Me.panel10.Controls.Add(Me.label14)
        Me.panel10.Controls.Add(Me.label15)
        Me.panel10.Controls.Add(Me.label16)
        Me.panel10.Location = New System.Drawing.Point(0, 248)
        Me.panel10.Size = New System.Drawing.Size(264, 168)
        '
        'btnAO
        '
        Me.btnAO.Location = New System.Drawing.Point(120, 8)
        Me.btnAO.Size = New System.Drawing.Size(112, 24)
        Me.btnAO.Text = "Analog Output"
        '
        'label13
        '
        Me.label13.Location = New System.Drawing.Point(24, 48)
        Me.label13.Size = New System.Drawing.Size(80, 20)
        Me.label13.Text = "channel 0"
        '
        'label12
        '
        Me.label12.Location = New System.Drawing.Point(8, 8)
        Me.label12.Size = New System.Drawing.Size(56, 20)
        Me.label12.Text = "I-87024"
        '
        'AO0
        '
        Me.AO0.Location = New System.Drawing.Point(120, 40)
        Me.AO0.Text = "0"
        '
        'AO1
        '
        Me.AO1.Location = New System.Drawing.Point(120, 72)
        Me.AO1.Text = "0"
        '
        'AO2
        '
        Me.AO2.Location = New System.Drawing.Point(120, 104)
        Me.AO2.Text = "0"
        '
        'AO3
        '
        Me.AO3.Location = New System.Drawing.Point(120, 136)
        Me.AO3.Text = "0"
        '
        'label14
        '
        Me.label14.Location = New System.Drawing.Point(24, 72)
        Me.label14.Size = New System.Drawing.Size(80, 20)
        Me.label14.Text = "channel 1"
        '
        'label15
        '
        Me.label15.Location = New System.Drawing.Point(24, 104)
        Me.label15.Size = New System.Drawing.Size(80, 20)
        Me.label15.Text = "channel 2"
        '
        'label16
        '
        Me.label16.Location = New System.Drawing.Point(24, 136)
        Me.label16.Size = New System.Drawing.Size(80, 20)
        Me.label16.Text = "channel 3"
        '
        'Form1
        '
        Me.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Controls.Add(Me.panel11)
        Me.Controls.Add(Me.panel10)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.panel1)
        Me.Text = "Demo I-87K modules inside the Wincon-8000"

    End Sub

End Class
