' A Windows Forms panel that reads and writes three I/O modules through the Wcon calls, each
' addressed by a slot number held in a field. Load opens the COM port before any button or timer
' can issue a call, and Closing closes it. The buttons build a digital-output byte from eight
' check boxes, send four analog-output values, and read eight digital-input bits into panel
' colours and eight analog values into text boxes. Two timers repeat the two reads, and each
' timer's Enabled flag is the only record of whether auto scan is on.
Imports Wincon

Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Passed as the slot argument to every DI_8 and DO_8 call, so changing it redirects both the
    ''' digital reads and the digital writes.
    ''' </summary>
    Dim slot87055 As Byte = 1
    ''' <summary>
    ''' Slot argument for every AnalogOut call in btnAO_Click.
    ''' </summary>
    Dim slot87024 As Byte = 2
    ''' <summary>
    ''' Slot argument for every AnalogIn_All call, used by both the manual button and Timer2.
    ''' </summary>
    Dim slot87017 As Byte = 3

    ''' <summary>
    ''' Entry point; Application.Run shows the form and returns only after the form has closed.
    ''' </summary>
    Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The port is opened here, before the form is shown, so every handler below can assume it
        ' is already open.
        Wcon.i87K_Open_COM()
    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim res As MsgBoxResult
        ' The auto scans stop while the port is closed for the question.
        Dim scanDI As Boolean = Timer1.Enabled, scanAI As Boolean = Timer2.Enabled
        ' Stopping both timers before i87K_Close_COM keeps a tick from reading a module while the
        ' port is closed.
        Timer1.Enabled = False
        Timer2.Enabled = False
        ' The port is closed before the question is asked; on Yes it stays closed and the form
        ' goes away.
        Wcon.i87K_Close_COM()
        res = MsgBox("Do you want to Close Demo?", MsgBoxStyle.YesNo, "Demo")
        ' On No the close is cancelled and the port is reopened before the saved timer states come
        ' back, so the first restored tick finds the port open.
        If res = MsgBoxResult.No Then
            e.Cancel = True
            Wcon.i87K_Open_COM()
            Timer1.Enabled = scanDI
            Timer2.Enabled = scanAI
        End If
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each check box sets or clears one bit, with DO0 as bit 0 and DO7 as bit 7; for example,
    ''' ticking DO0 and DO3 only gives &amp;H1 Or &amp;H8 = &amp;H09.
    ''' </summary>
    Private Sub btnDO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO.Click
        Dim do87055 As Byte = 0   'default=0

        If checkBoxDO0.Checked Then
            do87055 = do87055 Or &H1
        Else
            ' Each And mask has every bit set except the one for its box, so an unchecked box
            ' leaves that bit at 0.
            do87055 = do87055 And &HFE
        End If

        If checkBoxDO1.Checked Then
            do87055 = do87055 Or &H2
        Else
            do87055 = do87055 And &HFD
        End If

        If checkBoxDO2.Checked Then
            do87055 = do87055 Or &H4
        Else
            do87055 = do87055 And &HFB
        End If

        If checkBoxDO3.Checked Then
            do87055 = do87055 Or &H8
        Else
            do87055 = do87055 And &HF7
        End If

        If checkBoxDO4.Checked Then
            do87055 = do87055 Or &H10
        Else
            do87055 = do87055 And &HEF
        End If

        If checkBoxDO5.Checked Then
            do87055 = do87055 Or &H20
        Else
            do87055 = do87055 And &HDF
        End If

        If checkBoxDO6.Checked Then
            do87055 = do87055 Or &H40
        Else
            do87055 = do87055 And &HBF
        End If

        If checkBoxDO7.Checked Then
            do87055 = do87055 Or &H80
        Else
            do87055 = do87055 And &H7F
        End If

        ' One call writes all eight outputs together, so every line takes the state of its box at
        ' the time of the click.
        Wcon.i87055.DO_8(slot87055, do87055)
    End Sub

    ''' <summary>
    ''' Reads all eight inputs once and shows each bit as a colour, red for 1 and black for 0; for
    ''' example, &amp;H05 turns DI0 and DI2 red and the rest black.
    ''' </summary>
    Private Sub btnManualDI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManualDI.Click
        Dim di87055 As Byte = 0     'default=0
        ' The byte starts at 0, so if the call leaves it unchanged, all eight panels turn black.
        Wcon.i87055.DI_8(slot87055, di87055)

        ' Scan DI0
        If Convert.ToBoolean((di87055 And &H1)) = False Then
            panelDI0.BackColor = System.Drawing.Color.Black
        Else
            panelDI0.BackColor = System.Drawing.Color.Red
        End If

        ' Scan DI1
        If Convert.ToBoolean((di87055 And &H2)) = False Then
            panelDI1.BackColor = System.Drawing.Color.Black
        Else
            panelDI1.BackColor = System.Drawing.Color.Red
        End If

        ' Scan DI2
        If Convert.ToBoolean((di87055 And &H4)) = False Then
            panelDI2.BackColor = System.Drawing.Color.Black
        Else
            panelDI2.BackColor = System.Drawing.Color.Red
        End If

        ' Scan DI3
        If Convert.ToBoolean((di87055 And &H8)) = False Then
            panelDI3.BackColor = System.Drawing.Color.Black
        Else
            panelDI3.BackColor = System.Drawing.Color.Red
        End If

        ' Scan DI4
        If Convert.ToBoolean((di87055 And &H10)) = False Then
            panelDI4.BackColor = System.Drawing.Color.Black
        Else
            panelDI4.BackColor = System.Drawing.Color.Red
        End If


        ' Scan DI5
        If Convert.ToBoolean((di87055 And &H20)) = False Then
            panelDI5.BackColor = System.Drawing.Color.Black
        Else
            panelDI5.BackColor = System.Drawing.Color.Red
        End If

        ' Scan DI6
        If Convert.ToBoolean((di87055 And &H40)) = False Then
            panelDI6.BackColor = System.Drawing.Color.Black
        Else
            panelDI6.BackColor = System.Drawing.Color.Red
        End If

        ' Scan DI7
        If Convert.ToBoolean((di87055 And &H80)) = False Then
            panelDI7.BackColor = System.Drawing.Color.Black
        Else
            panelDI7.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Timer1.Enabled is the auto-scan state itself. The manual button is disabled while the timer
    ''' runs so that manual reads and timer reads of the same module do not mix.
    ''' </summary>
    Private Sub btnAutoScanDI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAutoScanDI.Click
        If Timer1.Enabled Then
            Timer1.Enabled = False
            btnAutoScanDI.Text = "Auto Scan DI Enable"
            btnManualDI.Enabled = True
        Else
            Timer1.Enabled = True
            btnAutoScanDI.Text = "Auto Scan DI Disable"
            btnManualDI.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Performs the same read and the same bit-to-colour mapping as btnManualDI_Click on every
    ''' tick, so a change to either handler has to be made in both.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim di87055 As Byte = 0     'default=0
        Wcon.i87055.DI_8(slot87055, di87055)

        ' Scan DI0
        If Convert.ToBoolean((di87055 And &H1)) = False Then
            panelDI0.BackColor = System.Drawing.Color.Black
        Else
            panelDI0.BackColor = System.Drawing.Color.Red
        End If

        ' Scan DI1
        If Convert.ToBoolean((di87055 And &H2)) = False Then
            panelDI1.BackColor = System.Drawing.Color.Black
        Else
            panelDI1.BackColor = System.Drawing.Color.Red
        End If

        ' Scan DI2
        If Convert.ToBoolean((di87055 And &H4)) = False Then
            panelDI2.BackColor = System.Drawing.Color.Black
        Else
            panelDI2.BackColor = System.Drawing.Color.Red
        End If

        ' Scan DI3
        If Convert.ToBoolean((di87055 And &H8)) = False Then
            panelDI3.BackColor = System.Drawing.Color.Black
        Else
            panelDI3.BackColor = System.Drawing.Color.Red
        End If

        ' Scan DI4
        If Convert.ToBoolean((di87055 And &H10)) = False Then
            panelDI4.BackColor = System.Drawing.Color.Black
        Else
            panelDI4.BackColor = System.Drawing.Color.Red
        End If


        ' Scan DI5
        If Convert.ToBoolean((di87055 And &H20)) = False Then
            panelDI5.BackColor = System.Drawing.Color.Black
        Else
            panelDI5.BackColor = System.Drawing.Color.Red
        End If

        ' Scan DI6
        If Convert.ToBoolean((di87055 And &H40)) = False Then
            panelDI6.BackColor = System.Drawing.Color.Black
        Else
            panelDI6.BackColor = System.Drawing.Color.Red
        End If

        ' Scan DI7
        If Convert.ToBoolean((di87055 And &H80)) = False Then
            panelDI7.BackColor = System.Drawing.Color.Black
        Else
            panelDI7.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' The four text boxes map in order to channels 0 to 3 on the slot87024 module, and each
    ''' channel is sent with its own call.
    ''' </summary>
    Private Sub btnAO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAO.Click
        Dim Fao87024 As Double

        ' A box that holds no number, such as one cleared to type anew, leaves its channel as it is.
        If Double.TryParse(AO0.Text, Fao87024) Then
            ' The Double is narrowed to Single for the call, and the channel index is 0 to 3.
            Wcon.i87024.AnalogOut(slot87024, 0, CType(Fao87024, Single))
        End If

        If Double.TryParse(AO1.Text, Fao87024) Then
            Wcon.i87024.AnalogOut(slot87024, 1, CType(Fao87024, Single))
        End If

        If Double.TryParse(AO2.Text, Fao87024) Then
            Wcon.i87024.AnalogOut(slot87024, 2, CType(Fao87024, Single))
        End If

        If Double.TryParse(AO3.Text, Fao87024) Then
            Wcon.i87024.AnalogOut(slot87024, 3, CType(Fao87024, Single))
        End If
    End Sub

    Private Sub btnManualAI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnManualAI.Click
        ' A bound of 8 gives indices 0 to 8, and the text boxes below show entries 0 to 7.
        Dim aiData(8) As Single

        Wcon.i87017.AnalogIn_All(slot87017, 0, aiData)

        ' Convert.ToString formats each Single using the current culture, so the decimal separator
        ' follows the system settings.
        AI0.Text = Convert.ToString(aiData(0))
        AI1.Text = Convert.ToString(aiData(1))
        AI2.Text = Convert.ToString(aiData(2))
        AI3.Text = Convert.ToString(aiData(3))
        AI4.Text = Convert.ToString(aiData(4))
        AI5.Text = Convert.ToString(aiData(5))
        AI6.Text = Convert.ToString(aiData(6))
        AI7.Text = Convert.ToString(aiData(7))
    End Sub

    ''' <summary>
    ''' This works like btnAutoScanDI_Click, but uses Timer2 and the analog-input button.
    ''' </summary>
    Private Sub btnAutoScanAI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAutoScanAI.Click
        If Timer2.Enabled Then
            Timer2.Enabled = False
            btnAutoScanAI.Text = "Auto Scan AI Enable"
            btnManualAI.Enabled = True
        Else
            Timer2.Enabled = True
            btnAutoScanAI.Text = "Auto Scan AI Disable"
            btnManualAI.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Performs the same read and display as btnManualAI_Click on every tick, so the two handlers
    ''' must be kept in step.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim aiData(8) As Single

        Wcon.i87017.AnalogIn_All(slot87017, 0, aiData)

        AI0.Text = Convert.ToString(aiData(0))
        AI1.Text = Convert.ToString(aiData(1))
        AI2.Text = Convert.ToString(aiData(2))
        AI3.Text = Convert.ToString(aiData(3))
        AI4.Text = Convert.ToString(aiData(4))
        AI5.Text = Convert.ToString(aiData(5))
        AI6.Text = Convert.ToString(aiData(6))
        AI7.Text = Convert.ToString(aiData(7))
    End Sub

End Class
