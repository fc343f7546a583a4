Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'GB_Outputs_Range_1
        '
        Me.GB_Outputs_Range_1.Location = New System.Drawing.Point(10, 140)
        Me.GB_Outputs_Range_1.Name = "GB_Outputs_Range_1"
        Me.GB_Outputs_Range_1.Size = New System.Drawing.Size(310, 73)
        Me.GB_Outputs_Range_1.TabIndex = 20
        Me.GB_Outputs_Range_1.TabStop = False
        '
        'LB_Outputs_1_Range_20_Units
        '
        Me.LB_Outputs_1_Range_20_Units.AutoSize = True
        Me.LB_Outputs_1_Range_20_Units.Location = New System.Drawing.Point(260, 48)
        Me.LB_Outputs_1_Range_20_Units.Name = "LB_Outputs_1_Range_20_Units"
        Me.LB_Outputs_1_Range_20_Units.Size = New System.Drawing.Size(30, 13)
        Me.LB_Outputs_1_Range_20_Units.TabIndex = 32
        Me.LB_Outputs_1_Range_20_Units.Text = "Volts"
        '
        'LB_Outputs_1_Range_4_Units
        '
        Me.LB_Outputs_1_Range_4_Units.AutoSize = True
        Me.LB_Outputs_1_Range_4_Units.Location = New System.Drawing.Point(260, 18)
        Me.LB_Outputs_1_Range_4_Units.Name = "LB_Outputs_1_Range_4_Units"
        Me.LB_Outputs_1_Range_4_Units.Size = New System.Drawing.Size(30, 13)
        Me.LB_Outputs_1_Range_4_Units.TabIndex = 31
        Me.LB_Outputs_1_Range_4_Units.Text = "Volts"
        '
        'TB_Outputs_1_Range_20
        '
        Me.TB_Outputs_1_Range_20.Location = New System.Drawing.Point(200, 44)
        Me.TB_Outputs_1_Range_20.Name = "TB_Outputs_1_Range_20"
        Me.TB_Outputs_1_Range_20.Size = New System.Drawing.Size(53, 20)
        Me.TB_Outputs_1_Range_20.TabIndex = 6
        Me.TB_Outputs_1_Range_20.Text = "600"
        '
        'TB_Outputs_1_Range_4
        '
        Me.TB_Outputs_1_Range_4.Location = New System.Drawing.Point(200, 15)
        Me.TB_Outputs_1_Range_4.Name = "TB_Outputs_1_Range_4"
        Me.TB_Outputs_1_Range_4.Size = New System.Drawing.Size(53, 20)
        Me.TB_Outputs_1_Range_4.TabIndex = 5
        Me.TB_Outputs_1_Range_4.Text = "0"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(170, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "20 mA current is equal to value of"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lab_AO_R_4
        '
        Me.Lab_AO_R_4.Location = New System.Drawing.Point(10, 18)
        Me.Lab_AO_R_4.Name = "Lab_AO_R_4"
        Me.Lab_AO_R_4.Size = New System.Drawing.Size(170, 13)
        Me.Lab_AO_R_4.TabIndex = 26
        Me.Lab_AO_R_4.Text = "4 mA current is equal to value of"
        Me.Lab_AO_R_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Outputs_Digital_1
        '
        Me.LB_Outputs_Digital_1.AutoSize = True
        Me.LB_Outputs_Digital_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Outputs_Digital_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_Outputs_Digital_1.Location = New System.Drawing.Point(10, 240)
        Me.LB_Outputs_Digital_1.Name = "LB_Outputs_Digital_1"
        Me.LB_Outputs_Digital_1.Size = New System.Drawing.Size(120, 20)
        Me.LB_Outputs_Digital_1.TabIndex = 50
        Me.LB_Outputs_Digital_1.Text = "Digital Output"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label166.Location = New System.Drawing.Point(15, 10)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(79, 20)
        Me.Label166.TabIndex = 53
        Me.Label166.Text = "Output 1"
        '
        'TabPageAlm
        '
        Me.TabPageAlm.BackColor = System.Drawing.Color.Transparent
        Me.TabPageAlm.Controls.Add(Me.PicB_Alm_10_Stat)
        Me.TabPageAlm.Controls.Add(Me.PicB_Alm_9_Stat)
        Me.TabPageAlm.Controls.Add(Me.PicB_Alm_8_Stat)
        Me.TabPageAlm.Controls.Add(Me.PicB_Alm_7_Stat)
        Me.TabPageAlm.Controls.Add(Me.PicB_Alm_6_Stat)
        Me.TabPageAlm.Controls.Add(Me.PicB_Alm_5_Stat)
        Me.TabPageAlm.Controls.Add(Me.PicB_Alm_4_Stat)
        Me.TabPageAlm.Controls.Add(Me.PicB_Alm_3_Stat)
        Me.TabPageAlm.Controls.Add(Me.PicB_Alm_2_Stat)
        Me.TabPageAlm.Controls.Add(Me.PicB_Alm_1_Stat)
        Me.TabPageAlm.Controls.Add(Me.TC_Alm)
        Me.TabPageAlm.Controls.Add(Me.GroupBox27)
        Me.TabPageAlm.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAlm.Name = "TabPageAlm"
        Me.TabPageAlm.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageAlm.Size = New System.Drawing.Size(742, 435)
        Me.TabPageAlm.TabIndex = 0
        Me.TabPageAlm.Text = "Alarms"
        Me.TabPageAlm.UseVisualStyleBackColor = True
        '
        'PicB_Alm_10_Stat
        '
        Me.PicB_Alm_10_Stat.BackColor = System.Drawing.Color.Black
        Me.PicB_Alm_10_Stat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicB_Alm_10_Stat.Location = New System.Drawing.Point(453, 8)
        Me.PicB_Alm_10_Stat.Name = "PicB_Alm_10_Stat"
        Me.PicB_Alm_10_Stat.Size = New System.Drawing.Size(20, 4)
        Me.PicB_Alm_10_Stat.TabIndex = 60
        Me.PicB_Alm_10_Stat.TabStop = False
        Me.PicB_Alm_10_Stat.Visible = False
        '
        'PicB_Alm_9_Stat
        '
        Me.PicB_Alm_9_Stat.BackColor = System.Drawing.Color.Black
        Me.PicB_Alm_9_Stat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicB_Alm_9_Stat.Location = New System.Drawing.Point(406, 8)
        Me.PicB_Alm_9_Stat.Name = "PicB_Alm_9_Stat"
        Me.PicB_Alm_9_Stat.Size = New System.Drawing.Size(20, 4)
        Me.PicB_Alm_9_Stat.TabIndex = 59
        Me.PicB_Alm_9_Stat.TabStop = False
        Me.PicB_Alm_9_Stat.Visible = False
        '
        'PicB_Alm_8_Stat
        '
        Me.PicB_Alm_8_Stat.BackColor = System.Drawing.Color.Black
        Me.PicB_Alm_8_Stat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicB_Alm_8_Stat.Location = New System.Drawing.Point(359, 8)
        Me.PicB_Alm_8_Stat.Name = "PicB_Alm_8_Stat"
        Me.PicB_Alm_8_Stat.Size = New System.Drawing.Size(20, 4)
        Me.PicB_Alm_8_Stat.TabIndex = 58
        Me.PicB_Alm_8_Stat.TabStop = False
        Me.PicB_Alm_8_Stat.Visible = False
        '
        'PicB_Alm_7_Stat
        '
        Me.PicB_Alm_7_Stat.BackColor = System.Drawing.Color.Black
        Me.PicB_Alm_7_Stat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicB_Alm_7_Stat.Location = New System.Drawing.Point(312, 8)
        Me.PicB_Alm_7_Stat.Name = "PicB_Alm_7_Stat"
        Me.PicB_Alm_7_Stat.Size = New System.Drawing.Size(20, 4)
        Me.PicB_Alm_7_Stat.TabIndex = 57
        Me.PicB_Alm_7_Stat.TabStop = False
        Me.PicB_Alm_7_Stat.Visible = False
        '
        'PicB_Alm_6_Stat
        '
        Me.PicB_Alm_6_Stat.BackColor = System.Drawing.Color.Black
        Me.PicB_Alm_6_Stat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicB_Alm_6_Stat.Location = New System.Drawing.Point(265, 8)
        Me.PicB_Alm_6_Stat.Name = "PicB_Alm_6_Stat"
        Me.PicB_Alm_6_Stat.Size = New System.Drawing.Size(20, 4)
        Me.PicB_Alm_6_Stat.TabIndex = 56
        Me.PicB_Alm_6_Stat.TabStop = False
        Me.PicB_Alm_6_Stat.Visible = False
        '
        'PicB_Alm_5_Stat
        '
        Me.PicB_Alm_5_Stat.BackColor = System.Drawing.Color.Black
        Me.PicB_Alm_5_Stat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicB_Alm_5_Stat.Location = New System.Drawing.Point(218, 8)
        Me.PicB_Alm_5_Stat.Name = "PicB_Alm_5_Stat"
        Me.PicB_Alm_5_Stat.Size = New System.Drawing.Size(20, 4)
        Me.PicB_Alm_5_Stat.TabIndex = 55
        Me.PicB_Alm_5_Stat.TabStop = False
        Me.PicB_Alm_5_Stat.Visible = False
        '
        'PicB_Alm_4_Stat
        '
        Me.PicB_Alm_4_Stat.BackColor = System.Drawing.Color.Black
        Me.PicB_Alm_4_Stat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicB_Alm_4_Stat.Location = New System.Drawing.Point(171, 8)
        Me.PicB_Alm_4_Stat.Name = "PicB_Alm_4_Stat"
        Me.PicB_Alm_4_Stat.Size = New System.Drawing.Size(20, 4)
        Me.PicB_Alm_4_Stat.TabIndex = 54
        Me.PicB_Alm_4_Stat.TabStop = False
        Me.PicB_Alm_4_Stat.Visible = False
        '
        'PicB_Alm_3_Stat
        '
        Me.PicB_Alm_3_Stat.BackColor = System.Drawing.Color.Black
        Me.PicB_Alm_3_Stat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicB_Alm_3_Stat.Location = New System.Drawing.Point(124, 8)
        Me.PicB_Alm_3_Stat.Name = "PicB_Alm_3_Stat"
        Me.PicB_Alm_3_Stat.Size = New System.Drawing.Size(20, 4)
        Me.PicB_Alm_3_Stat.TabIndex = 53
        Me.PicB_Alm_3_Stat.TabStop = False
        Me.PicB_Alm_3_Stat.Visible = False
        '
        'PicB_Alm_2_Stat
        '
        Me.PicB_Alm_2_Stat.BackColor = System.Drawing.Color.Black
        Me.PicB_Alm_2_Stat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicB_Alm_2_Stat.Location = New System.Drawing.Point(77, 8)
        Me.PicB_Alm_2_Stat.Name = "PicB_Alm_2_Stat"
        Me.PicB_Alm_2_Stat.Size = New System.Drawing.Size(20, 4)
        Me.PicB_Alm_2_Stat.TabIndex = 52
        Me.PicB_Alm_2_Stat.TabStop = False
        Me.PicB_Alm_2_Stat.Visible = False
        '
        'PicB_Alm_1_Stat
        '
        Me.PicB_Alm_1_Stat.BackColor = System.Drawing.Color.Black
        Me.PicB_Alm_1_Stat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicB_Alm_1_Stat.Location = New System.Drawing.Point(30, 8)
        Me.PicB_Alm_1_Stat.Name = "PicB_Alm_1_Stat"
        Me.PicB_Alm_1_Stat.Size = New System.Drawing.Size(20, 4)
        Me.PicB_Alm_1_Stat.TabIndex = 51
        Me.PicB_Alm_1_Stat.TabStop = False
        Me.PicB_Alm_1_Stat.Visible = False
        '
        'TC_Alm
        '
        Me.TC_Alm.Controls.Add(Me.TabPage1)
        Me.TC_Alm.Controls.Add(Me.TabPage2)
        Me.TC_Alm.Controls.Add(Me.TabPage3)
        Me.TC_Alm.Controls.Add(Me.TabPage4)
        Me.TC_Alm.Controls.Add(Me.TabPage5)
        Me.TC_Alm.Controls.Add(Me.TabPage6)
        Me.TC_Alm.Controls.Add(Me.TabPage7)
        Me.TC_Alm.Controls.Add(Me.TabPage8)
        Me.TC_Alm.Controls.Add(Me.TabPage9)
        Me.TC_Alm.Controls.Add(Me.TabPage10)
        Me.TC_Alm.Location = New System.Drawing.Point(15, 10)
        Me.TC_Alm.Name = "TC_Alm"
        Me.TC_Alm.SelectedIndex = 0
        Me.TC_Alm.Size = New System.Drawing.Size(479, 20)
        Me.TC_Alm.TabIndex = 49
        Me.TC_Alm.Tag = "0"
        '
        'TabPage1
        '
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(471, 0)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Alarm 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(471, 0)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Alarm 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(471, 0)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Alarm 3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(471, 0)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Alarm 4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(471, 0)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Alarm 5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(471, 0)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Alarm 6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(471, 0)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Alarm 7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(471, 0)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Alarm 8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(471, 0)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Alarm 9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(471, 0)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Alarm 10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.GroupBox24)
        Me.GroupBox27.Controls.Add(Me.Label41)
        Me.GroupBox27.Controls.Add(Me.LB_Alm_T)
        Me.GroupBox27.Controls.Add(Me.GB_Alm_A)
        Me.GroupBox27.Controls.Add(Me.LB_Alm_A)
        Me.GroupBox27.Controls.Add(Me.GB_Alm_T)
        Me.GroupBox27.Location = New System.Drawing.Point(15, 25)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(700, 390)
        Me.GroupBox27.TabIndex = 50
        Me.GroupBox27.TabStop = False
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.RB_Alm_S_Enable)
        Me.GroupBox24.Controls.Add(Me.RB_Alm_S_Disable)
        Me.GroupBox24.Location = New System.Drawing.Point(15, 35)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(96, 81)
        Me.GroupBox24.TabIndex = 46
        Me.GroupBox24.TabStop = False
        '
        'RB_Alm_S_Enable
        '
        Me.RB_Alm_S_Enable.AutoSize = True
        Me.RB_Alm_S_Enable.Location = New System.Drawing.Point(6, 44)
        Me.RB_Alm_S_Enable.Name = "RB_Alm_S_Enable"
        Me.RB_Alm_S_Enable.Size = New System.Drawing.Size(64, 17)
        Me.RB_Alm_S_Enable.TabIndex = 6
        Me.RB_Alm_S_Enable.TabStop = True
        Me.RB_Alm_S_Enable.Text = "Enabled"
        Me.RB_Alm_S_Enable.UseVisualStyleBackColor = True
        '
        'RB_Alm_S_Disable
        '
        Me.RB_Alm_S_Disable.AutoSize = True
        Me.RB_Alm_S_Disable.Checked = True
        Me.RB_Alm_S_Disable.Location = New System.Drawing.Point(6, 21)
        Me.RB_Alm_S_Disable.Name = "RB_Alm_S_Disable"
        Me.RB_Alm_S_Disable.Size = New System.Drawing.Size(66, 17)
        Me.RB_Alm_S_Disable.TabIndex = 5
        Me.RB_Alm_S_Disable.TabStop = True
        Me.RB_Alm_S_Disable.Text = "Disabled"
        Me.RB_Alm_S_Disable.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(15, 15)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 20)
        Me.Label41.TabIndex = 45
        Me.Label41.Text = "State"
        '
        'LB_Alm_T
        '
        Me.LB_Alm_T.AutoSize = True
        Me.LB_Alm_T.Enabled = False
        Me.LB_Alm_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Alm_T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_Alm_T.Location = New System.Drawing.Point(140, 15)
        Me.LB_Alm_T.Name = "LB_Alm_T"
        Me.LB_Alm_T.Size = New System.Drawing.Size(65, 20)
        Me.LB_Alm_T.TabIndex = 42
        Me.LB_Alm_T.Text = "Trigger"
        '
        'GB_Alm_A
        '
        Me.GB_Alm_A.Controls.Add(Me.Panel4)
        Me.GB_Alm_A.Controls.Add(Me.Panel_Alm_A_LED_Col)
        Me.GB_Alm_A.Controls.Add(Me.Panel_Alm_A_LED_Flash)
        Me.GB_Alm_A.Controls.Add(Me.Label43)
        Me.GB_Alm_A.Controls.Add(Me.CB_Alm_A_LED_Enab)
        Me.GB_Alm_A.Controls.Add(Me.Label44)
        Me.GB_Alm_A.Enabled = False
        Me.GB_Alm_A.Location = New System.Drawing.Point(450, 35)
        Me.GB_Alm_A.Name = "GB_Alm_A"
        Me.GB_Alm_A.Size = New System.Drawing.Size(223, 340)
        Me.GB_Alm_A.TabIndex = 43
        Me.GB_Alm_A.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.CB_Alm_A_OP_2_Enab)
        Me.Panel4.Controls.Add(Me.CB_Alm_A_OP_1_Enab)
        Me.Panel4.Controls.Add(Me.Lab_Alm_A_Mess_Text)
        Me.Panel4.Controls.Add(Me.CB_Alm_A_Mess_Enab)
        Me.Panel4.Controls.Add(Me.CtrlB_Alm_A_Mess_Edit)
        Me.Panel4.Location = New System.Drawing.Point(12, 130)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(191, 136)
        Me.Panel4.TabIndex = 47
        '
        'CB_Alm_A_OP_2_Enab
        '
        Me.CB_Alm_A_OP_2_Enab.AutoSize = True
        Me.CB_Alm_A_OP_2_Enab.Location = New System.Drawing.Point(11, 38)
        Me.CB_Alm_A_OP_2_Enab.Name = "CB_Alm_A_OP_2_Enab"
        Me.CB_Alm_A_OP_2_Enab.Size = New System.Drawing.Size(115, 17)
        Me.CB_Alm_A_OP_2_Enab.TabIndex = 51
        Me.CB_Alm_A_OP_2_Enab.Text = "Switch output OP2"
        Me.CB_Alm_A_OP_2_Enab.UseVisualStyleBackColor = True
        '
        'CB_Alm_A_OP_1_Enab
        '
        Me.CB_Alm_A_OP_1_Enab.AutoSize = True
        Me.CB_Alm_A_OP_1_Enab.Location = New System.Drawing.Point(11, 12)
        Me.CB_Alm_A_OP_1_Enab.Name = "CB_Alm_A_OP_1_Enab"
        Me.CB_Alm_A_OP_1_Enab.Size = New System.Drawing.Size(115, 17)
        Me.CB_Alm_A_OP_1_Enab.TabIndex = 16
        Me.CB_Alm_A_OP_1_Enab.Text = "Switch output OP1"
        Me.CB_Alm_A_OP_1_Enab.UseVisualStyleBackColor = True
        '
        'Lab_Alm_A_Mess_Text
        '
        Me.Lab_Alm_A_Mess_Text.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Lab_Alm_A_Mess_Text.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lab_Alm_A_Mess_Text.Enabled = False
        Me.Lab_Alm_A_Mess_Text.Font = New System.Drawing.Font("Courier New", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Alm_A_Mess_Text.Location = New System.Drawing.Point(5, 90)
        Me.Lab_Alm_A_Mess_Text.Name = "Lab_Alm_A_Mess_Text"
        Me.Lab_Alm_A_Mess_Text.Size = New System.Drawing.Size(130, 29)
        Me.Lab_Alm_A_Mess_Text.TabIndex = 20
        Me.Lab_Alm_A_Mess_Text.Text = "Alarm 1"
        '
        'CB_Alm_A_Mess_Enab
        '
        Me.CB_Alm_A_Mess_Enab.AutoSize = True
        Me.CB_Alm_A_Mess_Enab.Location = New System.Drawing.Point(11, 67)
        Me.CB_Alm_A_Mess_Enab.Name = "CB_Alm_A_Mess_Enab"
        Me.CB_Alm_A_Mess_Enab.Size = New System.Drawing.Size(99, 17)
        Me.CB_Alm_A_Mess_Enab.TabIndex = 19
        Me.CB_Alm_A_Mess_Enab.Text = "Show Message"
        Me.CB_Alm_A_Mess_Enab.UseVisualStyleBackColor = True
        '
        'CtrlB_Alm_A_Mess_Edit
        '
        Me.CtrlB_Alm_A_Mess_Edit.AutoSize = True
        Me.CtrlB_Alm_A_Mess_Edit.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CtrlB_Alm_A_Mess_Edit.Enabled = False
        Me.CtrlB_Alm_A_Mess_Edit.Location = New System.Drawing.Point(140, 94)
        Me.CtrlB_Alm_A_Mess_Edit.Name = "CtrlB_Alm_A_Mess_Edit"
        Me.CtrlB_Alm_A_Mess_Edit.Size = New System.Drawing.Size(35, 23)
        Me.CtrlB_Alm_A_Mess_Edit.TabIndex = 21
        Me.CtrlB_Alm_A_Mess_Edit.Text = "Edit"
        Me.CtrlB_Alm_A_Mess_Edit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CtrlB_Alm_A_Mess_Edit.UseVisualStyleBackColor = True
        '
        'Panel_Alm_A_LED_Col
        '
        Me.Panel_Alm_A_LED_Col.Controls.Add(Me.RB_Alm_A_LED_White)
        Me.Panel_Alm_A_LED_Col.Controls.Add(Me.RB_Alm_A_LED_Off)
        Me.Panel_Alm_A_LED_Col.Controls.Add(Me.RB_Alm_A_LED_Green)
        Me.Panel_Alm_A_LED_Col.Controls.Add(Me.RB_Alm_A_LED_Red)
        Me.Panel_Alm_A_LED_Col.Enabled = False
        Me.Panel_Alm_A_LED_Col.Location = New System.Drawing.Point(12, 66)
        Me.Panel_Alm_A_LED_Col.Name = "Panel_Alm_A_LED_Col"
        Me.Panel_Alm_A_LED_Col.Size = New System.Drawing.Size(200, 49)
        Me.Panel_Alm_A_LED_Col.TabIndex = 22
        '
        'RB_Alm_A_LED_White
        '
        Me.RB_Alm_A_LED_White.AutoSize = True
        Me.RB_Alm_A_LED_White.Location = New System.Drawing.Point(3, 3)
        Me.RB_Alm_A_LED_White.Name = "RB_Alm_A_LED_White"
        Me.RB_Alm_A_LED_White.Size = New System.Drawing.Size(53, 17)
        Me.RB_Alm_A_LED_White.TabIndex = 30
        Me.RB_Alm_A_LED_White.TabStop = True
        Me.RB_Alm_A_LED_White.Text = "White"
        Me.RB_Alm_A_LED_White.UseVisualStyleBackColor = True
        '
        'RB_Alm_A_LED_Off
        '
        Me.RB_Alm_A_LED_Off.AutoSize = True
        Me.RB_Alm_A_LED_Off.Location = New System.Drawing.Point(60, 26)
        Me.RB_Alm_A_LED_Off.Name = "RB_Alm_A_LED_Off"
        Me.RB_Alm_A_LED_Off.Size = New System.Drawing.Size(39, 17)
        Me.RB_Alm_A_LED_Off.TabIndex = 29
        Me.RB_Alm_A_LED_Off.TabStop = True
        Me.RB_Alm_A_LED_Off.Text = "Off"
        Me.RB_Alm_A_LED_Off.UseVisualStyleBackColor = True
        '
        'RB_Alm_A_LED_Green
        '
        Me.RB_Alm_A_LED_Green.AutoSize = True
        Me.RB_Alm_A_LED_Green.Location = New System.Drawing.Point(3, 26)
        Me.RB_Alm_A_LED_Green.Name = "RB_Alm_A_LED_Green"
        Me.RB_Alm_A_LED_Green.Size = New System.Drawing.Size(54, 17)
        Me.RB_Alm_A_LED_Green.TabIndex = 26
        Me.RB_Alm_A_LED_Green.TabStop = True
        Me.RB_Alm_A_LED_Green.Text = "Green"
        Me.RB_Alm_A_LED_Green.UseVisualStyleBackColor = True
        '
        'RB_Alm_A_LED_Red
        '
        Me.RB_Alm_A_LED_Red.AutoSize = True
        Me.RB_Alm_A_LED_Red.Checked = True
        Me.RB_Alm_A_LED_Red.Location = New System.Drawing.Point(60, 4)
        Me.RB_Alm_A_LED_Red.Name = "RB_Alm_A_LED_Red"
        Me.RB_Alm_A_LED_Red.Size = New System.Drawing.Size(45, 17)
        Me.RB_Alm_A_LED_Red.TabIndex = 25
        Me.RB_Alm_A_LED_Red.TabStop = True
        Me.RB_Alm_A_LED_Red.Text = "Red"
        Me.RB_Alm_A_LED_Red.UseVisualStyleBackColor = True
        '
        'Panel_Alm_A_LED_Flash
        '
        Me.Panel_Alm_A_LED_Flash.Controls.Add(Me.RB_Alm_A_LED_Steady)
        Me.Panel_Alm_A_LED_Flash.Controls.Add(Me.RB_Alm_A_LED_Flash)
        Me.Panel_Alm_A_LED_Flash.Enabled = False
        Me.Panel_Alm_A_LED_Flash.Location = New System.Drawing.Point(132, 14)
        Me.Panel_Alm_A_LED_Flash.Name = "Panel_Alm_A_LED_Flash"
        Me.Panel_Alm_A_LED_Flash.Size = New System.Drawing.Size(67, 46)
        Me.Panel_Alm_A_LED_Flash.TabIndex = 43
        '
        'RB_Alm_A_LED_Steady
        '
        Me.RB_Alm_A_LED_Steady.AutoSize = True
        Me.RB_Alm_A_LED_Steady.Location = New System.Drawing.Point(3, 26)
        Me.RB_Alm_A_LED_Steady.Name = "RB_Alm_A_LED_Steady"
        Me.RB_Alm_A_LED_Steady.Size = New System.Drawing.Size(58, 17)
        Me.RB_Alm_A_LED_Steady.TabIndex = 24
        Me.RB_Alm_A_LED_Steady.TabStop = True
        Me.RB_Alm_A_LED_Steady.Tag = ""
        Me.RB_Alm_A_LED_Steady.Text = "Steady"
        Me.RB_Alm_A_LED_Steady.UseVisualStyleBackColor = True
        '
        'RB_Alm_A_LED_Flash
        '
        Me.RB_Alm_A_LED_Flash.AutoSize = True
        Me.RB_Alm_A_LED_Flash.Checked = True
        Me.RB_Alm_A_LED_Flash.Location = New System.Drawing.Point(3, 3)
        Me.RB_Alm_A_LED_Flash.Name = "RB_Alm_A_LED_Flash"
        Me.RB_Alm_A_LED_Flash.Size = New System.Drawing.Size(50, 17)
        Me.RB_Alm_A_LED_Flash.TabIndex = 23
        Me.RB_Alm_A_LED_Flash.TabStop = True
        Me.RB_Alm_A_LED_Flash.Tag = ""
        Me.RB_Alm_A_LED_Flash.Text = "Flash"
        Me.RB_Alm_A_LED_Flash.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(20, 290)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(146, 35)
        Me.Label43.TabIndex = 40
        Me.Label43.Text = "Alarm 10 has highest priority, Alarm 1 lowest priority"
        '
        'CB_Alm_A_LED_Enab
        '
        Me.CB_Alm_A_LED_Enab.AutoSize = True
        Me.CB_Alm_A_LED_Enab.Location = New System.Drawing.Point(14, 19)
        Me.CB_Alm_A_LED_Enab.Name = "CB_Alm_A_LED_Enab"
        Me.CB_Alm_A_LED_Enab.Size = New System.Drawing.Size(110, 17)
        Me.CB_Alm_A_LED_Enab.TabIndex = 22
        Me.CB_Alm_A_LED_Enab.Text = "Change Backlight"
        Me.CB_Alm_A_LED_Enab.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(20, 275)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(37, 13)
        Me.Label44.TabIndex = 39
        Me.Label44.Text = "NOTE"
        '
        'LB_Alm_A
        '
        Me.LB_Alm_A.AutoSize = True
        Me.LB_Alm_A.Enabled = False
        Me.LB_Alm_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Alm_A.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_Alm_A.Location = New System.Drawing.Point(450, 15)
        Me.LB_Alm_A.Name = "LB_Alm_A"
        Me.LB_Alm_A.Size = New System.Drawing.Size(69, 20)
        Me.LB_Alm_A.TabIndex = 44
        Me.LB_Alm_A.Text = "Actions"
        '
        'GB_Alm_T
        '
        Me.GB_Alm_T.Controls.Add(Me.Panel_Alm_T_V_H_Hys)
        Me.GB_Alm_T.Controls.Add(Me.CB_Alm_T_Advanced)
        Me.GB_Alm_T.Controls.Add(Me.Panel9)
        Me.GB_Alm_T.Controls.Add(Me.Panel_Alm_T_V_D_Val)
        Me.GB_Alm_T.Controls.Add(Me.LB_Alm_Trigger_Value_Order)
        Me.GB_Alm_T.Controls.Add(Me.Panel_Alm_T_V_H_Val)
        Me.GB_Alm_T.Enabled = False
        Me.GB_Alm_T.Location = New System.Drawing.Point(140, 35)
        Me.GB_Alm_T.Name = "GB_Alm_T"
        Me.GB_Alm_T.Size = New System.Drawing.Size(280, 340)
        Me.GB_Alm_T.TabIndex = 20
        Me.GB_Alm_T.TabStop = False
        '
        'Panel_Alm_T_V_H_Hys
        '
        Me.Panel_Alm_T_V_H_Hys.Controls.Add(Me.Label21)
        Me.Panel_Alm_T_V_H_Hys.Controls.Add(Me.Label23)
        Me.Panel_Alm_T_V_H_Hys.Controls.Add(Me.Label22)
        Me.Panel_Alm_T_V_H_Hys.Controls.Add(Me.Lab_Alm_T_V_H_Value)
        Me.Panel_Alm_T_V_H_Hys.Controls.Add(Me.Track_Alm_T_V_H_Value)
        Me.Panel_Alm_T_V_H_Hys.Location = New System.Drawing.Point(10, 120)
        Me.Panel_Alm_T_V_H_Hys.Name = "Panel_Alm_T_V_H_Hys"
        Me.Panel_Alm_T_V_H_Hys.Size = New System.Drawing.Size(260, 80)
        Me.Panel_Alm_T_V_H_Hys.TabIndex = 39
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(7, 58)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(21, 13)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "0%"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(7, 7)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 13)
        Me.Label23.TabIndex = 34
        Me.Label23.Text = "Hysterisis"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(220, 58)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(27, 13)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "20%"
        '
        'Lab_Alm_T_V_H_Value
        '
        Me.Lab_Alm_T_V_H_Value.AutoSize = True
        Me.Lab_Alm_T_V_H_Value.Location = New System.Drawing.Point(70, 7)
        Me.Lab_Alm_T_V_H_Value.Name = "Lab_Alm_T_V_H_Value"
        Me.Lab_Alm_T_V_H_Value.Size = New System.Drawing.Size(21, 13)
        Me.Lab_Alm_T_V_H_Value.TabIndex = 38
        Me.Lab_Alm_T_V_H_Value.Text = "5%"
        '
        'Track_Alm_T_V_H_Value
        '
        Me.Track_Alm_T_V_H_Value.BackColor = System.Drawing.Color.White
        Me.Track_Alm_T_V_H_Value.LargeChange = 10
        Me.Track_Alm_T_V_H_Value.Location = New System.Drawing.Point(5, 28)
        Me.Track_Alm_T_V_H_Value.Maximum = 200
        Me.Track_Alm_T_V_H_Value.Name = "Track_Alm_T_V_H_Value"
        Me.Track_Alm_T_V_H_Value.Size = New System.Drawing.Size(250, 45)
        Me.Track_Alm_T_V_H_Value.TabIndex = 11
        Me.Track_Alm_T_V_H_Value.TickFrequency = 2
        Me.Track_Alm_T_V_H_Value.Value = 5
        '
        'CB_Alm_T_Advanced
        '
        Me.CB_Alm_T_Advanced.AutoSize = True
        Me.CB_Alm_T_Advanced.Location = New System.Drawing.Point(10, 210)
        Me.CB_Alm_T_Advanced.Name = "CB_Alm_T_Advanced"
        Me.CB_Alm_T_Advanced.Size = New System.Drawing.Size(75, 17)
        Me.CB_Alm_T_Advanced.TabIndex = 44
        Me.CB_Alm_T_Advanced.Text = "Advanced"
        Me.CB_Alm_T_Advanced.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.RB_Alm_T_C_Outside)
        Me.Panel9.Controls.Add(Me.RB_Alm_T_C_Between)
        Me.Panel9.Controls.Add(Me.RB_Alm_T_C_Below)
        Me.Panel9.Controls.Add(Me.RB_Alm_T_C_Above)
        Me.Panel9.Location = New System.Drawing.Point(10, 15)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(71, 94)
        Me.Panel9.TabIndex = 50
        '
        'RB_Alm_T_C_Outside
        '
        Me.RB_Alm_T_C_Outside.AutoSize = True
        Me.RB_Alm_T_C_Outside.Location = New System.Drawing.Point(3, 72)
        Me.RB_Alm_T_C_Outside.Name = "RB_Alm_T_C_Outside"
        Me.RB_Alm_T_C_Outside.Size = New System.Drawing.Size(61, 17)
        Me.RB_Alm_T_C_Outside.TabIndex = 6
        Me.RB_Alm_T_C_Outside.TabStop = True
        Me.RB_Alm_T_C_Outside.Text = "Outside"
        Me.RB_Alm_T_C_Outside.UseVisualStyleBackColor = True
        '
        'RB_Alm_T_C_Between
        '
        Me.RB_Alm_T_C_Between.AutoSize = True
        Me.RB_Alm_T_C_Between.Location = New System.Drawing.Point(3, 49)
        Me.RB_Alm_T_C_Between.Name = "RB_Alm_T_C_Between"
        Me.RB_Alm_T_C_Between.Size = New System.Drawing.Size(67, 17)
        Me.RB_Alm_T_C_Between.TabIndex = 5
        Me.RB_Alm_T_C_Between.TabStop = True
        Me.RB_Alm_T_C_Between.Text = "Between"
        Me.RB_Alm_T_C_Between.UseVisualStyleBackColor = True
        '
        'RB_Alm_T_C_Below
        '
        Me.RB_Alm_T_C_Below.AutoSize = True
        Me.RB_Alm_T_C_Below.Location = New System.Drawing.Point(3, 26)
        Me.RB_Alm_T_C_Below.Name = "RB_Alm_T_C_Below"
        Me.RB_Alm_T_C_Below.Size = New System.Drawing.Size(54, 17)
        Me.RB_Alm_T_C_Below.TabIndex = 4
        Me.RB_Alm_T_C_Below.TabStop = True
        Me.RB_Alm_T_C_Below.Text = "Below"
        Me.RB_Alm_T_C_Below.UseVisualStyleBackColor = True
        '
        'RB_Alm_T_C_Above
        '
        Me.RB_Alm_T_C_Above.AutoSize = True
        Me.RB_Alm_T_C_Above.Checked = True
        Me.RB_Alm_T_C_Above.Location = New System.Drawing.Point(3, 3)
        Me.RB_Alm_T_C_Above.Name = "RB_Alm_T_C_Above"
        Me.RB_Alm_T_C_Above.Size = New System.Drawing.Size(56, 17)
        Me.RB_Alm_T_C_Above.TabIndex = 3
        Me.RB_Alm_T_C_Above.TabStop = True
        Me.RB_Alm_T_C_Above.Text = "Above"
        Me.RB_Alm_T_C_Above.UseVisualStyleBackColor = True
        '
        'Panel_Alm_T_V_D_Val
        '
        Me.Panel_Alm_T_V_D_Val.Controls.Add(Me.Lab_Alm_T_V_D_BottomLower)
        Me.Panel_Alm_T_V_D_Val.Controls.Add(Me.Lab_Alm_T_V_D_BottomUpper)
        Me.Panel_Alm_T_V_D_Val.Controls.Add(Me.TB_Alm_T_V_D_TopUpper)
        Me.Panel_Alm_T_V_D_Val.Controls.Add(Me.Lab_Alm_T_V_D_TopLower)
        Me.Panel_Alm_T_V_D_Val.Controls.Add(Me.TB_Alm_T_V_D_TopLower)
        Me.Panel_Alm_T_V_D_Val.Controls.Add(Me.Lab_Alm_T_V_D_TopUpper)
        Me.Panel_Alm_T_V_D_Val.Controls.Add(Me.TB_Alm_T_V_D_BottomUpper)
        Me.Panel_Alm_T_V_D_Val.Controls.Add(Me.TB_Alm_T_V_D_BottomLower)
        Me.Panel_Alm_T_V_D_Val.Location = New System.Drawing.Point(120, 205)
        Me.Panel_Alm_T_V_D_Val.Name = "Panel_Alm_T_V_D_Val"
        Me.Panel_Alm_T_V_D_Val.Size = New System.Drawing.Size(150, 130)
        Me.Panel_Alm_T_V_D_Val.TabIndex = 42
        '
        'Lab_Alm_T_V_D_BottomLower
        '
        Me.Lab_Alm_T_V_D_BottomLower.Location = New System.Drawing.Point(2, 100)
        Me.Lab_Alm_T_V_D_BottomLower.Name = "Lab_Alm_T_V_D_BottomLower"
        Me.Lab_Alm_T_V_D_BottomLower.Size = New System.Drawing.Size(93, 13)
        Me.Lab_Alm_T_V_D_BottomLower.TabIndex = 43
        Me.Lab_Alm_T_V_D_BottomLower.Text = "Hysterisis"
        Me.Lab_Alm_T_V_D_BottomLower.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lab_Alm_T_V_D_BottomUpper
        '
        Me.Lab_Alm_T_V_D_BottomUpper.Location = New System.Drawing.Point(2, 70)
        Me.Lab_Alm_T_V_D_BottomUpper.Name = "Lab_Alm_T_V_D_BottomUpper"
        Me.Lab_Alm_T_V_D_BottomUpper.Size = New System.Drawing.Size(93, 13)
        Me.Lab_Alm_T_V_D_BottomUpper.TabIndex = 42
        Me.Lab_Alm_T_V_D_BottomUpper.Text = "Hysterisis"
        Me.Lab_Alm_T_V_D_BottomUpper.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Alm_T_V_D_TopUpper
        '
        Me.TB_Alm_T_V_D_TopUpper.Location = New System.Drawing.Point(100, 10)
        Me.TB_Alm_T_V_D_TopUpper.Name = "TB_Alm_T_V_D_TopUpper"
        Me.TB_Alm_T_V_D_TopUpper.Size = New System.Drawing.Size(40, 20)
        Me.TB_Alm_T_V_D_TopUpper.TabIndex = 12
        '
        'Lab_Alm_T_V_D_TopLower
        '
        Me.Lab_Alm_T_V_D_TopLower.Location = New System.Drawing.Point(2, 40)
        Me.Lab_Alm_T_V_D_TopLower.Name = "Lab_Alm_T_V_D_TopLower"
        Me.Lab_Alm_T_V_D_TopLower.Size = New System.Drawing.Size(93, 13)
        Me.Lab_Alm_T_V_D_TopLower.TabIndex = 41
        Me.Lab_Alm_T_V_D_TopLower.Text = "Hysterisis"
        Me.Lab_Alm_T_V_D_TopLower.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Alm_T_V_D_TopLower
        '
        Me.TB_Alm_T_V_D_TopLower.Location = New System.Drawing.Point(100, 40)
        Me.TB_Alm_T_V_D_TopLower.Name = "TB_Alm_T_V_D_TopLower"
        Me.TB_Alm_T_V_D_TopLower.Size = New System.Drawing.Size(40, 20)
        Me.TB_Alm_T_V_D_TopLower.TabIndex = 13
        '
        'Lab_Alm_T_V_D_TopUpper
        '
        Me.Lab_Alm_T_V_D_TopUpper.Location = New System.Drawing.Point(2, 10)
        Me.Lab_Alm_T_V_D_TopUpper.Name = "Lab_Alm_T_V_D_TopUpper"
        Me.Lab_Alm_T_V_D_TopUpper.Size = New System.Drawing.Size(93, 13)
        Me.Lab_Alm_T_V_D_TopUpper.TabIndex = 40
        Me.Lab_Alm_T_V_D_TopUpper.Text = "Hysterisis"
        Me.Lab_Alm_T_V_D_TopUpper.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Alm_T_V_D_BottomUpper
        '
        Me.TB_Alm_T_V_D_BottomUpper.Location = New System.Drawing.Point(100, 70)
        Me.TB_Alm_T_V_D_BottomUpper.Name = "TB_Alm_T_V_D_BottomUpper"
        Me.TB_Alm_T_V_D_BottomUpper.Size = New System.Drawing.Size(40, 20)
        Me.TB_Alm_T_V_D_BottomUpper.TabIndex = 14
        '
        'TB_Alm_T_V_D_BottomLower
        '
        Me.TB_Alm_T_V_D_BottomLower.Location = New System.Drawing.Point(100, 100)
        Me.TB_Alm_T_V_D_BottomLower.Name = "TB_Alm_T_V_D_BottomLower"
        Me.TB_Alm_T_V_D_BottomLower.Size = New System.Drawing.Size(40, 20)
        Me.TB_Alm_T_V_D_BottomLower.TabIndex = 15
        '
        'LB_Alm_Trigger_Value_Order
        '
        Me.LB_Alm_Trigger_Value_Order.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Alm_Trigger_Value_Order.ForeColor = System.Drawing.Color.Red
        Me.LB_Alm_Trigger_Value_Order.Location = New System.Drawing.Point(190, 20)
        Me.LB_Alm_Trigger_Value_Order.Name = "LB_Alm_Trigger_Value_Order"
        Me.LB_Alm_Trigger_Value_Order.Size = New System.Drawing.Size(70, 90)
        Me.LB_Alm_Trigger_Value_Order.TabIndex = 43
        Me.LB_Alm_Trigger_Value_Order.Text = "ERROR - Top value must be larger than bottom value"
        Me.LB_Alm_Trigger_Value_Order.Visible = False
        '
        'Panel_Alm_T_V_H_Val
        '
        Me.Panel_Alm_T_V_H_Val.Controls.Add(Me.Lab_Alm_T_V_H_Upper)
        Me.Panel_Alm_T_V_H_Val.Controls.Add(Me.TB_Alm_T_V_H_Below)
        Me.Panel_Alm_T_V_H_Val.Controls.Add(Me.Lab_Alm_T_V_H_Lower)
        Me.Panel_Alm_T_V_H_Val.Controls.Add(Me.TB_Alm_T_V_H_Above)
        Me.Panel_Alm_T_V_H_Val.Location = New System.Drawing.Point(90, 15)
        Me.Panel_Alm_T_V_H_Val.Name = "Panel_Alm_T_V_H_Val"
        Me.Panel_Alm_T_V_H_Val.Size = New System.Drawing.Size(90, 100)
        Me.Panel_Alm_T_V_H_Val.TabIndex = 38
        '
        'Lab_Alm_T_V_H_Upper
        '
        Me.Lab_Alm_T_V_H_Upper.AutoSize = True
        Me.Lab_Alm_T_V_H_Upper.Location = New System.Drawing.Point(10, 6)
        Me.Lab_Alm_T_V_H_Upper.Name = "Lab_Alm_T_V_H_Upper"
        Me.Lab_Alm_T_V_H_Upper.Size = New System.Drawing.Size(70, 13)
        Me.Lab_Alm_T_V_H_Upper.TabIndex = 38
        Me.Lab_Alm_T_V_H_Upper.Text = "Active above"
        '
        'TB_Alm_T_V_H_Below
        '
        Me.TB_Alm_T_V_H_Below.Location = New System.Drawing.Point(10, 61)
        Me.TB_Alm_T_V_H_Below.Name = "TB_Alm_T_V_H_Below"
        Me.TB_Alm_T_V_H_Below.Size = New System.Drawing.Size(53, 20)
        Me.TB_Alm_T_V_H_Below.TabIndex = 10
        '
        'Lab_Alm_T_V_H_Lower
        '
        Me.Lab_Alm_T_V_H_Lower.AutoSize = True
        Me.Lab_Alm_T_V_H_Lower.Location = New System.Drawing.Point(10, 45)
        Me.Lab_Alm_T_V_H_Lower.Name = "Lab_Alm_T_V_H_Lower"
        Me.Lab_Alm_T_V_H_Lower.Size = New System.Drawing.Size(25, 13)
        Me.Lab_Alm_T_V_H_Lower.TabIndex = 27
        Me.Lab_Alm_T_V_H_Lower.Text = "and"
        '
        'TB_Alm_T_V_H_Above
        '
        Me.TB_Alm_T_V_H_Above.Location = New System.Drawing.Point(10, 22)
        Me.TB_Alm_T_V_H_Above.Name = "TB_Alm_T_V_H_Above"
        Me.TB_Alm_T_V_H_Above.Size = New System.Drawing.Size(53, 20)
        Me.TB_Alm_T_V_H_Above.TabIndex = 9
        '
        'TabPageResponse
        '
        Me.TabPageResponse.BackColor = System.Drawing.Color.Transparent
        Me.TabPageResponse.Controls.Add(Me.Label9)
        Me.TabPageResponse.Controls.Add(Me.GB_Resp_Peak)
        Me.TabPageResponse.Controls.Add(Me.LB_Resp_Peak)
        Me.TabPageResponse.Controls.Add(Me.GB_Resp_Alarm)
        Me.TabPageResponse.Controls.Add(Me.LB_Resp_Alarm)
        Me.TabPageResponse.Controls.Add(Me.GB_Resp_Bar)
        Me.TabPageResponse.Controls.Add(Me.LB_Resp_Digit)
        Me.TabPageResponse.Controls.Add(Me.LB_Resp_bar)
        Me.TabPageResponse.Controls.Add(Me.GB_Resp_Digit)
        Me.TabPageResponse.Controls.Add(Me.GroupBox23)
        Me.TabPageResponse.Controls.Add(Me.GroupBox26)
        Me.TabPageResponse.Controls.Add(Me.Label13)
        Me.TabPageResponse.Controls.Add(Me.Label12)
        Me.TabPageResponse.Controls.Add(Me.lstResults)
        Me.TabPageResponse.Location = New System.Drawing.Point(4, 22)
        Me.TabPageResponse.Name = "TabPageResponse"
        Me.TabPageResponse.Size = New System.Drawing.Size(742, 435)
        Me.TabPageResponse.TabIndex = 2
        Me.TabPageResponse.Text = "Response"
        Me.TabPageResponse.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(19, 409)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 13)
        Me.Label9.TabIndex = 71
        Me.Label9.Text = "All times are approximate"
        '
        'GB_Resp_Peak
        '
        Me.GB_Resp_Peak.Controls.Add(Me.LB_Resp_Peak_Value)
        Me.GB_Resp_Peak.Controls.Add(Me.Label25)
        Me.GB_Resp_Peak.Controls.Add(Me.Label46)
        Me.GB_Resp_Peak.Controls.Add(Me.Track_Resp_Peak)
        Me.GB_Resp_Peak.Enabled = False
        Me.GB_Resp_Peak.Location = New System.Drawing.Point(15, 330)
        Me.GB_Resp_Peak.Name = "GB_Resp_Peak"
        Me.GB_Resp_Peak.Size = New System.Drawing.Size(172, 68)
        Me.GB_Resp_Peak.TabIndex = 70
        Me.GB_Resp_Peak.TabStop = False
        '
        'LB_Resp_Peak_Value
        '
        Me.LB_Resp_Peak_Value.AutoSize = True
        Me.LB_Resp_Peak_Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Resp_Peak_Value.Location = New System.Drawing.Point(75, 50)
        Me.LB_Resp_Peak_Value.Name = "LB_Resp_Peak_Value"
        Me.LB_Resp_Peak_Value.Size = New System.Drawing.Size(23, 15)
        Me.LB_Resp_Peak_Value.TabIndex = 39
        Me.LB_Resp_Peak_Value.Text = "5%"
        Me.LB_Resp_Peak_Value.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(139, 50)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(30, 13)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Slow"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 50)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(27, 13)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "Fast"
        '
        'Track_Resp_Peak
        '
        Me.Track_Resp_Peak.BackColor = System.Drawing.Color.White
        Me.Track_Resp_Peak.LargeChange = 1
        Me.Track_Resp_Peak.Location = New System.Drawing.Point(6, 15)
        Me.Track_Resp_Peak.Maximum = 8
        Me.Track_Resp_Peak.Name = "Track_Resp_Peak"
        Me.Track_Resp_Peak.Size = New System.Drawing.Size(160, 45)
        Me.Track_Resp_Peak.TabIndex = 0
        '
        'LB_Resp_Peak
        '
        Me.LB_Resp_Peak.AutoSize = True
        Me.LB_Resp_Peak.Enabled = False
        Me.LB_Resp_Peak.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Resp_Peak.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_Resp_Peak.Location = New System.Drawing.Point(15, 310)
        Me.LB_Resp_Peak.Name = "LB_Resp_Peak"
        Me.LB_Resp_Peak.Size = New System.Drawing.Size(82, 20)
        Me.LB_Resp_Peak.TabIndex = 69
        Me.LB_Resp_Peak.Text = "Peak Bar"
        '
        'GB_Resp_Alarm
        '
        Me.GB_Resp_Alarm.Controls.Add(Me.LB_Resp_Alarm_Value)
        Me.GB_Resp_Alarm.Controls.Add(Me.Label115)
        Me.GB_Resp_Alarm.Controls.Add(Me.Label132)
        Me.GB_Resp_Alarm.Controls.Add(Me.Track_Resp_Alarm)
        Me.GB_Resp_Alarm.Location = New System.Drawing.Point(15, 230)
        Me.GB_Resp_Alarm.Name = "GB_Resp_Alarm"
        Me.GB_Resp_Alarm.Size = New System.Drawing.Size(172, 68)
        Me.GB_Resp_Alarm.TabIndex = 68
        Me.GB_Resp_Alarm.TabStop = False
        '
        'LB_Resp_Alarm_Value
        '
        Me.LB_Resp_Alarm_Value.AutoSize = True
        Me.LB_Resp_Alarm_Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Resp_Alarm_Value.Location = New System.Drawing.Point(75, 50)
        Me.LB_Resp_Alarm_Value.Name = "LB_Resp_Alarm_Value"
        Me.LB_Resp_Alarm_Value.Size = New System.Drawing.Size(23, 15)
        Me.LB_Resp_Alarm_Value.TabIndex = 39
        Me.LB_Resp_Alarm_Value.Text = "5%"
        Me.LB_Resp_Alarm_Value.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(139, 50)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(30, 13)
        Me.Label115.TabIndex = 4
        Me.Label115.Text = "Slow"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(6, 50)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(27, 13)
        Me.Label132.TabIndex = 3
        Me.Label132.Text = "Fast"
        '
        'Track_Resp_Alarm
        '
        Me.Track_Resp_Alarm.BackColor = System.Drawing.Color.White
        Me.Track_Resp_Alarm.LargeChange = 10
        Me.Track_Resp_Alarm.Location = New System.Drawing.Point(6, 15)
        Me.Track_Resp_Alarm.Maximum = 250
        Me.Track_Resp_Alarm.Name = "Track_Resp_Alarm"
        Me.Track_Resp_Alarm.Size = New System.Drawing.Size(160, 45)
        Me.Track_Resp_Alarm.TabIndex = 0
        Me.Track_Resp_Alarm.TickFrequency = 10
        Me.Track_Resp_Alarm.Value = 2
        '
        'LB_Resp_Alarm
        '
        Me.LB_Resp_Alarm.AutoSize = True
        Me.LB_Resp_Alarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Resp_Alarm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_Resp_Alarm.Location = New System.Drawing.Point(15, 210)
        Me.LB_Resp_Alarm.Name = "LB_Resp_Alarm"
        Me.LB_Resp_Alarm.Size = New System.Drawing.Size(55, 20)
        Me.LB_Resp_Alarm.TabIndex = 67
        Me.LB_Resp_Alarm.Text = "Alarm"
        '
        'GB_Resp_Bar
        '
        Me.GB_Resp_Bar.Controls.Add(Me.LB_Resp_Bar_Value)
        Me.GB_Resp_Bar.Controls.Add(Me.Label134)
        Me.GB_Resp_Bar.Controls.Add(Me.Label138)
        Me.GB_Resp_Bar.Controls.Add(Me.Track_Resp_Bar)
        Me.GB_Resp_Bar.Location = New System.Drawing.Point(15, 130)
        Me.GB_Resp_Bar.Name = "GB_Resp_Bar"
        Me.GB_Resp_Bar.Size = New System.Drawing.Size(172, 68)
        Me.GB_Resp_Bar.TabIndex = 66
        Me.GB_Resp_Bar.TabStop = False
        '
        'LB_Resp_Bar_Value
        '
        Me.LB_Resp_Bar_Value.AutoSize = True
        Me.LB_Resp_Bar_Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Resp_Bar_Value.Location = New System.Drawing.Point(75, 50)
        Me.LB_Resp_Bar_Value.Name = "LB_Resp_Bar_Value"
        Me.LB_Resp_Bar_Value.Size = New System.Drawing.Size(23, 15)
        Me.LB_Resp_Bar_Value.TabIndex = 39
        Me.LB_Resp_Bar_Value.Text = "5%"
        Me.LB_Resp_Bar_Value.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(139, 50)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(30, 13)
        Me.Label134.TabIndex = 4
        Me.Label134.Text = "Slow"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(6, 50)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(27, 13)
        Me.Label138.TabIndex = 3
        Me.Label138.Text = "Fast"
        '
        'Track_Resp_Bar
        '
        Me.Track_Resp_Bar.BackColor = System.Drawing.Color.White
        Me.Track_Resp_Bar.LargeChange = 10
        Me.Track_Resp_Bar.Location = New System.Drawing.Point(6, 15)
        Me.Track_Resp_Bar.Maximum = 250
        Me.Track_Resp_Bar.Name = "Track_Resp_Bar"
        Me.Track_Resp_Bar.Size = New System.Drawing.Size(160, 45)
        Me.Track_Resp_Bar.TabIndex = 0
        Me.Track_Resp_Bar.TickFrequency = 10
        Me.Track_Resp_Bar.Value = 2
        '
        'LB_Resp_Digit
        '
        Me.LB_Resp_Digit.AutoSize = True
        Me.LB_Resp_Digit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Resp_Digit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_Resp_Digit.Location = New System.Drawing.Point(14, 10)
        Me.LB_Resp_Digit.Name = "LB_Resp_Digit"
        Me.LB_Resp_Digit.Size = New System.Drawing.Size(61, 20)
        Me.LB_Resp_Digit.TabIndex = 63
        Me.LB_Resp_Digit.Text = "4 Digit"
        '
        'LB_Resp_bar
        '
        Me.LB_Resp_bar.AutoSize = True
        Me.LB_Resp_bar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Resp_bar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_Resp_bar.Location = New System.Drawing.Point(15, 110)
        Me.LB_Resp_bar.Name = "LB_Resp_bar"
        Me.LB_Resp_bar.Size = New System.Drawing.Size(92, 20)
        Me.LB_Resp_bar.TabIndex = 65
        Me.LB_Resp_bar.Text = "Bar Graph"
        '
        'GB_Resp_Digit
        '
        Me.GB_Resp_Digit.Controls.Add(Me.LB_Resp_Digit_Value)
        Me.GB_Resp_Digit.Controls.Add(Me.Label162)
        Me.GB_Resp_Digit.Controls.Add(Me.Label163)
        Me.GB_Resp_Digit.Controls.Add(Me.Track_Resp_Digit)
        Me.GB_Resp_Digit.Location = New System.Drawing.Point(15, 30)
        Me.GB_Resp_Digit.Name = "GB_Resp_Digit"
        Me.GB_Resp_Digit.Size = New System.Drawing.Size(172, 68)
        Me.GB_Resp_Digit.TabIndex = 64
        Me.GB_Resp_Digit.TabStop = False
        '
        'LB_Resp_Digit_Value
        '
        Me.LB_Resp_Digit_Value.AutoSize = True
        Me.LB_Resp_Digit_Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Resp_Digit_Value.Location = New System.Drawing.Point(75, 50)
        Me.LB_Resp_Digit_Value.Name = "LB_Resp_Digit_Value"
        Me.LB_Resp_Digit_Value.Size = New System.Drawing.Size(23, 15)
        Me.LB_Resp_Digit_Value.TabIndex = 39
        Me.LB_Resp_Digit_Value.Text = "5%"
        Me.LB_Resp_Digit_Value.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(139, 50)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(30, 13)
        Me.Label162.TabIndex = 4
        Me.Label162.Text = "Slow"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(6, 50)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(27, 13)
        Me.Label163.TabIndex = 3
        Me.Label163.Text = "Fast"
        '
        'Track_Resp_Digit
        '
        Me.Track_Resp_Digit.BackColor = System.Drawing.Color.White
        Me.Track_Resp_Digit.LargeChange = 10
        Me.Track_Resp_Digit.Location = New System.Drawing.Point(6, 15)
        Me.Track_Resp_Digit.Maximum = 250
        Me.Track_Resp_Digit.Name = "Track_Resp_Digit"
        Me.Track_Resp_Digit.Size = New System.Drawing.Size(160, 45)
        Me.Track_Resp_Digit.TabIndex = 0
        Me.Track_Resp_Digit.TickFrequency = 10
        Me.Track_Resp_Digit.Value = 8
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label17)
        Me.GroupBox23.Controls.Add(Me.Label35)
        Me.GroupBox23.Controls.Add(Me.Label174)
        Me.GroupBox23.Controls.Add(Me.Panel33)
        Me.GroupBox23.Controls.Add(Me.Panel34)
        Me.GroupBox23.Controls.Add(Me.Label103)
        Me.GroupBox23.Controls.Add(Me.Label95)
        Me.GroupBox23.Controls.Add(Me.Label94)
        Me.GroupBox23.Controls.Add(Me.Label93)
        Me.GroupBox23.Controls.Add(Me.Label92)
        Me.GroupBox23.Controls.Add(Me.Label90)
        Me.GroupBox23.Controls.Add(Me.Label89)
        Me.GroupBox23.Controls.Add(Me.Label73)
        Me.GroupBox23.Controls.Add(Me.Label53)
        Me.GroupBox23.Controls.Add(Me.Label40)
        Me.GroupBox23.Controls.Add(Me.Label39)
        Me.GroupBox23.Controls.Add(Me.Label32)
        Me.GroupBox23.Location = New System.Drawing.Point(250, 35)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(130, 330)
        Me.GroupBox23.TabIndex = 61
        Me.GroupBox23.TabStop = False
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(40, 225)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 15)
        Me.Label17.TabIndex = 188
        Me.Label17.Text = "45"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(40, 265)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(47, 15)
        Me.Label35.TabIndex = 189
        Me.Label35.Text = "75"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label174
        '
        Me.Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.Location = New System.Drawing.Point(45, 10)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(39, 33)
        Me.Label174.TabIndex = 190
        Me.Label174.Text = "Sec"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.RB_Resp_OP1_On_70)
        Me.Panel33.Controls.Add(Me.RB_Resp_OP1_On_45)
        Me.Panel33.Controls.Add(Me.Label27)
        Me.Panel33.Controls.Add(Me.RB_Resp_OP1_On_0)
        Me.Panel33.Controls.Add(Me.RB_Resp_OP1_On_0_5)
        Me.Panel33.Controls.Add(Me.RB_Resp_OP1_On_1)
        Me.Panel33.Controls.Add(Me.RB_Resp_OP1_On_2)
        Me.Panel33.Controls.Add(Me.RB_Resp_OP1_On_5)
        Me.Panel33.Controls.Add(Me.RB_Resp_OP1_On_10)
        Me.Panel33.Controls.Add(Me.RB_Resp_OP1_On_15)
        Me.Panel33.Controls.Add(Me.RB_Resp_OP1_On_20)
        Me.Panel33.Controls.Add(Me.RB_Resp_OP1_On_30)
        Me.Panel33.Controls.Add(Me.RB_Resp_OP1_On_60)
        Me.Panel33.Controls.Add(Me.RB_Resp_OP1_On_90)
        Me.Panel33.Controls.Add(Me.RB_Resp_OP1_On_120)
        Me.Panel33.Location = New System.Drawing.Point(5, 10)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(35, 320)
        Me.Panel33.TabIndex = 64
        '
        'RB_Resp_OP1_On_70
        '
        Me.RB_Resp_OP1_On_70.AutoSize = True
        Me.RB_Resp_OP1_On_70.Location = New System.Drawing.Point(10, 255)
        Me.RB_Resp_OP1_On_70.Name = "RB_Resp_OP1_On_70"
        Me.RB_Resp_OP1_On_70.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_On_70.TabIndex = 178
        Me.RB_Resp_OP1_On_70.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_On_45
        '
        Me.RB_Resp_OP1_On_45.AutoSize = True
        Me.RB_Resp_OP1_On_45.Location = New System.Drawing.Point(10, 215)
        Me.RB_Resp_OP1_On_45.Name = "RB_Resp_OP1_On_45"
        Me.RB_Resp_OP1_On_45.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_On_45.TabIndex = 177
        Me.RB_Resp_OP1_On_45.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(0, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(39, 33)
        Me.Label27.TabIndex = 176
        Me.Label27.Text = "ON Delay"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RB_Resp_OP1_On_0
        '
        Me.RB_Resp_OP1_On_0.AutoSize = True
        Me.RB_Resp_OP1_On_0.Checked = True
    End Sub

End Class
