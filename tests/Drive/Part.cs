using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

namespace Drive
{
    /// <summary>
    /// One part's Form1, shown (so that Load runs) on a temporary rack file of its own, with the
    /// controls reached by their names in the form's code.
    /// </summary>
    public sealed class Part : IDisposable
    {
        public readonly Form Form;
        public readonly string RackPath;

        public Part(string assembly, params string[] rack)
        {
            Type type = Assembly.Load(assembly).GetTypes().Single(t => t.Name == "Form1");
            Form = (Form)Activator.CreateInstance(type);
            RackPath = Path.GetTempFileName();
            File.WriteAllLines(RackPath, rack);
            Environment.SetEnvironmentVariable("IO_RACK", RackPath);
            Form.Show();
            Application.DoEvents();
        }

        /// <summary>A control or component of the form: a field in C#, a WithEvents property in VB.</summary>
        public T Get<T>(string name)
        {
            const BindingFlags flags = BindingFlags.Instance | BindingFlags.Static | BindingFlags.Public | BindingFlags.NonPublic;
            FieldInfo field = Form.GetType().GetField(name, flags);
            return (T)(field != null ? field.GetValue(Form) : Form.GetType().GetProperty(name, flags).GetValue(Form, null));
        }

        public string Text(string name)
        {
            return Get<Control>(name).Text;
        }

        public void SetText(string name, string text)
        {
            Get<Control>(name).Text = text;
            Application.DoEvents();
        }

        /// <summary>Clicks a check box, as a user does, until it shows the value.</summary>
        public void Check(string name, bool value)
        {
            CheckBox box = Get<CheckBox>(name);
            MethodInfo click = typeof(CheckBox).GetMethod("OnClick", BindingFlags.Instance | BindingFlags.NonPublic);
            while (box.Checked != value)
                click.Invoke(box, new object[] { EventArgs.Empty });
            Application.DoEvents();
        }

        public void Click(string name)
        {
            Get<Button>(name).PerformClick();
            Application.DoEvents();
        }

        /// <summary>Picks the item of a combo box that shows the text.</summary>
        public void Pick(string name, string item)
        {
            ComboBox box = Get<ComboBox>(name);
            box.SelectedIndex = box.Items.IndexOf(item);
            Application.DoEvents();
        }

        public bool Red(string name)
        {
            return Get<Control>(name).BackColor == System.Drawing.Color.Red;
        }

        public bool TimerOn(string name)
        {
            return Get<Timer>(name).Enabled;
        }

        /// <summary>The value of a key in the rack file, or null.</summary>
        public string Rack(string key)
        {
            string line = File.ReadAllLines(RackPath).FirstOrDefault(l => l.StartsWith(key + "="));
            return line == null ? null : line.Substring(key.Length + 1);
        }

        /// <summary>Sets a key in the rack file as a user would, while the part runs.</summary>
        public void SetRack(string key, string value)
        {
            string[] lines = File.ReadAllLines(RackPath).Where(l => !l.StartsWith(key + "=")).ToArray();
            File.WriteAllLines(RackPath, lines.Concat(new[] { key + "=" + value }));
        }

        /// <summary>Runs the form's messages, timers included, until the condition holds.</summary>
        public bool Until(Func<bool> condition, int milliseconds = 5000)
        {
            Stopwatch watch = Stopwatch.StartNew();
            while (!condition())
            {
                if (watch.ElapsedMilliseconds > milliseconds)
                    return false;
                Application.DoEvents();
                System.Threading.Thread.Sleep(5);
            }
            return true;
        }

        /// <summary>
        /// Clicks a button, and in the message box it shows clicks the answer's button; returns
        /// whether a box was shown.
        /// </summary>
        public bool ClickAndAnswer(string name, DialogResult answer)
        {
            bool answered = false;
            Timer answerer = new Timer { Interval = 50 };
            answerer.Tick += (sender, e) =>
            {
                foreach (Form box in Application.OpenForms.Cast<Form>().Where(f => f != Form).ToList())
                {
                    Button button = box.Controls.OfType<Button>().FirstOrDefault(b => b.Text.Replace("&", "") == answer.ToString());
                    if (button == null || !button.CanSelect)
                        continue;
                    answered = true;
                    button.PerformClick();
                }
            };
            answerer.Start();
            Click(name);
            answerer.Dispose();
            return answered;
        }

        /// <summary>
        /// With a running scan that lights the lamp from the input: clicks Exit, answers No, then
        /// clears the input and waits until the lamp goes dark, the scan going on over the
        /// reopened port; returns whether all of that happened.
        /// </summary>
        public bool ExitAnsweringNoWhileScanning(string exit, string lamp, string input)
        {
            if (!Until(() => Red(lamp)) || !ClickAndAnswer(exit, DialogResult.No) || !Form.Visible)
                return false;
            SetRack(input, "0");
            return Until(() => !Red(lamp));
        }

        public void Dispose()
        {
            Form.Dispose();
            Wincon.Wcon.i87K_Close_COM();
            DCONCE.Dcon.UART.Close_Com(2);
            DCONCE.Dcon.UART.Close_Com(3);
            File.Delete(RackPath);
        }
    }
}
