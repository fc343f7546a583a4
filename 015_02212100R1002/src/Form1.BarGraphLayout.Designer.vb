Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.RB_Disp_LDP_3.Size = New System.Drawing.Size(67, 17)
        Me.RB_Disp_LDP_3.TabIndex = 11
        Me.RB_Disp_LDP_3.TabStop = True
        Me.RB_Disp_LDP_3.Text = "3 (0.000)"
        Me.RB_Disp_LDP_3.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label99.Location = New System.Drawing.Point(15, 100)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(174, 20)
        Me.Label99.TabIndex = 55
        Me.Label99.Text = "Limit Decimal Places"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(250, 10)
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
        Me.GroupBox25.Location = New System.Drawing.Point(250, 30)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(391, 167)
        Me.GroupBox25.TabIndex = 50
        Me.GroupBox25.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.LB_Gen_Intensity)
        Me.GroupBox8.Controls.Add(Me.Label79)
        Me.GroupBox8.Controls.Add(Me.Label84)
        Me.GroupBox8.Controls.Add(Me.Track_Gen_Intensity)
        Me.GroupBox8.Location = New System.Drawing.Point(15, 40)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(170, 110)
        Me.GroupBox8.TabIndex = 37
        Me.GroupBox8.TabStop = False
        '
        'LB_Gen_Intensity
        '
        Me.LB_Gen_Intensity.AutoSize = True
        Me.LB_Gen_Intensity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Gen_Intensity.Location = New System.Drawing.Point(68, 65)
        Me.LB_Gen_Intensity.Name = "LB_Gen_Intensity"
        Me.LB_Gen_Intensity.Size = New System.Drawing.Size(23, 15)
        Me.LB_Gen_Intensity.TabIndex = 39
        Me.LB_Gen_Intensity.Text = "5%"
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
        Me.GroupBox9.Controls.Add(Me.LB_Gen_Alarm_Intensity)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.Label37)
        Me.GroupBox9.Controls.Add(Me.Track_Gen_Alarm_Intensity)
        Me.GroupBox9.Location = New System.Drawing.Point(200, 40)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(170, 110)
        Me.GroupBox9.TabIndex = 47
        Me.GroupBox9.TabStop = False
        '
        'LB_Gen_Alarm_Intensity
        '
        Me.LB_Gen_Alarm_Intensity.AutoSize = True
        Me.LB_Gen_Alarm_Intensity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Gen_Alarm_Intensity.Location = New System.Drawing.Point(68, 65)
        Me.LB_Gen_Alarm_Intensity.Name = "LB_Gen_Alarm_Intensity"
        Me.LB_Gen_Alarm_Intensity.Size = New System.Drawing.Size(23, 15)
        Me.LB_Gen_Alarm_Intensity.TabIndex = 39
        Me.LB_Gen_Alarm_Intensity.Text = "5%"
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
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(15, 240)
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
        Me.GroupBox3.Location = New System.Drawing.Point(15, 260)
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
        'TabPage_BarGraph
        '
        Me.TabPage_BarGraph.Controls.Add(Me.GroupBox1)
        Me.TabPage_BarGraph.Controls.Add(Me.GroupBox2)
        Me.TabPage_BarGraph.Controls.Add(Me.Label8)
        Me.TabPage_BarGraph.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_BarGraph.Name = "TabPage_BarGraph"
        Me.TabPage_BarGraph.Size = New System.Drawing.Size(742, 435)
        Me.TabPage_BarGraph.TabIndex = 19
        Me.TabPage_BarGraph.Text = "BarGraph"
        Me.TabPage_BarGraph.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LB_BarGraph_BGS_X10)
        Me.GroupBox1.Controls.Add(Me.BarGraph_0)
        Me.GroupBox1.Controls.Add(Me.PictureBox26)
        Me.GroupBox1.Controls.Add(Me.PictureBox25)
        Me.GroupBox1.Controls.Add(Me.PictureBox24)
        Me.GroupBox1.Controls.Add(Me.PictureBox23)
        Me.GroupBox1.Controls.Add(Me.PictureBox22)
        Me.GroupBox1.Controls.Add(Me.BarGraph_1)
        Me.GroupBox1.Controls.Add(Me.BarGraph_2)
        Me.GroupBox1.Controls.Add(Me.BarGraph_3)
        Me.GroupBox1.Controls.Add(Me.BarGraph_4)
        Me.GroupBox1.Controls.Add(Me.BarGraph_5)
        Me.GroupBox1.Controls.Add(Me.BarGraph_6)
        Me.GroupBox1.Controls.Add(Me.BarGraph_7)
        Me.GroupBox1.Controls.Add(Me.BarGraph_8)
        Me.GroupBox1.Controls.Add(Me.BarGraph_9)
        Me.GroupBox1.Controls.Add(Me.BarGraph_10)
        Me.GroupBox1.Controls.Add(Me.BarGraph_11)
        Me.GroupBox1.Controls.Add(Me.BarGraph_12)
        Me.GroupBox1.Controls.Add(Me.BarGraph_13)
        Me.GroupBox1.Controls.Add(Me.BarGraph_14)
        Me.GroupBox1.Controls.Add(Me.BarGraph_15)
        Me.GroupBox1.Controls.Add(Me.BarGraph_16)
        Me.GroupBox1.Controls.Add(Me.BarGraph_17)
        Me.GroupBox1.Controls.Add(Me.BarGraph_18)
        Me.GroupBox1.Controls.Add(Me.BarGraph_19)
        Me.GroupBox1.Controls.Add(Me.BarGraph_20)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.LB_BarGraph_BGS_Bar_Bottom)
        Me.GroupBox1.Controls.Add(Me.LB_BarGraph_BGS_Bar_1_4)
        Me.GroupBox1.Controls.Add(Me.LB_BarGraph_BGS_Bar_1_2)
        Me.GroupBox1.Controls.Add(Me.LB_BarGraph_BGS_Bar_3_4)
        Me.GroupBox1.Controls.Add(Me.LB_BarGraph_BGS_Bar_Top)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 250)
        Me.GroupBox1.TabIndex = 57
        Me.GroupBox1.TabStop = False
        '
        'LB_BarGraph_BGS_X10
        '
        Me.LB_BarGraph_BGS_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_BarGraph_BGS_X10.Location = New System.Drawing.Point(115, 20)
        Me.LB_BarGraph_BGS_X10.Margin = New System.Windows.Forms.Padding(0)
        Me.LB_BarGraph_BGS_X10.Name = "LB_BarGraph_BGS_X10"
        Me.LB_BarGraph_BGS_X10.Size = New System.Drawing.Size(32, 20)
        Me.LB_BarGraph_BGS_X10.TabIndex = 32
        Me.LB_BarGraph_BGS_X10.Text = "X10"
        Me.LB_BarGraph_BGS_X10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BarGraph_0
        '
        Me.BarGraph_0.BackColor = System.Drawing.Color.Black
        Me.BarGraph_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_0.Location = New System.Drawing.Point(90, 220)
        Me.BarGraph_0.Name = "BarGraph_0"
        Me.BarGraph_0.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_0.TabIndex = 31
        Me.BarGraph_0.TabStop = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.Color.Black
        Me.PictureBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox26.Location = New System.Drawing.Point(75, 20)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox26.TabIndex = 30
        Me.PictureBox26.TabStop = False
        '
        'PictureBox25
        '
        Me.PictureBox25.BackColor = System.Drawing.Color.Black
        Me.PictureBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox25.Location = New System.Drawing.Point(75, 120)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox25.TabIndex = 29
        Me.PictureBox25.TabStop = False
        '
        'PictureBox24
        '
        Me.PictureBox24.BackColor = System.Drawing.Color.Black
        Me.PictureBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox24.Location = New System.Drawing.Point(75, 220)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox24.TabIndex = 28
        Me.PictureBox24.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.BackColor = System.Drawing.Color.Black
        Me.PictureBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox23.Location = New System.Drawing.Point(75, 70)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox23.TabIndex = 27
        Me.PictureBox23.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.BackColor = System.Drawing.Color.Black
        Me.PictureBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox22.Location = New System.Drawing.Point(75, 170)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox22.TabIndex = 26
        Me.PictureBox22.TabStop = False
        '
        'BarGraph_1
        '
        Me.BarGraph_1.BackColor = System.Drawing.Color.Black
        Me.BarGraph_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_1.Location = New System.Drawing.Point(90, 210)
        Me.BarGraph_1.Name = "BarGraph_1"
        Me.BarGraph_1.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_1.TabIndex = 25
        Me.BarGraph_1.TabStop = False
        '
        'BarGraph_2
        '
        Me.BarGraph_2.BackColor = System.Drawing.Color.Black
        Me.BarGraph_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_2.Location = New System.Drawing.Point(90, 200)
        Me.BarGraph_2.Name = "BarGraph_2"
        Me.BarGraph_2.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_2.TabIndex = 24
        Me.BarGraph_2.TabStop = False
        '
        'BarGraph_3
        '
        Me.BarGraph_3.BackColor = System.Drawing.Color.Black
        Me.BarGraph_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_3.Location = New System.Drawing.Point(90, 190)
        Me.BarGraph_3.Name = "BarGraph_3"
        Me.BarGraph_3.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_3.TabIndex = 23
        Me.BarGraph_3.TabStop = False
        '
        'BarGraph_4
        '
        Me.BarGraph_4.BackColor = System.Drawing.Color.Black
        Me.BarGraph_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_4.Location = New System.Drawing.Point(90, 180)
        Me.BarGraph_4.Name = "BarGraph_4"
        Me.BarGraph_4.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_4.TabIndex = 22
        Me.BarGraph_4.TabStop = False
        '
        'BarGraph_5
        '
        Me.BarGraph_5.BackColor = System.Drawing.Color.Black
        Me.BarGraph_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_5.Location = New System.Drawing.Point(90, 170)
        Me.BarGraph_5.Name = "BarGraph_5"
        Me.BarGraph_5.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_5.TabIndex = 21
        Me.BarGraph_5.TabStop = False
        '
        'BarGraph_6
        '
        Me.BarGraph_6.BackColor = System.Drawing.Color.Black
        Me.BarGraph_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_6.Location = New System.Drawing.Point(90, 160)
        Me.BarGraph_6.Name = "BarGraph_6"
        Me.BarGraph_6.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_6.TabIndex = 20
        Me.BarGraph_6.TabStop = False
        '
        'BarGraph_7
        '
        Me.BarGraph_7.BackColor = System.Drawing.Color.Black
        Me.BarGraph_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_7.Location = New System.Drawing.Point(90, 150)
        Me.BarGraph_7.Name = "BarGraph_7"
        Me.BarGraph_7.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_7.TabIndex = 19
        Me.BarGraph_7.TabStop = False
        '
        'BarGraph_8
        '
        Me.BarGraph_8.BackColor = System.Drawing.Color.Black
        Me.BarGraph_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_8.Location = New System.Drawing.Point(90, 140)
        Me.BarGraph_8.Name = "BarGraph_8"
        Me.BarGraph_8.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_8.TabIndex = 18
        Me.BarGraph_8.TabStop = False
        '
        'BarGraph_9
        '
        Me.BarGraph_9.BackColor = System.Drawing.Color.Black
        Me.BarGraph_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_9.Location = New System.Drawing.Point(90, 130)
        Me.BarGraph_9.Name = "BarGraph_9"
        Me.BarGraph_9.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_9.TabIndex = 17
        Me.BarGraph_9.TabStop = False
        '
        'BarGraph_10
        '
        Me.BarGraph_10.BackColor = System.Drawing.Color.Black
        Me.BarGraph_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_10.Location = New System.Drawing.Point(90, 120)
        Me.BarGraph_10.Name = "BarGraph_10"
        Me.BarGraph_10.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_10.TabIndex = 16
        Me.BarGraph_10.TabStop = False
        '
        'BarGraph_11
        '
        Me.BarGraph_11.BackColor = System.Drawing.Color.Black
        Me.BarGraph_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_11.Location = New System.Drawing.Point(90, 110)
        Me.BarGraph_11.Name = "BarGraph_11"
        Me.BarGraph_11.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_11.TabIndex = 15
        Me.BarGraph_11.TabStop = False
        '
        'BarGraph_12
        '
        Me.BarGraph_12.BackColor = System.Drawing.Color.Black
        Me.BarGraph_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_12.Location = New System.Drawing.Point(90, 100)
        Me.BarGraph_12.Name = "BarGraph_12"
        Me.BarGraph_12.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_12.TabIndex = 14
        Me.BarGraph_12.TabStop = False
        '
        'BarGraph_13
        '
        Me.BarGraph_13.BackColor = System.Drawing.Color.Black
        Me.BarGraph_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_13.Location = New System.Drawing.Point(90, 90)
        Me.BarGraph_13.Name = "BarGraph_13"
        Me.BarGraph_13.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_13.TabIndex = 13
        Me.BarGraph_13.TabStop = False
        '
        'BarGraph_14
        '
        Me.BarGraph_14.BackColor = System.Drawing.Color.White
        Me.BarGraph_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_14.Location = New System.Drawing.Point(90, 80)
        Me.BarGraph_14.Name = "BarGraph_14"
        Me.BarGraph_14.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_14.TabIndex = 12
        Me.BarGraph_14.TabStop = False
        '
        'BarGraph_15
        '
        Me.BarGraph_15.BackColor = System.Drawing.Color.White
        Me.BarGraph_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_15.Location = New System.Drawing.Point(90, 70)
        Me.BarGraph_15.Name = "BarGraph_15"
        Me.BarGraph_15.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_15.TabIndex = 11
        Me.BarGraph_15.TabStop = False
        '
        'BarGraph_16
        '
        Me.BarGraph_16.BackColor = System.Drawing.Color.White
        Me.BarGraph_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_16.Location = New System.Drawing.Point(90, 60)
        Me.BarGraph_16.Name = "BarGraph_16"
        Me.BarGraph_16.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_16.TabIndex = 10
        Me.BarGraph_16.TabStop = False
        '
        'BarGraph_17
        '
        Me.BarGraph_17.BackColor = System.Drawing.Color.White
        Me.BarGraph_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_17.Location = New System.Drawing.Point(90, 50)
        Me.BarGraph_17.Name = "BarGraph_17"
        Me.BarGraph_17.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_17.TabIndex = 9
        Me.BarGraph_17.TabStop = False
        '
        'BarGraph_18
        '
        Me.BarGraph_18.BackColor = System.Drawing.Color.White
        Me.BarGraph_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_18.Location = New System.Drawing.Point(90, 40)
        Me.BarGraph_18.Name = "BarGraph_18"
        Me.BarGraph_18.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_18.TabIndex = 8
        Me.BarGraph_18.TabStop = False
        '
        'BarGraph_19
        '
        Me.BarGraph_19.BackColor = System.Drawing.Color.White
        Me.BarGraph_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_19.Location = New System.Drawing.Point(90, 30)
        Me.BarGraph_19.Name = "BarGraph_19"
        Me.BarGraph_19.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_19.TabIndex = 7
        Me.BarGraph_19.TabStop = False
        '
        'BarGraph_20
        '
        Me.BarGraph_20.BackColor = System.Drawing.Color.White
        Me.BarGraph_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BarGraph_20.Location = New System.Drawing.Point(90, 20)
        Me.BarGraph_20.Name = "BarGraph_20"
        Me.BarGraph_20.Size = New System.Drawing.Size(20, 10)
        Me.BarGraph_20.TabIndex = 6
        Me.BarGraph_20.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(70, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(5, 210)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'LB_BarGraph_BGS_Bar_Bottom
        '
        Me.LB_BarGraph_BGS_Bar_Bottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_BarGraph_BGS_Bar_Bottom.Location = New System.Drawing.Point(6, 210)
        Me.LB_BarGraph_BGS_Bar_Bottom.Name = "LB_BarGraph_BGS_Bar_Bottom"
        Me.LB_BarGraph_BGS_Bar_Bottom.Size = New System.Drawing.Size(62, 20)
        Me.LB_BarGraph_BGS_Bar_Bottom.TabIndex = 4
        Me.LB_BarGraph_BGS_Bar_Bottom.Text = "Bottom"
        Me.LB_BarGraph_BGS_Bar_Bottom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_BarGraph_BGS_Bar_1_4
        '
        Me.LB_BarGraph_BGS_Bar_1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_BarGraph_BGS_Bar_1_4.Location = New System.Drawing.Point(6, 165)
        Me.LB_BarGraph_BGS_Bar_1_4.Name = "LB_BarGraph_BGS_Bar_1_4"
        Me.LB_BarGraph_BGS_Bar_1_4.Size = New System.Drawing.Size(62, 20)
        Me.LB_BarGraph_BGS_Bar_1_4.TabIndex = 3
        Me.LB_BarGraph_BGS_Bar_1_4.Text = "1/4"
        Me.LB_BarGraph_BGS_Bar_1_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_BarGraph_BGS_Bar_1_2
        '
        Me.LB_BarGraph_BGS_Bar_1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_BarGraph_BGS_Bar_1_2.Location = New System.Drawing.Point(6, 115)
        Me.LB_BarGraph_BGS_Bar_1_2.Name = "LB_BarGraph_BGS_Bar_1_2"
        Me.LB_BarGraph_BGS_Bar_1_2.Size = New System.Drawing.Size(62, 20)
        Me.LB_BarGraph_BGS_Bar_1_2.TabIndex = 2
        Me.LB_BarGraph_BGS_Bar_1_2.Text = "1/2"
        Me.LB_BarGraph_BGS_Bar_1_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_BarGraph_BGS_Bar_3_4
        '
        Me.LB_BarGraph_BGS_Bar_3_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_BarGraph_BGS_Bar_3_4.Location = New System.Drawing.Point(6, 65)
        Me.LB_BarGraph_BGS_Bar_3_4.Name = "LB_BarGraph_BGS_Bar_3_4"
        Me.LB_BarGraph_BGS_Bar_3_4.Size = New System.Drawing.Size(62, 20)
        Me.LB_BarGraph_BGS_Bar_3_4.TabIndex = 1
        Me.LB_BarGraph_BGS_Bar_3_4.Text = "3/4"
        Me.LB_BarGraph_BGS_Bar_3_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_BarGraph_BGS_Bar_Top
        '
        Me.LB_BarGraph_BGS_Bar_Top.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_BarGraph_BGS_Bar_Top.Location = New System.Drawing.Point(6, 20)
        Me.LB_BarGraph_BGS_Bar_Top.Name = "LB_BarGraph_BGS_Bar_Top"
        Me.LB_BarGraph_BGS_Bar_Top.Size = New System.Drawing.Size(62, 20)
        Me.LB_BarGraph_BGS_Bar_Top.TabIndex = 0
        Me.LB_BarGraph_BGS_Bar_Top.Text = "Top"
        Me.LB_BarGraph_BGS_Bar_Top.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CB_BarGraph_BGS_Peak_Bar)
        Me.GroupBox2.Controls.Add(Me.CB_BarGraph_BGS_Centre)
        Me.GroupBox2.Controls.Add(Me.CB_BarGraph_BGS_Percent)
        Me.GroupBox2.Controls.Add(Me.CB_BarGraph_BGS_Peak_Hold)
        Me.GroupBox2.Controls.Add(Me.CB_BarGraph_BGS_Peak_Digit)
        Me.GroupBox2.Controls.Add(Me.TB_BarGraph_BGS_Disp_Max)
        Me.GroupBox2.Controls.Add(Me.TB_BarGraph_BGS_Disp_Min)
        Me.GroupBox2.Controls.Add(Me.Label91)
        Me.GroupBox2.Controls.Add(Me.Label98)
        Me.GroupBox2.Location = New System.Drawing.Point(200, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(180, 250)
        Me.GroupBox2.TabIndex = 56
        Me.GroupBox2.TabStop = False
        '
        'CB_BarGraph_BGS_Peak_Bar
        '
        Me.CB_BarGraph_BGS_Peak_Bar.AutoSize = True
        Me.CB_BarGraph_BGS_Peak_Bar.Location = New System.Drawing.Point(10, 160)
        Me.CB_BarGraph_BGS_Peak_Bar.Name = "CB_BarGraph_BGS_Peak_Bar"
        Me.CB_BarGraph_BGS_Peak_Bar.Size = New System.Drawing.Size(113, 17)
        Me.CB_BarGraph_BGS_Peak_Bar.TabIndex = 8
        Me.CB_BarGraph_BGS_Peak_Bar.Text = "Display Peak (Bar)"
        Me.CB_BarGraph_BGS_Peak_Bar.UseVisualStyleBackColor = True
        '
        'CB_BarGraph_BGS_Centre
        '
        Me.CB_BarGraph_BGS_Centre.AutoSize = True
        Me.CB_BarGraph_BGS_Centre.Location = New System.Drawing.Point(10, 120)
        Me.CB_BarGraph_BGS_Centre.Name = "CB_BarGraph_BGS_Centre"
        Me.CB_BarGraph_BGS_Centre.Size = New System.Drawing.Size(82, 17)
        Me.CB_BarGraph_BGS_Centre.TabIndex = 5
        Me.CB_BarGraph_BGS_Centre.Text = "Centre Zero"
        Me.CB_BarGraph_BGS_Centre.UseVisualStyleBackColor = True
        '
        'CB_BarGraph_BGS_Percent
        '
        Me.CB_BarGraph_BGS_Percent.AutoSize = True
        Me.CB_BarGraph_BGS_Percent.Location = New System.Drawing.Point(10, 100)
        Me.CB_BarGraph_BGS_Percent.Name = "CB_BarGraph_BGS_Percent"
        Me.CB_BarGraph_BGS_Percent.Size = New System.Drawing.Size(81, 17)
        Me.CB_BarGraph_BGS_Percent.TabIndex = 4
        Me.CB_BarGraph_BGS_Percent.Text = "Percentage"
        Me.CB_BarGraph_BGS_Percent.UseVisualStyleBackColor = True
        '
        'CB_BarGraph_BGS_Peak_Hold
        '
        Me.CB_BarGraph_BGS_Peak_Hold.AutoSize = True
        Me.CB_BarGraph_BGS_Peak_Hold.Enabled = False
        Me.CB_BarGraph_BGS_Peak_Hold.Location = New System.Drawing.Point(10, 200)
        Me.CB_BarGraph_BGS_Peak_Hold.Name = "CB_BarGraph_BGS_Peak_Hold"
        Me.CB_BarGraph_BGS_Peak_Hold.Size = New System.Drawing.Size(76, 17)
        Me.CB_BarGraph_BGS_Peak_Hold.TabIndex = 10
        Me.CB_BarGraph_BGS_Peak_Hold.Text = "Peak Hold"
        Me.CB_BarGraph_BGS_Peak_Hold.UseVisualStyleBackColor = True
        '
        'CB_BarGraph_BGS_Peak_Digit
        '
        Me.CB_BarGraph_BGS_Peak_Digit.AutoSize = True
        Me.CB_BarGraph_BGS_Peak_Digit.Location = New System.Drawing.Point(10, 180)
        Me.CB_BarGraph_BGS_Peak_Digit.Name = "CB_BarGraph_BGS_Peak_Digit"
        Me.CB_BarGraph_BGS_Peak_Digit.Size = New System.Drawing.Size(124, 17)
        Me.CB_BarGraph_BGS_Peak_Digit.TabIndex = 9
        Me.CB_BarGraph_BGS_Peak_Digit.Text = "Display Peak (Value)"
        Me.CB_BarGraph_BGS_Peak_Digit.UseVisualStyleBackColor = True
        '
        'TB_BarGraph_BGS_Disp_Max
        '
        Me.TB_BarGraph_BGS_Disp_Max.Location = New System.Drawing.Point(40, 20)
        Me.TB_BarGraph_BGS_Disp_Max.Name = "TB_BarGraph_BGS_Disp_Max"
        Me.TB_BarGraph_BGS_Disp_Max.Size = New System.Drawing.Size(44, 20)
        Me.TB_BarGraph_BGS_Disp_Max.TabIndex = 3
        '
        'TB_BarGraph_BGS_Disp_Min
        '
        Me.TB_BarGraph_BGS_Disp_Min.Location = New System.Drawing.Point(40, 60)
        Me.TB_BarGraph_BGS_Disp_Min.Name = "TB_BarGraph_BGS_Disp_Min"
        Me.TB_BarGraph_BGS_Disp_Min.Size = New System.Drawing.Size(44, 20)
        Me.TB_BarGraph_BGS_Disp_Min.TabIndex = 2
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(10, 23)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(27, 13)
        Me.Label91.TabIndex = 3
        Me.Label91.Text = "Max"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(10, 63)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(24, 13)
        Me.Label98.TabIndex = 2
        Me.Label98.Text = "Min"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(15, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(142, 20)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "Bar Graph Scale"
        '
        'TabPage_APM_M2
        '
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_GB_TB_T)
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_GB_TB_F)
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_LB_TB)
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_GB_RI)
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_LB_RI)
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_GB_QS)
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_LB_QS)
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_GB_Threshold)
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_LB_Threshold)
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_GB_ExtPT)
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_LB_ExtPT)
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_GB_Mode)
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_GB_ExtCT)
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_LB_ExtCT)
        Me.TabPage_APM_M2.Controls.Add(Me.APM_M2_LB_Mode)
        Me.TabPage_APM_M2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_APM_M2.Name = "TabPage_APM_M2"
        Me.TabPage_APM_M2.Size = New System.Drawing.Size(742, 435)
        Me.TabPage_APM_M2.TabIndex = 17
        Me.TabPage_APM_M2.Text = "Model Specific"
        Me.TabPage_APM_M2.UseVisualStyleBackColor = True
        '
        'APM_M2_GB_TB_T
        '
        Me.APM_M2_GB_TB_T.Controls.Add(Me.APM_MS_RB_TB_uS)
        Me.APM_M2_GB_TB_T.Controls.Add(Me.APM_MS_RB_TB_Min)
        Me.APM_M2_GB_TB_T.Controls.Add(Me.APM_MS_RB_TB_Sec)
        Me.APM_M2_GB_TB_T.Controls.Add(Me.APM_MS_RB_TB_mS)
        Me.APM_M2_GB_TB_T.Location = New System.Drawing.Point(593, 339)
        Me.APM_M2_GB_TB_T.Name = "APM_M2_GB_TB_T"
        Me.APM_M2_GB_TB_T.Size = New System.Drawing.Size(98, 93)
        Me.APM_M2_GB_TB_T.TabIndex = 47
        Me.APM_M2_GB_TB_T.TabStop = False
        Me.APM_M2_GB_TB_T.Visible = False
        '
        'APM_MS_RB_TB_uS
        '
        Me.APM_MS_RB_TB_uS.AutoSize = True
        Me.APM_MS_RB_TB_uS.Location = New System.Drawing.Point(15, 70)
        Me.APM_MS_RB_TB_uS.Name = "APM_MS_RB_TB_uS"
        Me.APM_MS_RB_TB_uS.Size = New System.Drawing.Size(38, 17)
        Me.APM_MS_RB_TB_uS.TabIndex = 24
        Me.APM_MS_RB_TB_uS.Text = "uS"
        Me.APM_MS_RB_TB_uS.UseVisualStyleBackColor = True
        '
        'APM_MS_RB_TB_Min
        '
        Me.APM_MS_RB_TB_Min.AutoSize = True
        Me.APM_MS_RB_TB_Min.Location = New System.Drawing.Point(15, 10)
        Me.APM_MS_RB_TB_Min.Name = "APM_MS_RB_TB_Min"
        Me.APM_MS_RB_TB_Min.Size = New System.Drawing.Size(42, 17)
        Me.APM_MS_RB_TB_Min.TabIndex = 23
        Me.APM_MS_RB_TB_Min.Text = "Min"
        Me.APM_MS_RB_TB_Min.UseVisualStyleBackColor = True
        '
        'APM_MS_RB_TB_Sec
        '
        Me.APM_MS_RB_TB_Sec.AutoSize = True
        Me.APM_MS_RB_TB_Sec.Location = New System.Drawing.Point(15, 30)
        Me.APM_MS_RB_TB_Sec.Name = "APM_MS_RB_TB_Sec"
        Me.APM_MS_RB_TB_Sec.Size = New System.Drawing.Size(44, 17)
        Me.APM_MS_RB_TB_Sec.TabIndex = 22
        Me.APM_MS_RB_TB_Sec.Text = "Sec"
        Me.APM_MS_RB_TB_Sec.UseVisualStyleBackColor = True
        '
        'APM_MS_RB_TB_mS
        '
        Me.APM_MS_RB_TB_mS.AutoSize = True
        Me.APM_MS_RB_TB_mS.Checked = True
        Me.APM_MS_RB_TB_mS.Location = New System.Drawing.Point(15, 50)
        Me.APM_MS_RB_TB_mS.Name = "APM_MS_RB_TB_mS"
        Me.APM_MS_RB_TB_mS.Size = New System.Drawing.Size(40, 17)
        Me.APM_MS_RB_TB_mS.TabIndex = 21
        Me.APM_MS_RB_TB_mS.TabStop = True
        Me.APM_MS_RB_TB_mS.Text = "mS"
        Me.APM_MS_RB_TB_mS.UseVisualStyleBackColor = True
        '
        'APM_M2_GB_TB_F
        '
        Me.APM_M2_GB_TB_F.Controls.Add(Me.APM_MS_RB_TB_KHz)
        Me.APM_M2_GB_TB_F.Controls.Add(Me.APM_MS_RB_TB_PPH)
        Me.APM_M2_GB_TB_F.Controls.Add(Me.APM_MS_RB_TB_RPM)
        Me.APM_M2_GB_TB_F.Controls.Add(Me.APM_MS_RB_TB_Hz)
        Me.APM_M2_GB_TB_F.Location = New System.Drawing.Point(489, 339)
        Me.APM_M2_GB_TB_F.Name = "APM_M2_GB_TB_F"
        Me.APM_M2_GB_TB_F.Size = New System.Drawing.Size(98, 93)
        Me.APM_M2_GB_TB_F.TabIndex = 46
        Me.APM_M2_GB_TB_F.TabStop = False
        Me.APM_M2_GB_TB_F.Visible = False
        '
        'APM_MS_RB_TB_KHz
        '
        Me.APM_MS_RB_TB_KHz.AutoSize = True
        Me.APM_MS_RB_TB_KHz.Location = New System.Drawing.Point(15, 70)
        Me.APM_MS_RB_TB_KHz.Name = "APM_MS_RB_TB_KHz"
        Me.APM_MS_RB_TB_KHz.Size = New System.Drawing.Size(45, 17)
        Me.APM_MS_RB_TB_KHz.TabIndex = 24
        Me.APM_MS_RB_TB_KHz.Text = "KHz"
        Me.APM_MS_RB_TB_KHz.UseVisualStyleBackColor = True
        '
        'APM_MS_RB_TB_PPH
        '
        Me.APM_MS_RB_TB_PPH.AutoSize = True
        Me.APM_MS_RB_TB_PPH.Location = New System.Drawing.Point(15, 10)
        Me.APM_MS_RB_TB_PPH.Name = "APM_MS_RB_TB_PPH"
        Me.APM_MS_RB_TB_PPH.Size = New System.Drawing.Size(47, 17)
        Me.APM_MS_RB_TB_PPH.TabIndex = 23
        Me.APM_MS_RB_TB_PPH.Text = "PPH"
        Me.APM_MS_RB_TB_PPH.UseVisualStyleBackColor = True
        '
        'APM_MS_RB_TB_RPM
        '
        Me.APM_MS_RB_TB_RPM.AutoSize = True
        Me.APM_MS_RB_TB_RPM.Location = New System.Drawing.Point(15, 30)
        Me.APM_MS_RB_TB_RPM.Name = "APM_MS_RB_TB_RPM"
        Me.APM_MS_RB_TB_RPM.Size = New System.Drawing.Size(49, 17)
        Me.APM_MS_RB_TB_RPM.TabIndex = 22
        Me.APM_MS_RB_TB_RPM.Text = "RPM"
        Me.APM_MS_RB_TB_RPM.UseVisualStyleBackColor = True
        '
        'APM_MS_RB_TB_Hz
        '
        Me.APM_MS_RB_TB_Hz.AutoSize = True
        Me.APM_MS_RB_TB_Hz.Checked = True
        Me.APM_MS_RB_TB_Hz.Location = New System.Drawing.Point(15, 50)
        Me.APM_MS_RB_TB_Hz.Name = "APM_MS_RB_TB_Hz"
        Me.APM_MS_RB_TB_Hz.Size = New System.Drawing.Size(38, 17)
        Me.APM_MS_RB_TB_Hz.TabIndex = 21
        Me.APM_MS_RB_TB_Hz.TabStop = True
        Me.APM_MS_RB_TB_Hz.Text = "Hz"
        Me.APM_MS_RB_TB_Hz.UseVisualStyleBackColor = True
        '
        'APM_M2_LB_TB
        '
        Me.APM_M2_LB_TB.AutoSize = True
        Me.APM_M2_LB_TB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.APM_M2_LB_TB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.APM_M2_LB_TB.Location = New System.Drawing.Point(485, 316)
        Me.APM_M2_LB_TB.Name = "APM_M2_LB_TB"
        Me.APM_M2_LB_TB.Size = New System.Drawing.Size(88, 20)
        Me.APM_M2_LB_TB.TabIndex = 45
        Me.APM_M2_LB_TB.Text = "TimeBase"
        Me.APM_M2_LB_TB.Visible = False
        '
        'APM_M2_GB_RI
        '
        Me.APM_M2_GB_RI.Controls.Add(Me.GroupBox5)
        Me.APM_M2_GB_RI.Controls.Add(Me.GroupBox6)
        Me.APM_M2_GB_RI.Location = New System.Drawing.Point(19, 190)
        Me.APM_M2_GB_RI.Name = "APM_M2_GB_RI"
        Me.APM_M2_GB_RI.Size = New System.Drawing.Size(175, 164)
        Me.APM_M2_GB_RI.TabIndex = 44
        Me.APM_M2_GB_RI.TabStop = False
        Me.APM_M2_GB_RI.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label75)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.TB_M_UT)
        Me.GroupBox5.Controls.Add(Me.Label78)
        Me.GroupBox5.Controls.Add(Me.TB_M_ET)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 7)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(165, 70)
        Me.GroupBox5.TabIndex = 28
        Me.GroupBox5.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(5, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Update Time"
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
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(125, 42)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(26, 13)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "Sec"
        '
        'TB_M_UT
        '
        Me.TB_M_UT.Location = New System.Drawing.Point(80, 14)
        Me.TB_M_UT.Name = "TB_M_UT"
        Me.TB_M_UT.Size = New System.Drawing.Size(44, 20)
        Me.TB_M_UT.TabIndex = 4
        Me.TB_M_UT.Text = "0.1"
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
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RB_ED_F)
        Me.GroupBox6.Controls.Add(Me.Label58)
        Me.GroupBox6.Controls.Add(Me.RB_ED_R)
        Me.GroupBox6.Location = New System.Drawing.Point(5, 80)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(165, 75)
        Me.GroupBox6.TabIndex = 26
        Me.GroupBox6.TabStop = False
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
        'APM_M2_LB_RI
        '
        Me.APM_M2_LB_RI.AutoSize = True
        Me.APM_M2_LB_RI.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.APM_M2_LB_RI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.APM_M2_LB_RI.Location = New System.Drawing.Point(15, 170)
        Me.APM_M2_LB_RI.Name = "APM_M2_LB_RI"
        Me.APM_M2_LB_RI.Size = New System.Drawing.Size(51, 20)
        Me.APM_M2_LB_RI.TabIndex = 43
        Me.APM_M2_LB_RI.Text = "Input"
        Me.APM_M2_LB_RI.Visible = False
        '
        'APM_M2_GB_QS
        '
        Me.APM_M2_GB_QS.Controls.Add(Me.APM_Proc_CtrlB_QS_Bi_mA)
        Me.APM_M2_GB_QS.Controls.Add(Me.APM_Proc_CtrlB_QS_Bi_uA)
        Me.APM_M2_GB_QS.Controls.Add(Me.APM_Proc_CtrlB_QS_Uni_mA)
        Me.APM_M2_GB_QS.Controls.Add(Me.APM_Proc_CtrlB_QS_Uni_uA)
        Me.APM_M2_GB_QS.Controls.Add(Me.APM_Proc_CtrlB_QS_Bi_V)
        Me.APM_M2_GB_QS.Controls.Add(Me.APM_Proc_CtrlB_QS_Uni_V)
        Me.APM_M2_GB_QS.Location = New System.Drawing.Point(485, 210)
        Me.APM_M2_GB_QS.Name = "APM_M2_GB_QS"
        Me.APM_M2_GB_QS.Size = New System.Drawing.Size(240, 100)
        Me.APM_M2_GB_QS.TabIndex = 42
        Me.APM_M2_GB_QS.TabStop = False
        '
        'APM_Proc_CtrlB_QS_Bi_mA
        '
        Me.APM_Proc_CtrlB_QS_Bi_mA.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.APM_Proc_CtrlB_QS_Bi_mA.Location = New System.Drawing.Point(120, 40)
        Me.APM_Proc_CtrlB_QS_Bi_mA.Name = "APM_Proc_CtrlB_QS_Bi_mA"
        Me.APM_Proc_CtrlB_QS_Bi_mA.Size = New System.Drawing.Size(100, 23)
        Me.APM_Proc_CtrlB_QS_Bi_mA.TabIndex = 41
        Me.APM_Proc_CtrlB_QS_Bi_mA.Text = "10 to 50 mA"
        Me.APM_Proc_CtrlB_QS_Bi_mA.UseVisualStyleBackColor = True
        '
        'APM_Proc_CtrlB_QS_Bi_uA
        '
        Me.APM_Proc_CtrlB_QS_Bi_uA.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.APM_Proc_CtrlB_QS_Bi_uA.Location = New System.Drawing.Point(120, 62)
        Me.APM_Proc_CtrlB_QS_Bi_uA.Name = "APM_Proc_CtrlB_QS_Bi_uA"
        Me.APM_Proc_CtrlB_QS_Bi_uA.Size = New System.Drawing.Size(100, 23)
        Me.APM_Proc_CtrlB_QS_Bi_uA.TabIndex = 41
        Me.APM_Proc_CtrlB_QS_Bi_uA.Text = "-200 to 200 uA"
        Me.APM_Proc_CtrlB_QS_Bi_uA.UseVisualStyleBackColor = True
        '
        'APM_Proc_CtrlB_QS_Uni_mA
        '
        Me.APM_Proc_CtrlB_QS_Uni_mA.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.APM_Proc_CtrlB_QS_Uni_mA.Location = New System.Drawing.Point(15, 40)
        Me.APM_Proc_CtrlB_QS_Uni_mA.Name = "APM_Proc_CtrlB_QS_Uni_mA"
        Me.APM_Proc_CtrlB_QS_Uni_mA.Size = New System.Drawing.Size(80, 23)
        Me.APM_Proc_CtrlB_QS_Uni_mA.TabIndex = 40
        Me.APM_Proc_CtrlB_QS_Uni_mA.Text = "4 to 20 mA"
        Me.APM_Proc_CtrlB_QS_Uni_mA.UseVisualStyleBackColor = True
        '
        'APM_Proc_CtrlB_QS_Uni_uA
        '
        Me.APM_Proc_CtrlB_QS_Uni_uA.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.APM_Proc_CtrlB_QS_Uni_uA.Location = New System.Drawing.Point(15, 62)
        Me.APM_Proc_CtrlB_QS_Uni_uA.Name = "APM_Proc_CtrlB_QS_Uni_uA"
        Me.APM_Proc_CtrlB_QS_Uni_uA.Size = New System.Drawing.Size(80, 23)
        Me.APM_Proc_CtrlB_QS_Uni_uA.TabIndex = 40
        Me.APM_Proc_CtrlB_QS_Uni_uA.Text = "0 to 200 uA"
        Me.APM_Proc_CtrlB_QS_Uni_uA.UseVisualStyleBackColor = True
        '
        'APM_Proc_CtrlB_QS_Bi_V
        '
        Me.APM_Proc_CtrlB_QS_Bi_V.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.APM_Proc_CtrlB_QS_Bi_V.Location = New System.Drawing.Point(120, 20)
        Me.APM_Proc_CtrlB_QS_Bi_V.Name = "APM_Proc_CtrlB_QS_Bi_V"
        Me.APM_Proc_CtrlB_QS_Bi_V.Size = New System.Drawing.Size(100, 23)
        Me.APM_Proc_CtrlB_QS_Bi_V.TabIndex = 39
        Me.APM_Proc_CtrlB_QS_Bi_V.Text = "-10 to 10 V"
        Me.APM_Proc_CtrlB_QS_Bi_V.UseVisualStyleBackColor = True
        '
        'APM_Proc_CtrlB_QS_Uni_V
        '
        Me.APM_Proc_CtrlB_QS_Uni_V.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.APM_Proc_CtrlB_QS_Uni_V.Location = New System.Drawing.Point(15, 20)
        Me.APM_Proc_CtrlB_QS_Uni_V.Name = "APM_Proc_CtrlB_QS_Uni_V"
        Me.APM_Proc_CtrlB_QS_Uni_V.Size = New System.Drawing.Size(80, 23)
        Me.APM_Proc_CtrlB_QS_Uni_V.TabIndex = 38
        Me.APM_Proc_CtrlB_QS_Uni_V.Text = "0 to 10 V"
        Me.APM_Proc_CtrlB_QS_Uni_V.UseVisualStyleBackColor = True
        '
        'APM_M2_LB_QS
        '
        Me.APM_M2_LB_QS.AutoSize = True
        Me.APM_M2_LB_QS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.APM_M2_LB_QS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.APM_M2_LB_QS.Location = New System.Drawing.Point(485, 190)
        Me.APM_M2_LB_QS.Name = "APM_M2_LB_QS"
        Me.APM_M2_LB_QS.Size = New System.Drawing.Size(113, 20)
        Me.APM_M2_LB_QS.TabIndex = 41
        Me.APM_M2_LB_QS.Text = "Quick Set-up"
        '
        'APM_M2_GB_Threshold
        '
        Me.APM_M2_GB_Threshold.BackColor = System.Drawing.Color.Transparent
        Me.APM_M2_GB_Threshold.Controls.Add(Me.APM_M2_Panel_Threshold)
        Me.APM_M2_GB_Threshold.Controls.Add(Me.APM_M2_RB_Threshold_Offset)
        Me.APM_M2_GB_Threshold.Controls.Add(Me.APM_M2_RB_Threshold_ZeroCross)
        Me.APM_M2_GB_Threshold.Location = New System.Drawing.Point(250, 210)
        Me.APM_M2_GB_Threshold.Name = "APM_M2_GB_Threshold"
        Me.APM_M2_GB_Threshold.Size = New System.Drawing.Size(202, 135)
        Me.APM_M2_GB_Threshold.TabIndex = 40
        Me.APM_M2_GB_Threshold.TabStop = False
        '
        'APM_M2_Panel_Threshold
        '
        Me.APM_M2_Panel_Threshold.Controls.Add(Me.Label10)
        Me.APM_M2_Panel_Threshold.Controls.Add(Me.Label7)
        Me.APM_M2_Panel_Threshold.Controls.Add(Me.APM_M2_TB_Threshold_Upper)
        Me.APM_M2_Panel_Threshold.Controls.Add(Me.Label1)
        Me.APM_M2_Panel_Threshold.Controls.Add(Me.APM_M2_TB_Threshold_Lower)
        Me.APM_M2_Panel_Threshold.Controls.Add(Me.Label5)
        Me.APM_M2_Panel_Threshold.Location = New System.Drawing.Point(19, 68)
        Me.APM_M2_Panel_Threshold.Name = "APM_M2_Panel_Threshold"
        Me.APM_M2_Panel_Threshold.Size = New System.Drawing.Size(159, 49)
        Me.APM_M2_Panel_Threshold.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(115, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Volts"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(53, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Volts"
        '
        'APM_M2_TB_Threshold_Upper
        '
        Me.APM_M2_TB_Threshold_Upper.Location = New System.Drawing.Point(6, 20)
        Me.APM_M2_TB_Threshold_Upper.Name = "APM_M2_TB_Threshold_Upper"
        Me.APM_M2_TB_Threshold_Upper.Size = New System.Drawing.Size(44, 20)
        Me.APM_M2_TB_Threshold_Upper.TabIndex = 4
        Me.APM_M2_TB_Threshold_Upper.Text = "8"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Upper"
        '
        'APM_M2_TB_Threshold_Lower
        '
        Me.APM_M2_TB_Threshold_Lower.Location = New System.Drawing.Point(88, 20)
        Me.APM_M2_TB_Threshold_Lower.Name = "APM_M2_TB_Threshold_Lower"
        Me.APM_M2_TB_Threshold_Lower.Size = New System.Drawing.Size(23, 20)
        Me.APM_M2_TB_Threshold_Lower.TabIndex = 5
        Me.APM_M2_TB_Threshold_Lower.Text = "4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(85, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Lower"
        '
        'APM_M2_RB_Threshold_Offset
        '
        Me.APM_M2_RB_Threshold_Offset.AutoSize = True
        Me.APM_M2_RB_Threshold_Offset.Location = New System.Drawing.Point(107, 20)
        Me.APM_M2_RB_Threshold_Offset.Name = "APM_M2_RB_Threshold_Offset"
        Me.APM_M2_RB_Threshold_Offset.Size = New System.Drawing.Size(53, 17)
        Me.APM_M2_RB_Threshold_Offset.TabIndex = 1
        Me.APM_M2_RB_Threshold_Offset.Text = "Offset"
        Me.APM_M2_RB_Threshold_Offset.UseVisualStyleBackColor = True
        '
        'APM_M2_RB_Threshold_ZeroCross
        '
        Me.APM_M2_RB_Threshold_ZeroCross.AutoSize = True
        Me.APM_M2_RB_Threshold_ZeroCross.Checked = True
        Me.APM_M2_RB_Threshold_ZeroCross.Location = New System.Drawing.Point(19, 20)
        Me.APM_M2_RB_Threshold_ZeroCross.Name = "APM_M2_RB_Threshold_ZeroCross"
        Me.APM_M2_RB_Threshold_ZeroCross.Size = New System.Drawing.Size(76, 17)
        Me.APM_M2_RB_Threshold_ZeroCross.TabIndex = 0
        Me.APM_M2_RB_Threshold_ZeroCross.TabStop = True
        Me.APM_M2_RB_Threshold_ZeroCross.Text = "Zero Cross"
        Me.APM_M2_RB_Threshold_ZeroCross.UseVisualStyleBackColor = True
        '
        'APM_M2_LB_Threshold
        '
        Me.APM_M2_LB_Threshold.AutoSize = True
        Me.APM_M2_LB_Threshold.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.APM_M2_LB_Threshold.ForeColor = System.Drawing.SystemColors.ControlText
        Me.APM_M2_LB_Threshold.Location = New System.Drawing.Point(250, 190)
        Me.APM_M2_LB_Threshold.Name = "APM_M2_LB_Threshold"
        Me.APM_M2_LB_Threshold.Size = New System.Drawing.Size(155, 20)
        Me.APM_M2_LB_Threshold.TabIndex = 39
        Me.APM_M2_LB_Threshold.Text = "Voltage Threshold"
        '
        'APM_M2_GB_ExtPT
        '
        Me.APM_M2_GB_ExtPT.BackColor = System.Drawing.Color.Transparent
        Me.APM_M2_GB_ExtPT.Controls.Add(Me.APM_M2_Panel_ExtPT)
        Me.APM_M2_GB_ExtPT.Controls.Add(Me.APM_M2_RB_ExtPT_PT)
        Me.APM_M2_GB_ExtPT.Controls.Add(Me.APM_M2_RB_ExtPT_None)
        Me.APM_M2_GB_ExtPT.Location = New System.Drawing.Point(250, 30)
        Me.APM_M2_GB_ExtPT.Name = "APM_M2_GB_ExtPT"
        Me.APM_M2_GB_ExtPT.Size = New System.Drawing.Size(202, 135)
        Me.APM_M2_GB_ExtPT.TabIndex = 38
        Me.APM_M2_GB_ExtPT.TabStop = False
        '
        'APM_M2_Panel_ExtPT
        '
        Me.APM_M2_Panel_ExtPT.Controls.Add(Me.APM_M2_TB_ExtPT_Pri)
        Me.APM_M2_Panel_ExtPT.Controls.Add(Me.Label2)
        Me.APM_M2_Panel_ExtPT.Controls.Add(Me.APM_M2_TB_ExtPT_Sec)
        Me.APM_M2_Panel_ExtPT.Controls.Add(Me.Label3)
        Me.APM_M2_Panel_ExtPT.Location = New System.Drawing.Point(19, 68)
        Me.APM_M2_Panel_ExtPT.Name = "APM_M2_Panel_ExtPT"
        Me.APM_M2_Panel_ExtPT.Size = New System.Drawing.Size(159, 49)
        Me.APM_M2_Panel_ExtPT.TabIndex = 7
        '
        'APM_M2_TB_ExtPT_Pri
        '
        Me.APM_M2_TB_ExtPT_Pri.Location = New System.Drawing.Point(6, 20)
        Me.APM_M2_TB_ExtPT_Pri.Name = "APM_M2_TB_ExtPT_Pri"
        Me.APM_M2_TB_ExtPT_Pri.Size = New System.Drawing.Size(44, 20)
        Me.APM_M2_TB_ExtPT_Pri.TabIndex = 4
        Me.APM_M2_TB_ExtPT_Pri.Text = "300"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Primary"
        '
        'APM_M2_TB_ExtPT_Sec
        '
        Me.APM_M2_TB_ExtPT_Sec.Location = New System.Drawing.Point(88, 20)
        Me.APM_M2_TB_ExtPT_Sec.Name = "APM_M2_TB_ExtPT_Sec"
        Me.APM_M2_TB_ExtPT_Sec.Size = New System.Drawing.Size(23, 20)
        Me.APM_M2_TB_ExtPT_Sec.TabIndex = 5
        Me.APM_M2_TB_ExtPT_Sec.Text = "300"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(85, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Secondary"
        '
        'APM_M2_RB_ExtPT_PT
        '
        Me.APM_M2_RB_ExtPT_PT.AutoSize = True
        Me.APM_M2_RB_ExtPT_PT.Location = New System.Drawing.Point(107, 20)
        Me.APM_M2_RB_ExtPT_PT.Name = "APM_M2_RB_ExtPT_PT"
        Me.APM_M2_RB_ExtPT_PT.Size = New System.Drawing.Size(39, 17)
        Me.APM_M2_RB_ExtPT_PT.TabIndex = 1
        Me.APM_M2_RB_ExtPT_PT.Text = "PT"
        Me.APM_M2_RB_ExtPT_PT.UseVisualStyleBackColor = True
        '
        'APM_M2_RB_ExtPT_None
        '
        Me.APM_M2_RB_ExtPT_None.AutoSize = True
        Me.APM_M2_RB_ExtPT_None.Checked = True
        Me.APM_M2_RB_ExtPT_None.Location = New System.Drawing.Point(19, 20)
        Me.APM_M2_RB_ExtPT_None.Name = "APM_M2_RB_ExtPT_None"
        Me.APM_M2_RB_ExtPT_None.Size = New System.Drawing.Size(51, 17)
        Me.APM_M2_RB_ExtPT_None.TabIndex = 0
        Me.APM_M2_RB_ExtPT_None.TabStop = True
        Me.APM_M2_RB_ExtPT_None.Text = "None"
        Me.APM_M2_RB_ExtPT_None.UseVisualStyleBackColor = True
        '
        'APM_M2_LB_ExtPT
        '
        Me.APM_M2_LB_ExtPT.AutoSize = True
        Me.APM_M2_LB_ExtPT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.APM_M2_LB_ExtPT.ForeColor = System.Drawing.SystemColors.ControlText
    End Sub

End Class
