/*
 * A WinForms test panel drives three I/O modules through the Wcon library, one slot field each:
 * eight check boxes set the digital outputs, eight square panels show the digital inputs, four
 * text boxes set the analog outputs and eight read-only boxes show the analog inputs. The COM port
 * is opened in Load and closed in Closing, and every handler between them uses that open link.
 * Each input can be read once by a button or repeatedly by a timer. timer1 reads the digital
 * inputs and timer2 reads the analog ones. Each auto-scan button toggles its timer and disables
 * the matching manual button while the timer runs.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Wincon;

namespace Demo
{
    /// <summary>
    /// Summary description for Form1.
    /// </summary>
    public class Form1 : System.Windows.Forms.Form
    {
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.CheckBox checkBoxDO0;
        private System.Windows.Forms.CheckBox checkBoxDO1;
        private System.Windows.Forms.CheckBox checkBoxDO2;
        private System.Windows.Forms.CheckBox checkBoxDO3;
        private System.Windows.Forms.CheckBox checkBoxDO4;
        private System.Windows.Forms.CheckBox checkBoxDO5;
        private System.Windows.Forms.CheckBox checkBoxDO6;
        private System.Windows.Forms.CheckBox checkBoxDO7;
        private System.Windows.Forms.Button btnDO;
        private System.Windows.Forms.Panel panelDI0;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Panel panelDI1;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Panel panelDI2;
        private System.Windows.Forms.Label label7;
        private System.Windows.Forms.Panel panelDI3;
        private System.Windows.Forms.Panel panelDI4;
        private System.Windows.Forms.Label label8;
        private System.Windows.Forms.Label label9;
        private System.Windows.Forms.Panel panelDI5;
        private System.Windows.Forms.Panel panelDI6;
        private System.Windows.Forms.Label label10;
        private System.Windows.Forms.Label label11;
        private System.Windows.Forms.Panel panelDI7;
        private System.Windows.Forms.Panel panel10;
        private System.Windows.Forms.Label label12;
        private System.Windows.Forms.Label label13;
        private System.Windows.Forms.Label label14;
        private System.Windows.Forms.Label label15;
        private System.Windows.Forms.Label label16;
        private System.Windows.Forms.Panel panel11;
        private System.Windows.Forms.Label label17;
        private System.Windows.Forms.Label label18;
        private System.Windows.Forms.Label label19;
        private System.Windows.Forms.Label label20;
        private System.Windows.Forms.Label label21;
        private System.Windows.Forms.Label label22;
        private System.Windows.Forms.Label label23;
        private System.Windows.Forms.Label label24;
        private System.Windows.Forms.Label label25;
        private System.Windows.Forms.Button btnExit;
        private System.Windows.Forms.Button btnManualDI;
        private System.Windows.Forms.Timer timer1;
        private System.Windows.Forms.Button btnAutoScanDI;
        private System.Windows.Forms.Timer timer2;
        private System.Windows.Forms.TextBox AO0;
        private System.Windows.Forms.TextBox AO1;
        private System.Windows.Forms.TextBox AO2;
        private System.Windows.Forms.TextBox AO3;
        private System.Windows.Forms.Button btnAO;
        private System.Windows.Forms.Button btnAutoScanAI;
        private System.Windows.Forms.Button btnManualAI;
        private System.Windows.Forms.TextBox AI1;
        private System.Windows.Forms.TextBox AI3;
        private System.Windows.Forms.TextBox AI2;
        private System.Windows.Forms.TextBox AI0;
        private System.Windows.Forms.TextBox AI4;
        private System.Windows.Forms.TextBox AI6;
        private System.Windows.Forms.TextBox AI7;
        private System.Windows.Forms.TextBox AI5;

        /// <summary>
        /// The slot numbers match the slot named in each module's label text: 1 for the DI/DO
        /// module, 2 for AO and 3 for AI; change the field and the label together.
        /// </summary>
        public Byte slot87055 = 1;
        public Byte slot87024 = 2;
        public Byte slot87017 = 3;

        /// <summary>
        /// All layout and event wiring is done in InitializeComponent below.
        /// </summary>
        public Form1()
        {
            //
            // Required for Windows Form Designer support
            //
            InitializeComponent();
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds every control, sets colours and positions, and wires Click, Tick, Load and
        /// Closing to the handlers below. Neither timer sets Interval, so both tick at the WinForms
        /// Timer default of 100 ms once enabled.
        /// </summary>
        private void InitializeComponent()
        {
            panel1 = new System.Windows.Forms.Panel();
            btnManualDI = new System.Windows.Forms.Button();
            label4 = new System.Windows.Forms.Label();
            panelDI0 = new System.Windows.Forms.Panel();
            btnDO = new System.Windows.Forms.Button();
            checkBoxDO0 = new System.Windows.Forms.CheckBox();
            label1 = new System.Windows.Forms.Label();
            checkBoxDO1 = new System.Windows.Forms.CheckBox();
            checkBoxDO2 = new System.Windows.Forms.CheckBox();
            checkBoxDO3 = new System.Windows.Forms.CheckBox();
            checkBoxDO4 = new System.Windows.Forms.CheckBox();
            checkBoxDO5 = new System.Windows.Forms.CheckBox();
            checkBoxDO6 = new System.Windows.Forms.CheckBox();
            checkBoxDO7 = new System.Windows.Forms.CheckBox();
            label5 = new System.Windows.Forms.Label();
            panelDI1 = new System.Windows.Forms.Panel();
            label6 = new System.Windows.Forms.Label();
            panelDI2 = new System.Windows.Forms.Panel();
            label7 = new System.Windows.Forms.Label();
            panelDI3 = new System.Windows.Forms.Panel();
            panelDI4 = new System.Windows.Forms.Panel();
            label8 = new System.Windows.Forms.Label();
            label9 = new System.Windows.Forms.Label();
            panelDI5 = new System.Windows.Forms.Panel();
            panelDI6 = new System.Windows.Forms.Panel();
            label10 = new System.Windows.Forms.Label();
            label11 = new System.Windows.Forms.Label();
            panelDI7 = new System.Windows.Forms.Panel();
            btnAutoScanDI = new System.Windows.Forms.Button();
            label2 = new System.Windows.Forms.Label();
            label3 = new System.Windows.Forms.Label();
            panel10 = new System.Windows.Forms.Panel();
            btnAO = new System.Windows.Forms.Button();
            label13 = new System.Windows.Forms.Label();
            label12 = new System.Windows.Forms.Label();
            AO0 = new System.Windows.Forms.TextBox();
            AO1 = new System.Windows.Forms.TextBox();
            AO2 = new System.Windows.Forms.TextBox();
            AO3 = new System.Windows.Forms.TextBox();
            label14 = new System.Windows.Forms.Label();
            label15 = new System.Windows.Forms.Label();
            label16 = new System.Windows.Forms.Label();
            panel11 = new System.Windows.Forms.Panel();
            label17 = new System.Windows.Forms.Label();
            AI1 = new System.Windows.Forms.TextBox();
            AI3 = new System.Windows.Forms.TextBox();
            AI2 = new System.Windows.Forms.TextBox();
            AI0 = new System.Windows.Forms.TextBox();
            label18 = new System.Windows.Forms.Label();
            label19 = new System.Windows.Forms.Label();
            label20 = new System.Windows.Forms.Label();
            label21 = new System.Windows.Forms.Label();
            label22 = new System.Windows.Forms.Label();
            label23 = new System.Windows.Forms.Label();
            label24 = new System.Windows.Forms.Label();
            label25 = new System.Windows.Forms.Label();
            AI4 = new System.Windows.Forms.TextBox();
            AI6 = new System.Windows.Forms.TextBox();
            AI7 = new System.Windows.Forms.TextBox();
            AI5 = new System.Windows.Forms.TextBox();
            btnAutoScanAI = new System.Windows.Forms.Button();
            btnManualAI = new System.Windows.Forms.Button();
            btnExit = new System.Windows.Forms.Button();
            timer1 = new System.Windows.Forms.Timer();
            timer2 = new System.Windows.Forms.Timer();
            // 
            // panel1
            // 
            panel1.BackColor = System.Drawing.Color.Aquamarine;
            panel1.Controls.Add(btnManualDI);
            panel1.Controls.Add(label4);
            panel1.Controls.Add(panelDI0);
            panel1.Controls.Add(btnDO);
            panel1.Controls.Add(checkBoxDO0);
            panel1.Controls.Add(label1);
            panel1.Controls.Add(checkBoxDO1);
            panel1.Controls.Add(checkBoxDO2);
            panel1.Controls.Add(checkBoxDO3);
            panel1.Controls.Add(checkBoxDO4);
            panel1.Controls.Add(checkBoxDO5);
            panel1.Controls.Add(checkBoxDO6);
            panel1.Controls.Add(checkBoxDO7);
            panel1.Controls.Add(label5);
            panel1.Controls.Add(panelDI1);
            panel1.Controls.Add(label6);
            panel1.Controls.Add(panelDI2);
            panel1.Controls.Add(label7);
            panel1.Controls.Add(panelDI3);
            panel1.Controls.Add(panelDI4);
            panel1.Controls.Add(label8);
            panel1.Controls.Add(label9);
            panel1.Controls.Add(panelDI5);
            panel1.Controls.Add(panelDI6);
            panel1.Controls.Add(label10);
            panel1.Controls.Add(label11);
            panel1.Controls.Add(panelDI7);
            panel1.Controls.Add(btnAutoScanDI);
            panel1.Size = new System.Drawing.Size(632, 184);
            // 
            // btnManualDI
            // 
            btnManualDI.Location = new System.Drawing.Point(328, 152);
            btnManualDI.Size = new System.Drawing.Size(120, 24);
            btnManualDI.Text = "Manual Scan DI";
            btnManualDI.Click += new System.EventHandler(btnManualDI_Click);
            // 
            // label4
            // 
            label4.Location = new System.Drawing.Point(48, 120);
            label4.Size = new System.Drawing.Size(32, 20);
            label4.Text = "DI0";
            // 
            // panelDI0
            // 
            panelDI0.BackColor = System.Drawing.Color.Black;
            panelDI0.Location = new System.Drawing.Point(24, 120);
            panelDI0.Size = new System.Drawing.Size(16, 16);
            // 
            // btnDO
            // 
            btnDO.Location = new System.Drawing.Point(240, 80);
            btnDO.Size = new System.Drawing.Size(128, 24);
            btnDO.Text = "Digital Output";
            btnDO.Click += new System.EventHandler(btnDO_Click);
            // 
            // checkBoxDO0
            // 
            checkBoxDO0.Location = new System.Drawing.Point(24, 48);
            checkBoxDO0.Size = new System.Drawing.Size(64, 20);
            checkBoxDO0.Text = "DO0";
            // 
            // label1
            // 
            label1.Location = new System.Drawing.Point(24, 16);
            label1.Size = new System.Drawing.Size(400, 20);
            label1.Text = "DI/DO test  the I-87055 module plug in the slot 1 of the Wincon-8000";
            // 
            // checkBoxDO1
            // 
            checkBoxDO1.Location = new System.Drawing.Point(96, 48);
            checkBoxDO1.Size = new System.Drawing.Size(64, 20);
            checkBoxDO1.Text = "DO1";
            // 
            // checkBoxDO2
            // 
            checkBoxDO2.Location = new System.Drawing.Point(168, 48);
            checkBoxDO2.Size = new System.Drawing.Size(64, 20);
            checkBoxDO2.Text = "DO2";
            // 
            // checkBoxDO3
            // 
            checkBoxDO3.Location = new System.Drawing.Point(240, 48);
            checkBoxDO3.Size = new System.Drawing.Size(64, 20);
            checkBoxDO3.Text = "DO3";
            // 
            // checkBoxDO4
            // 
            checkBoxDO4.Location = new System.Drawing.Point(312, 48);
            checkBoxDO4.Size = new System.Drawing.Size(64, 20);
            checkBoxDO4.Text = "DO4";
            // 
            // checkBoxDO5
            // 
            checkBoxDO5.Location = new System.Drawing.Point(384, 48);
            checkBoxDO5.Size = new System.Drawing.Size(64, 20);
            checkBoxDO5.Text = "DO5";
            // 
            // checkBoxDO6
            // 
            checkBoxDO6.Location = new System.Drawing.Point(456, 48);
            checkBoxDO6.Size = new System.Drawing.Size(64, 20);
            checkBoxDO6.Text = "DO6";
            // 
            // checkBoxDO7
            // 
            checkBoxDO7.Location = new System.Drawing.Point(528, 48);
            checkBoxDO7.Size = new System.Drawing.Size(64, 20);
            checkBoxDO7.Text = "DO7";
            // 
            // label5
            // 
            label5.Location = new System.Drawing.Point(120, 120);
            label5.Size = new System.Drawing.Size(32, 20);
            label5.Text = "DI1";
            // 
            // panelDI1
            // 
            panelDI1.BackColor = System.Drawing.Color.Black;
            panelDI1.Location = new System.Drawing.Point(96, 120);
            panelDI1.Size = new System.Drawing.Size(16, 16);
            // 
            // label6
            // 
            label6.Location = new System.Drawing.Point(192, 120);
            label6.Size = new System.Drawing.Size(32, 20);
            label6.Text = "DI2";
            // 
            // panelDI2
            // 
            panelDI2.BackColor = System.Drawing.Color.Black;
            panelDI2.Location = new System.Drawing.Point(168, 120);
            panelDI2.Size = new System.Drawing.Size(16, 16);
            // 
            // label7
            // 
            label7.Location = new System.Drawing.Point(264, 120);
            label7.Size = new System.Drawing.Size(32, 20);
            label7.Text = "DI3";
            // 
            // panelDI3
            // 
            panelDI3.BackColor = System.Drawing.Color.Black;
            panelDI3.Location = new System.Drawing.Point(240, 120);
            panelDI3.Size = new System.Drawing.Size(16, 16);
            // 
            // panelDI4
            // 
            panelDI4.BackColor = System.Drawing.Color.Black;
            panelDI4.Location = new System.Drawing.Point(312, 120);
            panelDI4.Size = new System.Drawing.Size(16, 16);
            // 
            // label8
            // 
            label8.Location = new System.Drawing.Point(336, 120);
            label8.Size = new System.Drawing.Size(32, 20);
            label8.Text = "DI4";
            // 
            // label9
            // 
            label9.Location = new System.Drawing.Point(408, 120);
            label9.Size = new System.Drawing.Size(32, 20);
            label9.Text = "DI5";
            // 
            // panelDI5
            // 
            panelDI5.BackColor = System.Drawing.Color.Black;
            panelDI5.Location = new System.Drawing.Point(384, 120);
            panelDI5.Size = new System.Drawing.Size(16, 16);
            // 
            // panelDI6
            // 
            panelDI6.BackColor = System.Drawing.Color.Black;
            panelDI6.Location = new System.Drawing.Point(456, 120);
            panelDI6.Size = new System.Drawing.Size(16, 16);
            // 
            // label10
            // 
            label10.Location = new System.Drawing.Point(480, 120);
            label10.Size = new System.Drawing.Size(32, 20);
            label10.Text = "DI6";
            // 
            // label11
            // 
            label11.Location = new System.Drawing.Point(552, 120);
            label11.Size = new System.Drawing.Size(32, 20);
            label11.Text = "DI7";
            // 
            // panelDI7
            // 
            panelDI7.BackColor = System.Drawing.Color.Black;
            panelDI7.Location = new System.Drawing.Point(528, 120);
            panelDI7.Size = new System.Drawing.Size(16, 16);
            // 
            // btnAutoScanDI
            // 
            btnAutoScanDI.Location = new System.Drawing.Point(152, 152);
            btnAutoScanDI.Size = new System.Drawing.Size(144, 24);
            btnAutoScanDI.Text = "Auto Scan DI Enable";
            btnAutoScanDI.Click += new System.EventHandler(btnAutoScanDI_Click);
            // 
            // label2
            // 
            label2.Location = new System.Drawing.Point(24, 200);
            label2.Size = new System.Drawing.Size(400, 20);
            label2.Text = "AI test  the I-87017 module plug in the slot 3 of the Wincon-8000";
            // 
            // label3
            // 
            label3.Location = new System.Drawing.Point(24, 224);
            label3.Size = new System.Drawing.Size(400, 20);
            label3.Text = "AO test  the I-87024 module plug in the slot 2 of the Wincon-8000";
            // 
            // panel10
            // 
            panel10.BackColor = System.Drawing.Color.Orange;
            panel10.Controls.Add(btnAO);
            panel10.Controls.Add(label13);
            panel10.Controls.Add(label12);
            panel10.Controls.Add(AO0);
            panel10.Controls.Add(AO1);
            panel10.Controls.Add(AO2);
            panel10.Controls.Add(AO3);
            panel10.Controls.Add(label14);
            panel10.Controls.Add(label15);
            panel10.Controls.Add(label16);
            panel10.Location = new System.Drawing.Point(0, 248);
            panel10.Size = new System.Drawing.Size(264, 168);
            // 
            // btnAO
            // 
            btnAO.Location = new System.Drawing.Point(120, 8);
            btnAO.Size = new System.Drawing.Size(112, 24);
            btnAO.Text = "Analog Output";
            btnAO.Click += new System.EventHandler(btnAO_Click);
            // 
            // label13
            // 
            label13.Location = new System.Drawing.Point(24, 48);
            label13.Size = new System.Drawing.Size(80, 20);
            label13.Text = "channel 0";
            // 
            // label12
            // 
            label12.Location = new System.Drawing.Point(8, 8);
            label12.Size = new System.Drawing.Size(56, 20);
            label12.Text = "I-87024";
            // 
            // AO0
            // 
            AO0.Location = new System.Drawing.Point(120, 40);
            AO0.Text = "0";
            // 
            // AO1
            // 
            AO1.Location = new System.Drawing.Point(120, 72);
            AO1.Text = "0";
            // 
            // AO2
            // 
            AO2.Location = new System.Drawing.Point(120, 104);
            AO2.Text = "0";
            // 
            // AO3
            // 
            AO3.Location = new System.Drawing.Point(120, 136);
            AO3.Text = "0";
            // 
            // label14
            // 
            label14.Location = new System.Drawing.Point(24, 72);
            label14.Size = new System.Drawing.Size(80, 20);
            label14.Text = "channel 1";
            // 
            // label15
            // 
            label15.Location = new System.Drawing.Point(24, 104);
            label15.Size = new System.Drawing.Size(80, 20);
            label15.Text = "channel 2";
            // 
            // label16
            // 
            label16.Location = new System.Drawing.Point(24, 136);
            label16.Size = new System.Drawing.Size(80, 20);
            label16.Text = "channel 3";
            // 
            // panel11
            // 
            panel11.BackColor = System.Drawing.Color.Orchid;
            panel11.Controls.Add(label17);
            panel11.Controls.Add(AI1);
            panel11.Controls.Add(AI3);
            panel11.Controls.Add(AI2);
            panel11.Controls.Add(AI0);
            panel11.Controls.Add(label18);
            panel11.Controls.Add(label19);
            panel11.Controls.Add(label20);
            panel11.Controls.Add(label21);
            panel11.Controls.Add(label22);
            panel11.Controls.Add(label23);
            panel11.Controls.Add(label24);
            panel11.Controls.Add(label25);
            panel11.Controls.Add(AI4);
            panel11.Controls.Add(AI6);
            panel11.Controls.Add(AI7);
            panel11.Controls.Add(AI5);
            panel11.Controls.Add(btnAutoScanAI);
            panel11.Controls.Add(btnManualAI);
            panel11.Location = new System.Drawing.Point(264, 248);
            panel11.Size = new System.Drawing.Size(368, 168);
            // 
            // label17
            // 
            label17.Location = new System.Drawing.Point(16, 8);
            label17.Size = new System.Drawing.Size(56, 20);
            label17.Text = "I-87017";
            // 
            // AI1
            // 
            AI1.Location = new System.Drawing.Point(72, 72);
            AI1.ReadOnly = true;
            AI1.Size = new System.Drawing.Size(88, 22);
            AI1.Text = "";
            // 
            // AI3
            // 
            AI3.Location = new System.Drawing.Point(72, 136);
            AI3.ReadOnly = true;
            AI3.Size = new System.Drawing.Size(88, 22);
            AI3.Text = "";
            // 
            // AI2
            // 
            AI2.Location = new System.Drawing.Point(72, 104);
            AI2.ReadOnly = true;
            AI2.Size = new System.Drawing.Size(88, 22);
            AI2.Text = "";
            // 
            // AI0
            // 
            AI0.Location = new System.Drawing.Point(72, 40);
            AI0.ReadOnly = true;
            AI0.Size = new System.Drawing.Size(88, 22);
            AI0.Text = "";
            // 
            // label18
            // 
            label18.Location = new System.Drawing.Point(8, 104);
            label18.Size = new System.Drawing.Size(64, 20);
            label18.Text = "channel 2";
            // 
            // label19
            // 
            label19.Location = new System.Drawing.Point(8, 72);
            label19.Size = new System.Drawing.Size(64, 20);
            label19.Text = "channel 1";
            // 
            // label20
            // 
            label20.Location = new System.Drawing.Point(8, 136);
            label20.Size = new System.Drawing.Size(64, 20);
            label20.Text = "channel 3";
            // 
            // label21
            // 
            label21.Location = new System.Drawing.Point(8, 48);
            label21.Size = new System.Drawing.Size(64, 20);
            label21.Text = "channel 0";
            // 
            // label22
            // 
            label22.Location = new System.Drawing.Point(184, 48);
            label22.Size = new System.Drawing.Size(64, 20);
            label22.Text = "channel 4";
            // 
            // label23
            // 
            label23.Location = new System.Drawing.Point(184, 136);
            label23.Size = new System.Drawing.Size(64, 20);
            label23.Text = "channel 7";
            // 
            // label24
            // 
            label24.Location = new System.Drawing.Point(184, 72);
            label24.Size = new System.Drawing.Size(64, 20);
            label24.Text = "channel 5";
            // 
            // label25
            // 
            label25.Location = new System.Drawing.Point(184, 104);
            label25.Size = new System.Drawing.Size(64, 20);
            label25.Text = "channel 6";
            // 
            // AI4
            // 
            AI4.Location = new System.Drawing.Point(256, 40);
            AI4.ReadOnly = true;
            AI4.Size = new System.Drawing.Size(88, 22);
            AI4.Text = "";
            // 
            // AI6
            // 
            AI6.Location = new System.Drawing.Point(256, 104);
            AI6.ReadOnly = true;
            AI6.Size = new System.Drawing.Size(88, 22);
            AI6.Text = "";
            // 
            // AI7
            // 
            AI7.Location = new System.Drawing.Point(256, 136);
            AI7.ReadOnly = true;
            AI7.Size = new System.Drawing.Size(88, 22);
            AI7.Text = "";
            // 
            // AI5
            // 
            AI5.Location = new System.Drawing.Point(256, 72);
            AI5.ReadOnly = true;
            AI5.Size = new System.Drawing.Size(88, 22);
            AI5.Text = "";
            // 
            // btnAutoScanAI
            // 
            btnAutoScanAI.Location = new System.Drawing.Point(88, 8);
            btnAutoScanAI.Size = new System.Drawing.Size(144, 24);
            btnAutoScanAI.Text = "Auto Scan AI Enable";
            btnAutoScanAI.Click += new System.EventHandler(btnAutoScanAI_Click);
            // 
            // btnManualAI
            // 
            btnManualAI.Location = new System.Drawing.Point(240, 8);
            btnManualAI.Size = new System.Drawing.Size(120, 24);
            btnManualAI.Text = "Manual Scan AI";
            btnManualAI.Click += new System.EventHandler(btnManualAI_Click);
            // 
            // btnExit
            // 
            btnExit.Location = new System.Drawing.Point(480, 200);
            btnExit.Size = new System.Drawing.Size(96, 32);
            btnExit.Text = "Exit";
            btnExit.Click += new System.EventHandler(btnExit_Click);
            // 
            // timer1
            // 
            timer1.Tick += new System.EventHandler(timer1_Tick);
            // 
            // timer2
            // 
            timer2.Tick += new System.EventHandler(timer2_Tick);
            // 
            // Form1
            // 
            BackColor = System.Drawing.Color.SkyBlue;
            Controls.Add(btnExit);
            Controls.Add(panel11);
            Controls.Add(panel10);
            Controls.Add(panel1);
            Controls.Add(label2);
            Controls.Add(label3);
            Text = "Demo I-87K DI/DO/AI/DO Demo for Wincon-8000";
            Closing += new System.ComponentModel.CancelEventHandler(Form1_Closing);
            Load += new System.EventHandler(Form1_Load);
        }

        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        static void Main()
        {
            Application.Run(new Form1());
        }

        /// <summary>
        /// Runs before the user can press any button, so every DO, DI, AO and AI call below finds
        /// the port already open.
        /// </summary>
        private void Form1_Load(object sender, System.EventArgs e)
        {
            //Open COM port before test
            Wcon.i87K_Open_COM();      
        }

        /// <summary>
        /// Closing shuts the serial link and stops the auto scans before asking. If the user says
        /// No, the form stays up with the port open again and the scans as they were. If the user
        /// says Yes, the port stays closed as the process exits.
        /// </summary>
        private void Form1_Closing(object sender, System.ComponentModel.CancelEventArgs e)
        {
            // The scan states are saved before they are cleared, so a No answer can put back
            // exactly the scans that were running.
            bool scanDI = timer1.Enabled, scanAI = timer2.Enabled;
            // MessageBox.Show keeps pumping messages, so without this a timer tick could run a DI
            // or AI read during the dialog, after the port has closed.
            timer1.Enabled = false;
            timer2.Enabled = false;
            //Close COM port after test
            Wcon.i87K_Close_COM();       

            if (MessageBox.Show("Do you want to Close the System?", "Exit", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) == DialogResult.No)
            {
                // Setting Cancel keeps the form open.
                e.Cancel = true;
                //open COM port again
                Wcon.i87K_Open_COM();
                timer1.Enabled = scanDI;
                timer2.Enabled = scanAI;
            }
        }

        private void btnExit_Click(object sender, System.EventArgs e)
        {
            // Close raises Closing, so the Exit button goes through the same confirm and port
            // handling as the window's own close box.
            this.Close();
        }

        private void btnDO_Click(object sender, System.EventArgs e)
        {
            // Bit n of the byte is output DOn, starting from all off.
            Byte do_data = 0;

            // Each line sets its bit when the box is checked and otherwise clears it, and a clear
            // leaves a bit that is already 0. For example, with DO0 and DO3 checked the byte ends
            // as 0x01 | 0x08 = 0x09.
            do_data = (Byte)(checkBoxDO0.Checked ? (do_data | 0x01) : (do_data & 0xfe));
            do_data = (Byte)(checkBoxDO1.Checked ? (do_data | 0x02) : (do_data & 0xfd));
            do_data = (Byte)(checkBoxDO2.Checked ? (do_data | 0x04) : (do_data & 0xfb));
            do_data = (Byte)(checkBoxDO3.Checked ? (do_data | 0x08) : (do_data & 0xf7));
            do_data = (Byte)(checkBoxDO4.Checked ? (do_data | 0x10) : (do_data & 0xef));
            do_data = (Byte)(checkBoxDO5.Checked ? (do_data | 0x20) : (do_data & 0xdf));
            do_data = (Byte)(checkBoxDO6.Checked ? (do_data | 0x40) : (do_data & 0xbf));
            do_data = (Byte)(checkBoxDO7.Checked ? (do_data | 0x80) : (do_data & 0x7f));

            // All eight outputs are written together in one call, so unchecked boxes turn their
            // outputs off as well.
            Wcon.i87055.DO_8(slot87055, do_data);          
        }

        private void btnManualDI_Click(object sender, System.EventArgs e)
        {
            Byte DI = 0;
            // The module's eight inputs come back as one byte through the ref argument.
            Wcon.i87055.DI_8(slot87055, ref DI);                    

            // A set bit paints its lamp red and a clear bit paints it black. For example, DI =
            // 0x05 lights DI0 and DI2 and leaves the other six black.
            panelDI0.BackColor = ((DI & 0x01) == 0) ? Color.Black : Color.Red;
            panelDI1.BackColor = ((DI & 0x02) == 0) ? Color.Black : Color.Red;
            panelDI2.BackColor = ((DI & 0x04) == 0) ? Color.Black : Color.Red;
            panelDI3.BackColor = ((DI & 0x08) == 0) ? Color.Black : Color.Red;
            panelDI4.BackColor = ((DI & 0x10) == 0) ? Color.Black : Color.Red;
            panelDI5.BackColor = ((DI & 0x20) == 0) ? Color.Black : Color.Red;
            panelDI6.BackColor = ((DI & 0x40) == 0) ? Color.Black : Color.Red;
            panelDI7.BackColor = ((DI & 0x80) == 0) ? Color.Black : Color.Red;

        }

        //Auto Scan DI
        private void btnAutoScanDI_Click(object sender, System.EventArgs e)
        {
            // The button text always names the action the next click will take, and the manual
            // button is only usable while the timer is stopped.
            if (timer1.Enabled == true)
            {
                timer1.Enabled = false;
                btnAutoScanDI.Text = "Auto Scan DI Enable";
                btnManualDI.Enabled = true;                
            }
            else         
            {                             
                timer1.Enabled = true;
                btnAutoScanDI.Text = "Auto Scan DI Disable";
                btnManualDI.Enabled = false;
            }
        }

        /// <summary>
        /// Repeats the manual DI read on every tick, with the same bit-to-colour mapping, while
        /// auto scan is on.
        /// </summary>
        private void timer1_Tick(object sender, System.EventArgs e)
        {
            Byte DI = 0;
            Wcon.i87055.DI_8(slot87055, ref DI);
                  
            panelDI0.BackColor = ((DI & 0x01) == 0) ? Color.Black : Color.Red;
            panelDI1.BackColor = ((DI & 0x02) == 0) ? Color.Black : Color.Red;
            panelDI2.BackColor = ((DI & 0x04) == 0) ? Color.Black : Color.Red;
            panelDI3.BackColor = ((DI & 0x08) == 0) ? Color.Black : Color.Red;
            panelDI4.BackColor = ((DI & 0x10) == 0) ? Color.Black : Color.Red;
            panelDI5.BackColor = ((DI & 0x20) == 0) ? Color.Black : Color.Red;
            panelDI6.BackColor = ((DI & 0x40) == 0) ? Color.Black : Color.Red;
            panelDI7.BackColor = ((DI & 0x80) == 0) ? Color.Black : Color.Red;
        }

        private void btnAO_Click(object sender, System.EventArgs e)
        {
            // A box that holds no number, such as one cleared to type anew, leaves its channel as it is.
            double ao0, ao1, ao2, ao3;
            // TryParse follows the current culture's number format, and each value is narrowed to
            // float before it goes out as channel 0 to 3 of the AO slot.
            if (Double.TryParse(AO0.Text, out ao0))
                Wcon.i87024.AnalogOut(slot87024, 0, (float)ao0);

            if (Double.TryParse(AO1.Text, out ao1))
                Wcon.i87024.AnalogOut(slot87024, 1, (float)ao1);

            if (Double.TryParse(AO2.Text, out ao2))
                Wcon.i87024.AnalogOut(slot87024, 2, (float)ao2);

            if (Double.TryParse(AO3.Text, out ao3))
                Wcon.i87024.AnalogOut(slot87024, 3, (float)ao3);          

        }

        //Auto Scan AI
        private void btnAutoScanAI_Click(object sender, System.EventArgs e)
        {
            // Same toggle as the DI scan, but for timer2 and the manual AI button.
            if (timer2.Enabled == true)
            {
                timer2.Enabled = false;
                btnAutoScanAI.Text = "Auto Scan AI Enable";
                btnManualAI.Enabled = true;
            }
            else
            {
                timer2.Enabled = true;
                btnAutoScanAI.Text = "Auto Scan AI Disable";
                btnManualAI.Enabled = false;
            }
        }

        private void btnManualAI_Click(object sender, System.EventArgs e)
        {
            // A fresh eight-element array is filled by the module call, and element i is shown in
            // box AIi.
            float[] gData = new float[8];
            Wcon.i87017.AnalogIn_All(slot87017, 0, gData);

            // Convert.ToString formats each float in the current culture, and each new reading
            // replaces the box's previous text.
            AI0.Text = System.Convert.ToString(gData[0]);
            AI1.Text = System.Convert.ToString(gData[1]);
            AI2.Text = System.Convert.ToString(gData[2]);
            AI3.Text = System.Convert.ToString(gData[3]);
            AI4.Text = System.Convert.ToString(gData[4]);
            AI5.Text = System.Convert.ToString(gData[5]);
            AI6.Text = System.Convert.ToString(gData[6]);
            AI7.Text = System.Convert.ToString(gData[7]);

        }

        /// <summary>
        /// Repeats the manual AI read on every tick while auto scan is on, so the eight boxes
        /// refresh at the timer's rate.
        /// </summary>
        private void timer2_Tick(object sender, System.EventArgs e)
        {
            float[] gData = new float[8];
            Wcon.i87017.AnalogIn_All(slot87017, 0, gData);

            AI0.Text = System.Convert.ToString(gData[0]);        
            AI1.Text = System.Convert.ToString(gData[1]);
            AI2.Text = System.Convert.ToString(gData[2]);
            AI3.Text = System.Convert.ToString(gData[3]);
            AI4.Text = System.Convert.ToString(gData[4]);
            AI5.Text = System.Convert.ToString(gData[5]);
            AI6.Text = System.Convert.ToString(gData[6]);
            AI7.Text = System.Convert.ToString(gData[7]);
        }
    }
}
