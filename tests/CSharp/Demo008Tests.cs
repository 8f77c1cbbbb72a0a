/*
 * Drives the 008_Demo form through Part with cards in rack slots 1 to 3 and checks that digital
 * output, digital input, analog output and analog input go to and from the rack file. Each test
 * starts its own Part in a using block, so the port and the temporary file are closed and deleted
 * when it ends.
 */
using System.Windows.Forms;
using Drive;
using Xunit;

namespace Tests
{
    /// <summary>008_Demo: the I-87K modules in slots 1-3 of the controller (87055, 87024, 87017).</summary>
    public class Demo008Tests
    {
        static Part Start(params string[] rack)
        {
            return new Part("008_Demo", rack);
        }

        [Fact]
        public void StartOpensThePortAndDigitalOutputWritesTheEightBoxes()
        {
            // The output word starts at 0xFF; writing boxes 0 and 2 gives 0x05, so the whole byte
            // is replaced and not merged with the old value.
            using (Part part = Start("slot1=87055", "slot1.do=0xFF"))
            {
                part.Check("checkBoxDO0", true);
                part.Check("checkBoxDO2", true);
                part.Click("btnDO");
                Assert.Equal("0x05", part.Rack("slot1.do"));
            }
        }

        [Fact]
        public void ManualScanDILightsTheLamps()
        {
            // 0x81 sets bits 0 and 7 only, so lamp 6 stays dark.
            using (Part part = Start("slot1=87055", "slot1.di=0x81"))
            {
                part.Click("btnManualDI");
                Assert.True(part.Red("panelDI0"));
                Assert.False(part.Red("panelDI6"));
                Assert.True(part.Red("panelDI7"));
            }
        }

        [Fact]
        public void AutoScanDIFollowsTheInputs()
        {
            using (Part part = Start("slot1=87055", "slot1.di=0"))
            {
                // The auto-scan button starts timer1 and turns off manual scanning until clicked
                // again.
                part.Click("btnAutoScanDI");
                Assert.True(part.TimerOn("timer1"));
                Assert.False(part.Get<Button>("btnManualDI").Enabled);
                part.SetRack("slot1.di", "0x08");
                Assert.True(part.Until(() => part.Red("panelDI3")));
                part.Click("btnAutoScanDI");
                Assert.False(part.TimerOn("timer1"));
            }
        }

        [Fact]
        public void AnalogOutputWritesFourChannels()
        {
            using (Part part = Start("slot2=87024"))
            {
                part.SetText("AO0", "2.5");
                part.SetText("AO2", "-1");
                part.Click("btnAO");
                // Channels with no typed value are written as 0, in channel order.
                Assert.Equal("2.5,0,-1,0", part.Rack("slot2.ao"));

                // A box cleared to type anew leaves its channel as it is.
                part.SetText("AO0", "");
                // AO0 was emptied above, yet channel 0 keeps 2.5 while AO1 takes 1.
                part.SetText("AO1", "1");
                part.Click("btnAO");
                Assert.Equal("2.5,1,-1,0", part.Rack("slot2.ao"));
            }
        }

        [Fact]
        public void ScanAIShowsEightChannelsManuallyAndOnTimer2()
        {
            // The 87017 gives eight channel values; the text boxes show them without trailing
            // zeros.
            using (Part part = Start("slot3=87017", "slot3.ai=0.5,0,0,0,0,0,4,0"))
            {
                part.Click("btnManualAI");
                Assert.Equal("0.5", part.Text("AI0"));
                Assert.Equal("4", part.Text("AI6"));

                part.Click("btnAutoScanAI");
                Assert.False(part.Get<Button>("btnManualAI").Enabled);
                part.SetRack("slot3.ai", "0,0,0,0,0,0,0,9");
                // Waits for timer2 to read the new rack values and show 9 on channel 7.
                Assert.True(part.Until(() => part.Text("AI7") == "9"));
                part.Click("btnAutoScanAI");
                Assert.False(part.TimerOn("timer2"));
            }
        }

        [Fact]
        public void ExitClosesThePortWhileAskingAndNoReopensIt()
        {
            using (Part part = Start("slot1=87055", "slot1.di=0x01"))
            {
                part.Click("btnAutoScanDI");
                // The DI lamp must first go red from the scan; after Exit is answered No, the
                // input is cleared and the lamp must go dark, so the scan still reads the card.
                Assert.True(part.ExitAnsweringNoWhileScanning("btnExit", "panelDI0", "slot1.di"));
            }
        }
    }
}
