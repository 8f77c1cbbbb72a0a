' Drives a counter module through the Wcon.i8080 driver from a Windows form. On load it finds the
' first slot from 1 to 7 whose driver starts, and then timer1 calls AutoScan on every tick.
' Buttons set the mode of channels A0 and B3 and show the modes of all eight channels. Other
' buttons clear or read the two up-counters and show the XOR registers. The module-level slot is
' passed to every driver call.
Imports Wincon
Public Class Form1

	''' <summary>
	''' Replaced at load by the first slot whose InitDriver returns 0. If every probe fails, the
	''' loop leaves it at 8.
	''' </summary>
	Private slot As Integer = 1
	Private chA0 As Integer = 0
	''' <summary>
	''' Channels are indexed in the order A0, B0, A1, B1, and so on, the order buttonReadMode
	''' displays. So 0 is A0 and 7 is B3.
	''' </summary>
	Private chB3 As Integer = 7

	Public Sub New()
		MyBase.New()

		'
		' Required for Windows Form Designer support
		'
		InitializeComponent()
	End Sub

	' The main entry point for the application.
	Public Shared Sub Main()
		Application.Run(New Form1)
	End Sub


	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		'Initialize counter
		Dim status As Integer
		slot = 1
		' Stops at the first status of 0. For example, if slots 1 and 2 fail and slot 3 succeeds,
		' slot stays 3.
		While slot <= 7
			status = Wcon.i8080.InitDriver(slot)
			If status = 0 Then
				Me.textBoxSlot.Text = slot.ToString
				' AutoScan only starts once a driver has started.
				timer1.Enabled = True
				Exit While
			End If
			slot = slot + 1

		End While
	End Sub


	Private Sub buttonSetMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSetMode.Click
		' Sets nothing if the text is empty, not a number, or outside the Short range.
		Dim mode As Short
		If Not Short.TryParse(Me.textBoxMode.Text, mode) Then
			Exit Sub
		End If

		' Both channels receive the same mode value.
		Wcon.i8080.SetChannelMode(slot, chA0, mode)
		Wcon.i8080.SetChannelMode(slot, chB3, mode)
	End Sub

	Private Sub buttonReadMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonReadMode.Click
		Dim i As Integer
		Dim mode As Short
		Dim modeArr(8) As Short

		' The single mode variable is reused for each channel, and each value is copied into the
		' array before the next read.
		For i = 0 To 7
			Wcon.i8080.ReadChannelMode(slot, i, mode)
			modeArr(i) = mode
		Next

		' Modes are shown in hexadecimal, so a mode of 10 appears as A.
		Me.textBoxModeA0.Text = modeArr(0).ToString("X")
		Me.textBoxModeB0.Text = modeArr(1).ToString("X")
		Me.textBoxModeA1.Text = modeArr(2).ToString("X")
		Me.textBoxModeB1.Text = modeArr(3).ToString("X")
		Me.textBoxModeA2.Text = modeArr(4).ToString("X")
		Me.textBoxModeB2.Text = modeArr(5).ToString("X")
		Me.textBoxModeA3.Text = modeArr(6).ToString("X")
		Me.textBoxModeB3.Text = modeArr(7).ToString("X")
	End Sub


	Private Sub buttonClrA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonClrA0.Click
		Wcon.i8080.ClrCnt(slot, chA0)
	End Sub

	Private Sub buttonClrB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonClrB3.Click
		Wcon.i8080.ClrCnt(slot, chB3)
	End Sub

	Private Sub buttonAutoRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAutoRead.Click
		' While auto read runs, the manual Read button is disabled.
		If timer2.Enabled Then
			timer2.Enabled = False
			buttonRead.Enabled = True
			buttonAutoRead.Text = "Enable Auto read"
		Else
			timer2.Enabled = True
			buttonRead.Enabled = False
			buttonAutoRead.Text = "Disable Auto read"
		End If
	End Sub

	Private Sub buttonRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonRead.Click
		Dim cnt As UInt32
		Dim overflow As UInt16

		' ReadCntUp fills cnt and overflow. Each channel's values are shown before the variables
		' are reused for the next channel.
		Wcon.i8080.ReadCntUp(slot, chA0, cnt, overflow)
		Me.textBoxA0.Text = cnt.ToString
		Me.textBoxOverA0.Text = overflow.ToString

		Wcon.i8080.ReadCntUp(slot, chB3, cnt, overflow)
		Me.textBoxB3.Text = cnt.ToString
		Me.textBoxOverB3.Text = overflow.ToString
	End Sub


	Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick

		Wcon.i8080.AutoScan()
	End Sub

	Private Sub timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer2.Tick
		Dim cnt As UInt32
		Dim overflow As UInt16

		' Does the same reads as buttonRead, on every tick of timer2.
		Wcon.i8080.ReadCntUp(slot, chA0, cnt, overflow)
		Me.textBoxA0.Text = cnt.ToString
		Me.textBoxOverA0.Text = overflow.ToString

		Wcon.i8080.ReadCntUp(slot, chB3, cnt, overflow)
		Me.textBoxB3.Text = cnt.ToString
		Me.textBoxOverB3.Text = overflow.ToString
	End Sub


	Private Sub buttonReadXor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonReadXor.Click
		Dim [xor] As Short

		' The register value comes back through xor and is shown in hexadecimal.
		Wcon.i8080.ReadXorRegister(slot, [xor])
		Me.textBoxXor.Text = [xor].ToString("X")
	End Sub

	Private Sub buttonReadDiXor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonReadDiXor.Click
		Dim [xor] As Short

		Wcon.i8080.ReadDiXor(slot, [xor])
		Me.textBoxDiXor.Text = [xor].ToString("X")
	End Sub
End Class
