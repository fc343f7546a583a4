Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'RB_Alm_1_D_Al_10
        '
        Me.RB_Alm_1_D_Al_10.Text = "10"
        Me.RB_Alm_1_D_Al_10.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_D_Al_9
        '
        Me.RB_Alm_1_D_Al_9.AutoSize = True
        Me.RB_Alm_1_D_Al_9.Location = New System.Drawing.Point(55, 85)
        Me.RB_Alm_1_D_Al_9.Name = "RB_Alm_1_D_Al_9"
        Me.RB_Alm_1_D_Al_9.Size = New System.Drawing.Size(31, 17)
        Me.RB_Alm_1_D_Al_9.TabIndex = 11
        Me.RB_Alm_1_D_Al_9.Text = "9"
        Me.RB_Alm_1_D_Al_9.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_D_Al_8
        '
        Me.RB_Alm_1_D_Al_8.AutoSize = True
        Me.RB_Alm_1_D_Al_8.Location = New System.Drawing.Point(55, 60)
        Me.RB_Alm_1_D_Al_8.Name = "RB_Alm_1_D_Al_8"
        Me.RB_Alm_1_D_Al_8.Size = New System.Drawing.Size(31, 17)
        Me.RB_Alm_1_D_Al_8.TabIndex = 10
        Me.RB_Alm_1_D_Al_8.Text = "8"
        Me.RB_Alm_1_D_Al_8.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_D_Al_7
        '
        Me.RB_Alm_1_D_Al_7.AutoSize = True
        Me.RB_Alm_1_D_Al_7.Location = New System.Drawing.Point(55, 35)
        Me.RB_Alm_1_D_Al_7.Name = "RB_Alm_1_D_Al_7"
        Me.RB_Alm_1_D_Al_7.Size = New System.Drawing.Size(31, 17)
        Me.RB_Alm_1_D_Al_7.TabIndex = 9
        Me.RB_Alm_1_D_Al_7.Text = "7"
        Me.RB_Alm_1_D_Al_7.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_D_Al_6
        '
        Me.RB_Alm_1_D_Al_6.AutoSize = True
        Me.RB_Alm_1_D_Al_6.Location = New System.Drawing.Point(55, 10)
        Me.RB_Alm_1_D_Al_6.Name = "RB_Alm_1_D_Al_6"
        Me.RB_Alm_1_D_Al_6.Size = New System.Drawing.Size(31, 17)
        Me.RB_Alm_1_D_Al_6.TabIndex = 8
        Me.RB_Alm_1_D_Al_6.Text = "6"
        Me.RB_Alm_1_D_Al_6.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_D_Al_5
        '
        Me.RB_Alm_1_D_Al_5.AutoSize = True
        Me.RB_Alm_1_D_Al_5.Location = New System.Drawing.Point(15, 110)
        Me.RB_Alm_1_D_Al_5.Name = "RB_Alm_1_D_Al_5"
        Me.RB_Alm_1_D_Al_5.Size = New System.Drawing.Size(31, 17)
        Me.RB_Alm_1_D_Al_5.TabIndex = 7
        Me.RB_Alm_1_D_Al_5.Text = "5"
        Me.RB_Alm_1_D_Al_5.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_D_Al_4
        '
        Me.RB_Alm_1_D_Al_4.AutoSize = True
        Me.RB_Alm_1_D_Al_4.Location = New System.Drawing.Point(15, 85)
        Me.RB_Alm_1_D_Al_4.Name = "RB_Alm_1_D_Al_4"
        Me.RB_Alm_1_D_Al_4.Size = New System.Drawing.Size(31, 17)
        Me.RB_Alm_1_D_Al_4.TabIndex = 6
        Me.RB_Alm_1_D_Al_4.Text = "4"
        Me.RB_Alm_1_D_Al_4.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_D_Al_3
        '
        Me.RB_Alm_1_D_Al_3.AutoSize = True
        Me.RB_Alm_1_D_Al_3.Location = New System.Drawing.Point(15, 60)
        Me.RB_Alm_1_D_Al_3.Name = "RB_Alm_1_D_Al_3"
        Me.RB_Alm_1_D_Al_3.Size = New System.Drawing.Size(31, 17)
        Me.RB_Alm_1_D_Al_3.TabIndex = 5
        Me.RB_Alm_1_D_Al_3.Text = "3"
        Me.RB_Alm_1_D_Al_3.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_D_Al_2
        '
        Me.RB_Alm_1_D_Al_2.AutoSize = True
        Me.RB_Alm_1_D_Al_2.Location = New System.Drawing.Point(15, 35)
        Me.RB_Alm_1_D_Al_2.Name = "RB_Alm_1_D_Al_2"
        Me.RB_Alm_1_D_Al_2.Size = New System.Drawing.Size(31, 17)
        Me.RB_Alm_1_D_Al_2.TabIndex = 4
        Me.RB_Alm_1_D_Al_2.Text = "2"
        Me.RB_Alm_1_D_Al_2.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_D_Al_1
        '
        Me.RB_Alm_1_D_Al_1.AutoSize = True
        Me.RB_Alm_1_D_Al_1.Checked = True
        Me.RB_Alm_1_D_Al_1.Location = New System.Drawing.Point(15, 10)
        Me.RB_Alm_1_D_Al_1.Name = "RB_Alm_1_D_Al_1"
        Me.RB_Alm_1_D_Al_1.Size = New System.Drawing.Size(31, 17)
        Me.RB_Alm_1_D_Al_1.TabIndex = 3
        Me.RB_Alm_1_D_Al_1.TabStop = True
        Me.RB_Alm_1_D_Al_1.Text = "1"
        Me.RB_Alm_1_D_Al_1.UseVisualStyleBackColor = True
        '
        'CB_Alm_1_D_Enable
        '
        Me.CB_Alm_1_D_Enable.Location = New System.Drawing.Point(5, 140)
        Me.CB_Alm_1_D_Enable.Name = "CB_Alm_1_D_Enable"
        Me.CB_Alm_1_D_Enable.Size = New System.Drawing.Size(99, 47)
        Me.CB_Alm_1_D_Enable.TabIndex = 41
        Me.CB_Alm_1_D_Enable.Text = "Enable alarm if below alarm triggered"
        Me.CB_Alm_1_D_Enable.UseVisualStyleBackColor = True
        '
        'CB_Alm_1_D_Latch
        '
        Me.CB_Alm_1_D_Latch.Location = New System.Drawing.Point(5, 100)
        Me.CB_Alm_1_D_Latch.Name = "CB_Alm_1_D_Latch"
        Me.CB_Alm_1_D_Latch.Size = New System.Drawing.Size(99, 34)
        Me.CB_Alm_1_D_Latch.TabIndex = 40
        Me.CB_Alm_1_D_Latch.Text = "Latch Alarm once activated"
        Me.CB_Alm_1_D_Latch.UseVisualStyleBackColor = True
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(8, 15)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(76, 13)
        Me.Label238.TabIndex = 38
        Me.Label238.Text = "Activate Delay"
        '
        'TB_Alm_1_D_Activate
        '
        Me.TB_Alm_1_D_Activate.Location = New System.Drawing.Point(8, 31)
        Me.TB_Alm_1_D_Activate.Name = "TB_Alm_1_D_Activate"
        Me.TB_Alm_1_D_Activate.Size = New System.Drawing.Size(53, 20)
        Me.TB_Alm_1_D_Activate.TabIndex = 9
        '
        'Lab_Alm_1_D
        '
        Me.Lab_Alm_1_D.AutoSize = True
        Me.Lab_Alm_1_D.Enabled = False
        Me.Lab_Alm_1_D.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Alm_1_D.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Alm_1_D.Location = New System.Drawing.Point(430, 20)
        Me.Lab_Alm_1_D.Name = "Lab_Alm_1_D"
        Me.Lab_Alm_1_D.Size = New System.Drawing.Size(54, 20)
        Me.Lab_Alm_1_D.TabIndex = 47
        Me.Lab_Alm_1_D.Text = "Delay"
        '
        'Lab_Alm_1_S
        '
        Me.Lab_Alm_1_S.AutoSize = True
        Me.Lab_Alm_1_S.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Alm_1_S.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Alm_1_S.Location = New System.Drawing.Point(10, 80)
        Me.Lab_Alm_1_S.Name = "Lab_Alm_1_S"
        Me.Lab_Alm_1_S.Size = New System.Drawing.Size(66, 20)
        Me.Lab_Alm_1_S.TabIndex = 45
        Me.Lab_Alm_1_S.Text = "Source"
        '
        'GB_Alm_1_S
        '
        Me.GB_Alm_1_S.Controls.Add(Me.RB_Alm_1_S_HP)
        Me.GB_Alm_1_S.Controls.Add(Me.RB_Alm_1_S_WE)
        Me.GB_Alm_1_S.Controls.Add(Me.RB_Alm_1_S_ML)
        Me.GB_Alm_1_S.Controls.Add(Me.RB_Alm_1_S_ATHD)
        Me.GB_Alm_1_S.Controls.Add(Me.RB_Alm_1_S_VTHD)
        Me.GB_Alm_1_S.Controls.Add(Me.RB_Alm_1_S_PF)
        Me.GB_Alm_1_S.Controls.Add(Me.RB_Alm_1_S_VAR)
        Me.GB_Alm_1_S.Controls.Add(Me.RB_Alm_1_S_VA)
        Me.GB_Alm_1_S.Controls.Add(Me.RB_Alm_1_S_W)
        Me.GB_Alm_1_S.Controls.Add(Me.RB_Alm_1_S_A)
        Me.GB_Alm_1_S.Controls.Add(Me.RB_Alm_1_S_VLN)
        Me.GB_Alm_1_S.Controls.Add(Me.RB_Alm_1_S_VLL)
        Me.GB_Alm_1_S.Controls.Add(Me.RB_Alm_1_S_F)
        Me.GB_Alm_1_S.Location = New System.Drawing.Point(10, 100)
        Me.GB_Alm_1_S.Name = "GB_Alm_1_S"
        Me.GB_Alm_1_S.Size = New System.Drawing.Size(119, 280)
        Me.GB_Alm_1_S.TabIndex = 46
        Me.GB_Alm_1_S.TabStop = False
        '
        'RB_Alm_1_S_HP
        '
        Me.RB_Alm_1_S_HP.AutoSize = True
        Me.RB_Alm_1_S_HP.Location = New System.Drawing.Point(6, 235)
        Me.RB_Alm_1_S_HP.Name = "RB_Alm_1_S_HP"
        Me.RB_Alm_1_S_HP.Size = New System.Drawing.Size(86, 17)
        Me.RB_Alm_1_S_HP.TabIndex = 163
        Me.RB_Alm_1_S_HP.Text = "Horse Power"
        Me.RB_Alm_1_S_HP.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_S_WE
        '
        Me.RB_Alm_1_S_WE.AutoSize = True
        Me.RB_Alm_1_S_WE.Location = New System.Drawing.Point(6, 255)
        Me.RB_Alm_1_S_WE.Name = "RB_Alm_1_S_WE"
        Me.RB_Alm_1_S_WE.Size = New System.Drawing.Size(80, 17)
        Me.RB_Alm_1_S_WE.TabIndex = 162
        Me.RB_Alm_1_S_WE.Text = "Wiring Error"
        Me.RB_Alm_1_S_WE.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_S_ML
        '
        Me.RB_Alm_1_S_ML.AutoSize = True
        Me.RB_Alm_1_S_ML.Location = New System.Drawing.Point(6, 215)
        Me.RB_Alm_1_S_ML.Name = "RB_Alm_1_S_ML"
        Me.RB_Alm_1_S_ML.Size = New System.Drawing.Size(80, 17)
        Me.RB_Alm_1_S_ML.TabIndex = 160
        Me.RB_Alm_1_S_ML.Text = "Percentage"
        Me.RB_Alm_1_S_ML.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_S_ATHD
        '
        Me.RB_Alm_1_S_ATHD.AutoSize = True
        Me.RB_Alm_1_S_ATHD.Location = New System.Drawing.Point(6, 195)
        Me.RB_Alm_1_S_ATHD.Name = "RB_Alm_1_S_ATHD"
        Me.RB_Alm_1_S_ATHD.Size = New System.Drawing.Size(85, 17)
        Me.RB_Alm_1_S_ATHD.TabIndex = 159
        Me.RB_Alm_1_S_ATHD.Text = "Current THD"
        Me.RB_Alm_1_S_ATHD.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_S_VTHD
        '
        Me.RB_Alm_1_S_VTHD.AutoSize = True
        Me.RB_Alm_1_S_VTHD.Location = New System.Drawing.Point(6, 175)
        Me.RB_Alm_1_S_VTHD.Name = "RB_Alm_1_S_VTHD"
        Me.RB_Alm_1_S_VTHD.Size = New System.Drawing.Size(87, 17)
        Me.RB_Alm_1_S_VTHD.TabIndex = 158
        Me.RB_Alm_1_S_VTHD.Text = "Voltage THD"
        Me.RB_Alm_1_S_VTHD.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_S_PF
        '
        Me.RB_Alm_1_S_PF.AutoSize = True
        Me.RB_Alm_1_S_PF.Location = New System.Drawing.Point(6, 155)
        Me.RB_Alm_1_S_PF.Name = "RB_Alm_1_S_PF"
        Me.RB_Alm_1_S_PF.Size = New System.Drawing.Size(88, 17)
        Me.RB_Alm_1_S_PF.TabIndex = 157
        Me.RB_Alm_1_S_PF.Text = "Power Factor"
        Me.RB_Alm_1_S_PF.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_S_VAR
        '
        Me.RB_Alm_1_S_VAR.AutoSize = True
        Me.RB_Alm_1_S_VAR.Location = New System.Drawing.Point(6, 115)
        Me.RB_Alm_1_S_VAR.Name = "RB_Alm_1_S_VAR"
        Me.RB_Alm_1_S_VAR.Size = New System.Drawing.Size(101, 17)
        Me.RB_Alm_1_S_VAR.TabIndex = 156
        Me.RB_Alm_1_S_VAR.Text = "Reactive Power"
        Me.RB_Alm_1_S_VAR.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_S_VA
        '
        Me.RB_Alm_1_S_VA.AutoSize = True
        Me.RB_Alm_1_S_VA.Location = New System.Drawing.Point(6, 95)
        Me.RB_Alm_1_S_VA.Name = "RB_Alm_1_S_VA"
        Me.RB_Alm_1_S_VA.Size = New System.Drawing.Size(101, 17)
        Me.RB_Alm_1_S_VA.TabIndex = 155
        Me.RB_Alm_1_S_VA.Text = "Apparent Power"
        Me.RB_Alm_1_S_VA.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_S_W
        '
        Me.RB_Alm_1_S_W.AutoSize = True
        Me.RB_Alm_1_S_W.Location = New System.Drawing.Point(6, 75)
        Me.RB_Alm_1_S_W.Name = "RB_Alm_1_S_W"
        Me.RB_Alm_1_S_W.Size = New System.Drawing.Size(88, 17)
        Me.RB_Alm_1_S_W.TabIndex = 154
        Me.RB_Alm_1_S_W.Text = "Active Power"
        Me.RB_Alm_1_S_W.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_S_A
        '
        Me.RB_Alm_1_S_A.AutoSize = True
        Me.RB_Alm_1_S_A.Location = New System.Drawing.Point(6, 55)
        Me.RB_Alm_1_S_A.Name = "RB_Alm_1_S_A"
        Me.RB_Alm_1_S_A.Size = New System.Drawing.Size(59, 17)
        Me.RB_Alm_1_S_A.TabIndex = 153
        Me.RB_Alm_1_S_A.Text = "Current"
        Me.RB_Alm_1_S_A.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_S_VLN
        '
        Me.RB_Alm_1_S_VLN.AutoSize = True
        Me.RB_Alm_1_S_VLN.Location = New System.Drawing.Point(6, 35)
        Me.RB_Alm_1_S_VLN.Name = "RB_Alm_1_S_VLN"
        Me.RB_Alm_1_S_VLN.Size = New System.Drawing.Size(81, 17)
        Me.RB_Alm_1_S_VLN.TabIndex = 152
        Me.RB_Alm_1_S_VLN.Text = "L-N Voltage"
        Me.RB_Alm_1_S_VLN.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_S_VLL
        '
        Me.RB_Alm_1_S_VLL.AutoSize = True
        Me.RB_Alm_1_S_VLL.Location = New System.Drawing.Point(6, 15)
        Me.RB_Alm_1_S_VLL.Name = "RB_Alm_1_S_VLL"
        Me.RB_Alm_1_S_VLL.Size = New System.Drawing.Size(79, 17)
        Me.RB_Alm_1_S_VLL.TabIndex = 151
        Me.RB_Alm_1_S_VLL.Text = "L-L Voltage"
        Me.RB_Alm_1_S_VLL.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_S_F
        '
        Me.RB_Alm_1_S_F.AutoSize = True
        Me.RB_Alm_1_S_F.Location = New System.Drawing.Point(6, 135)
        Me.RB_Alm_1_S_F.Name = "RB_Alm_1_S_F"
        Me.RB_Alm_1_S_F.Size = New System.Drawing.Size(75, 17)
        Me.RB_Alm_1_S_F.TabIndex = 150
        Me.RB_Alm_1_S_F.Text = "Frequency"
        Me.RB_Alm_1_S_F.UseVisualStyleBackColor = True
        '
        'Lab_Alm_1_T
        '
        Me.Lab_Alm_1_T.AutoSize = True
        Me.Lab_Alm_1_T.Enabled = False
        Me.Lab_Alm_1_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Alm_1_T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Alm_1_T.Location = New System.Drawing.Point(140, 20)
        Me.Lab_Alm_1_T.Name = "Lab_Alm_1_T"
        Me.Lab_Alm_1_T.Size = New System.Drawing.Size(65, 20)
        Me.Lab_Alm_1_T.TabIndex = 42
        Me.Lab_Alm_1_T.Text = "Trigger"
        '
        'GB_Alm_1_A
        '
        Me.GB_Alm_1_A.Controls.Add(Me.Panel4)
        Me.GB_Alm_1_A.Controls.Add(Me.Panel_Alm_1_A_LED_Col)
        Me.GB_Alm_1_A.Controls.Add(Me.Panel_Alm_1_A_LED_Flash)
        Me.GB_Alm_1_A.Controls.Add(Me.Label43)
        Me.GB_Alm_1_A.Controls.Add(Me.CB_Alm_1_A_LED_Enab)
        Me.GB_Alm_1_A.Controls.Add(Me.Label44)
        Me.GB_Alm_1_A.Enabled = False
        Me.GB_Alm_1_A.Location = New System.Drawing.Point(550, 40)
        Me.GB_Alm_1_A.Name = "GB_Alm_1_A"
        Me.GB_Alm_1_A.Size = New System.Drawing.Size(223, 340)
        Me.GB_Alm_1_A.TabIndex = 43
        Me.GB_Alm_1_A.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.CB_Alm_1_A_OP_3_Enab)
        Me.Panel4.Controls.Add(Me.CB_Alm_1_A_OP_2_Enab)
        Me.Panel4.Controls.Add(Me.CB_Alm_1_A_OP_1_Enab)
        Me.Panel4.Controls.Add(Me.Lab_Alm_1_A_Mess_Text)
        Me.Panel4.Controls.Add(Me.CB_Alm_1_A_Mess_Enab)
        Me.Panel4.Controls.Add(Me.CtrlB_Alm_1_A_Mess_Edit)
        Me.Panel4.Location = New System.Drawing.Point(12, 130)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(191, 140)
        Me.Panel4.TabIndex = 47
        '
        'CB_Alm_1_A_OP_3_Enab
        '
        Me.CB_Alm_1_A_OP_3_Enab.AutoSize = True
        Me.CB_Alm_1_A_OP_3_Enab.Location = New System.Drawing.Point(11, 50)
        Me.CB_Alm_1_A_OP_3_Enab.Name = "CB_Alm_1_A_OP_3_Enab"
        Me.CB_Alm_1_A_OP_3_Enab.Size = New System.Drawing.Size(115, 17)
        Me.CB_Alm_1_A_OP_3_Enab.TabIndex = 52
        Me.CB_Alm_1_A_OP_3_Enab.Text = "Switch output OP3"
        Me.CB_Alm_1_A_OP_3_Enab.UseVisualStyleBackColor = True
        '
        'CB_Alm_1_A_OP_2_Enab
        '
        Me.CB_Alm_1_A_OP_2_Enab.AutoSize = True
        Me.CB_Alm_1_A_OP_2_Enab.Location = New System.Drawing.Point(11, 30)
        Me.CB_Alm_1_A_OP_2_Enab.Name = "CB_Alm_1_A_OP_2_Enab"
        Me.CB_Alm_1_A_OP_2_Enab.Size = New System.Drawing.Size(115, 17)
        Me.CB_Alm_1_A_OP_2_Enab.TabIndex = 51
        Me.CB_Alm_1_A_OP_2_Enab.Text = "Switch output OP2"
        Me.CB_Alm_1_A_OP_2_Enab.UseVisualStyleBackColor = True
        '
        'CB_Alm_1_A_OP_1_Enab
        '
        Me.CB_Alm_1_A_OP_1_Enab.AutoSize = True
        Me.CB_Alm_1_A_OP_1_Enab.Location = New System.Drawing.Point(11, 10)
        Me.CB_Alm_1_A_OP_1_Enab.Name = "CB_Alm_1_A_OP_1_Enab"
        Me.CB_Alm_1_A_OP_1_Enab.Size = New System.Drawing.Size(115, 17)
        Me.CB_Alm_1_A_OP_1_Enab.TabIndex = 16
        Me.CB_Alm_1_A_OP_1_Enab.Text = "Switch output OP1"
        Me.CB_Alm_1_A_OP_1_Enab.UseVisualStyleBackColor = True
        '
        'Lab_Alm_1_A_Mess_Text
        '
        Me.Lab_Alm_1_A_Mess_Text.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Lab_Alm_1_A_Mess_Text.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lab_Alm_1_A_Mess_Text.Enabled = False
        Me.Lab_Alm_1_A_Mess_Text.Font = New System.Drawing.Font("Courier New", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Alm_1_A_Mess_Text.Location = New System.Drawing.Point(5, 100)
        Me.Lab_Alm_1_A_Mess_Text.Name = "Lab_Alm_1_A_Mess_Text"
        Me.Lab_Alm_1_A_Mess_Text.Size = New System.Drawing.Size(130, 29)
        Me.Lab_Alm_1_A_Mess_Text.TabIndex = 20
        Me.Lab_Alm_1_A_Mess_Text.Text = "Alarm 1"
        '
        'CB_Alm_1_A_Mess_Enab
        '
        Me.CB_Alm_1_A_Mess_Enab.AutoSize = True
        Me.CB_Alm_1_A_Mess_Enab.Location = New System.Drawing.Point(11, 80)
        Me.CB_Alm_1_A_Mess_Enab.Name = "CB_Alm_1_A_Mess_Enab"
        Me.CB_Alm_1_A_Mess_Enab.Size = New System.Drawing.Size(99, 17)
        Me.CB_Alm_1_A_Mess_Enab.TabIndex = 19
        Me.CB_Alm_1_A_Mess_Enab.Text = "Show Message"
        Me.CB_Alm_1_A_Mess_Enab.UseVisualStyleBackColor = True
        '
        'CtrlB_Alm_1_A_Mess_Edit
        '
        Me.CtrlB_Alm_1_A_Mess_Edit.AutoSize = True
        Me.CtrlB_Alm_1_A_Mess_Edit.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CtrlB_Alm_1_A_Mess_Edit.Enabled = False
        Me.CtrlB_Alm_1_A_Mess_Edit.Location = New System.Drawing.Point(140, 104)
        Me.CtrlB_Alm_1_A_Mess_Edit.Name = "CtrlB_Alm_1_A_Mess_Edit"
        Me.CtrlB_Alm_1_A_Mess_Edit.Size = New System.Drawing.Size(35, 23)
        Me.CtrlB_Alm_1_A_Mess_Edit.TabIndex = 21
        Me.CtrlB_Alm_1_A_Mess_Edit.Text = "Edit"
        Me.CtrlB_Alm_1_A_Mess_Edit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CtrlB_Alm_1_A_Mess_Edit.UseVisualStyleBackColor = True
        '
        'Panel_Alm_1_A_LED_Col
        '
        Me.Panel_Alm_1_A_LED_Col.Controls.Add(Me.RB_Alm_1_A_LED_White)
        Me.Panel_Alm_1_A_LED_Col.Controls.Add(Me.RB_Alm_1_A_LED_Off)
        Me.Panel_Alm_1_A_LED_Col.Controls.Add(Me.RB_Alm_1_A_LED_Green)
        Me.Panel_Alm_1_A_LED_Col.Controls.Add(Me.RB_Alm_1_A_LED_Red)
        Me.Panel_Alm_1_A_LED_Col.Enabled = False
        Me.Panel_Alm_1_A_LED_Col.Location = New System.Drawing.Point(12, 66)
        Me.Panel_Alm_1_A_LED_Col.Name = "Panel_Alm_1_A_LED_Col"
        Me.Panel_Alm_1_A_LED_Col.Size = New System.Drawing.Size(200, 49)
        Me.Panel_Alm_1_A_LED_Col.TabIndex = 22
        '
        'RB_Alm_1_A_LED_White
        '
        Me.RB_Alm_1_A_LED_White.AutoSize = True
        Me.RB_Alm_1_A_LED_White.Location = New System.Drawing.Point(3, 3)
        Me.RB_Alm_1_A_LED_White.Name = "RB_Alm_1_A_LED_White"
        Me.RB_Alm_1_A_LED_White.Size = New System.Drawing.Size(53, 17)
        Me.RB_Alm_1_A_LED_White.TabIndex = 30
        Me.RB_Alm_1_A_LED_White.TabStop = True
        Me.RB_Alm_1_A_LED_White.Text = "White"
        Me.RB_Alm_1_A_LED_White.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_A_LED_Off
        '
        Me.RB_Alm_1_A_LED_Off.AutoSize = True
        Me.RB_Alm_1_A_LED_Off.Location = New System.Drawing.Point(60, 26)
        Me.RB_Alm_1_A_LED_Off.Name = "RB_Alm_1_A_LED_Off"
        Me.RB_Alm_1_A_LED_Off.Size = New System.Drawing.Size(39, 17)
        Me.RB_Alm_1_A_LED_Off.TabIndex = 29
        Me.RB_Alm_1_A_LED_Off.TabStop = True
        Me.RB_Alm_1_A_LED_Off.Text = "Off"
        Me.RB_Alm_1_A_LED_Off.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_A_LED_Green
        '
        Me.RB_Alm_1_A_LED_Green.AutoSize = True
        Me.RB_Alm_1_A_LED_Green.Location = New System.Drawing.Point(3, 26)
        Me.RB_Alm_1_A_LED_Green.Name = "RB_Alm_1_A_LED_Green"
        Me.RB_Alm_1_A_LED_Green.Size = New System.Drawing.Size(54, 17)
        Me.RB_Alm_1_A_LED_Green.TabIndex = 26
        Me.RB_Alm_1_A_LED_Green.TabStop = True
        Me.RB_Alm_1_A_LED_Green.Text = "Green"
        Me.RB_Alm_1_A_LED_Green.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_A_LED_Red
        '
        Me.RB_Alm_1_A_LED_Red.AutoSize = True
        Me.RB_Alm_1_A_LED_Red.Checked = True
        Me.RB_Alm_1_A_LED_Red.Location = New System.Drawing.Point(60, 4)
        Me.RB_Alm_1_A_LED_Red.Name = "RB_Alm_1_A_LED_Red"
        Me.RB_Alm_1_A_LED_Red.Size = New System.Drawing.Size(45, 17)
        Me.RB_Alm_1_A_LED_Red.TabIndex = 25
        Me.RB_Alm_1_A_LED_Red.TabStop = True
        Me.RB_Alm_1_A_LED_Red.Text = "Red"
        Me.RB_Alm_1_A_LED_Red.UseVisualStyleBackColor = True
        '
        'Panel_Alm_1_A_LED_Flash
        '
        Me.Panel_Alm_1_A_LED_Flash.Controls.Add(Me.RB_Alm_1_A_LED_Steady)
        Me.Panel_Alm_1_A_LED_Flash.Controls.Add(Me.RB_Alm_1_A_LED_Flash)
        Me.Panel_Alm_1_A_LED_Flash.Enabled = False
        Me.Panel_Alm_1_A_LED_Flash.Location = New System.Drawing.Point(132, 14)
        Me.Panel_Alm_1_A_LED_Flash.Name = "Panel_Alm_1_A_LED_Flash"
        Me.Panel_Alm_1_A_LED_Flash.Size = New System.Drawing.Size(67, 46)
        Me.Panel_Alm_1_A_LED_Flash.TabIndex = 43
        '
        'RB_Alm_1_A_LED_Steady
        '
        Me.RB_Alm_1_A_LED_Steady.AutoSize = True
        Me.RB_Alm_1_A_LED_Steady.Location = New System.Drawing.Point(3, 26)
        Me.RB_Alm_1_A_LED_Steady.Name = "RB_Alm_1_A_LED_Steady"
        Me.RB_Alm_1_A_LED_Steady.Size = New System.Drawing.Size(58, 17)
        Me.RB_Alm_1_A_LED_Steady.TabIndex = 24
        Me.RB_Alm_1_A_LED_Steady.TabStop = True
        Me.RB_Alm_1_A_LED_Steady.Tag = ""
        Me.RB_Alm_1_A_LED_Steady.Text = "Steady"
        Me.RB_Alm_1_A_LED_Steady.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_A_LED_Flash
        '
        Me.RB_Alm_1_A_LED_Flash.AutoSize = True
        Me.RB_Alm_1_A_LED_Flash.Checked = True
        Me.RB_Alm_1_A_LED_Flash.Location = New System.Drawing.Point(3, 3)
        Me.RB_Alm_1_A_LED_Flash.Name = "RB_Alm_1_A_LED_Flash"
        Me.RB_Alm_1_A_LED_Flash.Size = New System.Drawing.Size(50, 17)
        Me.RB_Alm_1_A_LED_Flash.TabIndex = 23
        Me.RB_Alm_1_A_LED_Flash.TabStop = True
        Me.RB_Alm_1_A_LED_Flash.Tag = ""
        Me.RB_Alm_1_A_LED_Flash.Text = "Flash"
        Me.RB_Alm_1_A_LED_Flash.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(20, 300)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(146, 35)
        Me.Label43.TabIndex = 40
        Me.Label43.Text = "Alarm 10 has highest priority, Alarm 1 lowest priority"
        '
        'CB_Alm_1_A_LED_Enab
        '
        Me.CB_Alm_1_A_LED_Enab.AutoSize = True
        Me.CB_Alm_1_A_LED_Enab.Location = New System.Drawing.Point(14, 19)
        Me.CB_Alm_1_A_LED_Enab.Name = "CB_Alm_1_A_LED_Enab"
        Me.CB_Alm_1_A_LED_Enab.Size = New System.Drawing.Size(110, 17)
        Me.CB_Alm_1_A_LED_Enab.TabIndex = 22
        Me.CB_Alm_1_A_LED_Enab.Text = "Change Backlight"
        Me.CB_Alm_1_A_LED_Enab.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(20, 285)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(37, 13)
        Me.Label44.TabIndex = 39
        Me.Label44.Text = "NOTE"
        '
        'Lab_Alm_1_A
        '
        Me.Lab_Alm_1_A.AutoSize = True
        Me.Lab_Alm_1_A.Enabled = False
        Me.Lab_Alm_1_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Alm_1_A.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Alm_1_A.Location = New System.Drawing.Point(550, 20)
        Me.Lab_Alm_1_A.Name = "Lab_Alm_1_A"
        Me.Lab_Alm_1_A.Size = New System.Drawing.Size(69, 20)
        Me.Lab_Alm_1_A.TabIndex = 44
        Me.Lab_Alm_1_A.Text = "Actions"
        '
        'GB_Alm_1_T
        '
        Me.GB_Alm_1_T.Controls.Add(Me.Panel1)
        Me.GB_Alm_1_T.Controls.Add(Me.Panel_Alm_1_T_V_H_Hys)
        Me.GB_Alm_1_T.Controls.Add(Me.CB_Alm_1_T_Advanced)
        Me.GB_Alm_1_T.Controls.Add(Me.Panel9)
        Me.GB_Alm_1_T.Controls.Add(Me.Panel_Alm_1_T_V_D_Val)
        Me.GB_Alm_1_T.Controls.Add(Me.LB_Alm_1_Trigger_Value_Order)
        Me.GB_Alm_1_T.Controls.Add(Me.Panel_Alm_1_T_V_H_Val)
        Me.GB_Alm_1_T.Enabled = False
        Me.GB_Alm_1_T.Location = New System.Drawing.Point(140, 40)
        Me.GB_Alm_1_T.Name = "GB_Alm_1_T"
        Me.GB_Alm_1_T.Size = New System.Drawing.Size(280, 340)
        Me.GB_Alm_1_T.TabIndex = 20
        Me.GB_Alm_1_T.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RB_Alm_1_T_SumPhase)
        Me.Panel1.Controls.Add(Me.RB_Alm_1_T_AnyPhase)
        Me.Panel1.Location = New System.Drawing.Point(10, 254)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(104, 80)
        Me.Panel1.TabIndex = 51
        '
        'RB_Alm_1_T_SumPhase
        '
        Me.RB_Alm_1_T_SumPhase.Location = New System.Drawing.Point(3, 35)
        Me.RB_Alm_1_T_SumPhase.Name = "RB_Alm_1_T_SumPhase"
        Me.RB_Alm_1_T_SumPhase.Size = New System.Drawing.Size(98, 35)
        Me.RB_Alm_1_T_SumPhase.TabIndex = 4
        Me.RB_Alm_1_T_SumPhase.TabStop = True
        Me.RB_Alm_1_T_SumPhase.Text = "Trigger on Total Power"
        Me.RB_Alm_1_T_SumPhase.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_T_AnyPhase
        '
        Me.RB_Alm_1_T_AnyPhase.Checked = True
        Me.RB_Alm_1_T_AnyPhase.Location = New System.Drawing.Point(3, 3)
        Me.RB_Alm_1_T_AnyPhase.Name = "RB_Alm_1_T_AnyPhase"
        Me.RB_Alm_1_T_AnyPhase.Size = New System.Drawing.Size(88, 30)
        Me.RB_Alm_1_T_AnyPhase.TabIndex = 3
        Me.RB_Alm_1_T_AnyPhase.TabStop = True
        Me.RB_Alm_1_T_AnyPhase.Text = "Trigger on any phase"
        Me.RB_Alm_1_T_AnyPhase.UseVisualStyleBackColor = True
        '
        'Panel_Alm_1_T_V_H_Hys
        '
        Me.Panel_Alm_1_T_V_H_Hys.Controls.Add(Me.Label21)
        Me.Panel_Alm_1_T_V_H_Hys.Controls.Add(Me.Label23)
        Me.Panel_Alm_1_T_V_H_Hys.Controls.Add(Me.Label22)
        Me.Panel_Alm_1_T_V_H_Hys.Controls.Add(Me.Lab_Alm_1_T_V_H_Value)
        Me.Panel_Alm_1_T_V_H_Hys.Controls.Add(Me.Track_Alm_1_T_V_H_Value)
        Me.Panel_Alm_1_T_V_H_Hys.Location = New System.Drawing.Point(10, 120)
        Me.Panel_Alm_1_T_V_H_Hys.Name = "Panel_Alm_1_T_V_H_Hys"
        Me.Panel_Alm_1_T_V_H_Hys.Size = New System.Drawing.Size(260, 80)
        Me.Panel_Alm_1_T_V_H_Hys.TabIndex = 39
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
        'Lab_Alm_1_T_V_H_Value
        '
        Me.Lab_Alm_1_T_V_H_Value.AutoSize = True
        Me.Lab_Alm_1_T_V_H_Value.Location = New System.Drawing.Point(70, 7)
        Me.Lab_Alm_1_T_V_H_Value.Name = "Lab_Alm_1_T_V_H_Value"
        Me.Lab_Alm_1_T_V_H_Value.Size = New System.Drawing.Size(21, 13)
        Me.Lab_Alm_1_T_V_H_Value.TabIndex = 38
        Me.Lab_Alm_1_T_V_H_Value.Text = "5%"
        '
        'Track_Alm_1_T_V_H_Value
        '
        Me.Track_Alm_1_T_V_H_Value.BackColor = System.Drawing.Color.White
        Me.Track_Alm_1_T_V_H_Value.LargeChange = 10
        Me.Track_Alm_1_T_V_H_Value.Location = New System.Drawing.Point(5, 28)
        Me.Track_Alm_1_T_V_H_Value.Maximum = 200
        Me.Track_Alm_1_T_V_H_Value.Name = "Track_Alm_1_T_V_H_Value"
        Me.Track_Alm_1_T_V_H_Value.Size = New System.Drawing.Size(250, 45)
        Me.Track_Alm_1_T_V_H_Value.TabIndex = 11
        Me.Track_Alm_1_T_V_H_Value.TickFrequency = 2
        Me.Track_Alm_1_T_V_H_Value.Value = 5
        '
        'CB_Alm_1_T_Advanced
        '
        Me.CB_Alm_1_T_Advanced.AutoSize = True
        Me.CB_Alm_1_T_Advanced.Location = New System.Drawing.Point(10, 210)
        Me.CB_Alm_1_T_Advanced.Name = "CB_Alm_1_T_Advanced"
        Me.CB_Alm_1_T_Advanced.Size = New System.Drawing.Size(75, 17)
        Me.CB_Alm_1_T_Advanced.TabIndex = 44
        Me.CB_Alm_1_T_Advanced.Text = "Advanced"
        Me.CB_Alm_1_T_Advanced.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.RB_Alm_1_T_C_Outside)
        Me.Panel9.Controls.Add(Me.RB_Alm_1_T_C_Between)
        Me.Panel9.Controls.Add(Me.RB_Alm_1_T_C_Below)
        Me.Panel9.Controls.Add(Me.RB_Alm_1_T_C_Above)
        Me.Panel9.Location = New System.Drawing.Point(10, 15)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(71, 94)
        Me.Panel9.TabIndex = 50
        '
        'RB_Alm_1_T_C_Outside
        '
        Me.RB_Alm_1_T_C_Outside.AutoSize = True
        Me.RB_Alm_1_T_C_Outside.Location = New System.Drawing.Point(3, 72)
        Me.RB_Alm_1_T_C_Outside.Name = "RB_Alm_1_T_C_Outside"
        Me.RB_Alm_1_T_C_Outside.Size = New System.Drawing.Size(61, 17)
        Me.RB_Alm_1_T_C_Outside.TabIndex = 6
        Me.RB_Alm_1_T_C_Outside.TabStop = True
        Me.RB_Alm_1_T_C_Outside.Text = "Outside"
        Me.RB_Alm_1_T_C_Outside.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_T_C_Between
        '
        Me.RB_Alm_1_T_C_Between.AutoSize = True
        Me.RB_Alm_1_T_C_Between.Location = New System.Drawing.Point(3, 49)
        Me.RB_Alm_1_T_C_Between.Name = "RB_Alm_1_T_C_Between"
        Me.RB_Alm_1_T_C_Between.Size = New System.Drawing.Size(67, 17)
        Me.RB_Alm_1_T_C_Between.TabIndex = 5
        Me.RB_Alm_1_T_C_Between.TabStop = True
        Me.RB_Alm_1_T_C_Between.Text = "Between"
        Me.RB_Alm_1_T_C_Between.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_T_C_Below
        '
        Me.RB_Alm_1_T_C_Below.AutoSize = True
        Me.RB_Alm_1_T_C_Below.Location = New System.Drawing.Point(3, 26)
        Me.RB_Alm_1_T_C_Below.Name = "RB_Alm_1_T_C_Below"
        Me.RB_Alm_1_T_C_Below.Size = New System.Drawing.Size(54, 17)
        Me.RB_Alm_1_T_C_Below.TabIndex = 4
        Me.RB_Alm_1_T_C_Below.TabStop = True
        Me.RB_Alm_1_T_C_Below.Text = "Below"
        Me.RB_Alm_1_T_C_Below.UseVisualStyleBackColor = True
        '
        'RB_Alm_1_T_C_Above
        '
        Me.RB_Alm_1_T_C_Above.AutoSize = True
        Me.RB_Alm_1_T_C_Above.Checked = True
        Me.RB_Alm_1_T_C_Above.Location = New System.Drawing.Point(3, 3)
        Me.RB_Alm_1_T_C_Above.Name = "RB_Alm_1_T_C_Above"
        Me.RB_Alm_1_T_C_Above.Size = New System.Drawing.Size(56, 17)
        Me.RB_Alm_1_T_C_Above.TabIndex = 3
        Me.RB_Alm_1_T_C_Above.TabStop = True
        Me.RB_Alm_1_T_C_Above.Text = "Above"
        Me.RB_Alm_1_T_C_Above.UseVisualStyleBackColor = True
        '
        'Panel_Alm_1_T_V_D_Val
        '
        Me.Panel_Alm_1_T_V_D_Val.Controls.Add(Me.Lab_Alm_1_T_V_D_BottomLower)
        Me.Panel_Alm_1_T_V_D_Val.Controls.Add(Me.Lab_Alm_1_T_V_D_BottomUpper)
        Me.Panel_Alm_1_T_V_D_Val.Controls.Add(Me.TB_Alm_1_T_V_D_TopUpper)
        Me.Panel_Alm_1_T_V_D_Val.Controls.Add(Me.Lab_Alm_1_T_V_D_TopLower)
        Me.Panel_Alm_1_T_V_D_Val.Controls.Add(Me.TB_Alm_1_T_V_D_TopLower)
        Me.Panel_Alm_1_T_V_D_Val.Controls.Add(Me.Lab_Alm_1_T_V_D_TopUpper)
        Me.Panel_Alm_1_T_V_D_Val.Controls.Add(Me.TB_Alm_1_T_V_D_BottomUpper)
        Me.Panel_Alm_1_T_V_D_Val.Controls.Add(Me.TB_Alm_1_T_V_D_BottomLower)
        Me.Panel_Alm_1_T_V_D_Val.Location = New System.Drawing.Point(120, 205)
        Me.Panel_Alm_1_T_V_D_Val.Name = "Panel_Alm_1_T_V_D_Val"
        Me.Panel_Alm_1_T_V_D_Val.Size = New System.Drawing.Size(150, 130)
        Me.Panel_Alm_1_T_V_D_Val.TabIndex = 42
        '
        'Lab_Alm_1_T_V_D_BottomLower
        '
        Me.Lab_Alm_1_T_V_D_BottomLower.Location = New System.Drawing.Point(2, 100)
        Me.Lab_Alm_1_T_V_D_BottomLower.Name = "Lab_Alm_1_T_V_D_BottomLower"
        Me.Lab_Alm_1_T_V_D_BottomLower.Size = New System.Drawing.Size(93, 13)
        Me.Lab_Alm_1_T_V_D_BottomLower.TabIndex = 43
        Me.Lab_Alm_1_T_V_D_BottomLower.Text = "Hysterisis"
        Me.Lab_Alm_1_T_V_D_BottomLower.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lab_Alm_1_T_V_D_BottomUpper
        '
        Me.Lab_Alm_1_T_V_D_BottomUpper.Location = New System.Drawing.Point(2, 70)
        Me.Lab_Alm_1_T_V_D_BottomUpper.Name = "Lab_Alm_1_T_V_D_BottomUpper"
        Me.Lab_Alm_1_T_V_D_BottomUpper.Size = New System.Drawing.Size(93, 13)
        Me.Lab_Alm_1_T_V_D_BottomUpper.TabIndex = 42
        Me.Lab_Alm_1_T_V_D_BottomUpper.Text = "Hysterisis"
        Me.Lab_Alm_1_T_V_D_BottomUpper.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Alm_1_T_V_D_TopUpper
        '
        Me.TB_Alm_1_T_V_D_TopUpper.Location = New System.Drawing.Point(100, 10)
        Me.TB_Alm_1_T_V_D_TopUpper.Name = "TB_Alm_1_T_V_D_TopUpper"
        Me.TB_Alm_1_T_V_D_TopUpper.Size = New System.Drawing.Size(40, 20)
        Me.TB_Alm_1_T_V_D_TopUpper.TabIndex = 12
        '
        'Lab_Alm_1_T_V_D_TopLower
        '
        Me.Lab_Alm_1_T_V_D_TopLower.Location = New System.Drawing.Point(2, 40)
        Me.Lab_Alm_1_T_V_D_TopLower.Name = "Lab_Alm_1_T_V_D_TopLower"
        Me.Lab_Alm_1_T_V_D_TopLower.Size = New System.Drawing.Size(93, 13)
        Me.Lab_Alm_1_T_V_D_TopLower.TabIndex = 41
        Me.Lab_Alm_1_T_V_D_TopLower.Text = "Hysterisis"
        Me.Lab_Alm_1_T_V_D_TopLower.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Alm_1_T_V_D_TopLower
        '
        Me.TB_Alm_1_T_V_D_TopLower.Location = New System.Drawing.Point(100, 40)
        Me.TB_Alm_1_T_V_D_TopLower.Name = "TB_Alm_1_T_V_D_TopLower"
        Me.TB_Alm_1_T_V_D_TopLower.Size = New System.Drawing.Size(40, 20)
        Me.TB_Alm_1_T_V_D_TopLower.TabIndex = 13
        '
        'Lab_Alm_1_T_V_D_TopUpper
        '
        Me.Lab_Alm_1_T_V_D_TopUpper.Location = New System.Drawing.Point(2, 10)
        Me.Lab_Alm_1_T_V_D_TopUpper.Name = "Lab_Alm_1_T_V_D_TopUpper"
        Me.Lab_Alm_1_T_V_D_TopUpper.Size = New System.Drawing.Size(93, 13)
        Me.Lab_Alm_1_T_V_D_TopUpper.TabIndex = 40
        Me.Lab_Alm_1_T_V_D_TopUpper.Text = "Hysterisis"
        Me.Lab_Alm_1_T_V_D_TopUpper.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Alm_1_T_V_D_BottomUpper
        '
        Me.TB_Alm_1_T_V_D_BottomUpper.Location = New System.Drawing.Point(100, 70)
        Me.TB_Alm_1_T_V_D_BottomUpper.Name = "TB_Alm_1_T_V_D_BottomUpper"
        Me.TB_Alm_1_T_V_D_BottomUpper.Size = New System.Drawing.Size(40, 20)
        Me.TB_Alm_1_T_V_D_BottomUpper.TabIndex = 14
        '
        'TB_Alm_1_T_V_D_BottomLower
        '
        Me.TB_Alm_1_T_V_D_BottomLower.Location = New System.Drawing.Point(100, 100)
        Me.TB_Alm_1_T_V_D_BottomLower.Name = "TB_Alm_1_T_V_D_BottomLower"
        Me.TB_Alm_1_T_V_D_BottomLower.Size = New System.Drawing.Size(40, 20)
        Me.TB_Alm_1_T_V_D_BottomLower.TabIndex = 15
        '
        'LB_Alm_1_Trigger_Value_Order
        '
        Me.LB_Alm_1_Trigger_Value_Order.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Alm_1_Trigger_Value_Order.ForeColor = System.Drawing.Color.Red
        Me.LB_Alm_1_Trigger_Value_Order.Location = New System.Drawing.Point(190, 20)
        Me.LB_Alm_1_Trigger_Value_Order.Name = "LB_Alm_1_Trigger_Value_Order"
        Me.LB_Alm_1_Trigger_Value_Order.Size = New System.Drawing.Size(70, 90)
        Me.LB_Alm_1_Trigger_Value_Order.TabIndex = 43
        Me.LB_Alm_1_Trigger_Value_Order.Text = "ERROR - Top value must be larger than bottom value"
        Me.LB_Alm_1_Trigger_Value_Order.Visible = False
        '
        'Panel_Alm_1_T_V_H_Val
        '
        Me.Panel_Alm_1_T_V_H_Val.Controls.Add(Me.Lab_Alm_1_T_V_H_Upper)
        Me.Panel_Alm_1_T_V_H_Val.Controls.Add(Me.TB_Alm_1_T_V_H_Below)
        Me.Panel_Alm_1_T_V_H_Val.Controls.Add(Me.Lab_Alm_1_T_V_H_Lower)
        Me.Panel_Alm_1_T_V_H_Val.Controls.Add(Me.TB_Alm_1_T_V_H_Above)
        Me.Panel_Alm_1_T_V_H_Val.Location = New System.Drawing.Point(90, 15)
        Me.Panel_Alm_1_T_V_H_Val.Name = "Panel_Alm_1_T_V_H_Val"
        Me.Panel_Alm_1_T_V_H_Val.Size = New System.Drawing.Size(90, 100)
        Me.Panel_Alm_1_T_V_H_Val.TabIndex = 38
        '
        'Lab_Alm_1_T_V_H_Upper
        '
        Me.Lab_Alm_1_T_V_H_Upper.AutoSize = True
        Me.Lab_Alm_1_T_V_H_Upper.Location = New System.Drawing.Point(10, 6)
        Me.Lab_Alm_1_T_V_H_Upper.Name = "Lab_Alm_1_T_V_H_Upper"
        Me.Lab_Alm_1_T_V_H_Upper.Size = New System.Drawing.Size(70, 13)
        Me.Lab_Alm_1_T_V_H_Upper.TabIndex = 38
        Me.Lab_Alm_1_T_V_H_Upper.Text = "Active above"
        '
        'TB_Alm_1_T_V_H_Below
        '
        Me.TB_Alm_1_T_V_H_Below.Location = New System.Drawing.Point(10, 61)
        Me.TB_Alm_1_T_V_H_Below.Name = "TB_Alm_1_T_V_H_Below"
        Me.TB_Alm_1_T_V_H_Below.Size = New System.Drawing.Size(53, 20)
        Me.TB_Alm_1_T_V_H_Below.TabIndex = 10
        '
        'Lab_Alm_1_T_V_H_Lower
        '
        Me.Lab_Alm_1_T_V_H_Lower.AutoSize = True
        Me.Lab_Alm_1_T_V_H_Lower.Location = New System.Drawing.Point(10, 45)
        Me.Lab_Alm_1_T_V_H_Lower.Name = "Lab_Alm_1_T_V_H_Lower"
        Me.Lab_Alm_1_T_V_H_Lower.Size = New System.Drawing.Size(25, 13)
        Me.Lab_Alm_1_T_V_H_Lower.TabIndex = 27
        Me.Lab_Alm_1_T_V_H_Lower.Text = "and"
        '
        'TB_Alm_1_T_V_H_Above
        '
        Me.TB_Alm_1_T_V_H_Above.Location = New System.Drawing.Point(10, 22)
        Me.TB_Alm_1_T_V_H_Above.Name = "TB_Alm_1_T_V_H_Above"
        Me.TB_Alm_1_T_V_H_Above.Size = New System.Drawing.Size(53, 20)
        Me.TB_Alm_1_T_V_H_Above.TabIndex = 9
        '
        'TabPageResponse
        '
        Me.TabPageResponse.BackColor = System.Drawing.Color.Transparent
        Me.TabPageResponse.Controls.Add(Me.GroupBox24)
        Me.TabPageResponse.Controls.Add(Me.Label220)
        Me.TabPageResponse.Controls.Add(Me.GroupBox23)
        Me.TabPageResponse.Controls.Add(Me.GroupBox26)
        Me.TabPageResponse.Controls.Add(Me.Label13)
        Me.TabPageResponse.Controls.Add(Me.Label12)
        Me.TabPageResponse.Controls.Add(Me.GroupBox4)
        Me.TabPageResponse.Controls.Add(Me.Label9)
        Me.TabPageResponse.Controls.Add(Me.GroupBox11)
        Me.TabPageResponse.Controls.Add(Me.GroupBox7)
        Me.TabPageResponse.Controls.Add(Me.Label49)
        Me.TabPageResponse.Controls.Add(Me.lstResults)
        Me.TabPageResponse.Controls.Add(Me.Label25)
        Me.TabPageResponse.Controls.Add(Me.Label46)
        Me.TabPageResponse.Controls.Add(Me.GroupBox5)
        Me.TabPageResponse.Location = New System.Drawing.Point(4, 22)
        Me.TabPageResponse.Name = "TabPageResponse"
        Me.TabPageResponse.Size = New System.Drawing.Size(811, 435)
        Me.TabPageResponse.TabIndex = 2
        Me.TabPageResponse.Text = "Response"
        Me.TabPageResponse.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label221)
        Me.GroupBox24.Controls.Add(Me.Label222)
        Me.GroupBox24.Controls.Add(Me.Label223)
        Me.GroupBox24.Controls.Add(Me.Panel42)
        Me.GroupBox24.Controls.Add(Me.Label225)
        Me.GroupBox24.Controls.Add(Me.Panel43)
        Me.GroupBox24.Controls.Add(Me.Label227)
        Me.GroupBox24.Controls.Add(Me.Label228)
        Me.GroupBox24.Controls.Add(Me.Label229)
        Me.GroupBox24.Controls.Add(Me.Label230)
        Me.GroupBox24.Controls.Add(Me.Label231)
        Me.GroupBox24.Controls.Add(Me.Label232)
        Me.GroupBox24.Controls.Add(Me.Label233)
        Me.GroupBox24.Controls.Add(Me.Label234)
        Me.GroupBox24.Controls.Add(Me.Label235)
        Me.GroupBox24.Controls.Add(Me.Label236)
        Me.GroupBox24.Controls.Add(Me.Label237)
        Me.GroupBox24.Location = New System.Drawing.Point(660, 40)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(130, 330)
        Me.GroupBox24.TabIndex = 64
        Me.GroupBox24.TabStop = False
        '
        'Label221
        '
        Me.Label221.Location = New System.Drawing.Point(40, 225)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(47, 15)
        Me.Label221.TabIndex = 203
        Me.Label221.Text = "45"
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label222
        '
        Me.Label222.Location = New System.Drawing.Point(40, 265)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(47, 15)
        Me.Label222.TabIndex = 204
        Me.Label222.Text = "70"
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label223
        '
        Me.Label223.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label223.Location = New System.Drawing.Point(45, 10)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(39, 33)
        Me.Label223.TabIndex = 202
        Me.Label223.Text = "Sec"
        Me.Label223.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel42
        '
        Me.Panel42.Controls.Add(Me.RB_Resp_OP3_On_70)
        Me.Panel42.Controls.Add(Me.RB_Resp_OP3_On_45)
        Me.Panel42.Controls.Add(Me.Label224)
        Me.Panel42.Controls.Add(Me.RB_Resp_OP3_On_0)
        Me.Panel42.Controls.Add(Me.RB_Resp_OP3_On_0_5)
        Me.Panel42.Controls.Add(Me.RB_Resp_OP3_On_1)
        Me.Panel42.Controls.Add(Me.RB_Resp_OP3_On_2)
        Me.Panel42.Controls.Add(Me.RB_Resp_OP3_On_5)
        Me.Panel42.Controls.Add(Me.RB_Resp_OP3_On_10)
        Me.Panel42.Controls.Add(Me.RB_Resp_OP3_On_15)
        Me.Panel42.Controls.Add(Me.RB_Resp_OP3_On_20)
        Me.Panel42.Controls.Add(Me.RB_Resp_OP3_On_30)
        Me.Panel42.Controls.Add(Me.RB_Resp_OP3_On_60)
        Me.Panel42.Controls.Add(Me.RB_Resp_OP3_On_90)
        Me.Panel42.Controls.Add(Me.RB_Resp_OP3_On_120)
        Me.Panel42.Location = New System.Drawing.Point(5, 10)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(35, 320)
        Me.Panel42.TabIndex = 66
        '
        'RB_Resp_OP3_On_70
        '
        Me.RB_Resp_OP3_On_70.AutoSize = True
        Me.RB_Resp_OP3_On_70.Location = New System.Drawing.Point(10, 255)
        Me.RB_Resp_OP3_On_70.Name = "RB_Resp_OP3_On_70"
        Me.RB_Resp_OP3_On_70.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_On_70.TabIndex = 180
        Me.RB_Resp_OP3_On_70.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_On_45
        '
        Me.RB_Resp_OP3_On_45.AutoSize = True
        Me.RB_Resp_OP3_On_45.Location = New System.Drawing.Point(10, 215)
        Me.RB_Resp_OP3_On_45.Name = "RB_Resp_OP3_On_45"
        Me.RB_Resp_OP3_On_45.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_On_45.TabIndex = 179
        Me.RB_Resp_OP3_On_45.UseVisualStyleBackColor = True
        '
        'Label224
        '
        Me.Label224.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label224.Location = New System.Drawing.Point(0, 0)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(39, 33)
        Me.Label224.TabIndex = 178
        Me.Label224.Text = "ON Delay"
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RB_Resp_OP3_On_0
        '
        Me.RB_Resp_OP3_On_0.AutoSize = True
        Me.RB_Resp_OP3_On_0.Checked = True
        Me.RB_Resp_OP3_On_0.Location = New System.Drawing.Point(10, 35)
        Me.RB_Resp_OP3_On_0.Name = "RB_Resp_OP3_On_0"
        Me.RB_Resp_OP3_On_0.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_On_0.TabIndex = 1
        Me.RB_Resp_OP3_On_0.TabStop = True
        Me.RB_Resp_OP3_On_0.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_On_0_5
        '
        Me.RB_Resp_OP3_On_0_5.AutoSize = True
        Me.RB_Resp_OP3_On_0_5.Location = New System.Drawing.Point(10, 55)
        Me.RB_Resp_OP3_On_0_5.Name = "RB_Resp_OP3_On_0_5"
        Me.RB_Resp_OP3_On_0_5.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_On_0_5.TabIndex = 12
        Me.RB_Resp_OP3_On_0_5.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_On_1
        '
        Me.RB_Resp_OP3_On_1.AutoSize = True
        Me.RB_Resp_OP3_On_1.Location = New System.Drawing.Point(10, 75)
        Me.RB_Resp_OP3_On_1.Name = "RB_Resp_OP3_On_1"
        Me.RB_Resp_OP3_On_1.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_On_1.TabIndex = 13
        Me.RB_Resp_OP3_On_1.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_On_2
        '
        Me.RB_Resp_OP3_On_2.AutoSize = True
        Me.RB_Resp_OP3_On_2.Location = New System.Drawing.Point(10, 95)
        Me.RB_Resp_OP3_On_2.Name = "RB_Resp_OP3_On_2"
        Me.RB_Resp_OP3_On_2.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_On_2.TabIndex = 14
        Me.RB_Resp_OP3_On_2.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_On_5
        '
        Me.RB_Resp_OP3_On_5.AutoSize = True
        Me.RB_Resp_OP3_On_5.Location = New System.Drawing.Point(10, 115)
        Me.RB_Resp_OP3_On_5.Name = "RB_Resp_OP3_On_5"
        Me.RB_Resp_OP3_On_5.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_On_5.TabIndex = 15
        Me.RB_Resp_OP3_On_5.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_On_10
        '
        Me.RB_Resp_OP3_On_10.AutoSize = True
        Me.RB_Resp_OP3_On_10.Location = New System.Drawing.Point(10, 135)
        Me.RB_Resp_OP3_On_10.Name = "RB_Resp_OP3_On_10"
        Me.RB_Resp_OP3_On_10.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_On_10.TabIndex = 16
        Me.RB_Resp_OP3_On_10.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_On_15
        '
        Me.RB_Resp_OP3_On_15.AutoSize = True
        Me.RB_Resp_OP3_On_15.Location = New System.Drawing.Point(10, 155)
        Me.RB_Resp_OP3_On_15.Name = "RB_Resp_OP3_On_15"
        Me.RB_Resp_OP3_On_15.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_On_15.TabIndex = 17
        Me.RB_Resp_OP3_On_15.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_On_20
        '
        Me.RB_Resp_OP3_On_20.AutoSize = True
        Me.RB_Resp_OP3_On_20.Location = New System.Drawing.Point(10, 175)
        Me.RB_Resp_OP3_On_20.Name = "RB_Resp_OP3_On_20"
        Me.RB_Resp_OP3_On_20.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_On_20.TabIndex = 18
        Me.RB_Resp_OP3_On_20.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_On_30
        '
        Me.RB_Resp_OP3_On_30.AutoSize = True
        Me.RB_Resp_OP3_On_30.Location = New System.Drawing.Point(10, 195)
        Me.RB_Resp_OP3_On_30.Name = "RB_Resp_OP3_On_30"
        Me.RB_Resp_OP3_On_30.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_On_30.TabIndex = 19
        Me.RB_Resp_OP3_On_30.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_On_60
        '
        Me.RB_Resp_OP3_On_60.AutoSize = True
        Me.RB_Resp_OP3_On_60.Location = New System.Drawing.Point(10, 235)
        Me.RB_Resp_OP3_On_60.Name = "RB_Resp_OP3_On_60"
        Me.RB_Resp_OP3_On_60.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_On_60.TabIndex = 20
        Me.RB_Resp_OP3_On_60.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_On_90
        '
        Me.RB_Resp_OP3_On_90.AutoSize = True
        Me.RB_Resp_OP3_On_90.Location = New System.Drawing.Point(10, 275)
        Me.RB_Resp_OP3_On_90.Name = "RB_Resp_OP3_On_90"
        Me.RB_Resp_OP3_On_90.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_On_90.TabIndex = 21
        Me.RB_Resp_OP3_On_90.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_On_120
        '
        Me.RB_Resp_OP3_On_120.AutoSize = True
        Me.RB_Resp_OP3_On_120.Location = New System.Drawing.Point(10, 295)
        Me.RB_Resp_OP3_On_120.Name = "RB_Resp_OP3_On_120"
        Me.RB_Resp_OP3_On_120.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_On_120.TabIndex = 22
        Me.RB_Resp_OP3_On_120.UseVisualStyleBackColor = True
        '
        'Label225
        '
        Me.Label225.Location = New System.Drawing.Point(40, 205)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(47, 15)
        Me.Label225.TabIndex = 201
        Me.Label225.Text = "30"
        Me.Label225.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.RB_Resp_OP3_Off_70)
        Me.Panel43.Controls.Add(Me.RB_Resp_OP3_Off_45)
        Me.Panel43.Controls.Add(Me.RB_Resp_OP3_Off_120)
        Me.Panel43.Controls.Add(Me.Label226)
        Me.Panel43.Controls.Add(Me.RB_Resp_OP3_Off_90)
        Me.Panel43.Controls.Add(Me.RB_Resp_OP3_Off_0)
        Me.Panel43.Controls.Add(Me.RB_Resp_OP3_Off_60)
        Me.Panel43.Controls.Add(Me.RB_Resp_OP3_Off_0_5)
        Me.Panel43.Controls.Add(Me.RB_Resp_OP3_Off_30)
        Me.Panel43.Controls.Add(Me.RB_Resp_OP3_Off_1)
        Me.Panel43.Controls.Add(Me.RB_Resp_OP3_Off_20)
        Me.Panel43.Controls.Add(Me.RB_Resp_OP3_Off_2)
        Me.Panel43.Controls.Add(Me.RB_Resp_OP3_Off_15)
        Me.Panel43.Controls.Add(Me.RB_Resp_OP3_Off_5)
        Me.Panel43.Controls.Add(Me.RB_Resp_OP3_Off_10)
        Me.Panel43.Location = New System.Drawing.Point(87, 10)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(35, 320)
        Me.Panel43.TabIndex = 63
        '
        'RB_Resp_OP3_Off_70
        '
        Me.RB_Resp_OP3_Off_70.AutoSize = True
        Me.RB_Resp_OP3_Off_70.Location = New System.Drawing.Point(10, 255)
        Me.RB_Resp_OP3_Off_70.Name = "RB_Resp_OP3_Off_70"
        Me.RB_Resp_OP3_Off_70.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_Off_70.TabIndex = 215
        Me.RB_Resp_OP3_Off_70.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_Off_45
        '
        Me.RB_Resp_OP3_Off_45.AutoSize = True
        Me.RB_Resp_OP3_Off_45.Location = New System.Drawing.Point(10, 215)
        Me.RB_Resp_OP3_Off_45.Name = "RB_Resp_OP3_Off_45"
        Me.RB_Resp_OP3_Off_45.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_Off_45.TabIndex = 214
        Me.RB_Resp_OP3_Off_45.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_Off_120
        '
        Me.RB_Resp_OP3_Off_120.AutoSize = True
        Me.RB_Resp_OP3_Off_120.Location = New System.Drawing.Point(10, 295)
        Me.RB_Resp_OP3_Off_120.Name = "RB_Resp_OP3_Off_120"
        Me.RB_Resp_OP3_Off_120.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_Off_120.TabIndex = 213
        Me.RB_Resp_OP3_Off_120.UseVisualStyleBackColor = True
        '
        'Label226
        '
        Me.Label226.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.Location = New System.Drawing.Point(0, 0)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(39, 33)
        Me.Label226.TabIndex = 179
        Me.Label226.Text = "OFF Delay"
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RB_Resp_OP3_Off_90
        '
        Me.RB_Resp_OP3_Off_90.AutoSize = True
        Me.RB_Resp_OP3_Off_90.Location = New System.Drawing.Point(10, 275)
        Me.RB_Resp_OP3_Off_90.Name = "RB_Resp_OP3_Off_90"
        Me.RB_Resp_OP3_Off_90.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_Off_90.TabIndex = 212
        Me.RB_Resp_OP3_Off_90.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_Off_0
        '
        Me.RB_Resp_OP3_Off_0.AutoSize = True
        Me.RB_Resp_OP3_Off_0.Checked = True
        Me.RB_Resp_OP3_Off_0.Location = New System.Drawing.Point(10, 37)
        Me.RB_Resp_OP3_Off_0.Name = "RB_Resp_OP3_Off_0"
        Me.RB_Resp_OP3_Off_0.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_Off_0.TabIndex = 202
        Me.RB_Resp_OP3_Off_0.TabStop = True
        Me.RB_Resp_OP3_Off_0.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_Off_60
        '
        Me.RB_Resp_OP3_Off_60.AutoSize = True
        Me.RB_Resp_OP3_Off_60.Location = New System.Drawing.Point(10, 235)
        Me.RB_Resp_OP3_Off_60.Name = "RB_Resp_OP3_Off_60"
        Me.RB_Resp_OP3_Off_60.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_Off_60.TabIndex = 211
        Me.RB_Resp_OP3_Off_60.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_Off_0_5
        '
        Me.RB_Resp_OP3_Off_0_5.AutoSize = True
        Me.RB_Resp_OP3_Off_0_5.Location = New System.Drawing.Point(10, 57)
        Me.RB_Resp_OP3_Off_0_5.Name = "RB_Resp_OP3_Off_0_5"
        Me.RB_Resp_OP3_Off_0_5.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_Off_0_5.TabIndex = 203
        Me.RB_Resp_OP3_Off_0_5.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_Off_30
        '
        Me.RB_Resp_OP3_Off_30.AutoSize = True
        Me.RB_Resp_OP3_Off_30.Location = New System.Drawing.Point(10, 197)
        Me.RB_Resp_OP3_Off_30.Name = "RB_Resp_OP3_Off_30"
        Me.RB_Resp_OP3_Off_30.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_Off_30.TabIndex = 210
        Me.RB_Resp_OP3_Off_30.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_Off_1
        '
        Me.RB_Resp_OP3_Off_1.AutoSize = True
        Me.RB_Resp_OP3_Off_1.Location = New System.Drawing.Point(10, 77)
        Me.RB_Resp_OP3_Off_1.Name = "RB_Resp_OP3_Off_1"
        Me.RB_Resp_OP3_Off_1.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_Off_1.TabIndex = 204
        Me.RB_Resp_OP3_Off_1.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_Off_20
        '
        Me.RB_Resp_OP3_Off_20.AutoSize = True
        Me.RB_Resp_OP3_Off_20.Location = New System.Drawing.Point(10, 177)
        Me.RB_Resp_OP3_Off_20.Name = "RB_Resp_OP3_Off_20"
        Me.RB_Resp_OP3_Off_20.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_Off_20.TabIndex = 209
        Me.RB_Resp_OP3_Off_20.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_Off_2
        '
        Me.RB_Resp_OP3_Off_2.AutoSize = True
        Me.RB_Resp_OP3_Off_2.Location = New System.Drawing.Point(10, 97)
        Me.RB_Resp_OP3_Off_2.Name = "RB_Resp_OP3_Off_2"
        Me.RB_Resp_OP3_Off_2.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_Off_2.TabIndex = 205
        Me.RB_Resp_OP3_Off_2.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_Off_15
        '
        Me.RB_Resp_OP3_Off_15.AutoSize = True
        Me.RB_Resp_OP3_Off_15.Location = New System.Drawing.Point(10, 157)
        Me.RB_Resp_OP3_Off_15.Name = "RB_Resp_OP3_Off_15"
        Me.RB_Resp_OP3_Off_15.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_Off_15.TabIndex = 208
        Me.RB_Resp_OP3_Off_15.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_Off_5
        '
        Me.RB_Resp_OP3_Off_5.AutoSize = True
        Me.RB_Resp_OP3_Off_5.Location = New System.Drawing.Point(10, 117)
        Me.RB_Resp_OP3_Off_5.Name = "RB_Resp_OP3_Off_5"
        Me.RB_Resp_OP3_Off_5.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_Off_5.TabIndex = 206
        Me.RB_Resp_OP3_Off_5.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP3_Off_10
        '
        Me.RB_Resp_OP3_Off_10.AutoSize = True
        Me.RB_Resp_OP3_Off_10.Location = New System.Drawing.Point(10, 137)
        Me.RB_Resp_OP3_Off_10.Name = "RB_Resp_OP3_Off_10"
        Me.RB_Resp_OP3_Off_10.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP3_Off_10.TabIndex = 207
        Me.RB_Resp_OP3_Off_10.UseVisualStyleBackColor = True
        '
        'Label227
        '
        Me.Label227.Location = New System.Drawing.Point(40, 245)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(47, 15)
        Me.Label227.TabIndex = 200
        Me.Label227.Text = "60"
        Me.Label227.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label228
        '
        Me.Label228.Location = New System.Drawing.Point(40, 285)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(47, 15)
        Me.Label228.TabIndex = 199
        Me.Label228.Text = "90"
        Me.Label228.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label229
        '
        Me.Label229.Location = New System.Drawing.Point(40, 305)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(47, 15)
        Me.Label229.TabIndex = 198
        Me.Label229.Text = "120"
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label230
        '
        Me.Label230.Location = New System.Drawing.Point(40, 145)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(47, 15)
        Me.Label230.TabIndex = 197
    End Sub

End Class
