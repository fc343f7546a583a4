Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'RB_Param_PDC_Units_Max
        '
        Me.RB_Param_PDC_Units_Max.Name = "RB_Param_PDC_Units_Max"
        Me.RB_Param_PDC_Units_Max.Size = New System.Drawing.Size(33, 17)
        Me.RB_Param_PDC_Units_Max.TabIndex = 14
        Me.RB_Param_PDC_Units_Max.TabStop = True
        Me.RB_Param_PDC_Units_Max.Text = "%"
        Me.RB_Param_PDC_Units_Max.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Enabled = False
        Me.RadioButton19.Location = New System.Drawing.Point(60, 4)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton19.TabIndex = 12
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.Label19)
        Me.Panel37.Controls.Add(Me.Label26)
        Me.Panel37.Controls.Add(Me.Label28)
        Me.Panel37.Controls.Add(Me.Label29)
        Me.Panel37.Controls.Add(Me.Label30)
        Me.Panel37.Controls.Add(Me.Label33)
        Me.Panel37.Controls.Add(Me.Label58)
        Me.Panel37.Controls.Add(Me.Label34)
        Me.Panel37.Controls.Add(Me.Label42)
        Me.Panel37.Controls.Add(Me.Label47)
        Me.Panel37.Controls.Add(Me.Label52)
        Me.Panel37.Controls.Add(Me.Label55)
        Me.Panel37.Controls.Add(Me.Label56)
        Me.Panel37.Location = New System.Drawing.Point(10, 10)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(88, 380)
        Me.Panel37.TabIndex = 196
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(3, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(83, 17)
        Me.Label19.TabIndex = 116
        Me.Label19.Text = "Parameter"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 65)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 13)
        Me.Label26.TabIndex = 120
        Me.Label26.Text = "Frequency"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 90)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(61, 13)
        Me.Label28.TabIndex = 123
        Me.Label28.Text = "L-L Voltage"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 115)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(63, 13)
        Me.Label29.TabIndex = 126
        Me.Label29.Text = "L-N Voltage"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(3, 140)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(41, 13)
        Me.Label30.TabIndex = 129
        Me.Label30.Text = "Current"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(3, 340)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(62, 13)
        Me.Label33.TabIndex = 131
        Me.Label33.Text = "Percentage"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(3, 240)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(64, 13)
        Me.Label58.TabIndex = 185
        Me.Label58.Text = "Total Power"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 315)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(67, 13)
        Me.Label34.TabIndex = 133
        Me.Label34.Text = "Current THD"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(3, 290)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(69, 13)
        Me.Label42.TabIndex = 135
        Me.Label42.Text = "Voltage THD"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(3, 265)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(70, 13)
        Me.Label47.TabIndex = 137
        Me.Label47.Text = "Power Factor"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(3, 215)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(83, 13)
        Me.Label52.TabIndex = 140
        Me.Label52.Text = "Reactive Power"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(3, 190)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(83, 13)
        Me.Label55.TabIndex = 143
        Me.Label55.Text = "Apparent Power"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(3, 165)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(70, 13)
        Me.Label56.TabIndex = 146
        Me.Label56.Text = "Active Power"
        '
        'TabPageAin
        '
        Me.TabPageAin.Controls.Add(Me.Label243)
        Me.TabPageAin.Controls.Add(Me.Label241)
        Me.TabPageAin.Controls.Add(Me.GroupBox29)
        Me.TabPageAin.Controls.Add(Me.GroupBox1)
        Me.TabPageAin.Controls.Add(Me.GroupBox13)
        Me.TabPageAin.Controls.Add(Me.Label7)
        Me.TabPageAin.Controls.Add(Me.LB_AI_IC_PPTW)
        Me.TabPageAin.Controls.Add(Me.LB_AI_IC_PCTW)
        Me.TabPageAin.Controls.Add(Me.GroupBox22)
        Me.TabPageAin.Controls.Add(Me.Label166)
        Me.TabPageAin.Controls.Add(Me.Label91)
        Me.TabPageAin.Controls.Add(Me.GroupBox14)
        Me.TabPageAin.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAin.Name = "TabPageAin"
        Me.TabPageAin.Size = New System.Drawing.Size(811, 435)
        Me.TabPageAin.TabIndex = 6
        Me.TabPageAin.Text = "Scaling"
        Me.TabPageAin.UseVisualStyleBackColor = True
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label243.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label243.Location = New System.Drawing.Point(550, 190)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(71, 20)
        Me.Label243.TabIndex = 55
        Me.Label243.Text = "Ratings"
        Me.Label243.Visible = False
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label241.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label241.Location = New System.Drawing.Point(370, 190)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(75, 20)
        Me.Label241.TabIndex = 54
        Me.Label241.Text = "AutoSet"
        Me.Label241.Visible = False
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.CB_AI_AS_Dig)
        Me.GroupBox29.Controls.Add(Me.CB_AI_AS_Under)
        Me.GroupBox29.Controls.Add(Me.CB_AI_AS_Over)
        Me.GroupBox29.Location = New System.Drawing.Point(370, 210)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(155, 120)
        Me.GroupBox29.TabIndex = 53
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Visible = False
        '
        'CB_AI_AS_Dig
        '
        Me.CB_AI_AS_Dig.AutoSize = True
        Me.CB_AI_AS_Dig.Location = New System.Drawing.Point(13, 23)
        Me.CB_AI_AS_Dig.Name = "CB_AI_AS_Dig"
        Me.CB_AI_AS_Dig.Size = New System.Drawing.Size(140, 17)
        Me.CB_AI_AS_Dig.TabIndex = 2
        Me.CB_AI_AS_Dig.Text = "Trigger with Digital Input"
        Me.CB_AI_AS_Dig.UseVisualStyleBackColor = True
        '
        'CB_AI_AS_Under
        '
        Me.CB_AI_AS_Under.AutoSize = True
        Me.CB_AI_AS_Under.Location = New System.Drawing.Point(13, 67)
        Me.CB_AI_AS_Under.Name = "CB_AI_AS_Under"
        Me.CB_AI_AS_Under.Size = New System.Drawing.Size(130, 17)
        Me.CB_AI_AS_Under.TabIndex = 1
        Me.CB_AI_AS_Under.Text = "Apply to Under Alarms"
        Me.CB_AI_AS_Under.UseVisualStyleBackColor = True
        '
        'CB_AI_AS_Over
        '
        Me.CB_AI_AS_Over.AutoSize = True
        Me.CB_AI_AS_Over.Location = New System.Drawing.Point(13, 45)
        Me.CB_AI_AS_Over.Name = "CB_AI_AS_Over"
        Me.CB_AI_AS_Over.Size = New System.Drawing.Size(124, 17)
        Me.CB_AI_AS_Over.TabIndex = 0
        Me.CB_AI_AS_Over.Text = "Apply to Over Alarms"
        Me.CB_AI_AS_Over.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label246)
        Me.GroupBox1.Controls.Add(Me.Label245)
        Me.GroupBox1.Controls.Add(Me.Label244)
        Me.GroupBox1.Controls.Add(Me.TB_Scale_Hidden_DigInMode)
        Me.GroupBox1.Controls.Add(Me.TB_Scale_Hidden_RatedMotorCurrent)
        Me.GroupBox1.Controls.Add(Me.TB_Scale_Hidden_RatedMotorPower)
        Me.GroupBox1.Location = New System.Drawing.Point(550, 210)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(230, 120)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label246.Location = New System.Drawing.Point(72, 83)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(121, 17)
        Me.Label246.TabIndex = 29
        Me.Label246.Text = "Digital Input Mode"
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label245.Location = New System.Drawing.Point(72, 53)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(137, 17)
        Me.Label245.TabIndex = 28
        Me.Label245.Text = "Motor Rated Current"
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label244.Location = New System.Drawing.Point(72, 23)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(129, 17)
        Me.Label244.TabIndex = 27
        Me.Label244.Text = "Motor Rated Power"
        '
        'TB_Scale_Hidden_DigInMode
        '
        Me.TB_Scale_Hidden_DigInMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Scale_Hidden_DigInMode.Location = New System.Drawing.Point(13, 80)
        Me.TB_Scale_Hidden_DigInMode.Name = "TB_Scale_Hidden_DigInMode"
        Me.TB_Scale_Hidden_DigInMode.Size = New System.Drawing.Size(53, 23)
        Me.TB_Scale_Hidden_DigInMode.TabIndex = 9
        Me.TB_Scale_Hidden_DigInMode.Text = "0"
        '
        'TB_Scale_Hidden_RatedMotorCurrent
        '
        Me.TB_Scale_Hidden_RatedMotorCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Scale_Hidden_RatedMotorCurrent.Location = New System.Drawing.Point(13, 50)
        Me.TB_Scale_Hidden_RatedMotorCurrent.Name = "TB_Scale_Hidden_RatedMotorCurrent"
        Me.TB_Scale_Hidden_RatedMotorCurrent.Size = New System.Drawing.Size(53, 23)
        Me.TB_Scale_Hidden_RatedMotorCurrent.TabIndex = 7
        Me.TB_Scale_Hidden_RatedMotorCurrent.Text = "0"
        '
        'TB_Scale_Hidden_RatedMotorPower
        '
        Me.TB_Scale_Hidden_RatedMotorPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Scale_Hidden_RatedMotorPower.Location = New System.Drawing.Point(13, 20)
        Me.TB_Scale_Hidden_RatedMotorPower.Name = "TB_Scale_Hidden_RatedMotorPower"
        Me.TB_Scale_Hidden_RatedMotorPower.Size = New System.Drawing.Size(53, 23)
        Me.TB_Scale_Hidden_RatedMotorPower.TabIndex = 6
        Me.TB_Scale_Hidden_RatedMotorPower.Text = "0"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.RB_AI_PS_HP)
        Me.GroupBox13.Controls.Add(Me.RB_AI_PS_VAR)
        Me.GroupBox13.Controls.Add(Me.RB_AI_PS_VA)
        Me.GroupBox13.Controls.Add(Me.RB_AI_PS_W)
        Me.GroupBox13.Controls.Add(Me.RB_AI_PS_A)
        Me.GroupBox13.Controls.Add(Me.RB_AI_PS_VLN)
        Me.GroupBox13.Controls.Add(Me.RB_AI_PS_VLL)
        Me.GroupBox13.Controls.Add(Me.TB_Param_ML_Units)
        Me.GroupBox13.Controls.Add(Me.TB_Param_ML)
        Me.GroupBox13.Controls.Add(Me.Label18)
        Me.GroupBox13.Location = New System.Drawing.Point(20, 210)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(260, 181)
        Me.GroupBox13.TabIndex = 51
        Me.GroupBox13.TabStop = False
        '
        'RB_AI_PS_HP
        '
        Me.RB_AI_PS_HP.AutoSize = True
        Me.RB_AI_PS_HP.Location = New System.Drawing.Point(13, 155)
        Me.RB_AI_PS_HP.Name = "RB_AI_PS_HP"
        Me.RB_AI_PS_HP.Size = New System.Drawing.Size(86, 17)
        Me.RB_AI_PS_HP.TabIndex = 157
        Me.RB_AI_PS_HP.Text = "Horse Power"
        Me.RB_AI_PS_HP.UseVisualStyleBackColor = True
        '
        'RB_AI_PS_VAR
        '
        Me.RB_AI_PS_VAR.AutoSize = True
        Me.RB_AI_PS_VAR.Location = New System.Drawing.Point(13, 133)
        Me.RB_AI_PS_VAR.Name = "RB_AI_PS_VAR"
        Me.RB_AI_PS_VAR.Size = New System.Drawing.Size(101, 17)
        Me.RB_AI_PS_VAR.TabIndex = 156
        Me.RB_AI_PS_VAR.Text = "Reactive Power"
        Me.RB_AI_PS_VAR.UseVisualStyleBackColor = True
        '
        'RB_AI_PS_VA
        '
        Me.RB_AI_PS_VA.AutoSize = True
        Me.RB_AI_PS_VA.Location = New System.Drawing.Point(13, 111)
        Me.RB_AI_PS_VA.Name = "RB_AI_PS_VA"
        Me.RB_AI_PS_VA.Size = New System.Drawing.Size(101, 17)
        Me.RB_AI_PS_VA.TabIndex = 155
        Me.RB_AI_PS_VA.Text = "Apparent Power"
        Me.RB_AI_PS_VA.UseVisualStyleBackColor = True
        '
        'RB_AI_PS_W
        '
        Me.RB_AI_PS_W.AutoSize = True
        Me.RB_AI_PS_W.Location = New System.Drawing.Point(13, 89)
        Me.RB_AI_PS_W.Name = "RB_AI_PS_W"
        Me.RB_AI_PS_W.Size = New System.Drawing.Size(88, 17)
        Me.RB_AI_PS_W.TabIndex = 154
        Me.RB_AI_PS_W.Text = "Active Power"
        Me.RB_AI_PS_W.UseVisualStyleBackColor = True
        '
        'RB_AI_PS_A
        '
        Me.RB_AI_PS_A.AutoSize = True
        Me.RB_AI_PS_A.Location = New System.Drawing.Point(13, 67)
        Me.RB_AI_PS_A.Name = "RB_AI_PS_A"
        Me.RB_AI_PS_A.Size = New System.Drawing.Size(59, 17)
        Me.RB_AI_PS_A.TabIndex = 153
        Me.RB_AI_PS_A.Text = "Current"
        Me.RB_AI_PS_A.UseVisualStyleBackColor = True
        '
        'RB_AI_PS_VLN
        '
        Me.RB_AI_PS_VLN.AutoSize = True
        Me.RB_AI_PS_VLN.Location = New System.Drawing.Point(13, 45)
        Me.RB_AI_PS_VLN.Name = "RB_AI_PS_VLN"
        Me.RB_AI_PS_VLN.Size = New System.Drawing.Size(81, 17)
        Me.RB_AI_PS_VLN.TabIndex = 152
        Me.RB_AI_PS_VLN.Text = "L-N Voltage"
        Me.RB_AI_PS_VLN.UseVisualStyleBackColor = True
        '
        'RB_AI_PS_VLL
        '
        Me.RB_AI_PS_VLL.AutoSize = True
        Me.RB_AI_PS_VLL.Checked = True
        Me.RB_AI_PS_VLL.Location = New System.Drawing.Point(13, 23)
        Me.RB_AI_PS_VLL.Name = "RB_AI_PS_VLL"
        Me.RB_AI_PS_VLL.Size = New System.Drawing.Size(79, 17)
        Me.RB_AI_PS_VLL.TabIndex = 151
        Me.RB_AI_PS_VLL.TabStop = True
        Me.RB_AI_PS_VLL.Text = "L-L Voltage"
        Me.RB_AI_PS_VLL.UseVisualStyleBackColor = True
        '
        'TB_Param_ML_Units
        '
        Me.TB_Param_ML_Units.AutoSize = True
        Me.TB_Param_ML_Units.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Param_ML_Units.Location = New System.Drawing.Point(205, 47)
        Me.TB_Param_ML_Units.Name = "TB_Param_ML_Units"
        Me.TB_Param_ML_Units.Size = New System.Drawing.Size(43, 17)
        Me.TB_Param_ML_Units.TabIndex = 31
        Me.TB_Param_ML_Units.Text = "Amps"
        '
        'TB_Param_ML
        '
        Me.TB_Param_ML.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Param_ML.Location = New System.Drawing.Point(145, 43)
        Me.TB_Param_ML.Name = "TB_Param_ML"
        Me.TB_Param_ML.Size = New System.Drawing.Size(53, 23)
        Me.TB_Param_ML.TabIndex = 5
        Me.TB_Param_ML.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(138, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(116, 17)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "100% represents"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(20, 190)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(151, 20)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "Percentage Scale"
        '
        'LB_AI_IC_PPTW
        '
        Me.LB_AI_IC_PPTW.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_AI_IC_PPTW.ForeColor = System.Drawing.Color.Red
        Me.LB_AI_IC_PPTW.Location = New System.Drawing.Point(400, 150)
        Me.LB_AI_IC_PPTW.Name = "LB_AI_IC_PPTW"
        Me.LB_AI_IC_PPTW.Size = New System.Drawing.Size(200, 35)
        Me.LB_AI_IC_PPTW.TabIndex = 49
        Me.LB_AI_IC_PPTW.Text = "WARNING - APM is only rated for 300V MAX input"
        Me.LB_AI_IC_PPTW.Visible = False
        '
        'LB_AI_IC_PCTW
        '
        Me.LB_AI_IC_PCTW.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_AI_IC_PCTW.ForeColor = System.Drawing.Color.Red
        Me.LB_AI_IC_PCTW.Location = New System.Drawing.Point(55, 150)
        Me.LB_AI_IC_PCTW.Name = "LB_AI_IC_PCTW"
        Me.LB_AI_IC_PCTW.Size = New System.Drawing.Size(200, 35)
        Me.LB_AI_IC_PCTW.TabIndex = 48
        Me.LB_AI_IC_PCTW.Text = "WARNING - APM is only rated for 5A MAX input"
        Me.LB_AI_IC_PCTW.Visible = False
        '
        'GroupBox22
        '
        Me.GroupBox22.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox22.Controls.Add(Me.Label101)
        Me.GroupBox22.Controls.Add(Me.Label80)
        Me.GroupBox22.Controls.Add(Me.Label100)
        Me.GroupBox22.Controls.Add(Me.TB_AI_IC_PPTVR)
        Me.GroupBox22.Controls.Add(Me.TB_AI_IC_SPTVR)
        Me.GroupBox22.Controls.Add(Me.Label76)
        Me.GroupBox22.Location = New System.Drawing.Point(370, 40)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(260, 76)
        Me.GroupBox22.TabIndex = 47
        Me.GroupBox22.TabStop = False
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(215, 50)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(35, 13)
        Me.Label101.TabIndex = 47
        Me.Label101.Text = "Volts"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(10, 20)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(150, 13)
        Me.Label80.TabIndex = 42
        Me.Label80.Text = "Primary PT Voltage Rating"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(215, 20)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(35, 13)
        Me.Label100.TabIndex = 46
        Me.Label100.Text = "Volts"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_AI_IC_PPTVR
        '
        Me.TB_AI_IC_PPTVR.Location = New System.Drawing.Point(170, 17)
        Me.TB_AI_IC_PPTVR.Name = "TB_AI_IC_PPTVR"
        Me.TB_AI_IC_PPTVR.Size = New System.Drawing.Size(40, 20)
        Me.TB_AI_IC_PPTVR.TabIndex = 14
        '
        'TB_AI_IC_SPTVR
        '
        Me.TB_AI_IC_SPTVR.Location = New System.Drawing.Point(170, 47)
        Me.TB_AI_IC_SPTVR.Name = "TB_AI_IC_SPTVR"
        Me.TB_AI_IC_SPTVR.Size = New System.Drawing.Size(40, 20)
        Me.TB_AI_IC_SPTVR.TabIndex = 15
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(10, 50)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(150, 13)
        Me.Label76.TabIndex = 43
        Me.Label76.Text = "Secondary PT Voltage Rating"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label166.Location = New System.Drawing.Point(370, 20)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(325, 20)
        Me.Label166.TabIndex = 46
        Me.Label166.Text = "Potential Transformer Scaling (Voltage)"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label91.Location = New System.Drawing.Point(20, 20)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(235, 20)
        Me.Label91.TabIndex = 45
        Me.Label91.Text = "Current Transformer Scaling"
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox14.Controls.Add(Me.Label242)
        Me.GroupBox14.Controls.Add(Me.TB_Scale_Hidden_CT_Pri_Turns)
        Me.GroupBox14.Controls.Add(Me.Label99)
        Me.GroupBox14.Controls.Add(Me.Label98)
        Me.GroupBox14.Controls.Add(Me.TB_AI_IC_PCTCR)
        Me.GroupBox14.Controls.Add(Me.Label83)
        Me.GroupBox14.Controls.Add(Me.Label88)
        Me.GroupBox14.Controls.Add(Me.TB_AI_IC_SCTCR)
        Me.GroupBox14.Location = New System.Drawing.Point(20, 40)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(260, 106)
        Me.GroupBox14.TabIndex = 44
        Me.GroupBox14.TabStop = False
        '
        'Label242
        '
        Me.Label242.Location = New System.Drawing.Point(10, 80)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(150, 13)
        Me.Label242.TabIndex = 46
        Me.Label242.Text = "No. of Primary Turns"
        Me.Label242.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Scale_Hidden_CT_Pri_Turns
        '
        Me.TB_Scale_Hidden_CT_Pri_Turns.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Scale_Hidden_CT_Pri_Turns.Location = New System.Drawing.Point(170, 77)
        Me.TB_Scale_Hidden_CT_Pri_Turns.Name = "TB_Scale_Hidden_CT_Pri_Turns"
        Me.TB_Scale_Hidden_CT_Pri_Turns.Size = New System.Drawing.Size(40, 23)
        Me.TB_Scale_Hidden_CT_Pri_Turns.TabIndex = 8
        Me.TB_Scale_Hidden_CT_Pri_Turns.Text = "0"
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(215, 50)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(35, 13)
        Me.Label99.TabIndex = 45
        Me.Label99.Text = "Amps"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(215, 20)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(35, 13)
        Me.Label98.TabIndex = 44
        Me.Label98.Text = "Amps"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_AI_IC_PCTCR
        '
        Me.TB_AI_IC_PCTCR.Location = New System.Drawing.Point(170, 17)
        Me.TB_AI_IC_PCTCR.Name = "TB_AI_IC_PCTCR"
        Me.TB_AI_IC_PCTCR.Size = New System.Drawing.Size(40, 20)
        Me.TB_AI_IC_PCTCR.TabIndex = 12
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(10, 50)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(150, 13)
        Me.Label83.TabIndex = 41
        Me.Label83.Text = "Secondary CT Current Rating"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(10, 20)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(150, 13)
        Me.Label88.TabIndex = 40
        Me.Label88.Text = "Primary CT Current Rating"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_AI_IC_SCTCR
        '
        Me.TB_AI_IC_SCTCR.Location = New System.Drawing.Point(170, 47)
        Me.TB_AI_IC_SCTCR.Name = "TB_AI_IC_SCTCR"
        Me.TB_AI_IC_SCTCR.Size = New System.Drawing.Size(40, 20)
        Me.TB_AI_IC_SCTCR.TabIndex = 13
        '
        'TabPageAout
        '
        Me.TabPageAout.Controls.Add(Me.GroupBox12)
        Me.TabPageAout.Controls.Add(Me.Label3)
        Me.TabPageAout.Controls.Add(Me.GroupBox2)
        Me.TabPageAout.Controls.Add(Me.Label45)
        Me.TabPageAout.Controls.Add(Me.Lab_AO_R)
        Me.TabPageAout.Controls.Add(Me.GB_AO_R)
        Me.TabPageAout.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAout.Name = "TabPageAout"
        Me.TabPageAout.Size = New System.Drawing.Size(811, 435)
        Me.TabPageAout.TabIndex = 7
        Me.TabPageAout.Text = "Analog Output"
        Me.TabPageAout.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.RB_AO_PS_TOT)
        Me.GroupBox12.Controls.Add(Me.RB_AO_PS_MIN)
        Me.GroupBox12.Controls.Add(Me.RB_AO_PS_AVE)
        Me.GroupBox12.Controls.Add(Me.RB_AO_PS_MAX)
        Me.GroupBox12.Controls.Add(Me.RB_AO_PS_L3)
        Me.GroupBox12.Controls.Add(Me.RB_AO_PS_L2)
        Me.GroupBox12.Controls.Add(Me.RB_AO_PS_L1)
        Me.GroupBox12.Location = New System.Drawing.Point(202, 40)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(210, 212)
        Me.GroupBox12.TabIndex = 48
        Me.GroupBox12.TabStop = False
        '
        'RB_AO_PS_TOT
        '
        Me.RB_AO_PS_TOT.AutoSize = True
        Me.RB_AO_PS_TOT.Location = New System.Drawing.Point(20, 170)
        Me.RB_AO_PS_TOT.Name = "RB_AO_PS_TOT"
        Me.RB_AO_PS_TOT.Size = New System.Drawing.Size(82, 17)
        Me.RB_AO_PS_TOT.TabIndex = 29
        Me.RB_AO_PS_TOT.Text = "Total Power"
        Me.RB_AO_PS_TOT.UseVisualStyleBackColor = True
        '
        'RB_AO_PS_MIN
        '
        Me.RB_AO_PS_MIN.AutoSize = True
        Me.RB_AO_PS_MIN.Location = New System.Drawing.Point(20, 145)
        Me.RB_AO_PS_MIN.Name = "RB_AO_PS_MIN"
        Me.RB_AO_PS_MIN.Size = New System.Drawing.Size(130, 17)
        Me.RB_AO_PS_MIN.TabIndex = 28
        Me.RB_AO_PS_MIN.Text = "Minimum of any phase"
        Me.RB_AO_PS_MIN.UseVisualStyleBackColor = True
        '
        'RB_AO_PS_AVE
        '
        Me.RB_AO_PS_AVE.AutoSize = True
        Me.RB_AO_PS_AVE.Location = New System.Drawing.Point(20, 120)
        Me.RB_AO_PS_AVE.Name = "RB_AO_PS_AVE"
        Me.RB_AO_PS_AVE.Size = New System.Drawing.Size(129, 17)
        Me.RB_AO_PS_AVE.TabIndex = 27
        Me.RB_AO_PS_AVE.Text = "Average of any phase"
        Me.RB_AO_PS_AVE.UseVisualStyleBackColor = True
        '
        'RB_AO_PS_MAX
        '
        Me.RB_AO_PS_MAX.AutoSize = True
        Me.RB_AO_PS_MAX.Location = New System.Drawing.Point(20, 95)
        Me.RB_AO_PS_MAX.Name = "RB_AO_PS_MAX"
        Me.RB_AO_PS_MAX.Size = New System.Drawing.Size(133, 17)
        Me.RB_AO_PS_MAX.TabIndex = 26
        Me.RB_AO_PS_MAX.Text = "Maximum of any phase"
        Me.RB_AO_PS_MAX.UseVisualStyleBackColor = True
        '
        'RB_AO_PS_L3
        '
        Me.RB_AO_PS_L3.AutoSize = True
        Me.RB_AO_PS_L3.Location = New System.Drawing.Point(20, 70)
        Me.RB_AO_PS_L3.Name = "RB_AO_PS_L3"
        Me.RB_AO_PS_L3.Size = New System.Drawing.Size(37, 17)
        Me.RB_AO_PS_L3.TabIndex = 25
        Me.RB_AO_PS_L3.Text = "L3"
        Me.RB_AO_PS_L3.UseVisualStyleBackColor = True
        '
        'RB_AO_PS_L2
        '
        Me.RB_AO_PS_L2.AutoSize = True
        Me.RB_AO_PS_L2.Location = New System.Drawing.Point(20, 45)
        Me.RB_AO_PS_L2.Name = "RB_AO_PS_L2"
        Me.RB_AO_PS_L2.Size = New System.Drawing.Size(37, 17)
        Me.RB_AO_PS_L2.TabIndex = 24
        Me.RB_AO_PS_L2.Text = "L2"
        Me.RB_AO_PS_L2.UseVisualStyleBackColor = True
        '
        'RB_AO_PS_L1
        '
        Me.RB_AO_PS_L1.AutoSize = True
        Me.RB_AO_PS_L1.Checked = True
        Me.RB_AO_PS_L1.Location = New System.Drawing.Point(20, 20)
        Me.RB_AO_PS_L1.Name = "RB_AO_PS_L1"
        Me.RB_AO_PS_L1.Size = New System.Drawing.Size(37, 17)
        Me.RB_AO_PS_L1.TabIndex = 23
        Me.RB_AO_PS_L1.TabStop = True
        Me.RB_AO_PS_L1.Text = "L1"
        Me.RB_AO_PS_L1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(210, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 20)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Phase"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_AO_OS_HP)
        Me.GroupBox2.Controls.Add(Me.RB_AO_OS_ML)
        Me.GroupBox2.Controls.Add(Me.RB_AO_OS_ATHD)
        Me.GroupBox2.Controls.Add(Me.RB_AO_OS_VTHD)
        Me.GroupBox2.Controls.Add(Me.RB_AO_OS_PF)
        Me.GroupBox2.Controls.Add(Me.RB_AO_OS_VAR)
        Me.GroupBox2.Controls.Add(Me.RB_AO_OS_VA)
        Me.GroupBox2.Controls.Add(Me.RB_AO_OS_W)
        Me.GroupBox2.Controls.Add(Me.RB_AO_OS_A)
        Me.GroupBox2.Controls.Add(Me.RB_AO_OS_VLN)
        Me.GroupBox2.Controls.Add(Me.RB_AO_OS_VLL)
        Me.GroupBox2.Controls.Add(Me.RB_AO_OS_F)
        Me.GroupBox2.Location = New System.Drawing.Point(21, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(160, 316)
        Me.GroupBox2.TabIndex = 46
        Me.GroupBox2.TabStop = False
        '
        'RB_AO_OS_HP
        '
        Me.RB_AO_OS_HP.AutoSize = True
        Me.RB_AO_OS_HP.Location = New System.Drawing.Point(20, 295)
        Me.RB_AO_OS_HP.Name = "RB_AO_OS_HP"
        Me.RB_AO_OS_HP.Size = New System.Drawing.Size(86, 17)
        Me.RB_AO_OS_HP.TabIndex = 161
        Me.RB_AO_OS_HP.Text = "Horse Power"
        Me.RB_AO_OS_HP.UseVisualStyleBackColor = True
        '
        'RB_AO_OS_ML
        '
        Me.RB_AO_OS_ML.AutoSize = True
        Me.RB_AO_OS_ML.Location = New System.Drawing.Point(20, 270)
        Me.RB_AO_OS_ML.Name = "RB_AO_OS_ML"
        Me.RB_AO_OS_ML.Size = New System.Drawing.Size(80, 17)
        Me.RB_AO_OS_ML.TabIndex = 160
        Me.RB_AO_OS_ML.Text = "Percentage"
        Me.RB_AO_OS_ML.UseVisualStyleBackColor = True
        '
        'RB_AO_OS_ATHD
        '
        Me.RB_AO_OS_ATHD.AutoSize = True
        Me.RB_AO_OS_ATHD.Location = New System.Drawing.Point(20, 245)
        Me.RB_AO_OS_ATHD.Name = "RB_AO_OS_ATHD"
        Me.RB_AO_OS_ATHD.Size = New System.Drawing.Size(85, 17)
        Me.RB_AO_OS_ATHD.TabIndex = 159
        Me.RB_AO_OS_ATHD.Text = "Current THD"
        Me.RB_AO_OS_ATHD.UseVisualStyleBackColor = True
        '
        'RB_AO_OS_VTHD
        '
        Me.RB_AO_OS_VTHD.AutoSize = True
        Me.RB_AO_OS_VTHD.Location = New System.Drawing.Point(20, 220)
        Me.RB_AO_OS_VTHD.Name = "RB_AO_OS_VTHD"
        Me.RB_AO_OS_VTHD.Size = New System.Drawing.Size(87, 17)
        Me.RB_AO_OS_VTHD.TabIndex = 158
        Me.RB_AO_OS_VTHD.Text = "Voltage THD"
        Me.RB_AO_OS_VTHD.UseVisualStyleBackColor = True
        '
        'RB_AO_OS_PF
        '
        Me.RB_AO_OS_PF.AutoSize = True
        Me.RB_AO_OS_PF.Location = New System.Drawing.Point(20, 195)
        Me.RB_AO_OS_PF.Name = "RB_AO_OS_PF"
        Me.RB_AO_OS_PF.Size = New System.Drawing.Size(88, 17)
        Me.RB_AO_OS_PF.TabIndex = 157
        Me.RB_AO_OS_PF.Text = "Power Factor"
        Me.RB_AO_OS_PF.UseVisualStyleBackColor = True
        '
        'RB_AO_OS_VAR
        '
        Me.RB_AO_OS_VAR.AutoSize = True
        Me.RB_AO_OS_VAR.Location = New System.Drawing.Point(20, 145)
        Me.RB_AO_OS_VAR.Name = "RB_AO_OS_VAR"
        Me.RB_AO_OS_VAR.Size = New System.Drawing.Size(101, 17)
        Me.RB_AO_OS_VAR.TabIndex = 156
        Me.RB_AO_OS_VAR.Text = "Reactive Power"
        Me.RB_AO_OS_VAR.UseVisualStyleBackColor = True
        '
        'RB_AO_OS_VA
        '
        Me.RB_AO_OS_VA.AutoSize = True
        Me.RB_AO_OS_VA.Location = New System.Drawing.Point(20, 120)
        Me.RB_AO_OS_VA.Name = "RB_AO_OS_VA"
        Me.RB_AO_OS_VA.Size = New System.Drawing.Size(101, 17)
        Me.RB_AO_OS_VA.TabIndex = 155
        Me.RB_AO_OS_VA.Text = "Apparent Power"
        Me.RB_AO_OS_VA.UseVisualStyleBackColor = True
        '
        'RB_AO_OS_W
        '
        Me.RB_AO_OS_W.AutoSize = True
        Me.RB_AO_OS_W.Location = New System.Drawing.Point(20, 95)
        Me.RB_AO_OS_W.Name = "RB_AO_OS_W"
        Me.RB_AO_OS_W.Size = New System.Drawing.Size(88, 17)
        Me.RB_AO_OS_W.TabIndex = 154
        Me.RB_AO_OS_W.Text = "Active Power"
        Me.RB_AO_OS_W.UseVisualStyleBackColor = True
        '
        'RB_AO_OS_A
        '
        Me.RB_AO_OS_A.AutoSize = True
        Me.RB_AO_OS_A.Location = New System.Drawing.Point(20, 70)
        Me.RB_AO_OS_A.Name = "RB_AO_OS_A"
        Me.RB_AO_OS_A.Size = New System.Drawing.Size(59, 17)
        Me.RB_AO_OS_A.TabIndex = 153
        Me.RB_AO_OS_A.Text = "Current"
        Me.RB_AO_OS_A.UseVisualStyleBackColor = True
        '
        'RB_AO_OS_VLN
        '
        Me.RB_AO_OS_VLN.AutoSize = True
        Me.RB_AO_OS_VLN.Location = New System.Drawing.Point(20, 45)
        Me.RB_AO_OS_VLN.Name = "RB_AO_OS_VLN"
        Me.RB_AO_OS_VLN.Size = New System.Drawing.Size(81, 17)
        Me.RB_AO_OS_VLN.TabIndex = 152
        Me.RB_AO_OS_VLN.Text = "L-N Voltage"
        Me.RB_AO_OS_VLN.UseVisualStyleBackColor = True
        '
        'RB_AO_OS_VLL
        '
        Me.RB_AO_OS_VLL.AutoSize = True
        Me.RB_AO_OS_VLL.Location = New System.Drawing.Point(20, 20)
        Me.RB_AO_OS_VLL.Name = "RB_AO_OS_VLL"
        Me.RB_AO_OS_VLL.Size = New System.Drawing.Size(79, 17)
        Me.RB_AO_OS_VLL.TabIndex = 151
        Me.RB_AO_OS_VLL.Text = "L-L Voltage"
        Me.RB_AO_OS_VLL.UseVisualStyleBackColor = True
        '
        'RB_AO_OS_F
        '
        Me.RB_AO_OS_F.AutoSize = True
        Me.RB_AO_OS_F.Checked = True
        Me.RB_AO_OS_F.Location = New System.Drawing.Point(20, 170)
        Me.RB_AO_OS_F.Name = "RB_AO_OS_F"
        Me.RB_AO_OS_F.Size = New System.Drawing.Size(75, 17)
        Me.RB_AO_OS_F.TabIndex = 150
        Me.RB_AO_OS_F.TabStop = True
        Me.RB_AO_OS_F.Text = "Frequency"
        Me.RB_AO_OS_F.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(20, 20)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(66, 20)
        Me.Label45.TabIndex = 28
        Me.Label45.Text = "Source"
        '
        'Lab_AO_R
        '
        Me.Lab_AO_R.AutoSize = True
        Me.Lab_AO_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_AO_R.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_AO_R.Location = New System.Drawing.Point(440, 20)
        Me.Lab_AO_R.Name = "Lab_AO_R"
        Me.Lab_AO_R.Size = New System.Drawing.Size(62, 20)
        Me.Lab_AO_R.TabIndex = 26
        Me.Lab_AO_R.Text = "Range"
        '
        'GB_AO_R
        '
        Me.GB_AO_R.Controls.Add(Me.TB_AO_R_20_Units)
        Me.GB_AO_R.Controls.Add(Me.TB_AO_R_4_Units)
        Me.GB_AO_R.Controls.Add(Me.TB_AO_R_20)
        Me.GB_AO_R.Controls.Add(Me.TB_AO_R_4)
        Me.GB_AO_R.Controls.Add(Me.Label14)
        Me.GB_AO_R.Controls.Add(Me.Lab_AO_R_4)
        Me.GB_AO_R.Location = New System.Drawing.Point(433, 40)
        Me.GB_AO_R.Name = "GB_AO_R"
        Me.GB_AO_R.Size = New System.Drawing.Size(357, 73)
        Me.GB_AO_R.TabIndex = 20
        Me.GB_AO_R.TabStop = False
        '
        'TB_AO_R_20_Units
        '
        Me.TB_AO_R_20_Units.AutoSize = True
        Me.TB_AO_R_20_Units.Location = New System.Drawing.Point(270, 45)
        Me.TB_AO_R_20_Units.Name = "TB_AO_R_20_Units"
        Me.TB_AO_R_20_Units.Size = New System.Drawing.Size(30, 13)
        Me.TB_AO_R_20_Units.TabIndex = 32
        Me.TB_AO_R_20_Units.Text = "Volts"
        '
        'TB_AO_R_4_Units
        '
        Me.TB_AO_R_4_Units.AutoSize = True
        Me.TB_AO_R_4_Units.Location = New System.Drawing.Point(270, 23)
        Me.TB_AO_R_4_Units.Name = "TB_AO_R_4_Units"
        Me.TB_AO_R_4_Units.Size = New System.Drawing.Size(30, 13)
        Me.TB_AO_R_4_Units.TabIndex = 31
        Me.TB_AO_R_4_Units.Text = "Volts"
        '
        'TB_AO_R_20
        '
        Me.TB_AO_R_20.Location = New System.Drawing.Point(200, 44)
        Me.TB_AO_R_20.Name = "TB_AO_R_20"
        Me.TB_AO_R_20.Size = New System.Drawing.Size(53, 20)
        Me.TB_AO_R_20.TabIndex = 6
        Me.TB_AO_R_20.Text = "600"
        '
        'TB_AO_R_4
        '
        Me.TB_AO_R_4.Location = New System.Drawing.Point(200, 20)
        Me.TB_AO_R_4.Name = "TB_AO_R_4"
        Me.TB_AO_R_4.Size = New System.Drawing.Size(53, 20)
        Me.TB_AO_R_4.TabIndex = 5
        Me.TB_AO_R_4.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(24, 45)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(165, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "20 mA current is equal to value of"
        '
        'Lab_AO_R_4
        '
        Me.Lab_AO_R_4.AutoSize = True
        Me.Lab_AO_R_4.Location = New System.Drawing.Point(30, 23)
        Me.Lab_AO_R_4.Name = "Lab_AO_R_4"
        Me.Lab_AO_R_4.Size = New System.Drawing.Size(159, 13)
        Me.Lab_AO_R_4.TabIndex = 26
        Me.Lab_AO_R_4.Text = "4 mA current is equal to value of"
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
        Me.TabPageAlm.Size = New System.Drawing.Size(811, 435)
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
        Me.PicB_Alm_10_Stat.TabIndex = 70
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
        Me.PicB_Alm_9_Stat.TabIndex = 69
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
        Me.PicB_Alm_8_Stat.TabIndex = 68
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
        Me.PicB_Alm_7_Stat.TabIndex = 67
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
        Me.PicB_Alm_6_Stat.TabIndex = 66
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
        Me.PicB_Alm_5_Stat.TabIndex = 65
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
        Me.PicB_Alm_4_Stat.TabIndex = 64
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
        Me.PicB_Alm_3_Stat.TabIndex = 63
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
        Me.PicB_Alm_2_Stat.TabIndex = 62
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
        Me.PicB_Alm_1_Stat.TabIndex = 61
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
        Me.GroupBox27.Controls.Add(Me.CB_Alm_1_E_Enabled)
        Me.GroupBox27.Controls.Add(Me.Label240)
        Me.GroupBox27.Controls.Add(Me.GB_Alm_1_D)
        Me.GroupBox27.Controls.Add(Me.Lab_Alm_1_D)
        Me.GroupBox27.Controls.Add(Me.Lab_Alm_1_S)
        Me.GroupBox27.Controls.Add(Me.GB_Alm_1_S)
        Me.GroupBox27.Controls.Add(Me.Lab_Alm_1_T)
        Me.GroupBox27.Controls.Add(Me.GB_Alm_1_A)
        Me.GroupBox27.Controls.Add(Me.Lab_Alm_1_A)
        Me.GroupBox27.Controls.Add(Me.GB_Alm_1_T)
        Me.GroupBox27.Location = New System.Drawing.Point(15, 20)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(790, 390)
        Me.GroupBox27.TabIndex = 50
        Me.GroupBox27.TabStop = False
        '
        'CB_Alm_1_E_Enabled
        '
        Me.CB_Alm_1_E_Enabled.AutoSize = True
        Me.CB_Alm_1_E_Enabled.Location = New System.Drawing.Point(16, 45)
        Me.CB_Alm_1_E_Enabled.Name = "CB_Alm_1_E_Enabled"
        Me.CB_Alm_1_E_Enabled.Size = New System.Drawing.Size(88, 17)
        Me.CB_Alm_1_E_Enabled.TabIndex = 50
        Me.CB_Alm_1_E_Enabled.Text = "Enable Alarm"
        Me.CB_Alm_1_E_Enabled.UseVisualStyleBackColor = True
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label240.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label240.Location = New System.Drawing.Point(10, 20)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(65, 20)
        Me.Label240.TabIndex = 49
        Me.Label240.Text = "Enable"
        '
        'GB_Alm_1_D
        '
        Me.GB_Alm_1_D.Controls.Add(Me.Label239)
        Me.GB_Alm_1_D.Controls.Add(Me.Panel44)
        Me.GB_Alm_1_D.Controls.Add(Me.Pnl_Alm_1_D_Ctrl)
        Me.GB_Alm_1_D.Controls.Add(Me.CB_Alm_1_D_Enable)
        Me.GB_Alm_1_D.Controls.Add(Me.CB_Alm_1_D_Latch)
        Me.GB_Alm_1_D.Controls.Add(Me.Label238)
        Me.GB_Alm_1_D.Controls.Add(Me.TB_Alm_1_D_Activate)
        Me.GB_Alm_1_D.Location = New System.Drawing.Point(430, 40)
        Me.GB_Alm_1_D.Name = "GB_Alm_1_D"
        Me.GB_Alm_1_D.Size = New System.Drawing.Size(110, 340)
        Me.GB_Alm_1_D.TabIndex = 48
        Me.GB_Alm_1_D.TabStop = False
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(67, 34)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(34, 13)
        Me.Label239.TabIndex = 53
        Me.Label239.Text = "0-255"
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.RB_Alm_1_D_Al_Min)
        Me.Panel44.Controls.Add(Me.RB_Alm_1_D_Al_Sec)
        Me.Panel44.Location = New System.Drawing.Point(5, 54)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(100, 30)
        Me.Panel44.TabIndex = 52
        '
        'RB_Alm_1_D_Al_Min
        '
        Me.RB_Alm_1_D_Al_Min.AutoSize = True
        Me.RB_Alm_1_D_Al_Min.Location = New System.Drawing.Point(55, 5)
        Me.RB_Alm_1_D_Al_Min.Name = "RB_Alm_1_D_Al_Min"
        Me.RB_Alm_1_D_Al_Min.Size = New System.Drawing.Size(42, 17)
        Me.RB_Alm_1_D_Al_Min.TabIndex = 8
        Me.RB_Alm_1_D_Al_Min.Text = "Min"
        Me.RB_Alm_1_D_Al_Min.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_D_Al_Sec
        '
        Me.RB_Alm_1_D_Al_Sec.AutoSize = True
        Me.RB_Alm_1_D_Al_Sec.Checked = True
        Me.RB_Alm_1_D_Al_Sec.Location = New System.Drawing.Point(10, 5)
        Me.RB_Alm_1_D_Al_Sec.Name = "RB_Alm_1_D_Al_Sec"
        Me.RB_Alm_1_D_Al_Sec.Size = New System.Drawing.Size(44, 17)
        Me.RB_Alm_1_D_Al_Sec.TabIndex = 3
        Me.RB_Alm_1_D_Al_Sec.TabStop = True
        Me.RB_Alm_1_D_Al_Sec.Text = "Sec"
        Me.RB_Alm_1_D_Al_Sec.UseVisualStyleBackColor = True
        '
        'Pnl_Alm_1_D_Ctrl
        '
        Me.Pnl_Alm_1_D_Ctrl.Controls.Add(Me.RB_Alm_1_D_Al_10)
        Me.Pnl_Alm_1_D_Ctrl.Controls.Add(Me.RB_Alm_1_D_Al_9)
        Me.Pnl_Alm_1_D_Ctrl.Controls.Add(Me.RB_Alm_1_D_Al_8)
        Me.Pnl_Alm_1_D_Ctrl.Controls.Add(Me.RB_Alm_1_D_Al_7)
        Me.Pnl_Alm_1_D_Ctrl.Controls.Add(Me.RB_Alm_1_D_Al_6)
        Me.Pnl_Alm_1_D_Ctrl.Controls.Add(Me.RB_Alm_1_D_Al_5)
        Me.Pnl_Alm_1_D_Ctrl.Controls.Add(Me.RB_Alm_1_D_Al_4)
        Me.Pnl_Alm_1_D_Ctrl.Controls.Add(Me.RB_Alm_1_D_Al_3)
        Me.Pnl_Alm_1_D_Ctrl.Controls.Add(Me.RB_Alm_1_D_Al_2)
        Me.Pnl_Alm_1_D_Ctrl.Controls.Add(Me.RB_Alm_1_D_Al_1)
        Me.Pnl_Alm_1_D_Ctrl.Enabled = False
        Me.Pnl_Alm_1_D_Ctrl.Location = New System.Drawing.Point(5, 190)
        Me.Pnl_Alm_1_D_Ctrl.Name = "Pnl_Alm_1_D_Ctrl"
        Me.Pnl_Alm_1_D_Ctrl.Size = New System.Drawing.Size(100, 140)
        Me.Pnl_Alm_1_D_Ctrl.TabIndex = 51
        '
        'RB_Alm_1_D_Al_10
        '
        Me.RB_Alm_1_D_Al_10.AutoSize = True
        Me.RB_Alm_1_D_Al_10.Location = New System.Drawing.Point(55, 110)
        Me.RB_Alm_1_D_Al_10.Name = "RB_Alm_1_D_Al_10"
        Me.RB_Alm_1_D_Al_10.Size = New System.Drawing.Size(37, 17)
        Me.RB_Alm_1_D_Al_10.TabIndex = 12
    End Sub

#End Region

End Class
