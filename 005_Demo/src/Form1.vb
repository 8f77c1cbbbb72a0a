' Runs a demo form that passes serial settings and I/O commands to the UART, i87055, i87017 and
' i87024 calls imported from DCONCE.Dcon. The Public fields hold the port, framing, timeout,
' checksum flag and three addresses, and each control's handler updates one of them. Every command
' reads those fields at the moment it runs. buttonOpenCOM hands the framing to UART.Open_Com, and
' the checkbox, button and timer handlers then pass port, an address, checksum and timeout with
' each call. Closing the form closes the port first and reopens it if the user cancels.
Imports System.ComponentModel
Imports DCONCE.Dcon

Public Class Form1

    'Global Variable
    Public port As Byte = 2
    ''' <summary>
    ''' Has no initializer and is first set in Form1_Load from the baud rate box.
    ''' </summary>
    Public baudrate As UInt32
    Public databit As Byte = 8
    Public parity As Byte = 0
    Public stopbit As Byte = 0
    ''' <summary>
    ''' Has no initializer and is first set in Form1_Load. After that, only
    ''' textBoxTimeOut_TextChanged changes it.
    ''' </summary>
    Public timeout As UInt16
    Public checksum As Byte = 0
    ''' <summary>
    ''' The three addresses start at the same values that Form1_Load writes into their combo boxes,
    ''' so the fields and the boxes agree from the start.
    ''' </summary>
    Public addr_87055 As Byte = 6
    Public addr_87017 As Byte = 4
    Public addr_87024 As Byte = 5

    Public Sub New()
        ' InitializeComponent must run before any handler touches a control, since it creates
        ' them.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Shared Sub Main()
        ' The new Form1 becomes the main form, so closing it ends Run and the program.
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        comboBoxComPort.Text = "2"
        comboBoxBaudRate.Text = "9600"
        comboBoxData.Text = "8"
        comboBoxParity.Text = "None"
        comboBoxStop.Text = "1"

        ' Convert.ToUInt16 throws FormatException if textBoxTimeOut does not hold a number at
        ' load. The TextChanged handler uses TryParse instead.
        baudrate = Convert.ToUInt32(comboBoxBaudRate.Text)
        timeout = Convert.ToUInt16(textBoxTimeOut.Text)

        comboBox87055.Text = "6"
        comboBox87017.Text = "4"
        comboBox87024.Text = "5"
    End Sub

    Private Sub comboBoxComPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxComPort.SelectedIndexChanged
        ' The port number is parsed from the item text, so selecting "3" makes port 3.
        port = Convert.ToByte(comboBoxComPort.SelectedItem.ToString)
    End Sub

    Private Sub comboBoxBaudRate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxBaudRate.SelectedIndexChanged
        baudrate = Convert.ToUInt32(comboBoxBaudRate.SelectedItem.ToString)
    End Sub

    Private Sub comboBoxData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxData.SelectedIndexChanged
        databit = Convert.ToByte(comboBoxData.SelectedItem.ToString)
    End Sub

    Private Sub comboBoxParity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxParity.SelectedIndexChanged
        ' The index becomes the value directly, so None at index 0 gives parity 0. An index
        ' outside 0 to 2, such as -1 with no selection, leaves parity unchanged.
        Select Case comboBoxParity.SelectedIndex
            Case 0
                parity = 0
            Case 1
                parity = 1
            Case 2
                parity = 2
        End Select
    End Sub

    Private Sub comboBoxStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxStop.SelectedIndexChanged
        ' The index, not the shown text, is stored. The "1" set in Form1_Load is index 0 and gives
        ' stopbit 0, which matches the field's initial value.
        Select Case comboBoxStop.SelectedIndex
            Case 0
                stopbit = 0
            Case 1
                stopbit = 1
            Case 2
                stopbit = 2
        End Select
    End Sub

    Private Sub textBoxTimeOut_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxTimeOut.TextChanged
        Dim value As UInt16
        ' Empty, non-numeric or out-of-range text leaves the previous timeout in place. For
        ' example, "70000" is too large for UInt16.
        If UInt16.TryParse(textBoxTimeOut.Text, value) Then
            timeout = value
        End If
    End Sub

    Private Sub checkBoxCheckSum_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxCheckSum.CheckStateChanged
        ' Only Checked gives 1. Unchecked and Indeterminate both give 0.
        If checkBoxCheckSum.CheckState = CheckState.Checked Then
            checksum = 1
        Else
            checksum = 0
        End If
    End Sub

    Private Sub comboBox87055_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox87055.SelectedIndexChanged
        ' The address is the item's position, not its parsed text. It matches the shown number
        ' only while item n sits at index n.
        addr_87055 = comboBox87055.SelectedIndex
    End Sub

    Private Sub comboBox87017_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox87017.SelectedIndexChanged
        addr_87017 = comboBox87017.SelectedIndex
    End Sub

    Private Sub comboBox87024_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox87024.SelectedIndexChanged
        addr_87024 = comboBox87024.SelectedIndex
    End Sub

    Private Sub buttonOpenCOM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonOpenCOM.Click
        ' The fields are read at click time. Settings changed after this call are passed again
        ' only on the next open, including the one in Form1_Closing.
        UART.Open_Com(port, baudrate, databit, parity, stopbit)
    End Sub

    Private Sub buttonCloseCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonCloseCom.Click
        ' The current port field is passed, so changing the port box after opening sends a
        ' different number from the one used to open.
        UART.Close_Com(port)
    End Sub

    Private Sub checkBoxDO0_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO0.CheckStateChanged
        If checkBoxDO0.CheckState = CheckState.Checked Then
            ' The third argument is the channel number (0 here) and the fourth is the level: 1
            ' when checked, 0 otherwise. The other seven handlers differ only in the channel
            ' number.
            i87055.DO_Bit(port, addr_87055, 0, 1, checksum, timeout)
        Else
            i87055.DO_Bit(port, addr_87055, 0, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO1.CheckStateChanged
        If checkBoxDO1.CheckState = CheckState.Checked Then
            i87055.DO_Bit(port, addr_87055, 1, 1, checksum, timeout)
        Else
            i87055.DO_Bit(port, addr_87055, 1, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO2_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO2.CheckStateChanged
        If checkBoxDO2.CheckState = CheckState.Checked Then
            i87055.DO_Bit(port, addr_87055, 2, 1, checksum, timeout)
        Else
            i87055.DO_Bit(port, addr_87055, 2, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO3_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO3.CheckStateChanged
        If checkBoxDO3.CheckState = CheckState.Checked Then
            i87055.DO_Bit(port, addr_87055, 3, 1, checksum, timeout)
        Else
            i87055.DO_Bit(port, addr_87055, 3, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO4_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO4.CheckStateChanged
        If checkBoxDO4.CheckState = CheckState.Checked Then
            i87055.DO_Bit(port, addr_87055, 4, 1, checksum, timeout)
        Else
            i87055.DO_Bit(port, addr_87055, 4, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO5_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO5.CheckStateChanged
        If checkBoxDO5.CheckState = CheckState.Checked Then
            i87055.DO_Bit(port, addr_87055, 5, 1, checksum, timeout)
        Else
            i87055.DO_Bit(port, addr_87055, 5, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO6_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO6.CheckStateChanged
        If checkBoxDO6.CheckState = CheckState.Checked Then
            i87055.DO_Bit(port, addr_87055, 6, 1, checksum, timeout)
        Else
            i87055.DO_Bit(port, addr_87055, 6, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO7_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO7.CheckStateChanged
        If checkBoxDO7.CheckState = CheckState.Checked Then
            i87055.DO_Bit(port, addr_87055, 7, 1, checksum, timeout)
        Else
            i87055.DO_Bit(port, addr_87055, 7, 0, checksum, timeout)
        End If
    End Sub

    Private Sub buttonDI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonDI.Click
        Dim DI As Byte

        ' The bits of DI, as left by this call, drive the eight indicators below. Bit n, with mask
        ' 2^n, colours DIn: 0 gives black and 1 gives red. For example, DI = &H05 turns DI0 and
        ' DI2 red and the rest black.
        i87055.DI_8(port, addr_87055, checksum, timeout, DI)

        If (DI And 1) = 0 Then
            Me.DI0.BackColor = Color.Black
        Else
            Me.DI0.BackColor = Color.Red
        End If

        If (DI And 2) = 0 Then
            Me.DI1.BackColor = Color.Black
        Else
            Me.DI1.BackColor = Color.Red
        End If

        If (DI And 4) = 0 Then
            Me.DI2.BackColor = Color.Black
        Else
            Me.DI2.BackColor = Color.Red
        End If

        If (DI And 8) = 0 Then
            Me.DI3.BackColor = Color.Black
        Else
            Me.DI3.BackColor = Color.Red
        End If

        If (DI And &H10) = 0 Then
            Me.DI4.BackColor = Color.Black
        Else
            Me.DI4.BackColor = Color.Red
        End If

        If (DI And &H20) = 0 Then
            Me.DI5.BackColor = Color.Black
        Else
            Me.DI5.BackColor = Color.Red
        End If

        If (DI And &H40) = 0 Then
            Me.DI6.BackColor = Color.Black
        Else
            Me.DI6.BackColor = Color.Red
        End If

        If (DI And &H80) = 0 Then
            Me.DI7.BackColor = Color.Black
        Else
            Me.DI7.BackColor = Color.Red
        End If

    End Sub

    Private Sub buttonAO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAO.Click
        ' VB bounds make this array hold five elements, 0 to 4. Only 0 to 3 are used.
        Dim aodata(4) As Single
        ' Each channel is parsed and written in turn. A box that holds no number, such as one
        ' cleared to type anew, leaves its channel as it is. Each value is narrowed from Double to
        ' Single.
        Dim value As Double
        If Double.TryParse(textBoxAO0.Text, value) Then
            aodata(0) = value
            i87024.AnalogOut(port, addr_87024, 0, aodata(0), checksum, timeout)
        End If
        If Double.TryParse(textBoxAO1.Text, value) Then
            aodata(1) = value
            i87024.AnalogOut(port, addr_87024, 1, aodata(1), checksum, timeout)
        End If
        If Double.TryParse(textBoxAO2.Text, value) Then
            aodata(2) = value
            i87024.AnalogOut(port, addr_87024, 2, aodata(2), checksum, timeout)
        End If
        If Double.TryParse(textBoxAO3.Text, value) Then
            aodata(3) = value
            i87024.AnalogOut(port, addr_87024, 3, aodata(3), checksum, timeout)
        End If
    End Sub

    Private Sub buttonAI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAI.Click
        ' Nine elements, 0 to 8, are passed. Only channels 0 to 3 are shown.
        Dim aidata(8) As Single

        i87017.AnalogIn_All(port, addr_87017, checksum, timeout, 0, aidata)
        ' The "f" format gives two decimals in the current culture, so 1.5 shows as "1.50".
        textBoxAI0.Text = aidata(0).ToString("f")
        textBoxAI1.Text = aidata(1).ToString("f")
        textBoxAI2.Text = aidata(2).ToString("f")
        textBoxAI3.Text = aidata(3).ToString("f")
    End Sub

    Private Sub buttonAutoScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAutoScan.Click
        ' Acts as a toggle. While timer1 runs, buttonDI and buttonAI are disabled and the caption
        ' offers to disable the scan. The second click restores both.
        If timer1.Enabled Then
            timer1.Enabled = False
            buttonAutoScan.Text = "AutoScan DI/AI Enable"
            buttonDI.Enabled = True
            buttonAI.Enabled = True
        Else
            timer1.Enabled = True
            buttonAutoScan.Text = "AutoScan DI/AI Disable"
            buttonDI.Enabled = False
            buttonAI.Enabled = False
        End If
    End Sub

    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        Dim aidata(8) As Single
        Dim DI As Byte

        ' Each tick repeats buttonDI_Click and then buttonAI_Click in that order, so one i87055
        ' read and one i87017 read go out per tick on the same port.
        i87055.DI_8(port, addr_87055, checksum, timeout, DI)

        If (DI And 1) = 0 Then
            Me.DI0.BackColor = Color.Black
        Else
            Me.DI0.BackColor = Color.Red
        End If

        If (DI And 2) = 0 Then
            Me.DI1.BackColor = Color.Black
        Else
            Me.DI1.BackColor = Color.Red
        End If

        If (DI And 4) = 0 Then
            Me.DI2.BackColor = Color.Black
        Else
            Me.DI2.BackColor = Color.Red
        End If

        If (DI And 8) = 0 Then
            Me.DI3.BackColor = Color.Black
        Else
            Me.DI3.BackColor = Color.Red
        End If

        If (DI And &H10) = 0 Then
            Me.DI4.BackColor = Color.Black
        Else
            Me.DI4.BackColor = Color.Red
        End If

        If (DI And &H20) = 0 Then
            Me.DI5.BackColor = Color.Black
        Else
            Me.DI5.BackColor = Color.Red
        End If

        If (DI And &H40) = 0 Then
            Me.DI6.BackColor = Color.Black
        Else
            Me.DI6.BackColor = Color.Red
        End If

        If (DI And &H80) = 0 Then
            Me.DI7.BackColor = Color.Black
        Else
            Me.DI7.BackColor = Color.Red
        End If

        ' This reads the same channel range and fills the same boxes as buttonAI_Click.
        i87017.AnalogIn_All(port, addr_87017, checksum, timeout, 0, aidata)
        Me.textBoxAI0.Text = aidata(0).ToString("f")
        Me.textBoxAI1.Text = aidata(1).ToString("f")
        Me.textBoxAI2.Text = aidata(2).ToString("f")
        Me.textBoxAI3.Text = aidata(3).ToString("f")
    End Sub

    Private Sub buttonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonExit.Click
        ' Close raises Form1_Closing, so the exit button also goes through the confirmation and
        ' port handling there.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The port is closed before the prompt. Answering No sets e.Cancel, so the form stays open,
    ''' and reopens the port with the current settings.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim result As MsgBoxResult
        ' The auto scan stops while the port is closed for the question.
        Dim scanning As Boolean = timer1.Enabled
        timer1.Enabled = False
        UART.Close_Com(port)
        result = MsgBox("Do you want to Close Demo?", MsgBoxStyle.YesNo, "Demo")
        If (result = MsgBoxResult.No) Then
            ' Cancelling keeps the form open. The port is then reopened with whatever the fields
            ' hold now, which may differ from the settings used for the earlier open.
            e.Cancel = True
            UART.Open_Com(port, baudrate, databit, parity, stopbit)
            ' Restores the timer to its state before the prompt, so scanning resumes only if it
            ' was running.
            timer1.Enabled = scanning
        End If
    End Sub
End Class
