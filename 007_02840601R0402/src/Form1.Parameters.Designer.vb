Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(63, 65)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(20, 13)
        Me.Label60.TabIndex = 159
        Me.Label60.Text = "Hz"
        '
        'LB_Param_PDC_Scale_VLL
        '
        Me.LB_Param_PDC_Scale_VLL.AutoSize = True
        Me.LB_Param_PDC_Scale_VLL.Location = New System.Drawing.Point(63, 90)
        Me.LB_Param_PDC_Scale_VLL.Name = "LB_Param_PDC_Scale_VLL"
        Me.LB_Param_PDC_Scale_VLL.Size = New System.Drawing.Size(14, 13)
        Me.LB_Param_PDC_Scale_VLL.TabIndex = 160
        Me.LB_Param_PDC_Scale_VLL.Text = "V"
        '
        'LB_Param_PDC_Scale_VLN
        '
        Me.LB_Param_PDC_Scale_VLN.AutoSize = True
        Me.LB_Param_PDC_Scale_VLN.Location = New System.Drawing.Point(63, 115)
        Me.LB_Param_PDC_Scale_VLN.Name = "LB_Param_PDC_Scale_VLN"
        Me.LB_Param_PDC_Scale_VLN.Size = New System.Drawing.Size(14, 13)
        Me.LB_Param_PDC_Scale_VLN.TabIndex = 161
        Me.LB_Param_PDC_Scale_VLN.Text = "V"
        '
        'LB_Param_PDC_Scale_A
        '
        Me.LB_Param_PDC_Scale_A.AutoSize = True
        Me.LB_Param_PDC_Scale_A.Location = New System.Drawing.Point(63, 140)
        Me.LB_Param_PDC_Scale_A.Name = "LB_Param_PDC_Scale_A"
        Me.LB_Param_PDC_Scale_A.Size = New System.Drawing.Size(14, 13)
        Me.LB_Param_PDC_Scale_A.TabIndex = 162
        Me.LB_Param_PDC_Scale_A.Text = "A"
        '
        'LB_Param_PDC_Scale_W
        '
        Me.LB_Param_PDC_Scale_W.AutoSize = True
        Me.LB_Param_PDC_Scale_W.Location = New System.Drawing.Point(63, 165)
        Me.LB_Param_PDC_Scale_W.Name = "LB_Param_PDC_Scale_W"
        Me.LB_Param_PDC_Scale_W.Size = New System.Drawing.Size(18, 13)
        Me.LB_Param_PDC_Scale_W.TabIndex = 163
        Me.LB_Param_PDC_Scale_W.Text = "W"
        '
        'LB_Param_PDC_Scale_VA
        '
        Me.LB_Param_PDC_Scale_VA.AutoSize = True
        Me.LB_Param_PDC_Scale_VA.Location = New System.Drawing.Point(63, 190)
        Me.LB_Param_PDC_Scale_VA.Name = "LB_Param_PDC_Scale_VA"
        Me.LB_Param_PDC_Scale_VA.Size = New System.Drawing.Size(21, 13)
        Me.LB_Param_PDC_Scale_VA.TabIndex = 164
        Me.LB_Param_PDC_Scale_VA.Text = "VA"
        '
        'LB_Param_PDC_Scale_VAR
        '
        Me.LB_Param_PDC_Scale_VAR.AutoSize = True
        Me.LB_Param_PDC_Scale_VAR.Location = New System.Drawing.Point(63, 215)
        Me.LB_Param_PDC_Scale_VAR.Name = "LB_Param_PDC_Scale_VAR"
        Me.LB_Param_PDC_Scale_VAR.Size = New System.Drawing.Size(24, 13)
        Me.LB_Param_PDC_Scale_VAR.TabIndex = 165
        Me.LB_Param_PDC_Scale_VAR.Text = "VAr"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(63, 265)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(20, 13)
        Me.Label69.TabIndex = 166
        Me.Label69.Text = "PF"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(63, 290)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(15, 13)
        Me.Label70.TabIndex = 167
        Me.Label70.Text = "%"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(63, 315)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(15, 13)
        Me.Label72.TabIndex = 168
        Me.Label72.Text = "%"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(63, 340)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(15, 13)
        Me.Label74.TabIndex = 169
        Me.Label74.Text = "%"
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.Label161)
        Me.Panel32.Controls.Add(Me.Panel6)
        Me.Panel32.Controls.Add(Me.Panel8)
        Me.Panel32.Controls.Add(Me.Panel11)
        Me.Panel32.Controls.Add(Me.Panel13)
        Me.Panel32.Controls.Add(Me.Panel15)
        Me.Panel32.Controls.Add(Me.Panel18)
        Me.Panel32.Controls.Add(Me.Panel17)
        Me.Panel32.Controls.Add(Me.Panel19)
        Me.Panel32.Controls.Add(Me.Label20)
        Me.Panel32.Controls.Add(Me.Panel21)
        Me.Panel32.Controls.Add(Me.Panel23)
        Me.Panel32.Controls.Add(Me.Panel25)
        Me.Panel32.Controls.Add(Me.Panel3)
        Me.Panel32.Controls.Add(Me.Label164)
        Me.Panel32.Controls.Add(Me.Label162)
        Me.Panel32.Controls.Add(Me.Label163)
        Me.Panel32.Location = New System.Drawing.Point(295, 10)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(205, 380)
        Me.Panel32.TabIndex = 194
        '
        'Label161
        '
        Me.Label161.Location = New System.Drawing.Point(10, 42)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(50, 13)
        Me.Label161.TabIndex = 175
        Me.Label161.Text = "3 (0.000)"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RB_Param_PDC_DP_0_VLL)
        Me.Panel6.Controls.Add(Me.RB_Param_PDC_DP_3_VLL)
        Me.Panel6.Controls.Add(Me.RB_Param_PDC_DP_1_VLL)
        Me.Panel6.Controls.Add(Me.RB_Param_PDC_DP_2_VLL)
        Me.Panel6.Location = New System.Drawing.Point(2, 85)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(200, 22)
        Me.Panel6.TabIndex = 121
        '
        'RB_Param_PDC_DP_0_VLL
        '
        Me.RB_Param_PDC_DP_0_VLL.AutoSize = True
        Me.RB_Param_PDC_DP_0_VLL.Location = New System.Drawing.Point(165, 4)
        Me.RB_Param_PDC_DP_0_VLL.Name = "RB_Param_PDC_DP_0_VLL"
        Me.RB_Param_PDC_DP_0_VLL.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_0_VLL.TabIndex = 14
        Me.RB_Param_PDC_DP_0_VLL.Text = " "
        Me.RB_Param_PDC_DP_0_VLL.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_3_VLL
        '
        Me.RB_Param_PDC_DP_3_VLL.AutoSize = True
        Me.RB_Param_PDC_DP_3_VLL.Location = New System.Drawing.Point(15, 4)
        Me.RB_Param_PDC_DP_3_VLL.Name = "RB_Param_PDC_DP_3_VLL"
        Me.RB_Param_PDC_DP_3_VLL.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_3_VLL.TabIndex = 11
        Me.RB_Param_PDC_DP_3_VLL.Text = " "
        Me.RB_Param_PDC_DP_3_VLL.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_1_VLL
        '
        Me.RB_Param_PDC_DP_1_VLL.AutoSize = True
        Me.RB_Param_PDC_DP_1_VLL.Checked = True
        Me.RB_Param_PDC_DP_1_VLL.Location = New System.Drawing.Point(115, 4)
        Me.RB_Param_PDC_DP_1_VLL.Name = "RB_Param_PDC_DP_1_VLL"
        Me.RB_Param_PDC_DP_1_VLL.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_1_VLL.TabIndex = 13
        Me.RB_Param_PDC_DP_1_VLL.TabStop = True
        Me.RB_Param_PDC_DP_1_VLL.Text = " "
        Me.RB_Param_PDC_DP_1_VLL.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_2_VLL
        '
        Me.RB_Param_PDC_DP_2_VLL.AutoSize = True
        Me.RB_Param_PDC_DP_2_VLL.Location = New System.Drawing.Point(65, 4)
        Me.RB_Param_PDC_DP_2_VLL.Name = "RB_Param_PDC_DP_2_VLL"
        Me.RB_Param_PDC_DP_2_VLL.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_2_VLL.TabIndex = 12
        Me.RB_Param_PDC_DP_2_VLL.Text = " "
        Me.RB_Param_PDC_DP_2_VLL.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.RB_Param_PDC_DP_0_VLN)
        Me.Panel8.Controls.Add(Me.RB_Param_PDC_DP_3_VLN)
        Me.Panel8.Controls.Add(Me.RB_Param_PDC_DP_1_VLN)
        Me.Panel8.Controls.Add(Me.RB_Param_PDC_DP_2_VLN)
        Me.Panel8.Location = New System.Drawing.Point(2, 110)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(200, 22)
        Me.Panel8.TabIndex = 124
        '
        'RB_Param_PDC_DP_0_VLN
        '
        Me.RB_Param_PDC_DP_0_VLN.AutoSize = True
        Me.RB_Param_PDC_DP_0_VLN.Location = New System.Drawing.Point(165, 4)
        Me.RB_Param_PDC_DP_0_VLN.Name = "RB_Param_PDC_DP_0_VLN"
        Me.RB_Param_PDC_DP_0_VLN.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_0_VLN.TabIndex = 14
        Me.RB_Param_PDC_DP_0_VLN.Text = " "
        Me.RB_Param_PDC_DP_0_VLN.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_3_VLN
        '
        Me.RB_Param_PDC_DP_3_VLN.AutoSize = True
        Me.RB_Param_PDC_DP_3_VLN.Location = New System.Drawing.Point(15, 4)
        Me.RB_Param_PDC_DP_3_VLN.Name = "RB_Param_PDC_DP_3_VLN"
        Me.RB_Param_PDC_DP_3_VLN.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_3_VLN.TabIndex = 11
        Me.RB_Param_PDC_DP_3_VLN.Text = " "
        Me.RB_Param_PDC_DP_3_VLN.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_1_VLN
        '
        Me.RB_Param_PDC_DP_1_VLN.AutoSize = True
        Me.RB_Param_PDC_DP_1_VLN.Checked = True
        Me.RB_Param_PDC_DP_1_VLN.Location = New System.Drawing.Point(115, 4)
        Me.RB_Param_PDC_DP_1_VLN.Name = "RB_Param_PDC_DP_1_VLN"
        Me.RB_Param_PDC_DP_1_VLN.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_1_VLN.TabIndex = 13
        Me.RB_Param_PDC_DP_1_VLN.TabStop = True
        Me.RB_Param_PDC_DP_1_VLN.Text = " "
        Me.RB_Param_PDC_DP_1_VLN.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_2_VLN
        '
        Me.RB_Param_PDC_DP_2_VLN.AutoSize = True
        Me.RB_Param_PDC_DP_2_VLN.Location = New System.Drawing.Point(65, 4)
        Me.RB_Param_PDC_DP_2_VLN.Name = "RB_Param_PDC_DP_2_VLN"
        Me.RB_Param_PDC_DP_2_VLN.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_2_VLN.TabIndex = 12
        Me.RB_Param_PDC_DP_2_VLN.Text = " "
        Me.RB_Param_PDC_DP_2_VLN.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.RB_Param_PDC_DP_0_A)
        Me.Panel11.Controls.Add(Me.RB_Param_PDC_DP_3_A)
        Me.Panel11.Controls.Add(Me.RB_Param_PDC_DP_1_A)
        Me.Panel11.Controls.Add(Me.RB_Param_PDC_DP_2_A)
        Me.Panel11.Location = New System.Drawing.Point(2, 135)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(200, 22)
        Me.Panel11.TabIndex = 127
        '
        'RB_Param_PDC_DP_0_A
        '
        Me.RB_Param_PDC_DP_0_A.AutoSize = True
        Me.RB_Param_PDC_DP_0_A.Location = New System.Drawing.Point(165, 4)
        Me.RB_Param_PDC_DP_0_A.Name = "RB_Param_PDC_DP_0_A"
        Me.RB_Param_PDC_DP_0_A.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_0_A.TabIndex = 14
        Me.RB_Param_PDC_DP_0_A.Text = " "
        Me.RB_Param_PDC_DP_0_A.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_3_A
        '
        Me.RB_Param_PDC_DP_3_A.AutoSize = True
        Me.RB_Param_PDC_DP_3_A.Location = New System.Drawing.Point(15, 4)
        Me.RB_Param_PDC_DP_3_A.Name = "RB_Param_PDC_DP_3_A"
        Me.RB_Param_PDC_DP_3_A.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_3_A.TabIndex = 11
        Me.RB_Param_PDC_DP_3_A.Text = " "
        Me.RB_Param_PDC_DP_3_A.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_1_A
        '
        Me.RB_Param_PDC_DP_1_A.AutoSize = True
        Me.RB_Param_PDC_DP_1_A.Checked = True
        Me.RB_Param_PDC_DP_1_A.Location = New System.Drawing.Point(115, 4)
        Me.RB_Param_PDC_DP_1_A.Name = "RB_Param_PDC_DP_1_A"
        Me.RB_Param_PDC_DP_1_A.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_1_A.TabIndex = 13
        Me.RB_Param_PDC_DP_1_A.TabStop = True
        Me.RB_Param_PDC_DP_1_A.Text = " "
        Me.RB_Param_PDC_DP_1_A.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_2_A
        '
        Me.RB_Param_PDC_DP_2_A.AutoSize = True
        Me.RB_Param_PDC_DP_2_A.Location = New System.Drawing.Point(65, 4)
        Me.RB_Param_PDC_DP_2_A.Name = "RB_Param_PDC_DP_2_A"
        Me.RB_Param_PDC_DP_2_A.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_2_A.TabIndex = 12
        Me.RB_Param_PDC_DP_2_A.Text = " "
        Me.RB_Param_PDC_DP_2_A.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.RB_Param_PDC_DP_0_ML)
        Me.Panel13.Controls.Add(Me.RB_Param_PDC_DP_3_ML)
        Me.Panel13.Controls.Add(Me.RB_Param_PDC_DP_1_ML)
        Me.Panel13.Controls.Add(Me.RB_Param_PDC_DP_2_ML)
        Me.Panel13.Location = New System.Drawing.Point(2, 335)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(200, 22)
        Me.Panel13.TabIndex = 130
        '
        'RB_Param_PDC_DP_0_ML
        '
        Me.RB_Param_PDC_DP_0_ML.AutoSize = True
        Me.RB_Param_PDC_DP_0_ML.Location = New System.Drawing.Point(165, 4)
        Me.RB_Param_PDC_DP_0_ML.Name = "RB_Param_PDC_DP_0_ML"
        Me.RB_Param_PDC_DP_0_ML.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_0_ML.TabIndex = 14
        Me.RB_Param_PDC_DP_0_ML.Text = " "
        Me.RB_Param_PDC_DP_0_ML.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_3_ML
        '
        Me.RB_Param_PDC_DP_3_ML.AutoSize = True
        Me.RB_Param_PDC_DP_3_ML.Enabled = False
        Me.RB_Param_PDC_DP_3_ML.Location = New System.Drawing.Point(15, 4)
        Me.RB_Param_PDC_DP_3_ML.Name = "RB_Param_PDC_DP_3_ML"
        Me.RB_Param_PDC_DP_3_ML.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_3_ML.TabIndex = 11
        Me.RB_Param_PDC_DP_3_ML.Text = " "
        Me.RB_Param_PDC_DP_3_ML.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_1_ML
        '
        Me.RB_Param_PDC_DP_1_ML.AutoSize = True
        Me.RB_Param_PDC_DP_1_ML.Checked = True
        Me.RB_Param_PDC_DP_1_ML.Location = New System.Drawing.Point(115, 4)
        Me.RB_Param_PDC_DP_1_ML.Name = "RB_Param_PDC_DP_1_ML"
        Me.RB_Param_PDC_DP_1_ML.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_1_ML.TabIndex = 13
        Me.RB_Param_PDC_DP_1_ML.TabStop = True
        Me.RB_Param_PDC_DP_1_ML.Text = " "
        Me.RB_Param_PDC_DP_1_ML.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_2_ML
        '
        Me.RB_Param_PDC_DP_2_ML.AutoSize = True
        Me.RB_Param_PDC_DP_2_ML.Location = New System.Drawing.Point(65, 4)
        Me.RB_Param_PDC_DP_2_ML.Name = "RB_Param_PDC_DP_2_ML"
        Me.RB_Param_PDC_DP_2_ML.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_2_ML.TabIndex = 12
        Me.RB_Param_PDC_DP_2_ML.Text = " "
        Me.RB_Param_PDC_DP_2_ML.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.RB_Param_PDC_DP_0_ATHD)
        Me.Panel15.Controls.Add(Me.RB_Param_PDC_DP_3_ATHD)
        Me.Panel15.Controls.Add(Me.RB_Param_PDC_DP_1_ATHD)
        Me.Panel15.Controls.Add(Me.RB_Param_PDC_DP_2_ATHD)
        Me.Panel15.Location = New System.Drawing.Point(2, 310)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(200, 22)
        Me.Panel15.TabIndex = 132
        '
        'RB_Param_PDC_DP_0_ATHD
        '
        Me.RB_Param_PDC_DP_0_ATHD.AutoSize = True
        Me.RB_Param_PDC_DP_0_ATHD.Location = New System.Drawing.Point(165, 4)
        Me.RB_Param_PDC_DP_0_ATHD.Name = "RB_Param_PDC_DP_0_ATHD"
        Me.RB_Param_PDC_DP_0_ATHD.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_0_ATHD.TabIndex = 14
        Me.RB_Param_PDC_DP_0_ATHD.Text = " "
        Me.RB_Param_PDC_DP_0_ATHD.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_3_ATHD
        '
        Me.RB_Param_PDC_DP_3_ATHD.AutoSize = True
        Me.RB_Param_PDC_DP_3_ATHD.Enabled = False
        Me.RB_Param_PDC_DP_3_ATHD.Location = New System.Drawing.Point(15, 4)
        Me.RB_Param_PDC_DP_3_ATHD.Name = "RB_Param_PDC_DP_3_ATHD"
        Me.RB_Param_PDC_DP_3_ATHD.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_3_ATHD.TabIndex = 11
        Me.RB_Param_PDC_DP_3_ATHD.Text = " "
        Me.RB_Param_PDC_DP_3_ATHD.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_1_ATHD
        '
        Me.RB_Param_PDC_DP_1_ATHD.AutoSize = True
        Me.RB_Param_PDC_DP_1_ATHD.Checked = True
        Me.RB_Param_PDC_DP_1_ATHD.Location = New System.Drawing.Point(115, 4)
        Me.RB_Param_PDC_DP_1_ATHD.Name = "RB_Param_PDC_DP_1_ATHD"
        Me.RB_Param_PDC_DP_1_ATHD.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_1_ATHD.TabIndex = 13
        Me.RB_Param_PDC_DP_1_ATHD.TabStop = True
        Me.RB_Param_PDC_DP_1_ATHD.Text = " "
        Me.RB_Param_PDC_DP_1_ATHD.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_2_ATHD
        '
        Me.RB_Param_PDC_DP_2_ATHD.AutoSize = True
        Me.RB_Param_PDC_DP_2_ATHD.Enabled = False
        Me.RB_Param_PDC_DP_2_ATHD.Location = New System.Drawing.Point(65, 4)
        Me.RB_Param_PDC_DP_2_ATHD.Name = "RB_Param_PDC_DP_2_ATHD"
        Me.RB_Param_PDC_DP_2_ATHD.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_2_ATHD.TabIndex = 12
        Me.RB_Param_PDC_DP_2_ATHD.Text = " "
        Me.RB_Param_PDC_DP_2_ATHD.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.RB_Param_PDC_DP_0_TP)
        Me.Panel18.Controls.Add(Me.RB_Param_PDC_DP_3_TP)
        Me.Panel18.Controls.Add(Me.RB_Param_PDC_DP_1_TP)
        Me.Panel18.Controls.Add(Me.RB_Param_PDC_DP_2_TP)
        Me.Panel18.Location = New System.Drawing.Point(2, 235)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(200, 22)
        Me.Panel18.TabIndex = 187
        '
        'RB_Param_PDC_DP_0_TP
        '
        Me.RB_Param_PDC_DP_0_TP.AutoSize = True
        Me.RB_Param_PDC_DP_0_TP.Checked = True
        Me.RB_Param_PDC_DP_0_TP.Location = New System.Drawing.Point(165, 4)
        Me.RB_Param_PDC_DP_0_TP.Name = "RB_Param_PDC_DP_0_TP"
        Me.RB_Param_PDC_DP_0_TP.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_0_TP.TabIndex = 14
        Me.RB_Param_PDC_DP_0_TP.TabStop = True
        Me.RB_Param_PDC_DP_0_TP.Text = " "
        Me.RB_Param_PDC_DP_0_TP.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_3_TP
        '
        Me.RB_Param_PDC_DP_3_TP.AutoSize = True
        Me.RB_Param_PDC_DP_3_TP.Location = New System.Drawing.Point(15, 4)
        Me.RB_Param_PDC_DP_3_TP.Name = "RB_Param_PDC_DP_3_TP"
        Me.RB_Param_PDC_DP_3_TP.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_3_TP.TabIndex = 11
        Me.RB_Param_PDC_DP_3_TP.Text = " "
        Me.RB_Param_PDC_DP_3_TP.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_1_TP
        '
        Me.RB_Param_PDC_DP_1_TP.AutoSize = True
        Me.RB_Param_PDC_DP_1_TP.Location = New System.Drawing.Point(115, 4)
        Me.RB_Param_PDC_DP_1_TP.Name = "RB_Param_PDC_DP_1_TP"
        Me.RB_Param_PDC_DP_1_TP.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_1_TP.TabIndex = 13
        Me.RB_Param_PDC_DP_1_TP.Text = " "
        Me.RB_Param_PDC_DP_1_TP.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_2_TP
        '
        Me.RB_Param_PDC_DP_2_TP.AutoSize = True
        Me.RB_Param_PDC_DP_2_TP.Location = New System.Drawing.Point(65, 4)
        Me.RB_Param_PDC_DP_2_TP.Name = "RB_Param_PDC_DP_2_TP"
        Me.RB_Param_PDC_DP_2_TP.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_2_TP.TabIndex = 12
        Me.RB_Param_PDC_DP_2_TP.Text = " "
        Me.RB_Param_PDC_DP_2_TP.UseVisualStyleBackColor = True
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.RB_Param_PDC_DP_0_VTHD)
        Me.Panel17.Controls.Add(Me.RB_Param_PDC_DP_3_VTHD)
        Me.Panel17.Controls.Add(Me.RB_Param_PDC_DP_1_VTHD)
        Me.Panel17.Controls.Add(Me.RB_Param_PDC_DP_2_VTHD)
        Me.Panel17.Location = New System.Drawing.Point(2, 285)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(200, 22)
        Me.Panel17.TabIndex = 134
        '
        'RB_Param_PDC_DP_0_VTHD
        '
        Me.RB_Param_PDC_DP_0_VTHD.AutoSize = True
        Me.RB_Param_PDC_DP_0_VTHD.Location = New System.Drawing.Point(165, 4)
        Me.RB_Param_PDC_DP_0_VTHD.Name = "RB_Param_PDC_DP_0_VTHD"
        Me.RB_Param_PDC_DP_0_VTHD.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_0_VTHD.TabIndex = 14
        Me.RB_Param_PDC_DP_0_VTHD.Text = " "
        Me.RB_Param_PDC_DP_0_VTHD.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_3_VTHD
        '
        Me.RB_Param_PDC_DP_3_VTHD.AutoSize = True
        Me.RB_Param_PDC_DP_3_VTHD.Enabled = False
        Me.RB_Param_PDC_DP_3_VTHD.Location = New System.Drawing.Point(15, 4)
        Me.RB_Param_PDC_DP_3_VTHD.Name = "RB_Param_PDC_DP_3_VTHD"
        Me.RB_Param_PDC_DP_3_VTHD.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_3_VTHD.TabIndex = 11
        Me.RB_Param_PDC_DP_3_VTHD.Text = " "
        Me.RB_Param_PDC_DP_3_VTHD.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_1_VTHD
        '
        Me.RB_Param_PDC_DP_1_VTHD.AutoSize = True
        Me.RB_Param_PDC_DP_1_VTHD.Checked = True
        Me.RB_Param_PDC_DP_1_VTHD.Location = New System.Drawing.Point(115, 4)
        Me.RB_Param_PDC_DP_1_VTHD.Name = "RB_Param_PDC_DP_1_VTHD"
        Me.RB_Param_PDC_DP_1_VTHD.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_1_VTHD.TabIndex = 13
        Me.RB_Param_PDC_DP_1_VTHD.TabStop = True
        Me.RB_Param_PDC_DP_1_VTHD.Text = " "
        Me.RB_Param_PDC_DP_1_VTHD.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_2_VTHD
        '
        Me.RB_Param_PDC_DP_2_VTHD.AutoSize = True
        Me.RB_Param_PDC_DP_2_VTHD.Enabled = False
        Me.RB_Param_PDC_DP_2_VTHD.Location = New System.Drawing.Point(65, 4)
        Me.RB_Param_PDC_DP_2_VTHD.Name = "RB_Param_PDC_DP_2_VTHD"
        Me.RB_Param_PDC_DP_2_VTHD.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_2_VTHD.TabIndex = 12
        Me.RB_Param_PDC_DP_2_VTHD.Text = " "
        Me.RB_Param_PDC_DP_2_VTHD.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.RB_Param_PDC_DP_0_PF)
        Me.Panel19.Controls.Add(Me.RB_Param_PDC_DP_3_PF)
        Me.Panel19.Controls.Add(Me.RB_Param_PDC_DP_1_PF)
        Me.Panel19.Controls.Add(Me.RB_Param_PDC_DP_2_PF)
        Me.Panel19.Location = New System.Drawing.Point(2, 260)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(200, 22)
        Me.Panel19.TabIndex = 136
        '
        'RB_Param_PDC_DP_0_PF
        '
        Me.RB_Param_PDC_DP_0_PF.AutoSize = True
        Me.RB_Param_PDC_DP_0_PF.Enabled = False
        Me.RB_Param_PDC_DP_0_PF.Location = New System.Drawing.Point(165, 4)
        Me.RB_Param_PDC_DP_0_PF.Name = "RB_Param_PDC_DP_0_PF"
        Me.RB_Param_PDC_DP_0_PF.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_0_PF.TabIndex = 14
        Me.RB_Param_PDC_DP_0_PF.Text = " "
        Me.RB_Param_PDC_DP_0_PF.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_3_PF
        '
        Me.RB_Param_PDC_DP_3_PF.AutoSize = True
        Me.RB_Param_PDC_DP_3_PF.Location = New System.Drawing.Point(15, 4)
        Me.RB_Param_PDC_DP_3_PF.Name = "RB_Param_PDC_DP_3_PF"
        Me.RB_Param_PDC_DP_3_PF.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_3_PF.TabIndex = 11
        Me.RB_Param_PDC_DP_3_PF.Text = " "
        Me.RB_Param_PDC_DP_3_PF.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_1_PF
        '
        Me.RB_Param_PDC_DP_1_PF.AutoSize = True
        Me.RB_Param_PDC_DP_1_PF.Enabled = False
        Me.RB_Param_PDC_DP_1_PF.Location = New System.Drawing.Point(115, 4)
        Me.RB_Param_PDC_DP_1_PF.Name = "RB_Param_PDC_DP_1_PF"
        Me.RB_Param_PDC_DP_1_PF.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_1_PF.TabIndex = 13
        Me.RB_Param_PDC_DP_1_PF.Text = " "
        Me.RB_Param_PDC_DP_1_PF.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_2_PF
        '
        Me.RB_Param_PDC_DP_2_PF.AutoSize = True
        Me.RB_Param_PDC_DP_2_PF.Checked = True
        Me.RB_Param_PDC_DP_2_PF.Location = New System.Drawing.Point(65, 4)
        Me.RB_Param_PDC_DP_2_PF.Name = "RB_Param_PDC_DP_2_PF"
        Me.RB_Param_PDC_DP_2_PF.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_2_PF.TabIndex = 12
        Me.RB_Param_PDC_DP_2_PF.TabStop = True
        Me.RB_Param_PDC_DP_2_PF.Text = " "
        Me.RB_Param_PDC_DP_2_PF.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(10, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(118, 17)
        Me.Label20.TabIndex = 117
        Me.Label20.Text = "Decimal Places"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.RB_Param_PDC_DP_0_VAR)
        Me.Panel21.Controls.Add(Me.RB_Param_PDC_DP_3_VAR)
        Me.Panel21.Controls.Add(Me.RB_Param_PDC_DP_1_VAR)
        Me.Panel21.Controls.Add(Me.RB_Param_PDC_DP_2_VAR)
        Me.Panel21.Location = New System.Drawing.Point(2, 210)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(200, 22)
        Me.Panel21.TabIndex = 138
        '
        'RB_Param_PDC_DP_0_VAR
        '
        Me.RB_Param_PDC_DP_0_VAR.AutoSize = True
        Me.RB_Param_PDC_DP_0_VAR.Checked = True
        Me.RB_Param_PDC_DP_0_VAR.Location = New System.Drawing.Point(165, 4)
        Me.RB_Param_PDC_DP_0_VAR.Name = "RB_Param_PDC_DP_0_VAR"
        Me.RB_Param_PDC_DP_0_VAR.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_0_VAR.TabIndex = 14
        Me.RB_Param_PDC_DP_0_VAR.TabStop = True
        Me.RB_Param_PDC_DP_0_VAR.Text = " "
        Me.RB_Param_PDC_DP_0_VAR.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_3_VAR
        '
        Me.RB_Param_PDC_DP_3_VAR.AutoSize = True
        Me.RB_Param_PDC_DP_3_VAR.Location = New System.Drawing.Point(15, 4)
        Me.RB_Param_PDC_DP_3_VAR.Name = "RB_Param_PDC_DP_3_VAR"
        Me.RB_Param_PDC_DP_3_VAR.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_3_VAR.TabIndex = 11
        Me.RB_Param_PDC_DP_3_VAR.Text = " "
        Me.RB_Param_PDC_DP_3_VAR.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_1_VAR
        '
        Me.RB_Param_PDC_DP_1_VAR.AutoSize = True
        Me.RB_Param_PDC_DP_1_VAR.Location = New System.Drawing.Point(115, 4)
        Me.RB_Param_PDC_DP_1_VAR.Name = "RB_Param_PDC_DP_1_VAR"
        Me.RB_Param_PDC_DP_1_VAR.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_1_VAR.TabIndex = 13
        Me.RB_Param_PDC_DP_1_VAR.Text = " "
        Me.RB_Param_PDC_DP_1_VAR.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_2_VAR
        '
        Me.RB_Param_PDC_DP_2_VAR.AutoSize = True
        Me.RB_Param_PDC_DP_2_VAR.Location = New System.Drawing.Point(65, 4)
        Me.RB_Param_PDC_DP_2_VAR.Name = "RB_Param_PDC_DP_2_VAR"
        Me.RB_Param_PDC_DP_2_VAR.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_2_VAR.TabIndex = 12
        Me.RB_Param_PDC_DP_2_VAR.Text = " "
        Me.RB_Param_PDC_DP_2_VAR.UseVisualStyleBackColor = True
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.RB_Param_PDC_DP_0_VA)
        Me.Panel23.Controls.Add(Me.RB_Param_PDC_DP_3_VA)
        Me.Panel23.Controls.Add(Me.RB_Param_PDC_DP_1_VA)
        Me.Panel23.Controls.Add(Me.RB_Param_PDC_DP_2_VA)
        Me.Panel23.Location = New System.Drawing.Point(2, 185)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(200, 22)
        Me.Panel23.TabIndex = 141
        '
        'RB_Param_PDC_DP_0_VA
        '
        Me.RB_Param_PDC_DP_0_VA.AutoSize = True
        Me.RB_Param_PDC_DP_0_VA.Checked = True
        Me.RB_Param_PDC_DP_0_VA.Location = New System.Drawing.Point(165, 4)
        Me.RB_Param_PDC_DP_0_VA.Name = "RB_Param_PDC_DP_0_VA"
        Me.RB_Param_PDC_DP_0_VA.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_0_VA.TabIndex = 14
        Me.RB_Param_PDC_DP_0_VA.TabStop = True
        Me.RB_Param_PDC_DP_0_VA.Text = " "
        Me.RB_Param_PDC_DP_0_VA.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_3_VA
        '
        Me.RB_Param_PDC_DP_3_VA.AutoSize = True
        Me.RB_Param_PDC_DP_3_VA.Location = New System.Drawing.Point(15, 4)
        Me.RB_Param_PDC_DP_3_VA.Name = "RB_Param_PDC_DP_3_VA"
        Me.RB_Param_PDC_DP_3_VA.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_3_VA.TabIndex = 11
        Me.RB_Param_PDC_DP_3_VA.Text = " "
        Me.RB_Param_PDC_DP_3_VA.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_1_VA
        '
        Me.RB_Param_PDC_DP_1_VA.AutoSize = True
        Me.RB_Param_PDC_DP_1_VA.Location = New System.Drawing.Point(115, 4)
        Me.RB_Param_PDC_DP_1_VA.Name = "RB_Param_PDC_DP_1_VA"
        Me.RB_Param_PDC_DP_1_VA.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_1_VA.TabIndex = 13
        Me.RB_Param_PDC_DP_1_VA.Text = " "
        Me.RB_Param_PDC_DP_1_VA.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_2_VA
        '
        Me.RB_Param_PDC_DP_2_VA.AutoSize = True
        Me.RB_Param_PDC_DP_2_VA.Location = New System.Drawing.Point(65, 4)
        Me.RB_Param_PDC_DP_2_VA.Name = "RB_Param_PDC_DP_2_VA"
        Me.RB_Param_PDC_DP_2_VA.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_2_VA.TabIndex = 12
        Me.RB_Param_PDC_DP_2_VA.Text = " "
        Me.RB_Param_PDC_DP_2_VA.UseVisualStyleBackColor = True
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.RB_Param_PDC_DP_0_W)
        Me.Panel25.Controls.Add(Me.RB_Param_PDC_DP_3_W)
        Me.Panel25.Controls.Add(Me.RB_Param_PDC_DP_1_W)
        Me.Panel25.Controls.Add(Me.RB_Param_PDC_DP_2_W)
        Me.Panel25.Location = New System.Drawing.Point(2, 160)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(200, 22)
        Me.Panel25.TabIndex = 144
        '
        'RB_Param_PDC_DP_0_W
        '
        Me.RB_Param_PDC_DP_0_W.AutoSize = True
        Me.RB_Param_PDC_DP_0_W.Checked = True
        Me.RB_Param_PDC_DP_0_W.Location = New System.Drawing.Point(165, 4)
        Me.RB_Param_PDC_DP_0_W.Name = "RB_Param_PDC_DP_0_W"
        Me.RB_Param_PDC_DP_0_W.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_0_W.TabIndex = 14
        Me.RB_Param_PDC_DP_0_W.TabStop = True
        Me.RB_Param_PDC_DP_0_W.Text = " "
        Me.RB_Param_PDC_DP_0_W.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_3_W
        '
        Me.RB_Param_PDC_DP_3_W.AutoSize = True
        Me.RB_Param_PDC_DP_3_W.Location = New System.Drawing.Point(15, 4)
        Me.RB_Param_PDC_DP_3_W.Name = "RB_Param_PDC_DP_3_W"
        Me.RB_Param_PDC_DP_3_W.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_3_W.TabIndex = 11
        Me.RB_Param_PDC_DP_3_W.Text = " "
        Me.RB_Param_PDC_DP_3_W.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_1_W
        '
        Me.RB_Param_PDC_DP_1_W.AutoSize = True
        Me.RB_Param_PDC_DP_1_W.Location = New System.Drawing.Point(115, 4)
        Me.RB_Param_PDC_DP_1_W.Name = "RB_Param_PDC_DP_1_W"
        Me.RB_Param_PDC_DP_1_W.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_1_W.TabIndex = 13
        Me.RB_Param_PDC_DP_1_W.Text = " "
        Me.RB_Param_PDC_DP_1_W.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_2_W
        '
        Me.RB_Param_PDC_DP_2_W.AutoSize = True
        Me.RB_Param_PDC_DP_2_W.Location = New System.Drawing.Point(65, 4)
        Me.RB_Param_PDC_DP_2_W.Name = "RB_Param_PDC_DP_2_W"
        Me.RB_Param_PDC_DP_2_W.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_2_W.TabIndex = 12
        Me.RB_Param_PDC_DP_2_W.Text = " "
        Me.RB_Param_PDC_DP_2_W.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RB_Param_PDC_DP_0_Hz)
        Me.Panel3.Controls.Add(Me.RB_Param_PDC_DP_3_Hz)
        Me.Panel3.Controls.Add(Me.RB_Param_PDC_DP_1_Hz)
        Me.Panel3.Controls.Add(Me.RB_Param_PDC_DP_2_Hz)
        Me.Panel3.Location = New System.Drawing.Point(2, 60)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 22)
        Me.Panel3.TabIndex = 119
        '
        'RB_Param_PDC_DP_0_Hz
        '
        Me.RB_Param_PDC_DP_0_Hz.AutoSize = True
        Me.RB_Param_PDC_DP_0_Hz.Location = New System.Drawing.Point(165, 4)
        Me.RB_Param_PDC_DP_0_Hz.Name = "RB_Param_PDC_DP_0_Hz"
        Me.RB_Param_PDC_DP_0_Hz.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_0_Hz.TabIndex = 14
        Me.RB_Param_PDC_DP_0_Hz.Text = " "
        Me.RB_Param_PDC_DP_0_Hz.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_3_Hz
        '
        Me.RB_Param_PDC_DP_3_Hz.AutoSize = True
        Me.RB_Param_PDC_DP_3_Hz.Enabled = False
        Me.RB_Param_PDC_DP_3_Hz.Location = New System.Drawing.Point(15, 4)
        Me.RB_Param_PDC_DP_3_Hz.Name = "RB_Param_PDC_DP_3_Hz"
        Me.RB_Param_PDC_DP_3_Hz.Size = New System.Drawing.Size(14, 13)
        Me.RB_Param_PDC_DP_3_Hz.TabIndex = 11
        Me.RB_Param_PDC_DP_3_Hz.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_1_Hz
        '
        Me.RB_Param_PDC_DP_1_Hz.AutoSize = True
        Me.RB_Param_PDC_DP_1_Hz.Checked = True
        Me.RB_Param_PDC_DP_1_Hz.Location = New System.Drawing.Point(115, 4)
        Me.RB_Param_PDC_DP_1_Hz.Name = "RB_Param_PDC_DP_1_Hz"
        Me.RB_Param_PDC_DP_1_Hz.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_1_Hz.TabIndex = 13
        Me.RB_Param_PDC_DP_1_Hz.TabStop = True
        Me.RB_Param_PDC_DP_1_Hz.Text = " "
        Me.RB_Param_PDC_DP_1_Hz.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_DP_2_Hz
        '
        Me.RB_Param_PDC_DP_2_Hz.AutoSize = True
        Me.RB_Param_PDC_DP_2_Hz.Location = New System.Drawing.Point(65, 4)
        Me.RB_Param_PDC_DP_2_Hz.Name = "RB_Param_PDC_DP_2_Hz"
        Me.RB_Param_PDC_DP_2_Hz.Size = New System.Drawing.Size(28, 17)
        Me.RB_Param_PDC_DP_2_Hz.TabIndex = 12
        Me.RB_Param_PDC_DP_2_Hz.Text = " "
        Me.RB_Param_PDC_DP_2_Hz.UseVisualStyleBackColor = True
        '
        'Label164
        '
        Me.Label164.Location = New System.Drawing.Point(160, 42)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(40, 13)
        Me.Label164.TabIndex = 178
        Me.Label164.Text = "0 (0)"
        '
        'Label162
        '
        Me.Label162.Location = New System.Drawing.Point(60, 42)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(50, 13)
        Me.Label162.TabIndex = 176
        Me.Label162.Text = "2 (0.00)"
        '
        'Label163
        '
        Me.Label163.Location = New System.Drawing.Point(110, 42)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(40, 13)
        Me.Label163.TabIndex = 177
        Me.Label163.Text = "1 (0.0)"
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.Panel14)
        Me.Panel36.Controls.Add(Me.Panel5)
        Me.Panel36.Controls.Add(Me.Panel7)
        Me.Panel36.Controls.Add(Me.Panel10)
        Me.Panel36.Controls.Add(Me.Panel20)
        Me.Panel36.Controls.Add(Me.Panel22)
        Me.Panel36.Controls.Add(Me.Panel12)
        Me.Panel36.Controls.Add(Me.Panel24)
        Me.Panel36.Controls.Add(Me.Panel16)
        Me.Panel36.Controls.Add(Me.Label24)
        Me.Panel36.Controls.Add(Me.Panel26)
        Me.Panel36.Controls.Add(Me.Panel27)
        Me.Panel36.Controls.Add(Me.Panel30)
        Me.Panel36.Location = New System.Drawing.Point(105, 10)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(185, 380)
        Me.Panel36.TabIndex = 195
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.RadioButton1)
        Me.Panel14.Controls.Add(Me.RB_Param_PDC_Units_Hz)
        Me.Panel14.Controls.Add(Me.RadioButton3)
        Me.Panel14.Location = New System.Drawing.Point(2, 60)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(180, 22)
        Me.Panel14.TabIndex = 170
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Enabled = False
        Me.RadioButton1.Location = New System.Drawing.Point(120, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton1.TabIndex = 13
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_Hz
        '
        Me.RB_Param_PDC_Units_Hz.AutoSize = True
        Me.RB_Param_PDC_Units_Hz.Checked = True
        Me.RB_Param_PDC_Units_Hz.Location = New System.Drawing.Point(10, 4)
        Me.RB_Param_PDC_Units_Hz.Name = "RB_Param_PDC_Units_Hz"
        Me.RB_Param_PDC_Units_Hz.Size = New System.Drawing.Size(38, 17)
        Me.RB_Param_PDC_Units_Hz.TabIndex = 14
        Me.RB_Param_PDC_Units_Hz.TabStop = True
        Me.RB_Param_PDC_Units_Hz.Text = "Hz"
        Me.RB_Param_PDC_Units_Hz.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Enabled = False
        Me.RadioButton3.Location = New System.Drawing.Point(60, 4)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton3.TabIndex = 12
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RB_Param_PDC_Units_MVLL)
        Me.Panel5.Controls.Add(Me.RB_Param_PDC_Units_VLL)
        Me.Panel5.Controls.Add(Me.RB_Param_PDC_Units_KVLL)
        Me.Panel5.Location = New System.Drawing.Point(2, 85)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(180, 22)
        Me.Panel5.TabIndex = 122
        '
        'RB_Param_PDC_Units_MVLL
        '
        Me.RB_Param_PDC_Units_MVLL.AutoSize = True
        Me.RB_Param_PDC_Units_MVLL.Location = New System.Drawing.Point(120, 4)
        Me.RB_Param_PDC_Units_MVLL.Name = "RB_Param_PDC_Units_MVLL"
        Me.RB_Param_PDC_Units_MVLL.Size = New System.Drawing.Size(41, 17)
        Me.RB_Param_PDC_Units_MVLL.TabIndex = 13
        Me.RB_Param_PDC_Units_MVLL.Text = "MV"
        Me.RB_Param_PDC_Units_MVLL.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_VLL
        '
        Me.RB_Param_PDC_Units_VLL.AutoSize = True
        Me.RB_Param_PDC_Units_VLL.Checked = True
        Me.RB_Param_PDC_Units_VLL.Location = New System.Drawing.Point(10, 4)
        Me.RB_Param_PDC_Units_VLL.Name = "RB_Param_PDC_Units_VLL"
        Me.RB_Param_PDC_Units_VLL.Size = New System.Drawing.Size(32, 17)
        Me.RB_Param_PDC_Units_VLL.TabIndex = 14
        Me.RB_Param_PDC_Units_VLL.TabStop = True
        Me.RB_Param_PDC_Units_VLL.Text = "V"
        Me.RB_Param_PDC_Units_VLL.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_KVLL
        '
        Me.RB_Param_PDC_Units_KVLL.AutoSize = True
        Me.RB_Param_PDC_Units_KVLL.Location = New System.Drawing.Point(60, 4)
        Me.RB_Param_PDC_Units_KVLL.Name = "RB_Param_PDC_Units_KVLL"
        Me.RB_Param_PDC_Units_KVLL.Size = New System.Drawing.Size(38, 17)
        Me.RB_Param_PDC_Units_KVLL.TabIndex = 12
        Me.RB_Param_PDC_Units_KVLL.Text = "kV"
        Me.RB_Param_PDC_Units_KVLL.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.RB_Param_PDC_Units_MVLN)
        Me.Panel7.Controls.Add(Me.RB_Param_PDC_Units_VLN)
        Me.Panel7.Controls.Add(Me.RB_Param_PDC_Units_KVLN)
        Me.Panel7.Location = New System.Drawing.Point(2, 110)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(180, 22)
        Me.Panel7.TabIndex = 125
        '
        'RB_Param_PDC_Units_MVLN
        '
        Me.RB_Param_PDC_Units_MVLN.AutoSize = True
        Me.RB_Param_PDC_Units_MVLN.Location = New System.Drawing.Point(120, 4)
        Me.RB_Param_PDC_Units_MVLN.Name = "RB_Param_PDC_Units_MVLN"
        Me.RB_Param_PDC_Units_MVLN.Size = New System.Drawing.Size(41, 17)
        Me.RB_Param_PDC_Units_MVLN.TabIndex = 13
        Me.RB_Param_PDC_Units_MVLN.Text = "MV"
        Me.RB_Param_PDC_Units_MVLN.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_VLN
        '
        Me.RB_Param_PDC_Units_VLN.AutoSize = True
        Me.RB_Param_PDC_Units_VLN.Checked = True
        Me.RB_Param_PDC_Units_VLN.Location = New System.Drawing.Point(10, 4)
        Me.RB_Param_PDC_Units_VLN.Name = "RB_Param_PDC_Units_VLN"
        Me.RB_Param_PDC_Units_VLN.Size = New System.Drawing.Size(32, 17)
        Me.RB_Param_PDC_Units_VLN.TabIndex = 14
        Me.RB_Param_PDC_Units_VLN.TabStop = True
        Me.RB_Param_PDC_Units_VLN.Text = "V"
        Me.RB_Param_PDC_Units_VLN.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_KVLN
        '
        Me.RB_Param_PDC_Units_KVLN.AutoSize = True
        Me.RB_Param_PDC_Units_KVLN.Location = New System.Drawing.Point(60, 4)
        Me.RB_Param_PDC_Units_KVLN.Name = "RB_Param_PDC_Units_KVLN"
        Me.RB_Param_PDC_Units_KVLN.Size = New System.Drawing.Size(38, 17)
        Me.RB_Param_PDC_Units_KVLN.TabIndex = 12
        Me.RB_Param_PDC_Units_KVLN.Text = "kV"
        Me.RB_Param_PDC_Units_KVLN.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.RB_Param_PDC_Units_MA)
        Me.Panel10.Controls.Add(Me.RB_Param_PDC_Units_A)
        Me.Panel10.Controls.Add(Me.RB_Param_PDC_Units_KA)
        Me.Panel10.Location = New System.Drawing.Point(2, 135)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(180, 22)
        Me.Panel10.TabIndex = 128
        '
        'RB_Param_PDC_Units_MA
        '
        Me.RB_Param_PDC_Units_MA.AutoSize = True
        Me.RB_Param_PDC_Units_MA.Location = New System.Drawing.Point(120, 4)
        Me.RB_Param_PDC_Units_MA.Name = "RB_Param_PDC_Units_MA"
        Me.RB_Param_PDC_Units_MA.Size = New System.Drawing.Size(41, 17)
        Me.RB_Param_PDC_Units_MA.TabIndex = 13
        Me.RB_Param_PDC_Units_MA.Text = "MA"
        Me.RB_Param_PDC_Units_MA.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_A
        '
        Me.RB_Param_PDC_Units_A.AutoSize = True
        Me.RB_Param_PDC_Units_A.Checked = True
        Me.RB_Param_PDC_Units_A.Location = New System.Drawing.Point(10, 4)
        Me.RB_Param_PDC_Units_A.Name = "RB_Param_PDC_Units_A"
        Me.RB_Param_PDC_Units_A.Size = New System.Drawing.Size(32, 17)
        Me.RB_Param_PDC_Units_A.TabIndex = 14
        Me.RB_Param_PDC_Units_A.TabStop = True
        Me.RB_Param_PDC_Units_A.Text = "A"
        Me.RB_Param_PDC_Units_A.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_KA
        '
        Me.RB_Param_PDC_Units_KA.AutoSize = True
        Me.RB_Param_PDC_Units_KA.Location = New System.Drawing.Point(60, 4)
        Me.RB_Param_PDC_Units_KA.Name = "RB_Param_PDC_Units_KA"
        Me.RB_Param_PDC_Units_KA.Size = New System.Drawing.Size(38, 17)
        Me.RB_Param_PDC_Units_KA.TabIndex = 12
        Me.RB_Param_PDC_Units_KA.Text = "kA"
        Me.RB_Param_PDC_Units_KA.UseVisualStyleBackColor = True
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.RB_Param_PDC_Units_MVAR)
        Me.Panel20.Controls.Add(Me.RB_Param_PDC_Units_VAR)
        Me.Panel20.Controls.Add(Me.RB_Param_PDC_Units_KVAR)
        Me.Panel20.Location = New System.Drawing.Point(2, 210)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(180, 22)
        Me.Panel20.TabIndex = 139
        '
        'RB_Param_PDC_Units_MVAR
        '
        Me.RB_Param_PDC_Units_MVAR.AutoSize = True
        Me.RB_Param_PDC_Units_MVAR.Location = New System.Drawing.Point(120, 4)
        Me.RB_Param_PDC_Units_MVAR.Name = "RB_Param_PDC_Units_MVAR"
        Me.RB_Param_PDC_Units_MVAR.Size = New System.Drawing.Size(51, 17)
        Me.RB_Param_PDC_Units_MVAR.TabIndex = 13
        Me.RB_Param_PDC_Units_MVAR.Text = "MVAr"
        Me.RB_Param_PDC_Units_MVAR.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_VAR
        '
        Me.RB_Param_PDC_Units_VAR.AutoSize = True
        Me.RB_Param_PDC_Units_VAR.Checked = True
        Me.RB_Param_PDC_Units_VAR.Location = New System.Drawing.Point(10, 4)
        Me.RB_Param_PDC_Units_VAR.Name = "RB_Param_PDC_Units_VAR"
        Me.RB_Param_PDC_Units_VAR.Size = New System.Drawing.Size(42, 17)
        Me.RB_Param_PDC_Units_VAR.TabIndex = 14
        Me.RB_Param_PDC_Units_VAR.TabStop = True
        Me.RB_Param_PDC_Units_VAR.Text = "VAr"
        Me.RB_Param_PDC_Units_VAR.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_KVAR
        '
        Me.RB_Param_PDC_Units_KVAR.AutoSize = True
        Me.RB_Param_PDC_Units_KVAR.Location = New System.Drawing.Point(60, 4)
        Me.RB_Param_PDC_Units_KVAR.Name = "RB_Param_PDC_Units_KVAR"
        Me.RB_Param_PDC_Units_KVAR.Size = New System.Drawing.Size(48, 17)
        Me.RB_Param_PDC_Units_KVAR.TabIndex = 12
        Me.RB_Param_PDC_Units_KVAR.Text = "kVAr"
        Me.RB_Param_PDC_Units_KVAR.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.RB_Param_PDC_Units_MVA)
        Me.Panel22.Controls.Add(Me.RB_Param_PDC_Units_VA)
        Me.Panel22.Controls.Add(Me.RB_Param_PDC_Units_KVA)
        Me.Panel22.Location = New System.Drawing.Point(2, 185)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(180, 22)
        Me.Panel22.TabIndex = 142
        '
        'RB_Param_PDC_Units_MVA
        '
        Me.RB_Param_PDC_Units_MVA.AutoSize = True
        Me.RB_Param_PDC_Units_MVA.Location = New System.Drawing.Point(120, 4)
        Me.RB_Param_PDC_Units_MVA.Name = "RB_Param_PDC_Units_MVA"
        Me.RB_Param_PDC_Units_MVA.Size = New System.Drawing.Size(48, 17)
        Me.RB_Param_PDC_Units_MVA.TabIndex = 13
        Me.RB_Param_PDC_Units_MVA.Text = "MVA"
        Me.RB_Param_PDC_Units_MVA.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_VA
        '
        Me.RB_Param_PDC_Units_VA.AutoSize = True
        Me.RB_Param_PDC_Units_VA.Checked = True
        Me.RB_Param_PDC_Units_VA.Location = New System.Drawing.Point(10, 4)
        Me.RB_Param_PDC_Units_VA.Name = "RB_Param_PDC_Units_VA"
        Me.RB_Param_PDC_Units_VA.Size = New System.Drawing.Size(39, 17)
        Me.RB_Param_PDC_Units_VA.TabIndex = 14
        Me.RB_Param_PDC_Units_VA.TabStop = True
        Me.RB_Param_PDC_Units_VA.Text = "VA"
        Me.RB_Param_PDC_Units_VA.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_KVA
        '
        Me.RB_Param_PDC_Units_KVA.AutoSize = True
        Me.RB_Param_PDC_Units_KVA.Location = New System.Drawing.Point(60, 4)
        Me.RB_Param_PDC_Units_KVA.Name = "RB_Param_PDC_Units_KVA"
        Me.RB_Param_PDC_Units_KVA.Size = New System.Drawing.Size(45, 17)
        Me.RB_Param_PDC_Units_KVA.TabIndex = 12
        Me.RB_Param_PDC_Units_KVA.Text = "kVA"
        Me.RB_Param_PDC_Units_KVA.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.RB_Param_PDC_Units_TVAr)
        Me.Panel12.Controls.Add(Me.RB_Param_PDC_Units_TW)
        Me.Panel12.Controls.Add(Me.RB_Param_PDC_Units_TVA)
        Me.Panel12.Location = New System.Drawing.Point(2, 235)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(180, 22)
        Me.Panel12.TabIndex = 186
        '
        'RB_Param_PDC_Units_TVAr
        '
        Me.RB_Param_PDC_Units_TVAr.AutoSize = True
        Me.RB_Param_PDC_Units_TVAr.Location = New System.Drawing.Point(120, 4)
        Me.RB_Param_PDC_Units_TVAr.Name = "RB_Param_PDC_Units_TVAr"
        Me.RB_Param_PDC_Units_TVAr.Size = New System.Drawing.Size(42, 17)
        Me.RB_Param_PDC_Units_TVAr.TabIndex = 13
        Me.RB_Param_PDC_Units_TVAr.Text = "VAr"
        Me.RB_Param_PDC_Units_TVAr.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_TW
        '
        Me.RB_Param_PDC_Units_TW.AutoSize = True
        Me.RB_Param_PDC_Units_TW.Checked = True
        Me.RB_Param_PDC_Units_TW.Location = New System.Drawing.Point(10, 4)
        Me.RB_Param_PDC_Units_TW.Name = "RB_Param_PDC_Units_TW"
        Me.RB_Param_PDC_Units_TW.Size = New System.Drawing.Size(36, 17)
        Me.RB_Param_PDC_Units_TW.TabIndex = 14
        Me.RB_Param_PDC_Units_TW.TabStop = True
        Me.RB_Param_PDC_Units_TW.Text = "W"
        Me.RB_Param_PDC_Units_TW.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_TVA
        '
        Me.RB_Param_PDC_Units_TVA.AutoSize = True
        Me.RB_Param_PDC_Units_TVA.Location = New System.Drawing.Point(60, 4)
        Me.RB_Param_PDC_Units_TVA.Name = "RB_Param_PDC_Units_TVA"
        Me.RB_Param_PDC_Units_TVA.Size = New System.Drawing.Size(39, 17)
        Me.RB_Param_PDC_Units_TVA.TabIndex = 12
        Me.RB_Param_PDC_Units_TVA.Text = "VA"
        Me.RB_Param_PDC_Units_TVA.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.RB_Param_PDC_Units_MW)
        Me.Panel24.Controls.Add(Me.RB_Param_PDC_Units_W)
        Me.Panel24.Controls.Add(Me.RB_Param_PDC_Units_KW)
        Me.Panel24.Location = New System.Drawing.Point(2, 160)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(180, 22)
        Me.Panel24.TabIndex = 145
        '
        'RB_Param_PDC_Units_MW
        '
        Me.RB_Param_PDC_Units_MW.AutoSize = True
        Me.RB_Param_PDC_Units_MW.Location = New System.Drawing.Point(120, 4)
        Me.RB_Param_PDC_Units_MW.Name = "RB_Param_PDC_Units_MW"
        Me.RB_Param_PDC_Units_MW.Size = New System.Drawing.Size(45, 17)
        Me.RB_Param_PDC_Units_MW.TabIndex = 13
        Me.RB_Param_PDC_Units_MW.Text = "MW"
        Me.RB_Param_PDC_Units_MW.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_W
        '
        Me.RB_Param_PDC_Units_W.AutoSize = True
        Me.RB_Param_PDC_Units_W.Checked = True
        Me.RB_Param_PDC_Units_W.Location = New System.Drawing.Point(10, 4)
        Me.RB_Param_PDC_Units_W.Name = "RB_Param_PDC_Units_W"
        Me.RB_Param_PDC_Units_W.Size = New System.Drawing.Size(36, 17)
        Me.RB_Param_PDC_Units_W.TabIndex = 14
        Me.RB_Param_PDC_Units_W.TabStop = True
        Me.RB_Param_PDC_Units_W.Text = "W"
        Me.RB_Param_PDC_Units_W.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_KW
        '
        Me.RB_Param_PDC_Units_KW.AutoSize = True
        Me.RB_Param_PDC_Units_KW.Location = New System.Drawing.Point(60, 4)
        Me.RB_Param_PDC_Units_KW.Name = "RB_Param_PDC_Units_KW"
        Me.RB_Param_PDC_Units_KW.Size = New System.Drawing.Size(42, 17)
        Me.RB_Param_PDC_Units_KW.TabIndex = 12
        Me.RB_Param_PDC_Units_KW.Text = "kW"
        Me.RB_Param_PDC_Units_KW.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.RadioButton4)
        Me.Panel16.Controls.Add(Me.RB_Param_PDC_Units_PF)
        Me.Panel16.Controls.Add(Me.RadioButton10)
        Me.Panel16.Location = New System.Drawing.Point(2, 260)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(180, 22)
        Me.Panel16.TabIndex = 171
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Enabled = False
        Me.RadioButton4.Location = New System.Drawing.Point(120, 4)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton4.TabIndex = 13
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_PF
        '
        Me.RB_Param_PDC_Units_PF.AutoSize = True
        Me.RB_Param_PDC_Units_PF.Checked = True
        Me.RB_Param_PDC_Units_PF.Location = New System.Drawing.Point(10, 4)
        Me.RB_Param_PDC_Units_PF.Name = "RB_Param_PDC_Units_PF"
        Me.RB_Param_PDC_Units_PF.Size = New System.Drawing.Size(38, 17)
        Me.RB_Param_PDC_Units_PF.TabIndex = 14
        Me.RB_Param_PDC_Units_PF.TabStop = True
        Me.RB_Param_PDC_Units_PF.Text = "PF"
        Me.RB_Param_PDC_Units_PF.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Enabled = False
        Me.RadioButton10.Location = New System.Drawing.Point(60, 4)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton10.TabIndex = 12
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(10, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(131, 17)
        Me.Label24.TabIndex = 118
        Me.Label24.Text = "Units of Measure"
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.RadioButton11)
        Me.Panel26.Controls.Add(Me.RB_Param_PDC_Units_Vthd)
        Me.Panel26.Controls.Add(Me.RadioButton13)
        Me.Panel26.Location = New System.Drawing.Point(2, 285)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(180, 22)
        Me.Panel26.TabIndex = 172
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Enabled = False
        Me.RadioButton11.Location = New System.Drawing.Point(120, 4)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton11.TabIndex = 13
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_Vthd
        '
        Me.RB_Param_PDC_Units_Vthd.AutoSize = True
        Me.RB_Param_PDC_Units_Vthd.Checked = True
        Me.RB_Param_PDC_Units_Vthd.Location = New System.Drawing.Point(10, 4)
        Me.RB_Param_PDC_Units_Vthd.Name = "RB_Param_PDC_Units_Vthd"
        Me.RB_Param_PDC_Units_Vthd.Size = New System.Drawing.Size(33, 17)
        Me.RB_Param_PDC_Units_Vthd.TabIndex = 14
        Me.RB_Param_PDC_Units_Vthd.TabStop = True
        Me.RB_Param_PDC_Units_Vthd.Text = "%"
        Me.RB_Param_PDC_Units_Vthd.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Enabled = False
        Me.RadioButton13.Location = New System.Drawing.Point(60, 4)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton13.TabIndex = 12
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.RadioButton14)
        Me.Panel27.Controls.Add(Me.RB_Param_PDC_Units_Athd)
        Me.Panel27.Controls.Add(Me.RadioButton16)
        Me.Panel27.Location = New System.Drawing.Point(2, 310)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(180, 22)
        Me.Panel27.TabIndex = 173
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Enabled = False
        Me.RadioButton14.Location = New System.Drawing.Point(120, 4)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton14.TabIndex = 13
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_Athd
        '
        Me.RB_Param_PDC_Units_Athd.AutoSize = True
        Me.RB_Param_PDC_Units_Athd.Checked = True
        Me.RB_Param_PDC_Units_Athd.Location = New System.Drawing.Point(10, 4)
        Me.RB_Param_PDC_Units_Athd.Name = "RB_Param_PDC_Units_Athd"
        Me.RB_Param_PDC_Units_Athd.Size = New System.Drawing.Size(33, 17)
        Me.RB_Param_PDC_Units_Athd.TabIndex = 14
        Me.RB_Param_PDC_Units_Athd.TabStop = True
        Me.RB_Param_PDC_Units_Athd.Text = "%"
        Me.RB_Param_PDC_Units_Athd.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Enabled = False
        Me.RadioButton16.Location = New System.Drawing.Point(60, 4)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton16.TabIndex = 12
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.RadioButton17)
        Me.Panel30.Controls.Add(Me.RB_Param_PDC_Units_Max)
        Me.Panel30.Controls.Add(Me.RadioButton19)
        Me.Panel30.Location = New System.Drawing.Point(2, 335)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(180, 22)
        Me.Panel30.TabIndex = 174
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Enabled = False
        Me.RadioButton17.Location = New System.Drawing.Point(120, 4)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton17.TabIndex = 13
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RB_Param_PDC_Units_Max
        '
        Me.RB_Param_PDC_Units_Max.AutoSize = True
        Me.RB_Param_PDC_Units_Max.Checked = True
        Me.RB_Param_PDC_Units_Max.Location = New System.Drawing.Point(10, 4)
    End Sub

End Class
