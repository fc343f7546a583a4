Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'Label230
        '
        Me.Label230.Text = "10"
        Me.Label230.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label231
        '
        Me.Label231.Location = New System.Drawing.Point(40, 125)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(47, 15)
        Me.Label231.TabIndex = 196
        Me.Label231.Text = "5"
        Me.Label231.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label232
        '
        Me.Label232.Location = New System.Drawing.Point(40, 105)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(47, 15)
        Me.Label232.TabIndex = 195
        Me.Label232.Text = "2"
        Me.Label232.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label233
        '
        Me.Label233.Location = New System.Drawing.Point(40, 85)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(47, 15)
        Me.Label233.TabIndex = 194
        Me.Label233.Text = "1"
        Me.Label233.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label234
        '
        Me.Label234.Location = New System.Drawing.Point(40, 65)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(47, 15)
        Me.Label234.TabIndex = 193
        Me.Label234.Text = "0.5"
        Me.Label234.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label235
        '
        Me.Label235.Location = New System.Drawing.Point(40, 185)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(47, 15)
        Me.Label235.TabIndex = 192
        Me.Label235.Text = "20"
        Me.Label235.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label236
        '
        Me.Label236.Location = New System.Drawing.Point(40, 165)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(47, 15)
        Me.Label236.TabIndex = 191
        Me.Label236.Text = "15"
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label237
        '
        Me.Label237.Location = New System.Drawing.Point(40, 45)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(47, 15)
        Me.Label237.TabIndex = 190
        Me.Label237.Text = "0"
        Me.Label237.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label220.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label220.Location = New System.Drawing.Point(660, 20)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(103, 20)
        Me.Label220.TabIndex = 63
        Me.Label220.Text = "Output OP3"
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
        Me.GroupBox23.Location = New System.Drawing.Point(340, 40)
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
        Me.Label35.Text = "70"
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
        Me.RB_Resp_OP1_On_0.Location = New System.Drawing.Point(10, 35)
        Me.RB_Resp_OP1_On_0.Name = "RB_Resp_OP1_On_0"
        Me.RB_Resp_OP1_On_0.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_On_0.TabIndex = 0
        Me.RB_Resp_OP1_On_0.TabStop = True
        Me.RB_Resp_OP1_On_0.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_On_0_5
        '
        Me.RB_Resp_OP1_On_0_5.AutoSize = True
        Me.RB_Resp_OP1_On_0_5.Location = New System.Drawing.Point(10, 55)
        Me.RB_Resp_OP1_On_0_5.Name = "RB_Resp_OP1_On_0_5"
        Me.RB_Resp_OP1_On_0_5.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_On_0_5.TabIndex = 1
        Me.RB_Resp_OP1_On_0_5.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_On_1
        '
        Me.RB_Resp_OP1_On_1.AutoSize = True
        Me.RB_Resp_OP1_On_1.Location = New System.Drawing.Point(10, 75)
        Me.RB_Resp_OP1_On_1.Name = "RB_Resp_OP1_On_1"
        Me.RB_Resp_OP1_On_1.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_On_1.TabIndex = 2
        Me.RB_Resp_OP1_On_1.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_On_2
        '
        Me.RB_Resp_OP1_On_2.AutoSize = True
        Me.RB_Resp_OP1_On_2.Location = New System.Drawing.Point(10, 95)
        Me.RB_Resp_OP1_On_2.Name = "RB_Resp_OP1_On_2"
        Me.RB_Resp_OP1_On_2.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_On_2.TabIndex = 3
        Me.RB_Resp_OP1_On_2.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_On_5
        '
        Me.RB_Resp_OP1_On_5.AutoSize = True
        Me.RB_Resp_OP1_On_5.Location = New System.Drawing.Point(10, 115)
        Me.RB_Resp_OP1_On_5.Name = "RB_Resp_OP1_On_5"
        Me.RB_Resp_OP1_On_5.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_On_5.TabIndex = 4
        Me.RB_Resp_OP1_On_5.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_On_10
        '
        Me.RB_Resp_OP1_On_10.AutoSize = True
        Me.RB_Resp_OP1_On_10.Location = New System.Drawing.Point(10, 135)
        Me.RB_Resp_OP1_On_10.Name = "RB_Resp_OP1_On_10"
        Me.RB_Resp_OP1_On_10.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_On_10.TabIndex = 5
        Me.RB_Resp_OP1_On_10.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_On_15
        '
        Me.RB_Resp_OP1_On_15.AutoSize = True
        Me.RB_Resp_OP1_On_15.Location = New System.Drawing.Point(10, 155)
        Me.RB_Resp_OP1_On_15.Name = "RB_Resp_OP1_On_15"
        Me.RB_Resp_OP1_On_15.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_On_15.TabIndex = 6
        Me.RB_Resp_OP1_On_15.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_On_20
        '
        Me.RB_Resp_OP1_On_20.AutoSize = True
        Me.RB_Resp_OP1_On_20.Location = New System.Drawing.Point(10, 175)
        Me.RB_Resp_OP1_On_20.Name = "RB_Resp_OP1_On_20"
        Me.RB_Resp_OP1_On_20.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_On_20.TabIndex = 7
        Me.RB_Resp_OP1_On_20.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_On_30
        '
        Me.RB_Resp_OP1_On_30.AutoSize = True
        Me.RB_Resp_OP1_On_30.Location = New System.Drawing.Point(10, 195)
        Me.RB_Resp_OP1_On_30.Name = "RB_Resp_OP1_On_30"
        Me.RB_Resp_OP1_On_30.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_On_30.TabIndex = 8
        Me.RB_Resp_OP1_On_30.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_On_60
        '
        Me.RB_Resp_OP1_On_60.AutoSize = True
        Me.RB_Resp_OP1_On_60.Location = New System.Drawing.Point(10, 235)
        Me.RB_Resp_OP1_On_60.Name = "RB_Resp_OP1_On_60"
        Me.RB_Resp_OP1_On_60.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_On_60.TabIndex = 9
        Me.RB_Resp_OP1_On_60.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_On_90
        '
        Me.RB_Resp_OP1_On_90.AutoSize = True
        Me.RB_Resp_OP1_On_90.Location = New System.Drawing.Point(10, 275)
        Me.RB_Resp_OP1_On_90.Name = "RB_Resp_OP1_On_90"
        Me.RB_Resp_OP1_On_90.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_On_90.TabIndex = 10
        Me.RB_Resp_OP1_On_90.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_On_120
        '
        Me.RB_Resp_OP1_On_120.AutoSize = True
        Me.RB_Resp_OP1_On_120.Location = New System.Drawing.Point(10, 295)
        Me.RB_Resp_OP1_On_120.Name = "RB_Resp_OP1_On_120"
        Me.RB_Resp_OP1_On_120.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_On_120.TabIndex = 11
        Me.RB_Resp_OP1_On_120.UseVisualStyleBackColor = True
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.RB_Resp_OP1_Off_70)
        Me.Panel34.Controls.Add(Me.RB_Resp_OP1_Off_45)
        Me.Panel34.Controls.Add(Me.RB_Resp_OP1_Off_120)
        Me.Panel34.Controls.Add(Me.Label31)
        Me.Panel34.Controls.Add(Me.RB_Resp_OP1_Off_90)
        Me.Panel34.Controls.Add(Me.RB_Resp_OP1_Off_0)
        Me.Panel34.Controls.Add(Me.RB_Resp_OP1_Off_60)
        Me.Panel34.Controls.Add(Me.RB_Resp_OP1_Off_0_5)
        Me.Panel34.Controls.Add(Me.RB_Resp_OP1_Off_30)
        Me.Panel34.Controls.Add(Me.RB_Resp_OP1_Off_1)
        Me.Panel34.Controls.Add(Me.RB_Resp_OP1_Off_20)
        Me.Panel34.Controls.Add(Me.RB_Resp_OP1_Off_2)
        Me.Panel34.Controls.Add(Me.RB_Resp_OP1_Off_15)
        Me.Panel34.Controls.Add(Me.RB_Resp_OP1_Off_5)
        Me.Panel34.Controls.Add(Me.RB_Resp_OP1_Off_10)
        Me.Panel34.Location = New System.Drawing.Point(87, 10)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(35, 320)
        Me.Panel34.TabIndex = 65
        '
        'RB_Resp_OP1_Off_70
        '
        Me.RB_Resp_OP1_Off_70.AutoSize = True
        Me.RB_Resp_OP1_Off_70.Location = New System.Drawing.Point(10, 255)
        Me.RB_Resp_OP1_Off_70.Name = "RB_Resp_OP1_Off_70"
        Me.RB_Resp_OP1_Off_70.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_Off_70.TabIndex = 203
        Me.RB_Resp_OP1_Off_70.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_Off_45
        '
        Me.RB_Resp_OP1_Off_45.AutoSize = True
        Me.RB_Resp_OP1_Off_45.Location = New System.Drawing.Point(10, 215)
        Me.RB_Resp_OP1_Off_45.Name = "RB_Resp_OP1_Off_45"
        Me.RB_Resp_OP1_Off_45.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_Off_45.TabIndex = 202
        Me.RB_Resp_OP1_Off_45.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_Off_120
        '
        Me.RB_Resp_OP1_Off_120.AutoSize = True
        Me.RB_Resp_OP1_Off_120.Location = New System.Drawing.Point(10, 295)
        Me.RB_Resp_OP1_Off_120.Name = "RB_Resp_OP1_Off_120"
        Me.RB_Resp_OP1_Off_120.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_Off_120.TabIndex = 201
        Me.RB_Resp_OP1_Off_120.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(0, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(39, 33)
        Me.Label31.TabIndex = 177
        Me.Label31.Text = "OFF Delay"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RB_Resp_OP1_Off_90
        '
        Me.RB_Resp_OP1_Off_90.AutoSize = True
        Me.RB_Resp_OP1_Off_90.Location = New System.Drawing.Point(10, 275)
        Me.RB_Resp_OP1_Off_90.Name = "RB_Resp_OP1_Off_90"
        Me.RB_Resp_OP1_Off_90.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_Off_90.TabIndex = 200
        Me.RB_Resp_OP1_Off_90.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_Off_0
        '
        Me.RB_Resp_OP1_Off_0.AutoSize = True
        Me.RB_Resp_OP1_Off_0.Checked = True
        Me.RB_Resp_OP1_Off_0.Location = New System.Drawing.Point(10, 35)
        Me.RB_Resp_OP1_Off_0.Name = "RB_Resp_OP1_Off_0"
        Me.RB_Resp_OP1_Off_0.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_Off_0.TabIndex = 190
        Me.RB_Resp_OP1_Off_0.TabStop = True
        Me.RB_Resp_OP1_Off_0.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_Off_60
        '
        Me.RB_Resp_OP1_Off_60.AutoSize = True
        Me.RB_Resp_OP1_Off_60.Location = New System.Drawing.Point(10, 235)
        Me.RB_Resp_OP1_Off_60.Name = "RB_Resp_OP1_Off_60"
        Me.RB_Resp_OP1_Off_60.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_Off_60.TabIndex = 199
        Me.RB_Resp_OP1_Off_60.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_Off_0_5
        '
        Me.RB_Resp_OP1_Off_0_5.AutoSize = True
        Me.RB_Resp_OP1_Off_0_5.Location = New System.Drawing.Point(10, 55)
        Me.RB_Resp_OP1_Off_0_5.Name = "RB_Resp_OP1_Off_0_5"
        Me.RB_Resp_OP1_Off_0_5.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_Off_0_5.TabIndex = 191
        Me.RB_Resp_OP1_Off_0_5.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_Off_30
        '
        Me.RB_Resp_OP1_Off_30.AutoSize = True
        Me.RB_Resp_OP1_Off_30.Location = New System.Drawing.Point(10, 195)
        Me.RB_Resp_OP1_Off_30.Name = "RB_Resp_OP1_Off_30"
        Me.RB_Resp_OP1_Off_30.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_Off_30.TabIndex = 198
        Me.RB_Resp_OP1_Off_30.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_Off_1
        '
        Me.RB_Resp_OP1_Off_1.AutoSize = True
        Me.RB_Resp_OP1_Off_1.Location = New System.Drawing.Point(10, 75)
        Me.RB_Resp_OP1_Off_1.Name = "RB_Resp_OP1_Off_1"
        Me.RB_Resp_OP1_Off_1.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_Off_1.TabIndex = 192
        Me.RB_Resp_OP1_Off_1.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_Off_20
        '
        Me.RB_Resp_OP1_Off_20.AutoSize = True
        Me.RB_Resp_OP1_Off_20.Location = New System.Drawing.Point(10, 175)
        Me.RB_Resp_OP1_Off_20.Name = "RB_Resp_OP1_Off_20"
        Me.RB_Resp_OP1_Off_20.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_Off_20.TabIndex = 197
        Me.RB_Resp_OP1_Off_20.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_Off_2
        '
        Me.RB_Resp_OP1_Off_2.AutoSize = True
        Me.RB_Resp_OP1_Off_2.Location = New System.Drawing.Point(10, 95)
        Me.RB_Resp_OP1_Off_2.Name = "RB_Resp_OP1_Off_2"
        Me.RB_Resp_OP1_Off_2.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_Off_2.TabIndex = 193
        Me.RB_Resp_OP1_Off_2.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_Off_15
        '
        Me.RB_Resp_OP1_Off_15.AutoSize = True
        Me.RB_Resp_OP1_Off_15.Location = New System.Drawing.Point(10, 155)
        Me.RB_Resp_OP1_Off_15.Name = "RB_Resp_OP1_Off_15"
        Me.RB_Resp_OP1_Off_15.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_Off_15.TabIndex = 196
        Me.RB_Resp_OP1_Off_15.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_Off_5
        '
        Me.RB_Resp_OP1_Off_5.AutoSize = True
        Me.RB_Resp_OP1_Off_5.Location = New System.Drawing.Point(10, 115)
        Me.RB_Resp_OP1_Off_5.Name = "RB_Resp_OP1_Off_5"
        Me.RB_Resp_OP1_Off_5.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_Off_5.TabIndex = 194
        Me.RB_Resp_OP1_Off_5.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP1_Off_10
        '
        Me.RB_Resp_OP1_Off_10.AutoSize = True
        Me.RB_Resp_OP1_Off_10.Location = New System.Drawing.Point(10, 135)
        Me.RB_Resp_OP1_Off_10.Name = "RB_Resp_OP1_Off_10"
        Me.RB_Resp_OP1_Off_10.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP1_Off_10.TabIndex = 195
        Me.RB_Resp_OP1_Off_10.UseVisualStyleBackColor = True
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(40, 205)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(47, 15)
        Me.Label103.TabIndex = 189
        Me.Label103.Text = "30"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(40, 245)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(47, 15)
        Me.Label95.TabIndex = 188
        Me.Label95.Text = "60"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(40, 285)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(47, 15)
        Me.Label94.TabIndex = 187
        Me.Label94.Text = "90"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(40, 305)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(47, 15)
        Me.Label93.TabIndex = 186
        Me.Label93.Text = "120"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(40, 145)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(47, 15)
        Me.Label92.TabIndex = 185
        Me.Label92.Text = "10"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(40, 125)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(47, 15)
        Me.Label90.TabIndex = 184
        Me.Label90.Text = "5"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(40, 105)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(47, 15)
        Me.Label89.TabIndex = 183
        Me.Label89.Text = "2"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(40, 85)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(47, 15)
        Me.Label73.TabIndex = 182
        Me.Label73.Text = "1"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(40, 65)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(47, 15)
        Me.Label53.TabIndex = 181
        Me.Label53.Text = "0.5"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(40, 185)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(47, 15)
        Me.Label40.TabIndex = 180
        Me.Label40.Text = "20"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(40, 165)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(47, 15)
        Me.Label39.TabIndex = 179
        Me.Label39.Text = "15"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(40, 45)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(47, 15)
        Me.Label32.TabIndex = 178
        Me.Label32.Text = "0"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Label36)
        Me.GroupBox26.Controls.Add(Me.Label54)
        Me.GroupBox26.Controls.Add(Me.Label175)
        Me.GroupBox26.Controls.Add(Me.Panel35)
        Me.GroupBox26.Controls.Add(Me.Label125)
        Me.GroupBox26.Controls.Add(Me.Panel31)
        Me.GroupBox26.Controls.Add(Me.Label126)
        Me.GroupBox26.Controls.Add(Me.Label127)
        Me.GroupBox26.Controls.Add(Me.Label146)
        Me.GroupBox26.Controls.Add(Me.Label165)
        Me.GroupBox26.Controls.Add(Me.Label167)
        Me.GroupBox26.Controls.Add(Me.Label168)
        Me.GroupBox26.Controls.Add(Me.Label169)
        Me.GroupBox26.Controls.Add(Me.Label170)
        Me.GroupBox26.Controls.Add(Me.Label171)
        Me.GroupBox26.Controls.Add(Me.Label172)
        Me.GroupBox26.Controls.Add(Me.Label173)
        Me.GroupBox26.Location = New System.Drawing.Point(500, 40)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(130, 330)
        Me.GroupBox26.TabIndex = 62
        Me.GroupBox26.TabStop = False
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(40, 225)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(47, 15)
        Me.Label36.TabIndex = 203
        Me.Label36.Text = "45"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(40, 265)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(47, 15)
        Me.Label54.TabIndex = 204
        Me.Label54.Text = "70"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label175
        '
        Me.Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.Location = New System.Drawing.Point(45, 10)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(39, 33)
        Me.Label175.TabIndex = 202
        Me.Label175.Text = "Sec"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.RB_Resp_OP2_On_70)
        Me.Panel35.Controls.Add(Me.RB_Resp_OP2_On_45)
        Me.Panel35.Controls.Add(Me.Label124)
        Me.Panel35.Controls.Add(Me.RB_Resp_OP2_On_0)
        Me.Panel35.Controls.Add(Me.RB_Resp_OP2_On_0_5)
        Me.Panel35.Controls.Add(Me.RB_Resp_OP2_On_1)
        Me.Panel35.Controls.Add(Me.RB_Resp_OP2_On_2)
        Me.Panel35.Controls.Add(Me.RB_Resp_OP2_On_5)
        Me.Panel35.Controls.Add(Me.RB_Resp_OP2_On_10)
        Me.Panel35.Controls.Add(Me.RB_Resp_OP2_On_15)
        Me.Panel35.Controls.Add(Me.RB_Resp_OP2_On_20)
        Me.Panel35.Controls.Add(Me.RB_Resp_OP2_On_30)
        Me.Panel35.Controls.Add(Me.RB_Resp_OP2_On_60)
        Me.Panel35.Controls.Add(Me.RB_Resp_OP2_On_90)
        Me.Panel35.Controls.Add(Me.RB_Resp_OP2_On_120)
        Me.Panel35.Location = New System.Drawing.Point(5, 10)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(35, 320)
        Me.Panel35.TabIndex = 66
        '
        'RB_Resp_OP2_On_70
        '
        Me.RB_Resp_OP2_On_70.AutoSize = True
        Me.RB_Resp_OP2_On_70.Location = New System.Drawing.Point(10, 255)
        Me.RB_Resp_OP2_On_70.Name = "RB_Resp_OP2_On_70"
        Me.RB_Resp_OP2_On_70.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_On_70.TabIndex = 180
        Me.RB_Resp_OP2_On_70.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_On_45
        '
        Me.RB_Resp_OP2_On_45.AutoSize = True
        Me.RB_Resp_OP2_On_45.Location = New System.Drawing.Point(10, 215)
        Me.RB_Resp_OP2_On_45.Name = "RB_Resp_OP2_On_45"
        Me.RB_Resp_OP2_On_45.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_On_45.TabIndex = 179
        Me.RB_Resp_OP2_On_45.UseVisualStyleBackColor = True
        '
        'Label124
        '
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(0, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(39, 33)
        Me.Label124.TabIndex = 178
        Me.Label124.Text = "ON Delay"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RB_Resp_OP2_On_0
        '
        Me.RB_Resp_OP2_On_0.AutoSize = True
        Me.RB_Resp_OP2_On_0.Checked = True
        Me.RB_Resp_OP2_On_0.Location = New System.Drawing.Point(10, 35)
        Me.RB_Resp_OP2_On_0.Name = "RB_Resp_OP2_On_0"
        Me.RB_Resp_OP2_On_0.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_On_0.TabIndex = 1
        Me.RB_Resp_OP2_On_0.TabStop = True
        Me.RB_Resp_OP2_On_0.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_On_0_5
        '
        Me.RB_Resp_OP2_On_0_5.AutoSize = True
        Me.RB_Resp_OP2_On_0_5.Location = New System.Drawing.Point(10, 55)
        Me.RB_Resp_OP2_On_0_5.Name = "RB_Resp_OP2_On_0_5"
        Me.RB_Resp_OP2_On_0_5.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_On_0_5.TabIndex = 12
        Me.RB_Resp_OP2_On_0_5.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_On_1
        '
        Me.RB_Resp_OP2_On_1.AutoSize = True
        Me.RB_Resp_OP2_On_1.Location = New System.Drawing.Point(10, 75)
        Me.RB_Resp_OP2_On_1.Name = "RB_Resp_OP2_On_1"
        Me.RB_Resp_OP2_On_1.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_On_1.TabIndex = 13
        Me.RB_Resp_OP2_On_1.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_On_2
        '
        Me.RB_Resp_OP2_On_2.AutoSize = True
        Me.RB_Resp_OP2_On_2.Location = New System.Drawing.Point(10, 95)
        Me.RB_Resp_OP2_On_2.Name = "RB_Resp_OP2_On_2"
        Me.RB_Resp_OP2_On_2.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_On_2.TabIndex = 14
        Me.RB_Resp_OP2_On_2.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_On_5
        '
        Me.RB_Resp_OP2_On_5.AutoSize = True
        Me.RB_Resp_OP2_On_5.Location = New System.Drawing.Point(10, 115)
        Me.RB_Resp_OP2_On_5.Name = "RB_Resp_OP2_On_5"
        Me.RB_Resp_OP2_On_5.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_On_5.TabIndex = 15
        Me.RB_Resp_OP2_On_5.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_On_10
        '
        Me.RB_Resp_OP2_On_10.AutoSize = True
        Me.RB_Resp_OP2_On_10.Location = New System.Drawing.Point(10, 135)
        Me.RB_Resp_OP2_On_10.Name = "RB_Resp_OP2_On_10"
        Me.RB_Resp_OP2_On_10.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_On_10.TabIndex = 16
        Me.RB_Resp_OP2_On_10.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_On_15
        '
        Me.RB_Resp_OP2_On_15.AutoSize = True
        Me.RB_Resp_OP2_On_15.Location = New System.Drawing.Point(10, 155)
        Me.RB_Resp_OP2_On_15.Name = "RB_Resp_OP2_On_15"
        Me.RB_Resp_OP2_On_15.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_On_15.TabIndex = 17
        Me.RB_Resp_OP2_On_15.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_On_20
        '
        Me.RB_Resp_OP2_On_20.AutoSize = True
        Me.RB_Resp_OP2_On_20.Location = New System.Drawing.Point(10, 175)
        Me.RB_Resp_OP2_On_20.Name = "RB_Resp_OP2_On_20"
        Me.RB_Resp_OP2_On_20.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_On_20.TabIndex = 18
        Me.RB_Resp_OP2_On_20.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_On_30
        '
        Me.RB_Resp_OP2_On_30.AutoSize = True
        Me.RB_Resp_OP2_On_30.Location = New System.Drawing.Point(10, 195)
        Me.RB_Resp_OP2_On_30.Name = "RB_Resp_OP2_On_30"
        Me.RB_Resp_OP2_On_30.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_On_30.TabIndex = 19
        Me.RB_Resp_OP2_On_30.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_On_60
        '
        Me.RB_Resp_OP2_On_60.AutoSize = True
        Me.RB_Resp_OP2_On_60.Location = New System.Drawing.Point(10, 235)
        Me.RB_Resp_OP2_On_60.Name = "RB_Resp_OP2_On_60"
        Me.RB_Resp_OP2_On_60.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_On_60.TabIndex = 20
        Me.RB_Resp_OP2_On_60.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_On_90
        '
        Me.RB_Resp_OP2_On_90.AutoSize = True
        Me.RB_Resp_OP2_On_90.Location = New System.Drawing.Point(10, 275)
        Me.RB_Resp_OP2_On_90.Name = "RB_Resp_OP2_On_90"
        Me.RB_Resp_OP2_On_90.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_On_90.TabIndex = 21
        Me.RB_Resp_OP2_On_90.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_On_120
        '
        Me.RB_Resp_OP2_On_120.AutoSize = True
        Me.RB_Resp_OP2_On_120.Location = New System.Drawing.Point(10, 295)
        Me.RB_Resp_OP2_On_120.Name = "RB_Resp_OP2_On_120"
        Me.RB_Resp_OP2_On_120.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_On_120.TabIndex = 22
        Me.RB_Resp_OP2_On_120.UseVisualStyleBackColor = True
        '
        'Label125
        '
        Me.Label125.Location = New System.Drawing.Point(40, 205)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(47, 15)
        Me.Label125.TabIndex = 201
        Me.Label125.Text = "30"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.RB_Resp_OP2_Off_70)
        Me.Panel31.Controls.Add(Me.RB_Resp_OP2_Off_45)
        Me.Panel31.Controls.Add(Me.RB_Resp_OP2_Off_120)
        Me.Panel31.Controls.Add(Me.Label117)
        Me.Panel31.Controls.Add(Me.RB_Resp_OP2_Off_90)
        Me.Panel31.Controls.Add(Me.RB_Resp_OP2_Off_0)
        Me.Panel31.Controls.Add(Me.RB_Resp_OP2_Off_60)
        Me.Panel31.Controls.Add(Me.RB_Resp_OP2_Off_0_5)
        Me.Panel31.Controls.Add(Me.RB_Resp_OP2_Off_30)
        Me.Panel31.Controls.Add(Me.RB_Resp_OP2_Off_1)
        Me.Panel31.Controls.Add(Me.RB_Resp_OP2_Off_20)
        Me.Panel31.Controls.Add(Me.RB_Resp_OP2_Off_2)
        Me.Panel31.Controls.Add(Me.RB_Resp_OP2_Off_15)
        Me.Panel31.Controls.Add(Me.RB_Resp_OP2_Off_5)
        Me.Panel31.Controls.Add(Me.RB_Resp_OP2_Off_10)
        Me.Panel31.Location = New System.Drawing.Point(87, 10)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(35, 320)
        Me.Panel31.TabIndex = 63
        '
        'RB_Resp_OP2_Off_70
        '
        Me.RB_Resp_OP2_Off_70.AutoSize = True
        Me.RB_Resp_OP2_Off_70.Location = New System.Drawing.Point(10, 255)
        Me.RB_Resp_OP2_Off_70.Name = "RB_Resp_OP2_Off_70"
        Me.RB_Resp_OP2_Off_70.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_Off_70.TabIndex = 215
        Me.RB_Resp_OP2_Off_70.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_Off_45
        '
        Me.RB_Resp_OP2_Off_45.AutoSize = True
        Me.RB_Resp_OP2_Off_45.Location = New System.Drawing.Point(10, 215)
        Me.RB_Resp_OP2_Off_45.Name = "RB_Resp_OP2_Off_45"
        Me.RB_Resp_OP2_Off_45.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_Off_45.TabIndex = 214
        Me.RB_Resp_OP2_Off_45.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_Off_120
        '
        Me.RB_Resp_OP2_Off_120.AutoSize = True
        Me.RB_Resp_OP2_Off_120.Location = New System.Drawing.Point(10, 295)
        Me.RB_Resp_OP2_Off_120.Name = "RB_Resp_OP2_Off_120"
        Me.RB_Resp_OP2_Off_120.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_Off_120.TabIndex = 213
        Me.RB_Resp_OP2_Off_120.UseVisualStyleBackColor = True
        '
        'Label117
        '
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(0, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(39, 33)
        Me.Label117.TabIndex = 179
        Me.Label117.Text = "OFF Delay"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RB_Resp_OP2_Off_90
        '
        Me.RB_Resp_OP2_Off_90.AutoSize = True
        Me.RB_Resp_OP2_Off_90.Location = New System.Drawing.Point(10, 275)
        Me.RB_Resp_OP2_Off_90.Name = "RB_Resp_OP2_Off_90"
        Me.RB_Resp_OP2_Off_90.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_Off_90.TabIndex = 212
        Me.RB_Resp_OP2_Off_90.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_Off_0
        '
        Me.RB_Resp_OP2_Off_0.AutoSize = True
        Me.RB_Resp_OP2_Off_0.Checked = True
        Me.RB_Resp_OP2_Off_0.Location = New System.Drawing.Point(10, 37)
        Me.RB_Resp_OP2_Off_0.Name = "RB_Resp_OP2_Off_0"
        Me.RB_Resp_OP2_Off_0.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_Off_0.TabIndex = 202
        Me.RB_Resp_OP2_Off_0.TabStop = True
        Me.RB_Resp_OP2_Off_0.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_Off_60
        '
        Me.RB_Resp_OP2_Off_60.AutoSize = True
        Me.RB_Resp_OP2_Off_60.Location = New System.Drawing.Point(10, 235)
        Me.RB_Resp_OP2_Off_60.Name = "RB_Resp_OP2_Off_60"
        Me.RB_Resp_OP2_Off_60.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_Off_60.TabIndex = 211
        Me.RB_Resp_OP2_Off_60.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_Off_0_5
        '
        Me.RB_Resp_OP2_Off_0_5.AutoSize = True
        Me.RB_Resp_OP2_Off_0_5.Location = New System.Drawing.Point(10, 57)
        Me.RB_Resp_OP2_Off_0_5.Name = "RB_Resp_OP2_Off_0_5"
        Me.RB_Resp_OP2_Off_0_5.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_Off_0_5.TabIndex = 203
        Me.RB_Resp_OP2_Off_0_5.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_Off_30
        '
        Me.RB_Resp_OP2_Off_30.AutoSize = True
        Me.RB_Resp_OP2_Off_30.Location = New System.Drawing.Point(10, 197)
        Me.RB_Resp_OP2_Off_30.Name = "RB_Resp_OP2_Off_30"
        Me.RB_Resp_OP2_Off_30.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_Off_30.TabIndex = 210
        Me.RB_Resp_OP2_Off_30.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_Off_1
        '
        Me.RB_Resp_OP2_Off_1.AutoSize = True
        Me.RB_Resp_OP2_Off_1.Location = New System.Drawing.Point(10, 77)
        Me.RB_Resp_OP2_Off_1.Name = "RB_Resp_OP2_Off_1"
        Me.RB_Resp_OP2_Off_1.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_Off_1.TabIndex = 204
        Me.RB_Resp_OP2_Off_1.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_Off_20
        '
        Me.RB_Resp_OP2_Off_20.AutoSize = True
        Me.RB_Resp_OP2_Off_20.Location = New System.Drawing.Point(10, 177)
        Me.RB_Resp_OP2_Off_20.Name = "RB_Resp_OP2_Off_20"
        Me.RB_Resp_OP2_Off_20.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_Off_20.TabIndex = 209
        Me.RB_Resp_OP2_Off_20.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_Off_2
        '
        Me.RB_Resp_OP2_Off_2.AutoSize = True
        Me.RB_Resp_OP2_Off_2.Location = New System.Drawing.Point(10, 97)
        Me.RB_Resp_OP2_Off_2.Name = "RB_Resp_OP2_Off_2"
        Me.RB_Resp_OP2_Off_2.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_Off_2.TabIndex = 205
        Me.RB_Resp_OP2_Off_2.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_Off_15
        '
        Me.RB_Resp_OP2_Off_15.AutoSize = True
        Me.RB_Resp_OP2_Off_15.Location = New System.Drawing.Point(10, 157)
        Me.RB_Resp_OP2_Off_15.Name = "RB_Resp_OP2_Off_15"
        Me.RB_Resp_OP2_Off_15.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_Off_15.TabIndex = 208
        Me.RB_Resp_OP2_Off_15.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_Off_5
        '
        Me.RB_Resp_OP2_Off_5.AutoSize = True
        Me.RB_Resp_OP2_Off_5.Location = New System.Drawing.Point(10, 117)
        Me.RB_Resp_OP2_Off_5.Name = "RB_Resp_OP2_Off_5"
        Me.RB_Resp_OP2_Off_5.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_Off_5.TabIndex = 206
        Me.RB_Resp_OP2_Off_5.UseVisualStyleBackColor = True
        '
        'RB_Resp_OP2_Off_10
        '
        Me.RB_Resp_OP2_Off_10.AutoSize = True
        Me.RB_Resp_OP2_Off_10.Location = New System.Drawing.Point(10, 137)
        Me.RB_Resp_OP2_Off_10.Name = "RB_Resp_OP2_Off_10"
        Me.RB_Resp_OP2_Off_10.Size = New System.Drawing.Size(14, 13)
        Me.RB_Resp_OP2_Off_10.TabIndex = 207
        Me.RB_Resp_OP2_Off_10.UseVisualStyleBackColor = True
        '
        'Label126
        '
        Me.Label126.Location = New System.Drawing.Point(40, 245)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(47, 15)
        Me.Label126.TabIndex = 200
        Me.Label126.Text = "60"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label127
        '
        Me.Label127.Location = New System.Drawing.Point(40, 285)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(47, 15)
        Me.Label127.TabIndex = 199
        Me.Label127.Text = "90"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label146
        '
        Me.Label146.Location = New System.Drawing.Point(40, 305)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(47, 15)
        Me.Label146.TabIndex = 198
        Me.Label146.Text = "120"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label165
        '
        Me.Label165.Location = New System.Drawing.Point(40, 145)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(47, 15)
        Me.Label165.TabIndex = 197
        Me.Label165.Text = "10"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label167
        '
        Me.Label167.Location = New System.Drawing.Point(40, 125)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(47, 15)
        Me.Label167.TabIndex = 196
        Me.Label167.Text = "5"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label168
        '
        Me.Label168.Location = New System.Drawing.Point(40, 105)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(47, 15)
        Me.Label168.TabIndex = 195
        Me.Label168.Text = "2"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label169
        '
        Me.Label169.Location = New System.Drawing.Point(40, 85)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(47, 15)
        Me.Label169.TabIndex = 194
        Me.Label169.Text = "1"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label170
        '
        Me.Label170.Location = New System.Drawing.Point(40, 65)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(47, 15)
        Me.Label170.TabIndex = 193
        Me.Label170.Text = "0.5"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label171
        '
        Me.Label171.Location = New System.Drawing.Point(40, 185)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(47, 15)
        Me.Label171.TabIndex = 192
        Me.Label171.Text = "20"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label172
        '
        Me.Label172.Location = New System.Drawing.Point(40, 165)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(47, 15)
        Me.Label172.TabIndex = 191
        Me.Label172.Text = "15"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label173
        '
        Me.Label173.Location = New System.Drawing.Point(40, 45)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(47, 15)
        Me.Label173.TabIndex = 190
        Me.Label173.Text = "0"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(500, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 20)
        Me.Label13.TabIndex = 57
        Me.Label13.Text = "Output OP2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(340, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 20)
        Me.Label12.TabIndex = 56
        Me.Label12.Text = "Output OP1"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RB_Resp_Dac_VSlow)
        Me.GroupBox4.Controls.Add(Me.RB_Resp_Dac_Fast)
        Me.GroupBox4.Controls.Add(Me.RB_Resp_Dac_Medium)
        Me.GroupBox4.Controls.Add(Me.RB_Resp_Dac_Slow)
        Me.GroupBox4.Location = New System.Drawing.Point(180, 220)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(140, 99)
        Me.GroupBox4.TabIndex = 29
        Me.GroupBox4.TabStop = False
        '
        'RB_Resp_Dac_VSlow
        '
        Me.RB_Resp_Dac_VSlow.AutoSize = True
        Me.RB_Resp_Dac_VSlow.Location = New System.Drawing.Point(10, 70)
        Me.RB_Resp_Dac_VSlow.Name = "RB_Resp_Dac_VSlow"
        Me.RB_Resp_Dac_VSlow.Size = New System.Drawing.Size(72, 17)
        Me.RB_Resp_Dac_VSlow.TabIndex = 21
        Me.RB_Resp_Dac_VSlow.Text = "Very Slow"
        Me.RB_Resp_Dac_VSlow.UseVisualStyleBackColor = True
        '
        'RB_Resp_Dac_Fast
        '
        Me.RB_Resp_Dac_Fast.AutoSize = True
        Me.RB_Resp_Dac_Fast.Checked = True
        Me.RB_Resp_Dac_Fast.Location = New System.Drawing.Point(10, 10)
        Me.RB_Resp_Dac_Fast.Name = "RB_Resp_Dac_Fast"
        Me.RB_Resp_Dac_Fast.Size = New System.Drawing.Size(45, 17)
        Me.RB_Resp_Dac_Fast.TabIndex = 18
        Me.RB_Resp_Dac_Fast.TabStop = True
        Me.RB_Resp_Dac_Fast.Text = "Fast"
        Me.RB_Resp_Dac_Fast.UseVisualStyleBackColor = True
        '
        'RB_Resp_Dac_Medium
        '
        Me.RB_Resp_Dac_Medium.AutoSize = True
        Me.RB_Resp_Dac_Medium.Location = New System.Drawing.Point(10, 30)
        Me.RB_Resp_Dac_Medium.Name = "RB_Resp_Dac_Medium"
        Me.RB_Resp_Dac_Medium.Size = New System.Drawing.Size(62, 17)
        Me.RB_Resp_Dac_Medium.TabIndex = 19
        Me.RB_Resp_Dac_Medium.Text = "Medium"
        Me.RB_Resp_Dac_Medium.UseVisualStyleBackColor = True
        '
        'RB_Resp_Dac_Slow
        '
        Me.RB_Resp_Dac_Slow.AutoSize = True
        Me.RB_Resp_Dac_Slow.Location = New System.Drawing.Point(10, 50)
        Me.RB_Resp_Dac_Slow.Name = "RB_Resp_Dac_Slow"
        Me.RB_Resp_Dac_Slow.Size = New System.Drawing.Size(48, 17)
        Me.RB_Resp_Dac_Slow.TabIndex = 20
        Me.RB_Resp_Dac_Slow.Text = "Slow"
        Me.RB_Resp_Dac_Slow.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(180, 200)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 20)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Analog Output"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.RB_Resp_B_VSlow)
        Me.GroupBox11.Controls.Add(Me.RB_Resp_B_Fast)
        Me.GroupBox11.Controls.Add(Me.RB_Resp_B_Medium)
        Me.GroupBox11.Controls.Add(Me.RB_Resp_B_Slow)
        Me.GroupBox11.Location = New System.Drawing.Point(20, 220)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(140, 99)
        Me.GroupBox11.TabIndex = 27
        Me.GroupBox11.TabStop = False
        '
        'RB_Resp_B_VSlow
        '
        Me.RB_Resp_B_VSlow.AutoSize = True
        Me.RB_Resp_B_VSlow.Location = New System.Drawing.Point(10, 70)
        Me.RB_Resp_B_VSlow.Name = "RB_Resp_B_VSlow"
        Me.RB_Resp_B_VSlow.Size = New System.Drawing.Size(72, 17)
        Me.RB_Resp_B_VSlow.TabIndex = 17
        Me.RB_Resp_B_VSlow.Text = "Very Slow"
        Me.RB_Resp_B_VSlow.UseVisualStyleBackColor = True
        '
        'RB_Resp_B_Fast
        '
        Me.RB_Resp_B_Fast.AutoSize = True
        Me.RB_Resp_B_Fast.Checked = True
        Me.RB_Resp_B_Fast.Location = New System.Drawing.Point(10, 10)
        Me.RB_Resp_B_Fast.Name = "RB_Resp_B_Fast"
        Me.RB_Resp_B_Fast.Size = New System.Drawing.Size(45, 17)
        Me.RB_Resp_B_Fast.TabIndex = 14
        Me.RB_Resp_B_Fast.TabStop = True
        Me.RB_Resp_B_Fast.Text = "Fast"
        Me.RB_Resp_B_Fast.UseVisualStyleBackColor = True
        '
        'RB_Resp_B_Medium
        '
        Me.RB_Resp_B_Medium.AutoSize = True
        Me.RB_Resp_B_Medium.Location = New System.Drawing.Point(10, 30)
        Me.RB_Resp_B_Medium.Name = "RB_Resp_B_Medium"
        Me.RB_Resp_B_Medium.Size = New System.Drawing.Size(62, 17)
        Me.RB_Resp_B_Medium.TabIndex = 15
        Me.RB_Resp_B_Medium.Text = "Medium"
        Me.RB_Resp_B_Medium.UseVisualStyleBackColor = True
        '
        'RB_Resp_B_Slow
        '
        Me.RB_Resp_B_Slow.AutoSize = True
        Me.RB_Resp_B_Slow.Location = New System.Drawing.Point(10, 50)
        Me.RB_Resp_B_Slow.Name = "RB_Resp_B_Slow"
        Me.RB_Resp_B_Slow.Size = New System.Drawing.Size(48, 17)
        Me.RB_Resp_B_Slow.TabIndex = 16
        Me.RB_Resp_B_Slow.Text = "Slow"
        Me.RB_Resp_B_Slow.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RB_Resp_Alm_VSlow)
        Me.GroupBox7.Controls.Add(Me.RB_Resp_Alm_Fast)
        Me.GroupBox7.Controls.Add(Me.RB_Resp_Alm_Medium)
        Me.GroupBox7.Controls.Add(Me.RB_Resp_Alm_Slow)
        Me.GroupBox7.Location = New System.Drawing.Point(180, 40)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(140, 99)
        Me.GroupBox7.TabIndex = 26
        Me.GroupBox7.TabStop = False
        '
        'RB_Resp_Alm_VSlow
        '
        Me.RB_Resp_Alm_VSlow.AutoSize = True
        Me.RB_Resp_Alm_VSlow.Location = New System.Drawing.Point(10, 70)
        Me.RB_Resp_Alm_VSlow.Name = "RB_Resp_Alm_VSlow"
        Me.RB_Resp_Alm_VSlow.Size = New System.Drawing.Size(72, 17)
        Me.RB_Resp_Alm_VSlow.TabIndex = 9
        Me.RB_Resp_Alm_VSlow.Text = "Very Slow"
        Me.RB_Resp_Alm_VSlow.UseVisualStyleBackColor = True
        '
        'RB_Resp_Alm_Fast
        '
        Me.RB_Resp_Alm_Fast.AutoSize = True
        Me.RB_Resp_Alm_Fast.Checked = True
        Me.RB_Resp_Alm_Fast.Location = New System.Drawing.Point(10, 10)
        Me.RB_Resp_Alm_Fast.Name = "RB_Resp_Alm_Fast"
        Me.RB_Resp_Alm_Fast.Size = New System.Drawing.Size(45, 17)
        Me.RB_Resp_Alm_Fast.TabIndex = 6
        Me.RB_Resp_Alm_Fast.TabStop = True
        Me.RB_Resp_Alm_Fast.Text = "Fast"
        Me.RB_Resp_Alm_Fast.UseVisualStyleBackColor = True
        '
        'RB_Resp_Alm_Medium
        '
        Me.RB_Resp_Alm_Medium.AutoSize = True
        Me.RB_Resp_Alm_Medium.Location = New System.Drawing.Point(10, 30)
        Me.RB_Resp_Alm_Medium.Name = "RB_Resp_Alm_Medium"
        Me.RB_Resp_Alm_Medium.Size = New System.Drawing.Size(62, 17)
        Me.RB_Resp_Alm_Medium.TabIndex = 7
        Me.RB_Resp_Alm_Medium.Text = "Medium"
        Me.RB_Resp_Alm_Medium.UseVisualStyleBackColor = True
        '
        'RB_Resp_Alm_Slow
        '
        Me.RB_Resp_Alm_Slow.AutoSize = True
        Me.RB_Resp_Alm_Slow.Location = New System.Drawing.Point(10, 50)
        Me.RB_Resp_Alm_Slow.Name = "RB_Resp_Alm_Slow"
        Me.RB_Resp_Alm_Slow.Size = New System.Drawing.Size(48, 17)
        Me.RB_Resp_Alm_Slow.TabIndex = 8
        Me.RB_Resp_Alm_Slow.Text = "Slow"
        Me.RB_Resp_Alm_Slow.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(180, 20)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(55, 20)
        Me.Label49.TabIndex = 20
        Me.Label49.Text = "Alarm"
        '
        'lstResults
        '
        Me.lstResults.FormattingEnabled = True
        Me.lstResults.Location = New System.Drawing.Point(51, 345)
        Me.lstResults.Name = "lstResults"
        Me.lstResults.Size = New System.Drawing.Size(61, 69)
        Me.lstResults.TabIndex = 19
        Me.lstResults.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(20, 20)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(55, 20)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "Digits"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(20, 200)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(92, 20)
        Me.Label46.TabIndex = 17
        Me.Label46.Text = "Bar Graph"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RB_Resp_D_Vslow)
        Me.GroupBox5.Controls.Add(Me.RB_Resp_D_Fast)
        Me.GroupBox5.Controls.Add(Me.RB_Resp_D_Medium)
        Me.GroupBox5.Controls.Add(Me.RB_Resp_D_Slow)
        Me.GroupBox5.Location = New System.Drawing.Point(20, 40)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(140, 99)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.TabStop = False
        '
        'RB_Resp_D_Vslow
        '
        Me.RB_Resp_D_Vslow.AutoSize = True
        Me.RB_Resp_D_Vslow.Location = New System.Drawing.Point(10, 70)
        Me.RB_Resp_D_Vslow.Name = "RB_Resp_D_Vslow"
        Me.RB_Resp_D_Vslow.Size = New System.Drawing.Size(72, 17)
        Me.RB_Resp_D_Vslow.TabIndex = 5
        Me.RB_Resp_D_Vslow.Text = "Very Slow"
        Me.RB_Resp_D_Vslow.UseVisualStyleBackColor = True
        '
        'RB_Resp_D_Fast
        '
        Me.RB_Resp_D_Fast.AutoSize = True
        Me.RB_Resp_D_Fast.Checked = True
        Me.RB_Resp_D_Fast.Location = New System.Drawing.Point(10, 10)
        Me.RB_Resp_D_Fast.Name = "RB_Resp_D_Fast"
        Me.RB_Resp_D_Fast.Size = New System.Drawing.Size(45, 17)
        Me.RB_Resp_D_Fast.TabIndex = 2
        Me.RB_Resp_D_Fast.TabStop = True
        Me.RB_Resp_D_Fast.Text = "Fast"
        Me.RB_Resp_D_Fast.UseVisualStyleBackColor = True
        '
        'RB_Resp_D_Medium
        '
        Me.RB_Resp_D_Medium.AutoSize = True
        Me.RB_Resp_D_Medium.Location = New System.Drawing.Point(10, 30)
        Me.RB_Resp_D_Medium.Name = "RB_Resp_D_Medium"
        Me.RB_Resp_D_Medium.Size = New System.Drawing.Size(62, 17)
        Me.RB_Resp_D_Medium.TabIndex = 3
        Me.RB_Resp_D_Medium.Text = "Medium"
        Me.RB_Resp_D_Medium.UseVisualStyleBackColor = True
        '
        'RB_Resp_D_Slow
        '
        Me.RB_Resp_D_Slow.AutoSize = True
        Me.RB_Resp_D_Slow.Location = New System.Drawing.Point(10, 50)
        Me.RB_Resp_D_Slow.Name = "RB_Resp_D_Slow"
        Me.RB_Resp_D_Slow.Size = New System.Drawing.Size(48, 17)
        Me.RB_Resp_D_Slow.TabIndex = 4
        Me.RB_Resp_D_Slow.Text = "Slow"
        Me.RB_Resp_D_Slow.UseVisualStyleBackColor = True
        '
        'TabPageModbusRTU
        '
        Me.TabPageModbusRTU.Controls.Add(Me.CtrlB_General_Reset_KWH)
        Me.TabPageModbusRTU.Controls.Add(Me.GB_Mod_Rtu_RC)
        Me.TabPageModbusRTU.Controls.Add(Me.L_Mod_Rtu_RC)
        Me.TabPageModbusRTU.Controls.Add(Me.LB_M_Sid_Address)
        Me.TabPageModbusRTU.Controls.Add(Me.LB_Mod_Rtu_Parity)
        Me.TabPageModbusRTU.Controls.Add(Me.LB_Mod_Rtu_BaudRate)
        Me.TabPageModbusRTU.Controls.Add(Me.TB_Mod_Rtu_SlaveID)
        Me.TabPageModbusRTU.Controls.Add(Me.Label104)
        Me.TabPageModbusRTU.Controls.Add(Me.Label105)
        Me.TabPageModbusRTU.Controls.Add(Me.Label106)
        Me.TabPageModbusRTU.Location = New System.Drawing.Point(4, 22)
        Me.TabPageModbusRTU.Name = "TabPageModbusRTU"
        Me.TabPageModbusRTU.Size = New System.Drawing.Size(811, 435)
        Me.TabPageModbusRTU.TabIndex = 11
        Me.TabPageModbusRTU.Text = "Modbus RTU"
        Me.TabPageModbusRTU.UseVisualStyleBackColor = True
    End Sub

End Class
