Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Wincon

''' <summary>
''' Demo form for one I-8080 module. Every driver call uses the slot found at load.
''' </summary>
Public Class Form1

    Public Sub New()
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
    End Sub

    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Private slot As Integer = 1
    Private chA0 As Integer = 0
    ''' <summary>
    ''' Channel numbers follow the order ReadChannelMode uses (A0, B0, A1, B1 up to B3), so B3 is 7.
    ''' </summary>
    Private chB3 As Integer = 7
    Dim AutoTT, AutoVV, LowTT, LowVV, HighTT, HighVV As Short

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim retval1 As Integer
        slot = 1
        ' Probes slots 1 to 7 and keeps the first whose InitDriver returns 0. If none does, slot
        ' ends at 8, textBoxSlot stays empty and timer1 never starts.
        While slot <= 7
            'call Wcon.i8080.InitDriver() API to initialize I-8080 module in slot
            retval1 = Wcon.i8080.InitDriver(slot)
            ' AutoScan is only driven once a module has been initialized.
            If retval1 = 0 Then
                textBoxSlot.Text = slot.ToString()
                'enable timer1 to call Wcon.i8080.AutoScan() API 
                timer1.Enabled = True
                Exit While
            End If
            slot += 1
        End While
    End Sub

    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        Wcon.i8080.AutoScan()
    End Sub

    Private Sub buttonSetMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSetMode.Click
        ' Parsed as decimal, while buttonReadMode shows modes in hex, so entering 10 reads back as
        ' A. Empty or non-numeric text, or values outside -32768 to 32767, set nothing.
        Dim i As Short
        If Not Short.TryParse(textBoxMode.Text, i) Then
            Exit Sub
        End If

        'call Wcon.i8080.SetChannelMode() API to set input mode for CH A0
        Wcon.i8080.SetChannelMode(slot, chA0, i)
        'call Wcon.i8080.SetChannelMode() API to set input mode for CH B3
        Wcon.i8080.SetChannelMode(slot, chB3, i)
    End Sub

    Private Sub buttonReadMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonReadMode.Click
        Dim i As Integer
        Dim val As Short
        Dim mode(8) As Short
        For i = 0 To 7
            'call Wcon.i8080.ReadChannelMode() API to read input mode for channel i
            Wcon.i8080.ReadChannelMode(slot, i, val)
            mode(i) = val
        Next i
        textBoxModeA0.Text = mode(0).ToString("X")
        textBoxModeB0.Text = mode(1).ToString("X")
        textBoxModeA1.Text = mode(2).ToString("X")
        textBoxModeB1.Text = mode(3).ToString("X")
        textBoxModeA2.Text = mode(4).ToString("X")
        textBoxModeB2.Text = mode(5).ToString("X")
        textBoxModeA3.Text = mode(6).ToString("X")
        textBoxModeB3.Text = mode(7).ToString("X")
    End Sub

    Private Sub buttonAutoRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAutoRead.Click
        ' buttonRead stays disabled while timer2 runs, so manual and timed reads never overlap.
        If timer2.Enabled Then
            'disable read freq to demo auto read freq
            timer2.Enabled = False
            buttonRead.Enabled = True
            buttonAutoRead.Text = "Enable Auto read"
        Else
            'enable timer2 to call Wincon.i8080.ReadFreq() to demo auto read freq
            timer2.Enabled = True
            buttonRead.Enabled = False
            buttonAutoRead.Text = "Disable Auto read"
        End If
    End Sub

    Private Sub buttonRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonRead.Click
        Dim fVal As Single
        'call Wcon.i8080.ReadFreq() API to read freq for channel A0
        Wcon.i8080.ReadFreq(slot, chA0, fVal)
        ' One decimal place, so 1234.56 shows as 1234.6.
        textBoxA0.Text = fVal.ToString("0.0")
        'call Wcon.i8080.ReadFreq() API to read freq for channel B3
        Wcon.i8080.ReadFreq(slot, chB3, fVal)
        textBoxB3.Text = fVal.ToString("0.0")
    End Sub

    Private Sub buttonXor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonXor.Click
        Dim i As Short
        'call Wcon.i8080.ReadXorRegister() API to read XORREGISTER value
        Wcon.i8080.ReadXorRegister(slot, i)
        ' Hex of a Short shows a negative value in two's complement, so -1 shows as FFFF.
        textBoxXor.Text = i.ToString("X")
    End Sub

    Private Sub buttonDiXor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonDiXor.Click
        Dim DiXor As Short
        'call Wcon.i8080.ReadDiXor() API to read the DiXor value
        Wcon.i8080.ReadDiXor(slot, DiXor)
        textBoxDiXor.Text = DiXor.ToString("X")
    End Sub

    ''' <summary>
    ''' Same reads as buttonRead_Click, run on each timer2 tick.
    ''' </summary>
    Private Sub timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer2.Tick
        Dim fVal As Single
        'call Wcon.i8080.ReadFreq() API to read freq for channel A0
        Wcon.i8080.ReadFreq(slot, chA0, fVal)
        textBoxA0.Text = fVal.ToString("0.0")
        'call Wcon.i8080.ReadFreq() API to read freq for channel B3
        Wcon.i8080.ReadFreq(slot, chB3, fVal)
        textBoxB3.Text = fVal.ToString("0.0")
    End Sub

    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
        'call Wcon.i8080.ReadFreqConfiguration() API to read requency configration parameters
        Wcon.i8080.ReadFreqConfiguration(slot, AutoTT, AutoVV, LowTT, LowVV, HighTT, HighVV)
        textBoxAutoTT.Text = AutoTT.ToString()
        textBoxAutoVV.Text = AutoVV.ToString()
        textBoxLowTT.Text = LowTT.ToString()
        textBoxLowVV.Text = LowVV.ToString()
        textBoxHighTT.Text = HighTT.ToString()
        textBoxHighVV.Text = HighVV.ToString()
    End Sub

    Private Sub button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button2.Click
        ' Each field is parsed and stored before the next, so a bad entry, such as an empty box,
        ' stops after earlier fields have changed and before SetFreqConfiguration is called.
        If Not Short.TryParse(textBoxAutoTT.Text, AutoTT) Then Exit Sub
        If Not Short.TryParse(textBoxAutoVV.Text, AutoVV) Then Exit Sub
        If Not Short.TryParse(textBoxLowTT.Text, LowTT) Then Exit Sub
        If Not Short.TryParse(textBoxLowVV.Text, LowVV) Then Exit Sub
        If Not Short.TryParse(textBoxHighTT.Text, HighTT) Then Exit Sub
        If Not Short.TryParse(textBoxHighVV.Text, HighVV) Then Exit Sub
        'call Wincon.i8080.SetFreqConfiguration() API to set requency configration parameters
        Wcon.i8080.SetFreqConfiguration(slot, AutoTT, AutoVV, LowTT, LowVV, HighTT, HighVV)
    End Sub
End Class
