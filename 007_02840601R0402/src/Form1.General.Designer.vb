Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.TB_Cal_AC_UgainA = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.TB_Cal_AC_UoffsetA = New System.Windows.Forms.TextBox()
        Me.TB_Cal_AC_UgainC = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TB_Cal_AC_UgainB = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_ReadFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_WriteFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.LoadFactoryDefaultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.APMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_ReadAPM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_WriteAPM = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutDorderiaConfiguratorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableFullConfiguratorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Btn_RestoreAPM = New System.Windows.Forms.Button()
        Me.Btn_ReadAPM_WriteFile = New System.Windows.Forms.Button()
        Me.Btn_ReadFile_WriteAPM = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPageGeneral.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.Track_Gen_Intensity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.Track_Gen_Alarm_Intensity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Gen_Dig_Output.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GB_Gen_Network.SuspendLayout()
        Me.GB_Gen_Network_CT.SuspendLayout()
        Me.TabPageParam.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.TabPageAin.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.TabPageAout.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GB_AO_R.SuspendLayout()
        Me.TabPageAlm.SuspendLayout()
        CType(Me.PicB_Alm_10_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB_Alm_9_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB_Alm_8_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB_Alm_7_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB_Alm_6_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB_Alm_5_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB_Alm_4_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB_Alm_3_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB_Alm_2_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB_Alm_1_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TC_Alm.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GB_Alm_1_D.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Pnl_Alm_1_D_Ctrl.SuspendLayout()
        Me.GB_Alm_1_S.SuspendLayout()
        Me.GB_Alm_1_A.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel_Alm_1_A_LED_Col.SuspendLayout()
        Me.Panel_Alm_1_A_LED_Flash.SuspendLayout()
        Me.GB_Alm_1_T.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel_Alm_1_T_V_H_Hys.SuspendLayout()
        CType(Me.Track_Alm_1_T_V_H_Value, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel_Alm_1_T_V_D_Val.SuspendLayout()
        Me.Panel_Alm_1_T_V_H_Val.SuspendLayout()
        Me.TabPageResponse.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPageModbusRTU.SuspendLayout()
        Me.GB_Mod_Rtu_RC.SuspendLayout()
        Me.TabPageModbusReg.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.TabPageCal.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageGeneral)
        Me.TabControl1.Controls.Add(Me.TabPageParam)
        Me.TabControl1.Controls.Add(Me.TabPageAin)
        Me.TabControl1.Controls.Add(Me.TabPageAout)
        Me.TabControl1.Controls.Add(Me.TabPageAlm)
        Me.TabControl1.Controls.Add(Me.TabPageResponse)
        Me.TabControl1.Controls.Add(Me.TabPageModbusRTU)
        Me.TabControl1.Controls.Add(Me.TabPageModbusReg)
        Me.TabControl1.Controls.Add(Me.TabPageCal)
        Me.TabControl1.Location = New System.Drawing.Point(8, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(819, 461)
        Me.TabControl1.TabIndex = 1
        '
        'TabPageGeneral
        '
        Me.TabPageGeneral.Controls.Add(Me.GroupBox28)
        Me.TabPageGeneral.Controls.Add(Me.Label210)
        Me.TabPageGeneral.Controls.Add(Me.Label6)
        Me.TabPageGeneral.Controls.Add(Me.GroupBox25)
        Me.TabPageGeneral.Controls.Add(Me.GB_Gen_Dig_Output)
        Me.TabPageGeneral.Controls.Add(Me.LB_Gen_Dig_Output)
        Me.TabPageGeneral.Controls.Add(Me.Label11)
        Me.TabPageGeneral.Controls.Add(Me.GroupBox3)
        Me.TabPageGeneral.Controls.Add(Me.GB_Gen_Network)
        Me.TabPageGeneral.Controls.Add(Me.Label2)
        Me.TabPageGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TabPageGeneral.Name = "TabPageGeneral"
        Me.TabPageGeneral.Size = New System.Drawing.Size(811, 435)
        Me.TabPageGeneral.TabIndex = 8
        Me.TabPageGeneral.Text = "General"
        Me.TabPageGeneral.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.RB_Gen_Energy_KVAH)
        Me.GroupBox28.Controls.Add(Me.RB_Gen_Energy_KWH)
        Me.GroupBox28.Controls.Add(Me.RB_Gen_Energy_Off)
        Me.GroupBox28.Location = New System.Drawing.Point(30, 250)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(150, 110)
        Me.GroupBox28.TabIndex = 53
        Me.GroupBox28.TabStop = False
        '
        'RB_Gen_Energy_KVAH
        '
        Me.RB_Gen_Energy_KVAH.AutoSize = True
        Me.RB_Gen_Energy_KVAH.Checked = True
        Me.RB_Gen_Energy_KVAH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gen_Energy_KVAH.Location = New System.Drawing.Point(20, 80)
        Me.RB_Gen_Energy_KVAH.Name = "RB_Gen_Energy_KVAH"
        Me.RB_Gen_Energy_KVAH.Size = New System.Drawing.Size(54, 17)
        Me.RB_Gen_Energy_KVAH.TabIndex = 16
        Me.RB_Gen_Energy_KVAH.TabStop = True
        Me.RB_Gen_Energy_KVAH.Text = "KVAH"
        Me.RB_Gen_Energy_KVAH.UseVisualStyleBackColor = True
        '
        'RB_Gen_Energy_KWH
        '
        Me.RB_Gen_Energy_KWH.AutoSize = True
        Me.RB_Gen_Energy_KWH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gen_Energy_KWH.Location = New System.Drawing.Point(20, 50)
        Me.RB_Gen_Energy_KWH.Name = "RB_Gen_Energy_KWH"
        Me.RB_Gen_Energy_KWH.Size = New System.Drawing.Size(51, 17)
        Me.RB_Gen_Energy_KWH.TabIndex = 15
        Me.RB_Gen_Energy_KWH.Text = "KWH"
        Me.RB_Gen_Energy_KWH.UseVisualStyleBackColor = True
        '
        'RB_Gen_Energy_Off
        '
        Me.RB_Gen_Energy_Off.AutoSize = True
        Me.RB_Gen_Energy_Off.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gen_Energy_Off.Location = New System.Drawing.Point(20, 20)
        Me.RB_Gen_Energy_Off.Name = "RB_Gen_Energy_Off"
        Me.RB_Gen_Energy_Off.Size = New System.Drawing.Size(39, 17)
        Me.RB_Gen_Energy_Off.TabIndex = 14
        Me.RB_Gen_Energy_Off.Text = "Off"
        Me.RB_Gen_Energy_Off.UseVisualStyleBackColor = True
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label210.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label210.Location = New System.Drawing.Point(30, 230)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(128, 20)
        Me.Label210.TabIndex = 52
        Me.Label210.Text = "Energy Display"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(390, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(141, 20)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Display Intensity"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.GroupBox8)
        Me.GroupBox25.Controls.Add(Me.GroupBox9)
        Me.GroupBox25.Controls.Add(Me.Label85)
        Me.GroupBox25.Controls.Add(Me.Label38)
        Me.GroupBox25.Location = New System.Drawing.Point(390, 40)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(391, 167)
        Me.GroupBox25.TabIndex = 50
        Me.GroupBox25.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Lab_Gen_Intensity)
        Me.GroupBox8.Controls.Add(Me.Label79)
        Me.GroupBox8.Controls.Add(Me.Label84)
        Me.GroupBox8.Controls.Add(Me.Track_Gen_Intensity)
        Me.GroupBox8.Location = New System.Drawing.Point(15, 40)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(170, 110)
        Me.GroupBox8.TabIndex = 37
        Me.GroupBox8.TabStop = False
        '
        'Lab_Gen_Intensity
        '
        Me.Lab_Gen_Intensity.AutoSize = True
        Me.Lab_Gen_Intensity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_Gen_Intensity.Location = New System.Drawing.Point(68, 65)
        Me.Lab_Gen_Intensity.Name = "Lab_Gen_Intensity"
        Me.Lab_Gen_Intensity.Size = New System.Drawing.Size(23, 15)
        Me.Lab_Gen_Intensity.TabIndex = 39
        Me.Lab_Gen_Intensity.Text = "5%"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(137, 65)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(29, 13)
        Me.Label79.TabIndex = 4
        Me.Label79.Text = "High"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(6, 65)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(27, 13)
        Me.Label84.TabIndex = 3
        Me.Label84.Text = "Low"
        '
        'Track_Gen_Intensity
        '
        Me.Track_Gen_Intensity.BackColor = System.Drawing.Color.White
        Me.Track_Gen_Intensity.LargeChange = 10
        Me.Track_Gen_Intensity.Location = New System.Drawing.Point(6, 32)
        Me.Track_Gen_Intensity.Maximum = 100
        Me.Track_Gen_Intensity.Name = "Track_Gen_Intensity"
        Me.Track_Gen_Intensity.Size = New System.Drawing.Size(160, 45)
        Me.Track_Gen_Intensity.TabIndex = 24
        Me.Track_Gen_Intensity.TickFrequency = 16
        Me.Track_Gen_Intensity.Value = 100
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Lab_Gen_Alarm_Intensity)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.Label37)
        Me.GroupBox9.Controls.Add(Me.Track_Gen_Alarm_Intensity)
        Me.GroupBox9.Location = New System.Drawing.Point(200, 40)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(170, 110)
        Me.GroupBox9.TabIndex = 47
        Me.GroupBox9.TabStop = False
        '
        'Lab_Gen_Alarm_Intensity
        '
        Me.Lab_Gen_Alarm_Intensity.AutoSize = True
        Me.Lab_Gen_Alarm_Intensity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_Gen_Alarm_Intensity.Location = New System.Drawing.Point(68, 65)
        Me.Lab_Gen_Alarm_Intensity.Name = "Lab_Gen_Alarm_Intensity"
        Me.Lab_Gen_Alarm_Intensity.Size = New System.Drawing.Size(23, 15)
        Me.Lab_Gen_Alarm_Intensity.TabIndex = 39
        Me.Lab_Gen_Alarm_Intensity.Text = "5%"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(137, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "High"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 65)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(27, 13)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "Low"
        '
        'Track_Gen_Alarm_Intensity
        '
        Me.Track_Gen_Alarm_Intensity.BackColor = System.Drawing.Color.White
        Me.Track_Gen_Alarm_Intensity.LargeChange = 10
        Me.Track_Gen_Alarm_Intensity.Location = New System.Drawing.Point(6, 32)
        Me.Track_Gen_Alarm_Intensity.Maximum = 100
        Me.Track_Gen_Alarm_Intensity.Name = "Track_Gen_Alarm_Intensity"
        Me.Track_Gen_Alarm_Intensity.Size = New System.Drawing.Size(160, 45)
        Me.Track_Gen_Alarm_Intensity.TabIndex = 24
        Me.Track_Gen_Alarm_Intensity.TickFrequency = 16
        Me.Track_Gen_Alarm_Intensity.Value = 100
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label85.Location = New System.Drawing.Point(15, 20)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(68, 20)
        Me.Label85.TabIndex = 36
        Me.Label85.Text = "Default"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(200, 20)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(55, 20)
        Me.Label38.TabIndex = 46
        Me.Label38.Text = "Alarm"
        '
        'GB_Gen_Dig_Output
        '
        Me.GB_Gen_Dig_Output.Controls.Add(Me.GroupBox16)
        Me.GB_Gen_Dig_Output.Controls.Add(Me.Label1)
        Me.GB_Gen_Dig_Output.Controls.Add(Me.Label4)
        Me.GB_Gen_Dig_Output.Controls.Add(Me.GroupBox6)
        Me.GB_Gen_Dig_Output.Controls.Add(Me.Label5)
        Me.GB_Gen_Dig_Output.Controls.Add(Me.GroupBox10)
        Me.GB_Gen_Dig_Output.Location = New System.Drawing.Point(210, 250)
        Me.GB_Gen_Dig_Output.Name = "GB_Gen_Dig_Output"
        Me.GB_Gen_Dig_Output.Size = New System.Drawing.Size(571, 143)
        Me.GB_Gen_Dig_Output.TabIndex = 49
        Me.GB_Gen_Dig_Output.TabStop = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RB_Gen_Dout_3_NC)
        Me.GroupBox16.Controls.Add(Me.RB_Gen_Dout_3_NO)
        Me.GroupBox16.Location = New System.Drawing.Point(400, 36)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(150, 70)
        Me.GroupBox16.TabIndex = 45
        Me.GroupBox16.TabStop = False
        '
        'RB_Gen_Dout_3_NC
        '
        Me.RB_Gen_Dout_3_NC.AutoSize = True
        Me.RB_Gen_Dout_3_NC.Location = New System.Drawing.Point(20, 40)
        Me.RB_Gen_Dout_3_NC.Name = "RB_Gen_Dout_3_NC"
        Me.RB_Gen_Dout_3_NC.Size = New System.Drawing.Size(124, 17)
        Me.RB_Gen_Dout_3_NC.TabIndex = 18
        Me.RB_Gen_Dout_3_NC.TabStop = True
        Me.RB_Gen_Dout_3_NC.Text = "Normally Closed (NC)"
        Me.RB_Gen_Dout_3_NC.UseVisualStyleBackColor = True
        '
        'RB_Gen_Dout_3_NO
        '
        Me.RB_Gen_Dout_3_NO.AutoSize = True
        Me.RB_Gen_Dout_3_NO.Checked = True
        Me.RB_Gen_Dout_3_NO.Location = New System.Drawing.Point(20, 20)
        Me.RB_Gen_Dout_3_NO.Name = "RB_Gen_Dout_3_NO"
        Me.RB_Gen_Dout_3_NO.Size = New System.Drawing.Size(119, 17)
        Me.RB_Gen_Dout_3_NO.TabIndex = 17
        Me.RB_Gen_Dout_3_NO.TabStop = True
        Me.RB_Gen_Dout_3_NO.Text = "Normally Open (NO)"
        Me.RB_Gen_Dout_3_NO.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(400, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 20)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "OP3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(20, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 20)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "OP1"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RB_Gen_Dout_1_NC)
        Me.GroupBox6.Controls.Add(Me.RB_Gen_Dout_1_NO)
        Me.GroupBox6.Location = New System.Drawing.Point(20, 36)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(150, 70)
        Me.GroupBox6.TabIndex = 41
        Me.GroupBox6.TabStop = False
        '
        'RB_Gen_Dout_1_NC
        '
        Me.RB_Gen_Dout_1_NC.AutoSize = True
        Me.RB_Gen_Dout_1_NC.Location = New System.Drawing.Point(20, 40)
        Me.RB_Gen_Dout_1_NC.Name = "RB_Gen_Dout_1_NC"
        Me.RB_Gen_Dout_1_NC.Size = New System.Drawing.Size(124, 17)
        Me.RB_Gen_Dout_1_NC.TabIndex = 18
        Me.RB_Gen_Dout_1_NC.TabStop = True
        Me.RB_Gen_Dout_1_NC.Text = "Normally Closed (NC)"
        Me.RB_Gen_Dout_1_NC.UseVisualStyleBackColor = True
        '
        'RB_Gen_Dout_1_NO
        '
        Me.RB_Gen_Dout_1_NO.AutoSize = True
        Me.RB_Gen_Dout_1_NO.Checked = True
        Me.RB_Gen_Dout_1_NO.Location = New System.Drawing.Point(20, 20)
        Me.RB_Gen_Dout_1_NO.Name = "RB_Gen_Dout_1_NO"
        Me.RB_Gen_Dout_1_NO.Size = New System.Drawing.Size(119, 17)
        Me.RB_Gen_Dout_1_NO.TabIndex = 17
        Me.RB_Gen_Dout_1_NO.TabStop = True
        Me.RB_Gen_Dout_1_NO.Text = "Normally Open (NO)"
        Me.RB_Gen_Dout_1_NO.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(210, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 20)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "OP2"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RB_Gen_Dout_2_NC)
        Me.GroupBox10.Controls.Add(Me.RB_Gen_Dout_2_NO)
        Me.GroupBox10.Location = New System.Drawing.Point(210, 36)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(150, 70)
        Me.GroupBox10.TabIndex = 43
        Me.GroupBox10.TabStop = False
        '
        'RB_Gen_Dout_2_NC
        '
        Me.RB_Gen_Dout_2_NC.AutoSize = True
        Me.RB_Gen_Dout_2_NC.Location = New System.Drawing.Point(20, 40)
        Me.RB_Gen_Dout_2_NC.Name = "RB_Gen_Dout_2_NC"
        Me.RB_Gen_Dout_2_NC.Size = New System.Drawing.Size(124, 17)
        Me.RB_Gen_Dout_2_NC.TabIndex = 18
        Me.RB_Gen_Dout_2_NC.TabStop = True
        Me.RB_Gen_Dout_2_NC.Text = "Normally Closed (NC)"
        Me.RB_Gen_Dout_2_NC.UseVisualStyleBackColor = True
        '
        'RB_Gen_Dout_2_NO
        '
        Me.RB_Gen_Dout_2_NO.AutoSize = True
        Me.RB_Gen_Dout_2_NO.Checked = True
        Me.RB_Gen_Dout_2_NO.Location = New System.Drawing.Point(20, 20)
        Me.RB_Gen_Dout_2_NO.Name = "RB_Gen_Dout_2_NO"
        Me.RB_Gen_Dout_2_NO.Size = New System.Drawing.Size(119, 17)
        Me.RB_Gen_Dout_2_NO.TabIndex = 17
        Me.RB_Gen_Dout_2_NO.TabStop = True
        Me.RB_Gen_Dout_2_NO.Text = "Normally Open (NO)"
        Me.RB_Gen_Dout_2_NO.UseVisualStyleBackColor = True
        '
        'LB_Gen_Dig_Output
        '
        Me.LB_Gen_Dig_Output.AutoSize = True
        Me.LB_Gen_Dig_Output.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Gen_Dig_Output.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_Gen_Dig_Output.Location = New System.Drawing.Point(210, 230)
        Me.LB_Gen_Dig_Output.Name = "LB_Gen_Dig_Output"
        Me.LB_Gen_Dig_Output.Size = New System.Drawing.Size(120, 20)
        Me.LB_Gen_Dig_Output.TabIndex = 48
        Me.LB_Gen_Dig_Output.Text = "Digital Output"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(210, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 20)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Default Color"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RB_Gen_DC_White)
        Me.GroupBox3.Controls.Add(Me.RB_Gen_DC_Off)
        Me.GroupBox3.Controls.Add(Me.RB_Gen_DC_Green)
        Me.GroupBox3.Controls.Add(Me.RB_Gen_DC_Red)
        Me.GroupBox3.Location = New System.Drawing.Point(210, 40)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(150, 110)
        Me.GroupBox3.TabIndex = 35
        Me.GroupBox3.TabStop = False
        '
        'RB_Gen_DC_White
        '
        Me.RB_Gen_DC_White.AutoSize = True
        Me.RB_Gen_DC_White.Location = New System.Drawing.Point(20, 20)
        Me.RB_Gen_DC_White.Name = "RB_Gen_DC_White"
        Me.RB_Gen_DC_White.Size = New System.Drawing.Size(53, 17)
        Me.RB_Gen_DC_White.TabIndex = 20
        Me.RB_Gen_DC_White.Text = "White"
        Me.RB_Gen_DC_White.UseVisualStyleBackColor = True
        '
        'RB_Gen_DC_Off
        '
        Me.RB_Gen_DC_Off.AutoSize = True
        Me.RB_Gen_DC_Off.Location = New System.Drawing.Point(20, 80)
        Me.RB_Gen_DC_Off.Name = "RB_Gen_DC_Off"
        Me.RB_Gen_DC_Off.Size = New System.Drawing.Size(39, 17)
        Me.RB_Gen_DC_Off.TabIndex = 19
        Me.RB_Gen_DC_Off.Text = "Off"
        Me.RB_Gen_DC_Off.UseVisualStyleBackColor = True
        '
        'RB_Gen_DC_Green
        '
        Me.RB_Gen_DC_Green.AutoSize = True
        Me.RB_Gen_DC_Green.Checked = True
        Me.RB_Gen_DC_Green.Location = New System.Drawing.Point(20, 40)
        Me.RB_Gen_DC_Green.Name = "RB_Gen_DC_Green"
        Me.RB_Gen_DC_Green.Size = New System.Drawing.Size(54, 17)
        Me.RB_Gen_DC_Green.TabIndex = 16
        Me.RB_Gen_DC_Green.TabStop = True
        Me.RB_Gen_DC_Green.Text = "Green"
        Me.RB_Gen_DC_Green.UseVisualStyleBackColor = True
        '
        'RB_Gen_DC_Red
        '
        Me.RB_Gen_DC_Red.AutoSize = True
        Me.RB_Gen_DC_Red.Location = New System.Drawing.Point(20, 60)
        Me.RB_Gen_DC_Red.Name = "RB_Gen_DC_Red"
        Me.RB_Gen_DC_Red.Size = New System.Drawing.Size(45, 17)
        Me.RB_Gen_DC_Red.TabIndex = 15
        Me.RB_Gen_DC_Red.Text = "Red"
        Me.RB_Gen_DC_Red.UseVisualStyleBackColor = True
        '
        'GB_Gen_Network
        '
        Me.GB_Gen_Network.Controls.Add(Me.GB_Gen_Network_CT)
        Me.GB_Gen_Network.Controls.Add(Me.RB_Gen_Net_3_Phase)
        Me.GB_Gen_Network.Controls.Add(Me.RB_Gen_Net_2_Phase)
        Me.GB_Gen_Network.Controls.Add(Me.RB_Gen_Net_1_Phase)
        Me.GB_Gen_Network.Location = New System.Drawing.Point(30, 40)
        Me.GB_Gen_Network.Name = "GB_Gen_Network"
        Me.GB_Gen_Network.Size = New System.Drawing.Size(150, 187)
        Me.GB_Gen_Network.TabIndex = 28
        Me.GB_Gen_Network.TabStop = False
        '
        'GB_Gen_Network_CT
        '
        Me.GB_Gen_Network_CT.Controls.Add(Me.RB_Gen_Net_3_CT)
        Me.GB_Gen_Network_CT.Controls.Add(Me.RB_Gen_Net_1_CT)
        Me.GB_Gen_Network_CT.Location = New System.Drawing.Point(9, 105)
        Me.GB_Gen_Network_CT.Name = "GB_Gen_Network_CT"
        Me.GB_Gen_Network_CT.Size = New System.Drawing.Size(130, 74)
        Me.GB_Gen_Network_CT.TabIndex = 17
        Me.GB_Gen_Network_CT.TabStop = False
        '
        'RB_Gen_Net_3_CT
        '
        Me.RB_Gen_Net_3_CT.AutoSize = True
        Me.RB_Gen_Net_3_CT.Checked = True
        Me.RB_Gen_Net_3_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gen_Net_3_CT.Location = New System.Drawing.Point(11, 49)
        Me.RB_Gen_Net_3_CT.Name = "RB_Gen_Net_3_CT"
        Me.RB_Gen_Net_3_CT.Size = New System.Drawing.Size(77, 17)
        Me.RB_Gen_Net_3_CT.TabIndex = 18
        Me.RB_Gen_Net_3_CT.TabStop = True
        Me.RB_Gen_Net_3_CT.Text = "Three CT's"
        Me.RB_Gen_Net_3_CT.UseVisualStyleBackColor = True
        '
        'RB_Gen_Net_1_CT
        '
        Me.RB_Gen_Net_1_CT.AutoSize = True
        Me.RB_Gen_Net_1_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gen_Net_1_CT.Location = New System.Drawing.Point(11, 19)
        Me.RB_Gen_Net_1_CT.Name = "RB_Gen_Net_1_CT"
        Me.RB_Gen_Net_1_CT.Size = New System.Drawing.Size(62, 17)
        Me.RB_Gen_Net_1_CT.TabIndex = 17
        Me.RB_Gen_Net_1_CT.Text = "One CT"
        Me.RB_Gen_Net_1_CT.UseVisualStyleBackColor = True
        '
        'RB_Gen_Net_3_Phase
        '
        Me.RB_Gen_Net_3_Phase.AutoSize = True
        Me.RB_Gen_Net_3_Phase.Checked = True
        Me.RB_Gen_Net_3_Phase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gen_Net_3_Phase.Location = New System.Drawing.Point(20, 80)
        Me.RB_Gen_Net_3_Phase.Name = "RB_Gen_Net_3_Phase"
        Me.RB_Gen_Net_3_Phase.Size = New System.Drawing.Size(86, 17)
        Me.RB_Gen_Net_3_Phase.TabIndex = 16
        Me.RB_Gen_Net_3_Phase.TabStop = True
        Me.RB_Gen_Net_3_Phase.Text = "Three Phase"
        Me.RB_Gen_Net_3_Phase.UseVisualStyleBackColor = True
        '
        'RB_Gen_Net_2_Phase
        '
        Me.RB_Gen_Net_2_Phase.AutoSize = True
        Me.RB_Gen_Net_2_Phase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gen_Net_2_Phase.Location = New System.Drawing.Point(20, 50)
        Me.RB_Gen_Net_2_Phase.Name = "RB_Gen_Net_2_Phase"
        Me.RB_Gen_Net_2_Phase.Size = New System.Drawing.Size(78, 17)
        Me.RB_Gen_Net_2_Phase.TabIndex = 15
        Me.RB_Gen_Net_2_Phase.Text = "Split Phase"
        Me.RB_Gen_Net_2_Phase.UseVisualStyleBackColor = True
        '
        'RB_Gen_Net_1_Phase
        '
        Me.RB_Gen_Net_1_Phase.AutoSize = True
        Me.RB_Gen_Net_1_Phase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gen_Net_1_Phase.Location = New System.Drawing.Point(20, 20)
        Me.RB_Gen_Net_1_Phase.Name = "RB_Gen_Net_1_Phase"
        Me.RB_Gen_Net_1_Phase.Size = New System.Drawing.Size(87, 17)
        Me.RB_Gen_Net_1_Phase.TabIndex = 14
        Me.RB_Gen_Net_1_Phase.Text = "Single Phase"
        Me.RB_Gen_Net_1_Phase.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(30, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 20)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Network"
        '
        'TabPageParam
        '
        Me.TabPageParam.Controls.Add(Me.Panel38)
        Me.TabPageParam.Controls.Add(Me.Panel28)
        Me.TabPageParam.Controls.Add(Me.GroupBox18)
        Me.TabPageParam.Controls.Add(Me.GroupBox20)
        Me.TabPageParam.Controls.Add(Me.GroupBox19)
        Me.TabPageParam.Controls.Add(Me.LB_Param_PDC_AutoScroll)
        Me.TabPageParam.Controls.Add(Me.GroupBox15)
        Me.TabPageParam.Controls.Add(Me.GroupBox21)
        Me.TabPageParam.Controls.Add(Me.Panel29)
        Me.TabPageParam.Controls.Add(Me.Panel32)
        Me.TabPageParam.Controls.Add(Me.Panel36)
        Me.TabPageParam.Controls.Add(Me.Panel37)
        Me.TabPageParam.Location = New System.Drawing.Point(4, 22)
        Me.TabPageParam.Name = "TabPageParam"
        Me.TabPageParam.Size = New System.Drawing.Size(811, 435)
        Me.TabPageParam.TabIndex = 13
        Me.TabPageParam.Text = "Parameters"
        Me.TabPageParam.UseVisualStyleBackColor = True
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.RB_Param_PDC_AutoScroll)
        Me.Panel38.Controls.Add(Me.Label16)
        Me.Panel38.Controls.Add(Me.Panel2)
        Me.Panel38.Location = New System.Drawing.Point(690, 10)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(117, 380)
        Me.Panel38.TabIndex = 197
        '
        'RB_Param_PDC_AutoScroll
        '
        Me.RB_Param_PDC_AutoScroll.AutoSize = True
        Me.RB_Param_PDC_AutoScroll.Location = New System.Drawing.Point(25, 359)
        Me.RB_Param_PDC_AutoScroll.Name = "RB_Param_PDC_AutoScroll"
        Me.RB_Param_PDC_AutoScroll.Size = New System.Drawing.Size(74, 17)
        Me.RB_Param_PDC_AutoScroll.TabIndex = 100
        Me.RB_Param_PDC_AutoScroll.Text = "AutoScroll"
        Me.RB_Param_PDC_AutoScroll.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(2, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 29)
        Me.Label16.TabIndex = 115
        Me.Label16.Text = "Default parameter shown at power on"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RB_Param_PDC_Def_TP)
        Me.Panel2.Controls.Add(Me.RB_Param_PDC_Def_ML)
        Me.Panel2.Controls.Add(Me.RB_Param_PDC_Def_ATHD)
        Me.Panel2.Controls.Add(Me.RB_Param_PDC_Def_VTHD)
        Me.Panel2.Controls.Add(Me.RB_Param_PDC_Def_PF)
        Me.Panel2.Controls.Add(Me.RB_Param_PDC_Def_VAR)
        Me.Panel2.Controls.Add(Me.RB_Param_PDC_Def_VA)
        Me.Panel2.Controls.Add(Me.RB_Param_PDC_Def_W)
        Me.Panel2.Controls.Add(Me.RB_Param_PDC_Def_A)
        Me.Panel2.Controls.Add(Me.RB_Param_PDC_Def_VLN)
        Me.Panel2.Controls.Add(Me.RB_Param_PDC_Def_VLL)
        Me.Panel2.Controls.Add(Me.RB_Param_PDC_Def_Hz)
        Me.Panel2.Location = New System.Drawing.Point(20, 60)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(25, 300)
        Me.Panel2.TabIndex = 114
        '
        'RB_Param_PDC_Def_TP
        '
        Me.RB_Param_PDC_Def_TP.AutoSize = True
        Me.RB_Param_PDC_Def_TP.Location = New System.Drawing.Point(5, 180)
        Me.RB_Param_PDC_Def_TP.Name = "RB_Param_PDC_Def_TP"
        Me.RB_Param_PDC_Def_TP.Size = New System.Drawing.Size(14, 13)
        Me.RB_Param_PDC_Def_TP.TabIndex = 23
        Me.RB_Param_PDC_Def_TP.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Def_ML
        '
        Me.RB_Param_PDC_Def_ML.AutoSize = True
        Me.RB_Param_PDC_Def_ML.Location = New System.Drawing.Point(5, 280)
        Me.RB_Param_PDC_Def_ML.Name = "RB_Param_PDC_Def_ML"
        Me.RB_Param_PDC_Def_ML.Size = New System.Drawing.Size(14, 13)
        Me.RB_Param_PDC_Def_ML.TabIndex = 22
        Me.RB_Param_PDC_Def_ML.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Def_ATHD
        '
        Me.RB_Param_PDC_Def_ATHD.AutoSize = True
        Me.RB_Param_PDC_Def_ATHD.Location = New System.Drawing.Point(5, 255)
        Me.RB_Param_PDC_Def_ATHD.Name = "RB_Param_PDC_Def_ATHD"
        Me.RB_Param_PDC_Def_ATHD.Size = New System.Drawing.Size(14, 13)
        Me.RB_Param_PDC_Def_ATHD.TabIndex = 21
        Me.RB_Param_PDC_Def_ATHD.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Def_VTHD
        '
        Me.RB_Param_PDC_Def_VTHD.AutoSize = True
        Me.RB_Param_PDC_Def_VTHD.Location = New System.Drawing.Point(5, 230)
        Me.RB_Param_PDC_Def_VTHD.Name = "RB_Param_PDC_Def_VTHD"
        Me.RB_Param_PDC_Def_VTHD.Size = New System.Drawing.Size(14, 13)
        Me.RB_Param_PDC_Def_VTHD.TabIndex = 20
        Me.RB_Param_PDC_Def_VTHD.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Def_PF
        '
        Me.RB_Param_PDC_Def_PF.AutoSize = True
        Me.RB_Param_PDC_Def_PF.Location = New System.Drawing.Point(5, 205)
        Me.RB_Param_PDC_Def_PF.Name = "RB_Param_PDC_Def_PF"
        Me.RB_Param_PDC_Def_PF.Size = New System.Drawing.Size(14, 13)
        Me.RB_Param_PDC_Def_PF.TabIndex = 18
        Me.RB_Param_PDC_Def_PF.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Def_VAR
        '
        Me.RB_Param_PDC_Def_VAR.AutoSize = True
        Me.RB_Param_PDC_Def_VAR.Location = New System.Drawing.Point(5, 155)
        Me.RB_Param_PDC_Def_VAR.Name = "RB_Param_PDC_Def_VAR"
        Me.RB_Param_PDC_Def_VAR.Size = New System.Drawing.Size(14, 13)
        Me.RB_Param_PDC_Def_VAR.TabIndex = 17
        Me.RB_Param_PDC_Def_VAR.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Def_VA
        '
        Me.RB_Param_PDC_Def_VA.AutoSize = True
        Me.RB_Param_PDC_Def_VA.Location = New System.Drawing.Point(5, 130)
        Me.RB_Param_PDC_Def_VA.Name = "RB_Param_PDC_Def_VA"
        Me.RB_Param_PDC_Def_VA.Size = New System.Drawing.Size(14, 13)
        Me.RB_Param_PDC_Def_VA.TabIndex = 16
        Me.RB_Param_PDC_Def_VA.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Def_W
        '
        Me.RB_Param_PDC_Def_W.AutoSize = True
        Me.RB_Param_PDC_Def_W.Location = New System.Drawing.Point(5, 105)
        Me.RB_Param_PDC_Def_W.Name = "RB_Param_PDC_Def_W"
        Me.RB_Param_PDC_Def_W.Size = New System.Drawing.Size(14, 13)
        Me.RB_Param_PDC_Def_W.TabIndex = 15
        Me.RB_Param_PDC_Def_W.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Def_A
        '
        Me.RB_Param_PDC_Def_A.AutoSize = True
        Me.RB_Param_PDC_Def_A.Location = New System.Drawing.Point(5, 80)
        Me.RB_Param_PDC_Def_A.Name = "RB_Param_PDC_Def_A"
        Me.RB_Param_PDC_Def_A.Size = New System.Drawing.Size(14, 13)
        Me.RB_Param_PDC_Def_A.TabIndex = 14
        Me.RB_Param_PDC_Def_A.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Def_VLN
        '
        Me.RB_Param_PDC_Def_VLN.AutoSize = True
        Me.RB_Param_PDC_Def_VLN.Location = New System.Drawing.Point(5, 55)
        Me.RB_Param_PDC_Def_VLN.Name = "RB_Param_PDC_Def_VLN"
        Me.RB_Param_PDC_Def_VLN.Size = New System.Drawing.Size(14, 13)
        Me.RB_Param_PDC_Def_VLN.TabIndex = 13
        Me.RB_Param_PDC_Def_VLN.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Def_VLL
        '
        Me.RB_Param_PDC_Def_VLL.AutoSize = True
        Me.RB_Param_PDC_Def_VLL.Location = New System.Drawing.Point(5, 30)
        Me.RB_Param_PDC_Def_VLL.Name = "RB_Param_PDC_Def_VLL"
        Me.RB_Param_PDC_Def_VLL.Size = New System.Drawing.Size(14, 13)
        Me.RB_Param_PDC_Def_VLL.TabIndex = 12
        Me.RB_Param_PDC_Def_VLL.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Def_Hz
        '
        Me.RB_Param_PDC_Def_Hz.AutoSize = True
        Me.RB_Param_PDC_Def_Hz.Checked = True
        Me.RB_Param_PDC_Def_Hz.Location = New System.Drawing.Point(5, 5)
        Me.RB_Param_PDC_Def_Hz.Name = "RB_Param_PDC_Def_Hz"
        Me.RB_Param_PDC_Def_Hz.Size = New System.Drawing.Size(14, 13)
        Me.RB_Param_PDC_Def_Hz.TabIndex = 11
        Me.RB_Param_PDC_Def_Hz.TabStop = True
        Me.RB_Param_PDC_Def_Hz.UseVisualStyleBackColor = True
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.CB_Param_EnDisp_VA)
        Me.Panel28.Controls.Add(Me.Label59)
        Me.Panel28.Controls.Add(Me.CB_Param_EnDisp_VAR)
        Me.Panel28.Controls.Add(Me.CB_Param_EnDisp_TP)
        Me.Panel28.Controls.Add(Me.CB_Param_EnDisp_PF)
        Me.Panel28.Controls.Add(Me.CB_Param_EnDisp_VTHD)
        Me.Panel28.Controls.Add(Me.CB_Param_EnDisp_ATHD)
        Me.Panel28.Controls.Add(Me.CB_Param_EnDisp_ML)
        Me.Panel28.Controls.Add(Me.CB_Param_EnDisp_W)
        Me.Panel28.Controls.Add(Me.CB_Param_EnDisp_A)
        Me.Panel28.Controls.Add(Me.CB_Param_EnDisp_VLN)
        Me.Panel28.Controls.Add(Me.CB_Param_EnDisp_VLL)
        Me.Panel28.Controls.Add(Me.CB_Param_EnDisp_Hz)
        Me.Panel28.Location = New System.Drawing.Point(615, 10)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(65, 380)
        Me.Panel28.TabIndex = 192
        '
        'CB_Param_EnDisp_VA
        '
        Me.CB_Param_EnDisp_VA.AutoSize = True
        Me.CB_Param_EnDisp_VA.Location = New System.Drawing.Point(25, 190)
        Me.CB_Param_EnDisp_VA.Name = "CB_Param_EnDisp_VA"
        Me.CB_Param_EnDisp_VA.Size = New System.Drawing.Size(15, 14)
        Me.CB_Param_EnDisp_VA.TabIndex = 11
        Me.CB_Param_EnDisp_VA.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(3, 11)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(61, 35)
        Me.Label59.TabIndex = 191
        Me.Label59.Text = "Enable Display"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CB_Param_EnDisp_VAR
        '
        Me.CB_Param_EnDisp_VAR.AutoSize = True
        Me.CB_Param_EnDisp_VAR.Location = New System.Drawing.Point(25, 215)
        Me.CB_Param_EnDisp_VAR.Name = "CB_Param_EnDisp_VAR"
        Me.CB_Param_EnDisp_VAR.Size = New System.Drawing.Size(15, 14)
        Me.CB_Param_EnDisp_VAR.TabIndex = 10
        Me.CB_Param_EnDisp_VAR.UseVisualStyleBackColor = True
        '
        'CB_Param_EnDisp_TP
        '
        Me.CB_Param_EnDisp_TP.AutoSize = True
        Me.CB_Param_EnDisp_TP.Location = New System.Drawing.Point(25, 240)
        Me.CB_Param_EnDisp_TP.Name = "CB_Param_EnDisp_TP"
        Me.CB_Param_EnDisp_TP.Size = New System.Drawing.Size(15, 14)
        Me.CB_Param_EnDisp_TP.TabIndex = 9
        Me.CB_Param_EnDisp_TP.UseVisualStyleBackColor = True
        '
        'CB_Param_EnDisp_PF
        '
        Me.CB_Param_EnDisp_PF.AutoSize = True
        Me.CB_Param_EnDisp_PF.Location = New System.Drawing.Point(25, 265)
        Me.CB_Param_EnDisp_PF.Name = "CB_Param_EnDisp_PF"
        Me.CB_Param_EnDisp_PF.Size = New System.Drawing.Size(15, 14)
        Me.CB_Param_EnDisp_PF.TabIndex = 8
        Me.CB_Param_EnDisp_PF.UseVisualStyleBackColor = True
        '
        'CB_Param_EnDisp_VTHD
        '
        Me.CB_Param_EnDisp_VTHD.AutoSize = True
        Me.CB_Param_EnDisp_VTHD.Location = New System.Drawing.Point(25, 290)
        Me.CB_Param_EnDisp_VTHD.Name = "CB_Param_EnDisp_VTHD"
        Me.CB_Param_EnDisp_VTHD.Size = New System.Drawing.Size(15, 14)
        Me.CB_Param_EnDisp_VTHD.TabIndex = 7
        Me.CB_Param_EnDisp_VTHD.UseVisualStyleBackColor = True
        '
        'CB_Param_EnDisp_ATHD
        '
        Me.CB_Param_EnDisp_ATHD.AutoSize = True
        Me.CB_Param_EnDisp_ATHD.Location = New System.Drawing.Point(25, 315)
        Me.CB_Param_EnDisp_ATHD.Name = "CB_Param_EnDisp_ATHD"
        Me.CB_Param_EnDisp_ATHD.Size = New System.Drawing.Size(15, 14)
        Me.CB_Param_EnDisp_ATHD.TabIndex = 6
        Me.CB_Param_EnDisp_ATHD.UseVisualStyleBackColor = True
        '
        'CB_Param_EnDisp_ML
        '
        Me.CB_Param_EnDisp_ML.AutoSize = True
        Me.CB_Param_EnDisp_ML.Location = New System.Drawing.Point(25, 340)
        Me.CB_Param_EnDisp_ML.Name = "CB_Param_EnDisp_ML"
        Me.CB_Param_EnDisp_ML.Size = New System.Drawing.Size(15, 14)
        Me.CB_Param_EnDisp_ML.TabIndex = 5
        Me.CB_Param_EnDisp_ML.UseVisualStyleBackColor = True
        '
        'CB_Param_EnDisp_W
        '
        Me.CB_Param_EnDisp_W.AutoSize = True
        Me.CB_Param_EnDisp_W.Location = New System.Drawing.Point(25, 165)
        Me.CB_Param_EnDisp_W.Name = "CB_Param_EnDisp_W"
        Me.CB_Param_EnDisp_W.Size = New System.Drawing.Size(15, 14)
        Me.CB_Param_EnDisp_W.TabIndex = 4
        Me.CB_Param_EnDisp_W.UseVisualStyleBackColor = True
        '
        'CB_Param_EnDisp_A
        '
        Me.CB_Param_EnDisp_A.AutoSize = True
        Me.CB_Param_EnDisp_A.Location = New System.Drawing.Point(25, 140)
        Me.CB_Param_EnDisp_A.Name = "CB_Param_EnDisp_A"
        Me.CB_Param_EnDisp_A.Size = New System.Drawing.Size(15, 14)
        Me.CB_Param_EnDisp_A.TabIndex = 3
        Me.CB_Param_EnDisp_A.UseVisualStyleBackColor = True
        '
        'CB_Param_EnDisp_VLN
        '
        Me.CB_Param_EnDisp_VLN.AutoSize = True
        Me.CB_Param_EnDisp_VLN.Location = New System.Drawing.Point(25, 115)
        Me.CB_Param_EnDisp_VLN.Name = "CB_Param_EnDisp_VLN"
        Me.CB_Param_EnDisp_VLN.Size = New System.Drawing.Size(15, 14)
        Me.CB_Param_EnDisp_VLN.TabIndex = 2
        Me.CB_Param_EnDisp_VLN.UseVisualStyleBackColor = True
        '
        'CB_Param_EnDisp_VLL
        '
        Me.CB_Param_EnDisp_VLL.AutoSize = True
        Me.CB_Param_EnDisp_VLL.Location = New System.Drawing.Point(25, 90)
        Me.CB_Param_EnDisp_VLL.Name = "CB_Param_EnDisp_VLL"
        Me.CB_Param_EnDisp_VLL.Size = New System.Drawing.Size(15, 14)
        Me.CB_Param_EnDisp_VLL.TabIndex = 1
        Me.CB_Param_EnDisp_VLL.UseVisualStyleBackColor = True
        '
        'CB_Param_EnDisp_Hz
        '
        Me.CB_Param_EnDisp_Hz.AutoSize = True
        Me.CB_Param_EnDisp_Hz.Location = New System.Drawing.Point(25, 65)
        Me.CB_Param_EnDisp_Hz.Name = "CB_Param_EnDisp_Hz"
        Me.CB_Param_EnDisp_Hz.Size = New System.Drawing.Size(15, 14)
        Me.CB_Param_EnDisp_Hz.TabIndex = 0
        Me.CB_Param_EnDisp_Hz.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Location = New System.Drawing.Point(610, 74)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(2, 287)
        Me.GroupBox18.TabIndex = 190
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "GroupBox18"
        '
        'GroupBox20
        '
        Me.GroupBox20.Location = New System.Drawing.Point(505, 74)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(2, 287)
        Me.GroupBox20.TabIndex = 180
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "GroupBox20"
        '
        'GroupBox19
        '
        Me.GroupBox19.Location = New System.Drawing.Point(290, 73)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(2, 287)
        Me.GroupBox19.TabIndex = 179
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "GroupBox19"
        '
        'LB_Param_PDC_AutoScroll
        '
        Me.LB_Param_PDC_AutoScroll.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LB_Param_PDC_AutoScroll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Param_PDC_AutoScroll.Location = New System.Drawing.Point(559, 395)
        Me.LB_Param_PDC_AutoScroll.Name = "LB_Param_PDC_AutoScroll"
        Me.LB_Param_PDC_AutoScroll.Size = New System.Drawing.Size(241, 38)
        Me.LB_Param_PDC_AutoScroll.TabIndex = 184
        Me.LB_Param_PDC_AutoScroll.Text = "Autoscroll between parameters every 3 seconds. Disable to manually select paramet" &
    "er"
        Me.LB_Param_PDC_AutoScroll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LB_Param_PDC_AutoScroll.Visible = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Location = New System.Drawing.Point(100, 73)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(2, 287)
        Me.GroupBox15.TabIndex = 183
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "GroupBox15"
        '
        'GroupBox21
        '
        Me.GroupBox21.Location = New System.Drawing.Point(685, 74)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(2, 287)
        Me.GroupBox21.TabIndex = 181
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "GroupBox21"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.TB_Param_PDC_Bar_Hz)
        Me.Panel29.Controls.Add(Me.TB_Param_PDC_Bar_VLL)
        Me.Panel29.Controls.Add(Me.TB_Param_PDC_Bar_VLN)
        Me.Panel29.Controls.Add(Me.TB_Param_PDC_Bar_A)
        Me.Panel29.Controls.Add(Me.TB_Param_PDC_Bar_W)
        Me.Panel29.Controls.Add(Me.TB_Param_PDC_Bar_VA)
        Me.Panel29.Controls.Add(Me.LB_Param_PDC_Scale_TP)
        Me.Panel29.Controls.Add(Me.TB_Param_PDC_Bar_VAR)
        Me.Panel29.Controls.Add(Me.Label57)
        Me.Panel29.Controls.Add(Me.TB_Param_PDC_Bar_TP)
        Me.Panel29.Controls.Add(Me.TB_Param_PDC_Bar_PF)
        Me.Panel29.Controls.Add(Me.TB_Param_PDC_Bar_VTHD)
        Me.Panel29.Controls.Add(Me.TB_Param_PDC_Bar_ATHD)
        Me.Panel29.Controls.Add(Me.TB_Param_PDC_Bar_ML)
        Me.Panel29.Controls.Add(Me.Label60)
        Me.Panel29.Controls.Add(Me.LB_Param_PDC_Scale_VLL)
        Me.Panel29.Controls.Add(Me.LB_Param_PDC_Scale_VLN)
        Me.Panel29.Controls.Add(Me.LB_Param_PDC_Scale_A)
        Me.Panel29.Controls.Add(Me.LB_Param_PDC_Scale_W)
        Me.Panel29.Controls.Add(Me.LB_Param_PDC_Scale_VA)
        Me.Panel29.Controls.Add(Me.LB_Param_PDC_Scale_VAR)
        Me.Panel29.Controls.Add(Me.Label69)
        Me.Panel29.Controls.Add(Me.Label70)
        Me.Panel29.Controls.Add(Me.Label72)
        Me.Panel29.Controls.Add(Me.Label74)
        Me.Panel29.Location = New System.Drawing.Point(510, 10)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(100, 380)
        Me.Panel29.TabIndex = 193
        '
        'TB_Param_PDC_Bar_Hz
        '
        Me.TB_Param_PDC_Bar_Hz.Location = New System.Drawing.Point(5, 60)
        Me.TB_Param_PDC_Bar_Hz.Name = "TB_Param_PDC_Bar_Hz"
        Me.TB_Param_PDC_Bar_Hz.Size = New System.Drawing.Size(53, 20)
        Me.TB_Param_PDC_Bar_Hz.TabIndex = 148
        Me.TB_Param_PDC_Bar_Hz.Text = "0"
        '
        'TB_Param_PDC_Bar_VLL
        '
        Me.TB_Param_PDC_Bar_VLL.Location = New System.Drawing.Point(5, 85)
        Me.TB_Param_PDC_Bar_VLL.Name = "TB_Param_PDC_Bar_VLL"
        Me.TB_Param_PDC_Bar_VLL.Size = New System.Drawing.Size(53, 20)
        Me.TB_Param_PDC_Bar_VLL.TabIndex = 149
        Me.TB_Param_PDC_Bar_VLL.Text = "0"
        '
        'TB_Param_PDC_Bar_VLN
        '
        Me.TB_Param_PDC_Bar_VLN.Location = New System.Drawing.Point(5, 110)
        Me.TB_Param_PDC_Bar_VLN.Name = "TB_Param_PDC_Bar_VLN"
        Me.TB_Param_PDC_Bar_VLN.Size = New System.Drawing.Size(53, 20)
        Me.TB_Param_PDC_Bar_VLN.TabIndex = 150
        Me.TB_Param_PDC_Bar_VLN.Text = "0"
        '
        'TB_Param_PDC_Bar_A
        '
        Me.TB_Param_PDC_Bar_A.Location = New System.Drawing.Point(5, 135)
        Me.TB_Param_PDC_Bar_A.Name = "TB_Param_PDC_Bar_A"
        Me.TB_Param_PDC_Bar_A.Size = New System.Drawing.Size(53, 20)
        Me.TB_Param_PDC_Bar_A.TabIndex = 151
        Me.TB_Param_PDC_Bar_A.Text = "0"
        '
        'TB_Param_PDC_Bar_W
        '
        Me.TB_Param_PDC_Bar_W.Location = New System.Drawing.Point(5, 160)
        Me.TB_Param_PDC_Bar_W.Name = "TB_Param_PDC_Bar_W"
        Me.TB_Param_PDC_Bar_W.Size = New System.Drawing.Size(53, 20)
        Me.TB_Param_PDC_Bar_W.TabIndex = 152
        Me.TB_Param_PDC_Bar_W.Text = "0"
        '
        'TB_Param_PDC_Bar_VA
        '
        Me.TB_Param_PDC_Bar_VA.Location = New System.Drawing.Point(5, 185)
        Me.TB_Param_PDC_Bar_VA.Name = "TB_Param_PDC_Bar_VA"
        Me.TB_Param_PDC_Bar_VA.Size = New System.Drawing.Size(53, 20)
        Me.TB_Param_PDC_Bar_VA.TabIndex = 153
        Me.TB_Param_PDC_Bar_VA.Text = "0"
        '
        'LB_Param_PDC_Scale_TP
        '
        Me.LB_Param_PDC_Scale_TP.AutoSize = True
        Me.LB_Param_PDC_Scale_TP.Location = New System.Drawing.Point(63, 240)
        Me.LB_Param_PDC_Scale_TP.Name = "LB_Param_PDC_Scale_TP"
        Me.LB_Param_PDC_Scale_TP.Size = New System.Drawing.Size(18, 13)
        Me.LB_Param_PDC_Scale_TP.TabIndex = 189
        Me.LB_Param_PDC_Scale_TP.Text = "W"
        '
        'TB_Param_PDC_Bar_VAR
        '
        Me.TB_Param_PDC_Bar_VAR.Location = New System.Drawing.Point(5, 210)
        Me.TB_Param_PDC_Bar_VAR.Name = "TB_Param_PDC_Bar_VAR"
        Me.TB_Param_PDC_Bar_VAR.Size = New System.Drawing.Size(53, 20)
        Me.TB_Param_PDC_Bar_VAR.TabIndex = 154
        Me.TB_Param_PDC_Bar_VAR.Text = "0"
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(3, 11)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(93, 35)
        Me.Label57.TabIndex = 147
        Me.Label57.Text = "Bargraph Scale (Max)"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_Param_PDC_Bar_TP
        '
        Me.TB_Param_PDC_Bar_TP.Location = New System.Drawing.Point(5, 235)
        Me.TB_Param_PDC_Bar_TP.Name = "TB_Param_PDC_Bar_TP"
        Me.TB_Param_PDC_Bar_TP.Size = New System.Drawing.Size(53, 20)
        Me.TB_Param_PDC_Bar_TP.TabIndex = 188
        Me.TB_Param_PDC_Bar_TP.Text = "0"
        '
        'TB_Param_PDC_Bar_PF
        '
        Me.TB_Param_PDC_Bar_PF.Location = New System.Drawing.Point(5, 260)
        Me.TB_Param_PDC_Bar_PF.Name = "TB_Param_PDC_Bar_PF"
        Me.TB_Param_PDC_Bar_PF.Size = New System.Drawing.Size(53, 20)
        Me.TB_Param_PDC_Bar_PF.TabIndex = 155
        Me.TB_Param_PDC_Bar_PF.Text = "0"
        '
        'TB_Param_PDC_Bar_VTHD
        '
        Me.TB_Param_PDC_Bar_VTHD.Location = New System.Drawing.Point(5, 285)
        Me.TB_Param_PDC_Bar_VTHD.Name = "TB_Param_PDC_Bar_VTHD"
        Me.TB_Param_PDC_Bar_VTHD.Size = New System.Drawing.Size(53, 20)
        Me.TB_Param_PDC_Bar_VTHD.TabIndex = 156
        Me.TB_Param_PDC_Bar_VTHD.Text = "0"
        '
        'TB_Param_PDC_Bar_ATHD
        '
        Me.TB_Param_PDC_Bar_ATHD.Location = New System.Drawing.Point(5, 310)
        Me.TB_Param_PDC_Bar_ATHD.Name = "TB_Param_PDC_Bar_ATHD"
        Me.TB_Param_PDC_Bar_ATHD.Size = New System.Drawing.Size(53, 20)
        Me.TB_Param_PDC_Bar_ATHD.TabIndex = 157
        Me.TB_Param_PDC_Bar_ATHD.Text = "0"
        '
        'TB_Param_PDC_Bar_ML
        '
        Me.TB_Param_PDC_Bar_ML.Location = New System.Drawing.Point(5, 335)
        Me.TB_Param_PDC_Bar_ML.Name = "TB_Param_PDC_Bar_ML"
        Me.TB_Param_PDC_Bar_ML.Size = New System.Drawing.Size(53, 20)
        Me.TB_Param_PDC_Bar_ML.TabIndex = 158
        Me.TB_Param_PDC_Bar_ML.Text = "0"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
    End Sub

End Class
