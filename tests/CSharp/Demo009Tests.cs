/*
 * Drives the 009_Demo form, whose serial modules are keyed in the rack file as "comPort.address",
 * and checks that nothing is written until button1 opens the chosen port. Digital outputs are
 * written as each box changes, while inputs and analog values move through buttons, a track bar or
 * the scan timer. Address, checksum and timeout boxes choose which module the digital side talks
 * to.
 */
using System.Windows.Forms;
using Drive;
using Xunit;

namespace Tests
{
    /// <summary>009_Demo: the serial modules 7060 (DIO), 7021 (AO) and 7012 (AI) on COM2/3.</summary>
    public class Demo009Tests
    {
        /// <summary>
        /// COM2 has addresses 1 (7012), 2 (7060) and 3 (7021); COM3 has a 7060 at address 2.
        /// </summary>
        static readonly string[] Modules = { "com2.1=7012", "com2.2=7060", "com2.3=7021", "com3.2=7060" };

        static Part Start(params string[] rack)
        {
            return new Part("009_Demo", rack);
        }

        [Fact]
        public void OpenComOnTheChosenPortAndCloseCom()
        {
            using (Part part = Start(Modules))
            {
                part.Check("checkBoxDO0", true);
                // With the port still closed, checking a box writes nothing to the rack.
                Assert.Null(part.Rack("com2.2.do"));
                part.Pick("comboBoxComPort", "3");
                part.Pick("comboBoxStop", "2");
                part.Click("button1");
                part.Check("checkBoxDO1", true);
                // 0x02 holds only bit 1: box 0, checked before the port opened, is not in the
                // word.
                Assert.Equal("0x02", part.Rack("com3.2.do"));
                part.Click("buttonCloseCom");
                part.Check("checkBoxDO2", true);
                // After the port closes, checking box 2 leaves the last written word as it was.
                Assert.Equal("0x02", part.Rack("com3.2.do"));
            }
        }

        [Fact]
        public void DOBoxesSwitchOneBitEach()
        {
            using (Part part = Start(Modules))
            {
                part.Click("button1");
                part.Check("checkBoxDO0", true);
                part.Check("checkBoxDO2", true);
                // Boxes 0 and 2 give 0x05; clearing box 0 then leaves 0x04.
                Assert.Equal("0x05", part.Rack("com2.2.do"));
                part.Check("checkBoxDO0", false);
                Assert.Equal("0x04", part.Rack("com2.2.do"));
            }
        }

        [Fact]
        public void DIButtonLightsTheLamps()
        {
            // 0xA sets bits 1 and 3, so lamp 0 stays dark.
            using (Part part = Start("com2.2=7060", "com2.2.di=0xA"))
            {
                part.Click("button1");
                part.Click("buttonDI");
                Assert.False(part.Red("panelDI0"));
                Assert.True(part.Red("panelDI1"));
                Assert.True(part.Red("panelDI3"));
            }
        }

        [Fact]
        public void AnalogOutputButtonAndTrackBarWriteThe7021()
        {
            using (Part part = Start(Modules))
            {
                part.Click("button1");
                part.SetText("textBoxAO", "1.25");
                part.Click("buttonAO");
                Assert.Equal("1.25", part.Rack("com2.3.ao"));
                part.SetText("textBoxAO", "");
                part.Click("buttonAO");
                // An empty box leaves the last output value, 1.25.
                Assert.Equal("1.25", part.Rack("com2.3.ao"));
                // Moving the track bar writes its value at once, with no button click.
                part.Get<TrackBar>("trackBar1").Value = 4;
                Assert.Equal("4", part.Rack("com2.3.ao"));
            }
        }

        [Fact]
        public void AnalogInputShowsThe7012()
        {
            using (Part part = Start("com2.1=7012", "com2.1.ai=-0.5"))
            {
                part.Click("button1");
                part.Click("buttonAI");
                // The reading is shown with two decimals, so -0.5 becomes "-0.50".
                Assert.Equal("-0.50", part.Text("textBoxAI"));
            }
        }

        [Fact]
        public void AutoScanReadsDIAndAI()
        {
            using (Part part = Start(Modules))
            {
                part.Click("button1");
                part.Click("buttonAutoScan");
                Assert.False(part.Get<Button>("buttonDI").Enabled);
                part.SetRack("com2.2.di", "0x4");
                part.SetRack("com2.1.ai", "9.875");
                // 9.875 is shown with two decimals as "9.88".
                Assert.True(part.Until(() => part.Red("panelDI2") && part.Text("textBoxAI") == "9.88"));
                part.Click("buttonAutoScan");
                Assert.False(part.TimerOn("timer1"));
            }
        }

        [Fact]
        public void AddressBoxesChooseTheModuleAndAWrongOneChangesNothing()
        {
            using (Part part = Start(Modules))
            {
                part.Click("button1");
                // Address 3 points the digital side at com2.3, so DO3 writes 0x08 there.
                part.SetText("textBox7060", "3");
                part.Check("checkBoxCheckSum", true);
                part.SetText("textBoxTimeOut", "400");
                part.Check("checkBoxDO3", true);
                Assert.Equal("0x08", part.Rack("com2.3.do"));
                // Clearing a box to type anew keeps the value in use.
                part.SetText("textBox7060", "");
                part.SetText("textBoxTimeOut", "");
                part.Check("checkBoxDO2", true);
                // The emptied boxes keep address 3, so DO2 adds bit 2: 8 + 4 = 0x0C.
                Assert.Equal("0x0C", part.Rack("com2.3.do"));
                part.SetText("textBox7060", "9");
                part.Check("checkBoxDO1", true);
                // Address 9 has no module, so nothing is written at com2.9 and com2.2 stays
                // untouched.
                Assert.Null(part.Rack("com2.9.do"));
                Assert.Null(part.Rack("com2.2.do"));
            }
        }

        [Fact]
        public void ExitClosesThePortWhileAskingAndReopensIt()
        {
            using (Part part = Start("com2.2=7060", "com2.2.di=0x1"))
            {
                part.Click("button1");
                part.Click("buttonAutoScan");
                // The scan must light lamp 0, keep going after Exit is answered No, and then
                // darken the lamp when the input is cleared.
                Assert.True(part.ExitAnsweringNoWhileScanning("buttonExit", "panelDI0", "com2.2.di"));
            }
        }
    }
}
