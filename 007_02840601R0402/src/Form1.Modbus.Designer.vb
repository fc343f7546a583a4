Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.CtrlB_General_Reset_KWH.Location = New System.Drawing.Point(687, 359)
        Me.CtrlB_General_Reset_KWH.Name = "CtrlB_General_Reset_KWH"
        Me.CtrlB_General_Reset_KWH.Size = New System.Drawing.Size(95, 45)
        Me.CtrlB_General_Reset_KWH.TabIndex = 162
        Me.CtrlB_General_Reset_KWH.Text = "Reset KWH"
        Me.CtrlB_General_Reset_KWH.UseVisualStyleBackColor = True
        '
        'GB_Mod_Rtu_RC
        '
        Me.GB_Mod_Rtu_RC.Controls.Add(Me.RB_Modbus_RC_Modbus2Display)
        Me.GB_Mod_Rtu_RC.Controls.Add(Me.RB_Modbus_RC_IP2Modbus)
        Me.GB_Mod_Rtu_RC.Location = New System.Drawing.Point(560, 44)
        Me.GB_Mod_Rtu_RC.Name = "GB_Mod_Rtu_RC"
        Me.GB_Mod_Rtu_RC.Size = New System.Drawing.Size(160, 105)
        Me.GB_Mod_Rtu_RC.TabIndex = 47
        Me.GB_Mod_Rtu_RC.TabStop = False
        '
        'RB_Modbus_RC_Modbus2Display
        '
        Me.RB_Modbus_RC_Modbus2Display.Location = New System.Drawing.Point(10, 68)
        Me.RB_Modbus_RC_Modbus2Display.Name = "RB_Modbus_RC_Modbus2Display"
        Me.RB_Modbus_RC_Modbus2Display.Size = New System.Drawing.Size(140, 32)
        Me.RB_Modbus_RC_Modbus2Display.TabIndex = 2
        Me.RB_Modbus_RC_Modbus2Display.Text = "Read data from Modbus and output to display"
        Me.RB_Modbus_RC_Modbus2Display.UseVisualStyleBackColor = True
        '
        'RB_Modbus_RC_IP2Modbus
        '
        Me.RB_Modbus_RC_IP2Modbus.Checked = True
        Me.RB_Modbus_RC_IP2Modbus.Location = New System.Drawing.Point(10, 10)
        Me.RB_Modbus_RC_IP2Modbus.Name = "RB_Modbus_RC_IP2Modbus"
        Me.RB_Modbus_RC_IP2Modbus.Size = New System.Drawing.Size(140, 52)
        Me.RB_Modbus_RC_IP2Modbus.TabIndex = 1
        Me.RB_Modbus_RC_IP2Modbus.TabStop = True
        Me.RB_Modbus_RC_IP2Modbus.Text = "Measure Inputs and output data to Modbus and display"
        Me.RB_Modbus_RC_IP2Modbus.UseVisualStyleBackColor = True
        '
        'L_Mod_Rtu_RC
        '
        Me.L_Mod_Rtu_RC.AutoSize = True
        Me.L_Mod_Rtu_RC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Mod_Rtu_RC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.L_Mod_Rtu_RC.Location = New System.Drawing.Point(560, 20)
        Me.L_Mod_Rtu_RC.Name = "L_Mod_Rtu_RC"
        Me.L_Mod_Rtu_RC.Size = New System.Drawing.Size(135, 20)
        Me.L_Mod_Rtu_RC.TabIndex = 46
        Me.L_Mod_Rtu_RC.Text = "Remote Control"
        '
        'LB_M_Sid_Address
        '
        Me.LB_M_Sid_Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_M_Sid_Address.ForeColor = System.Drawing.Color.Red
        Me.LB_M_Sid_Address.Location = New System.Drawing.Point(17, 82)
        Me.LB_M_Sid_Address.Name = "LB_M_Sid_Address"
        Me.LB_M_Sid_Address.Size = New System.Drawing.Size(103, 72)
        Me.LB_M_Sid_Address.TabIndex = 45
        Me.LB_M_Sid_Address.Text = "ERROR - Address must be an integer between 1 and 254"
        Me.LB_M_Sid_Address.Visible = False
        '
        'LB_Mod_Rtu_Parity
        '
        Me.LB_Mod_Rtu_Parity.FormattingEnabled = True
        Me.LB_Mod_Rtu_Parity.Items.AddRange(New Object() {"2 Stop - No Parity", "1 Stop - Even Parity", "1 Stop - Odd Parity"})
        Me.LB_Mod_Rtu_Parity.Location = New System.Drawing.Point(360, 50)
        Me.LB_Mod_Rtu_Parity.Name = "LB_Mod_Rtu_Parity"
        Me.LB_Mod_Rtu_Parity.Size = New System.Drawing.Size(120, 95)
        Me.LB_Mod_Rtu_Parity.TabIndex = 0
        '
        'LB_Mod_Rtu_BaudRate
        '
        Me.LB_Mod_Rtu_BaudRate.FormattingEnabled = True
        Me.LB_Mod_Rtu_BaudRate.Items.AddRange(New Object() {"4800", "9600", "14400", "19200", "24000", "28800", "33600", "38400", "43200", "48000", "52800", "57600", "62400", "67200", "72000", "76800", "81600", "86400", "91200", "96000", "100800", "105600", "110400", "115200", "120000", "124800", "129600", "134400", "139200", "144000", "148800", "153600", "158400", "163200", "168000", "172800", "177600", "182400", "187200", "192000"})
        Me.LB_Mod_Rtu_BaudRate.Location = New System.Drawing.Point(160, 50)
        Me.LB_Mod_Rtu_BaudRate.Name = "LB_Mod_Rtu_BaudRate"
        Me.LB_Mod_Rtu_BaudRate.Size = New System.Drawing.Size(120, 95)
        Me.LB_Mod_Rtu_BaudRate.TabIndex = 0
        '
        'TB_Mod_Rtu_SlaveID
        '
        Me.TB_Mod_Rtu_SlaveID.Location = New System.Drawing.Point(20, 50)
        Me.TB_Mod_Rtu_SlaveID.Name = "TB_Mod_Rtu_SlaveID"
        Me.TB_Mod_Rtu_SlaveID.Size = New System.Drawing.Size(45, 20)
        Me.TB_Mod_Rtu_SlaveID.TabIndex = 20
        Me.TB_Mod_Rtu_SlaveID.TabStop = False
        Me.TB_Mod_Rtu_SlaveID.Text = "0"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label104.Location = New System.Drawing.Point(20, 20)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(77, 20)
        Me.Label104.TabIndex = 37
        Me.Label104.Text = "Slave ID"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label105.Location = New System.Drawing.Point(160, 20)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(95, 20)
        Me.Label105.TabIndex = 35
        Me.Label105.Text = "Baud Rate"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label106.Location = New System.Drawing.Point(360, 20)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(150, 20)
        Me.Label106.TabIndex = 36
        Me.Label106.Text = "Stop Bits && Parity"
        '
        'TabPageModbusReg
        '
        Me.TabPageModbusReg.Controls.Add(Me.Label219)
        Me.TabPageModbusReg.Controls.Add(Me.Label218)
        Me.TabPageModbusReg.Controls.Add(Me.Label109)
        Me.TabPageModbusReg.Controls.Add(Me.Panel40)
        Me.TabPageModbusReg.Controls.Add(Me.Panel39)
        Me.TabPageModbusReg.Controls.Add(Me.Label108)
        Me.TabPageModbusReg.Location = New System.Drawing.Point(4, 22)
        Me.TabPageModbusReg.Name = "TabPageModbusReg"
        Me.TabPageModbusReg.Size = New System.Drawing.Size(811, 435)
        Me.TabPageModbusReg.TabIndex = 17
        Me.TabPageModbusReg.Text = "ModbusDiag"
        Me.TabPageModbusReg.UseVisualStyleBackColor = True
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label219.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label219.Location = New System.Drawing.Point(302, 8)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(198, 24)
        Me.Label219.TabIndex = 43
        Me.Label219.Text = "Modbus Diagnostics"
        '
        'Label218
        '
        Me.Label218.Location = New System.Drawing.Point(12, 400)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(798, 34)
        Me.Label218.TabIndex = 42
        Me.Label218.Text = resources.GetString("Label218.Text")
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label109.Location = New System.Drawing.Point(140, 20)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(101, 20)
        Me.Label109.TabIndex = 41
        Me.Label109.Text = "Parameters"
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.CB_ModbusReg_Log)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_44)
        Me.Panel40.Controls.Add(Me.Label8)
        Me.Panel40.Controls.Add(Me.Label211)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_Status)
        Me.Panel40.Controls.Add(Me.Label209)
        Me.Panel40.Controls.Add(Me.L_ModbusReg_Param_Alm_10)
        Me.Panel40.Controls.Add(Me.L_ModbusReg_Param_Alm_9)
        Me.Panel40.Controls.Add(Me.L_ModbusReg_Param_Alm_8)
        Me.Panel40.Controls.Add(Me.L_ModbusReg_Param_Alm_7)
        Me.Panel40.Controls.Add(Me.L_ModbusReg_Param_Alm_6)
        Me.Panel40.Controls.Add(Me.L_ModbusReg_Param_Alm_5)
        Me.Panel40.Controls.Add(Me.L_ModbusReg_Param_Alm_4)
        Me.Panel40.Controls.Add(Me.L_ModbusReg_Param_Alm_3)
        Me.Panel40.Controls.Add(Me.L_ModbusReg_Param_Alm_2)
        Me.Panel40.Controls.Add(Me.L_ModbusReg_Param_Alm_1)
        Me.Panel40.Controls.Add(Me.TextBox43)
        Me.Panel40.Controls.Add(Me.TextBox47)
        Me.Panel40.Controls.Add(Me.TextBox48)
        Me.Panel40.Controls.Add(Me.TextBox49)
        Me.Panel40.Controls.Add(Me.TextBox50)
        Me.Panel40.Controls.Add(Me.TextBox51)
        Me.Panel40.Controls.Add(Me.TextBox52)
        Me.Panel40.Controls.Add(Me.TextBox41)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_39)
        Me.Panel40.Controls.Add(Me.Label176)
        Me.Panel40.Controls.Add(Me.Label177)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_38)
        Me.Panel40.Controls.Add(Me.Label178)
        Me.Panel40.Controls.Add(Me.Label206)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_37)
        Me.Panel40.Controls.Add(Me.Label207)
        Me.Panel40.Controls.Add(Me.Label208)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_43)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_42)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_41)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_40)
        Me.Panel40.Controls.Add(Me.Label138)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_36)
        Me.Panel40.Controls.Add(Me.Label133)
        Me.Panel40.Controls.Add(Me.Label134)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_24)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_12)
        Me.Panel40.Controls.Add(Me.Label115)
        Me.Panel40.Controls.Add(Me.Label132)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_35)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_34)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_33)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_32)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_31)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_30)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_29)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_28)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_27)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_26)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_23)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_22)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_21)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_20)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_19)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_18)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_17)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_16)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_15)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_14)
        Me.Panel40.Controls.Add(Me.Label217)
        Me.Panel40.Controls.Add(Me.Label216)
        Me.Panel40.Controls.Add(Me.Label215)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_25)
        Me.Panel40.Controls.Add(Me.Label188)
        Me.Panel40.Controls.Add(Me.Label198)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_13)
        Me.Panel40.Controls.Add(Me.Label139)
        Me.Panel40.Controls.Add(Me.Label182)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_11)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_10)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_9)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_8)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_7)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_6)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_5)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_4)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_3)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_2)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_1)
        Me.Panel40.Controls.Add(Me.TB_ModbusReg_Param_0)
        Me.Panel40.Controls.Add(Me.Label110)
        Me.Panel40.Controls.Add(Me.Label114)
        Me.Panel40.Controls.Add(Me.LB_ModbusDiag_VLN)
        Me.Panel40.Controls.Add(Me.LB_ModbusDiag_A)
        Me.Panel40.Controls.Add(Me.LB_ModbusDiag_W)
        Me.Panel40.Controls.Add(Me.LB_ModbusDiag_VA)
        Me.Panel40.Controls.Add(Me.LB_ModbusDiag_VAR)
        Me.Panel40.Controls.Add(Me.Label201)
        Me.Panel40.Controls.Add(Me.Label202)
        Me.Panel40.Controls.Add(Me.Label203)
        Me.Panel40.Controls.Add(Me.Label204)
        Me.Panel40.Controls.Add(Me.Label205)
        Me.Panel40.Controls.Add(Me.Label214)
        Me.Panel40.Controls.Add(Me.Label194)
        Me.Panel40.Controls.Add(Me.Label193)
        Me.Panel40.Controls.Add(Me.Label192)
        Me.Panel40.Controls.Add(Me.Label191)
        Me.Panel40.Controls.Add(Me.Label187)
        Me.Panel40.Controls.Add(Me.Label186)
        Me.Panel40.Controls.Add(Me.Label185)
        Me.Panel40.Controls.Add(Me.Label184)
        Me.Panel40.Controls.Add(Me.Label183)
        Me.Panel40.Controls.Add(Me.Label181)
        Me.Panel40.Controls.Add(Me.Label180)
        Me.Panel40.Location = New System.Drawing.Point(140, 40)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(632, 357)
        Me.Panel40.TabIndex = 40
        '
        'CB_ModbusReg_Log
        '
        Me.CB_ModbusReg_Log.Location = New System.Drawing.Point(574, 320)
        Me.CB_ModbusReg_Log.Name = "CB_ModbusReg_Log"
        Me.CB_ModbusReg_Log.Size = New System.Drawing.Size(50, 30)
        Me.CB_ModbusReg_Log.TabIndex = 165
        Me.CB_ModbusReg_Log.Tag = " "
        Me.CB_ModbusReg_Log.Text = "Log Data"
        Me.CB_ModbusReg_Log.UseVisualStyleBackColor = True
        '
        'TB_ModbusReg_Param_44
        '
        Me.TB_ModbusReg_Param_44.Location = New System.Drawing.Point(420, 323)
        Me.TB_ModbusReg_Param_44.Name = "TB_ModbusReg_Param_44"
        Me.TB_ModbusReg_Param_44.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_44.TabIndex = 164
        Me.TB_ModbusReg_Param_44.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(500, 325)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 13)
        Me.Label8.TabIndex = 163
        Me.Label8.Text = "HP"
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(320, 325)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(68, 13)
        Me.Label211.TabIndex = 162
        Me.Label211.Text = "Horse Power"
        '
        'TB_ModbusReg_Param_Status
        '
        Me.TB_ModbusReg_Param_Status.Location = New System.Drawing.Point(120, 328)
        Me.TB_ModbusReg_Param_Status.Name = "TB_ModbusReg_Param_Status"
        Me.TB_ModbusReg_Param_Status.Size = New System.Drawing.Size(178, 20)
        Me.TB_ModbusReg_Param_Status.TabIndex = 161
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(5, 330)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(78, 13)
        Me.Label209.TabIndex = 160
        Me.Label209.Text = "Modbus Status"
        '
        'L_ModbusReg_Param_Alm_10
        '
        Me.L_ModbusReg_Param_Alm_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_ModbusReg_Param_Alm_10.Location = New System.Drawing.Point(570, 181)
        Me.L_ModbusReg_Param_Alm_10.Name = "L_ModbusReg_Param_Alm_10"
        Me.L_ModbusReg_Param_Alm_10.Size = New System.Drawing.Size(50, 15)
        Me.L_ModbusReg_Param_Alm_10.TabIndex = 159
        Me.L_ModbusReg_Param_Alm_10.Text = "Alarm 10"
        '
        'L_ModbusReg_Param_Alm_9
        '
        Me.L_ModbusReg_Param_Alm_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_ModbusReg_Param_Alm_9.Location = New System.Drawing.Point(570, 163)
        Me.L_ModbusReg_Param_Alm_9.Name = "L_ModbusReg_Param_Alm_9"
        Me.L_ModbusReg_Param_Alm_9.Size = New System.Drawing.Size(50, 15)
        Me.L_ModbusReg_Param_Alm_9.TabIndex = 158
        Me.L_ModbusReg_Param_Alm_9.Text = "Alarm 9"
        '
        'L_ModbusReg_Param_Alm_8
        '
        Me.L_ModbusReg_Param_Alm_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_ModbusReg_Param_Alm_8.Location = New System.Drawing.Point(570, 145)
        Me.L_ModbusReg_Param_Alm_8.Name = "L_ModbusReg_Param_Alm_8"
        Me.L_ModbusReg_Param_Alm_8.Size = New System.Drawing.Size(50, 15)
        Me.L_ModbusReg_Param_Alm_8.TabIndex = 157
        Me.L_ModbusReg_Param_Alm_8.Text = "Alarm 8"
        '
        'L_ModbusReg_Param_Alm_7
        '
        Me.L_ModbusReg_Param_Alm_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_ModbusReg_Param_Alm_7.Location = New System.Drawing.Point(570, 127)
        Me.L_ModbusReg_Param_Alm_7.Name = "L_ModbusReg_Param_Alm_7"
        Me.L_ModbusReg_Param_Alm_7.Size = New System.Drawing.Size(50, 15)
        Me.L_ModbusReg_Param_Alm_7.TabIndex = 156
        Me.L_ModbusReg_Param_Alm_7.Text = "Alarm 7"
        '
        'L_ModbusReg_Param_Alm_6
        '
        Me.L_ModbusReg_Param_Alm_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_ModbusReg_Param_Alm_6.Location = New System.Drawing.Point(570, 109)
        Me.L_ModbusReg_Param_Alm_6.Name = "L_ModbusReg_Param_Alm_6"
        Me.L_ModbusReg_Param_Alm_6.Size = New System.Drawing.Size(50, 15)
        Me.L_ModbusReg_Param_Alm_6.TabIndex = 155
        Me.L_ModbusReg_Param_Alm_6.Text = "Alarm 6"
        '
        'L_ModbusReg_Param_Alm_5
        '
        Me.L_ModbusReg_Param_Alm_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_ModbusReg_Param_Alm_5.Location = New System.Drawing.Point(570, 91)
        Me.L_ModbusReg_Param_Alm_5.Name = "L_ModbusReg_Param_Alm_5"
        Me.L_ModbusReg_Param_Alm_5.Size = New System.Drawing.Size(50, 15)
        Me.L_ModbusReg_Param_Alm_5.TabIndex = 154
        Me.L_ModbusReg_Param_Alm_5.Text = "Alarm 5"
        '
        'L_ModbusReg_Param_Alm_4
        '
        Me.L_ModbusReg_Param_Alm_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_ModbusReg_Param_Alm_4.Location = New System.Drawing.Point(570, 73)
        Me.L_ModbusReg_Param_Alm_4.Name = "L_ModbusReg_Param_Alm_4"
        Me.L_ModbusReg_Param_Alm_4.Size = New System.Drawing.Size(50, 15)
        Me.L_ModbusReg_Param_Alm_4.TabIndex = 153
        Me.L_ModbusReg_Param_Alm_4.Text = "Alarm 4"
        '
        'L_ModbusReg_Param_Alm_3
        '
        Me.L_ModbusReg_Param_Alm_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_ModbusReg_Param_Alm_3.Location = New System.Drawing.Point(570, 55)
        Me.L_ModbusReg_Param_Alm_3.Name = "L_ModbusReg_Param_Alm_3"
        Me.L_ModbusReg_Param_Alm_3.Size = New System.Drawing.Size(50, 15)
        Me.L_ModbusReg_Param_Alm_3.TabIndex = 152
        Me.L_ModbusReg_Param_Alm_3.Text = "Alarm 3"
        '
        'L_ModbusReg_Param_Alm_2
        '
        Me.L_ModbusReg_Param_Alm_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_ModbusReg_Param_Alm_2.Location = New System.Drawing.Point(570, 37)
        Me.L_ModbusReg_Param_Alm_2.Name = "L_ModbusReg_Param_Alm_2"
        Me.L_ModbusReg_Param_Alm_2.Size = New System.Drawing.Size(50, 15)
        Me.L_ModbusReg_Param_Alm_2.TabIndex = 151
        Me.L_ModbusReg_Param_Alm_2.Text = "Alarm 2"
        '
        'L_ModbusReg_Param_Alm_1
        '
        Me.L_ModbusReg_Param_Alm_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_ModbusReg_Param_Alm_1.Location = New System.Drawing.Point(570, 19)
        Me.L_ModbusReg_Param_Alm_1.Name = "L_ModbusReg_Param_Alm_1"
        Me.L_ModbusReg_Param_Alm_1.Size = New System.Drawing.Size(50, 15)
        Me.L_ModbusReg_Param_Alm_1.TabIndex = 150
        Me.L_ModbusReg_Param_Alm_1.Text = "Alarm 1"
        '
        'TextBox43
        '
        Me.TextBox43.Enabled = False
        Me.TextBox43.Location = New System.Drawing.Point(420, 198)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(78, 20)
        Me.TextBox43.TabIndex = 149
        '
        'TextBox47
        '
        Me.TextBox47.Enabled = False
        Me.TextBox47.Location = New System.Drawing.Point(420, 180)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(78, 20)
        Me.TextBox47.TabIndex = 148
        '
        'TextBox48
        '
        Me.TextBox48.Enabled = False
        Me.TextBox48.Location = New System.Drawing.Point(420, 162)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(78, 20)
        Me.TextBox48.TabIndex = 147
        '
        'TextBox49
        '
        Me.TextBox49.Enabled = False
        Me.TextBox49.Location = New System.Drawing.Point(420, 144)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(78, 20)
        Me.TextBox49.TabIndex = 146
        '
        'TextBox50
        '
        Me.TextBox50.Enabled = False
        Me.TextBox50.Location = New System.Drawing.Point(420, 108)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(78, 20)
        Me.TextBox50.TabIndex = 145
        '
        'TextBox51
        '
        Me.TextBox51.Enabled = False
        Me.TextBox51.Location = New System.Drawing.Point(420, 36)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(78, 20)
        Me.TextBox51.TabIndex = 144
        '
        'TextBox52
        '
        Me.TextBox52.Enabled = False
        Me.TextBox52.Location = New System.Drawing.Point(420, 18)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(78, 20)
        Me.TextBox52.TabIndex = 143
        '
        'TextBox41
        '
        Me.TextBox41.Enabled = False
        Me.TextBox41.Location = New System.Drawing.Point(120, 198)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(78, 20)
        Me.TextBox41.TabIndex = 142
        '
        'TB_ModbusReg_Param_39
        '
        Me.TB_ModbusReg_Param_39.Location = New System.Drawing.Point(420, 266)
        Me.TB_ModbusReg_Param_39.Name = "TB_ModbusReg_Param_39"
        Me.TB_ModbusReg_Param_39.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_39.TabIndex = 141
        Me.TB_ModbusReg_Param_39.Text = "0"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(500, 268)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(39, 13)
        Me.Label176.TabIndex = 140
        Me.Label176.Text = "KVArH"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(320, 268)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(86, 13)
        Me.Label177.TabIndex = 139
        Me.Label177.Text = "Reactive Energy"
        '
        'TB_ModbusReg_Param_38
        '
        Me.TB_ModbusReg_Param_38.Location = New System.Drawing.Point(420, 248)
        Me.TB_ModbusReg_Param_38.Name = "TB_ModbusReg_Param_38"
        Me.TB_ModbusReg_Param_38.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_38.TabIndex = 138
        Me.TB_ModbusReg_Param_38.Text = "0"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(500, 250)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(36, 13)
        Me.Label178.TabIndex = 137
        Me.Label178.Text = "KVAH"
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(320, 250)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(86, 13)
        Me.Label206.TabIndex = 136
        Me.Label206.Text = "Apparent Energy"
        '
        'TB_ModbusReg_Param_37
        '
        Me.TB_ModbusReg_Param_37.Location = New System.Drawing.Point(420, 230)
        Me.TB_ModbusReg_Param_37.Name = "TB_ModbusReg_Param_37"
        Me.TB_ModbusReg_Param_37.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_37.TabIndex = 135
        Me.TB_ModbusReg_Param_37.Text = "0"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(500, 232)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(33, 13)
        Me.Label207.TabIndex = 134
        Me.Label207.Text = "KWH"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(320, 232)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(73, 13)
        Me.Label208.TabIndex = 133
        Me.Label208.Text = "Active Energy"
        '
        'TB_ModbusReg_Param_43
        '
        Me.TB_ModbusReg_Param_43.Location = New System.Drawing.Point(420, 126)
        Me.TB_ModbusReg_Param_43.Name = "TB_ModbusReg_Param_43"
        Me.TB_ModbusReg_Param_43.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_43.TabIndex = 132
        Me.TB_ModbusReg_Param_43.Text = "0"
        '
        'TB_ModbusReg_Param_42
        '
        Me.TB_ModbusReg_Param_42.Location = New System.Drawing.Point(420, 90)
        Me.TB_ModbusReg_Param_42.Name = "TB_ModbusReg_Param_42"
        Me.TB_ModbusReg_Param_42.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_42.TabIndex = 130
        Me.TB_ModbusReg_Param_42.Text = "0"
        '
        'TB_ModbusReg_Param_41
        '
        Me.TB_ModbusReg_Param_41.Location = New System.Drawing.Point(420, 72)
        Me.TB_ModbusReg_Param_41.Name = "TB_ModbusReg_Param_41"
        Me.TB_ModbusReg_Param_41.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_41.TabIndex = 129
        Me.TB_ModbusReg_Param_41.Text = "0"
        '
        'TB_ModbusReg_Param_40
        '
        Me.TB_ModbusReg_Param_40.Location = New System.Drawing.Point(420, 54)
        Me.TB_ModbusReg_Param_40.Name = "TB_ModbusReg_Param_40"
        Me.TB_ModbusReg_Param_40.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_40.TabIndex = 128
        Me.TB_ModbusReg_Param_40.Text = "0"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(420, 4)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(31, 13)
        Me.Label138.TabIndex = 125
        Me.Label138.Text = "Total"
        '
        'TB_ModbusReg_Param_36
        '
        Me.TB_ModbusReg_Param_36.Location = New System.Drawing.Point(420, 298)
        Me.TB_ModbusReg_Param_36.Name = "TB_ModbusReg_Param_36"
        Me.TB_ModbusReg_Param_36.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_36.TabIndex = 124
        Me.TB_ModbusReg_Param_36.Text = "0"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(500, 300)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(14, 13)
        Me.Label133.TabIndex = 123
        Me.Label133.Text = "C"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(320, 300)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(67, 13)
        Me.Label134.TabIndex = 122
        Me.Label134.Text = "Temperature"
        '
        'TB_ModbusReg_Param_24
        '
        Me.TB_ModbusReg_Param_24.Location = New System.Drawing.Point(320, 198)
        Me.TB_ModbusReg_Param_24.Name = "TB_ModbusReg_Param_24"
        Me.TB_ModbusReg_Param_24.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_24.TabIndex = 121
        Me.TB_ModbusReg_Param_24.Text = "0"
        '
        'TB_ModbusReg_Param_12
        '
        Me.TB_ModbusReg_Param_12.Location = New System.Drawing.Point(220, 198)
        Me.TB_ModbusReg_Param_12.Name = "TB_ModbusReg_Param_12"
        Me.TB_ModbusReg_Param_12.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_12.TabIndex = 120
        Me.TB_ModbusReg_Param_12.Text = "0"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(500, 200)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(44, 13)
        Me.Label115.TabIndex = 119
        Me.Label115.Text = "Degees"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(5, 200)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(106, 13)
        Me.Label132.TabIndex = 118
        Me.Label132.Text = "Voltage Phase Angle"
        '
        'TB_ModbusReg_Param_35
        '
        Me.TB_ModbusReg_Param_35.Location = New System.Drawing.Point(320, 180)
        Me.TB_ModbusReg_Param_35.Name = "TB_ModbusReg_Param_35"
        Me.TB_ModbusReg_Param_35.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_35.TabIndex = 117
        Me.TB_ModbusReg_Param_35.Text = "0"
        '
        'TB_ModbusReg_Param_34
        '
        Me.TB_ModbusReg_Param_34.Location = New System.Drawing.Point(320, 162)
        Me.TB_ModbusReg_Param_34.Name = "TB_ModbusReg_Param_34"
        Me.TB_ModbusReg_Param_34.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_34.TabIndex = 116
        Me.TB_ModbusReg_Param_34.Text = "0"
        '
        'TB_ModbusReg_Param_33
        '
        Me.TB_ModbusReg_Param_33.Location = New System.Drawing.Point(320, 144)
        Me.TB_ModbusReg_Param_33.Name = "TB_ModbusReg_Param_33"
        Me.TB_ModbusReg_Param_33.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_33.TabIndex = 115
        Me.TB_ModbusReg_Param_33.Text = "0"
        '
        'TB_ModbusReg_Param_32
        '
        Me.TB_ModbusReg_Param_32.Location = New System.Drawing.Point(320, 126)
        Me.TB_ModbusReg_Param_32.Name = "TB_ModbusReg_Param_32"
        Me.TB_ModbusReg_Param_32.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_32.TabIndex = 114
        Me.TB_ModbusReg_Param_32.Text = "0"
        '
        'TB_ModbusReg_Param_31
        '
        Me.TB_ModbusReg_Param_31.Location = New System.Drawing.Point(320, 108)
        Me.TB_ModbusReg_Param_31.Name = "TB_ModbusReg_Param_31"
        Me.TB_ModbusReg_Param_31.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_31.TabIndex = 113
        Me.TB_ModbusReg_Param_31.Text = "0"
        '
        'TB_ModbusReg_Param_30
        '
        Me.TB_ModbusReg_Param_30.Location = New System.Drawing.Point(320, 90)
        Me.TB_ModbusReg_Param_30.Name = "TB_ModbusReg_Param_30"
        Me.TB_ModbusReg_Param_30.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_30.TabIndex = 112
        Me.TB_ModbusReg_Param_30.Text = "0"
        '
        'TB_ModbusReg_Param_29
        '
        Me.TB_ModbusReg_Param_29.Location = New System.Drawing.Point(320, 72)
        Me.TB_ModbusReg_Param_29.Name = "TB_ModbusReg_Param_29"
        Me.TB_ModbusReg_Param_29.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_29.TabIndex = 111
        Me.TB_ModbusReg_Param_29.Text = "0"
        '
        'TB_ModbusReg_Param_28
        '
        Me.TB_ModbusReg_Param_28.Location = New System.Drawing.Point(320, 54)
        Me.TB_ModbusReg_Param_28.Name = "TB_ModbusReg_Param_28"
        Me.TB_ModbusReg_Param_28.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_28.TabIndex = 110
        Me.TB_ModbusReg_Param_28.Text = "0"
        '
        'TB_ModbusReg_Param_27
        '
        Me.TB_ModbusReg_Param_27.Location = New System.Drawing.Point(320, 36)
        Me.TB_ModbusReg_Param_27.Name = "TB_ModbusReg_Param_27"
        Me.TB_ModbusReg_Param_27.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_27.TabIndex = 109
        Me.TB_ModbusReg_Param_27.Text = "0"
        '
        'TB_ModbusReg_Param_26
        '
        Me.TB_ModbusReg_Param_26.Location = New System.Drawing.Point(320, 18)
        Me.TB_ModbusReg_Param_26.Name = "TB_ModbusReg_Param_26"
        Me.TB_ModbusReg_Param_26.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_26.TabIndex = 108
        Me.TB_ModbusReg_Param_26.Text = "0"
        '
        'TB_ModbusReg_Param_23
        '
        Me.TB_ModbusReg_Param_23.Location = New System.Drawing.Point(220, 180)
        Me.TB_ModbusReg_Param_23.Name = "TB_ModbusReg_Param_23"
        Me.TB_ModbusReg_Param_23.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_23.TabIndex = 106
        Me.TB_ModbusReg_Param_23.Text = "0"
        '
        'TB_ModbusReg_Param_22
        '
        Me.TB_ModbusReg_Param_22.Location = New System.Drawing.Point(220, 162)
        Me.TB_ModbusReg_Param_22.Name = "TB_ModbusReg_Param_22"
        Me.TB_ModbusReg_Param_22.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_22.TabIndex = 105
        Me.TB_ModbusReg_Param_22.Text = "0"
        '
        'TB_ModbusReg_Param_21
        '
        Me.TB_ModbusReg_Param_21.Location = New System.Drawing.Point(220, 144)
        Me.TB_ModbusReg_Param_21.Name = "TB_ModbusReg_Param_21"
        Me.TB_ModbusReg_Param_21.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_21.TabIndex = 104
        Me.TB_ModbusReg_Param_21.Text = "0"
        '
        'TB_ModbusReg_Param_20
        '
        Me.TB_ModbusReg_Param_20.Location = New System.Drawing.Point(220, 126)
        Me.TB_ModbusReg_Param_20.Name = "TB_ModbusReg_Param_20"
        Me.TB_ModbusReg_Param_20.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_20.TabIndex = 103
        Me.TB_ModbusReg_Param_20.Text = "0"
        '
        'TB_ModbusReg_Param_19
        '
        Me.TB_ModbusReg_Param_19.Location = New System.Drawing.Point(220, 108)
        Me.TB_ModbusReg_Param_19.Name = "TB_ModbusReg_Param_19"
        Me.TB_ModbusReg_Param_19.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_19.TabIndex = 102
        Me.TB_ModbusReg_Param_19.Text = "0"
        '
        'TB_ModbusReg_Param_18
        '
        Me.TB_ModbusReg_Param_18.Location = New System.Drawing.Point(220, 90)
        Me.TB_ModbusReg_Param_18.Name = "TB_ModbusReg_Param_18"
        Me.TB_ModbusReg_Param_18.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_18.TabIndex = 101
        Me.TB_ModbusReg_Param_18.Text = "0"
        '
        'TB_ModbusReg_Param_17
        '
        Me.TB_ModbusReg_Param_17.Location = New System.Drawing.Point(220, 72)
        Me.TB_ModbusReg_Param_17.Name = "TB_ModbusReg_Param_17"
        Me.TB_ModbusReg_Param_17.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_17.TabIndex = 100
        Me.TB_ModbusReg_Param_17.Text = "0"
        '
        'TB_ModbusReg_Param_16
        '
        Me.TB_ModbusReg_Param_16.Location = New System.Drawing.Point(220, 54)
        Me.TB_ModbusReg_Param_16.Name = "TB_ModbusReg_Param_16"
        Me.TB_ModbusReg_Param_16.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_16.TabIndex = 99
        Me.TB_ModbusReg_Param_16.Text = "0"
        '
        'TB_ModbusReg_Param_15
        '
        Me.TB_ModbusReg_Param_15.Location = New System.Drawing.Point(220, 36)
        Me.TB_ModbusReg_Param_15.Name = "TB_ModbusReg_Param_15"
        Me.TB_ModbusReg_Param_15.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_15.TabIndex = 98
        Me.TB_ModbusReg_Param_15.Text = "0"
        '
        'TB_ModbusReg_Param_14
        '
        Me.TB_ModbusReg_Param_14.Location = New System.Drawing.Point(220, 18)
        Me.TB_ModbusReg_Param_14.Name = "TB_ModbusReg_Param_14"
        Me.TB_ModbusReg_Param_14.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_14.TabIndex = 97
        Me.TB_ModbusReg_Param_14.Text = "0"
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(320, 4)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(19, 13)
        Me.Label217.TabIndex = 95
        Me.Label217.Text = "L3"
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(220, 4)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(19, 13)
        Me.Label216.TabIndex = 94
        Me.Label216.Text = "L2"
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(120, 4)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(19, 13)
        Me.Label215.TabIndex = 93
        Me.Label215.Text = "L1"
        '
        'TB_ModbusReg_Param_25
        '
        Me.TB_ModbusReg_Param_25.Location = New System.Drawing.Point(120, 266)
        Me.TB_ModbusReg_Param_25.Name = "TB_ModbusReg_Param_25"
        Me.TB_ModbusReg_Param_25.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_25.TabIndex = 92
        Me.TB_ModbusReg_Param_25.Text = "0"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(200, 268)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(14, 13)
        Me.Label188.TabIndex = 91
        Me.Label188.Text = "V"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(5, 268)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(60, 13)
        Me.Label198.TabIndex = 90
        Me.Label198.Text = "L3-L1 Volts"
        '
        'TB_ModbusReg_Param_13
        '
        Me.TB_ModbusReg_Param_13.Location = New System.Drawing.Point(120, 248)
        Me.TB_ModbusReg_Param_13.Name = "TB_ModbusReg_Param_13"
        Me.TB_ModbusReg_Param_13.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_13.TabIndex = 89
        Me.TB_ModbusReg_Param_13.Text = "0"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(200, 250)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(14, 13)
        Me.Label139.TabIndex = 88
        Me.Label139.Text = "V"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(5, 250)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(60, 13)
        Me.Label182.TabIndex = 87
        Me.Label182.Text = "L2-L3 Volts"
        '
        'TB_ModbusReg_Param_11
        '
        Me.TB_ModbusReg_Param_11.Location = New System.Drawing.Point(120, 180)
        Me.TB_ModbusReg_Param_11.Name = "TB_ModbusReg_Param_11"
        Me.TB_ModbusReg_Param_11.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_11.TabIndex = 78
        Me.TB_ModbusReg_Param_11.Text = "0"
        '
        'TB_ModbusReg_Param_10
        '
        Me.TB_ModbusReg_Param_10.Location = New System.Drawing.Point(120, 162)
        Me.TB_ModbusReg_Param_10.Name = "TB_ModbusReg_Param_10"
        Me.TB_ModbusReg_Param_10.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_10.TabIndex = 77
        Me.TB_ModbusReg_Param_10.Text = "0"
        '
        'TB_ModbusReg_Param_9
        '
        Me.TB_ModbusReg_Param_9.Location = New System.Drawing.Point(120, 144)
        Me.TB_ModbusReg_Param_9.Name = "TB_ModbusReg_Param_9"
        Me.TB_ModbusReg_Param_9.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_9.TabIndex = 76
        Me.TB_ModbusReg_Param_9.Text = "0"
        '
        'TB_ModbusReg_Param_8
        '
        Me.TB_ModbusReg_Param_8.Location = New System.Drawing.Point(120, 126)
        Me.TB_ModbusReg_Param_8.Name = "TB_ModbusReg_Param_8"
        Me.TB_ModbusReg_Param_8.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_8.TabIndex = 75
        Me.TB_ModbusReg_Param_8.Text = "0"
        '
        'TB_ModbusReg_Param_7
        '
        Me.TB_ModbusReg_Param_7.Location = New System.Drawing.Point(120, 108)
        Me.TB_ModbusReg_Param_7.Name = "TB_ModbusReg_Param_7"
        Me.TB_ModbusReg_Param_7.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_7.TabIndex = 74
        Me.TB_ModbusReg_Param_7.Text = "0"
        '
        'TB_ModbusReg_Param_6
        '
        Me.TB_ModbusReg_Param_6.Location = New System.Drawing.Point(120, 90)
        Me.TB_ModbusReg_Param_6.Name = "TB_ModbusReg_Param_6"
        Me.TB_ModbusReg_Param_6.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_6.TabIndex = 73
        Me.TB_ModbusReg_Param_6.Text = "0"
        '
        'TB_ModbusReg_Param_5
        '
        Me.TB_ModbusReg_Param_5.Location = New System.Drawing.Point(120, 72)
        Me.TB_ModbusReg_Param_5.Name = "TB_ModbusReg_Param_5"
        Me.TB_ModbusReg_Param_5.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_5.TabIndex = 72
        Me.TB_ModbusReg_Param_5.Text = "0"
        '
        'TB_ModbusReg_Param_4
        '
        Me.TB_ModbusReg_Param_4.Location = New System.Drawing.Point(120, 54)
        Me.TB_ModbusReg_Param_4.Name = "TB_ModbusReg_Param_4"
        Me.TB_ModbusReg_Param_4.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_4.TabIndex = 71
        Me.TB_ModbusReg_Param_4.Text = "0"
        '
        'TB_ModbusReg_Param_3
        '
        Me.TB_ModbusReg_Param_3.Location = New System.Drawing.Point(120, 36)
        Me.TB_ModbusReg_Param_3.Name = "TB_ModbusReg_Param_3"
        Me.TB_ModbusReg_Param_3.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_3.TabIndex = 70
        Me.TB_ModbusReg_Param_3.Text = "0"
        '
        'TB_ModbusReg_Param_2
        '
        Me.TB_ModbusReg_Param_2.Location = New System.Drawing.Point(120, 18)
        Me.TB_ModbusReg_Param_2.Name = "TB_ModbusReg_Param_2"
        Me.TB_ModbusReg_Param_2.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_2.TabIndex = 69
        Me.TB_ModbusReg_Param_2.Text = "0"
        '
        'TB_ModbusReg_Param_1
        '
        Me.TB_ModbusReg_Param_1.Location = New System.Drawing.Point(120, 230)
        Me.TB_ModbusReg_Param_1.Name = "TB_ModbusReg_Param_1"
        Me.TB_ModbusReg_Param_1.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_1.TabIndex = 68
        Me.TB_ModbusReg_Param_1.Text = "0"
        '
        'TB_ModbusReg_Param_0
        '
        Me.TB_ModbusReg_Param_0.Location = New System.Drawing.Point(120, 298)
        Me.TB_ModbusReg_Param_0.Name = "TB_ModbusReg_Param_0"
        Me.TB_ModbusReg_Param_0.Size = New System.Drawing.Size(78, 20)
        Me.TB_ModbusReg_Param_0.TabIndex = 67
        Me.TB_ModbusReg_Param_0.Text = "0"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(200, 300)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(20, 13)
        Me.Label110.TabIndex = 66
        Me.Label110.Text = "Hz"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(200, 232)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(14, 13)
        Me.Label114.TabIndex = 65
        Me.Label114.Text = "V"
        '
        'LB_ModbusDiag_VLN
        '
        Me.LB_ModbusDiag_VLN.AutoSize = True
        Me.LB_ModbusDiag_VLN.Location = New System.Drawing.Point(500, 20)
        Me.LB_ModbusDiag_VLN.Name = "LB_ModbusDiag_VLN"
        Me.LB_ModbusDiag_VLN.Size = New System.Drawing.Size(14, 13)
        Me.LB_ModbusDiag_VLN.TabIndex = 64
        Me.LB_ModbusDiag_VLN.Text = "V"
        '
        'LB_ModbusDiag_A
        '
        Me.LB_ModbusDiag_A.AutoSize = True
        Me.LB_ModbusDiag_A.Location = New System.Drawing.Point(500, 38)
        Me.LB_ModbusDiag_A.Name = "LB_ModbusDiag_A"
        Me.LB_ModbusDiag_A.Size = New System.Drawing.Size(14, 13)
        Me.LB_ModbusDiag_A.TabIndex = 63
        Me.LB_ModbusDiag_A.Text = "A"
        '
        'LB_ModbusDiag_W
        '
        Me.LB_ModbusDiag_W.AutoSize = True
        Me.LB_ModbusDiag_W.Location = New System.Drawing.Point(500, 56)
        Me.LB_ModbusDiag_W.Name = "LB_ModbusDiag_W"
        Me.LB_ModbusDiag_W.Size = New System.Drawing.Size(18, 13)
        Me.LB_ModbusDiag_W.TabIndex = 62
        Me.LB_ModbusDiag_W.Text = "W"
        '
        'LB_ModbusDiag_VA
        '
        Me.LB_ModbusDiag_VA.AutoSize = True
        Me.LB_ModbusDiag_VA.Location = New System.Drawing.Point(500, 74)
        Me.LB_ModbusDiag_VA.Name = "LB_ModbusDiag_VA"
        Me.LB_ModbusDiag_VA.Size = New System.Drawing.Size(21, 13)
        Me.LB_ModbusDiag_VA.TabIndex = 60
        Me.LB_ModbusDiag_VA.Text = "VA"
        '
        'LB_ModbusDiag_VAR
        '
        Me.LB_ModbusDiag_VAR.AutoSize = True
        Me.LB_ModbusDiag_VAR.Location = New System.Drawing.Point(500, 92)
        Me.LB_ModbusDiag_VAR.Name = "LB_ModbusDiag_VAR"
        Me.LB_ModbusDiag_VAR.Size = New System.Drawing.Size(24, 13)
        Me.LB_ModbusDiag_VAR.TabIndex = 59
        Me.LB_ModbusDiag_VAR.Text = "VAr"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(500, 110)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(44, 13)
        Me.Label201.TabIndex = 58
        Me.Label201.Text = "Degees"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(500, 128)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(15, 13)
        Me.Label202.TabIndex = 57
        Me.Label202.Text = "%"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(500, 146)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(15, 13)
        Me.Label203.TabIndex = 56
        Me.Label203.Text = "%"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(500, 164)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(15, 13)
        Me.Label204.TabIndex = 55
        Me.Label204.Text = "%"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(500, 182)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(15, 13)
        Me.Label205.TabIndex = 54
        Me.Label205.Text = "%"
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(5, 300)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(57, 13)
        Me.Label214.TabIndex = 43
        Me.Label214.Text = "Frequency"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(5, 232)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(60, 13)
        Me.Label194.TabIndex = 23
        Me.Label194.Text = "L1-L2 Volts"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(5, 20)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(43, 13)
        Me.Label193.TabIndex = 22
        Me.Label193.Text = "Voltage"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(5, 38)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(41, 13)
        Me.Label192.TabIndex = 21
        Me.Label192.Text = "Current"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(5, 56)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(70, 13)
        Me.Label191.TabIndex = 20
        Me.Label191.Text = "Active Power"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(5, 74)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(83, 13)
        Me.Label187.TabIndex = 18
        Me.Label187.Text = "Apparent Power"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(5, 92)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(82, 13)
        Me.Label186.TabIndex = 17
        Me.Label186.Text = "Reactive power"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(5, 110)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(104, 13)
        Me.Label185.TabIndex = 16
        Me.Label185.Text = "Current Phase Angle"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(5, 128)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(70, 13)
        Me.Label184.TabIndex = 15
        Me.Label184.Text = "Power Factor"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(5, 146)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(69, 13)
        Me.Label183.TabIndex = 14
        Me.Label183.Text = "Voltage THD"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(5, 164)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(67, 13)
        Me.Label181.TabIndex = 12
        Me.Label181.Text = "Current THD"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(5, 182)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(84, 13)
        Me.Label180.TabIndex = 11
        Me.Label180.Text = "Percentage max"
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_None)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_6)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_5)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_2)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_4)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_3)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_20)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_19)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_18)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_17)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_16)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_15)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_14)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_13)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_12)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_11)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_10)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_9)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_8)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_7)
        Me.Panel39.Controls.Add(Me.RB_ModbusReg_CommPort_1)
        Me.Panel39.Location = New System.Drawing.Point(20, 40)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(57, 323)
        Me.Panel39.TabIndex = 39
        '
        'RB_ModbusReg_CommPort_None
        '
        Me.RB_ModbusReg_CommPort_None.AutoSize = True
        Me.RB_ModbusReg_CommPort_None.Checked = True
        Me.RB_ModbusReg_CommPort_None.Location = New System.Drawing.Point(5, 305)
        Me.RB_ModbusReg_CommPort_None.Name = "RB_ModbusReg_CommPort_None"
        Me.RB_ModbusReg_CommPort_None.Size = New System.Drawing.Size(51, 17)
        Me.RB_ModbusReg_CommPort_None.TabIndex = 20
        Me.RB_ModbusReg_CommPort_None.TabStop = True
        Me.RB_ModbusReg_CommPort_None.Text = "None"
        Me.RB_ModbusReg_CommPort_None.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_6
        '
        Me.RB_ModbusReg_CommPort_6.AutoSize = True
        Me.RB_ModbusReg_CommPort_6.Location = New System.Drawing.Point(5, 80)
        Me.RB_ModbusReg_CommPort_6.Name = "RB_ModbusReg_CommPort_6"
        Me.RB_ModbusReg_CommPort_6.Size = New System.Drawing.Size(31, 17)
        Me.RB_ModbusReg_CommPort_6.TabIndex = 19
        Me.RB_ModbusReg_CommPort_6.Text = "6"
        Me.RB_ModbusReg_CommPort_6.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_5
        '
        Me.RB_ModbusReg_CommPort_5.AutoSize = True
        Me.RB_ModbusReg_CommPort_5.Location = New System.Drawing.Point(5, 65)
        Me.RB_ModbusReg_CommPort_5.Name = "RB_ModbusReg_CommPort_5"
        Me.RB_ModbusReg_CommPort_5.Size = New System.Drawing.Size(31, 17)
        Me.RB_ModbusReg_CommPort_5.TabIndex = 18
        Me.RB_ModbusReg_CommPort_5.Text = "5"
        Me.RB_ModbusReg_CommPort_5.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_2
        '
        Me.RB_ModbusReg_CommPort_2.AutoSize = True
        Me.RB_ModbusReg_CommPort_2.Location = New System.Drawing.Point(5, 20)
        Me.RB_ModbusReg_CommPort_2.Name = "RB_ModbusReg_CommPort_2"
        Me.RB_ModbusReg_CommPort_2.Size = New System.Drawing.Size(31, 17)
        Me.RB_ModbusReg_CommPort_2.TabIndex = 17
        Me.RB_ModbusReg_CommPort_2.Text = "2"
        Me.RB_ModbusReg_CommPort_2.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_4
        '
        Me.RB_ModbusReg_CommPort_4.AutoSize = True
        Me.RB_ModbusReg_CommPort_4.Location = New System.Drawing.Point(5, 50)
        Me.RB_ModbusReg_CommPort_4.Name = "RB_ModbusReg_CommPort_4"
        Me.RB_ModbusReg_CommPort_4.Size = New System.Drawing.Size(31, 17)
        Me.RB_ModbusReg_CommPort_4.TabIndex = 16
        Me.RB_ModbusReg_CommPort_4.Text = "4"
        Me.RB_ModbusReg_CommPort_4.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_3
        '
        Me.RB_ModbusReg_CommPort_3.AutoSize = True
        Me.RB_ModbusReg_CommPort_3.Location = New System.Drawing.Point(5, 35)
        Me.RB_ModbusReg_CommPort_3.Name = "RB_ModbusReg_CommPort_3"
        Me.RB_ModbusReg_CommPort_3.Size = New System.Drawing.Size(31, 17)
        Me.RB_ModbusReg_CommPort_3.TabIndex = 15
        Me.RB_ModbusReg_CommPort_3.Text = "3"
        Me.RB_ModbusReg_CommPort_3.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_20
        '
        Me.RB_ModbusReg_CommPort_20.AutoSize = True
        Me.RB_ModbusReg_CommPort_20.Location = New System.Drawing.Point(5, 290)
        Me.RB_ModbusReg_CommPort_20.Name = "RB_ModbusReg_CommPort_20"
        Me.RB_ModbusReg_CommPort_20.Size = New System.Drawing.Size(37, 17)
        Me.RB_ModbusReg_CommPort_20.TabIndex = 14
        Me.RB_ModbusReg_CommPort_20.Text = "20"
        Me.RB_ModbusReg_CommPort_20.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_19
        '
        Me.RB_ModbusReg_CommPort_19.AutoSize = True
        Me.RB_ModbusReg_CommPort_19.Location = New System.Drawing.Point(5, 275)
        Me.RB_ModbusReg_CommPort_19.Name = "RB_ModbusReg_CommPort_19"
        Me.RB_ModbusReg_CommPort_19.Size = New System.Drawing.Size(37, 17)
        Me.RB_ModbusReg_CommPort_19.TabIndex = 13
        Me.RB_ModbusReg_CommPort_19.Text = "19"
        Me.RB_ModbusReg_CommPort_19.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_18
        '
        Me.RB_ModbusReg_CommPort_18.AutoSize = True
    End Sub

End Class
