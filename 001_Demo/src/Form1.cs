/*
 * Drives an analog output card and reads an analog input card in a WinCON chassis through the
 * Wincon library, with a card counted as present in a slot when the library reports the value 24
 * (output) or 17 (input) for it. On load the form probes slots 1 to 7, initializes each card it
 * finds and enables that card's controls. The combo boxes let the user recheck a chosen slot. Four
 * output channels are written on demand, and the eight input channels are read on demand, on each
 * tick of timer1, or in a timer2 capture of 100 samples. The capture compares even input channels
 * with the outputs and saves out-of-range samples to a text file. Every handler shares slot17,
 * slot24, find17, find24 and mode, so each read uses the last slot found and the range picked by
 * the radio buttons.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using Wincon;
using System.IO;

namespace Demo
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Panel panel2;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.ComboBox comboSlot24;
		private System.Windows.Forms.ComboBox comboSlot17;
		private System.Windows.Forms.Button btnAO;
		private System.Windows.Forms.Button btnAutoScan;
		private System.Windows.Forms.Button btnManualScan;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.Label label6;
		private System.Windows.Forms.Label label7;
		private System.Windows.Forms.Label label8;
		private System.Windows.Forms.Label label9;
		private System.Windows.Forms.Label label10;
		private System.Windows.Forms.Label label11;
		private System.Windows.Forms.Label label12;
		private System.Windows.Forms.Label label13;
		private System.Windows.Forms.Label label14;
		private System.Windows.Forms.TextBox AO0;
		private System.Windows.Forms.TextBox AO1;
		private System.Windows.Forms.TextBox AO2;
		private System.Windows.Forms.TextBox AO3;
		private System.Windows.Forms.TextBox AI2;
		private System.Windows.Forms.TextBox AI3;
		private System.Windows.Forms.TextBox AI0;
		private System.Windows.Forms.TextBox AI1;
		private System.Windows.Forms.TextBox AI4;
		private System.Windows.Forms.TextBox AI6;
		private System.Windows.Forms.TextBox AI5;
		private System.Windows.Forms.TextBox AI7;
		private System.Windows.Forms.Label label15;
		private System.Windows.Forms.Label label16;
		private System.Windows.Forms.Timer timer1;
		private System.Windows.Forms.Label label17;
		private System.Windows.Forms.TextBox textBoxAOSlot;
		private System.Windows.Forms.Label label18;
		private System.Windows.Forms.TextBox textBoxAISlot;
		private System.Windows.Forms.Label label19;
		private System.Windows.Forms.Label label20;
		private System.Windows.Forms.Button button2;
		private System.Windows.Forms.Label labelAO;
		private System.Windows.Forms.Label labelAI;
		private System.Windows.Forms.Button button1;
		private System.Windows.Forms.Label label21;
		private System.Windows.Forms.RadioButton radioBtnMode0;
		private System.Windows.Forms.RadioButton radioBtnMode1;
		private System.Windows.Forms.RadioButton radioBtnMode2;
		private System.Windows.Forms.RadioButton radioBtnMode3;
		private System.Windows.Forms.RadioButton radioBtnMode4;
		private System.Windows.Forms.Button button3;
		private System.Windows.Forms.Timer timer2;
		private System.Windows.Forms.Panel panel1;
		/// <summary>
		/// Sample row index for the timed capture: button3_Click resets it to 0 and timer2_Tick
		/// advances it to 100. Loop and handler locals also named i shadow it and leave it
		/// unchanged.
		/// </summary>
		private int  i;
		/// <summary>
		/// Card slot numbers, 0 until a card is found. A failed slot check later keeps the last
		/// good value.
		/// </summary>
		private int  slot24 = 0;
		private int slot17 = 0;
		/// <summary>
		/// find17 gates every input read. find24 only acts through the output controls it enables.
		/// </summary>
		private bool find24 = false;
		private bool find17 = false;
		/// <summary>
		/// Range code 0 to 4 set by the radio buttons and passed to both the channel-select and
		/// read calls.
		/// </summary>
		private short  mode = 0;
		/// <summary>
		/// Captured readings, one row per sample and one column per input channel. timer2_Tick
		/// fills rows 0 to 99.
		/// </summary>
		private float[,] data = new float[1000,8];
		/// <summary>
		/// Per-sample record of out-of-range readings: 0 where none was found, otherwise the
		/// reading plus 1. Only columns 0, 2, 4 and 6 are written and saved.
		/// </summary>
		private float[,] exdata = new float[1000,8];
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
		protected override void Dispose( bool disposing )
		{
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.panel1 = new System.Windows.Forms.Panel();
			this.label17 = new System.Windows.Forms.Label();
			this.label3 = new System.Windows.Forms.Label();
			this.label4 = new System.Windows.Forms.Label();
			this.label5 = new System.Windows.Forms.Label();
			this.label6 = new System.Windows.Forms.Label();
			this.AO0 = new System.Windows.Forms.TextBox();
			this.AO1 = new System.Windows.Forms.TextBox();
			this.AO2 = new System.Windows.Forms.TextBox();
			this.AO3 = new System.Windows.Forms.TextBox();
			this.label15 = new System.Windows.Forms.Label();
			this.textBoxAOSlot = new System.Windows.Forms.TextBox();
			this.label18 = new System.Windows.Forms.Label();
			this.panel2 = new System.Windows.Forms.Panel();
			this.radioBtnMode0 = new System.Windows.Forms.RadioButton();
			this.label7 = new System.Windows.Forms.Label();
			this.label8 = new System.Windows.Forms.Label();
			this.label9 = new System.Windows.Forms.Label();
			this.label10 = new System.Windows.Forms.Label();
			this.label11 = new System.Windows.Forms.Label();
			this.label12 = new System.Windows.Forms.Label();
			this.label13 = new System.Windows.Forms.Label();
			this.label14 = new System.Windows.Forms.Label();
			this.AI2 = new System.Windows.Forms.TextBox();
			this.AI3 = new System.Windows.Forms.TextBox();
			this.AI0 = new System.Windows.Forms.TextBox();
			this.AI1 = new System.Windows.Forms.TextBox();
			this.AI4 = new System.Windows.Forms.TextBox();
			this.AI6 = new System.Windows.Forms.TextBox();
			this.AI5 = new System.Windows.Forms.TextBox();
			this.AI7 = new System.Windows.Forms.TextBox();
			this.label16 = new System.Windows.Forms.Label();
			this.textBoxAISlot = new System.Windows.Forms.TextBox();
			this.label19 = new System.Windows.Forms.Label();
			this.label20 = new System.Windows.Forms.Label();
			this.label21 = new System.Windows.Forms.Label();
			this.radioBtnMode1 = new System.Windows.Forms.RadioButton();
			this.radioBtnMode2 = new System.Windows.Forms.RadioButton();
			this.radioBtnMode3 = new System.Windows.Forms.RadioButton();
			this.radioBtnMode4 = new System.Windows.Forms.RadioButton();
			this.label1 = new System.Windows.Forms.Label();
			this.comboSlot24 = new System.Windows.Forms.ComboBox();
			this.comboSlot17 = new System.Windows.Forms.ComboBox();
			this.label2 = new System.Windows.Forms.Label();
			this.btnAO = new System.Windows.Forms.Button();
			this.btnAutoScan = new System.Windows.Forms.Button();
			this.btnManualScan = new System.Windows.Forms.Button();
			this.timer1 = new System.Windows.Forms.Timer();
			this.button1 = new System.Windows.Forms.Button();
			this.button2 = new System.Windows.Forms.Button();
			this.labelAO = new System.Windows.Forms.Label();
			this.labelAI = new System.Windows.Forms.Label();
			this.button3 = new System.Windows.Forms.Button();
			this.timer2 = new System.Windows.Forms.Timer();
			this.panel1.BackColor = System.Drawing.Color.Aqua;
			this.panel1.Controls.Add(this.label17);
			this.panel1.Controls.Add(this.label3);
			this.panel1.Controls.Add(this.label4);
			this.panel1.Controls.Add(this.label5);
			this.panel1.Controls.Add(this.label6);
			this.panel1.Controls.Add(this.AO0);
			this.panel1.Controls.Add(this.AO1);
			this.panel1.Controls.Add(this.AO2);
			this.panel1.Controls.Add(this.AO3);
			this.panel1.Controls.Add(this.label15);
			this.panel1.Controls.Add(this.textBoxAOSlot);
			this.panel1.Controls.Add(this.label18);
			this.panel1.Enabled = false;
			this.panel1.Location = new System.Drawing.Point(72, 192);
			this.panel1.Size = new System.Drawing.Size(208, 232);
			// 
			// label17
			// 
			this.label17.Location = new System.Drawing.Point(16, 32);
			this.label17.Size = new System.Drawing.Size(72, 20);
			this.label17.Text = "I-8024 in";
			// 
			// label3
			// 
			this.label3.Location = new System.Drawing.Point(16, 64);
			this.label3.Size = new System.Drawing.Size(80, 20);
			this.label3.Text = "Channel 0";
			// 
			// label4
			// 
			this.label4.Location = new System.Drawing.Point(16, 96);
			this.label4.Size = new System.Drawing.Size(80, 20);
			this.label4.Text = "Channel 1";
			// 
			// label5
			// 
			this.label5.Location = new System.Drawing.Point(16, 128);
			this.label5.Size = new System.Drawing.Size(80, 20);
			this.label5.Text = "Channel 2";
			// 
			// label6
			// 
			this.label6.Location = new System.Drawing.Point(16, 160);
			this.label6.Size = new System.Drawing.Size(80, 20);
			this.label6.Text = "Channel 3";
			// 
			// AO0
			// 
			this.AO0.Location = new System.Drawing.Point(96, 64);
			this.AO0.Size = new System.Drawing.Size(80, 22);
			this.AO0.Text = "0";
			// 
			// AO1
			// 
			this.AO1.Location = new System.Drawing.Point(96, 96);
			this.AO1.Size = new System.Drawing.Size(80, 22);
			this.AO1.Text = "0";
			// 
			// AO2
			// 
			this.AO2.Location = new System.Drawing.Point(96, 128);
			this.AO2.Size = new System.Drawing.Size(80, 22);
			this.AO2.Text = "0";
			// 
			// AO3
			// 
			this.AO3.Location = new System.Drawing.Point(96, 160);
			this.AO3.Size = new System.Drawing.Size(80, 22);
			this.AO3.Text = "0";
			// 
			// label15
			// 
			this.label15.Location = new System.Drawing.Point(16, 8);
			this.label15.Text = "Analog Output";
			// 
			// textBoxAOSlot
			// 
			this.textBoxAOSlot.Location = new System.Drawing.Point(96, 32);
			this.textBoxAOSlot.ReadOnly = true;
			this.textBoxAOSlot.Size = new System.Drawing.Size(40, 22);
			this.textBoxAOSlot.Text = "";
			// 
			// label18
			// 
			this.label18.Location = new System.Drawing.Point(144, 32);
			this.label18.Size = new System.Drawing.Size(40, 20);
			this.label18.Text = "Slot";
			// 
			// panel2
			// 
			this.panel2.BackColor = System.Drawing.Color.SpringGreen;
			this.panel2.Controls.Add(this.radioBtnMode0);
			this.panel2.Controls.Add(this.label7);
			this.panel2.Controls.Add(this.label8);
			this.panel2.Controls.Add(this.label9);
			this.panel2.Controls.Add(this.label10);
			this.panel2.Controls.Add(this.label11);
			this.panel2.Controls.Add(this.label12);
			this.panel2.Controls.Add(this.label13);
			this.panel2.Controls.Add(this.label14);
			this.panel2.Controls.Add(this.AI2);
			this.panel2.Controls.Add(this.AI3);
			this.panel2.Controls.Add(this.AI0);
			this.panel2.Controls.Add(this.AI1);
			this.panel2.Controls.Add(this.AI4);
			this.panel2.Controls.Add(this.AI6);
			this.panel2.Controls.Add(this.AI5);
			this.panel2.Controls.Add(this.AI7);
			this.panel2.Controls.Add(this.label16);
			this.panel2.Controls.Add(this.textBoxAISlot);
			this.panel2.Controls.Add(this.label19);
			this.panel2.Controls.Add(this.label20);
			this.panel2.Controls.Add(this.label21);
			this.panel2.Controls.Add(this.radioBtnMode1);
			this.panel2.Controls.Add(this.radioBtnMode2);
			this.panel2.Controls.Add(this.radioBtnMode3);
			this.panel2.Controls.Add(this.radioBtnMode4);
			this.panel2.Location = new System.Drawing.Point(312, 104);
			this.panel2.Size = new System.Drawing.Size(296, 320);
			this.radioBtnMode0.Checked = true;
			this.radioBtnMode0.Location = new System.Drawing.Point(192, 64);
			this.radioBtnMode0.Size = new System.Drawing.Size(88, 20);
			this.radioBtnMode0.Text = "+/- 10V";
			this.radioBtnMode0.CheckedChanged += new System.EventHandler(this.radioBtnMode0_CheckedChanged);
			// 
			// label7
			// 
			this.label7.Location = new System.Drawing.Point(24, 160);
			this.label7.Size = new System.Drawing.Size(80, 20);
			this.label7.Text = "Channel 3";
			// 
			// label8
			// 
			this.label8.Location = new System.Drawing.Point(24, 64);
			this.label8.Size = new System.Drawing.Size(80, 20);
			this.label8.Text = "Channel 0";
			// 
			// label9
			// 
			this.label9.Location = new System.Drawing.Point(24, 96);
			this.label9.Size = new System.Drawing.Size(80, 20);
			this.label9.Text = "Channel 1";
			// 
			// label10
			// 
			this.label10.Location = new System.Drawing.Point(24, 128);
			this.label10.Size = new System.Drawing.Size(80, 20);
			this.label10.Text = "Channel 2";
			// 
			// label11
			// 
			this.label11.Location = new System.Drawing.Point(24, 256);
			this.label11.Size = new System.Drawing.Size(80, 20);
			this.label11.Text = "Channel 6";
			// 
			// label12
			// 
			this.label12.Location = new System.Drawing.Point(24, 224);
			this.label12.Size = new System.Drawing.Size(80, 20);
			this.label12.Text = "Channel 5";
			// 
			// label13
			// 
			this.label13.Location = new System.Drawing.Point(24, 192);
			this.label13.Size = new System.Drawing.Size(80, 20);
			this.label13.Text = "Channel 4";
			// 
			// label14
			// 
			this.label14.Location = new System.Drawing.Point(24, 288);
			this.label14.Size = new System.Drawing.Size(80, 20);
			this.label14.Text = "Channel 7";
			// 
			// AI2
			// 
			this.AI2.Location = new System.Drawing.Point(104, 128);
			this.AI2.ReadOnly = true;
			this.AI2.Size = new System.Drawing.Size(80, 22);
			this.AI2.Text = "";
			// 
			// AI3
			// 
			this.AI3.Location = new System.Drawing.Point(104, 160);
			this.AI3.ReadOnly = true;
			this.AI3.Size = new System.Drawing.Size(80, 22);
			this.AI3.Text = "";
			// 
			// AI0
			// 
			this.AI0.Location = new System.Drawing.Point(104, 64);
			this.AI0.ReadOnly = true;
			this.AI0.Size = new System.Drawing.Size(80, 22);
			this.AI0.Text = "";
			// 
			// AI1
			// 
			this.AI1.Location = new System.Drawing.Point(104, 96);
			this.AI1.ReadOnly = true;
			this.AI1.Size = new System.Drawing.Size(80, 22);
			this.AI1.Text = "";
			// 
			// AI4
			// 
			this.AI4.Location = new System.Drawing.Point(104, 192);
			this.AI4.ReadOnly = true;
			this.AI4.Size = new System.Drawing.Size(80, 22);
			this.AI4.Text = "";
			// 
			// AI6
			// 
			this.AI6.Location = new System.Drawing.Point(104, 256);
			this.AI6.ReadOnly = true;
			this.AI6.Size = new System.Drawing.Size(80, 22);
			this.AI6.Text = "";
			// 
			// AI5
			// 
			this.AI5.Location = new System.Drawing.Point(104, 224);
			this.AI5.ReadOnly = true;
			this.AI5.Size = new System.Drawing.Size(80, 22);
			this.AI5.Text = "";
			// 
			// AI7
			// 
			this.AI7.Location = new System.Drawing.Point(104, 288);
			this.AI7.ReadOnly = true;
			this.AI7.Size = new System.Drawing.Size(80, 22);
			this.AI7.Text = "";
			// 
			// label16
			// 
			this.label16.Location = new System.Drawing.Point(16, 8);
			this.label16.Text = "Analog Input";
			// 
			// textBoxAISlot
			// 
			this.textBoxAISlot.Location = new System.Drawing.Point(104, 32);
			this.textBoxAISlot.ReadOnly = true;
			this.textBoxAISlot.Size = new System.Drawing.Size(40, 22);
			this.textBoxAISlot.Text = "";
			// 
			// label19
			// 
			this.label19.Location = new System.Drawing.Point(24, 32);
			this.label19.Size = new System.Drawing.Size(72, 20);
			this.label19.Text = "I-8017H in";
			// 
			// label20
			// 
			this.label20.Location = new System.Drawing.Point(152, 32);
			this.label20.Size = new System.Drawing.Size(40, 20);
			this.label20.Text = "Slot";
			// 
			// label21
			// 
			this.label21.Location = new System.Drawing.Point(208, 32);
			this.label21.Size = new System.Drawing.Size(72, 20);
			this.label21.Text = "Set Mode";
			// 
			// radioBtnMode1
			// 
			this.radioBtnMode1.Location = new System.Drawing.Point(192, 96);
			this.radioBtnMode1.Size = new System.Drawing.Size(80, 20);
			this.radioBtnMode1.Text = "+/- 5V";
			this.radioBtnMode1.CheckedChanged += new System.EventHandler(this.radioBtnMode1_CheckedChanged);
			// 
			// radioBtnMode2
			// 
			this.radioBtnMode2.Location = new System.Drawing.Point(192, 128);
			this.radioBtnMode2.Size = new System.Drawing.Size(88, 20);
			this.radioBtnMode2.Text = "+/- 2.5V";
			this.radioBtnMode2.CheckedChanged += new System.EventHandler(this.radioBtnMode2_CheckedChanged);
			// 
			// radioBtnMode3
			// 
			this.radioBtnMode3.Location = new System.Drawing.Point(192, 160);
			this.radioBtnMode3.Size = new System.Drawing.Size(88, 20);
			this.radioBtnMode3.Text = "+/- 1.25V";
			this.radioBtnMode3.CheckedChanged += new System.EventHandler(this.radioBtnMode3_CheckedChanged);
			// 
			// radioBtnMode4
			// 
			this.radioBtnMode4.Location = new System.Drawing.Point(192, 192);
			this.radioBtnMode4.Size = new System.Drawing.Size(88, 20);
			this.radioBtnMode4.Text = "+/- 20mA";
			this.radioBtnMode4.CheckedChanged += new System.EventHandler(this.radioBtnMode4_CheckedChanged);
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(72, 56);
			this.label1.Text = "Select I-8024 Slot";
			// 
			// comboSlot24
			// 
			this.comboSlot24.Items.Add("1");
			this.comboSlot24.Items.Add("2");
			this.comboSlot24.Items.Add("3");
			this.comboSlot24.Items.Add("4");
			this.comboSlot24.Items.Add("5");
			this.comboSlot24.Items.Add("6");
			this.comboSlot24.Items.Add("7");
			this.comboSlot24.Location = new System.Drawing.Point(176, 56);
			this.comboSlot24.Size = new System.Drawing.Size(64, 20);
			this.comboSlot24.SelectedValueChanged += new System.EventHandler(this.comboSlot24_SelectedValueChanged);
			// 
			// comboSlot17
			// 
			this.comboSlot17.Items.Add("1");
			this.comboSlot17.Items.Add("2");
			this.comboSlot17.Items.Add("3");
			this.comboSlot17.Items.Add("4");
			this.comboSlot17.Items.Add("5");
			this.comboSlot17.Items.Add("6");
			this.comboSlot17.Items.Add("7");
			this.comboSlot17.Location = new System.Drawing.Point(176, 88);
			this.comboSlot17.Size = new System.Drawing.Size(64, 20);
			this.comboSlot17.SelectedValueChanged += new System.EventHandler(this.comboSlot17_SelectedValueChanged);
			// 
			// label2
			// 
			this.label2.Location = new System.Drawing.Point(72, 88);
			this.label2.Text = "Select I-8017H Slot";
			// 
			// btnAO
			// 
			this.btnAO.Enabled = false;
			this.btnAO.Location = new System.Drawing.Point(72, 160);
			this.btnAO.Size = new System.Drawing.Size(104, 20);
			this.btnAO.Text = "Analog Output";
			this.btnAO.Click += new System.EventHandler(this.btnAO_Click);
			// 
			// btnAutoScan
			// 
			this.btnAutoScan.Location = new System.Drawing.Point(352, 72);
			this.btnAutoScan.Size = new System.Drawing.Size(120, 20);
			this.btnAutoScan.Text = "Auto Scan Enable";
			this.btnAutoScan.Click += new System.EventHandler(this.btnAutoScan_Click);
			// 
			// btnManualScan
			// 
			this.btnManualScan.Location = new System.Drawing.Point(496, 72);
			this.btnManualScan.Size = new System.Drawing.Size(88, 20);
			this.btnManualScan.Text = "Manual Scan";
			this.btnManualScan.Click += new System.EventHandler(this.btnManualScan_Click);
			// 
			// timer1
			// 
			this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
			// 
			// button1
			// 
			this.button1.Enabled = false;
			this.button1.Location = new System.Drawing.Point(72, 128);
			this.button1.Size = new System.Drawing.Size(104, 20);
			this.button1.Text = "I-8024 Initial";
			this.button1.Click += new System.EventHandler(this.button1_Click);
			// 
			// button2
			// 
			this.button2.Enabled = false;
			this.button2.Location = new System.Drawing.Point(192, 128);
			this.button2.Size = new System.Drawing.Size(104, 20);
			this.button2.Text = "I-8017H Initial";
			this.button2.Click += new System.EventHandler(this.button2_Click);
			// 
			// labelAO
			// 
			this.labelAO.Location = new System.Drawing.Point(48, 16);
			this.labelAO.Size = new System.Drawing.Size(240, 20);
			this.labelAO.Text = "label21";
			// 
			// labelAI
			// 
			this.labelAI.Location = new System.Drawing.Point(312, 16);
			this.labelAI.Size = new System.Drawing.Size(280, 20);
			this.labelAI.Text = "label21";
			// 
			// button3
			// 
			this.button3.Location = new System.Drawing.Point(448, 48);
			this.button3.Size = new System.Drawing.Size(88, 20);
			this.button3.Text = "button3";
			this.button3.Click += new System.EventHandler(this.button3_Click);
			// 
			// timer2
			// 
			this.timer2.Interval = 50;
			this.timer2.Tick += new System.EventHandler(this.timer2_Tick);
			// 
			// Form1
			// 
			this.ClientSize = new System.Drawing.Size(634, 455);
			this.Controls.Add(this.button3);
			this.Controls.Add(this.labelAO);
			this.Controls.Add(this.btnAO);
			this.Controls.Add(this.comboSlot24);
			this.Controls.Add(this.label1);
			this.Controls.Add(this.panel2);
			this.Controls.Add(this.panel1);
			this.Controls.Add(this.comboSlot17);
			this.Controls.Add(this.label2);
			this.Controls.Add(this.btnAutoScan);
			this.Controls.Add(this.btnManualScan);
			this.Controls.Add(this.button1);
			this.Controls.Add(this.button2);
			this.Controls.Add(this.labelAI);
			this.Text = "Demo I-8024 & I-8017H Card for WinCON";
			this.Load += new System.EventHandler(this.Form1_Load);
		}//initialize

		#endregion

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		static void Main() 
		{
			Application.Run(new Form1());
		}

		private void Form1_Load(object sender, System.EventArgs e)
		{
			byte name;
			string str = "";
			// If two cards of one type are present, each is initialized and the higher slot is
			// kept.
			for (int i=1;i<8;i++ )
			{
				// 17 and 24 are the only values handled here; any other slot content is ignored.
				name = (byte)Wcon.System.GetNameOfModule(i,ref str);
				switch(name)
				{
					case 17:
						slot17 = i;
						find17 = true;
						Wcon.i8017H.Initial(slot17);
						panel2.Enabled = true;
						btnAutoScan.Enabled = true;
						btnManualScan.Enabled = true;
						break;
					case 24:
						slot24 = i;
						find24 = true;
						Wcon.i8024.Initial(slot24);
						panel1.Enabled = true;
						btnAO.Enabled = true;
						break;
				}
				System.Threading.Thread.Sleep(1);
			}

			// A card that is not found leaves its slot at 0, so the boxes show 0 and the label
			// reads, e.g., "I-8024 Card 0 Slot not found".
			comboSlot24.Text = System.Convert.ToString(slot24);
			comboSlot17.Text = System.Convert.ToString(slot17);
			textBoxAOSlot.Text = System.Convert.ToString(slot24);
			textBoxAISlot.Text = System.Convert.ToString(slot17);
			if (find24)
			{
				labelAO.Text = "I-8024 Card in " + slot24 + " Slot";
			}else
			{
				labelAO.Text = "I-8024 Card "+ slot24 + " Slot not found";
			}
			if (find17)
			{
				labelAI.Text = "I-8017H Card in " + slot17 + " Slot";
			}else
			{
				labelAI.Text = "I-8017H Card "+ slot17 + " Slot not found";
			}
		}//Form1_Load

		/// <summary>
		/// Rechecks the chosen slot. The output controls and the init button become usable only
		/// when that slot reports 24.
		/// </summary>
		private void comboSlot24_SelectedValueChanged(object sender, System.EventArgs e)
		{
			int i;
			string str = "";
			i = System.Convert.ToInt32(comboSlot24.Text);
			if ( Wcon.System.GetNameOfModule(i,ref str) == 24)
			{
				slot24 = i;
				find24 = true;
				panel1.Enabled = true;
				btnAO.Enabled = true;
				textBoxAOSlot.Text = System.Convert.ToString(slot24);
				button1.Enabled = true;
				labelAO.Text ="I-8024 Card in " + slot24 + " Slot";
			}
			else
			{
				find24 = false;
				panel1.Enabled = false;
				btnAO.Enabled = false;
				button1.Enabled = false;
				// The message names the chosen slot, while slot24 keeps the last slot where the
				// card was found.
				labelAO.Text = "I-8024 Card " + i + " Slot not found";
			}
		}//comboSlot24_SelectedValueChanged

		private void comboSlot17_SelectedValueChanged(object sender, System.EventArgs e)
		{
			int i;
			string str = "";
			i = System.Convert.ToInt32(comboSlot17.Text);
			if ( Wcon.System.GetNameOfModule(i,ref str) == 17)
			{
				slot17 = i;
				find17 = true;
				panel2.Enabled = true;
				btnAutoScan.Enabled = true;
				// Manual scan stays off while auto scan runs, the same rule btnAutoScan_Click
				// keeps.
				btnManualScan.Enabled = !timer1.Enabled;
				textBoxAISlot.Text = System.Convert.ToString(slot17);
				button2.Enabled = true;
				labelAI.Text = "I-8017H Card in " + slot17 + " Slot";
			}
			else
			{
				find17 = false;
				panel2.Enabled = false;
				btnAutoScan.Enabled = false;
				btnManualScan.Enabled = false;
				button2.Enabled = false;
				labelAI.Text = "I-8017H Card "+ i + " Slot not found";
			}
		
		}//comboSlot17_SelectedValueChanged

		/// <summary>
		/// Writes each box to output channels 0 to 3 of the card in slot24, narrowing the parsed
		/// double to float.
		/// </summary>
		private void btnAO_Click(object sender, System.EventArgs e)
		{
			// A box that holds no number, such as one cleared to type anew, leaves its channel as it is.
			double a, b, c, d;
			if (System.Double.TryParse(AO0.Text, out a))
				Wcon.i8024.VoltageOut(slot24,0,(float)a); 
			if (System.Double.TryParse(AO1.Text, out b))
				Wcon.i8024.VoltageOut(slot24,1,(float)b); 
			if (System.Double.TryParse(AO2.Text, out c))
				Wcon.i8024.VoltageOut(slot24,2,(float)c); 
			if (System.Double.TryParse(AO3.Text, out d))
				Wcon.i8024.VoltageOut(slot24,3,(float)d); 
		}//btnAO_Click

		/// <summary>
		/// Reads and shows all eight channels while auto scan is on. Without the input card each
		/// tick does nothing.
		/// </summary>
		private void timer1_Tick(object sender, System.EventArgs e)
		{
			if (find17)
			{
				// Get_AD_FValue takes only the mode, so each read returns the channel chosen by
				// the select call just before it. Each pair must stay in this order.
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,0,mode,0);
				float f0 = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,1,mode,0);
				float f1 = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,2,mode,0);
				float f2 = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,3,mode,0); 
				float f3 = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,4,mode,0);
				float f4 = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,5,mode,0);
				float f5 = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,6,mode,0); 
				float f6 = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,7,mode,0);
				float f7 = Wcon.i8017H.Get_AD_FValue(mode);


				AI0.Text = System.Convert.ToString(f0); 
				AI1.Text = System.Convert.ToString(f1);  
				AI2.Text = System.Convert.ToString(f2); 
				AI3.Text = System.Convert.ToString(f3);  
				AI4.Text = System.Convert.ToString(f4); 
				AI5.Text = System.Convert.ToString(f5);  
				AI6.Text = System.Convert.ToString(f6); 
				AI7.Text = System.Convert.ToString(f7); 
			}//data->show

		}//timer1_Tick

		/// <summary>
		/// Toggles timer1 and keeps the button text and manual scan in step, so manual scan is
		/// offered only while timer1 is stopped.
		/// </summary>
		private void btnAutoScan_Click(object sender, System.EventArgs e)
		{
			if (timer1.Enabled)
			{
				btnAutoScan.Text = "Auto Scan Enable";
				timer1.Enabled = false;
				btnManualScan.Enabled = true;
			}
			else
			{
				btnAutoScan.Text = "Auto Scan Disable";
				timer1.Enabled = true;
				btnManualScan.Enabled = false;
			}
			
		}//btnAutoScan_Click

		/// <summary>
		/// Does the same eight select-and-read pairs as timer1_Tick, once.
		/// </summary>
		private void btnManualScan_Click(object sender, System.EventArgs e)
		{
			if (find17)
			{


				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,0,mode,0);
				float f0 = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,1,mode,0);
				float f1 = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,2,mode,0);
				float f2 = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,3,mode,0); 
				float f3 = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,4,mode,0);
				float f4 = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,5,mode,0);
				float f5 = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,6,mode,0); 
				float f6 = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,7,mode,0);
				float f7 = Wcon.i8017H.Get_AD_FValue(mode);


				AI0.Text = System.Convert.ToString(f0); 
				AI1.Text = System.Convert.ToString(f1);  
				AI2.Text = System.Convert.ToString(f2); 
				AI3.Text = System.Convert.ToString(f3);  
				AI4.Text = System.Convert.ToString(f4); 
				AI5.Text = System.Convert.ToString(f5);  
				AI6.Text = System.Convert.ToString(f6); 
				AI7.Text = System.Convert.ToString(f7); 		
			}
		}//btnManualScan_Click

		/// <summary>
		/// Reinitializes the output card in its last found slot. The button is enabled only after a
		/// successful combo-box check.
		/// </summary>
		private void button1_Click(object sender, System.EventArgs e)
		{
		
			Wcon.i8024.Initial(slot24); 
		
		}//initial for i8024

		/// <summary>
		/// Reinitializes the input card in its last found slot. The button is enabled only after a
		/// successful combo-box check.
		/// </summary>
		private void button2_Click(object sender, System.EventArgs e)
		{
		
			Wcon.i8017H.Initial(slot17);
		}//initial for i8017H

	
		/// <summary>
		/// Each radio button sets mode whenever its checked state changes, and the new range
		/// applies from the next read.
		/// </summary>
		private void radioBtnMode0_CheckedChanged(object sender, System.EventArgs e)
		{
			mode = 0;
		}

		private void radioBtnMode1_CheckedChanged(object sender, System.EventArgs e)
		{
			mode = 1;
		}

		private void radioBtnMode2_CheckedChanged(object sender, System.EventArgs e)
		{
			mode = 2;
		}

		private void radioBtnMode3_CheckedChanged(object sender, System.EventArgs e)
		{
			mode = 3;
		}

		private void radioBtnMode4_CheckedChanged(object sender, System.EventArgs e)
		{
			mode = 4;
		}

		/// <summary>
		/// Starts a 100-sample capture: the row index goes back to 0, the out-of-range records are
		/// cleared to 0, and the button stays locked until timer2_Tick saves the file.
		/// </summary>
		private void button3_Click(object sender, System.EventArgs e)
		{
			timer2.Enabled = true;
			i=0;
			System.Array.Clear(exdata, 0, exdata.Length);
			button3.Enabled = false;
		}

		/// <summary>The number in an output box, or NaN, which no reading is out of range of.</summary>
		private static float Output(TextBox box)
		{
			double value;
			// TryParse uses the current culture, so a value such as 2.5 must be typed with that
			// culture's decimal sign. The same holds in btnAO_Click.
			return System.Double.TryParse(box.Text, out value) ? (float)value : float.NaN;
		}

		/// <summary>
		/// Each tick samples all eight channels into row i, shows them and records at most one
		/// out-of-range reading. At the 50 ms interval, 100 samples take about five seconds or
		/// more.
		/// </summary>
		private void timer2_Tick(object sender, System.EventArgs e)
		{
			int j;
			if (find17)
			{
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,0,mode,0);
				data[i,0] = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,1,mode,0);
				data[i,1] = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,2,mode,0);
				data[i,2] = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,3,mode,0); 
				data[i,3] = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,4,mode,0);
				data[i,4] = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,5,mode,0);
				data[i,5] = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,6,mode,0); 
				data[i,6] = Wcon.i8017H.Get_AD_FValue(mode);
				Wcon.i8017H.Set_Channel_Gain_Mode(slot17,7,mode,0);
				data[i,7] = Wcon.i8017H.Get_AD_FValue(mode);

				AI0.Text = System.Convert.ToString(data[i,0]); 
				AI1.Text = System.Convert.ToString(data[i,1]);  
				AI2.Text = System.Convert.ToString(data[i,2]); 
				AI3.Text = System.Convert.ToString(data[i,3]);  
				AI4.Text = System.Convert.ToString(data[i,4]); 
				AI5.Text = System.Convert.ToString(data[i,5]);  
				AI6.Text = System.Convert.ToString(data[i,6]); 
				AI7.Text = System.Convert.ToString(data[i,7]); 
				
				// Input channels 0, 2, 4 and 6 are checked against outputs 0 to 3 with a tolerance
				// of ±1. For example, with AO0 = 2, a reading of 3.2 is out of range but 2.9 is
				// not. Because of the else-if chain, at most one channel per sample is recorded,
				// and an earlier channel takes precedence. An output box that holds no number checks
				// nothing.
				if (data[i,0] > Output(AO0)+1 || data[i,0] < Output(AO0)-1)
				{
					// The saved value is the reading plus 1, so a reading of 3.2 is stored as 4.2
					// in column 0.
					exdata[i,0] = data[i,0]+1;
				}
				else
				if (data[i,2] > Output(AO1)+1 || data[i,2] < Output(AO1)-1)
				{
					exdata[i,2] = data[i,2]+1;
				}
				else
				if (data[i,4] > Output(AO2)+1 || data[i,4] < Output(AO2)-1)
				{
					exdata[i,4] = data[i,4]+1;
				}
				else
				if (data[i,6] > Output(AO3)+1 || data[i,6] < Output(AO3)-1)
				{
					exdata[i,6] = data[i,6]+1;
				}
			}
			
			// The index advances even without the input card, so the capture still ends after 100
			// ticks and saves the cleared rows.
			i++;
			if (i == 100)
			{
				button3.Enabled = true;
				timer2.Enabled = false; //stop timer
		
				
				// Writes test.txt at the file-system root, and CreateText replaces any earlier
				// file.
				FileInfo file =  new FileInfo("\\test.txt");
				StreamWriter fileW = file.CreateText();
				// Each of the 100 lines holds columns 0, 2, 4 and 6 of one sample, each followed
				// by two spaces, so a sample with nothing out of range reads as four zeros. One
				// extra empty line ends the file.
				for (int i1=0;i1<100;i1++)
				{
					for (j=0;j<8;j+=2)
					{
						fileW.Write(exdata[i1,j]+"  ");
					}
					fileW.WriteLine("");
				}
				fileW.Write(fileW.NewLine);
				
				fileW.Close();
			}
		}
	}
}
