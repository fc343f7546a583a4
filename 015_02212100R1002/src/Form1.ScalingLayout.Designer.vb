Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'APM_M2_LB_ExtPT
        '
        APM_M2_LB_ExtPT.Location = New System.Drawing.Point(250, 10)
        APM_M2_LB_ExtPT.Name = "APM_M2_LB_ExtPT"
        APM_M2_LB_ExtPT.Size = New System.Drawing.Size(101, 20)
        APM_M2_LB_ExtPT.TabIndex = 37
        APM_M2_LB_ExtPT.Text = "External PT"
        '
        'APM_M2_GB_Mode
        '
        APM_M2_GB_Mode.Controls.Add(APM_M2_RB_Mode_RT)
        APM_M2_GB_Mode.Controls.Add(APM_M2_RB_Mode_FM)
        APM_M2_GB_Mode.Controls.Add(APM_M2_RB_Mode_RF)
        APM_M2_GB_Mode.Controls.Add(APM_M2_RB_Mode_VM)
        APM_M2_GB_Mode.Controls.Add(APM_M2_RB_Mode_AM)
        APM_M2_GB_Mode.Location = New System.Drawing.Point(10, 30)
        APM_M2_GB_Mode.Name = "APM_M2_GB_Mode"
        APM_M2_GB_Mode.Size = New System.Drawing.Size(210, 135)
        APM_M2_GB_Mode.TabIndex = 36
        APM_M2_GB_Mode.TabStop = False
        '
        'APM_M2_RB_Mode_RT
        '
        APM_M2_RB_Mode_RT.AutoSize = True
        APM_M2_RB_Mode_RT.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        APM_M2_RB_Mode_RT.Location = New System.Drawing.Point(9, 100)
        APM_M2_RB_Mode_RT.Name = "APM_M2_RB_Mode_RT"
        APM_M2_RB_Mode_RT.Size = New System.Drawing.Size(150, 22)
        APM_M2_RB_Mode_RT.TabIndex = 29
        APM_M2_RB_Mode_RT.Text = "Cycle time (Tau)"
        APM_M2_RB_Mode_RT.UseVisualStyleBackColor = True
        '
        'APM_M2_RB_Mode_FM
        '
        APM_M2_RB_Mode_FM.AutoSize = True
        APM_M2_RB_Mode_FM.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        APM_M2_RB_Mode_FM.Location = New System.Drawing.Point(9, 60)
        APM_M2_RB_Mode_FM.Name = "APM_M2_RB_Mode_FM"
        APM_M2_RB_Mode_FM.Size = New System.Drawing.Size(152, 22)
        APM_M2_RB_Mode_FM.TabIndex = 5
        APM_M2_RB_Mode_FM.Text = "Frequency Meter"
        APM_M2_RB_Mode_FM.UseVisualStyleBackColor = True
        '
        'APM_M2_RB_Mode_RF
        '
        APM_M2_RB_Mode_RF.AutoSize = True
        APM_M2_RB_Mode_RF.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        APM_M2_RB_Mode_RF.Location = New System.Drawing.Point(9, 80)
        APM_M2_RB_Mode_RF.Name = "APM_M2_RB_Mode_RF"
        APM_M2_RB_Mode_RF.Size = New System.Drawing.Size(198, 22)
        APM_M2_RB_Mode_RF.TabIndex = 28
        APM_M2_RB_Mode_RF.Text = "Rate (RPM, Hz, ft/min)"
        APM_M2_RB_Mode_RF.UseVisualStyleBackColor = True
        '
        'APM_M2_RB_Mode_VM
        '
        APM_M2_RB_Mode_VM.AutoSize = True
        APM_M2_RB_Mode_VM.Checked = True
        APM_M2_RB_Mode_VM.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        APM_M2_RB_Mode_VM.Location = New System.Drawing.Point(9, 20)
        APM_M2_RB_Mode_VM.Name = "APM_M2_RB_Mode_VM"
        APM_M2_RB_Mode_VM.Size = New System.Drawing.Size(98, 22)
        APM_M2_RB_Mode_VM.TabIndex = 3
        APM_M2_RB_Mode_VM.TabStop = True
        APM_M2_RB_Mode_VM.Text = "Voltmeter"
        APM_M2_RB_Mode_VM.UseVisualStyleBackColor = True
        '
        'APM_M2_RB_Mode_AM
        '
        APM_M2_RB_Mode_AM.AutoSize = True
        APM_M2_RB_Mode_AM.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        APM_M2_RB_Mode_AM.Location = New System.Drawing.Point(9, 40)
        APM_M2_RB_Mode_AM.Name = "APM_M2_RB_Mode_AM"
        APM_M2_RB_Mode_AM.Size = New System.Drawing.Size(93, 22)
        APM_M2_RB_Mode_AM.TabIndex = 4
        APM_M2_RB_Mode_AM.Text = "Ammeter"
        APM_M2_RB_Mode_AM.UseVisualStyleBackColor = True
        '
        'APM_M2_GB_ExtCT
        '
        APM_M2_GB_ExtCT.BackColor = System.Drawing.Color.Transparent
        APM_M2_GB_ExtCT.Controls.Add(APM_M2_Panel_ExtCT)
        APM_M2_GB_ExtCT.Controls.Add(APM_M2_RB_ExtCT_CT)
        APM_M2_GB_ExtCT.Controls.Add(APM_M2_RB_ExtCT_None)
        APM_M2_GB_ExtCT.Location = New System.Drawing.Point(485, 30)
        APM_M2_GB_ExtCT.Name = "APM_M2_GB_ExtCT"
        APM_M2_GB_ExtCT.Size = New System.Drawing.Size(202, 135)
        APM_M2_GB_ExtCT.TabIndex = 35
        APM_M2_GB_ExtCT.TabStop = False
        '
        'APM_M2_Panel_ExtCT
        '
        APM_M2_Panel_ExtCT.Controls.Add(APM_M2_TB_ExtCT_Pri)
        APM_M2_Panel_ExtCT.Controls.Add(Label104)
        APM_M2_Panel_ExtCT.Controls.Add(APM_M2_TB_ExtCT_Sec)
        APM_M2_Panel_ExtCT.Controls.Add(Label105)
        APM_M2_Panel_ExtCT.Location = New System.Drawing.Point(19, 68)
        APM_M2_Panel_ExtCT.Name = "APM_M2_Panel_ExtCT"
        APM_M2_Panel_ExtCT.Size = New System.Drawing.Size(159, 49)
        APM_M2_Panel_ExtCT.TabIndex = 7
        '
        'APM_M2_TB_ExtCT_Pri
        '
        APM_M2_TB_ExtCT_Pri.Location = New System.Drawing.Point(6, 20)
        APM_M2_TB_ExtCT_Pri.Name = "APM_M2_TB_ExtCT_Pri"
        APM_M2_TB_ExtCT_Pri.Size = New System.Drawing.Size(44, 20)
        APM_M2_TB_ExtCT_Pri.TabIndex = 4
        APM_M2_TB_ExtCT_Pri.Text = "5"
        '
        'Label104
        '
        Label104.AutoSize = True
        Label104.Location = New System.Drawing.Point(3, 4)
        Label104.Name = "Label104"
        Label104.Size = New System.Drawing.Size(41, 13)
        Label104.TabIndex = 2
        Label104.Text = "Primary"
        '
        'APM_M2_TB_ExtCT_Sec
        '
        APM_M2_TB_ExtCT_Sec.Location = New System.Drawing.Point(88, 20)
        APM_M2_TB_ExtCT_Sec.Name = "APM_M2_TB_ExtCT_Sec"
        APM_M2_TB_ExtCT_Sec.Size = New System.Drawing.Size(23, 20)
        APM_M2_TB_ExtCT_Sec.TabIndex = 5
        APM_M2_TB_ExtCT_Sec.Text = "5"
        '
        'Label105
        '
        Label105.AutoSize = True
        Label105.Location = New System.Drawing.Point(85, 4)
        Label105.Name = "Label105"
        Label105.Size = New System.Drawing.Size(58, 13)
        Label105.TabIndex = 3
        Label105.Text = "Secondary"
        '
        'APM_M2_RB_ExtCT_CT
        '
        APM_M2_RB_ExtCT_CT.AutoSize = True
        APM_M2_RB_ExtCT_CT.Location = New System.Drawing.Point(107, 20)
        APM_M2_RB_ExtCT_CT.Name = "APM_M2_RB_ExtCT_CT"
        APM_M2_RB_ExtCT_CT.Size = New System.Drawing.Size(39, 17)
        APM_M2_RB_ExtCT_CT.TabIndex = 1
        APM_M2_RB_ExtCT_CT.Text = "CT"
        APM_M2_RB_ExtCT_CT.UseVisualStyleBackColor = True
        '
        'APM_M2_RB_ExtCT_None
        '
        APM_M2_RB_ExtCT_None.AutoSize = True
        APM_M2_RB_ExtCT_None.Checked = True
        APM_M2_RB_ExtCT_None.Location = New System.Drawing.Point(19, 20)
        APM_M2_RB_ExtCT_None.Name = "APM_M2_RB_ExtCT_None"
        APM_M2_RB_ExtCT_None.Size = New System.Drawing.Size(51, 17)
        APM_M2_RB_ExtCT_None.TabIndex = 0
        APM_M2_RB_ExtCT_None.TabStop = True
        APM_M2_RB_ExtCT_None.Text = "None"
        APM_M2_RB_ExtCT_None.UseVisualStyleBackColor = True
        '
        'APM_M2_LB_ExtCT
        '
        APM_M2_LB_ExtCT.AutoSize = True
        APM_M2_LB_ExtCT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        APM_M2_LB_ExtCT.ForeColor = System.Drawing.SystemColors.ControlText
        APM_M2_LB_ExtCT.Location = New System.Drawing.Point(485, 10)
        APM_M2_LB_ExtCT.Name = "APM_M2_LB_ExtCT"
        APM_M2_LB_ExtCT.Size = New System.Drawing.Size(102, 20)
        APM_M2_LB_ExtCT.TabIndex = 34
        APM_M2_LB_ExtCT.Text = "External CT"
        '
        'APM_M2_LB_Mode
        '
        APM_M2_LB_Mode.AutoSize = True
        APM_M2_LB_Mode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        APM_M2_LB_Mode.ForeColor = System.Drawing.SystemColors.ControlText
        APM_M2_LB_Mode.Location = New System.Drawing.Point(15, 10)
        APM_M2_LB_Mode.Name = "APM_M2_LB_Mode"
        APM_M2_LB_Mode.Size = New System.Drawing.Size(53, 20)
        APM_M2_LB_Mode.TabIndex = 32
        APM_M2_LB_Mode.Text = "Mode"
        '
        'TabPage_Scaling
        '
        TabPage_Scaling.Controls.Add(LB_Scale_Lin)
        TabPage_Scaling.Controls.Add(LB_Scale_SO)
        TabPage_Scaling.Controls.Add(Panel_Scale_Lin)
        TabPage_Scaling.Controls.Add(Panel_Scale_SO)
        TabPage_Scaling.Controls.Add(Panel2)
        TabPage_Scaling.Controls.Add(Label16)
        TabPage_Scaling.Location = New System.Drawing.Point(4, 22)
        TabPage_Scaling.Name = "TabPage_Scaling"
        TabPage_Scaling.Size = New System.Drawing.Size(742, 435)
        TabPage_Scaling.TabIndex = 18
        TabPage_Scaling.Text = "Scaling"
        TabPage_Scaling.UseVisualStyleBackColor = True
        '
        'LB_Scale_Lin
        '
        LB_Scale_Lin.AutoSize = True
        LB_Scale_Lin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LB_Scale_Lin.ForeColor = System.Drawing.SystemColors.ControlText
        LB_Scale_Lin.Location = New System.Drawing.Point(320, 10)
        LB_Scale_Lin.Name = "LB_Scale_Lin"
        LB_Scale_Lin.Size = New System.Drawing.Size(112, 20)
        LB_Scale_Lin.TabIndex = 119
        LB_Scale_Lin.Text = "Linearization"
        '
        'LB_Scale_SO
        '
        LB_Scale_SO.AutoSize = True
        LB_Scale_SO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LB_Scale_SO.ForeColor = System.Drawing.SystemColors.ControlText
        LB_Scale_SO.Location = New System.Drawing.Point(170, 10)
        LB_Scale_SO.Name = "LB_Scale_SO"
        LB_Scale_SO.Size = New System.Drawing.Size(126, 20)
        LB_Scale_SO.TabIndex = 120
        LB_Scale_SO.Text = "Scale && Offset"
        '
        'Panel_Scale_Lin
        '
        Panel_Scale_Lin.BorderStyle = BorderStyle.FixedSingle
        Panel_Scale_Lin.Controls.Add(CtrlB_Scale_Lin_Reset)
        Panel_Scale_Lin.Controls.Add(Label29)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_18)
        Panel_Scale_Lin.Controls.Add(Lin_Out_18)
        Panel_Scale_Lin.Controls.Add(Lin_In_18)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_17)
        Panel_Scale_Lin.Controls.Add(Panel_Scale_Lin_Graph)
        Panel_Scale_Lin.Controls.Add(Label30)
        Panel_Scale_Lin.Controls.Add(Lin_Out_17)
        Panel_Scale_Lin.Controls.Add(Lin_In_17)
        Panel_Scale_Lin.Controls.Add(Label33)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_16)
        Panel_Scale_Lin.Controls.Add(Label34)
        Panel_Scale_Lin.Controls.Add(Label42)
        Panel_Scale_Lin.Controls.Add(Label45)
        Panel_Scale_Lin.Controls.Add(Lin_Out_19)
        Panel_Scale_Lin.Controls.Add(Label74)
        Panel_Scale_Lin.Controls.Add(Label47)
        Panel_Scale_Lin.Controls.Add(Lin_Out_16)
        Panel_Scale_Lin.Controls.Add(Label52)
        Panel_Scale_Lin.Controls.Add(Lin_In_19)
        Panel_Scale_Lin.Controls.Add(Label55)
        Panel_Scale_Lin.Controls.Add(Label56)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_0)
        Panel_Scale_Lin.Controls.Add(Lin_Out_7)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_19)
        Panel_Scale_Lin.Controls.Add(Lin_In_7)
        Panel_Scale_Lin.Controls.Add(Lin_In_16)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_7)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_15)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_6)
        Panel_Scale_Lin.Controls.Add(Lin_Out_0)
        Panel_Scale_Lin.Controls.Add(Lin_Out_6)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_14)
        Panel_Scale_Lin.Controls.Add(Lin_In_8)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_13)
        Panel_Scale_Lin.Controls.Add(Lin_In_6)
        Panel_Scale_Lin.Controls.Add(Lin_Out_15)
        Panel_Scale_Lin.Controls.Add(Lin_Out_8)
        Panel_Scale_Lin.Controls.Add(Lin_In_15)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_5)
        Panel_Scale_Lin.Controls.Add(Lin_In_0)
        Panel_Scale_Lin.Controls.Add(Lin_In_9)
        Panel_Scale_Lin.Controls.Add(Lin_Out_14)
        Panel_Scale_Lin.Controls.Add(Lin_Out_5)
        Panel_Scale_Lin.Controls.Add(Label57)
        Panel_Scale_Lin.Controls.Add(Lin_Out_9)
        Panel_Scale_Lin.Controls.Add(Lin_In_14)
        Panel_Scale_Lin.Controls.Add(Lin_In_5)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_8)
        Panel_Scale_Lin.Controls.Add(Lin_Out_13)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_4)
        Panel_Scale_Lin.Controls.Add(Lin_In_1)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_9)
        Panel_Scale_Lin.Controls.Add(Lin_In_13)
        Panel_Scale_Lin.Controls.Add(Lin_Out_4)
        Panel_Scale_Lin.Controls.Add(Lin_Out_1)
        Panel_Scale_Lin.Controls.Add(Lin_In_10)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_12)
        Panel_Scale_Lin.Controls.Add(Lin_In_4)
        Panel_Scale_Lin.Controls.Add(Lin_In_2)
        Panel_Scale_Lin.Controls.Add(Lin_Out_10)
        Panel_Scale_Lin.Controls.Add(Lin_Out_12)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_3)
        Panel_Scale_Lin.Controls.Add(Lin_Out_2)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_10)
        Panel_Scale_Lin.Controls.Add(Lin_In_12)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_2)
        Panel_Scale_Lin.Controls.Add(Lin_In_3)
        Panel_Scale_Lin.Controls.Add(Lin_In_11)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_11)
        Panel_Scale_Lin.Controls.Add(Lin_Lab_1)
        Panel_Scale_Lin.Controls.Add(Lin_Out_3)
        Panel_Scale_Lin.Controls.Add(Lin_Out_11)
        Panel_Scale_Lin.Controls.Add(Track_Scale_NoDataPnts)
        Panel_Scale_Lin.Location = New System.Drawing.Point(320, 40)
        Panel_Scale_Lin.Name = "Panel_Scale_Lin"
        Panel_Scale_Lin.Size = New System.Drawing.Size(391, 390)
        Panel_Scale_Lin.TabIndex = 119
        '
        'CtrlB_Scale_Lin_Reset
        '
        CtrlB_Scale_Lin_Reset.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        CtrlB_Scale_Lin_Reset.Location = New System.Drawing.Point(160, 81)
        CtrlB_Scale_Lin_Reset.Name = "CtrlB_Scale_Lin_Reset"
        CtrlB_Scale_Lin_Reset.Size = New System.Drawing.Size(50, 23)
        CtrlB_Scale_Lin_Reset.TabIndex = 79
        CtrlB_Scale_Lin_Reset.Text = "Reset"
        CtrlB_Scale_Lin_Reset.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Label29.AutoSize = True
        Label29.Location = New System.Drawing.Point(26, 91)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(39, 13)
        Label29.TabIndex = 76
        Label29.Text = "Output"
        '
        'Lin_Lab_18
        '
        Lin_Lab_18.AutoSize = True
        Lin_Lab_18.Location = New System.Drawing.Point(242, 343)
        Lin_Lab_18.Name = "Lin_Lab_18"
        Lin_Lab_18.Size = New System.Drawing.Size(19, 13)
        Lin_Lab_18.TabIndex = 59
        Lin_Lab_18.Text = "19"
        '
        'Lin_Out_18
        '
        Lin_Out_18.Location = New System.Drawing.Point(322, 340)
        Lin_Out_18.Name = "Lin_Out_18"
        Lin_Out_18.Size = New System.Drawing.Size(54, 20)
        Lin_Out_18.TabIndex = 45
        Lin_Out_18.Text = "0.0"
        '
        'Lin_In_18
        '
        Lin_In_18.Location = New System.Drawing.Point(262, 340)
        Lin_In_18.Name = "Lin_In_18"
        Lin_In_18.Size = New System.Drawing.Size(54, 20)
        Lin_In_18.TabIndex = 44
        Lin_In_18.Text = "0.0"
        '
        'Lin_Lab_17
        '
        Lin_Lab_17.AutoSize = True
        Lin_Lab_17.Location = New System.Drawing.Point(242, 325)
        Lin_Lab_17.Name = "Lin_Lab_17"
        Lin_Lab_17.Size = New System.Drawing.Size(19, 13)
        Lin_Lab_17.TabIndex = 56
        Lin_Lab_17.Text = "18"
        '
        'Panel_Scale_Lin_Graph
        '
        Panel_Scale_Lin_Graph.BorderStyle = BorderStyle.FixedSingle
        Panel_Scale_Lin_Graph.Location = New System.Drawing.Point(30, 107)
        Panel_Scale_Lin_Graph.Name = "Panel_Scale_Lin_Graph"
        Panel_Scale_Lin_Graph.Size = New System.Drawing.Size(180, 180)
        Panel_Scale_Lin_Graph.TabIndex = 74
        '
        'Label30
        '
        Label30.AutoSize = True
        Label30.Location = New System.Drawing.Point(179, 291)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(31, 13)
        Label30.TabIndex = 75
        Label30.Text = "Input"
        '
        'Lin_Out_17
        '
        Lin_Out_17.Location = New System.Drawing.Point(322, 322)
        Lin_Out_17.Name = "Lin_Out_17"
        Lin_Out_17.Size = New System.Drawing.Size(54, 20)
        Lin_Out_17.TabIndex = 43
        Lin_Out_17.Text = "0.0"
        '
        'Lin_In_17
        '
        Lin_In_17.Location = New System.Drawing.Point(262, 322)
        Lin_In_17.Name = "Lin_In_17"
        Lin_In_17.Size = New System.Drawing.Size(54, 20)
        Lin_In_17.TabIndex = 42
        Lin_In_17.Text = "0.0"
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Location = New System.Drawing.Point(132, 59)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(19, 13)
        Label33.TabIndex = 16
        Label33.Text = "15"
        '
        'Lin_Lab_16
        '
        Lin_Lab_16.AutoSize = True
        Lin_Lab_16.Location = New System.Drawing.Point(242, 307)
        Lin_Lab_16.Name = "Lin_Lab_16"
        Lin_Lab_16.Size = New System.Drawing.Size(19, 13)
        Lin_Lab_16.TabIndex = 53
        Lin_Lab_16.Text = "17"
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.Location = New System.Drawing.Point(177, 59)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(19, 13)
        Label34.TabIndex = 13
        Label34.Text = "20"
        '
        'Label42
        '
        Label42.ForeColor = Color.Red
        Label42.Location = New System.Drawing.Point(32, 330)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(128, 50)
        Label42.TabIndex = 78
        Label42.Text = "Input values must be sequential, values highlighted are not legal"
        '
        'Label45
        '
        Label45.AutoSize = True
        Label45.Location = New System.Drawing.Point(27, 59)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(13, 13)
        Label45.TabIndex = 12
        Label45.Text = "2"
        '
        'Lin_Out_19
        '
        Lin_Out_19.Location = New System.Drawing.Point(322, 358)
        Lin_Out_19.Name = "Lin_Out_19"
        Lin_Out_19.Size = New System.Drawing.Size(54, 20)
        Lin_Out_19.TabIndex = 47
        Lin_Out_19.Text = "0.0"
        '
        'Label74
        '
        Label74.AutoSize = True
        Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label74.ForeColor = Color.Red
        Label74.Location = New System.Drawing.Point(33, 300)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(107, 25)
        Label74.TabIndex = 77
        Label74.Text = "WARNING"
        '
        'Label47
        '
        Label47.AutoSize = True
        Label47.Location = New System.Drawing.Point(52, 59)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(13, 13)
        Label47.TabIndex = 15
        Label47.Text = "5"
        '
        'Lin_Out_16
        '
        Lin_Out_16.Location = New System.Drawing.Point(322, 304)
        Lin_Out_16.Name = "Lin_Out_16"
        Lin_Out_16.Size = New System.Drawing.Size(54, 20)
        Lin_Out_16.TabIndex = 41
        Lin_Out_16.Text = "0.0"
        '
        'Label52
        '
        Label52.AutoSize = True
        Label52.Location = New System.Drawing.Point(90, 59)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(19, 13)
        Label52.TabIndex = 14
        Label52.Text = "10"
        '
        'Lin_In_19
        '
        Lin_In_19.Location = New System.Drawing.Point(262, 358)
        Lin_In_19.Name = "Lin_In_19"
        Lin_In_19.Size = New System.Drawing.Size(54, 20)
        Lin_In_19.TabIndex = 46
        Lin_In_19.Text = "0.0"
        '
        'Label55
        '
        Label55.AutoSize = True
        Label55.Location = New System.Drawing.Point(23, 8)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(137, 13)
        Label55.TabIndex = 10
        Label55.Text = "Number of table data points"
        '
        'Label56
        '
        Label56.AutoSize = True
        Label56.Location = New System.Drawing.Point(259, 2)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(31, 13)
        Label56.TabIndex = 1
        Label56.Text = "Input"
        '
        'Lin_Lab_0
        '
        Lin_Lab_0.AutoSize = True
        Lin_Lab_0.Location = New System.Drawing.Point(242, 19)
        Lin_Lab_0.Name = "Lin_Lab_0"
        Lin_Lab_0.Size = New System.Drawing.Size(13, 13)
        Lin_Lab_0.TabIndex = 5
        Lin_Lab_0.Text = "1"
        '
        'Lin_Out_7
        '
        Lin_Out_7.Location = New System.Drawing.Point(322, 142)
        Lin_Out_7.Name = "Lin_Out_7"
        Lin_Out_7.Size = New System.Drawing.Size(54, 20)
        Lin_Out_7.TabIndex = 23
        Lin_Out_7.Text = "0.0"
        '
        'Lin_Lab_19
        '
        Lin_Lab_19.AutoSize = True
        Lin_Lab_19.Location = New System.Drawing.Point(242, 361)
        Lin_Lab_19.Name = "Lin_Lab_19"
        Lin_Lab_19.Size = New System.Drawing.Size(19, 13)
        Lin_Lab_19.TabIndex = 8
        Lin_Lab_19.Text = "20"
        '
        'Lin_In_7
        '
        Lin_In_7.Location = New System.Drawing.Point(262, 142)
        Lin_In_7.Name = "Lin_In_7"
        Lin_In_7.Size = New System.Drawing.Size(54, 20)
        Lin_In_7.TabIndex = 22
        Lin_In_7.Text = "0.0"
        '
        'Lin_In_16
        '
        Lin_In_16.Location = New System.Drawing.Point(262, 304)
        Lin_In_16.Name = "Lin_In_16"
        Lin_In_16.Size = New System.Drawing.Size(54, 20)
        Lin_In_16.TabIndex = 40
        Lin_In_16.Text = "0.0"
        '
        'Lin_Lab_7
        '
        Lin_Lab_7.AutoSize = True
        Lin_Lab_7.Location = New System.Drawing.Point(242, 145)
        Lin_Lab_7.Name = "Lin_Lab_7"
        Lin_Lab_7.Size = New System.Drawing.Size(13, 13)
        Lin_Lab_7.TabIndex = 30
        Lin_Lab_7.Text = "8"
        '
        'Lin_Lab_15
        '
        Lin_Lab_15.AutoSize = True
        Lin_Lab_15.Location = New System.Drawing.Point(242, 289)
        Lin_Lab_15.Name = "Lin_Lab_15"
        Lin_Lab_15.Size = New System.Drawing.Size(19, 13)
        Lin_Lab_15.TabIndex = 50
        Lin_Lab_15.Text = "16"
        '
        'Lin_Lab_6
        '
        Lin_Lab_6.AutoSize = True
        Lin_Lab_6.Location = New System.Drawing.Point(242, 127)
        Lin_Lab_6.Name = "Lin_Lab_6"
        Lin_Lab_6.Size = New System.Drawing.Size(13, 13)
        Lin_Lab_6.TabIndex = 21
        Lin_Lab_6.Text = "7"
        '
        'Lin_Out_0
        '
        Lin_Out_0.Location = New System.Drawing.Point(322, 16)
        Lin_Out_0.Name = "Lin_Out_0"
        Lin_Out_0.Size = New System.Drawing.Size(54, 20)
        Lin_Out_0.TabIndex = 9
        Lin_Out_0.Text = "0.0"
        '
        'Lin_Out_6
        '
        Lin_Out_6.Location = New System.Drawing.Point(322, 124)
        Lin_Out_6.Name = "Lin_Out_6"
        Lin_Out_6.Size = New System.Drawing.Size(54, 20)
        Lin_Out_6.TabIndex = 21
        Lin_Out_6.Text = "0.0"
        '
        'Lin_Lab_14
        '
        Lin_Lab_14.AutoSize = True
        Lin_Lab_14.Location = New System.Drawing.Point(241, 271)
        Lin_Lab_14.Name = "Lin_Lab_14"
        Lin_Lab_14.Size = New System.Drawing.Size(19, 13)
        Lin_Lab_14.TabIndex = 49
        Lin_Lab_14.Text = "15"
        '
        'Lin_In_8
        '
        Lin_In_8.Location = New System.Drawing.Point(262, 160)
        Lin_In_8.Name = "Lin_In_8"
        Lin_In_8.Size = New System.Drawing.Size(54, 20)
        Lin_In_8.TabIndex = 24
        Lin_In_8.Text = "0.0"
        '
        'Lin_Lab_13
        '
        Lin_Lab_13.AutoSize = True
        Lin_Lab_13.Location = New System.Drawing.Point(242, 253)
        Lin_Lab_13.Name = "Lin_Lab_13"
        Lin_Lab_13.Size = New System.Drawing.Size(19, 13)
        Lin_Lab_13.TabIndex = 48
        Lin_Lab_13.Text = "14"
        '
        'Lin_In_6
        '
        Lin_In_6.Location = New System.Drawing.Point(262, 124)
        Lin_In_6.Name = "Lin_In_6"
        Lin_In_6.Size = New System.Drawing.Size(54, 20)
        Lin_In_6.TabIndex = 20
        Lin_In_6.Text = "0.0"
        '
        'Lin_Out_15
        '
        Lin_Out_15.Location = New System.Drawing.Point(322, 286)
        Lin_Out_15.Name = "Lin_Out_15"
        Lin_Out_15.Size = New System.Drawing.Size(54, 20)
        Lin_Out_15.TabIndex = 39
        Lin_Out_15.Text = "0.0"
        '
        'Lin_Out_8
        '
        Lin_Out_8.Location = New System.Drawing.Point(322, 160)
        Lin_Out_8.Name = "Lin_Out_8"
        Lin_Out_8.Size = New System.Drawing.Size(54, 20)
        Lin_Out_8.TabIndex = 25
        Lin_Out_8.Text = "0.0"
        '
        'Lin_In_15
        '
        Lin_In_15.Location = New System.Drawing.Point(262, 286)
        Lin_In_15.Name = "Lin_In_15"
        Lin_In_15.Size = New System.Drawing.Size(54, 20)
        Lin_In_15.TabIndex = 38
        Lin_In_15.Text = "0.0"
        '
        'Lin_Lab_5
        '
        Lin_Lab_5.AutoSize = True
        Lin_Lab_5.Location = New System.Drawing.Point(242, 109)
        Lin_Lab_5.Name = "Lin_Lab_5"
        Lin_Lab_5.Size = New System.Drawing.Size(13, 13)
        Lin_Lab_5.TabIndex = 18
        Lin_Lab_5.Text = "6"
        '
        'Lin_In_0
        '
        Lin_In_0.BorderStyle = BorderStyle.FixedSingle
        Lin_In_0.Location = New System.Drawing.Point(262, 16)
        Lin_In_0.Name = "Lin_In_0"
        Lin_In_0.Size = New System.Drawing.Size(54, 20)
        Lin_In_0.TabIndex = 8
        Lin_In_0.Text = "0.0"
        '
        'Lin_In_9
        '
        Lin_In_9.Location = New System.Drawing.Point(262, 178)
        Lin_In_9.Name = "Lin_In_9"
        Lin_In_9.Size = New System.Drawing.Size(54, 20)
        Lin_In_9.TabIndex = 26
        Lin_In_9.Text = "0.0"
        '
        'Lin_Out_14
        '
        Lin_Out_14.Location = New System.Drawing.Point(322, 268)
        Lin_Out_14.Name = "Lin_Out_14"
        Lin_Out_14.Size = New System.Drawing.Size(54, 20)
        Lin_Out_14.TabIndex = 37
        Lin_Out_14.Text = "0.0"
        '
        'Lin_Out_5
        '
        Lin_Out_5.Location = New System.Drawing.Point(322, 106)
        Lin_Out_5.Name = "Lin_Out_5"
        Lin_Out_5.Size = New System.Drawing.Size(54, 20)
        Lin_Out_5.TabIndex = 19
        Lin_Out_5.Text = "0.0"
        '
        'Label57
        '
        Label57.AutoSize = True
        Label57.Location = New System.Drawing.Point(320, 2)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(39, 13)
        Label57.TabIndex = 2
        Label57.Text = "Output"
        '
        'Lin_Out_9
        '
        Lin_Out_9.Location = New System.Drawing.Point(322, 178)
        Lin_Out_9.Name = "Lin_Out_9"
        Lin_Out_9.Size = New System.Drawing.Size(54, 20)
        Lin_Out_9.TabIndex = 27
        Lin_Out_9.Text = "0.0"
        '
        'Lin_In_14
        '
        Lin_In_14.Location = New System.Drawing.Point(262, 268)
        Lin_In_14.Name = "Lin_In_14"
        Lin_In_14.Size = New System.Drawing.Size(54, 20)
        Lin_In_14.TabIndex = 36
        Lin_In_14.Text = "0.0"
        '
        'Lin_In_5
        '
        Lin_In_5.Location = New System.Drawing.Point(262, 106)
        Lin_In_5.Name = "Lin_In_5"
        Lin_In_5.Size = New System.Drawing.Size(54, 20)
        Lin_In_5.TabIndex = 18
        Lin_In_5.Text = "0.0"
        '
        'Lin_Lab_8
        '
        Lin_Lab_8.AutoSize = True
        Lin_Lab_8.Location = New System.Drawing.Point(242, 163)
        Lin_Lab_8.Name = "Lin_Lab_8"
        Lin_Lab_8.Size = New System.Drawing.Size(13, 13)
        Lin_Lab_8.TabIndex = 31
        Lin_Lab_8.Text = "9"
        '
        'Lin_Out_13
        '
        Lin_Out_13.Location = New System.Drawing.Point(322, 250)
        Lin_Out_13.Name = "Lin_Out_13"
        Lin_Out_13.Size = New System.Drawing.Size(54, 20)
        Lin_Out_13.TabIndex = 35
        Lin_Out_13.Text = "0.0"
        '
        'Lin_Lab_4
        '
        Lin_Lab_4.AutoSize = True
        Lin_Lab_4.Location = New System.Drawing.Point(242, 91)
        Lin_Lab_4.Name = "Lin_Lab_4"
        Lin_Lab_4.Size = New System.Drawing.Size(13, 13)
        Lin_Lab_4.TabIndex = 15
        Lin_Lab_4.Text = "5"
        '
        'Lin_In_1
        '
        Lin_In_1.Location = New System.Drawing.Point(262, 34)
        Lin_In_1.Name = "Lin_In_1"
        Lin_In_1.Size = New System.Drawing.Size(54, 20)
        Lin_In_1.TabIndex = 10
        Lin_In_1.Text = "0.0"
        '
        'Lin_Lab_9
        '
        Lin_Lab_9.AutoSize = True
        Lin_Lab_9.Location = New System.Drawing.Point(242, 181)
        Lin_Lab_9.Name = "Lin_Lab_9"
        Lin_Lab_9.Size = New System.Drawing.Size(19, 13)
        Lin_Lab_9.TabIndex = 32
        Lin_Lab_9.Text = "10"
        '
        'Lin_In_13
        '
        Lin_In_13.Location = New System.Drawing.Point(262, 250)
        Lin_In_13.Name = "Lin_In_13"
        Lin_In_13.Size = New System.Drawing.Size(54, 20)
        Lin_In_13.TabIndex = 34
        Lin_In_13.Text = "0.0"
        '
        'Lin_Out_4
        '
        Lin_Out_4.Location = New System.Drawing.Point(322, 88)
        Lin_Out_4.Name = "Lin_Out_4"
        Lin_Out_4.Size = New System.Drawing.Size(54, 20)
        Lin_Out_4.TabIndex = 17
        Lin_Out_4.Text = "0.0"
        '
        'Lin_Out_1
        '
        Lin_Out_1.Location = New System.Drawing.Point(322, 34)
        Lin_Out_1.Name = "Lin_Out_1"
        Lin_Out_1.Size = New System.Drawing.Size(54, 20)
        Lin_Out_1.TabIndex = 11
        Lin_Out_1.Text = "0.0"
        '
        'Lin_In_10
        '
        Lin_In_10.Location = New System.Drawing.Point(262, 196)
        Lin_In_10.Name = "Lin_In_10"
        Lin_In_10.Size = New System.Drawing.Size(54, 20)
        Lin_In_10.TabIndex = 28
        Lin_In_10.Text = "0.0"
        '
        'Lin_Lab_12
        '
        Lin_Lab_12.AutoSize = True
        Lin_Lab_12.Location = New System.Drawing.Point(242, 235)
        Lin_Lab_12.Name = "Lin_Lab_12"
        Lin_Lab_12.Size = New System.Drawing.Size(19, 13)
        Lin_Lab_12.TabIndex = 41
        Lin_Lab_12.Text = "13"
        '
        'Lin_In_4
        '
        Lin_In_4.Location = New System.Drawing.Point(262, 88)
        Lin_In_4.Name = "Lin_In_4"
        Lin_In_4.Size = New System.Drawing.Size(54, 20)
        Lin_In_4.TabIndex = 16
        Lin_In_4.Text = "0.0"
        '
        'Lin_In_2
        '
        Lin_In_2.Location = New System.Drawing.Point(262, 52)
        Lin_In_2.Name = "Lin_In_2"
        Lin_In_2.Size = New System.Drawing.Size(54, 20)
        Lin_In_2.TabIndex = 12
        Lin_In_2.Text = "0.0"
        '
        'Lin_Out_10
        '
        Lin_Out_10.Location = New System.Drawing.Point(322, 196)
        Lin_Out_10.Name = "Lin_Out_10"
        Lin_Out_10.Size = New System.Drawing.Size(54, 20)
        Lin_Out_10.TabIndex = 29
        Lin_Out_10.Text = "0.0"
        '
        'Lin_Out_12
        '
        Lin_Out_12.Location = New System.Drawing.Point(322, 232)
        Lin_Out_12.Name = "Lin_Out_12"
        Lin_Out_12.Size = New System.Drawing.Size(54, 20)
        Lin_Out_12.TabIndex = 33
        Lin_Out_12.Text = "0.0"
        '
        'Lin_Lab_3
        '
        Lin_Lab_3.AutoSize = True
        Lin_Lab_3.Location = New System.Drawing.Point(242, 73)
        Lin_Lab_3.Name = "Lin_Lab_3"
        Lin_Lab_3.Size = New System.Drawing.Size(13, 13)
        Lin_Lab_3.TabIndex = 12
        Lin_Lab_3.Text = "4"
        '
        'Lin_Out_2
        '
        Lin_Out_2.Location = New System.Drawing.Point(322, 52)
        Lin_Out_2.Name = "Lin_Out_2"
        Lin_Out_2.Size = New System.Drawing.Size(54, 20)
        Lin_Out_2.TabIndex = 13
        Lin_Out_2.Text = "0.0"
        '
        'Lin_Lab_10
        '
        Lin_Lab_10.AutoSize = True
        Lin_Lab_10.Location = New System.Drawing.Point(242, 199)
        Lin_Lab_10.Name = "Lin_Lab_10"
        Lin_Lab_10.Size = New System.Drawing.Size(19, 13)
        Lin_Lab_10.TabIndex = 35
        Lin_Lab_10.Text = "11"
        '
        'Lin_In_12
        '
        Lin_In_12.Location = New System.Drawing.Point(262, 232)
        Lin_In_12.Name = "Lin_In_12"
        Lin_In_12.Size = New System.Drawing.Size(54, 20)
        Lin_In_12.TabIndex = 32
        Lin_In_12.Text = "0.0"
        '
        'Lin_Lab_2
        '
        Lin_Lab_2.AutoSize = True
        Lin_Lab_2.Location = New System.Drawing.Point(242, 55)
        Lin_Lab_2.Name = "Lin_Lab_2"
        Lin_Lab_2.Size = New System.Drawing.Size(13, 13)
        Lin_Lab_2.TabIndex = 11
        Lin_Lab_2.Text = "3"
        '
        'Lin_In_3
        '
        Lin_In_3.Location = New System.Drawing.Point(262, 70)
        Lin_In_3.Name = "Lin_In_3"
        Lin_In_3.Size = New System.Drawing.Size(54, 20)
        Lin_In_3.TabIndex = 14
        Lin_In_3.Text = "0.0"
        '
        'Lin_In_11
        '
        Lin_In_11.Location = New System.Drawing.Point(262, 214)
        Lin_In_11.Name = "Lin_In_11"
        Lin_In_11.Size = New System.Drawing.Size(54, 20)
        Lin_In_11.TabIndex = 30
        Lin_In_11.Text = "0.0"
        '
        'Lin_Lab_11
        '
        Lin_Lab_11.AutoSize = True
        Lin_Lab_11.Location = New System.Drawing.Point(242, 217)
        Lin_Lab_11.Name = "Lin_Lab_11"
        Lin_Lab_11.Size = New System.Drawing.Size(19, 13)
        Lin_Lab_11.TabIndex = 38
        Lin_Lab_11.Text = "12"
        '
        'Lin_Lab_1
        '
        Lin_Lab_1.AutoSize = True
        Lin_Lab_1.Location = New System.Drawing.Point(242, 37)
        Lin_Lab_1.Name = "Lin_Lab_1"
        Lin_Lab_1.Size = New System.Drawing.Size(13, 13)
        Lin_Lab_1.TabIndex = 10
        Lin_Lab_1.Text = "2"
        '
        'Lin_Out_3
        '
        Lin_Out_3.Location = New System.Drawing.Point(322, 70)
        Lin_Out_3.Name = "Lin_Out_3"
        Lin_Out_3.Size = New System.Drawing.Size(54, 20)
        Lin_Out_3.TabIndex = 15
        Lin_Out_3.Text = "0.0"
        '
        'Lin_Out_11
        '
        Lin_Out_11.Location = New System.Drawing.Point(322, 214)
        Lin_Out_11.Name = "Lin_Out_11"
        Lin_Out_11.Size = New System.Drawing.Size(54, 20)
        Lin_Out_11.TabIndex = 31
        Lin_Out_11.Text = "0.0"
        '
        'Track_Scale_NoDataPnts
        '
        Track_Scale_NoDataPnts.BackColor = Color.White
        Track_Scale_NoDataPnts.LargeChange = 1
        Track_Scale_NoDataPnts.Location = New System.Drawing.Point(20, 27)
        Track_Scale_NoDataPnts.Maximum = 20
        Track_Scale_NoDataPnts.Minimum = 2
        Track_Scale_NoDataPnts.Name = "Track_Scale_NoDataPnts"
        Track_Scale_NoDataPnts.Size = New System.Drawing.Size(178, 45)
        Track_Scale_NoDataPnts.TabIndex = 7
        Track_Scale_NoDataPnts.Value = 2
        '
        'Panel_Scale_SO
        '
        Panel_Scale_SO.BorderStyle = BorderStyle.FixedSingle
        Panel_Scale_SO.Controls.Add(TB_Scale_SO_Offset)
        Panel_Scale_SO.Controls.Add(TB_Scale_SO_Scale)
        Panel_Scale_SO.Controls.Add(Label19)
        Panel_Scale_SO.Controls.Add(Label28)
        Panel_Scale_SO.Location = New System.Drawing.Point(170, 40)
        Panel_Scale_SO.Name = "Panel_Scale_SO"
        Panel_Scale_SO.Size = New System.Drawing.Size(120, 130)
        Panel_Scale_SO.TabIndex = 118
        '
        'TB_Scale_SO_Offset
        '
        TB_Scale_SO_Offset.Location = New System.Drawing.Point(10, 90)
        TB_Scale_SO_Offset.Name = "TB_Scale_SO_Offset"
        TB_Scale_SO_Offset.Size = New System.Drawing.Size(53, 20)
        TB_Scale_SO_Offset.TabIndex = 6
        TB_Scale_SO_Offset.Text = "0"
        '
        'TB_Scale_SO_Scale
        '
        TB_Scale_SO_Scale.Location = New System.Drawing.Point(10, 40)
        TB_Scale_SO_Scale.Name = "TB_Scale_SO_Scale"
        TB_Scale_SO_Scale.Size = New System.Drawing.Size(53, 20)
        TB_Scale_SO_Scale.TabIndex = 5
        TB_Scale_SO_Scale.Text = "1"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Location = New System.Drawing.Point(10, 70)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(35, 13)
        Label19.TabIndex = 36
        Label19.Text = "Offset"
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Location = New System.Drawing.Point(10, 20)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(34, 13)
        Label28.TabIndex = 35
        Label28.Text = "Scale"
        '
        'Panel2
        '
        Panel2.Controls.Add(RB_Scale_Lin)
        Panel2.Controls.Add(RB_Scale_SO)
        Panel2.Controls.Add(RB_Scale_None)
        Panel2.Location = New System.Drawing.Point(15, 40)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(138, 71)
        Panel2.TabIndex = 117
        '
        'RB_Scale_Lin
        '
        RB_Scale_Lin.AutoSize = True
        RB_Scale_Lin.Location = New System.Drawing.Point(3, 49)
        RB_Scale_Lin.Name = "RB_Scale_Lin"
        RB_Scale_Lin.Size = New System.Drawing.Size(103, 17)
        RB_Scale_Lin.TabIndex = 4
        RB_Scale_Lin.TabStop = True
        RB_Scale_Lin.Text = "Full Linearization"
        RB_Scale_Lin.UseVisualStyleBackColor = True
        '
        'RB_Scale_SO
        '
        RB_Scale_SO.AutoSize = True
        RB_Scale_SO.Location = New System.Drawing.Point(3, 26)
        RB_Scale_SO.Name = "RB_Scale_SO"
        RB_Scale_SO.Size = New System.Drawing.Size(92, 17)
        RB_Scale_SO.TabIndex = 3
        RB_Scale_SO.TabStop = True
        RB_Scale_SO.Text = "Scale && Offset"
        RB_Scale_SO.UseVisualStyleBackColor = True
        '
        'RB_Scale_None
        '
        RB_Scale_None.AutoSize = True
        RB_Scale_None.Checked = True
        RB_Scale_None.Location = New System.Drawing.Point(3, 3)
        RB_Scale_None.Name = "RB_Scale_None"
        RB_Scale_None.Size = New System.Drawing.Size(51, 17)
        RB_Scale_None.TabIndex = 2
        RB_Scale_None.TabStop = True
        RB_Scale_None.Text = "None"
        RB_Scale_None.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Label16.Location = New System.Drawing.Point(15, 10)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(71, 20)
        Label16.TabIndex = 116
        Label16.Text = "Options"
        '
        'TabPageOutputs
        '
        TabPageOutputs.Controls.Add(GroupBox10)
        TabPageOutputs.Controls.Add(Label4)
        TabPageOutputs.Controls.Add(GroupBox16)
        TabPageOutputs.Controls.Add(Label166)
        TabPageOutputs.Location = New System.Drawing.Point(4, 22)
        TabPageOutputs.Name = "TabPageOutputs"
        TabPageOutputs.Size = New System.Drawing.Size(742, 435)
        TabPageOutputs.TabIndex = 7
        TabPageOutputs.Text = "Outputs"
        TabPageOutputs.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        GroupBox10.Controls.Add(GB_Outputs_Digital_2)
        GroupBox10.Controls.Add(LB_Outputs_Type_2)
        GroupBox10.Controls.Add(GB_Outputs_Type_2)
        GroupBox10.Controls.Add(LB_Outputs_Range_2)
        GroupBox10.Controls.Add(GB_Outputs_Range_2)
        GroupBox10.Controls.Add(LB_Outputs_Digital_2)
        GroupBox10.Location = New System.Drawing.Point(380, 30)
        GroupBox10.Name = "GroupBox10"
        GroupBox10.Size = New System.Drawing.Size(340, 350)
        GroupBox10.TabIndex = 120
        GroupBox10.TabStop = False
        '
        'GB_Outputs_Digital_2
        '
        GB_Outputs_Digital_2.Controls.Add(RB_Outputs_Digital_2_NC)
        GB_Outputs_Digital_2.Controls.Add(RB_Outputs_Digital_2_NO)
        GB_Outputs_Digital_2.Location = New System.Drawing.Point(10, 260)
        GB_Outputs_Digital_2.Name = "GB_Outputs_Digital_2"
        GB_Outputs_Digital_2.Size = New System.Drawing.Size(150, 70)
        GB_Outputs_Digital_2.TabIndex = 41
        GB_Outputs_Digital_2.TabStop = False
        '
        'RB_Outputs_Digital_2_NC
        '
        RB_Outputs_Digital_2_NC.AutoSize = True
        RB_Outputs_Digital_2_NC.Location = New System.Drawing.Point(20, 40)
        RB_Outputs_Digital_2_NC.Name = "RB_Outputs_Digital_2_NC"
        RB_Outputs_Digital_2_NC.Size = New System.Drawing.Size(124, 17)
        RB_Outputs_Digital_2_NC.TabIndex = 18
        RB_Outputs_Digital_2_NC.TabStop = True
        RB_Outputs_Digital_2_NC.Text = "Normally Closed (NC)"
        RB_Outputs_Digital_2_NC.UseVisualStyleBackColor = True
        '
        'RB_Outputs_Digital_2_NO
        '
        RB_Outputs_Digital_2_NO.AutoSize = True
        RB_Outputs_Digital_2_NO.Checked = True
        RB_Outputs_Digital_2_NO.Location = New System.Drawing.Point(20, 20)
        RB_Outputs_Digital_2_NO.Name = "RB_Outputs_Digital_2_NO"
        RB_Outputs_Digital_2_NO.Size = New System.Drawing.Size(119, 17)
        RB_Outputs_Digital_2_NO.TabIndex = 17
        RB_Outputs_Digital_2_NO.TabStop = True
        RB_Outputs_Digital_2_NO.Text = "Normally Open (NO)"
        RB_Outputs_Digital_2_NO.UseVisualStyleBackColor = True
        '
        'LB_Outputs_Type_2
        '
        LB_Outputs_Type_2.AutoSize = True
        LB_Outputs_Type_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LB_Outputs_Type_2.ForeColor = System.Drawing.SystemColors.ControlText
        LB_Outputs_Type_2.Location = New System.Drawing.Point(10, 10)
        LB_Outputs_Type_2.Name = "LB_Outputs_Type_2"
        LB_Outputs_Type_2.Size = New System.Drawing.Size(107, 20)
        LB_Outputs_Type_2.TabIndex = 54
        LB_Outputs_Type_2.Text = "Output Type"
        '
        'GB_Outputs_Type_2
        '
        GB_Outputs_Type_2.Controls.Add(RB_Outputs_Type_2_Dig)
        GB_Outputs_Type_2.Controls.Add(RB_Outputs_Type_2_Ana)
        GB_Outputs_Type_2.Location = New System.Drawing.Point(10, 30)
        GB_Outputs_Type_2.Name = "GB_Outputs_Type_2"
        GB_Outputs_Type_2.Size = New System.Drawing.Size(150, 70)
        GB_Outputs_Type_2.TabIndex = 52
        GB_Outputs_Type_2.TabStop = False
        '
        'RB_Outputs_Type_2_Dig
        '
        RB_Outputs_Type_2_Dig.AutoSize = True
        RB_Outputs_Type_2_Dig.Checked = True
        RB_Outputs_Type_2_Dig.Location = New System.Drawing.Point(20, 40)
        RB_Outputs_Type_2_Dig.Name = "RB_Outputs_Type_2_Dig"
        RB_Outputs_Type_2_Dig.Size = New System.Drawing.Size(89, 17)
        RB_Outputs_Type_2_Dig.TabIndex = 1
        RB_Outputs_Type_2_Dig.TabStop = True
        RB_Outputs_Type_2_Dig.Text = "Digital Output"
        RB_Outputs_Type_2_Dig.UseVisualStyleBackColor = True
        '
        'RB_Outputs_Type_2_Ana
        '
        RB_Outputs_Type_2_Ana.AutoSize = True
        RB_Outputs_Type_2_Ana.Location = New System.Drawing.Point(20, 20)
        RB_Outputs_Type_2_Ana.Name = "RB_Outputs_Type_2_Ana"
        RB_Outputs_Type_2_Ana.Size = New System.Drawing.Size(105, 17)
        RB_Outputs_Type_2_Ana.TabIndex = 0
        RB_Outputs_Type_2_Ana.Text = "Analogue Output"
        RB_Outputs_Type_2_Ana.UseVisualStyleBackColor = True
        '
        'LB_Outputs_Range_2
        '
        LB_Outputs_Range_2.AutoSize = True
        LB_Outputs_Range_2.Enabled = False
        LB_Outputs_Range_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LB_Outputs_Range_2.ForeColor = System.Drawing.SystemColors.ControlText
        LB_Outputs_Range_2.Location = New System.Drawing.Point(10, 120)
        LB_Outputs_Range_2.Name = "LB_Outputs_Range_2"
        LB_Outputs_Range_2.Size = New System.Drawing.Size(143, 20)
        LB_Outputs_Range_2.TabIndex = 26
        LB_Outputs_Range_2.Text = "Analogue Range"
        '
        'GB_Outputs_Range_2
        '
        GB_Outputs_Range_2.Controls.Add(LB_Outputs_2_Range_20_Units)
        GB_Outputs_Range_2.Controls.Add(LB_Outputs_2_Range_4_Units)
        GB_Outputs_Range_2.Controls.Add(TB_Outputs_2_Range_20)
        GB_Outputs_Range_2.Controls.Add(TB_Outputs_2_Range_4)
        GB_Outputs_Range_2.Controls.Add(Label181)
        GB_Outputs_Range_2.Controls.Add(Label182)
        GB_Outputs_Range_2.Enabled = False
        GB_Outputs_Range_2.Location = New System.Drawing.Point(10, 140)
        GB_Outputs_Range_2.Name = "GB_Outputs_Range_2"
        GB_Outputs_Range_2.Size = New System.Drawing.Size(310, 73)
        GB_Outputs_Range_2.TabIndex = 20
        GB_Outputs_Range_2.TabStop = False
        '
        'LB_Outputs_2_Range_20_Units
        '
        LB_Outputs_2_Range_20_Units.AutoSize = True
        LB_Outputs_2_Range_20_Units.Location = New System.Drawing.Point(260, 48)
        LB_Outputs_2_Range_20_Units.Name = "LB_Outputs_2_Range_20_Units"
        LB_Outputs_2_Range_20_Units.Size = New System.Drawing.Size(30, 13)
        LB_Outputs_2_Range_20_Units.TabIndex = 32
        LB_Outputs_2_Range_20_Units.Text = "Volts"
        '
        'LB_Outputs_2_Range_4_Units
        '
        LB_Outputs_2_Range_4_Units.AutoSize = True
        LB_Outputs_2_Range_4_Units.Location = New System.Drawing.Point(260, 18)
        LB_Outputs_2_Range_4_Units.Name = "LB_Outputs_2_Range_4_Units"
        LB_Outputs_2_Range_4_Units.Size = New System.Drawing.Size(30, 13)
        LB_Outputs_2_Range_4_Units.TabIndex = 31
        LB_Outputs_2_Range_4_Units.Text = "Volts"
        '
        'TB_Outputs_2_Range_20
        '
        TB_Outputs_2_Range_20.Location = New System.Drawing.Point(200, 44)
        TB_Outputs_2_Range_20.Name = "TB_Outputs_2_Range_20"
        TB_Outputs_2_Range_20.Size = New System.Drawing.Size(53, 20)
        TB_Outputs_2_Range_20.TabIndex = 6
        TB_Outputs_2_Range_20.Text = "600"
        '
        'TB_Outputs_2_Range_4
        '
        TB_Outputs_2_Range_4.Location = New System.Drawing.Point(200, 15)
        TB_Outputs_2_Range_4.Name = "TB_Outputs_2_Range_4"
        TB_Outputs_2_Range_4.Size = New System.Drawing.Size(53, 20)
        TB_Outputs_2_Range_4.TabIndex = 5
        TB_Outputs_2_Range_4.Text = "0"
        '
        'Label181
        '
        Label181.Location = New System.Drawing.Point(10, 48)
        Label181.Name = "Label181"
        Label181.Size = New System.Drawing.Size(170, 13)
        Label181.TabIndex = 27
        Label181.Text = "20 mA current is equal to value of"
        Label181.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label182
        '
        Label182.Location = New System.Drawing.Point(10, 18)
        Label182.Name = "Label182"
        Label182.Size = New System.Drawing.Size(170, 13)
        Label182.TabIndex = 26
        Label182.Text = "4 mA current is equal to value of"
        Label182.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Outputs_Digital_2
        '
        LB_Outputs_Digital_2.AutoSize = True
        LB_Outputs_Digital_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LB_Outputs_Digital_2.ForeColor = System.Drawing.SystemColors.ControlText
        LB_Outputs_Digital_2.Location = New System.Drawing.Point(10, 240)
        LB_Outputs_Digital_2.Name = "LB_Outputs_Digital_2"
        LB_Outputs_Digital_2.Size = New System.Drawing.Size(120, 20)
        LB_Outputs_Digital_2.TabIndex = 50
        LB_Outputs_Digital_2.Text = "Digital Output"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Label4.Location = New System.Drawing.Point(380, 10)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(79, 20)
        Label4.TabIndex = 119
        Label4.Text = "Output 2"
        '
        'GroupBox16
        '
        GroupBox16.Controls.Add(GB_Outputs_Digital_1)
        GroupBox16.Controls.Add(LB_Outputs_Type_1)
        GroupBox16.Controls.Add(GB_Outputs_Type_1)
        GroupBox16.Controls.Add(LB_Outputs_Range_1)
        GroupBox16.Controls.Add(GB_Outputs_Range_1)
        GroupBox16.Controls.Add(LB_Outputs_Digital_1)
        GroupBox16.Location = New System.Drawing.Point(15, 30)
        GroupBox16.Name = "GroupBox16"
        GroupBox16.Size = New System.Drawing.Size(340, 350)
        GroupBox16.TabIndex = 118
        GroupBox16.TabStop = False
        '
        'GB_Outputs_Digital_1
        '
        GB_Outputs_Digital_1.Controls.Add(RB_Outputs_Digital_1_NC)
        GB_Outputs_Digital_1.Controls.Add(RB_Outputs_Digital_1_NO)
        GB_Outputs_Digital_1.Location = New System.Drawing.Point(10, 260)
        GB_Outputs_Digital_1.Name = "GB_Outputs_Digital_1"
        GB_Outputs_Digital_1.Size = New System.Drawing.Size(150, 70)
        GB_Outputs_Digital_1.TabIndex = 41
        GB_Outputs_Digital_1.TabStop = False
        '
        'RB_Outputs_Digital_1_NC
        '
        RB_Outputs_Digital_1_NC.AutoSize = True
        RB_Outputs_Digital_1_NC.Location = New System.Drawing.Point(20, 40)
        RB_Outputs_Digital_1_NC.Name = "RB_Outputs_Digital_1_NC"
        RB_Outputs_Digital_1_NC.Size = New System.Drawing.Size(124, 17)
        RB_Outputs_Digital_1_NC.TabIndex = 18
        RB_Outputs_Digital_1_NC.TabStop = True
        RB_Outputs_Digital_1_NC.Text = "Normally Closed (NC)"
        RB_Outputs_Digital_1_NC.UseVisualStyleBackColor = True
        '
        'RB_Outputs_Digital_1_NO
        '
        RB_Outputs_Digital_1_NO.AutoSize = True
        RB_Outputs_Digital_1_NO.Checked = True
        RB_Outputs_Digital_1_NO.Location = New System.Drawing.Point(20, 20)
        RB_Outputs_Digital_1_NO.Name = "RB_Outputs_Digital_1_NO"
        RB_Outputs_Digital_1_NO.Size = New System.Drawing.Size(119, 17)
        RB_Outputs_Digital_1_NO.TabIndex = 17
        RB_Outputs_Digital_1_NO.TabStop = True
        RB_Outputs_Digital_1_NO.Text = "Normally Open (NO)"
        RB_Outputs_Digital_1_NO.UseVisualStyleBackColor = True
        '
        'LB_Outputs_Type_1
        '
        LB_Outputs_Type_1.AutoSize = True
        LB_Outputs_Type_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LB_Outputs_Type_1.ForeColor = System.Drawing.SystemColors.ControlText
        LB_Outputs_Type_1.Location = New System.Drawing.Point(10, 10)
        LB_Outputs_Type_1.Name = "LB_Outputs_Type_1"
        LB_Outputs_Type_1.Size = New System.Drawing.Size(107, 20)
        LB_Outputs_Type_1.TabIndex = 54
        LB_Outputs_Type_1.Text = "Output Type"
        '
        'GB_Outputs_Type_1
        '
        GB_Outputs_Type_1.Controls.Add(RB_Outputs_Type_1_Dig)
        GB_Outputs_Type_1.Controls.Add(RB_Outputs_Type_1_Ana)
        GB_Outputs_Type_1.Location = New System.Drawing.Point(10, 30)
        GB_Outputs_Type_1.Name = "GB_Outputs_Type_1"
        GB_Outputs_Type_1.Size = New System.Drawing.Size(150, 70)
        GB_Outputs_Type_1.TabIndex = 52
        GB_Outputs_Type_1.TabStop = False
        '
        'RB_Outputs_Type_1_Dig
        '
        RB_Outputs_Type_1_Dig.AutoSize = True
        RB_Outputs_Type_1_Dig.Checked = True
        RB_Outputs_Type_1_Dig.Location = New System.Drawing.Point(20, 40)
        RB_Outputs_Type_1_Dig.Name = "RB_Outputs_Type_1_Dig"
        RB_Outputs_Type_1_Dig.Size = New System.Drawing.Size(89, 17)
        RB_Outputs_Type_1_Dig.TabIndex = 1
        RB_Outputs_Type_1_Dig.TabStop = True
        RB_Outputs_Type_1_Dig.Text = "Digital Output"
        RB_Outputs_Type_1_Dig.UseVisualStyleBackColor = True
        '
        'RB_Outputs_Type_1_Ana
        '
        RB_Outputs_Type_1_Ana.AutoSize = True
        RB_Outputs_Type_1_Ana.Location = New System.Drawing.Point(20, 20)
        RB_Outputs_Type_1_Ana.Name = "RB_Outputs_Type_1_Ana"
        RB_Outputs_Type_1_Ana.Size = New System.Drawing.Size(105, 17)
        RB_Outputs_Type_1_Ana.TabIndex = 0
        RB_Outputs_Type_1_Ana.Text = "Analogue Output"
        RB_Outputs_Type_1_Ana.UseVisualStyleBackColor = True
        '
        'LB_Outputs_Range_1
        '
        LB_Outputs_Range_1.AutoSize = True
        LB_Outputs_Range_1.Enabled = False
        LB_Outputs_Range_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LB_Outputs_Range_1.ForeColor = System.Drawing.SystemColors.ControlText
        LB_Outputs_Range_1.Location = New System.Drawing.Point(10, 120)
        LB_Outputs_Range_1.Name = "LB_Outputs_Range_1"
        LB_Outputs_Range_1.Size = New System.Drawing.Size(143, 20)
        LB_Outputs_Range_1.TabIndex = 26
        LB_Outputs_Range_1.Text = "Analogue Range"
        '
        'GB_Outputs_Range_1
        '
        GB_Outputs_Range_1.Controls.Add(LB_Outputs_1_Range_20_Units)
        GB_Outputs_Range_1.Controls.Add(LB_Outputs_1_Range_4_Units)
        GB_Outputs_Range_1.Controls.Add(TB_Outputs_1_Range_20)
        GB_Outputs_Range_1.Controls.Add(TB_Outputs_1_Range_4)
        GB_Outputs_Range_1.Controls.Add(Label14)
        GB_Outputs_Range_1.Controls.Add(Lab_AO_R_4)
        GB_Outputs_Range_1.Enabled = False
    End Sub
End Class
