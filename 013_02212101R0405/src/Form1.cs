/*
 * Lays out the configurator window, with input and display settings on the left and alarm,
 * backlight and response tabs on the right.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

namespace _022121_01_R04_05
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Layout and trackbar initialisation stay suspended while child controls are added, so
        /// layout runs only once at the end.
        /// </summary>
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            var resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.Panel2 = new System.Windows.Forms.Panel();
            this.GroupBox20 = new System.Windows.Forms.GroupBox();
            this.RB_DP0 = new System.Windows.Forms.RadioButton();
            this.RB_DP1 = new System.Windows.Forms.RadioButton();
            this.RB_DP2 = new System.Windows.Forms.RadioButton();
            this.RB_DP3 = new System.Windows.Forms.RadioButton();
            this.Label73 = new System.Windows.Forms.Label();
            this.GroupBox17 = new System.Windows.Forms.GroupBox();
            this.Label62 = new System.Windows.Forms.Label();
            this.TextBox17 = new System.Windows.Forms.TextBox();
            this.Label59 = new System.Windows.Forms.Label();
            this.Label60 = new System.Windows.Forms.Label();
            this.Label61 = new System.Windows.Forms.Label();
            this.GroupBox6 = new System.Windows.Forms.GroupBox();
            this.TextDefBut = new System.Windows.Forms.Button();
            this.TextDef = new System.Windows.Forms.Label();
            this.Label15 = new System.Windows.Forms.Label();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.TextBox3 = new System.Windows.Forms.TextBox();
            this.TextBox4 = new System.Windows.Forms.TextBox();
            this.Label6 = new System.Windows.Forms.Label();
            this.Label7 = new System.Windows.Forms.Label();
            this.RadioButton3 = new System.Windows.Forms.RadioButton();
            this.RadioButton4 = new System.Windows.Forms.RadioButton();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.CheckBox11 = new System.Windows.Forms.CheckBox();
            this.CheckBox10 = new System.Windows.Forms.CheckBox();
            this.CheckBox9 = new System.Windows.Forms.CheckBox();
            this.Label76 = new System.Windows.Forms.Label();
            this.CheckBox8 = new System.Windows.Forms.CheckBox();
            this.Label72 = new System.Windows.Forms.Label();
            this.MinMax5 = new System.Windows.Forms.Label();
            this.MinMax4 = new System.Windows.Forms.Label();
            this.MinMax3 = new System.Windows.Forms.Label();
            this.MinMax2 = new System.Windows.Forms.Label();
            this.MinMax1 = new System.Windows.Forms.Label();
            this.Label24 = new System.Windows.Forms.Label();
            this.Label70 = new System.Windows.Forms.Label();
            this.Label69 = new System.Windows.Forms.Label();
            this.Label26 = new System.Windows.Forms.Label();
            this.Label64 = new System.Windows.Forms.Label();
            this.CheckBox7 = new System.Windows.Forms.CheckBox();
            this.TextBox2 = new System.Windows.Forms.TextBox();
            this.TextBox1 = new System.Windows.Forms.TextBox();
            this.Label5 = new System.Windows.Forms.Label();
            this.Label4 = new System.Windows.Forms.Label();
            this.Label3 = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.GroupBox4 = new System.Windows.Forms.GroupBox();
            this.TrackBar9Label = new System.Windows.Forms.Label();
            this.TrackBar8Label = new System.Windows.Forms.Label();
            this.TrackBar1Label = new System.Windows.Forms.Label();
            this.Label57 = new System.Windows.Forms.Label();
            this.Label58 = new System.Windows.Forms.Label();
            this.Label63 = new System.Windows.Forms.Label();
            this.TrackBar9 = new System.Windows.Forms.TrackBar();
            this.Label54 = new System.Windows.Forms.Label();
            this.Label55 = new System.Windows.Forms.Label();
            this.Label56 = new System.Windows.Forms.Label();
            this.TrackBar8 = new System.Windows.Forms.TrackBar();
            this.Label17 = new System.Windows.Forms.Label();
            this.Label12 = new System.Windows.Forms.Label();
            this.Label10 = new System.Windows.Forms.Label();
            this.TrackBar1 = new System.Windows.Forms.TrackBar();
            this.Label9 = new System.Windows.Forms.Label();
            this.GroupBox3 = new System.Windows.Forms.GroupBox();
            this.RadioButton8 = new System.Windows.Forms.RadioButton();
            this.RadioButton7 = new System.Windows.Forms.RadioButton();
            this.RadioButton5 = new System.Windows.Forms.RadioButton();
            this.RadioButton6 = new System.Windows.Forms.RadioButton();
            this.Label11 = new System.Windows.Forms.Label();
            this.Label8 = new System.Windows.Forms.Label();
            this.TabControl1 = new System.Windows.Forms.TabControl();
            this.TabPage1 = new System.Windows.Forms.TabPage();
            this.Label31 = new System.Windows.Forms.Label();
            this.GroupBox9 = new System.Windows.Forms.GroupBox();
            this.TextOp1But = new System.Windows.Forms.Button();
            this.TextOp1 = new System.Windows.Forms.Label();
            this.GroupBox16 = new System.Windows.Forms.GroupBox();
            this.Panel9 = new System.Windows.Forms.Panel();
            this.RadioButton27 = new System.Windows.Forms.RadioButton();
            this.RadioButton31 = new System.Windows.Forms.RadioButton();
            this.RadioButton32 = new System.Windows.Forms.RadioButton();
            this.RadioButton33 = new System.Windows.Forms.RadioButton();
            this.Label16 = new System.Windows.Forms.Label();
            this.Label18 = new System.Windows.Forms.Label();
            this.TextBox6 = new System.Windows.Forms.TextBox();
            this.TrackBar2Label = new System.Windows.Forms.Label();
            this.TextBox5 = new System.Windows.Forms.TextBox();
            this.Label22 = new System.Windows.Forms.Label();
            this.Label23 = new System.Windows.Forms.Label();
            this.Label21 = new System.Windows.Forms.Label();
            this.TrackBar2 = new System.Windows.Forms.TrackBar();
            this.Panel3 = new System.Windows.Forms.Panel();
            this.RadioButton11 = new System.Windows.Forms.RadioButton();
            this.RadioButton12 = new System.Windows.Forms.RadioButton();
            this.Label43 = new System.Windows.Forms.Label();
            this.Label44 = new System.Windows.Forms.Label();
            this.CheckBox3 = new System.Windows.Forms.CheckBox();
            this.Panel7 = new System.Windows.Forms.Panel();
            this.RadioButton23 = new System.Windows.Forms.RadioButton();
            this.RadioButton24 = new System.Windows.Forms.RadioButton();
            this.RadioButton25 = new System.Windows.Forms.RadioButton();
            this.RadioButton26 = new System.Windows.Forms.RadioButton();
            this.CheckBox2 = new System.Windows.Forms.CheckBox();
            this.Panel6 = new System.Windows.Forms.Panel();
            this.RadioButton21 = new System.Windows.Forms.RadioButton();
            this.RadioButton22 = new System.Windows.Forms.RadioButton();
            this.CheckBox1 = new System.Windows.Forms.CheckBox();
            this.GroupBox8 = new System.Windows.Forms.GroupBox();
            this.Label38 = new System.Windows.Forms.Label();
            this.Label37 = new System.Windows.Forms.Label();
            this.TextBox10 = new System.Windows.Forms.TextBox();
            this.TextBox9 = new System.Windows.Forms.TextBox();
            this.Label14 = new System.Windows.Forms.Label();
            this.Label13 = new System.Windows.Forms.Label();
            this.GroupBox7 = new System.Windows.Forms.GroupBox();
            this.RadioButton19 = new System.Windows.Forms.RadioButton();
            this.RadioButton20 = new System.Windows.Forms.RadioButton();
            this.TabPage2 = new System.Windows.Forms.TabPage();
            this.GroupBox10 = new System.Windows.Forms.GroupBox();
            this.TextOp2But = new System.Windows.Forms.Button();
            this.TextOp2 = new System.Windows.Forms.Label();
            this.GroupBox18 = new System.Windows.Forms.GroupBox();
            this.Panel10 = new System.Windows.Forms.Panel();
            this.RadioButton34 = new System.Windows.Forms.RadioButton();
            this.RadioButton35 = new System.Windows.Forms.RadioButton();
            this.RadioButton36 = new System.Windows.Forms.RadioButton();
            this.RadioButton37 = new System.Windows.Forms.RadioButton();
            this.Label36 = new System.Windows.Forms.Label();
            this.TrackBar3Label = new System.Windows.Forms.Label();
            this.Label35 = new System.Windows.Forms.Label();
            this.TextBox8 = new System.Windows.Forms.TextBox();
            this.Label27 = new System.Windows.Forms.Label();
            this.TextBox7 = new System.Windows.Forms.TextBox();
            this.Label29 = new System.Windows.Forms.Label();
            this.Label28 = new System.Windows.Forms.Label();
            this.TrackBar3 = new System.Windows.Forms.TrackBar();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.RadioButton9 = new System.Windows.Forms.RadioButton();
            this.RadioButton10 = new System.Windows.Forms.RadioButton();
            this.Label33 = new System.Windows.Forms.Label();
            this.Label34 = new System.Windows.Forms.Label();
            this.CheckBox4 = new System.Windows.Forms.CheckBox();
            this.Panel12 = new System.Windows.Forms.Panel();
            this.RadioButton41 = new System.Windows.Forms.RadioButton();
            this.RadioButton42 = new System.Windows.Forms.RadioButton();
            this.RadioButton43 = new System.Windows.Forms.RadioButton();
            this.RadioButton44 = new System.Windows.Forms.RadioButton();
            this.CheckBox5 = new System.Windows.Forms.CheckBox();
            this.Panel13 = new System.Windows.Forms.Panel();
            this.RadioButton45 = new System.Windows.Forms.RadioButton();
            this.RadioButton46 = new System.Windows.Forms.RadioButton();
            this.CheckBox6 = new System.Windows.Forms.CheckBox();
            this.Label32 = new System.Windows.Forms.Label();
            this.GroupBox11 = new System.Windows.Forms.GroupBox();
            this.Label39 = new System.Windows.Forms.Label();
            this.Label40 = new System.Windows.Forms.Label();
            this.TextBox11 = new System.Windows.Forms.TextBox();
            this.TextBox12 = new System.Windows.Forms.TextBox();
            this.Label41 = new System.Windows.Forms.Label();
            this.Label42 = new System.Windows.Forms.Label();
            this.GroupBox12 = new System.Windows.Forms.GroupBox();
            this.RadioButton49 = new System.Windows.Forms.RadioButton();
            this.RadioButton50 = new System.Windows.Forms.RadioButton();
            this.TabPage4 = new System.Windows.Forms.TabPage();
            this.TabPage3 = new System.Windows.Forms.TabPage();
            this.Label71 = new System.Windows.Forms.Label();
            this.Label53 = new System.Windows.Forms.Label();
            this.GroupBox15 = new System.Windows.Forms.GroupBox();
            this.TrackBar7Label = new System.Windows.Forms.Label();
            this.Label50 = new System.Windows.Forms.Label();
            this.Label51 = new System.Windows.Forms.Label();
            this.TrackBar7 = new System.Windows.Forms.TrackBar();
            this.Label52 = new System.Windows.Forms.Label();
            this.GroupBox14 = new System.Windows.Forms.GroupBox();
            this.TrackBar6Label = new System.Windows.Forms.Label();
            this.Label47 = new System.Windows.Forms.Label();
            this.Label48 = new System.Windows.Forms.Label();
            this.TrackBar6 = new System.Windows.Forms.TrackBar();
            this.Label49 = new System.Windows.Forms.Label();
            this.lstResults = new System.Windows.Forms.ListBox();
            this.GroupBox13 = new System.Windows.Forms.GroupBox();
            this.TrackBar5Label = new System.Windows.Forms.Label();
            this.Label30 = new System.Windows.Forms.Label();
            this.Label45 = new System.Windows.Forms.Label();
            this.TrackBar5 = new System.Windows.Forms.TrackBar();
            this.Label25 = new System.Windows.Forms.Label();
            this.Label46 = new System.Windows.Forms.Label();
            this.GroupBox5 = new System.Windows.Forms.GroupBox();
            this.TrackBar4Label = new System.Windows.Forms.Label();
            this.Label19 = new System.Windows.Forms.Label();
            this.Label20 = new System.Windows.Forms.Label();
            this.TrackBar4 = new System.Windows.Forms.TrackBar();
            this.StatusStrip1 = new System.Windows.Forms.StatusStrip();
            this.ToolStripStatusLabel1 = new System.Windows.Forms.ToolStripStatusLabel();
            this.ToolStripStatusLabel2 = new System.Windows.Forms.ToolStripStatusLabel();
            this.MenuStrip1 = new System.Windows.Forms.MenuStrip();
            this.FileToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.OpenToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripSeparator2 = new System.Windows.Forms.ToolStripSeparator();
            this.SaveToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripSeparator5 = new System.Windows.Forms.ToolStripSeparator();
            this.LoadFactoryDefaultsToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripSeparator3 = new System.Windows.Forms.ToolStripSeparator();
            this.ExitToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.APMToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.LoadToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripSeparator1 = new System.Windows.Forms.ToolStripSeparator();
            this.SaveToolStripMenuItem1 = new System.Windows.Forms.ToolStripMenuItem();
            this.AboutToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.AboutDorderiaConfiguratorToolStripMenuItem1 = new System.Windows.Forms.ToolStripMenuItem();
            this.OpenFileDialog1 = new System.Windows.Forms.OpenFileDialog();
            this.SaveFileDialog1 = new System.Windows.Forms.SaveFileDialog();
            this.Panel2.SuspendLayout();
            this.GroupBox20.SuspendLayout();
            this.GroupBox17.SuspendLayout();
            this.GroupBox6.SuspendLayout();
            this.GroupBox2.SuspendLayout();
            this.GroupBox1.SuspendLayout();
            this.GroupBox4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar9).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar8).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar1).BeginInit();
            this.GroupBox3.SuspendLayout();
            this.TabControl1.SuspendLayout();
            this.TabPage1.SuspendLayout();
            this.GroupBox9.SuspendLayout();
            this.GroupBox16.SuspendLayout();
            this.Panel9.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar2).BeginInit();
            this.Panel3.SuspendLayout();
            this.Panel7.SuspendLayout();
            this.Panel6.SuspendLayout();
            this.GroupBox8.SuspendLayout();
            this.GroupBox7.SuspendLayout();
            this.TabPage2.SuspendLayout();
            this.GroupBox10.SuspendLayout();
            this.GroupBox18.SuspendLayout();
            this.Panel10.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar3).BeginInit();
            this.Panel1.SuspendLayout();
            this.Panel12.SuspendLayout();
            this.Panel13.SuspendLayout();
            this.GroupBox11.SuspendLayout();
            this.GroupBox12.SuspendLayout();
            this.TabPage4.SuspendLayout();
            this.TabPage3.SuspendLayout();
            this.GroupBox15.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar7).BeginInit();
            this.GroupBox14.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar6).BeginInit();
            this.GroupBox13.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar5).BeginInit();
            this.GroupBox5.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar4).BeginInit();
            this.StatusStrip1.SuspendLayout();
            this.MenuStrip1.SuspendLayout();
            this.SuspendLayout();
            // 
            // Panel2
            // 
            this.Panel2.AutoScroll = true;
            this.Panel2.BackColor = System.Drawing.SystemColors.Control;
            this.Panel2.Controls.Add(this.GroupBox20);
            this.Panel2.Controls.Add(this.Label73);
            this.Panel2.Controls.Add(this.GroupBox17);
            this.Panel2.Controls.Add(this.Label61);
            this.Panel2.Controls.Add(this.GroupBox6);
            this.Panel2.Controls.Add(this.Label15);
            this.Panel2.Controls.Add(this.GroupBox2);
            this.Panel2.Controls.Add(this.GroupBox1);
            this.Panel2.Controls.Add(this.Label3);
            this.Panel2.Controls.Add(this.Label2);
            this.Panel2.Controls.Add(this.Label1);
            this.Panel2.Location = new System.Drawing.Point(0, 27);
            this.Panel2.Name = "Panel2";
            this.Panel2.Size = new System.Drawing.Size(421, 461);
            this.Panel2.TabIndex = 1;
            // 
            // GroupBox20
            // 
            this.GroupBox20.BackColor = System.Drawing.SystemColors.Control;
            this.GroupBox20.Controls.Add(this.RB_DP0);
            this.GroupBox20.Controls.Add(this.RB_DP1);
            this.GroupBox20.Controls.Add(this.RB_DP2);
            this.GroupBox20.Controls.Add(this.RB_DP3);
            this.GroupBox20.Location = new System.Drawing.Point(239, 270);
            this.GroupBox20.Name = "GroupBox20";
            this.GroupBox20.Size = new System.Drawing.Size(172, 97);
            this.GroupBox20.TabIndex = 24;
            this.GroupBox20.TabStop = false;
            // 
            // RB_DP0
            // 
            this.RB_DP0.AutoSize = true;
            this.RB_DP0.Location = new System.Drawing.Point(19, 75);
            this.RB_DP0.Name = "RB_DP0";
            this.RB_DP0.Size = new System.Drawing.Size(46, 17);
            this.RB_DP0.TabIndex = 3;
            this.RB_DP0.Text = "0 (0)";
            this.RB_DP0.UseVisualStyleBackColor = true;
            // 
            // RB_DP1
            // 
            this.RB_DP1.AutoSize = true;
            this.RB_DP1.Location = new System.Drawing.Point(19, 55);
            this.RB_DP1.Name = "RB_DP1";
            this.RB_DP1.Size = new System.Drawing.Size(55, 17);
            this.RB_DP1.TabIndex = 2;
            this.RB_DP1.Text = "1 (0.0)";
            this.RB_DP1.UseVisualStyleBackColor = true;
            // 
            // RB_DP2
            // 
            this.RB_DP2.AutoSize = true;
            this.RB_DP2.Location = new System.Drawing.Point(19, 35);
            this.RB_DP2.Name = "RB_DP2";
            this.RB_DP2.Size = new System.Drawing.Size(61, 17);
            this.RB_DP2.TabIndex = 1;
            this.RB_DP2.Text = "2 (0.00)";
            this.RB_DP2.UseVisualStyleBackColor = true;
            // 
            // RB_DP3
            // 
            this.RB_DP3.AutoSize = true;
            this.RB_DP3.Checked = true;
            this.RB_DP3.Location = new System.Drawing.Point(19, 15);
            this.RB_DP3.Name = "RB_DP3";
            this.RB_DP3.Size = new System.Drawing.Size(67, 17);
            this.RB_DP3.TabIndex = 0;
            this.RB_DP3.TabStop = true;
            this.RB_DP3.Text = "3 (0.000)";
            this.RB_DP3.UseVisualStyleBackColor = true;
            // 
            // Label73
            // 
            this.Label73.AutoSize = true;
            this.Label73.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label73.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label73.Location = new System.Drawing.Point(235, 245);
            this.Label73.Name = "Label73";
            this.Label73.Size = new System.Drawing.Size(174, 20);
            this.Label73.TabIndex = 23;
            this.Label73.Text = "Limit Decimal Places";
            // 
            // GroupBox17
            // 
            this.GroupBox17.BackColor = System.Drawing.SystemColors.Control;
            this.GroupBox17.Controls.Add(this.Label62);
            this.GroupBox17.Controls.Add(this.TextBox17);
            this.GroupBox17.Controls.Add(this.Label59);
            this.GroupBox17.Controls.Add(this.Label60);
            this.GroupBox17.Location = new System.Drawing.Point(239, 175);
            this.GroupBox17.Name = "GroupBox17";
            this.GroupBox17.Size = new System.Drawing.Size(172, 65);
            this.GroupBox17.TabIndex = 20;
            this.GroupBox17.TabStop = false;
            // 
            // Label62
            // 
            this.Label62.AutoSize = true;
            this.Label62.Location = new System.Drawing.Point(131, 40);
            this.Label62.Name = "Label62";
            this.Label62.Size = new System.Drawing.Size(30, 13);
            this.Label62.TabIndex = 6;
            this.Label62.Text = "Volts";
            // 
            // TextBox17
            // 
            this.TextBox17.Location = new System.Drawing.Point(83, 37);
            this.TextBox17.Name = "TextBox17";
            this.TextBox17.Size = new System.Drawing.Size(44, 20);
            this.TextBox17.TabIndex = 5;
            this.TextBox17.Text = "0";
            // 
            // Label59
            // 
            this.Label59.AutoSize = true;
            this.Label59.Location = new System.Drawing.Point(3, 40);
            this.Label59.Name = "Label59";
            this.Label59.Size = new System.Drawing.Size(79, 13);
            this.Label59.TabIndex = 3;
            this.Label59.Text = "threshold value";
            // 
            // Label60
            // 
            this.Label60.AutoSize = true;
            this.Label60.Location = new System.Drawing.Point(3, 18);
            this.Label60.Name = "Label60";
            this.Label60.Size = new System.Drawing.Size(124, 13);
            this.Label60.TabIndex = 2;
            this.Label60.Text = "Display Zero if below this";
            // 
            // Label61
            // 
            this.Label61.AutoSize = true;
            this.Label61.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label61.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label61.Location = new System.Drawing.Point(235, 153);
            this.Label61.Name = "Label61";
            this.Label61.Size = new System.Drawing.Size(109, 20);
            this.Label61.TabIndex = 19;
            this.Label61.Text = "Display Zero";
            // 
            // GroupBox6
            // 
            this.GroupBox6.Controls.Add(this.TextDefBut);
            this.GroupBox6.Controls.Add(this.TextDef);
            this.GroupBox6.Location = new System.Drawing.Point(239, 394);
            this.GroupBox6.Name = "GroupBox6";
            this.GroupBox6.Size = new System.Drawing.Size(172, 47);
            this.GroupBox6.TabIndex = 14;
            this.GroupBox6.TabStop = false;
            // 
            // TextDefBut
            // 
            this.TextDefBut.AutoSize = true;
            this.TextDefBut.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.TextDefBut.Location = new System.Drawing.Point(102, 16);
            this.TextDefBut.Name = "TextDefBut";
            this.TextDefBut.Size = new System.Drawing.Size(35, 23);
            this.TextDefBut.TabIndex = 37;
            this.TextDefBut.Text = "Edit";
            this.TextDefBut.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.TextDefBut.UseVisualStyleBackColor = true;
            // 
            // TextDef
            // 
            this.TextDef.BackColor = System.Drawing.SystemColors.HighlightText;
            this.TextDef.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.TextDef.Font = new System.Drawing.Font("Courier New", 22.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.TextDef.Location = new System.Drawing.Point(6, 12);
            this.TextDef.Name = "TextDef";
            this.TextDef.Size = new System.Drawing.Size(90, 29);
            this.TextDef.TabIndex = 34;
            this.TextDef.Text = "VOLT";
            // 
            // Label15
            // 
            this.Label15.AutoSize = true;
            this.Label15.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label15.ForeColor = System.Drawing.SystemColors.ActiveCaption;
            this.Label15.Location = new System.Drawing.Point(235, 375);
            this.Label15.Name = "Label15";
            this.Label15.Size = new System.Drawing.Size(164, 20);
            this.Label15.TabIndex = 10;
            this.Label15.Text = "Displayed Message";
            // 
            // GroupBox2
            // 
            this.GroupBox2.BackColor = System.Drawing.SystemColors.Control;
            this.GroupBox2.Controls.Add(this.TextBox3);
            this.GroupBox2.Controls.Add(this.TextBox4);
            this.GroupBox2.Controls.Add(this.Label6);
            this.GroupBox2.Controls.Add(this.Label7);
            this.GroupBox2.Controls.Add(this.RadioButton3);
            this.GroupBox2.Controls.Add(this.RadioButton4);
            this.GroupBox2.Location = new System.Drawing.Point(239, 53);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Size = new System.Drawing.Size(172, 97);
            this.GroupBox2.TabIndex = 4;
            this.GroupBox2.TabStop = false;
            // 
            // TextBox3
            // 
            this.TextBox3.Location = new System.Drawing.Point(122, 66);
            this.TextBox3.Name = "TextBox3";
            this.TextBox3.Size = new System.Drawing.Size(44, 20);
            this.TextBox3.TabIndex = 5;
            this.TextBox3.Text = "0";
            // 
            // TextBox4
            // 
            this.TextBox4.Location = new System.Drawing.Point(39, 66);
            this.TextBox4.Name = "TextBox4";
            this.TextBox4.Size = new System.Drawing.Size(44, 20);
            this.TextBox4.TabIndex = 4;
            this.TextBox4.Text = "1.0";
            // 
            // Label6
            // 
            this.Label6.AutoSize = true;
            this.Label6.Location = new System.Drawing.Point(86, 69);
            this.Label6.Name = "Label6";
            this.Label6.Size = new System.Drawing.Size(35, 13);
            this.Label6.TabIndex = 3;
            this.Label6.Text = "Offset";
            // 
            // Label7
            // 
            this.Label7.AutoSize = true;
            this.Label7.Location = new System.Drawing.Point(3, 69);
            this.Label7.Name = "Label7";
            this.Label7.Size = new System.Drawing.Size(34, 13);
            this.Label7.TabIndex = 2;
            this.Label7.Text = "Scale";
            // 
            // RadioButton3
            // 
            this.RadioButton3.AutoSize = true;
            this.RadioButton3.Location = new System.Drawing.Point(19, 43);
            this.RadioButton3.Name = "RadioButton3";
            this.RadioButton3.Size = new System.Drawing.Size(47, 17);
            this.RadioButton3.TabIndex = 1;
            this.RadioButton3.Text = "User";
            this.RadioButton3.UseVisualStyleBackColor = true;
            // 
            // RadioButton4
            // 
            this.RadioButton4.AutoSize = true;
            this.RadioButton4.Checked = true;
            this.RadioButton4.Location = new System.Drawing.Point(19, 20);
            this.RadioButton4.Name = "RadioButton4";
            this.RadioButton4.Size = new System.Drawing.Size(36, 17);
            this.RadioButton4.TabIndex = 0;
            this.RadioButton4.TabStop = true;
            this.RadioButton4.Text = "x1";
            this.RadioButton4.UseVisualStyleBackColor = true;
            // 
            // GroupBox1
            // 
            this.GroupBox1.Controls.Add(this.CheckBox11);
            this.GroupBox1.Controls.Add(this.CheckBox10);
            this.GroupBox1.Controls.Add(this.CheckBox9);
            this.GroupBox1.Controls.Add(this.Label76);
            this.GroupBox1.Controls.Add(this.CheckBox8);
            this.GroupBox1.Controls.Add(this.Label72);
            this.GroupBox1.Controls.Add(this.MinMax5);
            this.GroupBox1.Controls.Add(this.MinMax4);
            this.GroupBox1.Controls.Add(this.MinMax3);
            this.GroupBox1.Controls.Add(this.MinMax2);
            this.GroupBox1.Controls.Add(this.MinMax1);
            this.GroupBox1.Controls.Add(this.Label24);
            this.GroupBox1.Controls.Add(this.Label70);
            this.GroupBox1.Controls.Add(this.Label69);
            this.GroupBox1.Controls.Add(this.Label26);
            this.GroupBox1.Controls.Add(this.Label64);
            this.GroupBox1.Controls.Add(this.CheckBox7);
            this.GroupBox1.Controls.Add(this.TextBox2);
            this.GroupBox1.Controls.Add(this.TextBox1);
            this.GroupBox1.Controls.Add(this.Label5);
            this.GroupBox1.Controls.Add(this.Label4);
            this.GroupBox1.Location = new System.Drawing.Point(24, 53);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(202, 97);
            this.GroupBox1.TabIndex = 3;
            this.GroupBox1.TabStop = false;
            // 
            // CheckBox11
            // 
            this.CheckBox11.AutoSize = true;
            this.CheckBox11.Location = new System.Drawing.Point(12, 38);
            this.CheckBox11.Name = "CheckBox11";
            this.CheckBox11.Size = new System.Drawing.Size(91, 17);
            this.CheckBox11.TabIndex = 30;
            this.CheckBox11.Text = "Auto Ranging";
            this.CheckBox11.UseVisualStyleBackColor = true;
            // 
            // CheckBox10
            // 
            this.CheckBox10.AutoSize = true;
            this.CheckBox10.Location = new System.Drawing.Point(117, 58);
            this.CheckBox10.Name = "CheckBox10";
            this.CheckBox10.Size = new System.Drawing.Size(82, 17);
            this.CheckBox10.TabIndex = 29;
            this.CheckBox10.Text = "Centre Zero";
            this.CheckBox10.UseVisualStyleBackColor = true;
            // 
            // CheckBox9
            // 
            this.CheckBox9.AutoSize = true;
            this.CheckBox9.Location = new System.Drawing.Point(117, 38);
            this.CheckBox9.Name = "CheckBox9";
            this.CheckBox9.Size = new System.Drawing.Size(81, 17);
            this.CheckBox9.TabIndex = 28;
            this.CheckBox9.Text = "Percentage";
            this.CheckBox9.UseVisualStyleBackColor = true;
            // 
            // Label76
            // 
            this.Label76.AutoSize = true;
            this.Label76.Font = new System.Drawing.Font("Microsoft Sans Serif", 11.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label76.Location = new System.Drawing.Point(64, 270);
            this.Label76.Name = "Label76";
            this.Label76.Size = new System.Drawing.Size(37, 18);
            this.Label76.TabIndex = 27;
            this.Label76.Text = "X10";
            // 
            // CheckBox8
            // 
            this.CheckBox8.AutoSize = true;
            this.CheckBox8.Enabled = false;
            this.CheckBox8.Location = new System.Drawing.Point(24, 78);
            this.CheckBox8.Name = "CheckBox8";
            this.CheckBox8.Size = new System.Drawing.Size(76, 17);
            this.CheckBox8.TabIndex = 26;
            this.CheckBox8.Text = "Peak Hold";
            this.CheckBox8.UseVisualStyleBackColor = true;
            // 
            // Label72
            // 
            this.Label72.AutoSize = true;
            this.Label72.Location = new System.Drawing.Point(16, 148);
            this.Label72.Name = "Label72";
            this.Label72.Size = new System.Drawing.Size(109, 13);
            this.Label72.TabIndex = 24;
            this.Label72.Text = "Bar Graph Scale Text";
            // 
            // MinMax5
            // 
            this.MinMax5.AutoSize = true;
            this.MinMax5.Location = new System.Drawing.Point(64, 250);
            this.MinMax5.Name = "MinMax5";
            this.MinMax5.Size = new System.Drawing.Size(27, 13);
            this.MinMax5.TabIndex = 23;
            this.MinMax5.Text = "Max";
            // 
            // MinMax4
            // 
            this.MinMax4.AutoSize = true;
            this.MinMax4.Location = new System.Drawing.Point(64, 230);
            this.MinMax4.Name = "MinMax4";
            this.MinMax4.Size = new System.Drawing.Size(27, 13);
            this.MinMax4.TabIndex = 22;
            this.MinMax4.Text = "Max";
            // 
            // MinMax3
            // 
            this.MinMax3.AutoSize = true;
            this.MinMax3.Location = new System.Drawing.Point(64, 210);
            this.MinMax3.Name = "MinMax3";
            this.MinMax3.Size = new System.Drawing.Size(27, 13);
            this.MinMax3.TabIndex = 21;
            this.MinMax3.Text = "Max";
            // 
            // MinMax2
            // 
            this.MinMax2.AutoSize = true;
            this.MinMax2.Location = new System.Drawing.Point(64, 190);
            this.MinMax2.Name = "MinMax2";
            this.MinMax2.Size = new System.Drawing.Size(27, 13);
            this.MinMax2.TabIndex = 20;
            this.MinMax2.Text = "Max";
            // 
            // MinMax1
            // 
            this.MinMax1.AutoSize = true;
            this.MinMax1.Location = new System.Drawing.Point(64, 170);
            this.MinMax1.Name = "MinMax1";
            this.MinMax1.Size = new System.Drawing.Size(27, 13);
            this.MinMax1.TabIndex = 19;
            this.MinMax1.Text = "Max";
            // 
            // Label24
            // 
            this.Label24.AutoSize = true;
            this.Label24.Location = new System.Drawing.Point(16, 250);
            this.Label24.Name = "Label24";
            this.Label24.Size = new System.Drawing.Size(40, 13);
            this.Label24.TabIndex = 18;
            this.Label24.Text = "Bottom";
            // 
            // Label70
            // 
            this.Label70.AutoSize = true;
            this.Label70.Location = new System.Drawing.Point(16, 230);
            this.Label70.Name = "Label70";
            this.Label70.Size = new System.Drawing.Size(24, 13);
            this.Label70.TabIndex = 17;
            this.Label70.Text = "1/4";
            // 
            // Label69
            // 
            this.Label69.AutoSize = true;
            this.Label69.Location = new System.Drawing.Point(16, 210);
            this.Label69.Name = "Label69";
            this.Label69.Size = new System.Drawing.Size(24, 13);
            this.Label69.TabIndex = 16;
            this.Label69.Text = "1/2";
            // 
            // Label26
            // 
            this.Label26.AutoSize = true;
            this.Label26.Location = new System.Drawing.Point(16, 170);
            this.Label26.Name = "Label26";
            this.Label26.Size = new System.Drawing.Size(26, 13);
            this.Label26.TabIndex = 14;
            this.Label26.Text = "Top";
            // 
            // Label64
            // 
            this.Label64.AutoSize = true;
            this.Label64.Location = new System.Drawing.Point(16, 190);
            this.Label64.Name = "Label64";
            this.Label64.Size = new System.Drawing.Size(24, 13);
            this.Label64.TabIndex = 15;
            this.Label64.Text = "3/4";
            // 
            // CheckBox7
            // 
            this.CheckBox7.AutoSize = true;
            this.CheckBox7.Location = new System.Drawing.Point(12, 58);
            this.CheckBox7.Name = "CheckBox7";
            this.CheckBox7.Size = new System.Drawing.Size(88, 17);
            this.CheckBox7.TabIndex = 6;
            this.CheckBox7.Text = "Display Peak";
            this.CheckBox7.UseVisualStyleBackColor = true;
            // 
            // TextBox2
            // 
            this.TextBox2.Location = new System.Drawing.Point(117, 12);
            this.TextBox2.Name = "TextBox2";
            this.TextBox2.Size = new System.Drawing.Size(44, 20);
            this.TextBox2.TabIndex = 5;
            // 
            // TextBox1
            // 
            this.TextBox1.Location = new System.Drawing.Point(37, 12);
            this.TextBox1.Name = "TextBox1";
            this.TextBox1.Size = new System.Drawing.Size(44, 20);
            this.TextBox1.TabIndex = 4;
            // 
            // Label5
            // 
            this.Label5.AutoSize = true;
            this.Label5.Location = new System.Drawing.Point(87, 16);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(27, 13);
            this.Label5.TabIndex = 3;
            this.Label5.Text = "Max";
            // 
            // Label4
            // 
            this.Label4.AutoSize = true;
            this.Label4.Location = new System.Drawing.Point(7, 16);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(24, 13);
            this.Label4.TabIndex = 2;
            this.Label4.Text = "Min";
            // 
            // Label3
            // 
            this.Label3.AutoSize = true;
            this.Label3.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label3.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label3.Location = new System.Drawing.Point(235, 30);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(123, 20);
            this.Label3.TabIndex = 2;
            this.Label3.Text = "Display Scalar";
            // 
            // Label2
            // 
            this.Label2.AutoSize = true;
            this.Label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label2.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label2.Location = new System.Drawing.Point(20, 30);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(142, 20);
            this.Label2.TabIndex = 1;
            this.Label2.Text = "Bar Graph Scale";
            // 
            // Label1
            // 
            this.Label1.AutoSize = true;
            this.Label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption;
            this.Label1.Location = new System.Drawing.Point(9, 10);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(106, 20);
            this.Label1.TabIndex = 0;
            this.Label1.Text = "Input Signal";
            // 
            // GroupBox4
            // 
            this.GroupBox4.Controls.Add(this.TrackBar9Label);
            this.GroupBox4.Controls.Add(this.TrackBar8Label);
            this.GroupBox4.Controls.Add(this.TrackBar1Label);
            this.GroupBox4.Controls.Add(this.Label57);
            this.GroupBox4.Controls.Add(this.Label58);
            this.GroupBox4.Controls.Add(this.Label63);
            this.GroupBox4.Controls.Add(this.TrackBar9);
            this.GroupBox4.Controls.Add(this.Label54);
            this.GroupBox4.Controls.Add(this.Label55);
            this.GroupBox4.Controls.Add(this.Label56);
            this.GroupBox4.Controls.Add(this.TrackBar8);
            this.GroupBox4.Controls.Add(this.Label17);
            this.GroupBox4.Controls.Add(this.Label12);
            this.GroupBox4.Controls.Add(this.Label10);
            this.GroupBox4.Controls.Add(this.TrackBar1);
            this.GroupBox4.Location = new System.Drawing.Point(7, 172);
            this.GroupBox4.Name = "GroupBox4";
            this.GroupBox4.Size = new System.Drawing.Size(172, 247);
            this.GroupBox4.TabIndex = 9;
            this.GroupBox4.TabStop = false;
            // 
            // TrackBar9Label
            // 
            this.TrackBar9Label.AutoSize = true;
            this.TrackBar9Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.TrackBar9Label.Location = new System.Drawing.Point(68, 224);
            this.TrackBar9Label.Name = "TrackBar9Label";
            this.TrackBar9Label.Size = new System.Drawing.Size(23, 15);
            this.TrackBar9Label.TabIndex = 41;
            this.TrackBar9Label.Text = "5%";
            // 
            // TrackBar8Label
            // 
            this.TrackBar8Label.AutoSize = true;
            this.TrackBar8Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.TrackBar8Label.Location = new System.Drawing.Point(68, 141);
            this.TrackBar8Label.Name = "TrackBar8Label";
            this.TrackBar8Label.Size = new System.Drawing.Size(23, 15);
            this.TrackBar8Label.TabIndex = 40;
            this.TrackBar8Label.Text = "5%";
            // 
            // TrackBar1Label
            // 
            this.TrackBar1Label.AutoSize = true;
            this.TrackBar1Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.TrackBar1Label.Location = new System.Drawing.Point(68, 65);
            this.TrackBar1Label.Name = "TrackBar1Label";
            this.TrackBar1Label.Size = new System.Drawing.Size(23, 15);
            this.TrackBar1Label.TabIndex = 39;
            this.TrackBar1Label.Text = "5%";
            // 
            // Label57
            // 
            this.Label57.AutoSize = true;
            this.Label57.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label57.Location = new System.Drawing.Point(6, 175);
            this.Label57.Name = "Label57";
            this.Label57.Size = new System.Drawing.Size(49, 13);
            this.Label57.TabIndex = 13;
            this.Label57.Text = "Alarm 2";
            // 
            // Label58
            // 
            this.Label58.AutoSize = true;
            this.Label58.Location = new System.Drawing.Point(137, 224);
            this.Label58.Name = "Label58";
            this.Label58.Size = new System.Drawing.Size(29, 13);
            this.Label58.TabIndex = 12;
            this.Label58.Text = "High";
            // 
            // Label63
            // 
            this.Label63.AutoSize = true;
            this.Label63.Location = new System.Drawing.Point(6, 224);
            this.Label63.Name = "Label63";
            this.Label63.Size = new System.Drawing.Size(27, 13);
            this.Label63.TabIndex = 11;
            this.Label63.Text = "Low";
            // 
            // TrackBar9
            // 
            this.TrackBar9.LargeChange = 16;
            this.TrackBar9.Location = new System.Drawing.Point(6, 191);
            this.TrackBar9.Maximum = 255;
            this.TrackBar9.Name = "TrackBar9";
            this.TrackBar9.Size = new System.Drawing.Size(160, 45);
            this.TrackBar9.SmallChange = 16;
            this.TrackBar9.TabIndex = 10;
            this.TrackBar9.TickFrequency = 16;
            this.TrackBar9.Value = 191;
            // 
            // Label54
            // 
            this.Label54.AutoSize = true;
            this.Label54.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label54.Location = new System.Drawing.Point(6, 94);
            this.Label54.Name = "Label54";
            this.Label54.Size = new System.Drawing.Size(49, 13);
            this.Label54.TabIndex = 9;
            this.Label54.Text = "Alarm 1";
            // 
            // Label55
            // 
            this.Label55.AutoSize = true;
            this.Label55.Location = new System.Drawing.Point(137, 143);
            this.Label55.Name = "Label55";
            this.Label55.Size = new System.Drawing.Size(29, 13);
            this.Label55.TabIndex = 8;
            this.Label55.Text = "High";
            // 
            // Label56
            // 
            this.Label56.AutoSize = true;
            this.Label56.Location = new System.Drawing.Point(6, 143);
            this.Label56.Name = "Label56";
            this.Label56.Size = new System.Drawing.Size(27, 13);
            this.Label56.TabIndex = 7;
            this.Label56.Text = "Low";
            // 
            // TrackBar8
            // 
            this.TrackBar8.LargeChange = 16;
            this.TrackBar8.Location = new System.Drawing.Point(6, 110);
            this.TrackBar8.Maximum = 255;
            this.TrackBar8.Name = "TrackBar8";
            this.TrackBar8.Size = new System.Drawing.Size(160, 45);
            this.TrackBar8.SmallChange = 16;
            this.TrackBar8.TabIndex = 6;
            this.TrackBar8.TickFrequency = 16;
            this.TrackBar8.Value = 191;
            // 
            // Label17
            // 
            this.Label17.AutoSize = true;
            this.Label17.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label17.Location = new System.Drawing.Point(6, 16);
            this.Label17.Name = "Label17";
            this.Label17.Size = new System.Drawing.Size(48, 13);
            this.Label17.TabIndex = 5;
            this.Label17.Text = "Default";
            // 
            // Label12
            // 
            this.Label12.AutoSize = true;
            this.Label12.Location = new System.Drawing.Point(137, 65);
            this.Label12.Name = "Label12";
            this.Label12.Size = new System.Drawing.Size(29, 13);
            this.Label12.TabIndex = 4;
            this.Label12.Text = "High";
            // 
            // Label10
            // 
            this.Label10.AutoSize = true;
            this.Label10.Location = new System.Drawing.Point(6, 65);
            this.Label10.Name = "Label10";
            this.Label10.Size = new System.Drawing.Size(27, 13);
            this.Label10.TabIndex = 3;
            this.Label10.Text = "Low";
            // 
            // TrackBar1
            // 
            this.TrackBar1.LargeChange = 16;
            this.TrackBar1.Location = new System.Drawing.Point(6, 32);
            this.TrackBar1.Maximum = 255;
            this.TrackBar1.Name = "TrackBar1";
            this.TrackBar1.Size = new System.Drawing.Size(160, 45);
            this.TrackBar1.SmallChange = 16;
            this.TrackBar1.TabIndex = 0;
            this.TrackBar1.TickFrequency = 16;
            this.TrackBar1.Value = 191;
            // 
            // Label9
            // 
            this.Label9.AutoSize = true;
            this.Label9.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label9.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label9.Location = new System.Drawing.Point(3, 149);
            this.Label9.Name = "Label9";
            this.Label9.Size = new System.Drawing.Size(95, 20);
            this.Label9.TabIndex = 8;
            this.Label9.Text = "Brightness";
            // 
            // GroupBox3
            // 
            this.GroupBox3.Controls.Add(this.RadioButton8);
            this.GroupBox3.Controls.Add(this.RadioButton7);
            this.GroupBox3.Controls.Add(this.RadioButton5);
            this.GroupBox3.Controls.Add(this.RadioButton6);
            this.GroupBox3.Location = new System.Drawing.Point(7, 31);
            this.GroupBox3.Name = "GroupBox3";
            this.GroupBox3.Size = new System.Drawing.Size(172, 115);
            this.GroupBox3.TabIndex = 7;
            this.GroupBox3.TabStop = false;
            // 
            // RadioButton8
            // 
            this.RadioButton8.AutoSize = true;
            this.RadioButton8.Checked = true;
            this.RadioButton8.Location = new System.Drawing.Point(19, 89);
            this.RadioButton8.Name = "RadioButton8";
            this.RadioButton8.Size = new System.Drawing.Size(53, 17);
            this.RadioButton8.TabIndex = 3;
            this.RadioButton8.TabStop = true;
            this.RadioButton8.Text = "White";
            this.RadioButton8.UseVisualStyleBackColor = true;
            // 
            // RadioButton7
            // 
            this.RadioButton7.AutoSize = true;
            this.RadioButton7.Location = new System.Drawing.Point(19, 66);
            this.RadioButton7.Name = "RadioButton7";
            this.RadioButton7.Size = new System.Drawing.Size(54, 17);
            this.RadioButton7.TabIndex = 2;
            this.RadioButton7.Text = "Green";
            this.RadioButton7.UseVisualStyleBackColor = true;
            // 
            // RadioButton5
            // 
            this.RadioButton5.AutoSize = true;
            this.RadioButton5.Location = new System.Drawing.Point(19, 43);
            this.RadioButton5.Name = "RadioButton5";
            this.RadioButton5.Size = new System.Drawing.Size(45, 17);
            this.RadioButton5.TabIndex = 1;
            this.RadioButton5.Text = "Red";
            this.RadioButton5.UseVisualStyleBackColor = true;
            // 
            // RadioButton6
            // 
            this.RadioButton6.AutoSize = true;
            this.RadioButton6.Location = new System.Drawing.Point(19, 20);
            this.RadioButton6.Name = "RadioButton6";
            this.RadioButton6.Size = new System.Drawing.Size(39, 17);
            this.RadioButton6.TabIndex = 0;
            this.RadioButton6.Text = "Off";
            this.RadioButton6.UseVisualStyleBackColor = true;
            // 
            // Label11
            // 
            this.Label11.AutoSize = true;
            this.Label11.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label11.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label11.Location = new System.Drawing.Point(3, 8);
            this.Label11.Name = "Label11";
            this.Label11.Size = new System.Drawing.Size(125, 20);
            this.Label11.TabIndex = 6;
            this.Label11.Text = "Default Colour";
            // 
            // Label8
            // 
            this.Label8.AutoSize = true;
            this.Label8.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaption;
            this.Label8.Location = new System.Drawing.Point(216, 26);
            this.Label8.Name = "Label8";
            this.Label8.Size = new System.Drawing.Size(83, 20);
            this.Label8.TabIndex = 5;
            this.Label8.Text = "Backlight";
            // 
            // TabControl1
            // 
            this.TabControl1.Controls.Add(this.TabPage1);
            this.TabControl1.Controls.Add(this.TabPage2);
            this.TabControl1.Controls.Add(this.TabPage4);
            this.TabControl1.Controls.Add(this.TabPage3);
            this.TabControl1.Location = new System.Drawing.Point(427, 27);
            this.TabControl1.Name = "TabControl1";
            this.TabControl1.SelectedIndex = 0;
            this.TabControl1.Size = new System.Drawing.Size(379, 461);
            this.TabControl1.TabIndex = 3;
            // 
            // TabPage1
            // 
            this.TabPage1.BackColor = System.Drawing.SystemColors.Control;
            this.TabPage1.Controls.Add(this.Label31);
            this.TabPage1.Controls.Add(this.GroupBox9);
            this.TabPage1.Controls.Add(this.GroupBox8);
            this.TabPage1.Controls.Add(this.GroupBox7);
            this.TabPage1.Location = new System.Drawing.Point(4, 22);
            this.TabPage1.Name = "TabPage1";
            this.TabPage1.Padding = new System.Windows.Forms.Padding(3);
            this.TabPage1.Size = new System.Drawing.Size(371, 435);
            this.TabPage1.TabIndex = 0;
            this.TabPage1.Text = "Alarm 1";
            // 
            // Label31
            // 
            this.Label31.AutoSize = true;
            this.Label31.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label31.ForeColor = System.Drawing.SystemColors.ActiveCaption;
            this.Label31.Location = new System.Drawing.Point(216, 26);
            this.Label31.Name = "Label31";
            this.Label31.Size = new System.Drawing.Size(70, 20);
            this.Label31.TabIndex = 21;
            this.Label31.Text = "Alarm 1";
            // 
            // GroupBox9
            // 
            this.GroupBox9.Controls.Add(this.TextOp1But);
            this.GroupBox9.Controls.Add(this.TextOp1);
            this.GroupBox9.Controls.Add(this.GroupBox16);
            this.GroupBox9.Controls.Add(this.Panel3);
            this.GroupBox9.Controls.Add(this.Label43);
            this.GroupBox9.Controls.Add(this.Label44);
            this.GroupBox9.Controls.Add(this.CheckBox3);
            this.GroupBox9.Controls.Add(this.Panel7);
            this.GroupBox9.Controls.Add(this.CheckBox2);
            this.GroupBox9.Controls.Add(this.Panel6);
            this.GroupBox9.Controls.Add(this.CheckBox1);
            this.GroupBox9.Location = new System.Drawing.Point(6, 164);
            this.GroupBox9.Name = "GroupBox9";
            this.GroupBox9.Size = new System.Drawing.Size(357, 264);
            this.GroupBox9.TabIndex = 20;
            this.GroupBox9.TabStop = false;
            // 
            // TextOp1But
            // 
            this.TextOp1But.AutoSize = true;
            this.TextOp1But.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.TextOp1But.Location = new System.Drawing.Point(127, 214);
            this.TextOp1But.Name = "TextOp1But";
            this.TextOp1But.Size = new System.Drawing.Size(35, 23);
            this.TextOp1But.TabIndex = 48;
            this.TextOp1But.Text = "Edit";
            this.TextOp1But.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.TextOp1But.UseVisualStyleBackColor = true;
            // 
            // TextOp1
            // 
            this.TextOp1.BackColor = System.Drawing.SystemColors.HighlightText;
            this.TextOp1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.TextOp1.Font = new System.Drawing.Font("Courier New", 22.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.TextOp1.Location = new System.Drawing.Point(31, 210);
            this.TextOp1.Name = "TextOp1";
            this.TextOp1.Size = new System.Drawing.Size(90, 29);
            this.TextOp1.TabIndex = 44;
            this.TextOp1.Text = "SP 1";
            // 
            // GroupBox16
            // 
            this.GroupBox16.Controls.Add(this.Panel9);
            this.GroupBox16.Controls.Add(this.Label16);
            this.GroupBox16.Controls.Add(this.Label18);
            this.GroupBox16.Controls.Add(this.TextBox6);
            this.GroupBox16.Controls.Add(this.TrackBar2Label);
            this.GroupBox16.Controls.Add(this.TextBox5);
            this.GroupBox16.Controls.Add(this.Label22);
            this.GroupBox16.Controls.Add(this.Label23);
            this.GroupBox16.Controls.Add(this.Label21);
            this.GroupBox16.Controls.Add(this.TrackBar2);
            this.GroupBox16.Location = new System.Drawing.Point(199, 15);
            this.GroupBox16.Name = "GroupBox16";
            this.GroupBox16.Size = new System.Drawing.Size(148, 207);
            this.GroupBox16.TabIndex = 21;
            this.GroupBox16.TabStop = false;
            // 
            // Panel9
            // 
            this.Panel9.Controls.Add(this.RadioButton27);
            this.Panel9.Controls.Add(this.RadioButton31);
            this.Panel9.Controls.Add(this.RadioButton32);
            this.Panel9.Controls.Add(this.RadioButton33);
            this.Panel9.Location = new System.Drawing.Point(6, 28);
            this.Panel9.Name = "Panel9";
            this.Panel9.Size = new System.Drawing.Size(75, 94);
            this.Panel9.TabIndex = 26;
            // 
            // RadioButton27
            // 
            this.RadioButton27.AutoSize = true;
            this.RadioButton27.Location = new System.Drawing.Point(3, 72);
            this.RadioButton27.Name = "RadioButton27";
            this.RadioButton27.Size = new System.Drawing.Size(61, 17);
            this.RadioButton27.TabIndex = 4;
            this.RadioButton27.Text = "Outside";
            this.RadioButton27.UseVisualStyleBackColor = true;
            // 
            // RadioButton31
            // 
            this.RadioButton31.AutoSize = true;
            this.RadioButton31.Location = new System.Drawing.Point(3, 49);
            this.RadioButton31.Name = "RadioButton31";
            this.RadioButton31.Size = new System.Drawing.Size(67, 17);
            this.RadioButton31.TabIndex = 3;
            this.RadioButton31.Text = "Between";
            this.RadioButton31.UseVisualStyleBackColor = true;
            // 
            // RadioButton32
            // 
            this.RadioButton32.AutoSize = true;
            this.RadioButton32.Location = new System.Drawing.Point(3, 26);
            this.RadioButton32.Name = "RadioButton32";
            this.RadioButton32.Size = new System.Drawing.Size(54, 17);
            this.RadioButton32.TabIndex = 2;
            this.RadioButton32.Text = "Below";
            this.RadioButton32.UseVisualStyleBackColor = true;
            // 
            // RadioButton33
            // 
            this.RadioButton33.AutoSize = true;
            this.RadioButton33.Checked = true;
            this.RadioButton33.Location = new System.Drawing.Point(3, 3);
            this.RadioButton33.Name = "RadioButton33";
            this.RadioButton33.Size = new System.Drawing.Size(56, 17);
            this.RadioButton33.TabIndex = 1;
            this.RadioButton33.TabStop = true;
            this.RadioButton33.Text = "Above";
            this.RadioButton33.UseVisualStyleBackColor = true;
            // 
            // Label16
            // 
            this.Label16.AutoSize = true;
            this.Label16.Location = new System.Drawing.Point(3, 12);
            this.Label16.Name = "Label16";
            this.Label16.Size = new System.Drawing.Size(140, 13);
            this.Label16.TabIndex = 25;
            this.Label16.Text = "When the displayed value is";
            // 
            // Label18
            // 
            this.Label18.AutoSize = true;
            this.Label18.Location = new System.Drawing.Point(101, 73);
            this.Label18.Name = "Label18";
            this.Label18.Size = new System.Drawing.Size(26, 13);
            this.Label18.TabIndex = 27;
            this.Label18.Text = "And";
            // 
            // TextBox6
            // 
            this.TextBox6.Location = new System.Drawing.Point(90, 50);
            this.TextBox6.Name = "TextBox6";
            this.TextBox6.Size = new System.Drawing.Size(53, 20);
            this.TextBox6.TabIndex = 28;
            // 
            // TrackBar2Label
            // 
            this.TrackBar2Label.AutoSize = true;
            this.TrackBar2Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.TrackBar2Label.Location = new System.Drawing.Point(57, 185);
            this.TrackBar2Label.Name = "TrackBar2Label";
            this.TrackBar2Label.Size = new System.Drawing.Size(23, 15);
            this.TrackBar2Label.TabIndex = 38;
            this.TrackBar2Label.Text = "5%";
            // 
            // TextBox5
            // 
            this.TextBox5.Location = new System.Drawing.Point(90, 89);
            this.TextBox5.Name = "TextBox5";
            this.TextBox5.Size = new System.Drawing.Size(53, 20);
            this.TextBox5.TabIndex = 29;
            // 
            // Label22
            // 
            this.Label22.AutoSize = true;
            this.Label22.Location = new System.Drawing.Point(107, 183);
            this.Label22.Name = "Label22";
            this.Label22.Size = new System.Drawing.Size(27, 13);
            this.Label22.TabIndex = 37;
            this.Label22.Text = "20%";
            // 
            // Label23
            // 
            this.Label23.AutoSize = true;
            this.Label23.Location = new System.Drawing.Point(6, 137);
            this.Label23.Name = "Label23";
            this.Label23.Size = new System.Drawing.Size(51, 13);
            this.Label23.TabIndex = 34;
            this.Label23.Text = "Hysterisis";
            // 
            // Label21
            // 
            this.Label21.AutoSize = true;
            this.Label21.Location = new System.Drawing.Point(6, 183);
            this.Label21.Name = "Label21";
            this.Label21.Size = new System.Drawing.Size(21, 13);
            this.Label21.TabIndex = 36;
            this.Label21.Text = "0%";
            // 
            // TrackBar2
            // 
            this.TrackBar2.LargeChange = 20;
            this.TrackBar2.Location = new System.Drawing.Point(4, 153);
            this.TrackBar2.Maximum = 20;
            this.TrackBar2.Name = "TrackBar2";
            this.TrackBar2.Size = new System.Drawing.Size(130, 45);
            this.TrackBar2.SmallChange = 5;
            this.TrackBar2.TabIndex = 35;
            this.TrackBar2.TickFrequency = 2;
            this.TrackBar2.Value = 5;
            // 
            // Panel3
            // 
            this.Panel3.Controls.Add(this.RadioButton11);
            this.Panel3.Controls.Add(this.RadioButton12);
            this.Panel3.Enabled = false;
            this.Panel3.Location = new System.Drawing.Point(55, 102);
            this.Panel3.Name = "Panel3";
            this.Panel3.Size = new System.Drawing.Size(67, 46);
            this.Panel3.TabIndex = 43;
            // 
            // RadioButton11
            // 
            this.RadioButton11.AutoSize = true;
            this.RadioButton11.Location = new System.Drawing.Point(3, 26);
            this.RadioButton11.Name = "RadioButton11";
            this.RadioButton11.Size = new System.Drawing.Size(58, 17);
            this.RadioButton11.TabIndex = 3;
            this.RadioButton11.Tag = "";
            this.RadioButton11.Text = "Steady";
            this.RadioButton11.UseVisualStyleBackColor = true;
            // 
            // RadioButton12
            // 
            this.RadioButton12.AutoSize = true;
            this.RadioButton12.Checked = true;
            this.RadioButton12.Location = new System.Drawing.Point(3, 3);
            this.RadioButton12.Name = "RadioButton12";
            this.RadioButton12.Size = new System.Drawing.Size(50, 17);
            this.RadioButton12.TabIndex = 2;
            this.RadioButton12.TabStop = true;
            this.RadioButton12.Tag = "";
            this.RadioButton12.Text = "Flash";
            this.RadioButton12.UseVisualStyleBackColor = true;
            // 
            // Label43
            // 
            this.Label43.AutoSize = true;
            this.Label43.Location = new System.Drawing.Point(42, 249);
            this.Label43.Name = "Label43";
            this.Label43.Size = new System.Drawing.Size(309, 13);
            this.Label43.TabIndex = 40;
            this.Label43.Text = "For Backlight and Messages, Output 2 has priority over Output 1";
            // 
            // Label44
            // 
            this.Label44.AutoSize = true;
            this.Label44.Location = new System.Drawing.Point(6, 249);
            this.Label44.Name = "Label44";
            this.Label44.Size = new System.Drawing.Size(37, 13);
            this.Label44.TabIndex = 39;
            this.Label44.Text = "NOTE";
            // 
            // CheckBox3
            // 
            this.CheckBox3.AutoSize = true;
            this.CheckBox3.Location = new System.Drawing.Point(12, 187);
            this.CheckBox3.Name = "CheckBox3";
            this.CheckBox3.Size = new System.Drawing.Size(99, 17);
            this.CheckBox3.TabIndex = 23;
            this.CheckBox3.Text = "Show Message";
            this.CheckBox3.UseVisualStyleBackColor = true;
            // 
            // Panel7
            // 
            this.Panel7.Controls.Add(this.RadioButton23);
            this.Panel7.Controls.Add(this.RadioButton24);
            this.Panel7.Controls.Add(this.RadioButton25);
            this.Panel7.Controls.Add(this.RadioButton26);
            this.Panel7.Enabled = false;
            this.Panel7.Location = new System.Drawing.Point(130, 77);
            this.Panel7.Name = "Panel7";
            this.Panel7.Size = new System.Drawing.Size(63, 94);
            this.Panel7.TabIndex = 22;
            // 
            // RadioButton23
            // 
            this.RadioButton23.AutoSize = true;
            this.RadioButton23.Location = new System.Drawing.Point(3, 72);
            this.RadioButton23.Name = "RadioButton23";
            this.RadioButton23.Size = new System.Drawing.Size(53, 17);
            this.RadioButton23.TabIndex = 4;
            this.RadioButton23.Text = "White";
            this.RadioButton23.UseVisualStyleBackColor = true;
            // 
            // RadioButton24
            // 
            this.RadioButton24.AutoSize = true;
            this.RadioButton24.Location = new System.Drawing.Point(3, 49);
            this.RadioButton24.Name = "RadioButton24";
            this.RadioButton24.Size = new System.Drawing.Size(54, 17);
            this.RadioButton24.TabIndex = 3;
            this.RadioButton24.Text = "Green";
            this.RadioButton24.UseVisualStyleBackColor = true;
            // 
            // RadioButton25
            // 
            this.RadioButton25.AutoSize = true;
            this.RadioButton25.Location = new System.Drawing.Point(3, 26);
            this.RadioButton25.Name = "RadioButton25";
            this.RadioButton25.Size = new System.Drawing.Size(45, 17);
            this.RadioButton25.TabIndex = 2;
            this.RadioButton25.Text = "Red";
            this.RadioButton25.UseVisualStyleBackColor = true;
            // 
            // RadioButton26
            // 
            this.RadioButton26.AutoSize = true;
            this.RadioButton26.Checked = true;
            this.RadioButton26.Location = new System.Drawing.Point(3, 3);
            this.RadioButton26.Name = "RadioButton26";
            this.RadioButton26.Size = new System.Drawing.Size(39, 17);
            this.RadioButton26.TabIndex = 1;
            this.RadioButton26.TabStop = true;
            this.RadioButton26.Text = "Off";
            this.RadioButton26.UseVisualStyleBackColor = true;
            // 
            // CheckBox2
            // 
            this.CheckBox2.AutoSize = true;
            this.CheckBox2.Location = new System.Drawing.Point(12, 77);
            this.CheckBox2.Name = "CheckBox2";
            this.CheckBox2.Size = new System.Drawing.Size(110, 17);
            this.CheckBox2.TabIndex = 20;
            this.CheckBox2.Text = "Change Backlight";
            this.CheckBox2.UseVisualStyleBackColor = true;
            // 
            // Panel6
            // 
            this.Panel6.Controls.Add(this.RadioButton21);
            this.Panel6.Controls.Add(this.RadioButton22);
            this.Panel6.Enabled = false;
            this.Panel6.Location = new System.Drawing.Point(130, 19);
            this.Panel6.Name = "Panel6";
            this.Panel6.Size = new System.Drawing.Size(44, 46);
            this.Panel6.TabIndex = 19;
            // 
            // RadioButton21
            // 
            this.RadioButton21.AutoSize = true;
            this.RadioButton21.Location = new System.Drawing.Point(3, 26);
            this.RadioButton21.Name = "RadioButton21";
            this.RadioButton21.Size = new System.Drawing.Size(39, 17);
            this.RadioButton21.TabIndex = 3;
            this.RadioButton21.Text = "Off";
            this.RadioButton21.UseVisualStyleBackColor = true;
            // 
            // RadioButton22
            // 
            this.RadioButton22.AutoSize = true;
            this.RadioButton22.Checked = true;
            this.RadioButton22.Location = new System.Drawing.Point(3, 3);
            this.RadioButton22.Name = "RadioButton22";
            this.RadioButton22.Size = new System.Drawing.Size(39, 17);
            this.RadioButton22.TabIndex = 2;
            this.RadioButton22.TabStop = true;
            this.RadioButton22.Text = "On";
            this.RadioButton22.UseVisualStyleBackColor = true;
            // 
            // CheckBox1
            // 
            this.CheckBox1.AutoSize = true;
            this.CheckBox1.Location = new System.Drawing.Point(12, 22);
            this.CheckBox1.Name = "CheckBox1";
            this.CheckBox1.Size = new System.Drawing.Size(116, 17);
            this.CheckBox1.TabIndex = 0;
            this.CheckBox1.Text = "Switch SP1 Output";
            this.CheckBox1.UseVisualStyleBackColor = true;
            // 
            // GroupBox8
            // 
            this.GroupBox8.Controls.Add(this.Label38);
            this.GroupBox8.Controls.Add(this.Label37);
            this.GroupBox8.Controls.Add(this.TextBox10);
            this.GroupBox8.Controls.Add(this.TextBox9);
            this.GroupBox8.Controls.Add(this.Label14);
            this.GroupBox8.Controls.Add(this.Label13);
            this.GroupBox8.Location = new System.Drawing.Point(6, 85);
            this.GroupBox8.Name = "GroupBox8";
            this.GroupBox8.Size = new System.Drawing.Size(357, 73);
            this.GroupBox8.TabIndex = 19;
            this.GroupBox8.TabStop = false;
            // 
            // Label38
            // 
            this.Label38.AutoSize = true;
            this.Label38.Location = new System.Drawing.Point(301, 45);
            this.Label38.Name = "Label38";
            this.Label38.Size = new System.Drawing.Size(30, 13);
            this.Label38.TabIndex = 32;
            this.Label38.Text = "Volts";
            // 
            // Label37
            // 
            this.Label37.AutoSize = true;
            this.Label37.Location = new System.Drawing.Point(301, 23);
            this.Label37.Name = "Label37";
            this.Label37.Size = new System.Drawing.Size(30, 13);
            this.Label37.TabIndex = 31;
            this.Label37.Text = "Volts";
            // 
            // TextBox10
            // 
            this.TextBox10.Location = new System.Drawing.Point(242, 44);
            this.TextBox10.Name = "TextBox10";
            this.TextBox10.Size = new System.Drawing.Size(53, 20);
            this.TextBox10.TabIndex = 30;
            this.TextBox10.Text = "600";
            // 
            // TextBox9
            // 
            this.TextBox9.Location = new System.Drawing.Point(242, 20);
            this.TextBox9.Name = "TextBox9";
            this.TextBox9.Size = new System.Drawing.Size(53, 20);
            this.TextBox9.TabIndex = 29;
            this.TextBox9.Text = "0";
            // 
            // Label14
            // 
            this.Label14.AutoSize = true;
            this.Label14.Location = new System.Drawing.Point(24, 45);
            this.Label14.Name = "Label14";
            this.Label14.Size = new System.Drawing.Size(212, 13);
            this.Label14.TabIndex = 27;
            this.Label14.Text = "20 mA current is equal to displayed value of";
            // 
            // Label13
            // 
            this.Label13.AutoSize = true;
            this.Label13.Location = new System.Drawing.Point(30, 23);
            this.Label13.Name = "Label13";
            this.Label13.Size = new System.Drawing.Size(206, 13);
            this.Label13.TabIndex = 26;
            this.Label13.Text = "4 mA current is equal to displayed value of";
            // 
            // GroupBox7
            // 
            this.GroupBox7.Controls.Add(this.RadioButton19);
            this.GroupBox7.Controls.Add(this.RadioButton20);
            this.GroupBox7.Location = new System.Drawing.Point(6, 6);
            this.GroupBox7.Name = "GroupBox7";
            this.GroupBox7.Size = new System.Drawing.Size(172, 73);
            this.GroupBox7.TabIndex = 18;
            this.GroupBox7.TabStop = false;
            // 
            // RadioButton19
            // 
            this.RadioButton19.AutoSize = true;
            this.RadioButton19.Checked = true;
            this.RadioButton19.Location = new System.Drawing.Point(19, 43);
            this.RadioButton19.Name = "RadioButton19";
            this.RadioButton19.Size = new System.Drawing.Size(89, 17);
            this.RadioButton19.TabIndex = 1;
            this.RadioButton19.TabStop = true;
            this.RadioButton19.Text = "Digital Output";
            this.RadioButton19.UseVisualStyleBackColor = true;
            // 
            // RadioButton20
            // 
            this.RadioButton20.AutoSize = true;
            this.RadioButton20.Location = new System.Drawing.Point(19, 20);
            this.RadioButton20.Name = "RadioButton20";
            this.RadioButton20.Size = new System.Drawing.Size(105, 17);
            this.RadioButton20.TabIndex = 0;
            this.RadioButton20.Text = "Analogue Output";
            this.RadioButton20.UseVisualStyleBackColor = true;
            // 
            // TabPage2
            // 
            this.TabPage2.BackColor = System.Drawing.SystemColors.Control;
            this.TabPage2.Controls.Add(this.GroupBox10);
            this.TabPage2.Controls.Add(this.Label32);
            this.TabPage2.Controls.Add(this.GroupBox11);
            this.TabPage2.Controls.Add(this.GroupBox12);
            this.TabPage2.Location = new System.Drawing.Point(4, 22);
            this.TabPage2.Name = "TabPage2";
            this.TabPage2.Padding = new System.Windows.Forms.Padding(3);
            this.TabPage2.Size = new System.Drawing.Size(371, 435);
            this.TabPage2.TabIndex = 1;
            this.TabPage2.Text = "Alarm 2";
            // 
            // GroupBox10
            // 
            this.GroupBox10.Controls.Add(this.TextOp2But);
            this.GroupBox10.Controls.Add(this.TextOp2);
            this.GroupBox10.Controls.Add(this.GroupBox18);
            this.GroupBox10.Controls.Add(this.Panel1);
            this.GroupBox10.Controls.Add(this.Label33);
            this.GroupBox10.Controls.Add(this.Label34);
            this.GroupBox10.Controls.Add(this.CheckBox4);
            this.GroupBox10.Controls.Add(this.Panel12);
            this.GroupBox10.Controls.Add(this.CheckBox5);
            this.GroupBox10.Controls.Add(this.Panel13);
            this.GroupBox10.Controls.Add(this.CheckBox6);
            this.GroupBox10.Location = new System.Drawing.Point(6, 164);
            this.GroupBox10.Name = "GroupBox10";
            this.GroupBox10.Size = new System.Drawing.Size(357, 264);
            this.GroupBox10.TabIndex = 24;
            this.GroupBox10.TabStop = false;
            // 
            // TextOp2But
            // 
            this.TextOp2But.AutoSize = true;
            this.TextOp2But.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.TextOp2But.Location = new System.Drawing.Point(127, 214);
            this.TextOp2But.Name = "TextOp2But";
            this.TextOp2But.Size = new System.Drawing.Size(35, 23);
            this.TextOp2But.TabIndex = 49;
            this.TextOp2But.Text = "Edit";
            this.TextOp2But.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.TextOp2But.UseVisualStyleBackColor = true;
            // 
            // TextOp2
            // 
            this.TextOp2.BackColor = System.Drawing.SystemColors.HighlightText;
            this.TextOp2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.TextOp2.Font = new System.Drawing.Font("Courier New", 22.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.TextOp2.Location = new System.Drawing.Point(31, 210);
            this.TextOp2.Name = "TextOp2";
            this.TextOp2.Size = new System.Drawing.Size(90, 29);
            this.TextOp2.TabIndex = 45;
            this.TextOp2.Text = "SP 2";
            // 
            // GroupBox18
            // 
            this.GroupBox18.Controls.Add(this.Panel10);
            this.GroupBox18.Controls.Add(this.Label36);
            this.GroupBox18.Controls.Add(this.TrackBar3Label);
            this.GroupBox18.Controls.Add(this.Label35);
            this.GroupBox18.Controls.Add(this.TextBox8);
            this.GroupBox18.Controls.Add(this.Label27);
            this.GroupBox18.Controls.Add(this.TextBox7);
            this.GroupBox18.Controls.Add(this.Label29);
            this.GroupBox18.Controls.Add(this.Label28);
            this.GroupBox18.Controls.Add(this.TrackBar3);
            this.GroupBox18.Location = new System.Drawing.Point(199, 15);
            this.GroupBox18.Name = "GroupBox18";
            this.GroupBox18.Size = new System.Drawing.Size(148, 207);
            this.GroupBox18.TabIndex = 22;
            this.GroupBox18.TabStop = false;
            // 
            // Panel10
            // 
            this.Panel10.Controls.Add(this.RadioButton34);
            this.Panel10.Controls.Add(this.RadioButton35);
            this.Panel10.Controls.Add(this.RadioButton36);
            this.Panel10.Controls.Add(this.RadioButton37);
            this.Panel10.Location = new System.Drawing.Point(6, 28);
            this.Panel10.Name = "Panel10";
            this.Panel10.Size = new System.Drawing.Size(75, 94);
            this.Panel10.TabIndex = 26;
            // 
            // RadioButton34
            // 
            this.RadioButton34.AutoSize = true;
            this.RadioButton34.Location = new System.Drawing.Point(3, 72);
            this.RadioButton34.Name = "RadioButton34";
            this.RadioButton34.Size = new System.Drawing.Size(61, 17);
            this.RadioButton34.TabIndex = 4;
            this.RadioButton34.Text = "Outside";
            this.RadioButton34.UseVisualStyleBackColor = true;
            // 
            // RadioButton35
            // 
            this.RadioButton35.AutoSize = true;
            this.RadioButton35.Location = new System.Drawing.Point(3, 49);
            this.RadioButton35.Name = "RadioButton35";
            this.RadioButton35.Size = new System.Drawing.Size(67, 17);
            this.RadioButton35.TabIndex = 3;
            this.RadioButton35.Text = "Between";
            this.RadioButton35.UseVisualStyleBackColor = true;
            // 
            // RadioButton36
            // 
            this.RadioButton36.AutoSize = true;
            this.RadioButton36.Location = new System.Drawing.Point(3, 26);
            this.RadioButton36.Name = "RadioButton36";
            this.RadioButton36.Size = new System.Drawing.Size(54, 17);
            this.RadioButton36.TabIndex = 2;
            this.RadioButton36.Text = "Below";
            this.RadioButton36.UseVisualStyleBackColor = true;
            // 
            // RadioButton37
            // 
            this.RadioButton37.AutoSize = true;
            this.RadioButton37.Checked = true;
            this.RadioButton37.Location = new System.Drawing.Point(3, 3);
            this.RadioButton37.Name = "RadioButton37";
            this.RadioButton37.Size = new System.Drawing.Size(56, 17);
            this.RadioButton37.TabIndex = 1;
            this.RadioButton37.TabStop = true;
            this.RadioButton37.Text = "Above";
            this.RadioButton37.UseVisualStyleBackColor = true;
            // 
            // Label36
            // 
            this.Label36.AutoSize = true;
            this.Label36.Location = new System.Drawing.Point(3, 12);
            this.Label36.Name = "Label36";
            this.Label36.Size = new System.Drawing.Size(140, 13);
            this.Label36.TabIndex = 25;
            this.Label36.Text = "When the displayed value is";
            // 
            // TrackBar3Label
            // 
            this.TrackBar3Label.AutoSize = true;
            this.TrackBar3Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.TrackBar3Label.Location = new System.Drawing.Point(57, 185);
            this.TrackBar3Label.Name = "TrackBar3Label";
            this.TrackBar3Label.Size = new System.Drawing.Size(23, 15);
            this.TrackBar3Label.TabIndex = 38;
            this.TrackBar3Label.Text = "5%";
            // 
            // Label35
            // 
            this.Label35.AutoSize = true;
            this.Label35.Location = new System.Drawing.Point(101, 73);
            this.Label35.Name = "Label35";
            this.Label35.Size = new System.Drawing.Size(26, 13);
            this.Label35.TabIndex = 27;
            this.Label35.Text = "And";
            // 
            // TextBox8
            // 
            this.TextBox8.Location = new System.Drawing.Point(90, 50);
            this.TextBox8.Name = "TextBox8";
            this.TextBox8.Size = new System.Drawing.Size(53, 20);
            this.TextBox8.TabIndex = 28;
            // 
            // Label27
            // 
            this.Label27.AutoSize = true;
            this.Label27.Location = new System.Drawing.Point(107, 183);
            this.Label27.Name = "Label27";
            this.Label27.Size = new System.Drawing.Size(27, 13);
            this.Label27.TabIndex = 37;
            this.Label27.Text = "20%";
            // 
            // TextBox7
            // 
            this.TextBox7.Location = new System.Drawing.Point(90, 89);
            this.TextBox7.Name = "TextBox7";
            this.TextBox7.Size = new System.Drawing.Size(53, 20);
            this.TextBox7.TabIndex = 29;
            // 
            // Label29
            // 
            this.Label29.AutoSize = true;
            this.Label29.Location = new System.Drawing.Point(6, 137);
            this.Label29.Name = "Label29";
            this.Label29.Size = new System.Drawing.Size(51, 13);
            this.Label29.TabIndex = 34;
            this.Label29.Text = "Hysterisis";
            // 
            // Label28
            // 
            this.Label28.AutoSize = true;
            this.Label28.Location = new System.Drawing.Point(6, 183);
            this.Label28.Name = "Label28";
            this.Label28.Size = new System.Drawing.Size(21, 13);
            this.Label28.TabIndex = 36;
            this.Label28.Text = "0%";
            // 
            // TrackBar3
            // 
            this.TrackBar3.LargeChange = 20;
            this.TrackBar3.Location = new System.Drawing.Point(4, 153);
            this.TrackBar3.Maximum = 20;
            this.TrackBar3.Name = "TrackBar3";
            this.TrackBar3.Size = new System.Drawing.Size(130, 45);
            this.TrackBar3.SmallChange = 5;
            this.TrackBar3.TabIndex = 35;
            this.TrackBar3.TickFrequency = 2;
            this.TrackBar3.Value = 5;
            // 
            // Panel1
            // 
            this.Panel1.Controls.Add(this.RadioButton9);
            this.Panel1.Controls.Add(this.RadioButton10);
            this.Panel1.Enabled = false;
            this.Panel1.Location = new System.Drawing.Point(55, 102);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(67, 46);
            this.Panel1.TabIndex = 42;
            // 
            // RadioButton9
            // 
            this.RadioButton9.AutoSize = true;
            this.RadioButton9.Location = new System.Drawing.Point(3, 26);
            this.RadioButton9.Name = "RadioButton9";
            this.RadioButton9.Size = new System.Drawing.Size(58, 17);
            this.RadioButton9.TabIndex = 3;
            this.RadioButton9.Tag = "";
            this.RadioButton9.Text = "Steady";
            this.RadioButton9.UseVisualStyleBackColor = true;
            // 
            // RadioButton10
            // 
            this.RadioButton10.AutoSize = true;
            this.RadioButton10.Checked = true;
            this.RadioButton10.Location = new System.Drawing.Point(3, 3);
            this.RadioButton10.Name = "RadioButton10";
            this.RadioButton10.Size = new System.Drawing.Size(50, 17);
            this.RadioButton10.TabIndex = 2;
            this.RadioButton10.TabStop = true;
            this.RadioButton10.Tag = "";
            this.RadioButton10.Text = "Flash";
            this.RadioButton10.UseVisualStyleBackColor = true;
            // 
            // Label33
            // 
            this.Label33.AutoSize = true;
            this.Label33.Location = new System.Drawing.Point(42, 249);
            this.Label33.Name = "Label33";
            this.Label33.Size = new System.Drawing.Size(309, 13);
            this.Label33.TabIndex = 31;
            this.Label33.Text = "For Backlight and Messages, Output 2 has priority over Output 1";
            // 
            // Label34
            // 
            this.Label34.AutoSize = true;
            this.Label34.Location = new System.Drawing.Point(6, 249);
            this.Label34.Name = "Label34";
            this.Label34.Size = new System.Drawing.Size(37, 13);
            this.Label34.TabIndex = 30;
            this.Label34.Text = "NOTE";
            // 
            // CheckBox4
            // 
            this.CheckBox4.AutoSize = true;
            this.CheckBox4.Location = new System.Drawing.Point(12, 187);
            this.CheckBox4.Name = "CheckBox4";
            this.CheckBox4.Size = new System.Drawing.Size(99, 17);
            this.CheckBox4.TabIndex = 23;
            this.CheckBox4.Text = "Show Message";
            this.CheckBox4.UseVisualStyleBackColor = true;
            // 
            // Panel12
            // 
            this.Panel12.Controls.Add(this.RadioButton41);
            this.Panel12.Controls.Add(this.RadioButton42);
            this.Panel12.Controls.Add(this.RadioButton43);
            this.Panel12.Controls.Add(this.RadioButton44);
            this.Panel12.Enabled = false;
            this.Panel12.Location = new System.Drawing.Point(130, 77);
            this.Panel12.Name = "Panel12";
            this.Panel12.Size = new System.Drawing.Size(63, 94);
            this.Panel12.TabIndex = 22;
            // 
            // RadioButton41
            // 
            this.RadioButton41.AutoSize = true;
            this.RadioButton41.Location = new System.Drawing.Point(3, 72);
            this.RadioButton41.Name = "RadioButton41";
            this.RadioButton41.Size = new System.Drawing.Size(53, 17);
            this.RadioButton41.TabIndex = 4;
            this.RadioButton41.Text = "White";
            this.RadioButton41.UseVisualStyleBackColor = true;
            // 
            // RadioButton42
            // 
            this.RadioButton42.AutoSize = true;
            this.RadioButton42.Location = new System.Drawing.Point(3, 49);
            this.RadioButton42.Name = "RadioButton42";
            this.RadioButton42.Size = new System.Drawing.Size(54, 17);
            this.RadioButton42.TabIndex = 3;
            this.RadioButton42.Text = "Green";
            this.RadioButton42.UseVisualStyleBackColor = true;
            // 
            // RadioButton43
            // 
            this.RadioButton43.AutoSize = true;
            this.RadioButton43.Location = new System.Drawing.Point(3, 26);
            this.RadioButton43.Name = "RadioButton43";
            this.RadioButton43.Size = new System.Drawing.Size(45, 17);
            this.RadioButton43.TabIndex = 2;
            this.RadioButton43.Text = "Red";
            this.RadioButton43.UseVisualStyleBackColor = true;
            // 
            // RadioButton44
            // 
            this.RadioButton44.AutoSize = true;
            this.RadioButton44.Checked = true;
            this.RadioButton44.Location = new System.Drawing.Point(3, 3);
            this.RadioButton44.Name = "RadioButton44";
            this.RadioButton44.Size = new System.Drawing.Size(39, 17);
            this.RadioButton44.TabIndex = 1;
            this.RadioButton44.TabStop = true;
            this.RadioButton44.Text = "Off";
            this.RadioButton44.UseVisualStyleBackColor = true;
            // 
            // CheckBox5
            // 
            this.CheckBox5.AutoSize = true;
            this.CheckBox5.Location = new System.Drawing.Point(12, 77);
            this.CheckBox5.Name = "CheckBox5";
            this.CheckBox5.Size = new System.Drawing.Size(110, 17);
            this.CheckBox5.TabIndex = 20;
            this.CheckBox5.Text = "Change Backlight";
            this.CheckBox5.UseVisualStyleBackColor = true;
            // 
            // Panel13
            // 
            this.Panel13.Controls.Add(this.RadioButton45);
            this.Panel13.Controls.Add(this.RadioButton46);
            this.Panel13.Enabled = false;
            this.Panel13.Location = new System.Drawing.Point(130, 19);
            this.Panel13.Name = "Panel13";
            this.Panel13.Size = new System.Drawing.Size(44, 46);
            this.Panel13.TabIndex = 19;
            // 
            // RadioButton45
            // 
            this.RadioButton45.AutoSize = true;
            this.RadioButton45.Location = new System.Drawing.Point(3, 26);
            this.RadioButton45.Name = "RadioButton45";
            this.RadioButton45.Size = new System.Drawing.Size(39, 17);
            this.RadioButton45.TabIndex = 3;
            this.RadioButton45.Text = "Off";
            this.RadioButton45.UseVisualStyleBackColor = true;
            // 
            // RadioButton46
            // 
            this.RadioButton46.AutoSize = true;
            this.RadioButton46.Checked = true;
            this.RadioButton46.Location = new System.Drawing.Point(3, 3);
            this.RadioButton46.Name = "RadioButton46";
            this.RadioButton46.Size = new System.Drawing.Size(39, 17);
            this.RadioButton46.TabIndex = 2;
            this.RadioButton46.TabStop = true;
            this.RadioButton46.Text = "On";
            this.RadioButton46.UseVisualStyleBackColor = true;
            // 
            // CheckBox6
            // 
            this.CheckBox6.AutoSize = true;
            this.CheckBox6.Location = new System.Drawing.Point(12, 22);
            this.CheckBox6.Name = "CheckBox6";
            this.CheckBox6.Size = new System.Drawing.Size(116, 17);
            this.CheckBox6.TabIndex = 0;
            this.CheckBox6.Text = "Switch SP2 Output";
            this.CheckBox6.UseVisualStyleBackColor = true;
            // 
            // Label32
            // 
            this.Label32.AutoSize = true;
            this.Label32.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label32.ForeColor = System.Drawing.SystemColors.ActiveCaption;
            this.Label32.Location = new System.Drawing.Point(216, 26);
            this.Label32.Name = "Label32";
            this.Label32.Size = new System.Drawing.Size(70, 20);
            this.Label32.TabIndex = 25;
            this.Label32.Text = "Alarm 2";
            // 
            // GroupBox11
            // 
            this.GroupBox11.Controls.Add(this.Label39);
            this.GroupBox11.Controls.Add(this.Label40);
            this.GroupBox11.Controls.Add(this.TextBox11);
            this.GroupBox11.Controls.Add(this.TextBox12);
            this.GroupBox11.Controls.Add(this.Label41);
            this.GroupBox11.Controls.Add(this.Label42);
            this.GroupBox11.Location = new System.Drawing.Point(6, 85);
            this.GroupBox11.Name = "GroupBox11";
            this.GroupBox11.Size = new System.Drawing.Size(357, 73);
            this.GroupBox11.TabIndex = 23;
            this.GroupBox11.TabStop = false;
            // 
            // Label39
            // 
            this.Label39.AutoSize = true;
            this.Label39.Location = new System.Drawing.Point(301, 45);
            this.Label39.Name = "Label39";
            this.Label39.Size = new System.Drawing.Size(30, 13);
            this.Label39.TabIndex = 38;
            this.Label39.Text = "Volts";
            // 
            // Label40
            // 
            this.Label40.AutoSize = true;
            this.Label40.Location = new System.Drawing.Point(301, 23);
            this.Label40.Name = "Label40";
            this.Label40.Size = new System.Drawing.Size(30, 13);
            this.Label40.TabIndex = 37;
            this.Label40.Text = "Volts";
            // 
            // TextBox11
            // 
            this.TextBox11.Location = new System.Drawing.Point(242, 44);
            this.TextBox11.Name = "TextBox11";
            this.TextBox11.Size = new System.Drawing.Size(53, 20);
            this.TextBox11.TabIndex = 36;
            this.TextBox11.Text = "600";
            // 
            // TextBox12
            // 
            this.TextBox12.Location = new System.Drawing.Point(242, 20);
            this.TextBox12.Name = "TextBox12";
            this.TextBox12.Size = new System.Drawing.Size(53, 20);
            this.TextBox12.TabIndex = 35;
            this.TextBox12.Text = "0";
            // 
            // Label41
            // 
            this.Label41.AutoSize = true;
            this.Label41.Location = new System.Drawing.Point(24, 45);
            this.Label41.Name = "Label41";
            this.Label41.Size = new System.Drawing.Size(212, 13);
            this.Label41.TabIndex = 34;
            this.Label41.Text = "20 mA current is equal to displayed value of";
            // 
            // Label42
            // 
            this.Label42.AutoSize = true;
            this.Label42.Location = new System.Drawing.Point(30, 23);
            this.Label42.Name = "Label42";
            this.Label42.Size = new System.Drawing.Size(206, 13);
            this.Label42.TabIndex = 33;
            this.Label42.Text = "4 mA current is equal to displayed value of";
            // 
            // GroupBox12
            // 
            this.GroupBox12.Controls.Add(this.RadioButton49);
            this.GroupBox12.Controls.Add(this.RadioButton50);
            this.GroupBox12.Location = new System.Drawing.Point(6, 6);
            this.GroupBox12.Name = "GroupBox12";
            this.GroupBox12.Size = new System.Drawing.Size(172, 73);
            this.GroupBox12.TabIndex = 22;
            this.GroupBox12.TabStop = false;
            // 
            // RadioButton49
            // 
            this.RadioButton49.AutoSize = true;
            this.RadioButton49.Checked = true;
            this.RadioButton49.Location = new System.Drawing.Point(19, 43);
            this.RadioButton49.Name = "RadioButton49";
            this.RadioButton49.Size = new System.Drawing.Size(89, 17);
            this.RadioButton49.TabIndex = 1;
            this.RadioButton49.TabStop = true;
            this.RadioButton49.Text = "Digital Output";
            this.RadioButton49.UseVisualStyleBackColor = true;
            // 
            // RadioButton50
            // 
            this.RadioButton50.AutoSize = true;
            this.RadioButton50.Location = new System.Drawing.Point(19, 20);
            this.RadioButton50.Name = "RadioButton50";
            this.RadioButton50.Size = new System.Drawing.Size(105, 17);
            this.RadioButton50.TabIndex = 0;
            this.RadioButton50.Text = "Analogue Output";
            this.RadioButton50.UseVisualStyleBackColor = true;
            // 
            // TabPage4
            // 
            this.TabPage4.BackColor = System.Drawing.SystemColors.Control;
            this.TabPage4.Controls.Add(this.Label8);
            this.TabPage4.Controls.Add(this.Label11);
            this.TabPage4.Controls.Add(this.GroupBox4);
            this.TabPage4.Controls.Add(this.GroupBox3);
            this.TabPage4.Controls.Add(this.Label9);
            this.TabPage4.Location = new System.Drawing.Point(4, 22);
            this.TabPage4.Name = "TabPage4";
            this.TabPage4.Size = new System.Drawing.Size(371, 435);
            this.TabPage4.TabIndex = 3;
            this.TabPage4.Text = "Backlight";
            // 
            // TabPage3
            // 
            this.TabPage3.BackColor = System.Drawing.SystemColors.Control;
            this.TabPage3.Controls.Add(this.Label71);
            this.TabPage3.Controls.Add(this.Label53);
            this.TabPage3.Controls.Add(this.GroupBox15);
            this.TabPage3.Controls.Add(this.Label52);
            this.TabPage3.Controls.Add(this.GroupBox14);
            this.TabPage3.Controls.Add(this.Label49);
            this.TabPage3.Controls.Add(this.lstResults);
            this.TabPage3.Controls.Add(this.GroupBox13);
            this.TabPage3.Controls.Add(this.Label25);
            this.TabPage3.Controls.Add(this.Label46);
            this.TabPage3.Controls.Add(this.GroupBox5);
            this.TabPage3.Location = new System.Drawing.Point(4, 22);
            this.TabPage3.Name = "TabPage3";
            this.TabPage3.Size = new System.Drawing.Size(371, 435);
            this.TabPage3.TabIndex = 2;
            this.TabPage3.Text = "Response";
            // 
            // Label71
            // 
            this.Label71.AutoSize = true;
            this.Label71.Location = new System.Drawing.Point(8, 406);
            this.Label71.Name = "Label71";
            this.Label71.Size = new System.Drawing.Size(123, 13);
            this.Label71.TabIndex = 25;
            this.Label71.Text = "All times are approximate";
            // 
            // Label53
            // 
            this.Label53.AutoSize = true;
            this.Label53.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label53.ForeColor = System.Drawing.SystemColors.ActiveCaption;
            this.Label53.Location = new System.Drawing.Point(216, 26);
            this.Label53.Name = "Label53";
            this.Label53.Size = new System.Drawing.Size(90, 20);
            this.Label53.TabIndex = 24;
            this.Label53.Text = "Response";
            // 
            // GroupBox15
            // 
            this.GroupBox15.Controls.Add(this.TrackBar7Label);
            this.GroupBox15.Controls.Add(this.Label50);
            this.GroupBox15.Controls.Add(this.Label51);
            this.GroupBox15.Controls.Add(this.TrackBar7);
            this.GroupBox15.Enabled = false;
            this.GroupBox15.Location = new System.Drawing.Point(7, 328);
            this.GroupBox15.Name = "GroupBox15";
            this.GroupBox15.Size = new System.Drawing.Size(172, 68);
            this.GroupBox15.TabIndex = 23;
            this.GroupBox15.TabStop = false;
            // 
            // TrackBar7Label
            // 
            this.TrackBar7Label.AutoSize = true;
            this.TrackBar7Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.TrackBar7Label.Location = new System.Drawing.Point(75, 50);
            this.TrackBar7Label.Name = "TrackBar7Label";
            this.TrackBar7Label.Size = new System.Drawing.Size(23, 15);
            this.TrackBar7Label.TabIndex = 39;
            this.TrackBar7Label.Text = "5%";
            // 
            // Label50
            // 
            this.Label50.AutoSize = true;
            this.Label50.Location = new System.Drawing.Point(139, 50);
            this.Label50.Name = "Label50";
            this.Label50.Size = new System.Drawing.Size(30, 13);
            this.Label50.TabIndex = 4;
            this.Label50.Text = "Slow";
            // 
            // Label51
            // 
            this.Label51.AutoSize = true;
            this.Label51.Location = new System.Drawing.Point(6, 50);
            this.Label51.Name = "Label51";
            this.Label51.Size = new System.Drawing.Size(27, 13);
            this.Label51.TabIndex = 3;
            this.Label51.Text = "Fast";
            // 
            // TrackBar7
            // 
            this.TrackBar7.LargeChange = 1;
            this.TrackBar7.Location = new System.Drawing.Point(6, 15);
            this.TrackBar7.Maximum = 8;
            this.TrackBar7.Name = "TrackBar7";
            this.TrackBar7.Size = new System.Drawing.Size(160, 45);
            this.TrackBar7.TabIndex = 0;
            // 
            // Label52
            // 
            this.Label52.AutoSize = true;
            this.Label52.Enabled = false;
            this.Label52.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label52.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label52.Location = new System.Drawing.Point(5, 308);
            this.Label52.Name = "Label52";
            this.Label52.Size = new System.Drawing.Size(82, 20);
            this.Label52.TabIndex = 22;
            this.Label52.Text = "Peak Bar";
            // 
            // GroupBox14
            // 
            this.GroupBox14.Controls.Add(this.TrackBar6Label);
            this.GroupBox14.Controls.Add(this.Label47);
            this.GroupBox14.Controls.Add(this.Label48);
            this.GroupBox14.Controls.Add(this.TrackBar6);
            this.GroupBox14.Location = new System.Drawing.Point(5, 226);
            this.GroupBox14.Name = "GroupBox14";
            this.GroupBox14.Size = new System.Drawing.Size(172, 68);
            this.GroupBox14.TabIndex = 21;
            this.GroupBox14.TabStop = false;
            // 
            // TrackBar6Label
            // 
            this.TrackBar6Label.AutoSize = true;
            this.TrackBar6Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.TrackBar6Label.Location = new System.Drawing.Point(75, 50);
            this.TrackBar6Label.Name = "TrackBar6Label";
            this.TrackBar6Label.Size = new System.Drawing.Size(23, 15);
            this.TrackBar6Label.TabIndex = 39;
            this.TrackBar6Label.Text = "5%";
            // 
            // Label47
            // 
            this.Label47.AutoSize = true;
            this.Label47.Location = new System.Drawing.Point(139, 50);
            this.Label47.Name = "Label47";
            this.Label47.Size = new System.Drawing.Size(30, 13);
            this.Label47.TabIndex = 4;
            this.Label47.Text = "Slow";
            // 
            // Label48
            // 
            this.Label48.AutoSize = true;
            this.Label48.Location = new System.Drawing.Point(6, 50);
            this.Label48.Name = "Label48";
            this.Label48.Size = new System.Drawing.Size(27, 13);
            this.Label48.TabIndex = 3;
            this.Label48.Text = "Fast";
            // 
            // TrackBar6
            // 
            this.TrackBar6.LargeChange = 10;
            this.TrackBar6.Location = new System.Drawing.Point(6, 15);
            this.TrackBar6.Maximum = 250;
            this.TrackBar6.Name = "TrackBar6";
            this.TrackBar6.Size = new System.Drawing.Size(160, 45);
            this.TrackBar6.TabIndex = 0;
            this.TrackBar6.TickFrequency = 10;
            this.TrackBar6.Value = 2;
            // 
            // Label49
            // 
            this.Label49.AutoSize = true;
            this.Label49.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label49.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label49.Location = new System.Drawing.Point(3, 206);
            this.Label49.Name = "Label49";
            this.Label49.Size = new System.Drawing.Size(55, 20);
            this.Label49.TabIndex = 20;
            this.Label49.Text = "Alarm";
            // 
            // lstResults
            // 
            this.lstResults.FormattingEnabled = true;
            this.lstResults.Location = new System.Drawing.Point(185, 80);
            this.lstResults.Name = "lstResults";
            this.lstResults.Size = new System.Drawing.Size(178, 329);
            this.lstResults.TabIndex = 19;
            this.lstResults.Visible = false;
            // 
            // GroupBox13
            // 
            this.GroupBox13.Controls.Add(this.TrackBar5Label);
            this.GroupBox13.Controls.Add(this.Label30);
            this.GroupBox13.Controls.Add(this.Label45);
            this.GroupBox13.Controls.Add(this.TrackBar5);
            this.GroupBox13.Location = new System.Drawing.Point(5, 128);
            this.GroupBox13.Name = "GroupBox13";
            this.GroupBox13.Size = new System.Drawing.Size(172, 68);
            this.GroupBox13.TabIndex = 18;
            this.GroupBox13.TabStop = false;
            // 
            // TrackBar5Label
            // 
            this.TrackBar5Label.AutoSize = true;
            this.TrackBar5Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.TrackBar5Label.Location = new System.Drawing.Point(75, 50);
            this.TrackBar5Label.Name = "TrackBar5Label";
            this.TrackBar5Label.Size = new System.Drawing.Size(23, 15);
            this.TrackBar5Label.TabIndex = 39;
            this.TrackBar5Label.Text = "5%";
            // 
            // Label30
            // 
            this.Label30.AutoSize = true;
            this.Label30.Location = new System.Drawing.Point(139, 50);
            this.Label30.Name = "Label30";
            this.Label30.Size = new System.Drawing.Size(30, 13);
            this.Label30.TabIndex = 4;
            this.Label30.Text = "Slow";
            // 
            // Label45
            // 
            this.Label45.AutoSize = true;
            this.Label45.Location = new System.Drawing.Point(6, 50);
            this.Label45.Name = "Label45";
            this.Label45.Size = new System.Drawing.Size(27, 13);
            this.Label45.TabIndex = 3;
            this.Label45.Text = "Fast";
            // 
            // TrackBar5
            // 
            this.TrackBar5.LargeChange = 10;
            this.TrackBar5.Location = new System.Drawing.Point(6, 15);
            this.TrackBar5.Maximum = 250;
            this.TrackBar5.Name = "TrackBar5";
            this.TrackBar5.Size = new System.Drawing.Size(160, 45);
            this.TrackBar5.TabIndex = 0;
            this.TrackBar5.TickFrequency = 10;
            this.TrackBar5.Value = 2;
            // 
            // Label25
            // 
            this.Label25.AutoSize = true;
            this.Label25.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label25.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label25.Location = new System.Drawing.Point(3, 8);
            this.Label25.Name = "Label25";
            this.Label25.Size = new System.Drawing.Size(61, 20);
            this.Label25.TabIndex = 15;
            this.Label25.Text = "4 Digit";
            // 
            // Label46
            // 
            this.Label46.AutoSize = true;
            this.Label46.Font = new System.Drawing.Font("Microsoft Sans Serif", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point,  ((byte)(0)));
            this.Label46.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Label46.Location = new System.Drawing.Point(3, 108);
            this.Label46.Name = "Label46";
            this.Label46.Size = new System.Drawing.Size(92, 20);
            this.Label46.TabIndex = 17;
            this.Label46.Text = "Bar Graph";
            // 
            // GroupBox5
            // 
            this.GroupBox5.Controls.Add(this.TrackBar4Label);
            this.GroupBox5.Controls.Add(this.Label19);
            this.GroupBox5.Controls.Add(this.Label20);
            this.GroupBox5.Controls.Add(this.TrackBar4);
            this.GroupBox5.Location = new System.Drawing.Point(7, 31);
            this.GroupBox5.Name = "GroupBox5";
            this.GroupBox5.Size = new System.Drawing.Size(172, 68);
            this.GroupBox5.TabIndex = 16;
            this.GroupBox5.TabStop = false;
            // 
            // TrackBar4Label
            // 
            this.TrackBar4Label.AutoSize = true;
            this.TrackBar4Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.TrackBar4Label.Location = new System.Drawing.Point(75, 50);
            this.TrackBar4Label.Name = "TrackBar4Label";
            this.TrackBar4Label.Size = new System.Drawing.Size(23, 15);
            this.TrackBar4Label.TabIndex = 39;
            this.TrackBar4Label.Text = "5%";
            // 
            // Label19
            // 
            this.Label19.AutoSize = true;
            this.Label19.Location = new System.Drawing.Point(139, 50);
            this.Label19.Name = "Label19";
            this.Label19.Size = new System.Drawing.Size(30, 13);
            this.Label19.TabIndex = 4;
            this.Label19.Text = "Slow";
            // 
            // Label20
            // 
            this.Label20.AutoSize = true;
            this.Label20.Location = new System.Drawing.Point(6, 50);
            this.Label20.Name = "Label20";
            this.Label20.Size = new System.Drawing.Size(27, 13);
            this.Label20.TabIndex = 3;
            this.Label20.Text = "Fast";
            // 
            // TrackBar4
            // 
            this.TrackBar4.LargeChange = 10;
            this.TrackBar4.Location = new System.Drawing.Point(6, 15);
            this.TrackBar4.Maximum = 250;
            this.TrackBar4.Name = "TrackBar4";
            this.TrackBar4.Size = new System.Drawing.Size(160, 45);
            this.TrackBar4.TabIndex = 0;
            this.TrackBar4.TickFrequency = 10;
            this.TrackBar4.Value = 8;
            // 
            // StatusStrip1
            // 
            this.StatusStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.ToolStripStatusLabel1,
            this.ToolStripStatusLabel2});
            this.StatusStrip1.Location = new System.Drawing.Point(0, 492);
            this.StatusStrip1.Name = "StatusStrip1";
            this.StatusStrip1.Size = new System.Drawing.Size(806, 22);
            this.StatusStrip1.TabIndex = 4;
            this.StatusStrip1.Text = "StatusStrip1";
            // 
            // ToolStripStatusLabel1
            // 
            this.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1";
            this.ToolStripStatusLabel1.Size = new System.Drawing.Size(71, 17);
            this.ToolStripStatusLabel1.Text = "APM Status:";
            // 
            // ToolStripStatusLabel2
            // 
            this.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2";
            this.ToolStripStatusLabel2.Size = new System.Drawing.Size(79, 17);
            this.ToolStripStatusLabel2.Text = "Disconnected";
            // 
            // MenuStrip1
            // 
            this.MenuStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.FileToolStripMenuItem,
            this.APMToolStripMenuItem,
            this.AboutToolStripMenuItem});
            this.MenuStrip1.Location = new System.Drawing.Point(0, 0);
            this.MenuStrip1.Name = "MenuStrip1";
            this.MenuStrip1.Size = new System.Drawing.Size(806, 24);
            this.MenuStrip1.TabIndex = 5;
            this.MenuStrip1.Text = "MenuStrip1";
            // 
            // FileToolStripMenuItem
            // 
            this.FileToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.OpenToolStripMenuItem,
            this.ToolStripSeparator2,
            this.SaveToolStripMenuItem,
            this.ToolStripSeparator5,
            this.LoadFactoryDefaultsToolStripMenuItem,
            this.ToolStripSeparator3,
            this.ExitToolStripMenuItem});
            this.FileToolStripMenuItem.Name = "FileToolStripMenuItem";
            this.FileToolStripMenuItem.Size = new System.Drawing.Size(37, 20);
            this.FileToolStripMenuItem.Text = "&File";
            // 
            // OpenToolStripMenuItem
            // 
            this.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem";
            this.OpenToolStripMenuItem.Size = new System.Drawing.Size(201, 22);
            this.OpenToolStripMenuItem.Text = "&Open Configuration File";
            // 
            // ToolStripSeparator2
            // 
            this.ToolStripSeparator2.Name = "ToolStripSeparator2";
            this.ToolStripSeparator2.Size = new System.Drawing.Size(198, 6);
            // 
            // SaveToolStripMenuItem
            // 
            this.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem";
            this.SaveToolStripMenuItem.Size = new System.Drawing.Size(201, 22);
            this.SaveToolStripMenuItem.Text = "&Save Configuration File";
            // 
            // ToolStripSeparator5
            // 
            this.ToolStripSeparator5.Name = "ToolStripSeparator5";
            this.ToolStripSeparator5.Size = new System.Drawing.Size(198, 6);
            // 
            // LoadFactoryDefaultsToolStripMenuItem
            // 
            this.LoadFactoryDefaultsToolStripMenuItem.Name = "LoadFactoryDefaultsToolStripMenuItem";
            this.LoadFactoryDefaultsToolStripMenuItem.Size = new System.Drawing.Size(201, 22);
            this.LoadFactoryDefaultsToolStripMenuItem.Text = "&Load Factory Defaults";
            // 
            // ToolStripSeparator3
            // 
            this.ToolStripSeparator3.Name = "ToolStripSeparator3";
            this.ToolStripSeparator3.Size = new System.Drawing.Size(198, 6);
            // 
            // ExitToolStripMenuItem
            // 
            this.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem";
            this.ExitToolStripMenuItem.Size = new System.Drawing.Size(201, 22);
            this.ExitToolStripMenuItem.Text = "E&xit";
            // 
            // APMToolStripMenuItem
            // 
            this.APMToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.LoadToolStripMenuItem,
            this.ToolStripSeparator1,
            this.SaveToolStripMenuItem1});
            this.APMToolStripMenuItem.Name = "APMToolStripMenuItem";
            this.APMToolStripMenuItem.Size = new System.Drawing.Size(45, 20);
            this.APMToolStripMenuItem.Text = "&APM";
            // 
            // LoadToolStripMenuItem
            // 
            this.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem";
            this.LoadToolStripMenuItem.Size = new System.Drawing.Size(240, 22);
            this.LoadToolStripMenuItem.Text = "&Read  Configuration From APM";
            // 
            // ToolStripSeparator1
            // 
            this.ToolStripSeparator1.Name = "ToolStripSeparator1";
            this.ToolStripSeparator1.Size = new System.Drawing.Size(237, 6);
            // 
            // SaveToolStripMenuItem1
            // 
            this.SaveToolStripMenuItem1.Name = "SaveToolStripMenuItem1";
            this.SaveToolStripMenuItem1.Size = new System.Drawing.Size(240, 22);
            this.SaveToolStripMenuItem1.Text = "&Write  Configuration To APM";
            // 
            // AboutToolStripMenuItem
            // 
            this.AboutToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.AboutDorderiaConfiguratorToolStripMenuItem1});
            this.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem";
            this.AboutToolStripMenuItem.Size = new System.Drawing.Size(52, 20);
            this.AboutToolStripMenuItem.Text = "Abo&ut";
            // 
            // AboutDorderiaConfiguratorToolStripMenuItem1
            // 
            this.AboutDorderiaConfiguratorToolStripMenuItem1.Name = "AboutDorderiaConfiguratorToolStripMenuItem1";
            this.AboutDorderiaConfiguratorToolStripMenuItem1.Size = new System.Drawing.Size(207, 22);
            this.AboutDorderiaConfiguratorToolStripMenuItem1.Text = "&About APM Configurator";
            // 
            // OpenFileDialog1
            // 
            this.OpenFileDialog1.FileName = "OpenFileDialog1";
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6f, 13f);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(806, 514);
            this.Controls.Add(this.StatusStrip1);
            this.Controls.Add(this.MenuStrip1);
            this.Controls.Add(this.TabControl1);
            this.Controls.Add(this.Panel2);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MainMenuStrip = this.MenuStrip1;
            this.Name = "Form1";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Voltmeter APM Configurator";
            this.Panel2.ResumeLayout(false);
            this.Panel2.PerformLayout();
            this.GroupBox20.ResumeLayout(false);
            this.GroupBox20.PerformLayout();
            this.GroupBox17.ResumeLayout(false);
            this.GroupBox17.PerformLayout();
            this.GroupBox6.ResumeLayout(false);
            this.GroupBox6.PerformLayout();
            this.GroupBox2.ResumeLayout(false);
            this.GroupBox2.PerformLayout();
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox1.PerformLayout();
            this.GroupBox4.ResumeLayout(false);
            this.GroupBox4.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar9).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar8).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar1).EndInit();
            this.GroupBox3.ResumeLayout(false);
            this.GroupBox3.PerformLayout();
            this.TabControl1.ResumeLayout(false);
            this.TabPage1.ResumeLayout(false);
            this.TabPage1.PerformLayout();
            this.GroupBox9.ResumeLayout(false);
            this.GroupBox9.PerformLayout();
            this.GroupBox16.ResumeLayout(false);
            this.GroupBox16.PerformLayout();
            this.Panel9.ResumeLayout(false);
            this.Panel9.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar2).EndInit();
            this.Panel3.ResumeLayout(false);
            this.Panel3.PerformLayout();
            this.Panel7.ResumeLayout(false);
            this.Panel7.PerformLayout();
            this.Panel6.ResumeLayout(false);
            this.Panel6.PerformLayout();
            this.GroupBox8.ResumeLayout(false);
            this.GroupBox8.PerformLayout();
            this.GroupBox7.ResumeLayout(false);
            this.GroupBox7.PerformLayout();
            this.TabPage2.ResumeLayout(false);
            this.TabPage2.PerformLayout();
            this.GroupBox10.ResumeLayout(false);
            this.GroupBox10.PerformLayout();
            this.GroupBox18.ResumeLayout(false);
            this.GroupBox18.PerformLayout();
            this.Panel10.ResumeLayout(false);
            this.Panel10.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar3).EndInit();
            this.Panel1.ResumeLayout(false);
            this.Panel1.PerformLayout();
            this.Panel12.ResumeLayout(false);
            this.Panel12.PerformLayout();
            this.Panel13.ResumeLayout(false);
            this.Panel13.PerformLayout();
            this.GroupBox11.ResumeLayout(false);
            this.GroupBox11.PerformLayout();
            this.GroupBox12.ResumeLayout(false);
            this.GroupBox12.PerformLayout();
            this.TabPage4.ResumeLayout(false);
            this.TabPage4.PerformLayout();
            this.TabPage3.ResumeLayout(false);
            this.TabPage3.PerformLayout();
            this.GroupBox15.ResumeLayout(false);
            this.GroupBox15.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar7).EndInit();
            this.GroupBox14.ResumeLayout(false);
            this.GroupBox14.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar6).EndInit();
            this.GroupBox13.ResumeLayout(false);
            this.GroupBox13.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar5).EndInit();
            this.GroupBox5.ResumeLayout(false);
            this.GroupBox5.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)this.TrackBar4).EndInit();
            this.StatusStrip1.ResumeLayout(false);
            this.StatusStrip1.PerformLayout();
            this.MenuStrip1.ResumeLayout(false);
            this.MenuStrip1.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
