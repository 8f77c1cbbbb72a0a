Imports Drive
Imports Xunit

''' <summary>005_Demo: the serial I-87K modules 87055 (DIO), 87017 (AI) and 87024 (AO) on COM2/3.</summary>
Public Class Demo005Tests
    ''' <summary>
    ''' 87017 at address 4, 87024 at 5 and 87055 at 6 on COM2, plus a second 87055 at 6 on COM3 so
    ''' the test can tell which port a call reached.
    ''' </summary>
    Private Shared ReadOnly Modules As String() = {"com2.4=87017", "com2.5=87024", "com2.6=87055", "com3.6=87055"}

    Private Shared Function Start(ParamArray rack As String()) As Part
        Return New Part("005_Demo", rack)
    End Function

    <Fact>
    Public Sub OpenComOnTheChosenPortAndCloseCom()
        Using part = Start(Modules)
            ' DO0 is checked while the port is closed, so com2.6 gets nothing.
            part.Check("checkBoxDO0", True)
            Assert.Null(part.Rack("com2.6.do"))
            ' Port 3 with even parity is chosen before Open, so DO1 reaches com3.6 as 0x02 and the
            ' earlier DO0 check is not part of it.
            part.Pick("comboBoxComPort", "3")
            part.Pick("comboBoxParity", "Even")
            part.Click("buttonOpenCOM")
            part.Check("checkBoxDO1", True)
            Assert.Equal("0x02", part.Rack("com3.6.do"))
            ' After Close COM, DO2 is not sent and the rack keeps 0x02.
            part.Click("buttonCloseCom")
            part.Check("checkBoxDO2", True)
            Assert.Equal("0x02", part.Rack("com3.6.do"))
        End Using
    End Sub

    <Fact>
    Public Sub DOBoxesSwitchOneBitEach()
        Using part = Start(Modules)
            part.Click("buttonOpenCOM")
            part.Check("checkBoxDO0", True)
            part.Check("checkBoxDO7", True)
            ' DO0 is 0x01 and DO7 is 0x80, so together they make 0x81. Unchecking DO0 leaves 0x80.
            Assert.Equal("0x81", part.Rack("com2.6.do"))
            part.Check("checkBoxDO0", False)
            Assert.Equal("0x80", part.Rack("com2.6.do"))
        End Using
    End Sub

    <Fact>
    Public Sub DIButtonLightsTheEightLamps()
        ' 0x81 sets bits 0 and 7, so DI0 and DI7 light and DI1 stays dark.
        Using part = Start("com2.6=87055", "com2.6.di=0x81")
            part.Click("buttonOpenCOM")
            part.Click("buttonDI")
            Assert.True(part.Red("DI0"))
            Assert.False(part.Red("DI1"))
            Assert.True(part.Red("DI7"))
        End Using
    End Sub

    <Fact>
    Public Sub AOButtonWritesFourChannels()
        Using part = Start(Modules)
            part.Click("buttonOpenCOM")
            part.SetText("textBoxAO0", "1.5")
            part.SetText("textBoxAO3", "-4")
            part.Click("buttonAO")
            ' All four channels go out in one call as a comma list. Boxes 1 and 2 were never
            ' filled and are sent as 0: 1.5, 0, 0, -4.
            Assert.Equal("1.5,0,0,-4", part.Rack("com2.5.ao"))

            ' A box cleared to type anew leaves its channel as it is.
            part.SetText("textBoxAO0", "")
            ' AO0 was emptied and keeps 1.5, while AO1 becomes 2.
            part.SetText("textBoxAO1", "2")
            part.Click("buttonAO")
            Assert.Equal("1.5,2,0,-4", part.Rack("com2.5.ao"))
        End Using
    End Sub

    <Fact>
    Public Sub AIButtonShowsFourChannels()
        Using part = Start("com2.4=87017", "com2.4.ai=1.5,2.25,-3,4.125")
            part.Click("buttonOpenCOM")
            part.Click("buttonAI")
            ' Values are shown with two decimals: 1.5 as 1.50, -3 as -3.00, and 4.125 rounds up to
            ' 4.13.
            Assert.Equal("1.50", part.Text("textBoxAI0"))
            Assert.Equal("-3.00", part.Text("textBoxAI2"))
            Assert.Equal("4.13", part.Text("textBoxAI3"))
        End Using
    End Sub

    <Fact>
    Public Sub AutoScanReadsDIAndAI()
        Using part = Start(Modules)
            part.Click("buttonOpenCOM")
            part.Click("buttonAutoScan")
            ' The manual AI button stays disabled while the scan timer runs.
            Assert.False(part.Get(Of Button)("buttonAI").Enabled)
            part.SetRack("com2.6.di", "0x40")
            part.SetRack("com2.4.ai", "0,0,0,2")
            ' 0x40 is bit 6, so DI6 lights. Only the fourth channel is 2, and it shows as 2.00.
            Assert.True(part.Until(Function() part.Red("DI6") AndAlso part.Text("textBoxAI3") = "2.00"))
            part.Click("buttonAutoScan")
            Assert.False(part.TimerOn("timer1"))
        End Using
    End Sub

    <Fact>
    Public Sub AddressListsChooseTheModuleAndAWrongOneChangesNothing()
        ' The 87024 sits at address 7 here, so an AO call only lands if the address list is
        ' changed to 7.
        Using part = Start("com2.7=87024", "com2.6=87055")
            part.Click("buttonOpenCOM")
            part.Pick("comboBox87024", "7")
            part.Check("checkBoxCheckSum", True)
            part.SetText("textBoxTimeOut", "300")
            part.SetText("textBoxAO1", "9")
            part.Click("buttonAO")
            ' AO1 = 9 goes to address 7, and the other three channels go out as 0.
            Assert.Equal("0,9,0,0", part.Rack("com2.7.ao"))
            ' Picking 8 in the 87055 list sends DO0 to an empty address. Neither address 8 nor the
            ' 87055 still at 6 gets a value, so the pick replaces the old address rather than
            ' adding one.
            part.Pick("comboBox87055", "8")
            part.Check("checkBoxDO0", True)
            Assert.Null(part.Rack("com2.8.do"))
            Assert.Null(part.Rack("com2.6.do"))
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesThePortWhileAskingAndReopensIt()
        Using part = Start("com2.6=87055", "com2.6.di=0x1")
            part.Click("buttonOpenCOM")
            part.Click("buttonAutoScan")
            ' Input 0 is on (di=0x1), so the DI0 lamp is the one the helper watches during the
            ' exit question.
            Assert.True(part.ExitAnsweringNoWhileScanning("buttonExit", "DI0", "com2.6.di"))
        End Using
    End Sub
End Class
