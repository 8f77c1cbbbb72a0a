Imports Drive
Imports Xunit

''' <summary>011_ModuleConfig: the configuration of an I-87K module in a slot.</summary>
Public Class ModuleConfigTests
    Private Shared Function Start(ParamArray rack As String()) As Part
        Return New Part("011_ModuleConfig", rack)
    End Function

    <Fact>
    Public Sub StartOpensThePort()
        Using part = Start("slot1=87055")
            ' The port is opened on load and the result is shown as text.
            Assert.Equal("Open Success", part.Text("textBoxCOMPort"))
        End Using
    End Sub

    <Fact>
    Public Sub StartWhileAnotherProgramHoldsThePortShowsFailure()
        ' holder runs 007_Demo, which opens the port on start, and stays open while this form
        ' loads, so this form's open fails.
        Using holder = New Part("007_Demo", "slot1=87055")
            Using part = Start("slot1=87055")
                Assert.Equal("Open failure", part.Text("textBoxCOMPort"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ReadShowsTheConfigurationOfTheChosenSlot()
        ' Slot 1 holds type 0x40 with format 0, and slot 3 holds type 0x08 with format 0x01.
        Using part = Start("slot1=87055", "slot1.config=0x40,0", "slot3=87017", "slot3.config=0x08,0x01")
            part.Click("buttonReadConfig")
            ' Type and format are shown as two-digit hex, so 0x40 shows as 40 and 0 as 00. An
            ' error code of 0 means the read worked.
            Assert.Equal("40", part.Text("textBoxReadType"))
            Assert.Equal("00", part.Text("textBoxReadFormat"))
            Assert.Equal("0", part.Text("textBoxReadErrorCode"))

            ' Slot 3 gives 08 and 01, so the slot list decides which module is read.
            part.Pick("comboBoxSlot", "3")
            part.Click("buttonReadConfig")
            Assert.Equal("08", part.Text("textBoxReadType"))
            Assert.Equal("01", part.Text("textBoxReadFormat"))
        End Using
    End Sub

    <Fact>
    Public Sub ReadOfASlotWithoutAnI87KModuleShowsAnErrorCode()
        ' Slot 2 holds an 8017H. Reading it gives a nonzero error code and type 00.
        Using part = Start("slot1=87055", "slot2=8017H")
            part.Pick("comboBoxSlot", "2")
            part.Click("buttonReadConfig")
            Assert.NotEqual("0", part.Text("textBoxReadErrorCode"))
            Assert.Equal("00", part.Text("textBoxReadType"))
            ' Slot 4 is empty, so Set returns a nonzero error code and stores no config there.
            part.Pick("comboBoxSlot", "4")
            part.Click("buttonSetConfig")
            Assert.NotEqual("0", part.Text("textBoxSetErrorCode"))
            Assert.Null(part.Rack("slot4.config"))
        End Using
    End Sub

    <Fact>
    Public Sub SetWritesTheHexTypeCodeAndFormat()
        Using part = Start("slot1=87055", "slot1.config=0x40,0")
            ' The type code is read as hex, so 1a becomes 0x1A and format 2 becomes 0x02. Reading
            ' back shows 1A in upper case.
            part.SetText("textBoxTypeCode", "1a")
            part.SetText("textBoxFormat", "2")
            part.Click("buttonSetConfig")
            Assert.Equal("0", part.Text("textBoxSetErrorCode"))
            Assert.Equal("0x1A,0x02", part.Rack("slot1.config"))
            part.Click("buttonReadConfig")
            Assert.Equal("1A", part.Text("textBoxReadType"))

            ' With the type code box empty, Set writes nothing and leaves the error box empty
            ' instead of 0, and the config stays 0x1A, 0x02.
            part.SetText("textBoxTypeCode", "")
            part.Click("buttonSetConfig")
            Assert.Equal("", part.Text("textBoxSetErrorCode"))
            Assert.Equal("0x1A,0x02", part.Rack("slot1.config"))
        End Using
    End Sub

    <Fact>
    Public Sub ExitAsksAndNoReopensThePort()
        Using part = Start("slot1=87055")
            ' After No, the form stays open and the port shows as open. A read still returns error
            ' code 0.
            Assert.True(part.ClickAndAnswer("buttonExit", DialogResult.No))
            Assert.True(part.Form.Visible)
            Assert.Equal("Open Success", part.Text("textBoxCOMPort"))
            part.Click("buttonReadConfig")
            Assert.Equal("0", part.Text("textBoxReadErrorCode"))
        End Using
    End Sub
End Class
