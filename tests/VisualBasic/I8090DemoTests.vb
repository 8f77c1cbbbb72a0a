Imports Drive
Imports Xunit

''' <summary>006_i8090DemoVB: the encoder card I-8090.</summary>
Public Class I8090DemoTests
    Private Shared Function Start(ParamArray rack As String()) As Part
        Return New Part("006_i8090DemoVB", rack)
    End Function

    <Fact>
    Public Sub StartRegistersInitialisesAndResetsTheCard()
        ' On load the form finds the card in slot 3 and zeroes its three modes and three encoder
        ' counts, which start at 5s and 10, 20, 30.
        Using part = Start("slot3=8090", "slot3.mode=5,5,5", "slot3.encoder=10,20,30")
            Assert.Equal("I-8090 Card in 3 Slot", part.Text("labelMsg"))
            Assert.Equal("0,0,0", part.Rack("slot3.mode"))
            Assert.Equal("0,0,0", part.Rack("slot3.encoder"))
            Assert.True(part.Get(Of Button)("btnRead").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StartWithoutTheCardSaysNotFound()
        Using part = Start("slot3=8080")
            ' Load then shows slot 1 in the combo box, whose check names that slot.
            Assert.Equal("I-8090 Card 1 Slot Not found", part.Text("labelMsg"))
            ' With no card found, Read stays disabled.
            Assert.False(part.Get(Of Button)("btnRead").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PickingASlotChecksTheCard()
        Using part = Start("slot2=8090")
            ' Picking a slot checks that slot again. The empty slot 5 disables Reset, and slot 2,
            ' where the card sits, enables it again.
            part.Pick("comboBox1", "5")
            Assert.Equal("I-8090 Card 5 Slot Not found", part.Text("labelMsg"))
            Assert.False(part.Get(Of Button)("btnReset").Enabled)
            part.Pick("comboBox1", "2")
            Assert.Equal("I-8090 Card in 2 Slot", part.Text("labelMsg"))
            Assert.True(part.Get(Of Button)("btnReset").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ReadEncoderShowsTheThreeAxesWhileOn()
        Using part = Start("slot1=8090")
            part.SetRack("slot1.encoder", "100,-20,3")
            ' Read starts timer1, and the X, Y and Z boxes fill from the three encoder counts on
            ' its ticks.
            part.Click("btnRead")
            Assert.True(part.TimerOn("timer1"))
            Assert.True(part.Until(Function() part.Text("textBoxX") = "100"))
            Assert.Equal("-20", part.Text("textBoxY"))
            Assert.Equal("3", part.Text("textBoxZ"))
            ' A second click stops timer1 and sets the button text back to its enable label.
            part.Click("btnRead")
            Assert.False(part.TimerOn("timer1"))
            Assert.Equal("Read Encoder Enable", part.Text("btnRead"))
        End Using
    End Sub

    <Fact>
    Public Sub ResetZeroesTheThreeAxes()
        Using part = Start("slot1=8090")
            part.SetRack("slot1.encoder", "7,8,9")
            ' Reset writes zero to all three counts, 7, 8 and 9, and a later read shows Y as 0.
            part.Click("btnReset")
            Assert.Equal("0,0,0", part.Rack("slot1.encoder"))
            part.Click("btnRead")
            Assert.True(part.Until(Function() part.Text("textBoxY") = "0"))
        End Using
    End Sub

    <Fact>
    Public Sub ExitAsksAndNoKeepsTheForm()
        Using part = Start("slot1=8090")
            ' Answering No to the exit question keeps the form open.
            Assert.True(part.ClickAndAnswer("btnExit", DialogResult.No))
            Assert.True(part.Form.Visible)
        End Using
    End Sub
End Class
