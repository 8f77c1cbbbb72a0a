' A Windows Forms demo that finds an I-8090 card by slot, sets it up, and shows three 32-bit
' encoder counts polled on a timer. Form1_Load scans slots 1 to 7 and treats a module status of 90
' as the card. Picking a slot in the combo box repeats the same register, init and reset steps for
' that one slot. The shared fields find90, slot90 and CARDNO gate and address every card call. The
' read button toggles the timer, and each tick reads and displays the axes.
Imports Wincon

Partial Public Class Form1
    Public slot90 As Integer = 1
    ''' <summary>
    ''' True only after a slot reports status 90. The timer tick and the reset button do nothing
    ''' while it is false.
    ''' </summary>
    Public find90 As Boolean = false
    Public X_axis As Byte = 1
    Public Y_axis As Byte = 2
    Public Z_axis As Byte = 3
    ''' <summary>
    ''' The same value goes into all three INIT_CARD arguments.
    ''' </summary>
    Public mode As Byte = 0
    Public x,y,z As Integer
    Public CARDNO As Integer = 1 
    Public StrTmp As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim name As String = ""
        Dim status As Integer
        Dim i As Integer
        ' The loop does not stop at a match. If two slots report 90, the card is registered under
        ' CARDNO twice, and the higher slot wins.
        For i = 1 To 7 Step 1
            status = Wcon.System.GetNameOfModule(i, name)
            Select Case status
                Case 90
                    find90 = true
                    slot90 = i
                    ' Register first, then init, then zero each axis. The combo handler repeats
                    ' this order.
                    Wcon.i8090.REGISTRATION(CARDNO, slot90)
                    Wcon.i8090.INIT_CARD(CARDNO, mode, mode, mode)
                    Wcon.i8090.RESET_ENCODER32(CARDNO, X_axis)
                    Wcon.i8090.RESET_ENCODER32(CARDNO, Y_axis)
                    Wcon.i8090.RESET_ENCODER32(CARDNO, Z_axis)
                    Panel1.Enabled = True
                    btnRead.Enabled = True
                    btnReset.Enabled = True
            End Select
        Next i
        If (find90 = True) Then
            StrTmp = "I-8090 Card in " + Convert.ToString(slot90) + " Slot"
            labelMsg.Text = StrTmp
            comboBox1.Text = Convert.ToString(slot90)
        Else
            StrTmp = "I-8090 Card all Slot Not found"
            labelMsg.Text = StrTmp
            comboBox1.Text = "1"
        End If
    End Sub



    Private Sub comboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox1.SelectedIndexChanged
        Dim name As String = ""
        Dim status As Byte
        Dim slot as Byte
        ' Convert.ToByte throws if the combo text is not a number from 0 to 255.
        slot = Convert.ToByte(comboBox1.Text)
        status = Wcon.System.GetNameOfModule(slot, name)
        Select Case status
            Case 90
                slot90 = slot
                find90 = true
                Wcon.i8090.REGISTRATION(CARDNO, slot90)
                Wcon.i8090.INIT_CARD(CARDNO, mode, mode, mode)
                Wcon.i8090.RESET_ENCODER32(CARDNO, X_axis)
                Wcon.i8090.RESET_ENCODER32(CARDNO, Y_axis)
                Wcon.i8090.RESET_ENCODER32(CARDNO, Z_axis)
                StrTmp = "I-8090 Card in " + Convert.ToString(slot90) + " Slot"
                labelMsg.Text = StrTmp
                Panel1.Enabled = True
                btnRead.Enabled = True
                btnReset.Enabled = True
            ' Any other status clears find90 and disables the controls. A timer that is still
            ' running then skips its reads.
            Case Else
                find90 = false
                StrTmp = "I-8090 Card " + Convert.ToString(slot) + " Slot Not found"
                labelMsg.Text = StrTmp
                Panel1.Enabled = False
                btnRead.Enabled = False
                btnReset.Enabled = False
        End Select

    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        If (timer1.Enabled = true) Then
            timer1.Enabled = False
            ' The button caption names the action the next click will take.
            btnRead.Text = "Read Encoder Enable"
        Else
            timer1.Enabled = True
            btnRead.Text = "Read Encoder Disable"
        End If
    End Sub

    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        If (find90 = True) Then
            ' Each tick calls ENCODER32_ISR before reading the axes, and keeps this order for all
            ' three reads.
            Wcon.i8090.ENCODER32_ISR(CARDNO)
            x = Wcon.i8090.GET_ENCODER32(CARDNO, X_axis)
            y = Wcon.i8090.GET_ENCODER32(CARDNO, Y_axis)
            z = Wcon.i8090.GET_ENCODER32(CARDNO, Z_axis)
            textBoxX.Text = Convert.ToString(x)
            textBoxY.Text = Convert.ToString(y)
            textBoxZ.Text = Convert.ToString(z)
        End If
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        If (find90 = True) Then
            ' Zeroes all three axes, the same as the resets done at setup.
            Wcon.i8090.RESET_ENCODER32(CARDNO, X_axis)
            Wcon.i8090.RESET_ENCODER32(CARDNO, Y_axis)
            Wcon.i8090.RESET_ENCODER32(CARDNO, Z_axis)
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' The Exit button also passes through here, because Close raises Closing. Answering No
        ' cancels the close.
        If (MsgBox("Do you want to Close Demo?", MsgBoxStyle.YesNo, "Demo") = MsgBoxResult.No) Then
            e.Cancel = True
        End If

    End Sub
End Class
