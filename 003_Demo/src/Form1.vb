' A Windows Forms panel that drives serial I/O devices through the Dcon library: i7060 digital in
' and out, i7021 analog out and i7012 analog in, with Dcon.UART opening and closing the port. The
' public fields hold the serial settings, three device addresses, the timeout and the checksum
' flag; the control handlers update them, and every device call reads them at call time. Open COM
' should run before any device call, since opening is the only step that passes baud rate, data
' bits, parity and stop bits. A timer can poll DI and AI repeatedly, and closing the form releases
' the port before asking for confirmation.
Imports DCONCE

Public Class Form1
   ''' <summary>
   ''' Default port number 2, matching the "2" shown by Form1_Load; it is passed to every UART and
   ''' device call.
   ''' </summary>
   Public port As Byte = 2
   Public baudrate As UInt32
   Public databit As Byte = 8
   Public parity As Byte = 0
   ''' <summary>
   ''' Holds the list position from comboBoxStop, not the shown text, so the default 0 belongs with
   ''' the first item.
   ''' </summary>
   Public stopbit As Byte = 0
   Public timeout As UInt16
   ''' <summary>
   ''' 1 when checkBoxCheckSum is checked, otherwise 0; passed on every device call.
   ''' </summary>
   Public checksum As Byte = 0
   Public address_7060 As Byte
   Public address_7021 As Byte
   Public address_7012 As Byte

   Public Sub New()
     'required for windows.forms designer support
     InitializeComponent()
   End Sub 'New

   Public Shared Sub Main()
     Application.Run(New Form1)
   End Sub 'Main

   Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
       comboBoxComPort.Text = "2"
       comboBoxBaudRate.Text = "9600"
       comboBoxData.Text = "8"
       comboBoxParity.Text = "None"
       comboBoxStop.Text = "1"
       ' Set directly so the fields match the defaults shown in the combo boxes above.
       baudrate = 9600
       timeout = 200
       ' Unlike the TextChanged handlers, Convert.ToByte has no fallback here, so each designer
       ' text must be a whole number from 0 to 255.
       address_7060 = Convert.ToByte(textBox7060.Text)
       address_7021 = Convert.ToByte(textBox7021.Text)
       address_7012 = Convert.ToByte(textBox7012.Text)
   End Sub
   Private Sub comboBoxComPort_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBoxComPort.SelectedIndexChanged
       ' Each item's text must parse as a Byte, so port numbers above 255 cannot be chosen.
       Me.port = Convert.ToByte(Me.comboBoxComPort.SelectedItem.ToString)
   End Sub
   Private Sub comboBoxBaudRate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBoxBaudRate.SelectedIndexChanged
       Me.baudrate = Convert.ToUInt32(Me.comboBoxBaudRate.SelectedItem.ToString)
   End Sub
   Private Sub comboBoxData_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBoxData.SelectedIndexChanged
       Me.databit = Convert.ToByte(Me.comboBoxData.SelectedItem.ToString)
   End Sub
   Private Sub comboBoxParity_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBoxParity.SelectedIndexChanged
       ' The list position is stored as-is, so None at position 0 gives parity 0; positions above
       ' 2 leave the previous value unchanged.
       Select Case Me.comboBoxParity.SelectedIndex
           Case 0
               Me.parity = 0
           Case 1
               Me.parity = 1
           Case 2
               Me.parity = 2
       End Select
   End Sub
   Private Sub comboBoxStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBoxStop.SelectedIndexChanged
       ' Same mapping as parity: the stored stop bit value is the list position 0, 1 or 2.
       Select Case Me.comboBoxStop.SelectedIndex
           Case 0
               Me.stopbit = 0
           Case 1
               Me.stopbit = 1
           Case 2
               Me.stopbit = 2
       End Select
   End Sub
   Private Sub textBoxTimeOut_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles textBoxTimeOut.TextChanged
       ' The value must fit UInt16, 0 to 65535; other text, such as an empty box, keeps the
       ' previous timeout.
       Dim value As UInt16
       If UInt16.TryParse(Me.textBoxTimeOut.Text, value) Then
           Me.timeout = value
       End If
   End Sub
   Private Sub checkBoxCheckSum_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxCheckSum.CheckStateChanged
       If Me.checkBoxCheckSum.CheckState = CheckState.Checked Then
           Me.checksum = 1
       Else
           Me.checksum = 0
       End If
   End Sub
   Private Sub buttonAO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonAO.Click
       Dim aout As Single
       ' The Double is narrowed to Single on assignment; text that is no number, such as an empty
       ' box, sends nothing.
       Dim value As Double
       If Double.TryParse(Me.textBoxAO.Text, value) Then
           aout = value
           ' Argument order is port, address, value, checksum, timeout; the address comes from
           ' textBox7021.
           Dcon.i7021.AnalogOut(Me.port,address_7021,aout,checksum,timeout)
       End If
   End Sub
   Private Sub buttonDI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonDI.Click
       Dim DIV As Byte
       ' DIV is tested after the call. Bits 0 to 3 each colour one panel, red when set and black
       ' when clear; for example, DIV = 5 (binary 0101) turns DI0 and DI2 red and DI1 and DI3
       ' black.
       Dcon.i7060.DI_4(Me.port,address_7060,checksum,timeout,DIV)
       If (DIV And 1) = 0 Then
           Me.panelDI0.BackColor = System.Drawing.Color.Black
       Else
           Me.panelDI0.BackColor = System.Drawing.Color.Red
       End If
       If (DIV And 2) = 0 Then
           Me.panelDI1.BackColor = System.Drawing.Color.Black
       Else
           Me.panelDI1.BackColor = System.Drawing.Color.Red
       End If
       If (DIV And 4) = 0 Then
           Me.panelDI2.BackColor = System.Drawing.Color.Black
       Else
           Me.panelDI2.BackColor = System.Drawing.Color.Red
       End If
       If (DIV And 8) = 0 Then
           Me.panelDI3.BackColor = System.Drawing.Color.Black
       Else
           Me.panelDI3.BackColor = System.Drawing.Color.Red
       End If
   End Sub
   Private Sub buttonAI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonAI.Click
       Dim Ain As Single
       Dcon.i7012.AnalogIn(Me.port,Me.address_7012,Me.checksum,Me.timeout,Ain)
       ' The "f" format gives fixed-point text with the culture's default of two decimals, so
       ' 3.14159 shows as 3.14.
       Me.textBoxAI.Text = Ain.ToString("f")
   End Sub
   Private Sub buttonAutoScan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonAutoScan.Click
       ' Toggles polling. The DI and AI buttons are disabled while the timer runs and enabled
       ' again when it stops, and the button text names the action the next click will take.
       If Me.timer1.Enabled = True Then
           Me.timer1.Enabled = False
           Me.buttonAutoScan.Text = "Auto Scan DI/AI Enable"
           Me.buttonDI.Enabled = True
           Me.buttonAI.Enabled = True
       Else
           Me.timer1.Enabled = True
           Me.buttonAutoScan.Text = "Auto Scan DI/AI Disable"
           Me.buttonDI.Enabled = False
           Me.buttonAI.Enabled = False
       End If
   End Sub
   Private Sub timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer1.Tick
       Dim DIV As Byte
       Dim Ain As Single
       ' Repeats the buttonDI_Click bit-to-panel mapping, so a change to that mapping has to be
       ' made in both places.
       Dcon.i7060.DI_4(Me.port,address_7060,checksum,timeout,DIV)
       If (DIV And 1) = 0 Then
           Me.panelDI0.BackColor = System.Drawing.Color.Black
       Else
           Me.panelDI0.BackColor = System.Drawing.Color.Red
       End If
       If (DIV And 2) = 0 Then
           Me.panelDI1.BackColor = System.Drawing.Color.Black
       Else
           Me.panelDI1.BackColor = System.Drawing.Color.Red
       End If
       If (DIV And 4) = 0 Then
           Me.panelDI2.BackColor = System.Drawing.Color.Black
       Else
           Me.panelDI2.BackColor = System.Drawing.Color.Red
       End If
       If (DIV And 8) = 0 Then
           Me.panelDI3.BackColor = System.Drawing.Color.Black
       Else
           Me.panelDI3.BackColor = System.Drawing.Color.Red
       End If
       ' The AI read follows the DI read on each tick, with the same port, checksum and timeout.
       Dcon.i7012.AnalogIn(Me.port,Me.address_7012,Me.checksum,Me.timeout,Ain)
       Me.textBoxAI.Text = Ain.ToString("f")
   End Sub
   Private Sub buttonOpenCom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonOpenCom.Click
       ' The current fields are used only at this moment; changing baud rate, data bits, parity or
       ' stop bits afterwards has no effect until the port is opened again.
       Dcon.UART.Open_Com(Me.port,Me.baudrate,Me.databit,Me.parity,Me.stopbit)
   End Sub
   ''' <summary>
   ''' An address is 0 to 255; an empty box or other text keeps the previous address.
   ''' </summary>
   Private Sub textBox7012_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles textBox7012.TextChanged
       Dim value As Byte
       If Byte.TryParse(Me.textBox7012.Text, value) Then
           Me.address_7012 = value
       End If
   End Sub
   Private Sub textBox7021_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles textBox7021.TextChanged
       Dim value As Byte
       If Byte.TryParse(Me.textBox7021.Text, value) Then
           Me.address_7021 = value
       End If
   End Sub
   Private Sub textBox7060_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles textBox7060.TextChanged
       Dim value As Byte
       If Byte.TryParse(Me.textBox7060.Text, value) Then
           Me.address_7060 = value
       End If
   End Sub
   Private Sub trackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trackBar1.ValueChanged
       ' The text box only mirrors the slider; sending happens on the next line, once for every
       ' ValueChanged, so dragging the slider sends one AnalogOut per step.
       Me.textBoxAO.Text = Me.trackBar1.Value.ToString
       ' The Integer slider value goes to AnalogOut in the value position where buttonAO_Click
       ' passes a Single.
       Dcon.i7021.AnalogOut(Me.port,Me.address_7021,Me.trackBar1.Value,Me.checksum,Me.timeout)
   End Sub
   Private Sub buttonCloseCom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonCloseCom.Click
       ' Close_Com receives the port field as it is now, so it closes whichever port is currently
       ' selected.
       Dcon.UART.Close_Com(Me.port)
   End Sub
   Private Sub buttonExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonExit.Click
       ' Close raises Form1_Closing, where the confirmation prompt is shown.
       Me.Close
   End Sub
   ''' <summary>
   ''' The port is released before the prompt and, if No keeps the form open, opened again with the
   ''' current settings.
   ''' </summary>
   Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
       ' The auto scan stops while the port is closed for the question.
       Dim scanning As Boolean = Me.timer1.Enabled
       Me.timer1.Enabled = False
       Dcon.UART.Close_Com(Me.port)
       Dim response As Microsoft.VisualBasic.MsgBoxResult
       response = MsgBox("Do you want to Close Demo?",MsgBoxStyle.YesNo,"Demo")
       If response = MsgBoxResult.No Then
           ' Cancel keeps the form open; the port and timer are then restored by the next two
           ' lines.
           e.Cancel = True
           Dcon.UART.Open_Com(Me.port,Me.baudrate,Me.databit,Me.parity,Me.stopbit)
           Me.timer1.Enabled = scanning
       End If
   End Sub
   Private Sub checkBoxDO0_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO0.CheckStateChanged
       ' Only Unchecked sends 0, so both Checked and Indeterminate send 1. The DO_Bit arguments
       ' are port, address, channel 0, value, checksum and timeout.
       If Me.checkBoxDO0.CheckState = CheckState.Unchecked Then
           Dcon.i7060.DO_Bit(Me.port,Me.address_7060,0,0,checksum,timeout)
       Else
           Dcon.i7060.DO_Bit(Me.port,Me.address_7060,0,1,checksum,timeout)
       End If
   End Sub

   Private Sub checkBoxDO1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO1.CheckStateChanged
       ' Same pattern as DO0 with channel 1.
       If Me.checkBoxDO1.CheckState = CheckState.Unchecked Then
           Dcon.i7060.DO_Bit(Me.port,Me.address_7060,1,0,checksum,timeout)
       Else
           Dcon.i7060.DO_Bit(Me.port,Me.address_7060,1,1,checksum,timeout)
       End If
   End Sub

   Private Sub checkBoxDO2_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO2.CheckStateChanged
       ' Same pattern with channel 2.
       If Me.checkBoxDO2.CheckState = CheckState.Unchecked Then
           Dcon.i7060.DO_Bit(Me.port,Me.address_7060,2,0,checksum,timeout)
       Else
           Dcon.i7060.DO_Bit(Me.port,Me.address_7060,2,1,checksum,timeout)
       End If
   End Sub

   Private Sub checkBoxDO3_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO3.CheckStateChanged
       ' Same pattern with channel 3, the last of the four outputs on the i7060 address.
       If Me.checkBoxDO3.CheckState = CheckState.Unchecked Then
           Dcon.i7060.DO_Bit(Me.port,Me.address_7060,3,0,checksum,timeout)
       Else
           Dcon.i7060.DO_Bit(Me.port,Me.address_7060,3,1,checksum,timeout)
       End If
   End Sub
 End Class 'Form1
