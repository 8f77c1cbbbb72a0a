/*
 * Drives a slot-based digital I/O demo window through the Wincon library. For a chosen slot it
 * asks GetNameOfModule for a module name and a return code, and that code decides how many output
 * or input channels the form treats the card as having. Form1_Load probes slots 1 to 7 for the
 * first output card and then for the first input card, and the two slot combo boxes re-run the
 * same probe on demand. Each probe stores its result in shared static fields (slotDO, DO_number,
 * slotDI, DI_number), which btnDO_Click, scanDI and showDI then read to pick the bit range and the
 * Wincon write or read call. Inputs are read once per Manual Scan click, or on every timer1 tick
 * while auto scanning is on.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace Demo
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{

		/// <summary>
		/// Output channel count of the card in slotDO, set only by foundModuleDIO. The values used
		/// are 0, 4, 6, 8, 16 and 32; with 0, btnDO_Click builds and writes nothing.
		/// </summary>
		public static int		DO_number=0;
		/// <summary>
		/// Input channel count of the card in slotDI, set only by foundModuleDIO. scanDI reads only
		/// for 4, 8, 16 or 32, so 0 makes every read and redraw do nothing.
		/// </summary>
		public static int		DI_number=0;

		/// <summary>
		/// Shared loop counter for the two slot probes in Form1_Load. Its value after each loop
		/// decides which slot the combo box shows: below 8 on a hit, 8 when no card was found.
		/// </summary>
		public static int		i;
		/// <summary>
		/// Slots used by output writes and input reads. Both start at 1 and are overwritten by
		/// every probe, even one that finds no card.
		/// </summary>
		public static int		slotDO=1;
		public static int		slotDI=1;
		/// <summary>
		/// Last input word read by scanDI. Because it is a static field, it keeps the previous
		/// value whenever DI_number matches no read.
		/// </summary>
		public static uint		InData;
		private System.Windows.Forms.TabControl tabControl1;
		private System.Windows.Forms.TabPage tabPageDO;
		private System.Windows.Forms.TabPage tabPageDI;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Panel panel1;
		private System.Windows.Forms.CheckBox checkBoxDO0;
		private System.Windows.Forms.CheckBox checkBoxDO1;
		private System.Windows.Forms.CheckBox checkBoxDO2;
		private System.Windows.Forms.CheckBox checkBoxDO3;
		private System.Windows.Forms.CheckBox checkBoxDO6;
		private System.Windows.Forms.CheckBox checkBoxDO5;
		private System.Windows.Forms.CheckBox checkBoxDO4;
		private System.Windows.Forms.CheckBox checkBoxDO7;
		private System.Windows.Forms.Panel panel2;
		private System.Windows.Forms.CheckBox checkBoxDO8;
		private System.Windows.Forms.CheckBox checkBoxDO9;
		private System.Windows.Forms.CheckBox checkBoxDO10;
		private System.Windows.Forms.CheckBox checkBoxDO11;
		private System.Windows.Forms.CheckBox checkBoxDO14;
		private System.Windows.Forms.CheckBox checkBoxDO13;
		private System.Windows.Forms.CheckBox checkBoxDO12;
		private System.Windows.Forms.CheckBox checkBoxDO15;
		private System.Windows.Forms.Panel panel3;
		private System.Windows.Forms.CheckBox checkBoxDO22;
		private System.Windows.Forms.CheckBox checkBoxDO19;
		private System.Windows.Forms.CheckBox checkBoxDO18;
		private System.Windows.Forms.CheckBox checkBoxDO17;
		private System.Windows.Forms.CheckBox checkBoxDO16;
		private System.Windows.Forms.CheckBox checkBoxDO23;
		private System.Windows.Forms.CheckBox checkBoxDO20;
		private System.Windows.Forms.CheckBox checkBoxDO21;
		private System.Windows.Forms.CheckBox checkBoxDO28;
		private System.Windows.Forms.CheckBox checkBoxDO31;
		private System.Windows.Forms.CheckBox checkBoxDO24;
		private System.Windows.Forms.CheckBox checkBoxDO25;
		private System.Windows.Forms.CheckBox checkBoxDO26;
		private System.Windows.Forms.CheckBox checkBoxDO27;
		private System.Windows.Forms.CheckBox checkBoxDO30;
		private System.Windows.Forms.CheckBox checkBoxDO29;
		private System.Windows.Forms.Button	btnDO;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.Panel panel4;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.Label label6;
		private System.Windows.Forms.Label label7;
		private System.Windows.Forms.Label label8;
		private System.Windows.Forms.Label label9;
		private System.Windows.Forms.Label label10;
		private System.Windows.Forms.Label label11;
		private System.Windows.Forms.Label label12;
		private System.Windows.Forms.Panel panelDI0;
		private System.Windows.Forms.Panel panelDI1;
		private System.Windows.Forms.Panel panelDI2;
		private System.Windows.Forms.Panel panelDI3;
		private System.Windows.Forms.Panel panelDI4;
		private System.Windows.Forms.Panel panelDI5;
		private System.Windows.Forms.Panel panelDI6;
		private System.Windows.Forms.Panel panelDI7;
		private System.Windows.Forms.Panel panel5;
		private System.Windows.Forms.Panel panelDI8;
		private System.Windows.Forms.Label label13;
		private System.Windows.Forms.Label label14;
		private System.Windows.Forms.Label label15;
		private System.Windows.Forms.Label label16;
		private System.Windows.Forms.Label label17;
		private System.Windows.Forms.Label label18;
		private System.Windows.Forms.Label label19;
		private System.Windows.Forms.Label label20;
		private System.Windows.Forms.Panel panelDI9;
		private System.Windows.Forms.Panel panelDI10;
		private System.Windows.Forms.Panel panelDI11;
		private System.Windows.Forms.Panel panelDI12;
		private System.Windows.Forms.Panel panelDI13;
		private System.Windows.Forms.Panel panelDI14;
		private System.Windows.Forms.Panel panelDI15;
		private System.Windows.Forms.Panel panel6;
		private System.Windows.Forms.Label label21;
		private System.Windows.Forms.Label label22;
		private System.Windows.Forms.Label label23;
		private System.Windows.Forms.Label label24;
		private System.Windows.Forms.Label label25;
		private System.Windows.Forms.Label label26;
		private System.Windows.Forms.Label label27;
		private System.Windows.Forms.Label label28;
		private System.Windows.Forms.Label label29;
		private System.Windows.Forms.Label label30;
		private System.Windows.Forms.Label label31;
		private System.Windows.Forms.Label label32;
		private System.Windows.Forms.Label label33;
		private System.Windows.Forms.Label label34;
		private System.Windows.Forms.Label label35;
		private System.Windows.Forms.Label label36;
		private System.Windows.Forms.Panel panelDI17;
		private System.Windows.Forms.Panel panelDI18;
		private System.Windows.Forms.Panel panelDI19;
		private System.Windows.Forms.Panel panelDI20;
		private System.Windows.Forms.Panel panelDI21;
		private System.Windows.Forms.Panel panelDI23;
		private System.Windows.Forms.Panel panelDI22;
		private System.Windows.Forms.Panel panelDI16;
		private System.Windows.Forms.Panel panelDI24;
		private System.Windows.Forms.Panel panelDI30;
		private System.Windows.Forms.Panel panelDI31;
		private System.Windows.Forms.Panel panelDI29;
		private System.Windows.Forms.Panel panelDI28;
		private System.Windows.Forms.Panel panelDI27;
		private System.Windows.Forms.Panel panelDI26;
		private System.Windows.Forms.Panel panelDI25;
		private System.Windows.Forms.Button btnAutoDI;
		private System.Windows.Forms.Button btnManualDI;
		private System.Windows.Forms.ComboBox comboBoxDOSlot;
		private System.Windows.Forms.ComboBox comboBoxDISlot;
		private System.Windows.Forms.TextBox textBoxDO;
		private System.Windows.Forms.TextBox textBoxDI;
		private System.Windows.Forms.Button btnExit;
		/// <summary>
		/// Each tick calls scanDI. No Interval is set, so the WinForms default of 100 ms applies,
		/// and the timer stays off until btnAutoDI_Click turns it on.
		/// </summary>
		private System.Windows.Forms.Timer timer1;

		public Form1()
		{
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			base.Dispose( disposing );
		}

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			btnExit = new System.Windows.Forms.Button();
			tabControl1 = new System.Windows.Forms.TabControl();
			tabPageDO = new System.Windows.Forms.TabPage();
			textBoxDO = new System.Windows.Forms.TextBox();
			btnDO = new System.Windows.Forms.Button();
			panel3 = new System.Windows.Forms.Panel();
			checkBoxDO22 = new System.Windows.Forms.CheckBox();
			checkBoxDO19 = new System.Windows.Forms.CheckBox();
			checkBoxDO18 = new System.Windows.Forms.CheckBox();
			checkBoxDO17 = new System.Windows.Forms.CheckBox();
			checkBoxDO16 = new System.Windows.Forms.CheckBox();
			checkBoxDO23 = new System.Windows.Forms.CheckBox();
			checkBoxDO20 = new System.Windows.Forms.CheckBox();
			checkBoxDO21 = new System.Windows.Forms.CheckBox();
			checkBoxDO28 = new System.Windows.Forms.CheckBox();
			checkBoxDO31 = new System.Windows.Forms.CheckBox();
			checkBoxDO24 = new System.Windows.Forms.CheckBox();
			checkBoxDO25 = new System.Windows.Forms.CheckBox();
			checkBoxDO26 = new System.Windows.Forms.CheckBox();
			checkBoxDO27 = new System.Windows.Forms.CheckBox();
			checkBoxDO30 = new System.Windows.Forms.CheckBox();
			checkBoxDO29 = new System.Windows.Forms.CheckBox();
			panel1 = new System.Windows.Forms.Panel();
			checkBoxDO0 = new System.Windows.Forms.CheckBox();
			checkBoxDO1 = new System.Windows.Forms.CheckBox();
			checkBoxDO2 = new System.Windows.Forms.CheckBox();
			checkBoxDO3 = new System.Windows.Forms.CheckBox();
			checkBoxDO6 = new System.Windows.Forms.CheckBox();
			checkBoxDO5 = new System.Windows.Forms.CheckBox();
			checkBoxDO4 = new System.Windows.Forms.CheckBox();
			checkBoxDO7 = new System.Windows.Forms.CheckBox();
			label2 = new System.Windows.Forms.Label();
			comboBoxDOSlot = new System.Windows.Forms.ComboBox();
			label1 = new System.Windows.Forms.Label();
			panel2 = new System.Windows.Forms.Panel();
			checkBoxDO8 = new System.Windows.Forms.CheckBox();
			checkBoxDO9 = new System.Windows.Forms.CheckBox();
			checkBoxDO10 = new System.Windows.Forms.CheckBox();
			checkBoxDO11 = new System.Windows.Forms.CheckBox();
			checkBoxDO14 = new System.Windows.Forms.CheckBox();
			checkBoxDO13 = new System.Windows.Forms.CheckBox();
			checkBoxDO12 = new System.Windows.Forms.CheckBox();
			checkBoxDO15 = new System.Windows.Forms.CheckBox();
			tabPageDI = new System.Windows.Forms.TabPage();
			textBoxDI = new System.Windows.Forms.TextBox();
			btnManualDI = new System.Windows.Forms.Button();
			btnAutoDI = new System.Windows.Forms.Button();
			panel6 = new System.Windows.Forms.Panel();
			label21 = new System.Windows.Forms.Label();
			label28 = new System.Windows.Forms.Label();
			label27 = new System.Windows.Forms.Label();
			panelDI16 = new System.Windows.Forms.Panel();
			panelDI22 = new System.Windows.Forms.Panel();
			panelDI23 = new System.Windows.Forms.Panel();
			panelDI21 = new System.Windows.Forms.Panel();
			panelDI20 = new System.Windows.Forms.Panel();
			panelDI19 = new System.Windows.Forms.Panel();
			panelDI18 = new System.Windows.Forms.Panel();
			panelDI17 = new System.Windows.Forms.Panel();
			label26 = new System.Windows.Forms.Label();
			label25 = new System.Windows.Forms.Label();
			label24 = new System.Windows.Forms.Label();
			label23 = new System.Windows.Forms.Label();
			label22 = new System.Windows.Forms.Label();
			label29 = new System.Windows.Forms.Label();
			label30 = new System.Windows.Forms.Label();
			label31 = new System.Windows.Forms.Label();
			label32 = new System.Windows.Forms.Label();
			label33 = new System.Windows.Forms.Label();
			label34 = new System.Windows.Forms.Label();
			label35 = new System.Windows.Forms.Label();
			label36 = new System.Windows.Forms.Label();
			panelDI24 = new System.Windows.Forms.Panel();
			panelDI30 = new System.Windows.Forms.Panel();
			panelDI31 = new System.Windows.Forms.Panel();
			panelDI29 = new System.Windows.Forms.Panel();
			panelDI28 = new System.Windows.Forms.Panel();
			panelDI27 = new System.Windows.Forms.Panel();
			panelDI26 = new System.Windows.Forms.Panel();
			panelDI25 = new System.Windows.Forms.Panel();
			panel4 = new System.Windows.Forms.Panel();
			panelDI0 = new System.Windows.Forms.Panel();
			label5 = new System.Windows.Forms.Label();
			label6 = new System.Windows.Forms.Label();
			label7 = new System.Windows.Forms.Label();
			label8 = new System.Windows.Forms.Label();
			label9 = new System.Windows.Forms.Label();
			label10 = new System.Windows.Forms.Label();
			label11 = new System.Windows.Forms.Label();
			label12 = new System.Windows.Forms.Label();
			panelDI1 = new System.Windows.Forms.Panel();
			panelDI2 = new System.Windows.Forms.Panel();
			panelDI3 = new System.Windows.Forms.Panel();
			panelDI4 = new System.Windows.Forms.Panel();
			panelDI5 = new System.Windows.Forms.Panel();
			panelDI6 = new System.Windows.Forms.Panel();
			panelDI7 = new System.Windows.Forms.Panel();
			label4 = new System.Windows.Forms.Label();
			comboBoxDISlot = new System.Windows.Forms.ComboBox();
			label3 = new System.Windows.Forms.Label();
			panel5 = new System.Windows.Forms.Panel();
			panelDI14 = new System.Windows.Forms.Panel();
			panelDI8 = new System.Windows.Forms.Panel();
			label13 = new System.Windows.Forms.Label();
			label14 = new System.Windows.Forms.Label();
			label15 = new System.Windows.Forms.Label();
			label16 = new System.Windows.Forms.Label();
			label17 = new System.Windows.Forms.Label();
			label18 = new System.Windows.Forms.Label();
			label19 = new System.Windows.Forms.Label();
			label20 = new System.Windows.Forms.Label();
			panelDI9 = new System.Windows.Forms.Panel();
			panelDI10 = new System.Windows.Forms.Panel();
			panelDI11 = new System.Windows.Forms.Panel();
			panelDI12 = new System.Windows.Forms.Panel();
			panelDI13 = new System.Windows.Forms.Panel();
			panelDI15 = new System.Windows.Forms.Panel();
			timer1 = new System.Windows.Forms.Timer();
			btnExit.Location = new System.Drawing.Point(520, 376);
			btnExit.Size = new System.Drawing.Size(96, 32);
			btnExit.Text = "Exit";
			btnExit.Click += new System.EventHandler(btnExit_Click);
			tabControl1.Controls.Add(tabPageDO);
			tabControl1.Controls.Add(tabPageDI);
			tabControl1.Location = new System.Drawing.Point(16, 16);
			tabControl1.SelectedIndex = 0;
			tabControl1.Size = new System.Drawing.Size(600, 352);
			tabPageDO.Controls.Add(textBoxDO);
			tabPageDO.Controls.Add(btnDO);
			tabPageDO.Controls.Add(panel3);
			tabPageDO.Controls.Add(panel1);
			tabPageDO.Controls.Add(label2);
			tabPageDO.Controls.Add(comboBoxDOSlot);
			tabPageDO.Controls.Add(label1);
			tabPageDO.Controls.Add(panel2);
			tabPageDO.Location = new System.Drawing.Point(4, 21);
			tabPageDO.Size = new System.Drawing.Size(592, 327);
			tabPageDO.Text = "Digtal Output";
			textBoxDO.Location = new System.Drawing.Point(248, 8);
			textBoxDO.ReadOnly = true;
			textBoxDO.Size = new System.Drawing.Size(328, 22);
			textBoxDO.Text = "";
			btnDO.Enabled = false;
			btnDO.Location = new System.Drawing.Point(256, 272);
			btnDO.Size = new System.Drawing.Size(112, 24);
			btnDO.Text = "Digital Output";
			btnDO.Click += new System.EventHandler(btnDO_Click);
			panel3.Controls.Add(checkBoxDO22);
			panel3.Controls.Add(checkBoxDO19);
			panel3.Controls.Add(checkBoxDO18);
			panel3.Controls.Add(checkBoxDO17);
			panel3.Controls.Add(checkBoxDO16);
			panel3.Controls.Add(checkBoxDO23);
			panel3.Controls.Add(checkBoxDO20);
			panel3.Controls.Add(checkBoxDO21);
			panel3.Controls.Add(checkBoxDO28);
			panel3.Controls.Add(checkBoxDO31);
			panel3.Controls.Add(checkBoxDO24);
			panel3.Controls.Add(checkBoxDO25);
			panel3.Controls.Add(checkBoxDO26);
			panel3.Controls.Add(checkBoxDO27);
			panel3.Controls.Add(checkBoxDO30);
			panel3.Controls.Add(checkBoxDO29);
			panel3.Location = new System.Drawing.Point(16, 144);
			panel3.Size = new System.Drawing.Size(560, 104);
			panel3.Visible = false;
			checkBoxDO22.Location = new System.Drawing.Point(424, 16);
			checkBoxDO22.Size = new System.Drawing.Size(56, 20);
			checkBoxDO22.Text = "DO 22";
			checkBoxDO19.Location = new System.Drawing.Point(216, 16);
			checkBoxDO19.Size = new System.Drawing.Size(56, 20);
			checkBoxDO19.Text = "DO 19";
			checkBoxDO18.Location = new System.Drawing.Point(152, 16);
			checkBoxDO18.Size = new System.Drawing.Size(56, 20);
			checkBoxDO18.Text = "DO 18";
			checkBoxDO17.Location = new System.Drawing.Point(80, 16);
			checkBoxDO17.Size = new System.Drawing.Size(56, 20);
			checkBoxDO17.Text = "DO 17";
			checkBoxDO16.Location = new System.Drawing.Point(16, 16);
			checkBoxDO16.Size = new System.Drawing.Size(56, 20);
			checkBoxDO16.Text = "DO 16";
			checkBoxDO23.Location = new System.Drawing.Point(488, 16);
			checkBoxDO23.Size = new System.Drawing.Size(56, 20);
			checkBoxDO23.Text = "DO 23";
			checkBoxDO20.Location = new System.Drawing.Point(288, 16);
			checkBoxDO20.Size = new System.Drawing.Size(56, 20);
			checkBoxDO20.Text = "DO 20";
			checkBoxDO21.Location = new System.Drawing.Point(352, 16);
			checkBoxDO21.Size = new System.Drawing.Size(56, 20);
			checkBoxDO21.Text = "DO 21";
			checkBoxDO28.Location = new System.Drawing.Point(288, 64);
			checkBoxDO28.Size = new System.Drawing.Size(56, 20);
			checkBoxDO28.Text = "DO 28";
			checkBoxDO31.Location = new System.Drawing.Point(488, 64);
			checkBoxDO31.Size = new System.Drawing.Size(56, 20);
			checkBoxDO31.Text = "DO 31";
			checkBoxDO24.Location = new System.Drawing.Point(16, 64);
			checkBoxDO24.Size = new System.Drawing.Size(56, 20);
			checkBoxDO24.Text = "DO 24";
			checkBoxDO25.Location = new System.Drawing.Point(80, 64);
			checkBoxDO25.Size = new System.Drawing.Size(56, 20);
			checkBoxDO25.Text = "DO 25";
			checkBoxDO26.Location = new System.Drawing.Point(152, 64);
			checkBoxDO26.Size = new System.Drawing.Size(56, 20);
			checkBoxDO26.Text = "DO 26";
			checkBoxDO27.Location = new System.Drawing.Point(216, 64);
			checkBoxDO27.Size = new System.Drawing.Size(56, 20);
			checkBoxDO27.Text = "DO 27";
			checkBoxDO30.Location = new System.Drawing.Point(424, 64);
			checkBoxDO30.Size = new System.Drawing.Size(56, 20);
			checkBoxDO30.Text = "DO 30";
			checkBoxDO29.Location = new System.Drawing.Point(352, 64);
			checkBoxDO29.Size = new System.Drawing.Size(56, 20);
			checkBoxDO29.Text = "DO 29";
			panel1.Controls.Add(checkBoxDO0);
			panel1.Controls.Add(checkBoxDO1);
			panel1.Controls.Add(checkBoxDO2);
			panel1.Controls.Add(checkBoxDO3);
			panel1.Controls.Add(checkBoxDO6);
			panel1.Controls.Add(checkBoxDO5);
			panel1.Controls.Add(checkBoxDO4);
			panel1.Controls.Add(checkBoxDO7);
			panel1.Location = new System.Drawing.Point(16, 48);
			panel1.Size = new System.Drawing.Size(560, 40);
			panel1.Visible = false;
			checkBoxDO0.Location = new System.Drawing.Point(16, 8);
			checkBoxDO0.Size = new System.Drawing.Size(56, 20);
			checkBoxDO0.Text = "DO 0";
			checkBoxDO1.Location = new System.Drawing.Point(80, 8);
			checkBoxDO1.Size = new System.Drawing.Size(56, 20);
			checkBoxDO1.Text = "DO 1";
			checkBoxDO2.Location = new System.Drawing.Point(152, 8);
			checkBoxDO2.Size = new System.Drawing.Size(56, 20);
			checkBoxDO2.Text = "DO 2";
			checkBoxDO3.Location = new System.Drawing.Point(216, 8);
			checkBoxDO3.Size = new System.Drawing.Size(56, 20);
			checkBoxDO3.Text = "DO 3";
			checkBoxDO6.Location = new System.Drawing.Point(424, 8);
			checkBoxDO6.Size = new System.Drawing.Size(56, 20);
			checkBoxDO6.Text = "DO 6";
			checkBoxDO5.Location = new System.Drawing.Point(352, 8);
			checkBoxDO5.Size = new System.Drawing.Size(56, 20);
			checkBoxDO5.Text = "DO 5";
			checkBoxDO4.Location = new System.Drawing.Point(288, 8);
			checkBoxDO4.Size = new System.Drawing.Size(56, 20);
			checkBoxDO4.Text = "DO 4";
			checkBoxDO7.Location = new System.Drawing.Point(488, 8);
			checkBoxDO7.Size = new System.Drawing.Size(56, 20);
			checkBoxDO7.Text = "DO 7";
			label2.Location = new System.Drawing.Point(184, 8);
			label2.Size = new System.Drawing.Size(48, 20);
			label2.Text = "Slot";
			comboBoxDOSlot.Items.Add("1");
			comboBoxDOSlot.Items.Add("2");
			comboBoxDOSlot.Items.Add("3");
			comboBoxDOSlot.Items.Add("4");
			comboBoxDOSlot.Items.Add("5");
			comboBoxDOSlot.Items.Add("6");
			comboBoxDOSlot.Items.Add("7");
			comboBoxDOSlot.Location = new System.Drawing.Point(120, 8);
			comboBoxDOSlot.Size = new System.Drawing.Size(56, 20);
			comboBoxDOSlot.SelectedIndexChanged += new System.EventHandler(comboBoxDOSlot_SelectedIndexChanged);
			label1.Location = new System.Drawing.Point(8, 8);
			label1.Text = "Choose DO Card in";
			panel2.Controls.Add(checkBoxDO8);
			panel2.Controls.Add(checkBoxDO9);
			panel2.Controls.Add(checkBoxDO10);
			panel2.Controls.Add(checkBoxDO11);
			panel2.Controls.Add(checkBoxDO14);
			panel2.Controls.Add(checkBoxDO13);
			panel2.Controls.Add(checkBoxDO12);
			panel2.Controls.Add(checkBoxDO15);
			panel2.Location = new System.Drawing.Point(16, 96);
			panel2.Size = new System.Drawing.Size(560, 40);
			panel2.Visible = false;
			checkBoxDO8.Location = new System.Drawing.Point(16, 8);
			checkBoxDO8.Size = new System.Drawing.Size(56, 20);
			checkBoxDO8.Text = "DO 8";
			checkBoxDO9.Location = new System.Drawing.Point(80, 8);
			checkBoxDO9.Size = new System.Drawing.Size(56, 20);
			checkBoxDO9.Text = "DO 9";
			checkBoxDO10.Location = new System.Drawing.Point(152, 8);
			checkBoxDO10.Size = new System.Drawing.Size(56, 20);
			checkBoxDO10.Text = "DO 10";
			checkBoxDO11.Location = new System.Drawing.Point(216, 8);
			checkBoxDO11.Size = new System.Drawing.Size(56, 20);
			checkBoxDO11.Text = "DO 11";
			checkBoxDO14.Location = new System.Drawing.Point(424, 8);
			checkBoxDO14.Size = new System.Drawing.Size(56, 20);
			checkBoxDO14.Text = "DO 14";
			checkBoxDO13.Location = new System.Drawing.Point(352, 8);
			checkBoxDO13.Size = new System.Drawing.Size(56, 20);
			checkBoxDO13.Text = "DO 13";
			checkBoxDO12.Location = new System.Drawing.Point(288, 8);
			checkBoxDO12.Size = new System.Drawing.Size(56, 20);
			checkBoxDO12.Text = "DO 12";
			checkBoxDO15.Location = new System.Drawing.Point(488, 8);
			checkBoxDO15.Size = new System.Drawing.Size(56, 20);
			checkBoxDO15.Text = "DO 15";
			tabPageDI.Controls.Add(textBoxDI);
			tabPageDI.Controls.Add(btnManualDI);
			tabPageDI.Controls.Add(btnAutoDI);
			tabPageDI.Controls.Add(panel6);
			tabPageDI.Controls.Add(panel4);
			tabPageDI.Controls.Add(label4);
			tabPageDI.Controls.Add(comboBoxDISlot);
			tabPageDI.Controls.Add(label3);
			tabPageDI.Controls.Add(panel5);
			tabPageDI.Location = new System.Drawing.Point(4, 21);
			tabPageDI.Size = new System.Drawing.Size(592, 327);
			tabPageDI.Text = "Digtal Input";
			textBoxDI.Location = new System.Drawing.Point(240, 8);
			textBoxDI.ReadOnly = true;
			textBoxDI.Size = new System.Drawing.Size(328, 22);
			textBoxDI.Text = "";
			btnManualDI.Location = new System.Drawing.Point(328, 288);
			btnManualDI.Size = new System.Drawing.Size(176, 24);
			btnManualDI.Text = "Manual Scan DI";
			btnManualDI.Click += new System.EventHandler(btnManualDI_Click);
			btnAutoDI.Location = new System.Drawing.Point(112, 288);
			btnAutoDI.Size = new System.Drawing.Size(176, 24);
			btnAutoDI.Text = "Auto Scan Dl Enable";
			btnAutoDI.Click += new System.EventHandler(btnAutoDI_Click);
			panel6.Controls.Add(label21);
			panel6.Controls.Add(label28);
			panel6.Controls.Add(label27);
			panel6.Controls.Add(panelDI16);
			panel6.Controls.Add(panelDI22);
			panel6.Controls.Add(panelDI23);
			panel6.Controls.Add(panelDI21);
			panel6.Controls.Add(panelDI20);
			panel6.Controls.Add(panelDI19);
			panel6.Controls.Add(panelDI18);
			panel6.Controls.Add(panelDI17);
			panel6.Controls.Add(label26);
			panel6.Controls.Add(label25);
			panel6.Controls.Add(label24);
			panel6.Controls.Add(label23);
			panel6.Controls.Add(label22);
			panel6.Controls.Add(label29);
			panel6.Controls.Add(label30);
			panel6.Controls.Add(label31);
			panel6.Controls.Add(label32);
			panel6.Controls.Add(label33);
			panel6.Controls.Add(label34);
			panel6.Controls.Add(label35);
			panel6.Controls.Add(label36);
			panel6.Controls.Add(panelDI24);
			panel6.Controls.Add(panelDI30);
			panel6.Controls.Add(panelDI31);
			panel6.Controls.Add(panelDI29);
			panel6.Controls.Add(panelDI28);
			panel6.Controls.Add(panelDI27);
			panel6.Controls.Add(panelDI26);
			panel6.Controls.Add(panelDI25);
			panel6.Location = new System.Drawing.Point(24, 160);
			panel6.Size = new System.Drawing.Size(544, 104);
			panel6.Visible = false;
			label21.Location = new System.Drawing.Point(160, 16);
			label21.Size = new System.Drawing.Size(32, 20);
			label21.Text = "DI 18";
			label28.Location = new System.Drawing.Point(96, 16);
			label28.Size = new System.Drawing.Size(32, 20);
			label28.Text = "DI 17";
			label27.Location = new System.Drawing.Point(32, 16);
			label27.Size = new System.Drawing.Size(32, 20);
			label27.Text = "DI 16";
			panelDI16.BackColor = System.Drawing.Color.Black;
			panelDI16.Location = new System.Drawing.Point(8, 16);
			panelDI16.Size = new System.Drawing.Size(16, 16);
			panelDI22.BackColor = System.Drawing.Color.Black;
			panelDI22.Location = new System.Drawing.Point(392, 16);
			panelDI22.Size = new System.Drawing.Size(16, 16);
			panelDI23.BackColor = System.Drawing.Color.Black;
			panelDI23.Location = new System.Drawing.Point(456, 16);
			panelDI23.Size = new System.Drawing.Size(16, 16);
			panelDI21.BackColor = System.Drawing.Color.Black;
			panelDI21.Location = new System.Drawing.Point(328, 16);
			panelDI21.Size = new System.Drawing.Size(16, 16);
			panelDI20.BackColor = System.Drawing.Color.Black;
			panelDI20.Location = new System.Drawing.Point(264, 16);
			panelDI20.Size = new System.Drawing.Size(16, 16);
			panelDI19.BackColor = System.Drawing.Color.Black;
			panelDI19.Location = new System.Drawing.Point(200, 16);
			panelDI19.Size = new System.Drawing.Size(16, 16);
			panelDI18.BackColor = System.Drawing.Color.Black;
			panelDI18.Location = new System.Drawing.Point(136, 16);
			panelDI18.Size = new System.Drawing.Size(16, 16);
			panelDI17.BackColor = System.Drawing.Color.Black;
			panelDI17.Location = new System.Drawing.Point(72, 16);
			panelDI17.Size = new System.Drawing.Size(16, 16);
			label26.Location = new System.Drawing.Point(488, 16);
			label26.Size = new System.Drawing.Size(32, 20);
			label26.Text = "DI 23";
			label25.Location = new System.Drawing.Point(416, 16);
			label25.Size = new System.Drawing.Size(32, 20);
			label25.Text = "DI 22";
			label24.Location = new System.Drawing.Point(352, 16);
			label24.Size = new System.Drawing.Size(32, 20);
			label24.Text = "DI 21";
			label23.Location = new System.Drawing.Point(288, 16);
			label23.Size = new System.Drawing.Size(32, 20);
			label23.Text = "DI 20";
			label22.Location = new System.Drawing.Point(224, 16);
			label22.Size = new System.Drawing.Size(32, 20);
			label22.Text = "DI 19";
			label29.Location = new System.Drawing.Point(488, 64);
			label29.Size = new System.Drawing.Size(32, 20);
			label29.Text = "DI 31";
			label30.Location = new System.Drawing.Point(416, 64);
			label30.Size = new System.Drawing.Size(32, 20);
			label30.Text = "DI 30";
			label31.Location = new System.Drawing.Point(352, 64);
			label31.Size = new System.Drawing.Size(32, 20);
			label31.Text = "DI 29";
			label32.Location = new System.Drawing.Point(288, 64);
			label32.Size = new System.Drawing.Size(32, 20);
			label32.Text = "DI 28";
			label33.Location = new System.Drawing.Point(224, 64);
			label33.Size = new System.Drawing.Size(32, 20);
			label33.Text = "DI 27";
			label34.Location = new System.Drawing.Point(160, 64);
			label34.Size = new System.Drawing.Size(32, 20);
			label34.Text = "DI 26";
			label35.Location = new System.Drawing.Point(96, 64);
			label35.Size = new System.Drawing.Size(32, 20);
			label35.Text = "DI 25";
			label36.Location = new System.Drawing.Point(32, 64);
			label36.Size = new System.Drawing.Size(32, 20);
			label36.Text = "DI 24";
			panelDI24.BackColor = System.Drawing.Color.Black;
			panelDI24.Location = new System.Drawing.Point(8, 64);
			panelDI24.Size = new System.Drawing.Size(16, 16);
			panelDI30.BackColor = System.Drawing.Color.Black;
			panelDI30.Location = new System.Drawing.Point(392, 64);
			panelDI30.Size = new System.Drawing.Size(16, 16);
			panelDI31.BackColor = System.Drawing.Color.Black;
			panelDI31.Location = new System.Drawing.Point(456, 64);
			panelDI31.Size = new System.Drawing.Size(16, 16);
			panelDI29.BackColor = System.Drawing.Color.Black;
			panelDI29.Location = new System.Drawing.Point(328, 64);
			panelDI29.Size = new System.Drawing.Size(16, 16);
			panelDI28.BackColor = System.Drawing.Color.Black;
			panelDI28.Location = new System.Drawing.Point(264, 64);
			panelDI28.Size = new System.Drawing.Size(16, 16);
			panelDI27.BackColor = System.Drawing.Color.Black;
			panelDI27.Location = new System.Drawing.Point(200, 64);
			panelDI27.Size = new System.Drawing.Size(16, 16);
			panelDI26.BackColor = System.Drawing.Color.Black;
			panelDI26.Location = new System.Drawing.Point(136, 64);
			panelDI26.Size = new System.Drawing.Size(16, 16);
			panelDI25.BackColor = System.Drawing.Color.Black;
			panelDI25.Location = new System.Drawing.Point(72, 64);
			panelDI25.Size = new System.Drawing.Size(16, 16);
			panel4.Controls.Add(panelDI0);
			panel4.Controls.Add(label5);
			panel4.Controls.Add(label6);
			panel4.Controls.Add(label7);
			panel4.Controls.Add(label8);
			panel4.Controls.Add(label9);
			panel4.Controls.Add(label10);
			panel4.Controls.Add(label11);
			panel4.Controls.Add(label12);
			panel4.Controls.Add(panelDI1);
			panel4.Controls.Add(panelDI2);
			panel4.Controls.Add(panelDI3);
			panel4.Controls.Add(panelDI4);
			panel4.Controls.Add(panelDI5);
			panel4.Controls.Add(panelDI6);
			panel4.Controls.Add(panelDI7);
			panel4.Location = new System.Drawing.Point(24, 48);
			panel4.Size = new System.Drawing.Size(544, 48);
			panel4.Visible = false;
			panelDI0.BackColor = System.Drawing.Color.Black;
			panelDI0.Location = new System.Drawing.Point(8, 16);
			panelDI0.Size = new System.Drawing.Size(16, 16);
			label5.Location = new System.Drawing.Point(32, 16);
			label5.Size = new System.Drawing.Size(32, 20);
			label5.Text = "DI 0";
			label6.Location = new System.Drawing.Point(96, 16);
			label6.Size = new System.Drawing.Size(32, 20);
			label6.Text = "DI 1";
			label7.Location = new System.Drawing.Point(160, 16);
			label7.Size = new System.Drawing.Size(32, 20);
			label7.Text = "DI 2";
			label8.Location = new System.Drawing.Point(224, 16);
			label8.Size = new System.Drawing.Size(32, 20);
			label8.Text = "DI 3";
			label9.Location = new System.Drawing.Point(288, 16);
			label9.Size = new System.Drawing.Size(32, 20);
			label9.Text = "DI 4";
			label10.Location = new System.Drawing.Point(352, 16);
			label10.Size = new System.Drawing.Size(32, 20);
			label10.Text = "DI 5";
			label11.Location = new System.Drawing.Point(416, 16);
			label11.Size = new System.Drawing.Size(32, 20);
			label11.Text = "DI 6";
			label12.Location = new System.Drawing.Point(488, 16);
			label12.Size = new System.Drawing.Size(32, 20);
			label12.Text = "DI 7";
			panelDI1.BackColor = System.Drawing.Color.Black;
			panelDI1.Location = new System.Drawing.Point(72, 16);
			panelDI1.Size = new System.Drawing.Size(16, 16);
			panelDI2.BackColor = System.Drawing.Color.Black;
			panelDI2.Location = new System.Drawing.Point(136, 16);
			panelDI2.Size = new System.Drawing.Size(16, 16);
			panelDI3.BackColor = System.Drawing.Color.Black;
			panelDI3.Location = new System.Drawing.Point(200, 16);
			panelDI3.Size = new System.Drawing.Size(16, 16);
			panelDI4.BackColor = System.Drawing.Color.Black;
			panelDI4.Location = new System.Drawing.Point(264, 16);
			panelDI4.Size = new System.Drawing.Size(16, 16);
			panelDI5.BackColor = System.Drawing.Color.Black;
			panelDI5.Location = new System.Drawing.Point(328, 16);
			panelDI5.Size = new System.Drawing.Size(16, 16);
			panelDI6.BackColor = System.Drawing.Color.Black;
			panelDI6.Location = new System.Drawing.Point(392, 16);
			panelDI6.Size = new System.Drawing.Size(16, 16);
			panelDI7.BackColor = System.Drawing.Color.Black;
			panelDI7.Location = new System.Drawing.Point(456, 16);
			panelDI7.Size = new System.Drawing.Size(16, 16);
			label4.Location = new System.Drawing.Point(176, 8);
			label4.Size = new System.Drawing.Size(40, 20);
			label4.Text = "Slot";
			comboBoxDISlot.Items.Add("1");
			comboBoxDISlot.Items.Add("2");
			comboBoxDISlot.Items.Add("3");
			comboBoxDISlot.Items.Add("4");
			comboBoxDISlot.Items.Add("5");
			comboBoxDISlot.Items.Add("6");
			comboBoxDISlot.Items.Add("7");
			comboBoxDISlot.Location = new System.Drawing.Point(112, 8);
			comboBoxDISlot.Size = new System.Drawing.Size(56, 20);
			comboBoxDISlot.SelectedIndexChanged += new System.EventHandler(comboBoxDISlot_SelectedIndexChanged);
			label3.Location = new System.Drawing.Point(8, 8);
			label3.Text = "Choose DI Card in";
			panel5.Controls.Add(panelDI14);
			panel5.Controls.Add(panelDI8);
			panel5.Controls.Add(label13);
			panel5.Controls.Add(label14);
			panel5.Controls.Add(label15);
			panel5.Controls.Add(label16);
			panel5.Controls.Add(label17);
			panel5.Controls.Add(label18);
			panel5.Controls.Add(label19);
			panel5.Controls.Add(label20);
			panel5.Controls.Add(panelDI9);
			panel5.Controls.Add(panelDI10);
			panel5.Controls.Add(panelDI11);
			panel5.Controls.Add(panelDI12);
			panel5.Controls.Add(panelDI13);
			panel5.Controls.Add(panelDI15);
			panel5.Location = new System.Drawing.Point(24, 104);
			panel5.Size = new System.Drawing.Size(544, 48);
			panel5.Visible = false;
			panelDI14.BackColor = System.Drawing.Color.Black;
			panelDI14.Location = new System.Drawing.Point(392, 16);
			panelDI14.Size = new System.Drawing.Size(16, 16);
			panelDI8.BackColor = System.Drawing.Color.Black;
			panelDI8.Location = new System.Drawing.Point(8, 16);
			panelDI8.Size = new System.Drawing.Size(16, 16);
			label13.Location = new System.Drawing.Point(32, 16);
			label13.Size = new System.Drawing.Size(32, 20);
			label13.Text = "DI 8";
			label14.Location = new System.Drawing.Point(96, 16);
			label14.Size = new System.Drawing.Size(32, 20);
			label14.Text = "DI 9";
			label15.Location = new System.Drawing.Point(160, 16);
			label15.Size = new System.Drawing.Size(32, 20);
			label15.Text = "DI 10";
			label16.Location = new System.Drawing.Point(224, 16);
			label16.Size = new System.Drawing.Size(32, 20);
			label16.Text = "DI 11";
			label17.Location = new System.Drawing.Point(288, 16);
			label17.Size = new System.Drawing.Size(32, 20);
			label17.Text = "DI 12";
			label18.Location = new System.Drawing.Point(352, 16);
			label18.Size = new System.Drawing.Size(32, 20);
			label18.Text = "DI 13";
			label19.Location = new System.Drawing.Point(416, 16);
			label19.Size = new System.Drawing.Size(32, 20);
			label19.Text = "DI 14";
			label20.Location = new System.Drawing.Point(488, 16);
			label20.Size = new System.Drawing.Size(32, 20);
			label20.Text = "DI 15";
			panelDI9.BackColor = System.Drawing.Color.Black;
			panelDI9.Location = new System.Drawing.Point(72, 16);
			panelDI9.Size = new System.Drawing.Size(16, 16);
			panelDI10.BackColor = System.Drawing.Color.Black;
			panelDI10.Location = new System.Drawing.Point(136, 16);
			panelDI10.Size = new System.Drawing.Size(16, 16);
			panelDI11.BackColor = System.Drawing.Color.Black;
			panelDI11.Location = new System.Drawing.Point(200, 16);
			panelDI11.Size = new System.Drawing.Size(16, 16);
			panelDI12.BackColor = System.Drawing.Color.Black;
			panelDI12.Location = new System.Drawing.Point(264, 16);
			panelDI12.Size = new System.Drawing.Size(16, 16);
			panelDI13.BackColor = System.Drawing.Color.Black;
			panelDI13.Location = new System.Drawing.Point(328, 16);
			panelDI13.Size = new System.Drawing.Size(16, 16);
			panelDI15.BackColor = System.Drawing.Color.Black;
			panelDI15.Location = new System.Drawing.Point(456, 16);
			panelDI15.Size = new System.Drawing.Size(16, 16);
			timer1.Tick += new System.EventHandler(timer1_Tick);
			this.Controls.Add(tabControl1);
			this.Controls.Add(btnExit);
			this.Text = "Demo DI & DO for Wincon8000";
			this.Closing += new System.ComponentModel.CancelEventHandler(this.Form1_Closing);
			this.Load += new System.EventHandler(this.Form1_Load);
		}
		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		static void Main()
		{
			// The Form1 constructor builds the controls with every channel panel hidden and btnDO
			// disabled; Load then runs the slot probes.
			System.Windows.Forms.Application.Run(new Form1());
		}

		/// <summary>
		/// Close raises Form1_Closing, so the Exit button goes through the same Yes/No confirmation
		/// as closing the window.
		/// </summary>
		private void btnExit_Click(object sender, System.EventArgs e)
		{	
			// Exit the program
			Close();

		}

		/// <summary>
		/// Asks for confirmation on every close attempt. Answering No sets e.Cancel so the form
		/// stays open; Yes lets it close.
		/// </summary>
		private void Form1_Closing(object sender, System.ComponentModel.CancelEventArgs e)
		{
		
			DialogResult result=MessageBox.Show(
			   "Do you want to Close the System?",
			   "Exit",                        
			   MessageBoxButtons.YesNo,       
			   MessageBoxIcon.Question,
			   MessageBoxDefaultButton.Button1);
			if(result==DialogResult.No)
				e.Cancel=true;
		}

		/// <summary>
		/// Probes one slot and reconfigures either the output tab (DoChk true) or the input tab
		/// (false) from the return code of GetNameOfModule. The slot is stored before the code is
		/// checked. Each known code sets the channel count and shows one, two or three panel rows
		/// (DO 0-7, 8-15, 16-31, and DI likewise). Any other code sets the count to 0, hides all
		/// rows, disables the buttons and replaces the name with a not-found text.
		/// </summary>
		private void foundModuleDIO(int  slot,bool DoChk)
		{
			int rtc;
			string Name="";

			// rtc serves only as the selector in the switches below, and Name is shown after an
			// "I-" prefix.
			rtc = Wincon.Wcon.System.GetNameOfModule(slot, ref Name);
			if(DoChk==true)
			{
				slotDO=slot;
				textBoxDO.Text = "I-" + Name;
				btnDO.Enabled=true;
				// Codes 42, 50, 56 and 57 give 16 outputs, and 54, 55, 64, 65, 66, 68 and 69 give
				// 8; only 41 gives 32 and shows panel3. Example: rtc 60 sets DO_number 6 and shows
				// the whole DO 0-7 row, but btnDO_Click then writes only DO 0 to DO 5.
				switch (rtc)
				{
					case 41:		DO_number=32;
						panel1.Visible = true;
						panel2.Visible = true;
						panel3.Visible = true;
						break;
					case 42:		DO_number=16;
						panel1.Visible = true;
						panel2.Visible = true;
						panel3.Visible = false;
						break;
					case 50:		DO_number=16;
						panel1.Visible = true;
						panel2.Visible = true;
						panel3.Visible = false;
						break;
					case 54:		DO_number=8;
						panel1.Visible = true;
						panel2.Visible = false;
						panel3.Visible = false;
						break;
					case 55:		DO_number=8;
						panel1.Visible = true;
						panel2.Visible = false;
						panel3.Visible = false;
						break;
					case 56:		DO_number=16;
						panel1.Visible = true;
						panel2.Visible =true;
						panel3.Visible = false;
						break;
					case 57:		DO_number=16;
						panel1.Visible = true;
						panel2.Visible = true;
						panel3.Visible = false;
						break;
					case 60:		DO_number=6;
						panel1.Visible = true;
						panel2.Visible = false;
						panel3.Visible = false;
						break;
					case 63:		DO_number=4;
						panel1.Visible = true;
						panel2.Visible = false;
						panel3.Visible = false;
						break;
					case 64:		DO_number=8;
						panel1.Visible = true;
						panel2.Visible = false;
						panel3.Visible = false;
						break;
					case 65:		DO_number=8;
						panel1.Visible = true;
						panel2.Visible = false;
						panel3.Visible = false;
						break;
					case 66:		DO_number=8;
						panel1.Visible = true;
						panel2.Visible = false;
						panel3.Visible = false;
						break;
					case 68:		DO_number=8;
						panel1.Visible = true;
						panel2.Visible = false;
						panel3.Visible = false;
						break;
					case 69:		DO_number=8;
						panel1.Visible = true;
						panel2.Visible = false;
						panel3.Visible = false;
						break;
					// This branch is also taken for a slot holding an input-only card, because the
					// output and input switches accept different code sets. Codes 42, 50, 54, 55
					// and 63 appear in both.
					default:	DO_number=0;
						btnDO.Enabled=false;
						textBoxDO.Text = "Not Found DO Card";
						panel1.Visible = false;
						panel2.Visible = false;
						panel3.Visible = false;
						break;
				}
					
			}
			else
			{
				slotDI=slot;
				textBoxDI.Text = "I-" + Name;
				btnAutoDI.Enabled=true;
				// Manual scan stays disabled while timer1 is auto scanning, which matches the
				// state that btnAutoDI_Click sets.
				btnManualDI.Enabled=timer1.Enabled==true?false:true;
				// Only code 40 gives 32 inputs; 42, 50, 51 and 53 give 16; 52, 54, 55 and 58 give
				// 8. Code 63 gives 4, which shows the whole DI 0-7 row although showDI updates
				// only DI 0 to DI 3.
				switch (rtc)
				{
					case 40:		DI_number=32;
						panel4.Visible = true;
						panel5.Visible = true;
						panel6.Visible = true;
						break;
					case 42:		DI_number=16;
						panel4.Visible = true;
						panel5.Visible = true;
						panel6.Visible = false;
						break;
					case 50:		DI_number=16;
						panel4.Visible = true;
						panel5.Visible = true;
						panel6.Visible = false;
						break;
					case 51:		DI_number=16;
						panel4.Visible = true;
						panel5.Visible = true;
						panel6.Visible = false;
						break;
					case 52:		DI_number=8;
						panel4.Visible = true;
						panel5.Visible = false;
						panel6.Visible = false;
						break;
					case 53:		DI_number=16;
						panel4.Visible = true;
						panel5.Visible = true;
						panel6.Visible = false;
						break;
					case 54:		DI_number=8;
						panel4.Visible = true;
						panel5.Visible = false;
						panel6.Visible = false;
						break;
					case 55:		DI_number=8;
						panel4.Visible = true;
						panel5.Visible = false;
						panel6.Visible = false;
						break;
					case 58:		DI_number=8;
						panel4.Visible = true;
						panel5.Visible = false;
						panel6.Visible = false;
						break;
					case 63:		DI_number=4;
						panel4.Visible = true;
						panel5.Visible = false;
						panel6.Visible = false;
						break;
					// A running timer1 is not stopped here. Its ticks then read and redraw
					// nothing, because DI_number is 0.
					default:	DI_number=0;
						btnAutoDI.Enabled=false;
						btnManualDI.Enabled=false;
						textBoxDI.Text = "Not Found DI Card";
						panel4.Visible = false;
						panel5.Visible = false;
						panel6.Visible = false;
						break;
				}
			}
		}
		private void comboBoxDOSlot_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			// The handler runs on a list selection, so the parsed text is one of the items "1" to
			// "7".
			foundModuleDIO(Convert.ToInt32(comboBoxDOSlot.Text),true);
		}

		private void comboBoxDISlot_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			foundModuleDIO(Convert.ToInt32(comboBoxDISlot.Text),false);
		
		}

		/// <summary>
		/// Packs the checkboxes into a bit word, with checkbox DO n at bit n, and writes it through
		/// the Wincon call that matches DO_number. The blocks are cumulative tiers: each adds its
		/// bits when DO_number exceeds its threshold, and writes only when DO_number equals that
		/// tier's size. As a result exactly one write happens for 4, 6, 8, 16 or 32, and none for
		/// any other value.
		/// </summary>
		private void btnDO_Click(object sender, System.EventArgs e)
		{
			// OutData starts at 0, so each clearing branch below leaves an already-clear bit
			// clear, and only checked boxes end up set.
			uint OutData = 0;

			
			if(DO_number>3)
			{
				// Example: with DO_number 8 and only DO 0 and DO 7 checked, OutData becomes 0x01 |
				// 0x80 = 0x81, and the 8-bit write sends 129.
				OutData = checkBoxDO0.Checked ? OutData | 0x1 : OutData & 0xfffffffe;
				OutData = checkBoxDO1.Checked ? OutData | 0x2 : OutData & 0xfffffffd;
				OutData = checkBoxDO2.Checked ? OutData | 0x4 : OutData & 0xfffffffb;
				OutData = checkBoxDO3.Checked ? OutData | 0x8 : OutData & 0xfffffff7;
				if(DO_number==4)
				{
					// The byte cast keeps the low eight bits; with 4 outputs, only bits 0 to 3 can
					// be set at this point.
					Wincon.Wcon.i8063.DIO_DO_8(slotDO, (Byte) OutData);
				}
			}
			if(DO_number>5)
			{
				OutData = checkBoxDO4.Checked ? OutData | 0x10	: OutData & 0xffffffef;
				OutData = checkBoxDO5.Checked ? OutData | 0x20	: OutData & 0xffffffdf;
				if(DO_number==6)
				{
					// With 6 outputs, bits 6 and 7 stay 0 even if DO 6 or DO 7 is checked, since
					// the next tier needs more than 7.
					Wincon.Wcon.i8060.DO_8(slotDO, (Byte) OutData);
				}
			}
			if(DO_number>7)
			{
				OutData = checkBoxDO6.Checked ? OutData | 0x40	: OutData & 0xffffffbf;
				OutData = checkBoxDO7.Checked ? OutData | 0x80	: OutData & 0xffffff7f;
				if(DO_number==8)
				{
					Wincon.Wcon.i8064.DO_8(slotDO, (Byte) OutData);
				}
			}
			if(DO_number>15)
			{
				OutData = checkBoxDO8.Checked ? OutData | 0x100	: OutData & 0xfffffeff;
				OutData = checkBoxDO9.Checked ? OutData | 0x200	: OutData & 0xfffffdff;
				OutData = checkBoxDO10.Checked ? OutData | 0x400	: OutData & 0xfffffbff;
				OutData = checkBoxDO11.Checked ? OutData | 0x800	: OutData & 0xfffff7ff;
				OutData = checkBoxDO12.Checked ? OutData | 0x1000	: OutData & 0xffffefff;
				OutData = checkBoxDO13.Checked ? OutData | 0x2000	: OutData & 0xffffdfff;
				OutData = checkBoxDO14.Checked ? OutData | 0x4000	: OutData & 0xffffbfff;
				OutData = checkBoxDO15.Checked ? OutData | 0x8000	: OutData & 0xffff7fff;
				if(DO_number==16)
				{
					// The 16-bit cast keeps bits 0 to 15, all of which the tiers above have
					// filled.
					Wincon.Wcon.i8057.DO_16(slotDO, (UInt16) OutData);				
				}
			}
			if(DO_number>31)
			{
				OutData = checkBoxDO16.Checked ? OutData | 0x10000	: OutData & 0xfffeffff;
				OutData = checkBoxDO17.Checked ? OutData | 0x20000	: OutData & 0xfffdffff;
				OutData = checkBoxDO18.Checked ? OutData | 0x40000	: OutData & 0xfffbffff;
				OutData = checkBoxDO19.Checked ? OutData | 0x80000	: OutData & 0xfff7ffff;
				OutData = checkBoxDO20.Checked ? OutData | 0x100000	: OutData & 0xffefffff;
				OutData = checkBoxDO21.Checked ? OutData | 0x200000	: OutData & 0xffdfffff;
				OutData = checkBoxDO22.Checked ? OutData | 0x400000	: OutData & 0xffbfffff;
				OutData = checkBoxDO23.Checked ? OutData | 0x800000	: OutData & 0xff7fffff;
				OutData = checkBoxDO24.Checked ? OutData | 0x1000000	: OutData & 0xfeffffff;
				OutData = checkBoxDO25.Checked ? OutData | 0x2000000	: OutData & 0xfdffffff;
				OutData = checkBoxDO26.Checked ? OutData | 0x4000000	: OutData & 0xfbffffff;
				OutData = checkBoxDO27.Checked ? OutData | 0x8000000	: OutData & 0xf7ffffff;
				OutData = checkBoxDO28.Checked ? OutData | 0x10000000	: OutData & 0xefffffff;
				OutData = checkBoxDO29.Checked ? OutData | 0x20000000	: OutData & 0xdfffffff;
				OutData = checkBoxDO30.Checked ? OutData | 0x40000000	: OutData & 0xbfffffff;
				OutData = checkBoxDO31.Checked ? OutData | 0x80000000 : OutData & 0x7fffffff;
				if(DO_number==32)
				{
					// In the default unchecked context this cast keeps the bit pattern, so
					// checking DO 31 yields a negative Int32.
					Wincon.Wcon.i8041.DO_32(slotDO, (Int32) OutData);				
				}
			}
		}

		/// <summary>
		/// Colours each input indicator red when its bit in InTemp is 1 and black when it is 0,
		/// mapping bit n to panelDI n. The tiers mirror btnDO_Click: thresholds 3, 7, 15 and 31
		/// cover 4, 8, 16 and 32 inputs. Indicators beyond DI_number keep their last colour.
		/// </summary>
		private void showDI(UInt32 InTemp)
		{
			if(DI_number>3)
			{
				// Example: InTemp 0x5 with 4 inputs turns DI 0 and DI 2 red, and DI 1 and DI 3
				// black.
				panelDI0.BackColor = ((InTemp & 0x1) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI1.BackColor = ((InTemp & 0x2) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI2.BackColor = ((InTemp & 0x4) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI3.BackColor = ((InTemp & 0x8) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
			}
			if(DI_number>7)
			{
				panelDI4.BackColor = ((InTemp & 0x10) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI5.BackColor = ((InTemp & 0x20) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI6.BackColor = ((InTemp & 0x40) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI7.BackColor = ((InTemp & 0x80) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
			}
			if(DI_number>15)
			{

				panelDI8.BackColor = ((InTemp & 0x100) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI9.BackColor = ((InTemp & 0x200) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI10.BackColor = ((InTemp & 0x400) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI11.BackColor = ((InTemp & 0x800) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI12.BackColor = ((InTemp & 0x1000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI13.BackColor = ((InTemp & 0x2000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI14.BackColor = ((InTemp & 0x4000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI15.BackColor = ((InTemp & 0x8000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
			}
			if(DI_number>31)
			{

				panelDI16.BackColor = ((InTemp & 0x10000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI17.BackColor = ((InTemp & 0x20000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI18.BackColor = ((InTemp & 0x40000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI19.BackColor = ((InTemp & 0x80000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI20.BackColor = ((InTemp & 0x100000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI21.BackColor = ((InTemp & 0x200000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI22.BackColor = ((InTemp & 0x400000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI23.BackColor = ((InTemp & 0x800000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI24.BackColor = ((InTemp & 0x1000000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI25.BackColor = ((InTemp & 0x2000000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI26.BackColor = ((InTemp & 0x4000000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI27.BackColor = ((InTemp & 0x8000000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI28.BackColor = ((InTemp & 0x10000000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI29.BackColor = ((InTemp & 0x20000000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI30.BackColor = ((InTemp & 0x40000000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
				panelDI31.BackColor = ((InTemp & 0x80000000) == 0x0) ?
					System.Drawing.Color.Black : System.Drawing.Color.Red;
			}
		}
		/// <summary>
		/// Reads the input card at slotDI with the call sized to DI_number, then passes the word to
		/// showDI. Both 4 and 8 inputs use the 8-bit read.
		/// </summary>
		private void scanDI()
		{
			// There is no case for 0 or other counts. In that case InData keeps its last value,
			// and showDI, also gated on DI_number, changes nothing.
			switch(DI_number)
			{
				case 4:
				case 8:	InData = Wincon.Wcon.i8058.DI_8(slotDI);
					break;
				case 16:	InData = Wincon.Wcon.i8051.DI_16(slotDI);
					break;
				case 32:	InData = Wincon.Wcon.i8040.DI_32(slotDI);
					break;
			}
			showDI(InData);
		}

		/// <summary>
		/// Performs one read per click. The button is disabled while timer1 runs, so scans come
		/// from only one source at a time.
		/// </summary>
		private void btnManualDI_Click(object sender, System.EventArgs e)
		{
			scanDI();
		}

		/// <summary>
		/// Toggles auto scanning. The timer state, the button caption and the manual button's
		/// enabled state flip together, so manual scan is usable only while the timer is off.
		/// </summary>
		private void btnAutoDI_Click(object sender, System.EventArgs e)
		{
			if(timer1.Enabled==true)
			{
				timer1.Enabled=false;
				btnAutoDI.Text = "Auto Scan DI Enable";
				btnManualDI.Enabled=true;
			}
			else
			{
				timer1.Enabled=true;
				btnAutoDI.Text = "Auto Scan DI Disable";
				btnManualDI.Enabled=false;
			}

		}

		/// <summary>
		/// Performs the same read and redraw as a manual click, once per timer interval.
		/// </summary>
		private void timer1_Tick(object sender, System.EventArgs e)
		{
			scanDI();
		}


		/// <summary>
		/// Probes slots 1 to 7 for the first output card, then for the first input card. Each loop
		/// stops at the first slot whose code yields a nonzero channel count.
		/// </summary>
		private void Form1_Load(object sender, System.EventArgs e)
		{
			for(i=1;i<8;i++)
			{
				foundModuleDIO(i,true);
				// Pauses for about a millisecond between consecutive probes.
				System.Threading.Thread.Sleep(1);
				if(DO_number>0)
					break;
			}
			// An i below 8 means the loop broke on a card. With no card found, the text falls back
			// to "1", while slotDO, the text box and the panels still hold the not-found result
			// from slot 7.
			if(i<8)
				comboBoxDOSlot.Text = Convert.ToString(i);
			else comboBoxDOSlot.Text="1";
			// Reuses the static counter i, resetting it to 1 here, so the output loop's final
			// value no longer matters.
			for(i=1;i<8;i++)
			{
				foundModuleDIO(i,false);
				System.Threading.Thread.Sleep(1);
				if(DI_number>0)
					break;
			}
			// Uses the same fallback as the output probe: the slot text is "1" when no input card
			// is found, while the input tab shows the result from slot 7.
			if(i<8)
				comboBoxDISlot.Text = Convert.ToString(i);
			else comboBoxDISlot.Text="1";
		}

	}
}
