Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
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
        Me.GroupBox26.Location = New System.Drawing.Point(450, 35)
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
        Me.Label54.Text = "75"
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
        Me.Label13.Location = New System.Drawing.Point(450, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(135, 20)
        Me.Label13.TabIndex = 57
        Me.Label13.Text = "Digital Output 2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(250, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(135, 20)
        Me.Label12.TabIndex = 56
        Me.Label12.Text = "Digital Output 1"
        '
        'lstResults
        '
        Me.lstResults.FormattingEnabled = True
        Me.lstResults.Location = New System.Drawing.Point(608, 45)
        Me.lstResults.Name = "lstResults"
        Me.lstResults.Size = New System.Drawing.Size(61, 329)
        Me.lstResults.TabIndex = 19
        Me.lstResults.Visible = False
        '
        'TabPageCal
        '
        Me.TabPageCal.Controls.Add(Me.CtrlB_Cal_Ram2Rom)
        Me.TabPageCal.Controls.Add(Me.CtrlB_Cal_Rom2Ram)
        Me.TabPageCal.Controls.Add(Me.CtrlB_Cal_WriteCal)
        Me.TabPageCal.Controls.Add(Me.CtrlB_Cal_ReadCal)
        Me.TabPageCal.Controls.Add(Me.Label107)
        Me.TabPageCal.Controls.Add(Me.GroupBox30)
        Me.TabPageCal.Location = New System.Drawing.Point(4, 22)
        Me.TabPageCal.Name = "TabPageCal"
        Me.TabPageCal.Size = New System.Drawing.Size(742, 435)
        Me.TabPageCal.TabIndex = 16
        Me.TabPageCal.Text = "Calibration"
        Me.TabPageCal.UseVisualStyleBackColor = True
        '
        'CtrlB_Cal_Ram2Rom
        '
        Me.CtrlB_Cal_Ram2Rom.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CtrlB_Cal_Ram2Rom.Enabled = False
        Me.CtrlB_Cal_Ram2Rom.Location = New System.Drawing.Point(550, 10)
        Me.CtrlB_Cal_Ram2Rom.Name = "CtrlB_Cal_Ram2Rom"
        Me.CtrlB_Cal_Ram2Rom.Size = New System.Drawing.Size(100, 23)
        Me.CtrlB_Cal_Ram2Rom.TabIndex = 39
        Me.CtrlB_Cal_Ram2Rom.Text = "Cal RAM>>>ROM"
        Me.CtrlB_Cal_Ram2Rom.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CtrlB_Cal_Ram2Rom.UseVisualStyleBackColor = True
        '
        'CtrlB_Cal_Rom2Ram
        '
        Me.CtrlB_Cal_Rom2Ram.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CtrlB_Cal_Rom2Ram.Location = New System.Drawing.Point(100, 10)
        Me.CtrlB_Cal_Rom2Ram.Name = "CtrlB_Cal_Rom2Ram"
        Me.CtrlB_Cal_Rom2Ram.Size = New System.Drawing.Size(100, 23)
        Me.CtrlB_Cal_Rom2Ram.TabIndex = 0
        Me.CtrlB_Cal_Rom2Ram.Text = "Cal ROM>>>RAM"
        Me.CtrlB_Cal_Rom2Ram.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CtrlB_Cal_Rom2Ram.UseVisualStyleBackColor = True
        '
        'CtrlB_Cal_WriteCal
        '
        Me.CtrlB_Cal_WriteCal.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CtrlB_Cal_WriteCal.Enabled = False
        Me.CtrlB_Cal_WriteCal.Location = New System.Drawing.Point(400, 10)
        Me.CtrlB_Cal_WriteCal.Name = "CtrlB_Cal_WriteCal"
        Me.CtrlB_Cal_WriteCal.Size = New System.Drawing.Size(100, 23)
        Me.CtrlB_Cal_WriteCal.TabIndex = 38
        Me.CtrlB_Cal_WriteCal.Text = "Write Calibration"
        Me.CtrlB_Cal_WriteCal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CtrlB_Cal_WriteCal.UseVisualStyleBackColor = True
        '
        'CtrlB_Cal_ReadCal
        '
        Me.CtrlB_Cal_ReadCal.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CtrlB_Cal_ReadCal.Enabled = False
        Me.CtrlB_Cal_ReadCal.Location = New System.Drawing.Point(250, 10)
        Me.CtrlB_Cal_ReadCal.Name = "CtrlB_Cal_ReadCal"
        Me.CtrlB_Cal_ReadCal.Size = New System.Drawing.Size(100, 23)
        Me.CtrlB_Cal_ReadCal.TabIndex = 1
        Me.CtrlB_Cal_ReadCal.Text = "Read Calibration"
        Me.CtrlB_Cal_ReadCal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CtrlB_Cal_ReadCal.UseVisualStyleBackColor = True
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label107.Location = New System.Drawing.Point(15, 10)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(76, 20)
        Me.Label107.TabIndex = 58
        Me.Label107.Text = "APM-M2"
        '
        'GroupBox30
        '
        Me.GroupBox30.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox30.Controls.Add(Me.CtrlB_Cal_LoadCal)
        Me.GroupBox30.Controls.Add(Me.CtrlB_Cal_StoreCal)
        Me.GroupBox30.Controls.Add(Me.CB_Disp_TestMode)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_M_SN4)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_66)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_M_SN3)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_66)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_M_SN2)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_M_SN1)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_65)
        Me.GroupBox30.Controls.Add(Me.Label179)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_65)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_64)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_64)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_62)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_61)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_60)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_63)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_62)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_60)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_61)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_63)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_58)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_57)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_56)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_54)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_51)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_59)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_55)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_53)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_58)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_56)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_54)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_57)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_59)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_55)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_53)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_51)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_49)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_48)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_52)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_49)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_52)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_50)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_48)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_50)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_46)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_45)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_44)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_47)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_46)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_44)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_45)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_47)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_42)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_41)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_40)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_38)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_35)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_43)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_39)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_37)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_42)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_40)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_38)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_41)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_43)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_39)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_37)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_35)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_33)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_32)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_36)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_33)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_36)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_34)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_32)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_34)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_30)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_29)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_28)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_31)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_30)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_28)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_29)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_31)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_26)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_25)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_24)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_22)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_19)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_27)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_23)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_21)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_26)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_24)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_22)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_25)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_27)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_23)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_21)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_19)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_17)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_16)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_20)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_17)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_20)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_18)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_16)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_18)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_14)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_13)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_12)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_15)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_14)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_12)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_13)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_15)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_10)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_9)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_8)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_6)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_3)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_11)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_7)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_5)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_10)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_8)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_6)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_9)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_11)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_7)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_5)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_3)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_1)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_0)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_4)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_1)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_4)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_2)
        Me.GroupBox30.Controls.Add(Me.LB_Cal_0)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_2)
        Me.GroupBox30.Location = New System.Drawing.Point(15, 30)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(678, 389)
        Me.GroupBox30.TabIndex = 57
        Me.GroupBox30.TabStop = False
        '
        'CtrlB_Cal_LoadCal
        '
        Me.CtrlB_Cal_LoadCal.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CtrlB_Cal_LoadCal.Location = New System.Drawing.Point(173, 319)
        Me.CtrlB_Cal_LoadCal.Name = "CtrlB_Cal_LoadCal"
        Me.CtrlB_Cal_LoadCal.Size = New System.Drawing.Size(100, 23)
        Me.CtrlB_Cal_LoadCal.TabIndex = 168
        Me.CtrlB_Cal_LoadCal.Text = "Load Cal from File"
        Me.CtrlB_Cal_LoadCal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CtrlB_Cal_LoadCal.UseVisualStyleBackColor = True
        '
        'CtrlB_Cal_StoreCal
        '
        Me.CtrlB_Cal_StoreCal.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CtrlB_Cal_StoreCal.Location = New System.Drawing.Point(19, 319)
        Me.CtrlB_Cal_StoreCal.Name = "CtrlB_Cal_StoreCal"
        Me.CtrlB_Cal_StoreCal.Size = New System.Drawing.Size(100, 23)
        Me.CtrlB_Cal_StoreCal.TabIndex = 167
        Me.CtrlB_Cal_StoreCal.Text = "Store Cal to file"
        Me.CtrlB_Cal_StoreCal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CtrlB_Cal_StoreCal.UseVisualStyleBackColor = True
        '
        'CB_Disp_TestMode
        '
        Me.CB_Disp_TestMode.AutoSize = True
        Me.CB_Disp_TestMode.Location = New System.Drawing.Point(333, 363)
        Me.CB_Disp_TestMode.Name = "CB_Disp_TestMode"
        Me.CB_Disp_TestMode.Size = New System.Drawing.Size(114, 17)
        Me.CB_Disp_TestMode.TabIndex = 64
        Me.CB_Disp_TestMode.Text = "Display Test Mode"
        Me.CB_Disp_TestMode.UseVisualStyleBackColor = True
        '
        'TB_Cal_M_SN4
        '
        Me.TB_Cal_M_SN4.Location = New System.Drawing.Point(240, 363)
        Me.TB_Cal_M_SN4.Name = "TB_Cal_M_SN4"
        Me.TB_Cal_M_SN4.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_M_SN4.TabIndex = 37
        '
        'TB_Cal_66
        '
        Me.TB_Cal_66.Location = New System.Drawing.Point(606, 334)
        Me.TB_Cal_66.Name = "TB_Cal_66"
        Me.TB_Cal_66.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_66.TabIndex = 165
        '
        'TB_Cal_M_SN3
        '
        Me.TB_Cal_M_SN3.Location = New System.Drawing.Point(200, 363)
        Me.TB_Cal_M_SN3.Name = "TB_Cal_M_SN3"
        Me.TB_Cal_M_SN3.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_M_SN3.TabIndex = 36
        '
        'LB_Cal_66
        '
        Me.LB_Cal_66.Location = New System.Drawing.Point(496, 337)
        Me.LB_Cal_66.Name = "LB_Cal_66"
        Me.LB_Cal_66.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_66.TabIndex = 166
        Me.LB_Cal_66.Text = "CalOffset_2"
        Me.LB_Cal_66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_M_SN2
        '
        Me.TB_Cal_M_SN2.Location = New System.Drawing.Point(160, 363)
        Me.TB_Cal_M_SN2.Name = "TB_Cal_M_SN2"
        Me.TB_Cal_M_SN2.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_M_SN2.TabIndex = 35
        '
        'TB_Cal_M_SN1
        '
        Me.TB_Cal_M_SN1.Location = New System.Drawing.Point(120, 363)
        Me.TB_Cal_M_SN1.Name = "TB_Cal_M_SN1"
        Me.TB_Cal_M_SN1.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_M_SN1.TabIndex = 34
        '
        'TB_Cal_65
        '
        Me.TB_Cal_65.Location = New System.Drawing.Point(606, 316)
        Me.TB_Cal_65.Name = "TB_Cal_65"
        Me.TB_Cal_65.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_65.TabIndex = 163
        '
        'Label179
        '
        Me.Label179.Location = New System.Drawing.Point(45, 368)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(74, 13)
        Me.Label179.TabIndex = 55
        Me.Label179.Text = "Serial Number"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_65
        '
        Me.LB_Cal_65.Location = New System.Drawing.Point(496, 319)
        Me.LB_Cal_65.Name = "LB_Cal_65"
        Me.LB_Cal_65.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_65.TabIndex = 164
        Me.LB_Cal_65.Text = "CalScale_2"
        Me.LB_Cal_65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_64
        '
        Me.TB_Cal_64.Location = New System.Drawing.Point(606, 298)
        Me.TB_Cal_64.Name = "TB_Cal_64"
        Me.TB_Cal_64.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_64.TabIndex = 161
        '
        'LB_Cal_64
        '
        Me.LB_Cal_64.Location = New System.Drawing.Point(496, 301)
        Me.LB_Cal_64.Name = "LB_Cal_64"
        Me.LB_Cal_64.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_64.TabIndex = 162
        Me.LB_Cal_64.Text = "CalOffset_1"
        Me.LB_Cal_64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_62
        '
        Me.TB_Cal_62.Location = New System.Drawing.Point(606, 262)
        Me.TB_Cal_62.Name = "TB_Cal_62"
        Me.TB_Cal_62.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_62.TabIndex = 155
        '
        'TB_Cal_61
        '
        Me.TB_Cal_61.Location = New System.Drawing.Point(606, 244)
        Me.TB_Cal_61.Name = "TB_Cal_61"
        Me.TB_Cal_61.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_61.TabIndex = 154
        '
        'TB_Cal_60
        '
        Me.TB_Cal_60.Location = New System.Drawing.Point(606, 226)
        Me.TB_Cal_60.Name = "TB_Cal_60"
        Me.TB_Cal_60.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_60.TabIndex = 153
        '
        'TB_Cal_63
        '
        Me.TB_Cal_63.Location = New System.Drawing.Point(606, 280)
        Me.TB_Cal_63.Name = "TB_Cal_63"
        Me.TB_Cal_63.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_63.TabIndex = 156
    End Sub

End Class
