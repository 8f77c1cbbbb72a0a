Imports Drive
Imports Xunit

''' <summary>003_Demo: the serial modules 7060 (DIO), 7021 (AO) and 7012 (AI) on COM2/3.</summary>
Public Class Demo003Tests
    Private Shared ReadOnly Modules As String() = {"com2.1=7012", "com2.2=7060", "com2.3=7021", "com3.2=7060"}

    Private Shared Function Start(ParamArray rack As String()) As Part
        Return New Part("003_Demo", rack)
    End Function

    <Fact>
    Public Sub OpenComLetsCallsThroughAndCloseComStopsThem()
        ' Checking DO0 while the port is still closed leaves the rack's output entry for the 7060
        ' at com2.2 unset (Null), so nothing is sent before the port is opened.
        Using part = Start(Modules)
            part.Check("checkBoxDO0", True)
            Assert.Null(part.Rack("com2.2.do"))
            part.Click("buttonOpenCom")
            ' After opening, checking DO1 gives 0x02, which is bit 1 alone. The DO0 box is still
            ' checked, but its bit is not in the value written.
            part.Check("checkBoxDO1", True)
            Assert.Equal("0x02", part.Rack("com2.2.do"))
            part.Click("buttonCloseCom")
            ' After Close COM, checking DO2 adds no 0x04, and the rack keeps the 0x02 from before
            ' the close.
            part.Check("checkBoxDO2", True)
            Assert.Equal("0x02", part.Rack("com2.2.do"))
        End Using
    End Sub

    <Fact>
    Public Sub ThePortChosenDecidesWhereCallsGo()
        Using part = Start(Modules)
            ' Port 3 and a baud rate are picked before opening, so every later call goes to COM3
            ' and the 7060 at com2.2 stays unset.
            part.Pick("comboBoxComPort", "3")
            part.Pick("comboBoxBaudRate", "115200")
            part.Click("buttonOpenCom")
            part.Check("checkBoxDO3", True)
            ' DO3 is bit 3, which gives 0x08.
            Assert.Equal("0x08", part.Rack("com3.2.do"))
            Assert.Null(part.Rack("com2.2.do"))
        End Using
    End Sub

    <Fact>
    Public Sub DOBoxesSwitchOneBitEach()
        Using part = Start(Modules)
            part.Click("buttonOpenCom")
            part.Check("checkBoxDO1", True)
            part.Check("checkBoxDO3", True)
            ' DO1 (0x02) plus DO3 (0x08) gives 0x0A. Unchecking DO1 clears only its own bit and
            ' leaves 0x08.
            Assert.Equal("0x0A", part.Rack("com2.2.do"))
            part.Check("checkBoxDO1", False)
            Assert.Equal("0x08", part.Rack("com2.2.do"))
        End Using
    End Sub

    <Fact>
    Public Sub DIButtonLightsTheLamps()
        ' di=0x5 is binary 101, so inputs 0 and 2 are on and input 1 is off. A lamp that is on
        ' reads as red.
        Using part = Start("com2.2=7060", "com2.2.di=0x5")
            part.Click("buttonOpenCom")
            part.Click("buttonDI")
            Assert.True(part.Red("panelDI0"))
            Assert.False(part.Red("panelDI1"))
            Assert.True(part.Red("panelDI2"))
        End Using
    End Sub

    <Fact>
    Public Sub AnalogOutputButtonAndTrackBarWriteThe7021()
        Using part = Start(Modules)
            part.Click("buttonOpenCom")
            part.SetText("textBoxAO", "2.5")
            part.Click("buttonAO")
            Assert.Equal("2.5", part.Rack("com2.3.ao"))
            ' With the text box empty, the AO button leaves the 2.5 already written in place.
            part.SetText("textBoxAO", "")
            part.Click("buttonAO")
            Assert.Equal("2.5", part.Rack("com2.3.ao"))
            ' Setting the track bar to 7 writes 7 to the 7021 without pressing the AO button and
            ' copies the value into textBoxAO.
            part.Get(Of TrackBar)("trackBar1").Value = 7
            Assert.Equal("7", part.Rack("com2.3.ao"))
            Assert.Equal("7", part.Text("textBoxAO"))
        End Using
    End Sub

    <Fact>
    Public Sub AnalogInputShowsThe7012()
        ' An input of 4.321 is shown with two decimals as 4.32.
        Using part = Start("com2.1=7012", "com2.1.ai=4.321")
            part.Click("buttonOpenCom")
            part.Click("buttonAI")
            Assert.Equal("4.32", part.Text("textBoxAI"))
        End Using
    End Sub

    <Fact>
    Public Sub AutoScanReadsDIAndAI()
        Using part = Start("com2.1=7012", "com2.2=7060")
            part.Click("buttonOpenCom")
            part.Click("buttonAutoScan")
            ' While auto scan runs, the manual DI button stays disabled.
            Assert.False(part.Get(Of Button)("buttonDI").Enabled)
            part.SetRack("com2.2.di", "0x8")
            part.SetRack("com2.1.ai", "1.5")
            ' The rack changes are made after the scan has started, so Until polls until a later
            ' tick shows them: 0x8 is bit 3, which lights panelDI3, and 1.5 shows as 1.50.
            Assert.True(part.Until(Function() part.Red("panelDI3") AndAlso part.Text("textBoxAI") = "1.50"))
            ' A second click stops timer1 and enables the manual buttons again.
            part.Click("buttonAutoScan")
            Assert.False(part.TimerOn("timer1"))
            Assert.True(part.Get(Of Button)("buttonAI").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AddressBoxesChooseTheModuleAndAWrongOneChangesNothing()
        Using part = Start(Modules)
            part.Click("buttonOpenCom")
            ' Address 1 sends the AO call to the 7012 at com2.1 rather than the 7021 at address 3.
            ' Checksum and a 500 timeout are switched on at the same time.
            part.SetText("textBox7021", "1")
            part.Check("checkBoxCheckSum", True)
            part.SetText("textBoxTimeOut", "500")
            part.SetText("textBoxAO", "3")
            part.Click("buttonAO")
            Assert.Equal("3", part.Rack("com2.1.ao"))
            ' Clearing a box to type anew keeps the value in use.
            part.SetText("textBox7021", "")
            part.SetText("textBoxTimeOut", "")
            part.SetText("textBoxAO", "4")
            part.Click("buttonAO")
            ' The 4 reaches com2.1, so the emptied address box still stands for 1 and the emptied
            ' timeout box does not stop the call.
            Assert.Equal("4", part.Rack("com2.1.ao"))
            ' Address 8 has no module on COM2, so the AO call leaves com2.8 unset.
            part.SetText("textBox7021", "8")
            part.Click("buttonAO")
            Assert.Null(part.Rack("com2.8.ao"))
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesThePortWhileAskingAndReopensIt()
        Using part = Start("com2.2=7060", "com2.2.di=0x1")
            part.Click("buttonOpenCom")
            part.Click("buttonAutoScan")
            ' Input 0 is on (di=0x1), so panelDI0 is the lamp the helper watches while the exit
            ' question is answered No. The helper's result must be True.
            Assert.True(part.ExitAnsweringNoWhileScanning("buttonExit", "panelDI0", "com2.2.di"))
        End Using
    End Sub
End Class
