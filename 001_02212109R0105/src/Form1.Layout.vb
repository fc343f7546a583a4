Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GB_TB_F = New System.Windows.Forms.GroupBox()
        Me.RB_F_PPH = New System.Windows.Forms.RadioButton()
        Me.RB_F_RPM = New System.Windows.Forms.RadioButton()
        Me.RB_F_Hz = New System.Windows.Forms.RadioButton()
        Me.GB_TB_T = New System.Windows.Forms.GroupBox()
        Me.RB_T_Min = New System.Windows.Forms.RadioButton()
        Me.RB_T_Sec = New System.Windows.Forms.RadioButton()
        Me.RB_T_mS = New System.Windows.Forms.RadioButton()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.RB_T = New System.Windows.Forms.RadioButton()
        Me.RB_F = New System.Windows.Forms.RadioButton()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TB_M_UT = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TB_M_ET = New System.Windows.Forms.TextBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TB_S_Div = New System.Windows.Forms.TextBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.RB_ED_F = New System.Windows.Forms.RadioButton()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.RB_ED_R = New System.Windows.Forms.RadioButton()
        Me.LB_ModeText = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.MinMax5 = New System.Windows.Forms.Label()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.MinMax4 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.MinMax3 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.MinMax2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MinMax1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RB_DP0 = New System.Windows.Forms.RadioButton()
        Me.RB_DP1 = New System.Windows.Forms.RadioButton()
        Me.RB_DP2 = New System.Windows.Forms.RadioButton()
        Me.RB_DP3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TextDefBut = New System.Windows.Forms.Button()
        Me.TextDef = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TextOp1But = New System.Windows.Forms.Button()
        Me.TextOp1 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.RadioButton33 = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TrackBar2Label = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TextOp2But = New System.Windows.Forms.Button()
        Me.TextOp2 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.RadioButton34 = New System.Windows.Forms.RadioButton()
        Me.RadioButton35 = New System.Windows.Forms.RadioButton()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.RadioButton37 = New System.Windows.Forms.RadioButton()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TrackBar3Label = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.RadioButton41 = New System.Windows.Forms.RadioButton()
        Me.RadioButton42 = New System.Windows.Forms.RadioButton()
        Me.RadioButton43 = New System.Windows.Forms.RadioButton()
        Me.RadioButton44 = New System.Windows.Forms.RadioButton()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.RadioButton45 = New System.Windows.Forms.RadioButton()
        Me.RadioButton46 = New System.Windows.Forms.RadioButton()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.RadioButton49 = New System.Windows.Forms.RadioButton()
        Me.RadioButton50 = New System.Windows.Forms.RadioButton()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TrackBar9Label = New System.Windows.Forms.Label()
        Me.TrackBar8Label = New System.Windows.Forms.Label()
        Me.TrackBar1Label = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TrackBar9 = New System.Windows.Forms.TrackBar()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TrackBar8 = New System.Windows.Forms.TrackBar()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.TrackBar7Label = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TrackBar7 = New System.Windows.Forms.TrackBar()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.TrackBar6Label = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TrackBar6 = New System.Windows.Forms.TrackBar()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.lstResults = New System.Windows.Forms.ListBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.TrackBar5Label = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TrackBar4Label = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.LoadFactoryDefaultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.APMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutDorderiaConfiguratorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel2.SuspendLayout()
        Me.GB_TB_F.SuspendLayout()
        Me.GB_TB_T.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.GB_TB_F)
        Me.Panel2.Controls.Add(Me.GB_TB_T)
        Me.Panel2.Controls.Add(Me.GroupBox21)
        Me.Panel2.Controls.Add(Me.GroupBox23)
        Me.Panel2.Controls.Add(Me.LB_ModeText)
        Me.Panel2.Controls.Add(Me.Label61)
        Me.Panel2.Controls.Add(Me.Label54)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Location = New System.Drawing.Point(0, 27)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(421, 461)
        Me.Panel2.TabIndex = 1
        '
        'GB_TB_F
        '
        Me.GB_TB_F.Controls.Add(Me.RB_F_PPH)
        Me.GB_TB_F.Controls.Add(Me.RB_F_RPM)
        Me.GB_TB_F.Controls.Add(Me.RB_F_Hz)
        Me.GB_TB_F.Location = New System.Drawing.Point(212, 33)
        Me.GB_TB_F.Name = "GB_TB_F"
        Me.GB_TB_F.Size = New System.Drawing.Size(200, 75)
        Me.GB_TB_F.TabIndex = 28
        Me.GB_TB_F.TabStop = False
        '
        'RB_F_PPH
        '
        Me.RB_F_PPH.AutoSize = True
        Me.RB_F_PPH.Location = New System.Drawing.Point(15, 10)
        Me.RB_F_PPH.Name = "RB_F_PPH"
        Me.RB_F_PPH.Size = New System.Drawing.Size(53, 17)
        Me.RB_F_PPH.TabIndex = 23
        Me.RB_F_PPH.Text = "Hours"
        Me.RB_F_PPH.UseVisualStyleBackColor = True
        '
        'RB_F_RPM
        '
        Me.RB_F_RPM.AutoSize = True
        Me.RB_F_RPM.Location = New System.Drawing.Point(15, 30)
        Me.RB_F_RPM.Name = "RB_F_RPM"
        Me.RB_F_RPM.Size = New System.Drawing.Size(62, 17)
        Me.RB_F_RPM.TabIndex = 22
        Me.RB_F_RPM.Text = "Minutes"
        Me.RB_F_RPM.UseVisualStyleBackColor = True
        '
        'RB_F_Hz
        '
        Me.RB_F_Hz.AutoSize = True
        Me.RB_F_Hz.Location = New System.Drawing.Point(15, 50)
        Me.RB_F_Hz.Name = "RB_F_Hz"
        Me.RB_F_Hz.Size = New System.Drawing.Size(67, 17)
        Me.RB_F_Hz.TabIndex = 21
        Me.RB_F_Hz.Text = "Seconds"
        Me.RB_F_Hz.UseVisualStyleBackColor = True
        '
        'GB_TB_T
        '
        Me.GB_TB_T.BackColor = System.Drawing.SystemColors.Control
        Me.GB_TB_T.Controls.Add(Me.RB_T_Min)
        Me.GB_TB_T.Controls.Add(Me.RB_T_Sec)
        Me.GB_TB_T.Controls.Add(Me.RB_T_mS)
        Me.GB_TB_T.Location = New System.Drawing.Point(206, 52)
        Me.GB_TB_T.Name = "GB_TB_T"
        Me.GB_TB_T.Size = New System.Drawing.Size(200, 75)
        Me.GB_TB_T.TabIndex = 16
        Me.GB_TB_T.TabStop = False
        '
        'RB_T_Min
        '
        Me.RB_T_Min.AutoSize = True
        Me.RB_T_Min.Location = New System.Drawing.Point(15, 10)
        Me.RB_T_Min.Name = "RB_T_Min"
        Me.RB_T_Min.Size = New System.Drawing.Size(62, 17)
        Me.RB_T_Min.TabIndex = 24
        Me.RB_T_Min.Text = "Minutes"
        Me.RB_T_Min.UseVisualStyleBackColor = True
        '
        'RB_T_Sec
        '
        Me.RB_T_Sec.AutoSize = True
        Me.RB_T_Sec.Location = New System.Drawing.Point(15, 30)
        Me.RB_T_Sec.Name = "RB_T_Sec"
        Me.RB_T_Sec.Size = New System.Drawing.Size(67, 17)
        Me.RB_T_Sec.TabIndex = 23
        Me.RB_T_Sec.Text = "Seconds"
        Me.RB_T_Sec.UseVisualStyleBackColor = True
        '
        'RB_T_mS
        '
        Me.RB_T_mS.AutoSize = True
        Me.RB_T_mS.Location = New System.Drawing.Point(15, 50)
        Me.RB_T_mS.Name = "RB_T_mS"
        Me.RB_T_mS.Size = New System.Drawing.Size(87, 17)
        Me.RB_T_mS.TabIndex = 20
        Me.RB_T_mS.Text = "Milli-Seconds"
        Me.RB_T_mS.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.RB_T)
        Me.GroupBox21.Controls.Add(Me.RB_F)
        Me.GroupBox21.Location = New System.Drawing.Point(24, 33)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(175, 75)
        Me.GroupBox21.TabIndex = 27
        Me.GroupBox21.TabStop = False
        '
        'RB_T
        '
        Me.RB_T.AutoSize = True
        Me.RB_T.Location = New System.Drawing.Point(15, 30)
        Me.RB_T.Name = "RB_T"
        Me.RB_T.Size = New System.Drawing.Size(101, 17)
        Me.RB_T.TabIndex = 29
        Me.RB_T.Text = "Cycle time (Tau)"
        Me.RB_T.UseVisualStyleBackColor = True
        '
        'RB_F
        '
        Me.RB_F.AutoSize = True
        Me.RB_F.Checked = True
        Me.RB_F.Location = New System.Drawing.Point(15, 10)
        Me.RB_F.Name = "RB_F"
        Me.RB_F.Size = New System.Drawing.Size(150, 17)
        Me.RB_F.TabIndex = 28
        Me.RB_F.TabStop = True
        Me.RB_F.Text = "Rate (i.e. RPM, Hz, ft/min)"
        Me.RB_F.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.GroupBox24)
        Me.GroupBox23.Controls.Add(Me.GroupBox22)
        Me.GroupBox23.Controls.Add(Me.GroupBox16)
        Me.GroupBox23.Location = New System.Drawing.Point(24, 135)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(175, 305)
        Me.GroupBox23.TabIndex = 29
        Me.GroupBox23.TabStop = False
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label57)
        Me.GroupBox24.Controls.Add(Me.Label75)
        Me.GroupBox24.Controls.Add(Me.Label79)
        Me.GroupBox24.Controls.Add(Me.TB_M_UT)
        Me.GroupBox24.Controls.Add(Me.Label78)
        Me.GroupBox24.Controls.Add(Me.TB_M_ET)
        Me.GroupBox24.Location = New System.Drawing.Point(5, 7)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(165, 70)
        Me.GroupBox24.TabIndex = 28
        Me.GroupBox24.TabStop = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(5, 16)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(68, 13)
        Me.Label57.TabIndex = 2
        Me.Label57.Text = "Update Time"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(125, 16)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(26, 13)
        Me.Label75.TabIndex = 13
        Me.Label75.Text = "Sec"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(125, 42)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(26, 13)
        Me.Label79.TabIndex = 16
        Me.Label79.Text = "Sec"
        '
        'TB_M_UT
        '
        Me.TB_M_UT.Location = New System.Drawing.Point(80, 14)
        Me.TB_M_UT.Name = "TB_M_UT"
        Me.TB_M_UT.Size = New System.Drawing.Size(44, 20)
        Me.TB_M_UT.TabIndex = 4
        Me.TB_M_UT.Text = "0.25"
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(5, 35)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(68, 28)
        Me.Label78.TabIndex = 14
        Me.Label78.Text = "Auto Zero Time"
        '
        'TB_M_ET
        '
        Me.TB_M_ET.Location = New System.Drawing.Point(80, 40)
        Me.TB_M_ET.Name = "TB_M_ET"
        Me.TB_M_ET.Size = New System.Drawing.Size(44, 20)
        Me.TB_M_ET.TabIndex = 15
        Me.TB_M_ET.Text = "5.0"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Label6)
        Me.GroupBox22.Controls.Add(Me.Label7)
        Me.GroupBox22.Controls.Add(Me.TB_S_Div)
        Me.GroupBox22.Location = New System.Drawing.Point(5, 160)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(165, 64)
        Me.GroupBox22.TabIndex = 27
        Me.GroupBox22.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Scaling:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Pulses per Item"
        '
        'TB_S_Div
        '
        Me.TB_S_Div.Location = New System.Drawing.Point(91, 29)
        Me.TB_S_Div.Name = "TB_S_Div"
        Me.TB_S_Div.Size = New System.Drawing.Size(60, 20)
        Me.TB_S_Div.TabIndex = 5
        Me.TB_S_Div.Text = "1"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RB_ED_F)
        Me.GroupBox16.Controls.Add(Me.Label58)
        Me.GroupBox16.Controls.Add(Me.RB_ED_R)
        Me.GroupBox16.Location = New System.Drawing.Point(5, 80)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(165, 75)
        Me.GroupBox16.TabIndex = 26
        Me.GroupBox16.TabStop = False
        '
        'RB_ED_F
        '
        Me.RB_ED_F.AutoSize = True
        Me.RB_ED_F.Checked = True
        Me.RB_ED_F.Location = New System.Drawing.Point(10, 30)
        Me.RB_ED_F.Name = "RB_ED_F"
        Me.RB_ED_F.Size = New System.Drawing.Size(55, 17)
        Me.RB_ED_F.TabIndex = 27
        Me.RB_ED_F.TabStop = True
        Me.RB_ED_F.Text = "Falling"
        Me.RB_ED_F.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(5, 10)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(84, 13)
        Me.Label58.TabIndex = 26
        Me.Label58.Text = "Edge Detection:"
        '
        'RB_ED_R
        '
        Me.RB_ED_R.AutoSize = True
        Me.RB_ED_R.Location = New System.Drawing.Point(10, 50)
        Me.RB_ED_R.Name = "RB_ED_R"
        Me.RB_ED_R.Size = New System.Drawing.Size(54, 17)
        Me.RB_ED_R.TabIndex = 28
        Me.RB_ED_R.Text = "Rising"
        Me.RB_ED_R.UseVisualStyleBackColor = True
        '
        'LB_ModeText
        '
        Me.LB_ModeText.Location = New System.Drawing.Point(298, 5)
        Me.LB_ModeText.Name = "LB_ModeText"
        Me.LB_ModeText.Size = New System.Drawing.Size(119, 30)
        Me.LB_ModeText.TabIndex = 26
        Me.LB_ModeText.Text = "Mode text"
        Me.LB_ModeText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(208, 115)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(67, 20)
        Me.Label61.TabIndex = 17
        Me.Label61.Text = "Display"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(20, 115)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(51, 20)
        Me.Label54.TabIndex = 15
        Me.Label54.Text = "Input"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(208, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "TimeBase"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(20, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Mode"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.GroupBox17)
        Me.GroupBox2.Controls.Add(Me.GroupBox20)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Location = New System.Drawing.Point(212, 135)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 305)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.CheckBox10)
        Me.GroupBox1.Controls.Add(Me.CheckBox9)
        Me.GroupBox1.Controls.Add(Me.Label76)
        Me.GroupBox1.Controls.Add(Me.CheckBox8)
        Me.GroupBox1.Controls.Add(Me.Label72)
        Me.GroupBox1.Controls.Add(Me.MinMax5)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.MinMax4)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.MinMax3)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.MinMax2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.MinMax1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label71)
        Me.GroupBox1.Controls.Add(Me.Label70)
        Me.GroupBox1.Controls.Add(Me.Label69)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(190, 95)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(5, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 13)
        Me.Label15.TabIndex = 51
        Me.Label15.Text = "Bar Graph Scale"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(105, 73)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(73, 17)
        Me.CheckBox10.TabIndex = 50
        Me.CheckBox10.Text = "Centre Ptr"
        Me.CheckBox10.UseVisualStyleBackColor = True
        Me.CheckBox10.Visible = False
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(105, 53)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox9.TabIndex = 49
        Me.CheckBox9.Text = "Percentage"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(97, 155)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(37, 18)
        Me.Label76.TabIndex = 27
        Me.Label76.Text = "X10"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Enabled = False
        Me.CheckBox8.Location = New System.Drawing.Point(20, 73)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox8.TabIndex = 26
        Me.CheckBox8.Text = "Peak Hold"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(16, 105)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(109, 13)
        Me.Label72.TabIndex = 13
        Me.Label72.Text = "Bar Graph Scale Text"
        '
        'MinMax5
        '
        Me.MinMax5.AutoSize = True
        Me.MinMax5.Location = New System.Drawing.Point(64, 185)
        Me.MinMax5.Name = "MinMax5"
        Me.MinMax5.Size = New System.Drawing.Size(27, 13)
        Me.MinMax5.TabIndex = 12
        Me.MinMax5.Text = "Max"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(8, 53)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(88, 17)
        Me.CheckBox7.TabIndex = 6
        Me.CheckBox7.Text = "Display Peak"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'MinMax4
        '
        Me.MinMax4.AutoSize = True
        Me.MinMax4.Location = New System.Drawing.Point(64, 170)
        Me.MinMax4.Name = "MinMax4"
        Me.MinMax4.Size = New System.Drawing.Size(27, 13)
        Me.MinMax4.TabIndex = 11
        Me.MinMax4.Text = "Max"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(135, 27)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2.TabIndex = 5
        '
        'MinMax3
        '
        Me.MinMax3.AutoSize = True
        Me.MinMax3.Location = New System.Drawing.Point(64, 155)
        Me.MinMax3.Name = "MinMax3"
        Me.MinMax3.Size = New System.Drawing.Size(27, 13)
        Me.MinMax3.TabIndex = 10
        Me.MinMax3.Text = "Max"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(33, 27)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1.TabIndex = 4
        '
        'MinMax2
        '
        Me.MinMax2.AutoSize = True
        Me.MinMax2.Location = New System.Drawing.Point(64, 140)
        Me.MinMax2.Name = "MinMax2"
        Me.MinMax2.Size = New System.Drawing.Size(27, 13)
        Me.MinMax2.TabIndex = 9
        Me.MinMax2.Text = "Max"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(102, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Max"
        '
        'MinMax1
        '
        Me.MinMax1.AutoSize = True
        Me.MinMax1.Location = New System.Drawing.Point(64, 125)
        Me.MinMax1.Name = "MinMax1"
        Me.MinMax1.Size = New System.Drawing.Size(27, 13)
        Me.MinMax1.TabIndex = 8
        Me.MinMax1.Text = "Max"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Min"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(16, 185)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(40, 13)
        Me.Label71.TabIndex = 7
        Me.Label71.Text = "Bottom"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(16, 170)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(24, 13)
        Me.Label70.TabIndex = 6
        Me.Label70.Text = "1/4"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(16, 155)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(24, 13)
        Me.Label69.TabIndex = 5
        Me.Label69.Text = "1/2"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(16, 125)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(26, 13)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "Top"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(16, 140)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 13)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "3/4"
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox17.Controls.Add(Me.Label55)
        Me.GroupBox17.Controls.Add(Me.Label62)
        Me.GroupBox17.Controls.Add(Me.TextBox17)
        Me.GroupBox17.Controls.Add(Me.Label60)
        Me.GroupBox17.Location = New System.Drawing.Point(5, 102)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(190, 55)
        Me.GroupBox17.TabIndex = 18
        Me.GroupBox17.TabStop = False
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(5, 25)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(80, 28)
        Me.Label55.TabIndex = 7
        Me.Label55.Text = "when input is below"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(150, 30)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(33, 13)
        Me.Label62.TabIndex = 6
        Me.Label62.Text = "Amps"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(105, 27)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(44, 20)
        Me.TextBox17.TabIndex = 5
        Me.TextBox17.Text = "0"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(5, 10)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(66, 13)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "Display Zero"
        '
        'GroupBox20
        '
        Me.GroupBox20.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox20.Controls.Add(Me.Label1)
        Me.GroupBox20.Controls.Add(Me.RB_DP0)
        Me.GroupBox20.Controls.Add(Me.RB_DP1)
        Me.GroupBox20.Controls.Add(Me.RB_DP2)
        Me.GroupBox20.Controls.Add(Me.RB_DP3)
        Me.GroupBox20.Location = New System.Drawing.Point(5, 157)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(190, 75)
        Me.GroupBox20.TabIndex = 24
        Me.GroupBox20.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Decimal Places"
        '
        'RB_DP0
        '
        Me.RB_DP0.AutoSize = True
        Me.RB_DP0.Location = New System.Drawing.Point(105, 50)
        Me.RB_DP0.Name = "RB_DP0"
        Me.RB_DP0.Size = New System.Drawing.Size(46, 17)
        Me.RB_DP0.TabIndex = 3
        Me.RB_DP0.Text = "0 (0)"
        Me.RB_DP0.UseVisualStyleBackColor = True
        '
        'RB_DP1
        '
        Me.RB_DP1.AutoSize = True
        Me.RB_DP1.Location = New System.Drawing.Point(105, 30)
        Me.RB_DP1.Name = "RB_DP1"
        Me.RB_DP1.Size = New System.Drawing.Size(55, 17)
        Me.RB_DP1.TabIndex = 2
        Me.RB_DP1.Text = "1 (0.0)"
        Me.RB_DP1.UseVisualStyleBackColor = True
        '
        'RB_DP2
        '
        Me.RB_DP2.AutoSize = True
        Me.RB_DP2.Location = New System.Drawing.Point(10, 50)
        Me.RB_DP2.Name = "RB_DP2"
        Me.RB_DP2.Size = New System.Drawing.Size(61, 17)
        Me.RB_DP2.TabIndex = 1
        Me.RB_DP2.Text = "2 (0.00)"
        Me.RB_DP2.UseVisualStyleBackColor = True
        '
        'RB_DP3
        '
        Me.RB_DP3.AutoSize = True
        Me.RB_DP3.Checked = True
        Me.RB_DP3.Location = New System.Drawing.Point(10, 30)
        Me.RB_DP3.Name = "RB_DP3"
        Me.RB_DP3.Size = New System.Drawing.Size(67, 17)
        Me.RB_DP3.TabIndex = 0
        Me.RB_DP3.TabStop = True
        Me.RB_DP3.Text = "3 (0.000)"
        Me.RB_DP3.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label73)
        Me.GroupBox6.Controls.Add(Me.TextDefBut)
        Me.GroupBox6.Controls.Add(Me.TextDef)
        Me.GroupBox6.Location = New System.Drawing.Point(5, 232)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(190, 68)
        Me.GroupBox6.TabIndex = 20
        Me.GroupBox6.TabStop = False
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(5, 10)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(50, 13)
        Me.Label73.TabIndex = 36
        Me.Label73.Text = "Message"
        '
        'TextDefBut
        '
        Me.TextDefBut.AutoSize = True
        Me.TextDefBut.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TextDefBut.Location = New System.Drawing.Point(105, 32)
        Me.TextDefBut.Name = "TextDefBut"
        Me.TextDefBut.Size = New System.Drawing.Size(35, 23)
        Me.TextDefBut.TabIndex = 35
        Me.TextDefBut.Text = "Edit"
        Me.TextDefBut.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TextDefBut.UseVisualStyleBackColor = True
        '
        'TextDef
        '
        Me.TextDef.BackColor = System.Drawing.SystemColors.HighlightText
        Me.TextDef.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TextDef.Font = New System.Drawing.Font("Courier New", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextDef.Location = New System.Drawing.Point(6, 30)
        Me.TextDef.Name = "TextDef"
        Me.TextDef.Size = New System.Drawing.Size(90, 29)
        Me.TextDef.TabIndex = 34
        Me.TextDef.Text = "AMPS"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(3, 149)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 20)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Brightness"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton8)
        Me.GroupBox3.Controls.Add(Me.RadioButton7)
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 31)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(172, 115)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Checked = True
        Me.RadioButton8.Location = New System.Drawing.Point(19, 89)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(53, 17)
        Me.RadioButton8.TabIndex = 3
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "White"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(19, 66)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton7.TabIndex = 2
        Me.RadioButton7.Text = "Green"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(19, 43)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.Text = "Red"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(19, 20)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.Text = "Off"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(3, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(125, 20)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Default Colour"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label8.Location = New System.Drawing.Point(216, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 20)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Backlight"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(427, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(379, 461)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(371, 435)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Alarm 1"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label31.Location = New System.Drawing.Point(216, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 20)
        Me.Label31.TabIndex = 21
        Me.Label31.Text = "Alarm 1"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TextOp1But)
        Me.GroupBox9.Controls.Add(Me.TextOp1)
        Me.GroupBox9.Controls.Add(Me.GroupBox18)
        Me.GroupBox9.Controls.Add(Me.Panel3)
        Me.GroupBox9.Controls.Add(Me.Label43)
        Me.GroupBox9.Controls.Add(Me.Label44)
        Me.GroupBox9.Controls.Add(Me.CheckBox3)
        Me.GroupBox9.Controls.Add(Me.Panel7)
        Me.GroupBox9.Controls.Add(Me.CheckBox2)
        Me.GroupBox9.Controls.Add(Me.Panel6)
        Me.GroupBox9.Controls.Add(Me.CheckBox1)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 164)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(357, 264)
        Me.GroupBox9.TabIndex = 20
        Me.GroupBox9.TabStop = False
        '
        'TextOp1But
        '
        Me.TextOp1But.AutoSize = True
        Me.TextOp1But.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TextOp1But.Location = New System.Drawing.Point(127, 214)
        Me.TextOp1But.Name = "TextOp1But"
        Me.TextOp1But.Size = New System.Drawing.Size(35, 23)
        Me.TextOp1But.TabIndex = 46
        Me.TextOp1But.Text = "Edit"
        Me.TextOp1But.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TextOp1But.UseVisualStyleBackColor = True
        '
        'TextOp1
        '
        Me.TextOp1.BackColor = System.Drawing.SystemColors.HighlightText
        Me.TextOp1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TextOp1.Font = New System.Drawing.Font("Courier New", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextOp1.Location = New System.Drawing.Point(31, 210)
        Me.TextOp1.Name = "TextOp1"
        Me.TextOp1.Size = New System.Drawing.Size(90, 29)
        Me.TextOp1.TabIndex = 45
        Me.TextOp1.Text = "SP 1"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Panel9)
        Me.GroupBox18.Controls.Add(Me.Label16)
        Me.GroupBox18.Controls.Add(Me.Label18)
        Me.GroupBox18.Controls.Add(Me.TextBox6)
        Me.GroupBox18.Controls.Add(Me.TrackBar2Label)
        Me.GroupBox18.Controls.Add(Me.TextBox5)
        Me.GroupBox18.Controls.Add(Me.Label22)
        Me.GroupBox18.Controls.Add(Me.Label23)
        Me.GroupBox18.Controls.Add(Me.Label21)
        Me.GroupBox18.Controls.Add(Me.TrackBar2)
        Me.GroupBox18.Location = New System.Drawing.Point(199, 15)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(148, 212)
        Me.GroupBox18.TabIndex = 19
        Me.GroupBox18.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.RadioButton27)
        Me.Panel9.Controls.Add(Me.RadioButton31)
        Me.Panel9.Controls.Add(Me.RadioButton32)
        Me.Panel9.Controls.Add(Me.RadioButton33)
        Me.Panel9.Location = New System.Drawing.Point(6, 28)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(75, 94)
        Me.Panel9.TabIndex = 26
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(3, 72)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(61, 17)
        Me.RadioButton27.TabIndex = 4
        Me.RadioButton27.Text = "Outside"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(3, 49)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton31.TabIndex = 3
        Me.RadioButton31.Text = "Between"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(3, 26)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton32.TabIndex = 2
        Me.RadioButton32.Text = "Below"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Checked = True
        Me.RadioButton33.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(56, 17)
        Me.RadioButton33.TabIndex = 1
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Text = "Above"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(140, 13)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "When the displayed value is"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(101, 73)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(26, 13)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "And"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(90, 50)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(53, 20)
        Me.TextBox6.TabIndex = 28
        '
        'TrackBar2Label
        '
        Me.TrackBar2Label.AutoSize = True
        Me.TrackBar2Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TrackBar2Label.Location = New System.Drawing.Point(57, 185)
        Me.TrackBar2Label.Name = "TrackBar2Label"
        Me.TrackBar2Label.Size = New System.Drawing.Size(23, 15)
        Me.TrackBar2Label.TabIndex = 38
        Me.TrackBar2Label.Text = "5%"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(90, 89)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(53, 20)
        Me.TextBox5.TabIndex = 29
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(107, 183)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(27, 13)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "20%"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 137)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 13)
        Me.Label23.TabIndex = 34
        Me.Label23.Text = "Hysterisis"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 183)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(21, 13)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "0%"
        '
        'TrackBar2
        '
        Me.TrackBar2.LargeChange = 20
        Me.TrackBar2.Location = New System.Drawing.Point(4, 153)
        Me.TrackBar2.Maximum = 20
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(130, 45)
        Me.TrackBar2.SmallChange = 5
        Me.TrackBar2.TabIndex = 35
        Me.TrackBar2.TickFrequency = 2
        Me.TrackBar2.Value = 5
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton11)
        Me.Panel3.Controls.Add(Me.RadioButton12)
        Me.Panel3.Enabled = False
        Me.Panel3.Location = New System.Drawing.Point(55, 102)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(67, 46)
        Me.Panel3.TabIndex = 43
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(3, 26)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton11.TabIndex = 3
        Me.RadioButton11.Tag = ""
        Me.RadioButton11.Text = "Steady"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Checked = True
        Me.RadioButton12.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton12.TabIndex = 2
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = ""
        Me.RadioButton12.Text = "Flash"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(42, 249)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(309, 13)
        Me.Label43.TabIndex = 40
        Me.Label43.Text = "For Backlight and Messages, Output 2 has priority over Output 1"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(6, 249)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(37, 13)
        Me.Label44.TabIndex = 39
        Me.Label44.Text = "NOTE"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(12, 187)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(99, 17)
        Me.CheckBox3.TabIndex = 23
        Me.CheckBox3.Text = "Show Message"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.RadioButton23)
        Me.Panel7.Controls.Add(Me.RadioButton24)
        Me.Panel7.Controls.Add(Me.RadioButton25)
        Me.Panel7.Controls.Add(Me.RadioButton26)
        Me.Panel7.Enabled = False
        Me.Panel7.Location = New System.Drawing.Point(130, 77)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(63, 94)
        Me.Panel7.TabIndex = 22
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(3, 72)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(53, 17)
        Me.RadioButton23.TabIndex = 4
        Me.RadioButton23.Text = "White"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(3, 49)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton24.TabIndex = 3
        Me.RadioButton24.Text = "Green"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(3, 26)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton25.TabIndex = 2
        Me.RadioButton25.Text = "Red"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Checked = True
        Me.RadioButton26.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton26.TabIndex = 1
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Text = "Off"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(12, 77)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox2.TabIndex = 20
        Me.CheckBox2.Text = "Change Backlight"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RadioButton21)
        Me.Panel6.Controls.Add(Me.RadioButton22)
        Me.Panel6.Enabled = False
        Me.Panel6.Location = New System.Drawing.Point(130, 19)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(44, 46)
        Me.Panel6.TabIndex = 19
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(3, 26)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton21.TabIndex = 3
        Me.RadioButton21.Text = "Off"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Checked = True
        Me.RadioButton22.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton22.TabIndex = 2
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Text = "On"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(12, 22)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(116, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Switch SP1 Output"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label38)
        Me.GroupBox8.Controls.Add(Me.Label37)
        Me.GroupBox8.Controls.Add(Me.TextBox10)
        Me.GroupBox8.Controls.Add(Me.TextBox9)
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Controls.Add(Me.Label13)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 85)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(357, 73)
        Me.GroupBox8.TabIndex = 19
        Me.GroupBox8.TabStop = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(301, 45)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(33, 13)
        Me.Label38.TabIndex = 32
        Me.Label38.Text = "Amps"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(301, 23)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(33, 13)
        Me.Label37.TabIndex = 31
        Me.Label37.Text = "Amps"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(242, 44)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(53, 20)
        Me.TextBox10.TabIndex = 30
        Me.TextBox10.Text = "600"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(242, 20)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(53, 20)
        Me.TextBox9.TabIndex = 29
        Me.TextBox9.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(24, 45)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(212, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "20 mA current is equal to displayed value of"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(30, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(206, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "4 mA current is equal to displayed value of"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton19)
        Me.GroupBox7.Controls.Add(Me.RadioButton20)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(172, 73)
        Me.GroupBox7.TabIndex = 18
        Me.GroupBox7.TabStop = False
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Checked = True
        Me.RadioButton19.Location = New System.Drawing.Point(19, 43)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(89, 17)
        Me.RadioButton19.TabIndex = 1
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Text = "Digital Output"
        Me.RadioButton19.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(19, 20)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(105, 17)
        Me.RadioButton20.TabIndex = 0
        Me.RadioButton20.Text = "Analogue Output"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(371, 435)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Alarm 2"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TextOp2But)
        Me.GroupBox10.Controls.Add(Me.TextOp2)
        Me.GroupBox10.Controls.Add(Me.GroupBox19)
        Me.GroupBox10.Controls.Add(Me.Panel1)
        Me.GroupBox10.Controls.Add(Me.Label33)
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.CheckBox4)
        Me.GroupBox10.Controls.Add(Me.Panel12)
        Me.GroupBox10.Controls.Add(Me.CheckBox5)
        Me.GroupBox10.Controls.Add(Me.Panel13)
        Me.GroupBox10.Controls.Add(Me.CheckBox6)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 164)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(357, 264)
        Me.GroupBox10.TabIndex = 24
        Me.GroupBox10.TabStop = False
        '
        'TextOp2But
        '
        Me.TextOp2But.AutoSize = True
        Me.TextOp2But.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TextOp2But.Location = New System.Drawing.Point(127, 214)
        Me.TextOp2But.Name = "TextOp2But"
        Me.TextOp2But.Size = New System.Drawing.Size(35, 23)
        Me.TextOp2But.TabIndex = 47
        Me.TextOp2But.Text = "Edit"
        Me.TextOp2But.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TextOp2But.UseVisualStyleBackColor = True
        '
        'TextOp2
        '
        Me.TextOp2.BackColor = System.Drawing.SystemColors.HighlightText
        Me.TextOp2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TextOp2.Font = New System.Drawing.Font("Courier New", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextOp2.Location = New System.Drawing.Point(31, 210)
        Me.TextOp2.Name = "TextOp2"
        Me.TextOp2.Size = New System.Drawing.Size(90, 29)
        Me.TextOp2.TabIndex = 46
        Me.TextOp2.Text = "SP 2"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Panel10)
        Me.GroupBox19.Controls.Add(Me.Label36)
        Me.GroupBox19.Controls.Add(Me.TrackBar3Label)
        Me.GroupBox19.Controls.Add(Me.Label35)
        Me.GroupBox19.Controls.Add(Me.TextBox8)
        Me.GroupBox19.Controls.Add(Me.Label27)
        Me.GroupBox19.Controls.Add(Me.TextBox7)
        Me.GroupBox19.Controls.Add(Me.Label29)
        Me.GroupBox19.Controls.Add(Me.Label28)
        Me.GroupBox19.Controls.Add(Me.TrackBar3)
        Me.GroupBox19.Location = New System.Drawing.Point(199, 15)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(148, 207)
        Me.GroupBox19.TabIndex = 23
        Me.GroupBox19.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.RadioButton34)
        Me.Panel10.Controls.Add(Me.RadioButton35)
        Me.Panel10.Controls.Add(Me.RadioButton36)
        Me.Panel10.Controls.Add(Me.RadioButton37)
        Me.Panel10.Location = New System.Drawing.Point(6, 28)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(75, 94)
        Me.Panel10.TabIndex = 26
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(3, 72)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(61, 17)
        Me.RadioButton34.TabIndex = 4
        Me.RadioButton34.Text = "Outside"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.Location = New System.Drawing.Point(3, 49)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton35.TabIndex = 3
        Me.RadioButton35.Text = "Between"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(3, 26)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton36.TabIndex = 2
        Me.RadioButton36.Text = "Below"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Checked = True
        Me.RadioButton37.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(56, 17)
        Me.RadioButton37.TabIndex = 1
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Text = "Above"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(3, 12)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(140, 13)
        Me.Label36.TabIndex = 25
        Me.Label36.Text = "When the displayed value is"
        '
        'TrackBar3Label
        '
        Me.TrackBar3Label.AutoSize = True
        Me.TrackBar3Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TrackBar3Label.Location = New System.Drawing.Point(57, 185)
        Me.TrackBar3Label.Name = "TrackBar3Label"
        Me.TrackBar3Label.Size = New System.Drawing.Size(23, 15)
        Me.TrackBar3Label.TabIndex = 38
        Me.TrackBar3Label.Text = "5%"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(101, 73)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 13)
        Me.Label35.TabIndex = 27
        Me.Label35.Text = "And"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(90, 50)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(53, 20)
        Me.TextBox8.TabIndex = 28
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(107, 183)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(27, 13)
        Me.Label27.TabIndex = 37
        Me.Label27.Text = "20%"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(90, 89)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(53, 20)
        Me.TextBox7.TabIndex = 29
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 137)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(51, 13)
        Me.Label29.TabIndex = 34
        Me.Label29.Text = "Hysterisis"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 183)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(21, 13)
        Me.Label28.TabIndex = 36
        Me.Label28.Text = "0%"
        '
        'TrackBar3
        '
        Me.TrackBar3.LargeChange = 20
        Me.TrackBar3.Location = New System.Drawing.Point(4, 153)
        Me.TrackBar3.Maximum = 20
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(130, 45)
        Me.TrackBar3.SmallChange = 5
        Me.TrackBar3.TabIndex = 35
        Me.TrackBar3.TickFrequency = 2
        Me.TrackBar3.Value = 5
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton9)
        Me.Panel1.Controls.Add(Me.RadioButton10)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(55, 102)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(67, 46)
        Me.Panel1.TabIndex = 42
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(3, 26)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton9.TabIndex = 3
        Me.RadioButton9.Tag = ""
        Me.RadioButton9.Text = "Steady"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton10.TabIndex = 2
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = ""
        Me.RadioButton10.Text = "Flash"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(42, 249)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(309, 13)
        Me.Label33.TabIndex = 31
        Me.Label33.Text = "For Backlight and Messages, Output 2 has priority over Output 1"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 249)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(37, 13)
        Me.Label34.TabIndex = 30
        Me.Label34.Text = "NOTE"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(12, 187)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(99, 17)
        Me.CheckBox4.TabIndex = 23
        Me.CheckBox4.Text = "Show Message"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.RadioButton41)
        Me.Panel12.Controls.Add(Me.RadioButton42)
        Me.Panel12.Controls.Add(Me.RadioButton43)
        Me.Panel12.Controls.Add(Me.RadioButton44)
        Me.Panel12.Enabled = False
        Me.Panel12.Location = New System.Drawing.Point(130, 77)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(63, 94)
        Me.Panel12.TabIndex = 22
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(3, 72)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(53, 17)
        Me.RadioButton41.TabIndex = 4
        Me.RadioButton41.Text = "White"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(3, 49)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton42.TabIndex = 3
        Me.RadioButton42.Text = "Green"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(3, 26)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton43.TabIndex = 2
        Me.RadioButton43.Text = "Red"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Checked = True
        Me.RadioButton44.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton44.TabIndex = 1
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Text = "Off"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(12, 77)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox5.TabIndex = 20
        Me.CheckBox5.Text = "Change Backlight"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.RadioButton45)
        Me.Panel13.Controls.Add(Me.RadioButton46)
        Me.Panel13.Enabled = False
        Me.Panel13.Location = New System.Drawing.Point(130, 19)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(44, 46)
        Me.Panel13.TabIndex = 19
        '
        'RadioButton45
        '
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.Location = New System.Drawing.Point(3, 26)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton45.TabIndex = 3
        Me.RadioButton45.Text = "Off"
        Me.RadioButton45.UseVisualStyleBackColor = True
        '
        'RadioButton46
        '
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.Checked = True
        Me.RadioButton46.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton46.TabIndex = 2
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Text = "On"
        Me.RadioButton46.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(12, 22)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(116, 17)
        Me.CheckBox6.TabIndex = 0
        Me.CheckBox6.Text = "Switch SP2 Output"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label32.Location = New System.Drawing.Point(216, 26)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(70, 20)
        Me.Label32.TabIndex = 25
        Me.Label32.Text = "Alarm 2"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label39)
        Me.GroupBox11.Controls.Add(Me.Label40)
        Me.GroupBox11.Controls.Add(Me.TextBox11)
        Me.GroupBox11.Controls.Add(Me.TextBox12)
        Me.GroupBox11.Controls.Add(Me.Label41)
        Me.GroupBox11.Controls.Add(Me.Label42)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 85)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(357, 73)
        Me.GroupBox11.TabIndex = 23
        Me.GroupBox11.TabStop = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(301, 45)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(33, 13)
        Me.Label39.TabIndex = 38
        Me.Label39.Text = "Amps"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(301, 23)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(33, 13)
        Me.Label40.TabIndex = 37
        Me.Label40.Text = "Amps"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(242, 44)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(53, 20)
        Me.TextBox11.TabIndex = 36
        Me.TextBox11.Text = "600"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(242, 20)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(53, 20)
        Me.TextBox12.TabIndex = 35
        Me.TextBox12.Text = "0"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(24, 45)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(212, 13)
        Me.Label41.TabIndex = 34
        Me.Label41.Text = "20 mA current is equal to displayed value of"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(30, 23)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(206, 13)
        Me.Label42.TabIndex = 33
        Me.Label42.Text = "4 mA current is equal to displayed value of"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton49)
        Me.GroupBox12.Controls.Add(Me.RadioButton50)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(172, 73)
        Me.GroupBox12.TabIndex = 22
        Me.GroupBox12.TabStop = False
        '
        'RadioButton49
        '
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Checked = True
        Me.RadioButton49.Location = New System.Drawing.Point(19, 43)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(89, 17)
        Me.RadioButton49.TabIndex = 1
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Text = "Digital Output"
        Me.RadioButton49.UseVisualStyleBackColor = True
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(19, 20)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(105, 17)
        Me.RadioButton50.TabIndex = 0
        Me.RadioButton50.Text = "Analogue Output"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(371, 435)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Backlight"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TrackBar9Label)
        Me.GroupBox4.Controls.Add(Me.TrackBar8Label)
        Me.GroupBox4.Controls.Add(Me.TrackBar1Label)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label63)
        Me.GroupBox4.Controls.Add(Me.TrackBar9)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label64)
        Me.GroupBox4.Controls.Add(Me.Label65)
        Me.GroupBox4.Controls.Add(Me.TrackBar8)
        Me.GroupBox4.Controls.Add(Me.Label66)
        Me.GroupBox4.Controls.Add(Me.Label67)
        Me.GroupBox4.Controls.Add(Me.Label68)
        Me.GroupBox4.Controls.Add(Me.TrackBar1)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 172)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(172, 247)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        '
        'TrackBar9Label
        '
        Me.TrackBar9Label.AutoSize = True
        Me.TrackBar9Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TrackBar9Label.Location = New System.Drawing.Point(68, 224)
        Me.TrackBar9Label.Name = "TrackBar9Label"
        Me.TrackBar9Label.Size = New System.Drawing.Size(23, 15)
        Me.TrackBar9Label.TabIndex = 44
        Me.TrackBar9Label.Text = "5%"
        '
        'TrackBar8Label
        '
        Me.TrackBar8Label.AutoSize = True
        Me.TrackBar8Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TrackBar8Label.Location = New System.Drawing.Point(68, 141)
        Me.TrackBar8Label.Name = "TrackBar8Label"
        Me.TrackBar8Label.Size = New System.Drawing.Size(23, 15)
        Me.TrackBar8Label.TabIndex = 43
        Me.TrackBar8Label.Text = "5%"
        '
        'TrackBar1Label
        '
        Me.TrackBar1Label.AutoSize = True
        Me.TrackBar1Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TrackBar1Label.Location = New System.Drawing.Point(68, 65)
        Me.TrackBar1Label.Name = "TrackBar1Label"
        Me.TrackBar1Label.Size = New System.Drawing.Size(23, 15)
        Me.TrackBar1Label.TabIndex = 42
        Me.TrackBar1Label.Text = "5%"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 175)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Alarm 2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(137, 224)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "High"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 224)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(27, 13)
        Me.Label63.TabIndex = 11
        Me.Label63.Text = "Low"
        '
        'TrackBar9
        '
        Me.TrackBar9.LargeChange = 16
        Me.TrackBar9.Location = New System.Drawing.Point(6, 191)
        Me.TrackBar9.Maximum = 255
        Me.TrackBar9.Name = "TrackBar9"
        Me.TrackBar9.Size = New System.Drawing.Size(160, 45)
        Me.TrackBar9.SmallChange = 16
        Me.TrackBar9.TabIndex = 10
        Me.TrackBar9.TickFrequency = 16
        Me.TrackBar9.Value = 191
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 94)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(49, 13)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Alarm 1"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(137, 143)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(29, 13)
        Me.Label64.TabIndex = 8
        Me.Label64.Text = "High"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(6, 143)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(27, 13)
        Me.Label65.TabIndex = 7
        Me.Label65.Text = "Low"
        '
        'TrackBar8
        '
        Me.TrackBar8.LargeChange = 16
        Me.TrackBar8.Location = New System.Drawing.Point(6, 110)
        Me.TrackBar8.Maximum = 255
        Me.TrackBar8.Name = "TrackBar8"
        Me.TrackBar8.Size = New System.Drawing.Size(160, 45)
        Me.TrackBar8.SmallChange = 16
        Me.TrackBar8.TabIndex = 6
        Me.TrackBar8.TickFrequency = 16
        Me.TrackBar8.Value = 191
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(6, 16)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(48, 13)
        Me.Label66.TabIndex = 5
        Me.Label66.Text = "Default"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(137, 65)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(29, 13)
        Me.Label67.TabIndex = 4
        Me.Label67.Text = "High"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(6, 65)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(27, 13)
        Me.Label68.TabIndex = 3
        Me.Label68.Text = "Low"
        '
        'TrackBar1
        '
        Me.TrackBar1.LargeChange = 16
        Me.TrackBar1.Location = New System.Drawing.Point(6, 32)
        Me.TrackBar1.Maximum = 255
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(160, 45)
        Me.TrackBar1.SmallChange = 16
        Me.TrackBar1.TabIndex = 0
        Me.TrackBar1.TickFrequency = 16
        Me.TrackBar1.Value = 191
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.Label77)
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.GroupBox15)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.GroupBox14)
        Me.TabPage3.Controls.Add(Me.Label49)
        Me.TabPage3.Controls.Add(Me.lstResults)
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(371, 435)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Response"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(8, 406)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(123, 13)
        Me.Label77.TabIndex = 26
        Me.Label77.Text = "All times are approximate"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label53.Location = New System.Drawing.Point(216, 26)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(90, 20)
        Me.Label53.TabIndex = 24
        Me.Label53.Text = "Response"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.TrackBar7Label)
        Me.GroupBox15.Controls.Add(Me.Label50)
        Me.GroupBox15.Controls.Add(Me.Label51)
        Me.GroupBox15.Controls.Add(Me.TrackBar7)
        Me.GroupBox15.Enabled = False
        Me.GroupBox15.Location = New System.Drawing.Point(7, 328)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(172, 68)
        Me.GroupBox15.TabIndex = 23
        Me.GroupBox15.TabStop = False
        '
        'TrackBar7Label
        '
        Me.TrackBar7Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TrackBar7Label.Location = New System.Drawing.Point(35, 50)
        Me.TrackBar7Label.Name = "TrackBar7Label"
        Me.TrackBar7Label.Size = New System.Drawing.Size(100, 15)
        Me.TrackBar7Label.TabIndex = 40
        Me.TrackBar7Label.Text = "5%"
        Me.TrackBar7Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(139, 50)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(30, 13)
        Me.Label50.TabIndex = 4
        Me.Label50.Text = "Slow"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(6, 50)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(27, 13)
        Me.Label51.TabIndex = 3
        Me.Label51.Text = "Fast"
        '
        'TrackBar7
        '
        Me.TrackBar7.LargeChange = 1
        Me.TrackBar7.Location = New System.Drawing.Point(6, 15)
        Me.TrackBar7.Maximum = 8
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.Size = New System.Drawing.Size(160, 45)
        Me.TrackBar7.TabIndex = 0
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Enabled = False
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(5, 308)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(82, 20)
        Me.Label52.TabIndex = 22
        Me.Label52.Text = "Peak Bar"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.TrackBar6Label)
        Me.GroupBox14.Controls.Add(Me.Label47)
        Me.GroupBox14.Controls.Add(Me.Label48)
        Me.GroupBox14.Controls.Add(Me.TrackBar6)
        Me.GroupBox14.Location = New System.Drawing.Point(5, 226)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(172, 68)
        Me.GroupBox14.TabIndex = 21
        Me.GroupBox14.TabStop = False
        '
        'TrackBar6Label
        '
        Me.TrackBar6Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TrackBar6Label.Location = New System.Drawing.Point(35, 50)
        Me.TrackBar6Label.Name = "TrackBar6Label"
        Me.TrackBar6Label.Size = New System.Drawing.Size(100, 15)
        Me.TrackBar6Label.TabIndex = 40
        Me.TrackBar6Label.Text = "5%"
        Me.TrackBar6Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(139, 50)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(30, 13)
        Me.Label47.TabIndex = 4
        Me.Label47.Text = "Slow"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 50)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(27, 13)
        Me.Label48.TabIndex = 3
        Me.Label48.Text = "Fast"
        '
        'TrackBar6
        '
        Me.TrackBar6.LargeChange = 1
        Me.TrackBar6.Location = New System.Drawing.Point(6, 15)
        Me.TrackBar6.Maximum = 250
        Me.TrackBar6.Name = "TrackBar6"
        Me.TrackBar6.Size = New System.Drawing.Size(160, 45)
        Me.TrackBar6.TabIndex = 0
        Me.TrackBar6.TickFrequency = 10
        Me.TrackBar6.Value = 2
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(3, 206)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(55, 20)
        Me.Label49.TabIndex = 20
        Me.Label49.Text = "Alarm"
        '
        'lstResults
        '
        Me.lstResults.FormattingEnabled = True
        Me.lstResults.Location = New System.Drawing.Point(185, 80)
        Me.lstResults.Name = "lstResults"
        Me.lstResults.Size = New System.Drawing.Size(178, 329)
        Me.lstResults.TabIndex = 19
        Me.lstResults.Visible = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.TrackBar5Label)
        Me.GroupBox13.Controls.Add(Me.Label30)
        Me.GroupBox13.Controls.Add(Me.Label45)
        Me.GroupBox13.Controls.Add(Me.TrackBar5)
        Me.GroupBox13.Location = New System.Drawing.Point(5, 128)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(172, 68)
        Me.GroupBox13.TabIndex = 18
        Me.GroupBox13.TabStop = False
        '
        'TrackBar5Label
        '
        Me.TrackBar5Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TrackBar5Label.Location = New System.Drawing.Point(35, 50)
        Me.TrackBar5Label.Name = "TrackBar5Label"
        Me.TrackBar5Label.Size = New System.Drawing.Size(100, 15)
        Me.TrackBar5Label.TabIndex = 40
        Me.TrackBar5Label.Text = "5%"
        Me.TrackBar5Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(139, 50)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(30, 13)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "Slow"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 50)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(27, 13)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "Fast"
        '
        'TrackBar5
        '
        Me.TrackBar5.LargeChange = 1
        Me.TrackBar5.Location = New System.Drawing.Point(6, 15)
        Me.TrackBar5.Maximum = 250
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Size = New System.Drawing.Size(160, 45)
        Me.TrackBar5.TabIndex = 0
        Me.TrackBar5.TickFrequency = 10
        Me.TrackBar5.Value = 2
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(3, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 20)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "4 Digit"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(3, 108)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(92, 20)
        Me.Label46.TabIndex = 17
        Me.Label46.Text = "Bar Graph"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TrackBar4Label)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.TrackBar4)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 31)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(172, 68)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.TabStop = False
        '
        'TrackBar4Label
        '
        Me.TrackBar4Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TrackBar4Label.Location = New System.Drawing.Point(35, 50)
        Me.TrackBar4Label.Name = "TrackBar4Label"
        Me.TrackBar4Label.Size = New System.Drawing.Size(100, 15)
        Me.TrackBar4Label.TabIndex = 40
        Me.TrackBar4Label.Text = "5%"
        Me.TrackBar4Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(139, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 13)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Slow"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 50)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 13)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Fast"
        '
        'TrackBar4
        '
        Me.TrackBar4.LargeChange = 1
        Me.TrackBar4.Location = New System.Drawing.Point(6, 15)
        Me.TrackBar4.Maximum = 250
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(160, 45)
        Me.TrackBar4.TabIndex = 0
        Me.TrackBar4.TickFrequency = 10
        Me.TrackBar4.Value = 8
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 492)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(806, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(71, 17)
        Me.ToolStripStatusLabel1.Text = "APM Status:"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(79, 17)
        Me.ToolStripStatusLabel2.Text = "Disconnected"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.APMToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(806, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.ToolStripSeparator2, Me.LoadFactoryDefaultsToolStripMenuItem, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.OpenToolStripMenuItem.Text = "&Open Configuration File"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(198, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.SaveToolStripMenuItem.Text = "&Save Configuration File"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(198, 6)
        '
        'LoadFactoryDefaultsToolStripMenuItem
        '
        Me.LoadFactoryDefaultsToolStripMenuItem.Name = "LoadFactoryDefaultsToolStripMenuItem"
        Me.LoadFactoryDefaultsToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.LoadFactoryDefaultsToolStripMenuItem.Text = "&Load Factory Defaults"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(198, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'APMToolStripMenuItem
        '
        Me.APMToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveToolStripMenuItem1})
        Me.APMToolStripMenuItem.Name = "APMToolStripMenuItem"
        Me.APMToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.APMToolStripMenuItem.Text = "&APM"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.LoadToolStripMenuItem.Text = "&Read  Configuration From APM"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(237, 6)
        '
        'SaveToolStripMenuItem1
        '
        Me.SaveToolStripMenuItem1.Name = "SaveToolStripMenuItem1"
        Me.SaveToolStripMenuItem1.Size = New System.Drawing.Size(240, 22)
        Me.SaveToolStripMenuItem1.Text = "&Write  Configuration To APM"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutDorderiaConfiguratorToolStripMenuItem1})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "Abo&ut"
        '
        'AboutDorderiaConfiguratorToolStripMenuItem1
        '
        Me.AboutDorderiaConfiguratorToolStripMenuItem1.Name = "AboutDorderiaConfiguratorToolStripMenuItem1"
        Me.AboutDorderiaConfiguratorToolStripMenuItem1.Size = New System.Drawing.Size(207, 22)
        Me.AboutDorderiaConfiguratorToolStripMenuItem1.Text = "&About APM Configurator"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(806, 514)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dorderia Rate APM Configurator"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GB_TB_F.ResumeLayout(False)
        Me.GB_TB_F.PerformLayout()
        Me.GB_TB_T.ResumeLayout(False)
        Me.GB_TB_T.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
