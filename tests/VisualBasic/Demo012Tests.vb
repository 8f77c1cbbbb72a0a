Imports Drive
Imports Xunit

''' <summary>012_Demo: the remote unit with 8053 DI, 8057 DO, 8017 AI and 8024 AO at a network id.</summary>
Public Class Demo012Tests
    ''' <summary>
    ''' A remote unit at net id 1 on COM2 with four modules: 8053 in slot 0, 8057 in slot 1, 8017 in
    ''' slot 2 and 8024 in slot 3.
    ''' </summary>
    Private Shared ReadOnly Unit As String() = {"com2.1.slot0=8053", "com2.1.slot1=8057", "com2.1.slot2=8017", "com2.1.slot3=8024"}

    Private Shared Function Start(ParamArray rack As String()) As Part
        Return New Part("012_Demo", rack)
    End Function

    <Fact>
    Public Sub OpenComOnTheChosenPortAndCloseCom()
        Using part = Start("com3.1.slot1=8057")
            ' Port 3 is picked before Open. The DO0 check made while the port is closed leaves the
            ' 8057 unset.
            part.Pick("comboBoxComPort", "3")
            part.Check("checkBoxDO0", True)
            Assert.Null(part.Rack("com3.1.slot1.do"))
            part.Click("buttonOpenCOM")
            ' DO9 is bit 9, which is 512 or 0x200. The DO word is sixteen bits wide here.
            part.Check("checkBoxDO9", True)
            Assert.Equal("0x200", part.Rack("com3.1.slot1.do"))
            ' After Close COM, DO1 is not sent and the rack keeps 0x200.
            part.Click("buttonCloseCom")
            part.Check("checkBoxDO1", True)
            Assert.Equal("0x200", part.Rack("com3.1.slot1.do"))
        End Using
    End Sub

    <Fact>
    Public Sub DOBoxesSwitchOneBitEachAndDOButtonWritesTheWord()
        Using part = Start(Unit)
            part.Click("buttonOpenCOM")
            part.Check("checkBoxDO15", True)
            part.Check("checkBoxDO2", True)
            ' DO15 (0x8000) plus DO2 (0x0004) gives 0x8004.
            Assert.Equal("0x8004", part.Rack("com2.1.slot1.do"))
            ' The DO box takes a decimal number for the whole word: 513 is 512 + 1, or 0x201. It
            ' replaces 0x8004 rather than merging with it.
            part.SetText("textBoxDO", "513")
            part.Click("buttonDO")
            Assert.Equal("0x201", part.Rack("com2.1.slot1.do"))
            ' An empty DO box writes nothing, and the rack keeps 0x201.
            part.SetText("textBoxDO", "")
            part.Click("buttonDO")
            Assert.Equal("0x201", part.Rack("com2.1.slot1.do"))
        End Using
    End Sub

    <Fact>
    Public Sub DIButtonLightsTheSixteenLamps()
        ' 0x8001 sets bits 0 and 15, so DI0 and DI15 light and DI1 stays dark.
        Using part = Start("com2.1.slot0=8053", "com2.1.slot0.di=0x8001")
            part.Click("buttonOpenCOM")
            part.Click("buttonDI")
            Assert.True(part.Red("DI0"))
            Assert.False(part.Red("DI1"))
            Assert.True(part.Red("DI15"))
        End Using
    End Sub

    <Fact>
    Public Sub AOButtonWritesFourChannels()
        Using part = Start(Unit)
            part.Click("buttonOpenCOM")
            part.SetText("textBoxAO1", "2.5")
            part.SetText("textBoxAO2", "-1")
            part.Click("buttonAO")
            ' Channels 0 and 3 were never filled and go out as 0.
            Assert.Equal("0,2.5,-1,0", part.Rack("com2.1.slot3.ao"))

            ' A box cleared to type anew leaves its channel as it is.
            part.SetText("textBoxAO1", "")
            ' AO1 was emptied and keeps 2.5, while AO3 becomes 4.
            part.SetText("textBoxAO3", "4")
            part.Click("buttonAO")
            Assert.Equal("0,2.5,-1,4", part.Rack("com2.1.slot3.ao"))
        End Using
    End Sub

    <Fact>
    Public Sub AIButtonShowsFourChannels()
        Using part = Start("com2.1.slot2=8017", "com2.1.slot2.ai=1.5,-2.25,3,4.75")
            part.Click("buttonOpenCOM")
            part.Click("buttonAI")
            ' Values are shown with two decimals, so 1.5 becomes 1.50.
            Assert.Equal("1.50", part.Text("textBoxAI0"))
            Assert.Equal("-2.25", part.Text("textBoxAI1"))
            Assert.Equal("4.75", part.Text("textBoxAI3"))
        End Using
    End Sub

    <Fact>
    Public Sub AutoScanReadsDIAndAI()
        Using part = Start(Unit)
            part.Click("buttonOpenCOM")
            part.Click("buttonAutoScan")
            ' The manual DI button stays disabled while the scan timer runs.
            Assert.False(part.Get(Of Button)("buttonDI").Enabled)
            part.SetRack("com2.1.slot0.di", "0x400")
            part.SetRack("com2.1.slot2.ai", "0,5")
            ' 0x400 is bit 10, so DI10 lights. The input list "0,5" puts 5 in channel 1, which
            ' shows as 5.00.
            Assert.True(part.Until(Function() part.Red("DI10") AndAlso part.Text("textBoxAI1") = "5.00"))
            part.Click("buttonAutoScan")
            Assert.False(part.TimerOn("timer1"))
        End Using
    End Sub

    <Fact>
    Public Sub NetIdAndSlotBoxesChooseTheModuleAndAWrongOneChangesNothing()
        ' One 8057 at net id 4, slot 6, and another at net id 1, slot 1. A call can only reach the
        ' first by changing both the net id and the slot box.
        Using part = Start("com2.4.slot6=8057", "com2.1.slot1=8057")
            part.Click("buttonOpenCOM")
            part.Pick("comboBoxNetID", "4")
            part.SetText("textBoxSlot2", "6")
            part.Check("checkBoxCheckSum", True)
            part.SetText("textBoxTimeOut", "250")
            part.Check("checkBoxDO4", True)
            ' DO4 is 0x10 and lands at net id 4, slot 6, with checksum on and a 250 timeout.
            Assert.Equal("0x10", part.Rack("com2.4.slot6.do"))
            ' Clearing a box, or the empty last net id, keeps the value in use.
            part.Pick("comboBoxNetID", "")
            part.SetText("textBoxSlot2", "")
            part.SetText("textBoxTimeOut", "")
            part.Check("checkBoxDO0", True)
            ' DO0 adds 0x01 to the 0x10 at the same module to give 0x11. The emptied net id, slot
            ' and timeout boxes still stand for 4, 6 and 250.
            Assert.Equal("0x11", part.Rack("com2.4.slot6.do"))
            ' Slot 7 at net id 4 is empty. DO5 goes nowhere, and the 8057 at net id 1 is not
            ' reached instead.
            part.SetText("textBoxSlot2", "7")
            part.Check("checkBoxDO5", True)
            Assert.Null(part.Rack("com2.4.slot7.do"))
            Assert.Null(part.Rack("com2.1.slot1.do"))
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesThePortWhileAskingAndReopensIt()
        Using part = Start("com2.1.slot0=8053", "com2.1.slot0.di=0x1")
            part.Click("buttonOpenCOM")
            part.Click("buttonAutoScan")
            ' Input 0 is on (di=0x1), so DI0 is the lamp the helper watches during the exit
            ' question.
            Assert.True(part.ExitAnsweringNoWhileScanning("buttonExit", "DI0", "com2.1.slot0.di"))
        End Using
    End Sub
End Class
