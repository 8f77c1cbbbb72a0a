' Drives a set of I/O modules over a serial link from one window: it opens and closes the port,
' sets single output bits or a whole output word, writes analog outputs, and reads digital and
' analog inputs on demand or on a timer. The combo boxes, check box and text boxes write public
' fields, and each call into the imported Dcon routines reads those fields at the moment it runs,
' so a changed setting applies from the next call on. Closing the window closes the port first and
' reopens it only if the user cancels. Option Strict Off lets the file narrow Integer to Byte and
' Double to Single without casts, as in the NetID and analog-output handlers.
Option Strict Off
Imports System.Convert
Imports DCONCE.Dcon.UART
Imports DCONCE.Dcon.i8053
Imports DCONCE.Dcon.i8057
Imports DCONCE.Dcon.i8017
Imports DCONCE.Dcon.i8024
Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' These fields hold the link settings, station id, checksum flag, timeout and four slot
    ''' numbers that each I/O call passes along. Open_Com gets port, baudrate, databit, parity and
    ''' stopbit. The other calls get port, NetID, a slot, checksum and timeout.
    ''' </summary>
    Public port As Byte = 2
    ''' <summary>
    ''' baudrate has no initializer, so it stays 0 until Form1_Load copies the baud-rate box into
    ''' it.
    ''' </summary>
    Public baudrate As UInt32
    Public databit As Byte = 8
    Public parity As Byte = 0
    Public stopbit As Byte = 0
    ''' <summary>
    ''' timeout has no initializer either; Form1_Load fills it from textBoxTimeOut, and
    ''' textBoxTimeOut_TextChanged keeps it in step afterwards.
    ''' </summary>
    Public timeout As UInt16
    Public checksum As Byte = 0
    Public NetID As Byte = 1
    ''' <summary>
    ''' Each slot number goes only to the calls for the module its name carries: slot_8053 to DI_16,
    ''' slot_8057 to DO_Bit and DO_16, slot_8017 to AnalogIn, slot_8024 to AnalogOut. Form1_Load
    ''' replaces these defaults with the text of the four slot boxes.
    ''' </summary>
    Public slot_8053 As Byte = 0
    Public slot_8057 As Byte = 1
    Public slot_8017 As Byte = 2
    Public slot_8024 As Byte = 3

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Application.Run shows the form and runs its message loop, returning only after the form has
    ''' closed.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    ''' <summary>
    ''' The display texts set here agree with the defaults of port and databit. baudrate, timeout
    ''' and the slots are read back from the controls because their values come from the boxes, not
    ''' from field initializers.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '----- initial virable-----
        comboBoxComPort.Text = "2"
        comboBoxBaudRate.Text = "9600"
        comboBoxData.Text = "8"
        comboBoxParity.Text = "None"
        comboBoxStop.Text = "1"
        comboBoxNetID.Text = "1"
        ' Convert.ToUInt32 parses the text just assigned, so baudrate starts at 9600.
        baudrate = ToUInt32(comboBoxBaudRate.Text)
        timeout = ToUInt16(textBoxTimeOut.Text)
        ' Convert.ToByte throws on text outside 0 to 255, so the slot boxes must hold valid
        ' numbers when the form loads.
        slot_8053 = ToByte(textBoxSlot1.Text)
        slot_8057 = ToByte(textBoxSlot2.Text)
        slot_8017 = ToByte(textBoxSlot3.Text)
        slot_8024 = ToByte(textBoxSlot4.Text)
        '----- initial virable-----
    End Sub

    Private Sub comboBoxComPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxComPort.SelectedIndexChanged
        ' The item text is parsed as the port number; for example, selecting "3" sets port to 3.
        ' Later I/O calls use the new number at once, but the link itself changes only when Open
        ' COM is clicked again.
        port = ToByte(comboBoxComPort.SelectedItem.ToString())
    End Sub

    Private Sub comboBoxBaudRate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxBaudRate.SelectedIndexChanged
        baudrate = ToUInt32(comboBoxBaudRate.SelectedItem.ToString())
    End Sub

    Private Sub comboBoxData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxData.SelectedIndexChanged
        databit = ToByte(comboBoxData.SelectedItem.ToString())
    End Sub

    Private Sub comboBoxParity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxParity.SelectedIndexChanged
        ' The position in the list is stored, not the text shown. An index outside 0 to 2, such as
        ' -1 when nothing is selected, leaves parity unchanged.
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
        ' As with parity, the stored value is the list position, not the number shown in the box.
        ' An index other than 0, 1 or 2 keeps the previous stopbit.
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
        ' The text must parse as a whole number from 0 to 65535. An empty box or other text
        ' keeps the previous timeout.
        Dim value As UInt16
        If UInt16.TryParse(textBoxTimeOut.Text, value) Then
            timeout = value
        End If
    End Sub

    Private Sub comboBoxNetID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxNetID.SelectedIndexChanged
        ' The list holds "0" to "255" in order, so the index equals the number shown; for example,
        ' index 5 is "5". The last item is an empty string at index 256, which does not fit in a
        ' Byte and keeps the previous id.
        If comboBoxNetID.SelectedIndex <= Byte.MaxValue Then
            NetID = comboBoxNetID.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Checked gives 1 and every other state, Indeterminate included, gives 0. The flag is passed
    ''' to every I/O call except Open_Com and Close_Com.
    ''' </summary>
    Private Sub checkBoxCheckSum_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxCheckSum.CheckStateChanged
        If (checkBoxCheckSum.CheckState = CheckState.Checked) Then
            checksum = 1
        Else
            checksum = 0
        End If
    End Sub

    Private Sub buttonOpenCOM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonOpenCOM.Click
        ' The settings are read at the moment of the click. Changing baud rate, data bits, parity
        ' or stop bits after this has no effect on the open link until the button is clicked
        ' again.
        Open_Com(port, baudrate, databit, parity, stopbit)
    End Sub

    Private Sub buttonCloseCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonCloseCom.Click
        ' Only the current port number is passed. If comboBoxComPort changed after the port was
        ' opened, this closes the newly chosen port.
        Close_Com(port)
    End Sub

    ''' <summary>
    ''' Each of the sixteen DO handlers follows one pattern: the channel number matches the digit in
    ''' the checkbox name, and Checked sends 1 while any other state sends 0. For example, ticking
    ''' checkBoxDO12 calls DO_Bit with channel 12 and value 1.
    ''' </summary>
    Private Sub checkBoxDO0_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO0.CheckStateChanged
        If checkBoxDO0.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 0, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 0, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO1.CheckStateChanged
        If checkBoxDO1.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 1, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 1, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO2_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO2.CheckStateChanged
        If checkBoxDO2.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 2, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 2, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO3_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO3.CheckStateChanged
        If checkBoxDO3.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 3, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 3, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO4_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO4.CheckStateChanged
        If checkBoxDO4.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 4, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 4, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO5_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO5.CheckStateChanged
        If checkBoxDO5.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 5, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 5, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO6_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO6.CheckStateChanged
        If checkBoxDO6.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 6, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 6, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO7_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO7.CheckStateChanged
        If checkBoxDO7.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 7, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 7, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO8_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO8.CheckStateChanged
        If checkBoxDO8.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 8, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 8, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO9_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO9.CheckStateChanged
        If checkBoxDO9.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 9, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 9, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO10_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO10.CheckStateChanged
        If checkBoxDO10.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 10, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 10, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO11_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO11.CheckStateChanged
        If checkBoxDO11.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 11, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 11, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO12_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO12.CheckStateChanged
        If checkBoxDO12.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 12, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 12, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO13_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO13.CheckStateChanged
        If checkBoxDO13.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 13, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 13, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO14_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO14.CheckStateChanged
        If checkBoxDO14.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 14, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 14, 0, checksum, timeout)
        End If
    End Sub

    Private Sub checkBoxDO15_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxDO15.CheckStateChanged
        If checkBoxDO15.CheckState = CheckState.Checked Then
            DO_Bit(port, NetID, slot_8057, 15, 1, checksum, timeout)
        Else
            DO_Bit(port, NetID, slot_8057, 15, 0, checksum, timeout)
        End If
    End Sub

    ''' <summary>
    ''' Reads one 16-bit word from the digital-input module and paints indicator DIn red when bit n
    ''' is set, black when it is clear. For example, a word of &amp;H0005 turns DI0 and DI2 red and
    ''' the other fourteen black. timer1_Tick repeats this block, so a change here must be made
    ''' there too.
    ''' </summary>
    Private Sub buttonDI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonDI.Click
        Dim di_value As Integer
        Dim Di_data As UInt16
        ' Di_data is passed as the last argument and its value is read afterwards as the input
        ' word.
        DI_16(port, NetID, slot_8053, checksum, timeout, Di_data)
        ' The word is widened to Integer so that each And mask below, up to &H8000 for DI15,
        ' compares as a plain Integer.
        di_value = ToInt32(Di_data)
        If (di_value And &H1) = 0 Then
            DI0.BackColor = Color.Black
        Else
            DI0.BackColor = Color.Red
        End If
        If (di_value And &H2) = 0 Then
            DI1.BackColor = Color.Black
        Else
            DI1.BackColor = Color.Red
        End If
        If (di_value And &H4) = 0 Then
            DI2.BackColor = Color.Black
        Else
            DI2.BackColor = Color.Red
        End If
        If (di_value And &H8) = 0 Then
            DI3.BackColor = Color.Black
        Else
            DI3.BackColor = Color.Red
        End If
        If (di_value And &H10) = 0 Then
            DI4.BackColor = Color.Black
        Else
            DI4.BackColor = Color.Red
        End If
        If (di_value And &H20) = 0 Then
            DI5.BackColor = Color.Black
        Else
            DI5.BackColor = Color.Red
        End If
        If (di_value And &H40) = 0 Then
            DI6.BackColor = Color.Black
        Else
            DI6.BackColor = Color.Red
        End If
        If (di_value And &H80) = 0 Then
            DI7.BackColor = Color.Black
        Else
            DI7.BackColor = Color.Red
        End If
        If (di_value And &H100) = 0 Then
            DI8.BackColor = Color.Black
        Else
            DI8.BackColor = Color.Red
        End If
        If (di_value And &H200) = 0 Then
            DI9.BackColor = Color.Black
        Else
            DI9.BackColor = Color.Red
        End If
        If (di_value And &H400) = 0 Then
            DI10.BackColor = Color.Black
        Else
            DI10.BackColor = Color.Red
        End If
        If (di_value And &H800) = 0 Then
            DI11.BackColor = Color.Black
        Else
            DI11.BackColor = Color.Red
        End If
        If (di_value And &H1000) = 0 Then
            DI12.BackColor = Color.Black
        Else
            DI12.BackColor = Color.Red
        End If
        If (di_value And &H2000) = 0 Then
            DI13.BackColor = Color.Black
        Else
            DI13.BackColor = Color.Red
        End If
        If (di_value And &H4000) = 0 Then
            DI14.BackColor = Color.Black
        Else
            DI14.BackColor = Color.Red
        End If
        If (di_value And &H8000) = 0 Then
            DI15.BackColor = Color.Black
        Else
            DI15.BackColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Writes channels 0 to 3 of the analog-output module from the four text boxes, one AnalogOut
    ''' call per box, in channel order.
    ''' </summary>
    Private Sub buttonAO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAO.Click
        Dim ao_data(4) As Single
        ' The Double is narrowed to Single. Each channel is written right after its box is parsed;
        ' a box that holds no number, such as one cleared to type anew, leaves its channel as it is.
        Dim value As Double
        ' Double.TryParse uses the current culture, so the decimal separator must match the system
        ' settings; with a period separator, "2.5" sends 2.5 to channel 0.
        If Double.TryParse(textBoxAO0.Text, value) Then
            ao_data(0) = value
            AnalogOut(port, NetID, slot_8024, 0, ao_data(0), checksum, timeout)
        End If
        If Double.TryParse(textBoxAO1.Text, value) Then
            ao_data(1) = value
            AnalogOut(port, NetID, slot_8024, 1, ao_data(1), checksum, timeout)
        End If
        If Double.TryParse(textBoxAO2.Text, value) Then
            ao_data(2) = value
            AnalogOut(port, NetID, slot_8024, 2, ao_data(2), checksum, timeout)
        End If
        If Double.TryParse(textBoxAO3.Text, value) Then
            ao_data(3) = value
            AnalogOut(port, NetID, slot_8024, 3, ao_data(3), checksum, timeout)
        End If
    End Sub

    ''' <summary>
    ''' Reads analog channels 0 to 3 with one AnalogIn call each and shows the four results. Unlike
    ''' the output handler, all four boxes are overwritten every time.
    ''' </summary>
    Private Sub buttonAI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAI.Click
        Dim ai_data(8) As Single
        Dim i As Integer

        For i = 0 To 3
            ' Element i of ai_data is passed as the last argument, and its value is read
            ' afterwards as the reading for channel i.
            AnalogIn(port, NetID, slot_8017, i, checksum, timeout, ai_data(i))
        Next
        ' Format "f" is fixed-point with the culture's default number of decimals; under a culture
        ' with two decimals, 1.5 is shown as 1.50.
        textBoxAI0.Text = ai_data(0).ToString("f")
        textBoxAI1.Text = ai_data(1).ToString("f")
        textBoxAI2.Text = ai_data(2).ToString("f")
        textBoxAI3.Text = ai_data(3).ToString("f")
    End Sub

    ''' <summary>
    ''' Toggles the timer and swaps the button caption. While the timer runs, the manual DI and AI
    ''' buttons are disabled, so input reads are started only by timer1_Tick until auto scan is
    ''' turned off again.
    ''' </summary>
    Private Sub buttonAutoScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAutoScan.Click
        If (timer1.Enabled = True) Then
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

    ''' <summary>
    ''' Each tick does the work of buttonDI_Click followed by buttonAI_Click: one DI_16 read painted
    ''' onto the sixteen indicators, then four AnalogIn reads shown in the AI boxes. The tick
    ''' interval is set outside this code.
    ''' </summary>
    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        Dim di_value As Integer
        Dim Di_data As UInt16
        DI_16(port, NetID, slot_8053, checksum, timeout, Di_data)
        di_value = ToInt32(Di_data)
        If (di_value And &H1) = 0 Then
            DI0.BackColor = Color.Black
        Else
            DI0.BackColor = Color.Red
        End If
        If (di_value And &H2) = 0 Then
            DI1.BackColor = Color.Black
        Else
            DI1.BackColor = Color.Red
        End If
        If (di_value And &H4) = 0 Then
            DI2.BackColor = Color.Black
        Else
            DI2.BackColor = Color.Red
        End If
        If (di_value And &H8) = 0 Then
            DI3.BackColor = Color.Black
        Else
            DI3.BackColor = Color.Red
        End If
        If (di_value And &H10) = 0 Then
            DI4.BackColor = Color.Black
        Else
            DI4.BackColor = Color.Red
        End If
        If (di_value And &H20) = 0 Then
            DI5.BackColor = Color.Black
        Else
            DI5.BackColor = Color.Red
        End If
        If (di_value And &H40) = 0 Then
            DI6.BackColor = Color.Black
        Else
            DI6.BackColor = Color.Red
        End If
        If (di_value And &H80) = 0 Then
            DI7.BackColor = Color.Black
        Else
            DI7.BackColor = Color.Red
        End If
        If (di_value And &H100) = 0 Then
            DI8.BackColor = Color.Black
        Else
            DI8.BackColor = Color.Red
        End If
        If (di_value And &H200) = 0 Then
            DI9.BackColor = Color.Black
        Else
            DI9.BackColor = Color.Red
        End If
        If (di_value And &H400) = 0 Then
            DI10.BackColor = Color.Black
        Else
            DI10.BackColor = Color.Red
        End If
        If (di_value And &H800) = 0 Then
            DI11.BackColor = Color.Black
        Else
            DI11.BackColor = Color.Red
        End If
        If (di_value And &H1000) = 0 Then
            DI12.BackColor = Color.Black
        Else
            DI12.BackColor = Color.Red
        End If
        If (di_value And &H2000) = 0 Then
            DI13.BackColor = Color.Black
        Else
            DI13.BackColor = Color.Red
        End If
        If (di_value And &H4000) = 0 Then
            DI14.BackColor = Color.Black
        Else
            DI14.BackColor = Color.Red
        End If
        If (di_value And &H8000) = 0 Then
            DI15.BackColor = Color.Black
        Else
            DI15.BackColor = Color.Red
        End If

        ' From here to the end, the code matches buttonAI_Click line for line.
        Dim ai_data(8) As Single
        Dim i As Integer
        For i = 0 To 3
            AnalogIn(port, NetID, slot_8017, i, checksum, timeout, ai_data(i))
        Next
        textBoxAI0.Text = ai_data(0).ToString("f")
        textBoxAI1.Text = ai_data(1).ToString("f")
        textBoxAI2.Text = ai_data(2).ToString("f")
        textBoxAI3.Text = ai_data(3).ToString("f")
    End Sub

    Private Sub buttonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonExit.Click
        ' Close raises the Closing event, so the confirmation prompt in Form1_Closing still
        ' applies to this button.
        Close()
    End Sub

    ''' <summary>
    ''' Close_Com runs before the prompt, so the link is closed while the box is shown. Only if No
    ''' cancels the close does Open_Com run again, with the current settings.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The auto scan stops while the port is closed for the question.
        Dim scanning As Boolean = timer1.Enabled
        ' The timer is stopped before Close_Com, so a tick cannot run against the closed port
        ' while the message box is open.
        timer1.Enabled = False
        Close_Com(port)
        Dim result As MsgBoxResult = MsgBox("Do you want to Close Demo?", MsgBoxStyle.YesNo, "Demo")
        ' Yes leaves e.Cancel False, and the form closes with the port already closed and the
        ' timer stopped.
        If result = MsgBoxResult.No Then
            e.Cancel = True
            ' The link is reopened with the field values as they are now, which may differ from
            ' those used by the last Open COM click.
            Open_Com(port, baudrate, databit, parity, stopbit)
            ' The timer is turned back on only if it was running before the prompt, so the
            ' auto-scan caption and button states stay consistent.
            timer1.Enabled = scanning
        End If
    End Sub

    Private Sub buttonDO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonDO.Click
        Dim do_data As UInt16
        ' The text is read as a decimal number from 0 to 65535 and sent as one 16-bit word. The DO
        ' checkboxes are not updated to match. Other text, such as an empty box, sends nothing.
        If UInt16.TryParse(textBoxDO.Text, do_data) Then
            ' For example, the text "255" sends the word &H00FF, and "0" sends a word with every
            ' bit clear.
            DO_16(port, NetID, slot_8057, do_data, checksum, timeout)
        End If
    End Sub

    Private Sub textBoxSlot1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxSlot1.TextChanged
        ' Slot text must parse as 0 to 255. Otherwise the previous slot stays in use.
        Dim value As Byte
        If Byte.TryParse(textBoxSlot1.Text, value) Then
            slot_8053 = value
        End If
    End Sub

    ''' <summary>
    ''' This and the next two handlers follow the rule given for textBoxSlot1. Each parsed value
    ''' replaces its slot field, and the next I/O call for that module uses it.
    ''' </summary>
    Private Sub textBoxSlot2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxSlot2.TextChanged
        Dim value As Byte
        If Byte.TryParse(textBoxSlot2.Text, value) Then
            slot_8057 = value
        End If
    End Sub

    Private Sub textBoxSlot3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxSlot3.TextChanged
        Dim value As Byte
        If Byte.TryParse(textBoxSlot3.Text, value) Then
            slot_8017 = value
        End If
    End Sub

    Private Sub textBoxSlot4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxSlot4.TextChanged
        Dim value As Byte
        If Byte.TryParse(textBoxSlot4.Text, value) Then
            slot_8024 = value
        End If
    End Sub
End Class
