/*
 * Drives the 002_Demo form through Part, which writes the given rack lines to a temporary file,
 * points IO_RACK at it and shows the form so that its Load code reads them. Each test sets up the
 * cards by slot, works the form's controls by name and checks the text and lamps shown and the
 * words written back into the rack file. Every Part sits in a using block, so Dispose closes the
 * form and the ports and deletes the file before the next test. Tests that work the input side
 * first switch tabControl1 to its second page.
 */
using System.Windows.Forms;
using Drive;
using Xunit;

namespace Tests
{
    /// <summary>002_Demo: the first digital output card and the first digital input card.</summary>
    public class Demo002Tests
    {
        /// <summary>
        /// Each argument is one rack line such as "slot3=8055", naming the card model in that slot.
        /// </summary>
        static Part Start(params string[] rack)
        {
            return new Part("002_Demo", rack);
        }

        static void ShowInputTab(Part part)
        {
            // Setting SelectedIndex to 1 shows the second tab page, and DoEvents runs the messages
            // that change causes before the test goes on.
            part.Get<TabControl>("tabControl1").SelectedIndex = 1;
            Application.DoEvents();
        }

        [Fact]
        public void StartShowsTheFirstDigitalCards()
        {
            // The first digital card found is the 8055 in slot 3, shown as "I-8055", so the 87055
            // in slot 1 and the analog 8017H in slot 2 are passed over.
            using (Part part = Start("slot1=87055", "slot2=8017H", "slot3=8055", "slot4=8057"))
            {
                Assert.Equal("I-8055", part.Text("textBoxDO"));
                Assert.Equal("3", part.Text("comboBoxDOSlot"));
                // Which panel is visible follows the chosen card: the 8055 shows panel1, and the
                // 8057 picked in the next test shows panel2.
                Assert.True(part.Get<Panel>("panel1").Visible);
                Assert.False(part.Get<Panel>("panel2").Visible);
                Assert.True(part.Get<Button>("btnDO").Enabled);
                Assert.Equal("I-8055", part.Text("textBoxDI"));
                Assert.True(part.Get<Button>("btnManualDI").Enabled);
            }
        }

        [Fact]
        public void StartWithoutDigitalCardsSaysNotFound()
        {
            // An analog 8017H alone leaves both sides without a card, so their buttons start
            // disabled.
            using (Part part = Start("slot2=8017H"))
            {
                Assert.Equal("Not Found DO Card", part.Text("textBoxDO"));
                Assert.Equal("Not Found DI Card", part.Text("textBoxDI"));
                Assert.False(part.Get<Button>("btnDO").Enabled);
                Assert.False(part.Get<Button>("btnAutoDI").Enabled);
            }
        }

        [Fact]
        public void PickingASlotShowsThatCard()
        {
            using (Part part = Start("slot3=8055", "slot5=8057", "slot6=8040"))
            {
                part.Pick("comboBoxDOSlot", "5");
                Assert.Equal("I-8057", part.Text("textBoxDO"));
                Assert.True(part.Get<Panel>("panel2").Visible);
                ShowInputTab(part);
                part.Pick("comboBoxDISlot", "6");
                Assert.Equal("I-8040", part.Text("textBoxDI"));
                Assert.True(part.Get<Panel>("panel6").Visible);
                // Slot 5 holds an 8057, which the output side accepts but the input side reports
                // as not found.
                part.Pick("comboBoxDISlot", "5");
                Assert.Equal("Not Found DI Card", part.Text("textBoxDI"));
            }
        }

        [Fact]
        public void DigitalOutputWritesOneWordOfTheCardsWidth()
        {
            // The checked boxes stay set across slot changes, so each card writes bits 0, 3, 7, 15
            // and 31 cut to its own width.
            using (Part part = Start("slot1=8055", "slot2=8063", "slot3=8057", "slot4=8041"))
            {
                part.Check("checkBoxDO0", true);
                part.Check("checkBoxDO3", true);
                part.Check("checkBoxDO7", true);
                part.Check("checkBoxDO15", true);
                part.Check("checkBoxDO31", true);
                part.Click("btnDO");
                // 0x89 is bits 0, 3 and 7 (1 + 8 + 128); bits 15 and 31 lie past the 8055's eight
                // outputs.
                Assert.Equal("0x89", part.Rack("slot1.do"));

                part.Pick("comboBoxDOSlot", "2");
                part.Click("btnDO");
                // The 8063 keeps bits 0 and 3 but drops bit 7, giving 0x09.
                Assert.Equal("0x09", part.Rack("slot2.do"));

                part.Pick("comboBoxDOSlot", "3");
                part.Click("btnDO");
                Assert.Equal("0x8089", part.Rack("slot3.do"));

                part.Pick("comboBoxDOSlot", "4");
                part.Click("btnDO");
                // The 8041 keeps all five bits: 0x80000000 + 0x8000 + 0x89.
                Assert.Equal("0x80008089", part.Rack("slot4.do"));
            }
        }

        [Fact]
        public void ManualScanLightsTheInputLamps()
        {
            // slot1.di=0x05 lights lamps 0 and 2; slot2.di=0x8001 lights lamps 0 and 15.
            using (Part part = Start("slot1=8055", "slot1.di=0x05", "slot2=8051", "slot2.di=0x8001"))
            {
                ShowInputTab(part);
                part.Click("btnManualDI");
                Assert.True(part.Red("panelDI0"));
                Assert.False(part.Red("panelDI1"));
                Assert.True(part.Red("panelDI2"));

                part.Pick("comboBoxDISlot", "2");
                part.Click("btnManualDI");
                Assert.True(part.Red("panelDI0"));
                Assert.False(part.Red("panelDI2"));
                Assert.True(part.Red("panelDI15"));
            }
        }

        [Fact]
        public void AutoScanFollowsTheInputs()
        {
            // The input starts at 0, so lamp 7 can only turn red after the timer reads the changed
            // rack value.
            using (Part part = Start("slot1=8055", "slot1.di=0"))
            {
                ShowInputTab(part);
                part.Click("btnAutoDI");
                Assert.True(part.TimerOn("timer1"));
                Assert.False(part.Get<Button>("btnManualDI").Enabled);
                part.SetRack("slot1.di", "0x80");
                // Until keeps running messages for up to five seconds, which lets timer1 tick and
                // scan again.
                Assert.True(part.Until(() => part.Red("panelDI7")));

                part.Click("btnAutoDI");
                Assert.False(part.TimerOn("timer1"));
                Assert.True(part.Get<Button>("btnManualDI").Enabled);
            }
        }

        [Fact]
        public void ExitAsksAndNoKeepsTheForm()
        {
            using (Part part = Start("slot1=8055"))
            {
                // ClickAndAnswer clicks the No or Yes button of the box Exit opens; No leaves the
                // form shown and Yes hides it.
                Assert.True(part.ClickAndAnswer("btnExit", DialogResult.No));
                Assert.True(part.Form.Visible);
                Assert.True(part.ClickAndAnswer("btnExit", DialogResult.Yes));
                Assert.False(part.Form.Visible);
            }
        }
    }
}
