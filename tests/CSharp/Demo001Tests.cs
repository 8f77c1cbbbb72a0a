/*
 * Each test builds a Part for the 001_Demo program from rack lines, works its controls by name,
 * and checks their text and enabled state as well as the values left in the rack file. Every test
 * shares that rack file, the \test.txt file and the static state in the Wcon stub, such as the
 * open port and the selected I-8017H channel. Test parallelization is turned off for the assembly
 * so that one test cannot change the rack under another.
 */
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Drive;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Tests
{
    /// <summary>001_Demo: the I-8024 analog output card and the I-8017H analog input card.</summary>
    public class Demo001Tests
    {
        static Part Start(params string[] rack)
        {
            // Each argument is one "key=value" rack line. For example, "slot2=8024" lists module
            // 8024 at place slot2, which the Wcon stub checks through Rack.Get.
            return new Part("001_Demo", rack);
        }

        [Fact]
        public void StartFindsAndInitialisesBothCards()
        {
            using (Part part = Start("slot2=8024", "slot2.ao=5,5,5,5", "slot5=8017H"))
            {
                Assert.Equal("I-8024 Card in 2 Slot", part.Text("labelAO"));
                Assert.Equal("I-8017H Card in 5 Slot", part.Text("labelAI"));
                Assert.Equal("2", part.Text("textBoxAOSlot"));
                Assert.Equal("5", part.Text("textBoxAISlot"));
                Assert.True(part.Get<Panel>("panel1").Enabled);
                Assert.True(part.Get<Panel>("panel2").Enabled);
                // The seeded "5,5,5,5" becoming "0,0,0,0" shows that start-up ran i8024.Initial on
                // slot 2, since that call writes four zeros to the .ao key.
                Assert.Equal("0,0,0,0", part.Rack("slot2.ao"));
            }
        }

        [Fact]
        public void StartWithoutCardsSaysNotFound()
        {
            // Slot 1 holds an I-87K module, so neither the 8024 nor the 8017H card is found, and
            // both labels report slot 0.
            using (Part part = Start("slot1=87055"))
            {
                Assert.Equal("I-8024 Card 0 Slot not found", part.Text("labelAO"));
                Assert.Equal("I-8017H Card 0 Slot not found", part.Text("labelAI"));
                Assert.False(part.Get<Panel>("panel1").Enabled);
                Assert.False(part.Get<Button>("btnAO").Enabled);
            }
        }

        [Fact]
        public void PickingASlotChecksTheCard()
        {
            using (Part part = Start("slot2=8024", "slot5=8017H"))
            {
                part.Pick("comboSlot24", "3");
                Assert.Equal("I-8024 Card 3 Slot not found", part.Text("labelAO"));
                Assert.False(part.Get<Panel>("panel1").Enabled);
                // Slot 2 does hold a card, but it is an 8024, so the check for an 8017H there
                // still fails.
                part.Pick("comboSlot17", "2");
                Assert.Equal("I-8017H Card 2 Slot not found", part.Text("labelAI"));
                Assert.False(part.Get<Button>("btnManualScan").Enabled);

                part.Pick("comboSlot24", "2");
                Assert.Equal("I-8024 Card in 2 Slot", part.Text("labelAO"));
                Assert.True(part.Get<Button>("button1").Enabled);
            }
        }

        [Fact]
        public void AnalogOutputWritesTheFourChannels()
        {
            using (Part part = Start("slot3=8024"))
            {
                part.SetText("AO0", "1.5");
                part.SetText("AO1", "-2");
                part.SetText("AO2", "3");
                part.SetText("AO3", "4.25");
                part.Click("btnAO");
                // The stub's VoltageOut stores each channel with Rack.SetItem as invariant-culture
                // text, so the four values form one comma list in channel order.
                Assert.Equal("1.5,-2,3,4.25", part.Rack("slot3.ao"));

                // A box cleared to type anew leaves its channel as it is.
                part.SetText("AO0", "");
                part.SetText("AO1", "1");
                part.Click("btnAO");
                Assert.Equal("1.5,1,3,4.25", part.Rack("slot3.ao"));
            }
        }

        [Fact]
        public void ManualScanReadsEightChannelsLimitedToTheChosenRange()
        {
            using (Part part = Start("slot4=8017H", "slot4.ai=7,-7,1.5,0,0,0,0,0.25"))
            {
                part.Click("btnManualScan");
                // With a 10 V full scale, 7 passes unclamped.
                Assert.Equal("7", part.Text("AI0"));
                Assert.Equal("0.25", part.Text("AI7"));

                part.Get<RadioButton>("radioBtnMode1").Checked = true;
                part.Click("btnManualScan");
                // Gain 1 has a full scale of 5 in Get_AD_FValue, so 7 clamps to 5, -7 clamps to
                // -5, and 1.5 stays as it is.
                Assert.Equal(new[] { "5", "-5", "1.5" }, new[] { part.Text("AI0"), part.Text("AI1"), part.Text("AI2") });

                part.Get<RadioButton>("radioBtnMode4").Checked = true;
                // Gain 4 has a full scale of 20, so 25 reads 20 and 12 stays 12. The shorter list
                // leaves channels 2-7 reading 0.
                part.SetRack("slot4.ai", "25,12");
                part.Click("btnManualScan");
                Assert.Equal(new[] { "20", "12" }, new[] { part.Text("AI0"), part.Text("AI1") });
            }
        }

        [Fact]
        public void AutoScanRepeatsTheScanAndLocksManualScan()
        {
            using (Part part = Start("slot4=8017H", "slot4.ai=1"))
            {
                part.Click("btnAutoScan");
                Assert.True(part.TimerOn("timer1"));
                Assert.False(part.Get<Button>("btnManualScan").Enabled);
                Assert.True(part.Until(() => part.Text("AI0") == "1"));
                // The rack file is read afresh on every call, so a later timer tick picks up the
                // new value without restarting the scan.
                part.SetRack("slot4.ai", "2");
                Assert.True(part.Until(() => part.Text("AI0") == "2"));

                part.Click("btnAutoScan");
                Assert.False(part.TimerOn("timer1"));
                Assert.True(part.Get<Button>("btnManualScan").Enabled);
                Assert.Equal("Auto Scan Enable", part.Text("btnAutoScan"));
            }
        }

        [Fact]
        public void InitialButtonsInitialiseTheCardsAgain()
        {
            using (Part part = Start("slot1=8024", "slot2=8017H"))
            {
                Assert.True(part.Get<Button>("button1").Enabled);
                Assert.True(part.Get<Button>("button2").Enabled);
                part.SetRack("slot1.ao", "1,2,3,4");
                part.Click("button1");
                // Initial overwrites the seeded "1,2,3,4" with "0,0,0,0".
                Assert.Equal("0,0,0,0", part.Rack("slot1.ao"));
                part.Click("button2");
                part.Click("btnManualScan");
                // Slot 2 has no .ai key, so Rack.Get gives "", the item fails to parse, and
                // channel 0 reads 0.
                Assert.Equal("0", part.Text("AI0"));
            }
        }

        [Fact]
        public void CaptureWritesTheOutOfToleranceReadings()
        {
            // The file sits at the root of the current drive. Deleting it first means the rows
            // counted come from this run only, and File.Delete does not throw when the file is
            // missing.
            File.Delete("\\test.txt");
            using (Part part = Start("slot1=8024", "slot2=8017H", "slot2.ai=3.2,0,2.5,0,0,0,0,0"))
            {
                part.SetText("AO0", "2");
                part.SetText("AO1", "2");
                part.Click("button3");
                // The capture disables button3 while it runs and enables it again when it ends,
                // and Until waits for that.
                Assert.False(part.Get<Button>("button3").Enabled);
                Assert.True(part.Until(() => part.Get<Button>("button3").Enabled, 20000));
                string[] rows = File.ReadAllLines("\\test.txt");
                // Channel 0 reads 3.2 against AO0 = 2: out of tolerance, kept as reading + 1; channel
                // 2 (2.5 against AO1 = 2) is within it, and the else-if chain stops at the first anyway.
                Assert.Equal(100, rows.Count(row => row == "4.2  0  0  0  "));

                // A second capture within tolerance records nothing, not the first one's values,
                // and ends although an output box is cleared while it runs.
                part.SetRack("slot2.ai", "2,0,2.5,0,0,0,0,0");
                part.Click("button3");
                part.SetText("AO1", "");
                Assert.True(part.Until(() => part.Get<Button>("button3").Enabled, 20000));
            }
            string[] again = File.ReadAllLines("\\test.txt");
            // The file is deleted before the assertion, so it is removed even when the count check
            // fails.
            File.Delete("\\test.txt");
            Assert.Equal(100, again.Count(row => row == "0  0  0  0  "));
        }
    }
}
