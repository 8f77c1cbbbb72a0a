Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents textBoxReadType As System.Windows.Forms.TextBox
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents textBoxReadFormat As System.Windows.Forms.TextBox
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents textBoxReadErrorCode As System.Windows.Forms.TextBox
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents buttonExit As System.Windows.Forms.Button
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents comboBoxSlot As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxCOMPort As System.Windows.Forms.TextBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    Friend WithEvents buttonSetConfig As System.Windows.Forms.Button
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents textBoxTypeCode As System.Windows.Forms.TextBox
    Friend WithEvents textBoxSetErrorCode As System.Windows.Forms.TextBox
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents textBoxFormat As System.Windows.Forms.TextBox
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents label12 As System.Windows.Forms.Label


#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents buttonReadConfig As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.panel1 = New System.Windows.Forms.Panel
        Me.label9 = New System.Windows.Forms.Label
        Me.textBoxReadType = New System.Windows.Forms.TextBox
        Me.label3 = New System.Windows.Forms.Label
        Me.buttonReadConfig = New System.Windows.Forms.Button
        Me.label4 = New System.Windows.Forms.Label
        Me.textBoxReadFormat = New System.Windows.Forms.TextBox
        Me.label5 = New System.Windows.Forms.Label
        Me.textBoxReadErrorCode = New System.Windows.Forms.TextBox
        Me.label10 = New System.Windows.Forms.Label
        Me.buttonExit = New System.Windows.Forms.Button
        Me.label2 = New System.Windows.Forms.Label
        Me.comboBoxSlot = New System.Windows.Forms.ComboBox
        Me.textBoxCOMPort = New System.Windows.Forms.TextBox
        Me.label1 = New System.Windows.Forms.Label
        Me.panel2 = New System.Windows.Forms.Panel
        Me.buttonSetConfig = New System.Windows.Forms.Button
        Me.label6 = New System.Windows.Forms.Label
        Me.textBoxTypeCode = New System.Windows.Forms.TextBox
        Me.textBoxSetErrorCode = New System.Windows.Forms.TextBox
        Me.label7 = New System.Windows.Forms.Label
        Me.textBoxFormat = New System.Windows.Forms.TextBox
        Me.label8 = New System.Windows.Forms.Label
        Me.label11 = New System.Windows.Forms.Label
        Me.label12 = New System.Windows.Forms.Label
        Me.panel1.BackColor = System.Drawing.Color.DimGray
        Me.panel1.Controls.Add(Me.label9)
        Me.panel1.Controls.Add(Me.textBoxReadType)
        Me.panel1.Controls.Add(Me.label3)
        Me.panel1.Controls.Add(Me.buttonReadConfig)
        Me.panel1.Controls.Add(Me.label4)
        Me.panel1.Controls.Add(Me.textBoxReadFormat)
        Me.panel1.Controls.Add(Me.label5)
        Me.panel1.Controls.Add(Me.textBoxReadErrorCode)
        Me.panel1.Controls.Add(Me.label10)
        Me.panel1.Location = New System.Drawing.Point(9, 91)
        Me.panel1.Size = New System.Drawing.Size(231, 184)
        '
        'label9
        '
        Me.label9.Location = New System.Drawing.Point(176, 56)
        Me.label9.Size = New System.Drawing.Size(32, 20)
        Me.label9.Text = "(Hex)"
        '
        'textBoxReadType
        '
        Me.textBoxReadType.Location = New System.Drawing.Point(104, 55)
        Me.textBoxReadType.ReadOnly = True
        Me.textBoxReadType.Size = New System.Drawing.Size(64, 22)
        Me.textBoxReadType.Text = ""
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(32, 56)
        Me.label3.Size = New System.Drawing.Size(64, 20)
        Me.label3.Text = "Type Code"
        '
        'buttonReadConfig
        '
        Me.buttonReadConfig.Location = New System.Drawing.Point(8, 16)
        Me.buttonReadConfig.Size = New System.Drawing.Size(216, 20)
        Me.buttonReadConfig.Text = "Read Current Moudle Configuration"
        '
        'label4
        '
        Me.label4.Location = New System.Drawing.Point(32, 96)
        Me.label4.Size = New System.Drawing.Size(64, 20)
        Me.label4.Text = "Format"
        '
        'textBoxReadFormat
        '
        Me.textBoxReadFormat.Location = New System.Drawing.Point(104, 95)
        Me.textBoxReadFormat.ReadOnly = True
        Me.textBoxReadFormat.Size = New System.Drawing.Size(64, 22)
        Me.textBoxReadFormat.Text = ""
        '
        'label5
        '
        Me.label5.Location = New System.Drawing.Point(32, 144)
        Me.label5.Size = New System.Drawing.Size(104, 20)
        Me.label5.Text = "Return Error Code"
        '
        'textBoxReadErrorCode
        '
        Me.textBoxReadErrorCode.Location = New System.Drawing.Point(152, 143)
        Me.textBoxReadErrorCode.ReadOnly = True
        Me.textBoxReadErrorCode.Size = New System.Drawing.Size(56, 22)
        Me.textBoxReadErrorCode.Text = ""
        '
        'label10
        '
        Me.label10.Location = New System.Drawing.Point(176, 96)
        Me.label10.Size = New System.Drawing.Size(32, 20)
        Me.label10.Text = "(Hex)"
        '
        'buttonExit
        '
        Me.buttonExit.Location = New System.Drawing.Point(384, 35)
        Me.buttonExit.Size = New System.Drawing.Size(72, 32)
        Me.buttonExit.Text = "Exit"
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(72, 51)
        Me.label2.Text = "Change Slot"
        '
        'comboBoxSlot
        '
        Me.comboBoxSlot.Items.Add("1")
        Me.comboBoxSlot.Items.Add("2")
        Me.comboBoxSlot.Items.Add("3")
        Me.comboBoxSlot.Items.Add("4")
        Me.comboBoxSlot.Items.Add("5")
        Me.comboBoxSlot.Items.Add("6")
        Me.comboBoxSlot.Items.Add("7")
        Me.comboBoxSlot.Location = New System.Drawing.Point(208, 51)
        Me.comboBoxSlot.Size = New System.Drawing.Size(72, 20)
        '
        'textBoxCOMPort
        '
        Me.textBoxCOMPort.Location = New System.Drawing.Point(208, 11)
        Me.textBoxCOMPort.ReadOnly = True
        Me.textBoxCOMPort.Size = New System.Drawing.Size(136, 22)
        Me.textBoxCOMPort.Text = ""
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(48, 19)
        Me.label1.Size = New System.Drawing.Size(160, 16)
        Me.label1.Text = "The WinCon COM1 State"
        '
        'panel2
        '
        Me.panel2.BackColor = System.Drawing.Color.DimGray
        Me.panel2.Controls.Add(Me.buttonSetConfig)
        Me.panel2.Controls.Add(Me.label6)
        Me.panel2.Controls.Add(Me.textBoxTypeCode)
        Me.panel2.Controls.Add(Me.textBoxSetErrorCode)
        Me.panel2.Controls.Add(Me.label7)
        Me.panel2.Controls.Add(Me.textBoxFormat)
        Me.panel2.Controls.Add(Me.label8)
        Me.panel2.Controls.Add(Me.label11)
        Me.panel2.Controls.Add(Me.label12)
        Me.panel2.Location = New System.Drawing.Point(250, 91)
        Me.panel2.Size = New System.Drawing.Size(231, 184)
        '
        'buttonSetConfig
        '
        Me.buttonSetConfig.Location = New System.Drawing.Point(8, 16)
        Me.buttonSetConfig.Size = New System.Drawing.Size(216, 20)
        Me.buttonSetConfig.Text = "Setting Module Configuration"
        '
        'label6
        '
        Me.label6.Location = New System.Drawing.Point(32, 56)
        Me.label6.Size = New System.Drawing.Size(64, 20)
        Me.label6.Text = "Type Code"
        '
        'textBoxTypeCode
        '
        Me.textBoxTypeCode.Location = New System.Drawing.Point(96, 56)
        Me.textBoxTypeCode.Size = New System.Drawing.Size(64, 22)
        Me.textBoxTypeCode.Text = "0"
        '
        'textBoxSetErrorCode
        '
        Me.textBoxSetErrorCode.Location = New System.Drawing.Point(144, 143)
        Me.textBoxSetErrorCode.ReadOnly = True
        Me.textBoxSetErrorCode.Size = New System.Drawing.Size(56, 22)
        Me.textBoxSetErrorCode.Text = ""
        '
        'label7
        '
        Me.label7.Location = New System.Drawing.Point(32, 96)
        Me.label7.Size = New System.Drawing.Size(64, 20)
        Me.label7.Text = "Format"
        '
        'textBoxFormat
        '
        Me.textBoxFormat.Location = New System.Drawing.Point(96, 96)
        Me.textBoxFormat.Size = New System.Drawing.Size(64, 22)
        Me.textBoxFormat.Text = "0"
        '
        'label8
        '
        Me.label8.Location = New System.Drawing.Point(24, 144)
        Me.label8.Size = New System.Drawing.Size(104, 20)
        Me.label8.Text = "Return Error Code"
        '
        'label11
        '
        Me.label11.Location = New System.Drawing.Point(168, 56)
        Me.label11.Size = New System.Drawing.Size(40, 20)
        Me.label11.Text = "(Hex)"
        '
        'label12
        '
        Me.label12.Location = New System.Drawing.Point(168, 96)
        Me.label12.Size = New System.Drawing.Size(40, 20)
        Me.label12.Text = "(Hex)"
        '
        'Form1
        '
        Me.BackColor = System.Drawing.Color.DarkCyan
        Me.ClientSize = New System.Drawing.Size(490, 287)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.buttonExit)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.comboBoxSlot)
        Me.Controls.Add(Me.textBoxCOMPort)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.panel2)
        Me.Location = New System.Drawing.Point(70, 90)
        Me.Text = "The Demo is to set I-87K Modules Configuration"

    End Sub

#End Region

End Class
