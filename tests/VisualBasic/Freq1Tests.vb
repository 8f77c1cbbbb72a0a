Imports Drive
Imports Xunit

''' <summary>004_Freq1: the frequency card I-8080.</summary>
Public Class Freq1Tests
    Private Shared Function Start(ParamArray rack As String()) As Part
        Return New Part("004_Freq1", rack)
    End Function

    <Fact>
    Public Sub StartShowsTheFirst8080AndRunsAutoScan()
        ' The slot box shows 4: the 8080 in slot 4 comes ahead of the one in slot 6, and the 8017H
        ' in slot 2 is passed over. Auto scan on timer1 is already running after load.
        Using part = Start("slot2=8017H", "slot4=8080", "slot6=8080")
            Assert.Equal("4", part.Text("textBoxSlot"))
            Assert.True(part.TimerOn("timer1"))
        End Using
    End Sub

    <Fact>
    Public Sub StartWithoutAn8080LeavesTheSlotEmptyAndAutoScanOff()
        ' With no 8080 in the rack, the slot box stays empty and timer1 is not started.
        Using part = Start("slot2=8017H")
            Assert.Equal("", part.Text("textBoxSlot"))
            Assert.False(part.TimerOn("timer1"))
        End Using
    End Sub

    <Fact>
    Public Sub SetModeWritesA0AndB3AndReadModeShowsAllEightInHex()
        ' The mode entry holds eight values, 0 to 7, with A0 first and B3 last.
        Using part = Start("slot3=8080", "slot3.mode=0,1,2,3,4,5,6,7")
            part.SetText("textBoxMode", "10")
            part.Click("buttonSetMode")
            ' Set Mode writes 10 to A0 and B3 only, and the six modes in between keep 1 to 6.
            Assert.Equal("10,1,2,3,4,5,6,10", part.Rack("slot3.mode"))
            part.Click("buttonReadMode")
            ' Read Mode shows each mode in hex: 10 shows as A, and 6 and 1 look the same either
            ' way.
            Assert.Equal("A", part.Text("textBoxModeA0"))
            Assert.Equal("1", part.Text("textBoxModeB0"))
            Assert.Equal("6", part.Text("textBoxModeA3"))
            Assert.Equal("A", part.Text("textBoxModeB3"))

            ' An empty mode box writes nothing, and the modes stay as set above.
            part.SetText("textBoxMode", "")
            part.Click("buttonSetMode")
            Assert.Equal("10,1,2,3,4,5,6,10", part.Rack("slot3.mode"))
        End Using
    End Sub

    <Fact>
    Public Sub ReadFreqAnswersFromTheCopyThatAutoScanMade()
        Using part = Start("slot1=8080", "slot1.freq=1234.56,0,0,0,0,0,0,50")
            ' Read is repeated inside Until because it shows the copy that auto scan takes on
            ' timer1, and the first tick may not have come yet. 1234.56 shows with one decimal as
            ' 1234.6.
            Assert.True(part.Until(Function()
                                       part.Click("buttonRead")
                                       Return part.Text("textBoxA0") = "1234.6"
                                   End Function))
            ' The eighth value, 50, belongs to B3 and shows as 50.0.
            Assert.Equal("50.0", part.Text("textBoxB3"))

            ' With timer1 stopped, the rack change to 7 is not copied, so Read still shows the old
            ' 1234.6.
            part.Get(Of Timer)("timer1").Enabled = False
            part.SetRack("slot1.freq", "7")
            part.Click("buttonRead")
            Assert.Equal("1234.6", part.Text("textBoxA0"))
            ' Restarting timer1 refreshes the copy, and Read then shows 7.0.
            part.Get(Of Timer)("timer1").Enabled = True
            Assert.True(part.Until(Function()
                                       part.Click("buttonRead")
                                       Return part.Text("textBoxA0") = "7.0"
                                   End Function))
        End Using
    End Sub

    <Fact>
    Public Sub AutoReadFreqRepeatsTheReadOnTimer2()
        ' A single value, 5, sets only the first channel, A0.
        Using part = Start("slot1=8080", "slot1.freq=5")
            part.Click("buttonAutoRead")
            Assert.True(part.TimerOn("timer2"))
            ' The manual Read button stays disabled while timer2 repeats the read.
            Assert.False(part.Get(Of Button)("buttonRead").Enabled)
            Assert.True(part.Until(Function() part.Text("textBoxA0") = "5.0"))
            part.SetRack("slot1.freq", "6,0,0,0,0,0,0,8")
            ' The eighth value, 8, reaches textBoxB3 as 8.0 on a later timer2 tick.
            Assert.True(part.Until(Function() part.Text("textBoxB3") = "8.0"))
            part.Click("buttonAutoRead")
            Assert.False(part.TimerOn("timer2"))
            Assert.True(part.Get(Of Button)("buttonRead").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub XorAndDiXorShowTheRegistersInHex()
        ' xor 0xFFFF shows as FFFF, and dixor, given as decimal 26, shows in hex as 1A.
        Using part = Start("slot1=8080", "slot1.xor=0xFFFF", "slot1.dixor=26")
            part.Click("buttonXor")
            Assert.Equal("FFFF", part.Text("textBoxXor"))
            part.Click("buttonDiXor")
            Assert.Equal("1A", part.Text("textBoxDiXor"))
        End Using
    End Sub

    <Fact>
    Public Sub FreqConfigurationIsReadAndWritten()
        Using part = Start("slot1=8080", "slot1.freqconfig=1,2,3,4,5,6")
            ' button1 reads the six configuration values into the boxes: the first goes to AutoTT
            ' and the sixth to HighVV.
            part.Click("button1")
            Assert.Equal("1", part.Text("textBoxAutoTT"))
            Assert.Equal("6", part.Text("textBoxHighVV"))
            part.SetText("textBoxLowTT", "30")
            part.SetText("textBoxHighVV", "-60")
            ' button2 writes all six from the boxes. LowTT is the third value and HighVV the
            ' sixth, so 30 and -60 replace 3 and 6.
            part.Click("button2")
            Assert.Equal("1,2,30,4,5,-60", part.Rack("slot1.freqconfig"))

            ' With the AutoVV box empty, button2 leaves the stored six as they were.
            part.SetText("textBoxAutoVV", "")
            part.Click("button2")
            Assert.Equal("1,2,30,4,5,-60", part.Rack("slot1.freqconfig"))
        End Using
    End Sub
End Class
