Imports Drive
Imports Xunit

''' <summary>010_UpCount1: the up counter card I-8080.</summary>
Public Class UpCount1Tests
    Private Shared Function Start(ParamArray rack As String()) As Part
        Return New Part("010_UpCount1", rack)
    End Function

    <Fact>
    Public Sub StartShowsTheFirst8080AndRunsAutoScan()
        ' The slot box shows 5, the only 8080. The 87055 in slot 1 is passed over, and auto scan
        ' on timer1 runs from load.
        Using part = Start("slot1=87055", "slot5=8080")
            Assert.Equal("5", part.Text("textBoxSlot"))
            Assert.True(part.TimerOn("timer1"))
        End Using
    End Sub

    <Fact>
    Public Sub SetModeWritesA0AndB3AndReadModeShowsAllEightInHex()
        Using part = Start("slot1=8080")
            part.SetText("textBoxMode", "11")
            part.Click("buttonSetMode")
            ' 11 goes to A0 and B3, the first and eighth of the eight modes, and the other six
            ' read back as 0.
            Assert.Equal("11,0,0,0,0,0,0,11", part.Rack("slot1.mode"))
            part.Click("buttonReadMode")
            ' Read Mode shows 11 in hex as B.
            Assert.Equal("B", part.Text("textBoxModeA0"))
            Assert.Equal("0", part.Text("textBoxModeA1"))
            Assert.Equal("B", part.Text("textBoxModeB3"))

            ' An empty mode box writes nothing, and the modes stay as set.
            part.SetText("textBoxMode", "")
            part.Click("buttonSetMode")
            Assert.Equal("11,0,0,0,0,0,0,11", part.Rack("slot1.mode"))
        End Using
    End Sub

    <Fact>
    Public Sub ClearZeroesOneCounter()
        Using part = Start("slot1=8080", "slot1.count=100,1,2,3,4,5,6,700")
            ' Clr A0 zeroes only the first of the eight counts, and Clr B3 only the eighth.
            part.Click("buttonClrA0")
            Assert.Equal("0,1,2,3,4,5,6,700", part.Rack("slot1.count"))
            part.Click("buttonClrB3")
            Assert.Equal("0,1,2,3,4,5,6,0", part.Rack("slot1.count"))
        End Using
    End Sub

    <Fact>
    Public Sub ReadShowsCountsAndOverflowsAbove2To32()
        ' 8589934597 is 2 × 2^32 + 5. Read is repeated inside Until because it shows what auto
        ' scan has copied.
        Using part = Start("slot1=8080", "slot1.count=100,0,0,0,0,0,0,8589934597")
            Assert.True(part.Until(Function()
                                       part.Click("buttonRead")
                                       Return part.Text("textBoxA0") = "100"
                                   End Function))
            Assert.Equal("0", part.Text("textBoxOverA0"))
            ' B3 shows the low part, 5, and its overflow shows how many times 2^32 fits, 2. A0 =
            ' 100 has overflow 0.
            Assert.Equal("5", part.Text("textBoxB3"))
            Assert.Equal("2", part.Text("textBoxOverB3"))
        End Using
    End Sub

    <Fact>
    Public Sub AutoReadRepeatsTheReadOnTimer2()
        Using part = Start("slot1=8080", "slot1.count=1")
            part.Click("buttonAutoRead")
            Assert.True(part.TimerOn("timer2"))
            ' The manual Read button stays disabled while timer2 repeats the read.
            Assert.False(part.Get(Of Button)("buttonRead").Enabled)
            part.SetRack("slot1.count", "42")
            ' The new count, 42, reaches A0 on a later timer2 tick.
            Assert.True(part.Until(Function() part.Text("textBoxA0") = "42"))
            part.Click("buttonAutoRead")
            Assert.False(part.TimerOn("timer2"))
        End Using
    End Sub

    <Fact>
    Public Sub XorAndDiXorShowTheRegistersInHex()
        ' xor 0x0F shows as F with no leading zero, and dixor 0x8001 shows as 8001.
        Using part = Start("slot1=8080", "slot1.xor=0x0F", "slot1.dixor=0x8001")
            part.Click("buttonReadXor")
            Assert.Equal("F", part.Text("textBoxXor"))
            part.Click("buttonReadDiXor")
            Assert.Equal("8001", part.Text("textBoxDiXor"))
        End Using
    End Sub
End Class
