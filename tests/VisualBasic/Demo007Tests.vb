Imports Drive
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>007_Demo: the I-87K modules in slots 1-3 of the controller (87055, 87024, 87017).</summary>
Public Class Demo007Tests
    Private Shared Function Start(ParamArray rack As String()) As Part
        Return New Part("007_Demo", rack)
    End Function

    ''' <summary>
    ''' One I-87K module in each of slots 1 to 3. These tests click no Open button, because the form
    ''' opens the port on start.
    ''' </summary>
    Private Shared ReadOnly Modules As String() = {"slot1=87055", "slot2=87024", "slot3=87017"}

    <Fact>
    Public Sub StartOpensThePortToTheModules()
        Using part = Start(Modules)
            part.Check("checkBoxDO0", True)
            part.Check("checkBoxDO2", True)
            part.Click("btnDO")
            ' DO0 (0x01) plus DO2 (0x04) gives 0x05.
            Assert.Equal("0x05", part.Rack("slot1.do"))
        End Using
    End Sub

    <Fact>
    Public Sub DigitalOutputWritesAllEightOutputsInOneCall()
        ' The module starts with every output on (0xFF).
        Using part = Start("slot1=87055", "slot1.do=0xFF")
            part.Check("checkBoxDO1", True)
            part.Check("checkBoxDO7", True)
            part.Click("btnDO")
            ' The result is 0x82, which is DO1 (0x02) plus DO7 (0x80). The button writes all eight
            ' bits from the boxes, so the six unchecked outputs are cleared rather than kept from
            ' 0xFF.
            Assert.Equal("0x82", part.Rack("slot1.do"))
        End Using
    End Sub

    <Fact>
    Public Sub ModuleCallsToASlotWithoutAnI87KModuleChangeNothing()
        ' Slot 1 holds an 8055 with inputs 0x81. The DO write leaves its output entry unset, and
        ' the DI read lights no lamp.
        Using part = Start("slot1=8055", "slot1.di=0x81")
            part.Check("checkBoxDO0", True)
            part.Click("btnDO")
            part.Click("btnManualDI")
            Assert.Null(part.Rack("slot1.do"))
            Assert.False(part.Red("panelDI0"))
        End Using
    End Sub

    <Fact>
    Public Sub ManualScanDILightsTheLamps()
        Using part = Start("slot1=87055", "slot1.di=0x81")
            part.Click("btnManualDI")
            Assert.True(part.Red("panelDI0"))
            Assert.False(part.Red("panelDI1"))
            ' 0x81 sets bits 0 and 7.
            Assert.True(part.Red("panelDI7"))
        End Using
    End Sub

    <Fact>
    Public Sub AutoScanDIFollowsTheInputs()
        Using part = Start("slot1=87055", "slot1.di=0")
            part.Click("btnAutoScanDI")
            ' Auto scan starts Timer1 and disables the manual DI button until it is stopped.
            Assert.True(part.TimerOn("Timer1"))
            Assert.False(part.Get(Of Button)("btnManualDI").Enabled)
            part.SetRack("slot1.di", "0x10")
            ' 0x10 is bit 4, so panelDI4 lights once a later tick has read it.
            Assert.True(part.Until(Function() part.Red("panelDI4")))
            part.Click("btnAutoScanDI")
            Assert.False(part.TimerOn("Timer1"))
            Assert.True(part.Get(Of Button)("btnManualDI").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AnalogOutputWritesFourChannels()
        Using part = Start(Modules)
            part.SetText("AO0", "1.5")
            part.SetText("AO1", "-2")
            part.SetText("AO3", "10")
            part.Click("btnAO")
            ' Channel 2 was never filled and goes out as 0.
            Assert.Equal("1.5,-2,0,10", part.Rack("slot2.ao"))

            ' A box cleared to type anew leaves its channel as it is.
            part.SetText("AO0", "")
            ' AO0 was emptied and keeps 1.5, while AO2 becomes 5.
            part.SetText("AO2", "5")
            part.Click("btnAO")
            Assert.Equal("1.5,-2,5,10", part.Rack("slot2.ao"))
        End Using
    End Sub

    <Fact>
    Public Sub ScanAIShowsEightChannelsManuallyAndOnTimer2()
        Using part = Start("slot3=87017", "slot3.ai=1.25,0,0,0,0,0,0,-7.5")
            part.Click("btnManualAI")
            ' The eight inputs are shown as given, 1.25 and -7.5, without the fixed two decimals
            ' the serial demos use.
            Assert.Equal("1.25", part.Text("AI0"))
            Assert.Equal("-7.5", part.Text("AI7"))

            part.Click("btnAutoScanAI")
            Assert.True(part.TimerOn("Timer2"))
            Assert.False(part.Get(Of Button)("btnManualAI").Enabled)
            ' The rack now holds the single value 3. AI0 shows it on a later Timer2 tick, without
            ' another manual click.
            part.SetRack("slot3.ai", "3")
            Assert.True(part.Until(Function() part.Text("AI0") = "3"))
            part.Click("btnAutoScanAI")
            Assert.False(part.TimerOn("Timer2"))
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesThePortWhileAskingAndNoReopensIt()
        Using part = Start("slot1=87055", "slot1.di=0x01")
            part.Click("btnAutoScanDI")
            ' Input 0 is on (di=0x01), so panelDI0 is the lamp the helper watches while the exit
            ' question is answered No.
            Assert.True(part.ExitAnsweringNoWhileScanning("btnExit", "panelDI0", "slot1.di"))
        End Using
    End Sub
End Class
