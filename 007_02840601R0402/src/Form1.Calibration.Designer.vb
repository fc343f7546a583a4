Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Me.RB_ModbusReg_CommPort_18.Location = New System.Drawing.Point(5, 260)
        Me.RB_ModbusReg_CommPort_18.Name = "RB_ModbusReg_CommPort_18"
        Me.RB_ModbusReg_CommPort_18.Size = New System.Drawing.Size(37, 17)
        Me.RB_ModbusReg_CommPort_18.TabIndex = 12
        Me.RB_ModbusReg_CommPort_18.Text = "18"
        Me.RB_ModbusReg_CommPort_18.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_17
        '
        Me.RB_ModbusReg_CommPort_17.AutoSize = True
        Me.RB_ModbusReg_CommPort_17.Location = New System.Drawing.Point(5, 245)
        Me.RB_ModbusReg_CommPort_17.Name = "RB_ModbusReg_CommPort_17"
        Me.RB_ModbusReg_CommPort_17.Size = New System.Drawing.Size(37, 17)
        Me.RB_ModbusReg_CommPort_17.TabIndex = 11
        Me.RB_ModbusReg_CommPort_17.Text = "17"
        Me.RB_ModbusReg_CommPort_17.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_16
        '
        Me.RB_ModbusReg_CommPort_16.AutoSize = True
        Me.RB_ModbusReg_CommPort_16.Location = New System.Drawing.Point(5, 230)
        Me.RB_ModbusReg_CommPort_16.Name = "RB_ModbusReg_CommPort_16"
        Me.RB_ModbusReg_CommPort_16.Size = New System.Drawing.Size(37, 17)
        Me.RB_ModbusReg_CommPort_16.TabIndex = 10
        Me.RB_ModbusReg_CommPort_16.Text = "16"
        Me.RB_ModbusReg_CommPort_16.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_15
        '
        Me.RB_ModbusReg_CommPort_15.AutoSize = True
        Me.RB_ModbusReg_CommPort_15.Location = New System.Drawing.Point(5, 215)
        Me.RB_ModbusReg_CommPort_15.Name = "RB_ModbusReg_CommPort_15"
        Me.RB_ModbusReg_CommPort_15.Size = New System.Drawing.Size(37, 17)
        Me.RB_ModbusReg_CommPort_15.TabIndex = 9
        Me.RB_ModbusReg_CommPort_15.Text = "15"
        Me.RB_ModbusReg_CommPort_15.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_14
        '
        Me.RB_ModbusReg_CommPort_14.AutoSize = True
        Me.RB_ModbusReg_CommPort_14.Location = New System.Drawing.Point(5, 200)
        Me.RB_ModbusReg_CommPort_14.Name = "RB_ModbusReg_CommPort_14"
        Me.RB_ModbusReg_CommPort_14.Size = New System.Drawing.Size(37, 17)
        Me.RB_ModbusReg_CommPort_14.TabIndex = 8
        Me.RB_ModbusReg_CommPort_14.Text = "14"
        Me.RB_ModbusReg_CommPort_14.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_13
        '
        Me.RB_ModbusReg_CommPort_13.AutoSize = True
        Me.RB_ModbusReg_CommPort_13.Location = New System.Drawing.Point(5, 185)
        Me.RB_ModbusReg_CommPort_13.Name = "RB_ModbusReg_CommPort_13"
        Me.RB_ModbusReg_CommPort_13.Size = New System.Drawing.Size(37, 17)
        Me.RB_ModbusReg_CommPort_13.TabIndex = 7
        Me.RB_ModbusReg_CommPort_13.Text = "13"
        Me.RB_ModbusReg_CommPort_13.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_12
        '
        Me.RB_ModbusReg_CommPort_12.AutoSize = True
        Me.RB_ModbusReg_CommPort_12.Location = New System.Drawing.Point(5, 170)
        Me.RB_ModbusReg_CommPort_12.Name = "RB_ModbusReg_CommPort_12"
        Me.RB_ModbusReg_CommPort_12.Size = New System.Drawing.Size(37, 17)
        Me.RB_ModbusReg_CommPort_12.TabIndex = 6
        Me.RB_ModbusReg_CommPort_12.Text = "12"
        Me.RB_ModbusReg_CommPort_12.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_11
        '
        Me.RB_ModbusReg_CommPort_11.AutoSize = True
        Me.RB_ModbusReg_CommPort_11.Location = New System.Drawing.Point(5, 155)
        Me.RB_ModbusReg_CommPort_11.Name = "RB_ModbusReg_CommPort_11"
        Me.RB_ModbusReg_CommPort_11.Size = New System.Drawing.Size(37, 17)
        Me.RB_ModbusReg_CommPort_11.TabIndex = 5
        Me.RB_ModbusReg_CommPort_11.Text = "11"
        Me.RB_ModbusReg_CommPort_11.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_10
        '
        Me.RB_ModbusReg_CommPort_10.AutoSize = True
        Me.RB_ModbusReg_CommPort_10.Location = New System.Drawing.Point(5, 140)
        Me.RB_ModbusReg_CommPort_10.Name = "RB_ModbusReg_CommPort_10"
        Me.RB_ModbusReg_CommPort_10.Size = New System.Drawing.Size(37, 17)
        Me.RB_ModbusReg_CommPort_10.TabIndex = 4
        Me.RB_ModbusReg_CommPort_10.Text = "10"
        Me.RB_ModbusReg_CommPort_10.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_9
        '
        Me.RB_ModbusReg_CommPort_9.AutoSize = True
        Me.RB_ModbusReg_CommPort_9.Location = New System.Drawing.Point(5, 125)
        Me.RB_ModbusReg_CommPort_9.Name = "RB_ModbusReg_CommPort_9"
        Me.RB_ModbusReg_CommPort_9.Size = New System.Drawing.Size(31, 17)
        Me.RB_ModbusReg_CommPort_9.TabIndex = 3
        Me.RB_ModbusReg_CommPort_9.Text = "9"
        Me.RB_ModbusReg_CommPort_9.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_8
        '
        Me.RB_ModbusReg_CommPort_8.AutoSize = True
        Me.RB_ModbusReg_CommPort_8.Location = New System.Drawing.Point(5, 110)
        Me.RB_ModbusReg_CommPort_8.Name = "RB_ModbusReg_CommPort_8"
        Me.RB_ModbusReg_CommPort_8.Size = New System.Drawing.Size(31, 17)
        Me.RB_ModbusReg_CommPort_8.TabIndex = 2
        Me.RB_ModbusReg_CommPort_8.Text = "8"
        Me.RB_ModbusReg_CommPort_8.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_7
        '
        Me.RB_ModbusReg_CommPort_7.AutoSize = True
        Me.RB_ModbusReg_CommPort_7.Location = New System.Drawing.Point(5, 95)
        Me.RB_ModbusReg_CommPort_7.Name = "RB_ModbusReg_CommPort_7"
        Me.RB_ModbusReg_CommPort_7.Size = New System.Drawing.Size(31, 17)
        Me.RB_ModbusReg_CommPort_7.TabIndex = 1
        Me.RB_ModbusReg_CommPort_7.Text = "7"
        Me.RB_ModbusReg_CommPort_7.UseVisualStyleBackColor = True
        '
        'RB_ModbusReg_CommPort_1
        '
        Me.RB_ModbusReg_CommPort_1.AutoSize = True
        Me.RB_ModbusReg_CommPort_1.Location = New System.Drawing.Point(5, 5)
        Me.RB_ModbusReg_CommPort_1.Name = "RB_ModbusReg_CommPort_1"
        Me.RB_ModbusReg_CommPort_1.Size = New System.Drawing.Size(31, 17)
        Me.RB_ModbusReg_CommPort_1.TabIndex = 0
        Me.RB_ModbusReg_CommPort_1.Text = "1"
        Me.RB_ModbusReg_CommPort_1.UseVisualStyleBackColor = True
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label108.Location = New System.Drawing.Point(20, 20)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(97, 20)
        Me.Label108.TabIndex = 38
        Me.Label108.Text = "Comm Port"
        '
        'TabPageCal
        '
        Me.TabPageCal.Controls.Add(Me.CB_NoUsbCon)
        Me.TabPageCal.Controls.Add(Me.CB_Disp_TestMode)
        Me.TabPageCal.Controls.Add(Me.GroupBox17)
        Me.TabPageCal.Controls.Add(Me.CtrlB_Cal_Ram2Rom)
        Me.TabPageCal.Controls.Add(Me.CtrlB_Cal_Rom2Ram)
        Me.TabPageCal.Controls.Add(Me.CtrlB_Cal_WriteCal)
        Me.TabPageCal.Controls.Add(Me.CtrlB_Cal_ReadCal)
        Me.TabPageCal.Controls.Add(Me.Label143)
        Me.TabPageCal.Controls.Add(Me.Label107)
        Me.TabPageCal.Controls.Add(Me.GroupBox30)
        Me.TabPageCal.Location = New System.Drawing.Point(4, 22)
        Me.TabPageCal.Name = "TabPageCal"
        Me.TabPageCal.Size = New System.Drawing.Size(811, 435)
        Me.TabPageCal.TabIndex = 16
        Me.TabPageCal.Text = "Calibration"
        Me.TabPageCal.UseVisualStyleBackColor = True
        '
        'CB_NoUsbCon
        '
        Me.CB_NoUsbCon.AutoSize = True
        Me.CB_NoUsbCon.Location = New System.Drawing.Point(630, 354)
        Me.CB_NoUsbCon.Name = "CB_NoUsbCon"
        Me.CB_NoUsbCon.Size = New System.Drawing.Size(155, 17)
        Me.CB_NoUsbCon.TabIndex = 65
        Me.CB_NoUsbCon.Text = "Report No USB Connected"
        Me.CB_NoUsbCon.UseVisualStyleBackColor = True
        '
        'CB_Disp_TestMode
        '
        Me.CB_Disp_TestMode.AutoSize = True
        Me.CB_Disp_TestMode.Location = New System.Drawing.Point(630, 336)
        Me.CB_Disp_TestMode.Name = "CB_Disp_TestMode"
        Me.CB_Disp_TestMode.Size = New System.Drawing.Size(114, 17)
        Me.CB_Disp_TestMode.TabIndex = 64
        Me.CB_Disp_TestMode.Text = "Display Test Mode"
        Me.CB_Disp_TestMode.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox17.Controls.Add(Me.TB_Cal_M_SN4)
        Me.GroupBox17.Controls.Add(Me.TB_Cal_M_SN3)
        Me.GroupBox17.Controls.Add(Me.TB_Cal_M_SN2)
        Me.GroupBox17.Controls.Add(Me.TB_Cal_M_SN1)
        Me.GroupBox17.Controls.Add(Me.Label179)
        Me.GroupBox17.Controls.Add(Me.Label189)
        Me.GroupBox17.Controls.Add(Me.TB_Cal_M_DACO)
        Me.GroupBox17.Controls.Add(Me.Label190)
        Me.GroupBox17.Controls.Add(Me.TB_Cal_M_DACS)
        Me.GroupBox17.Location = New System.Drawing.Point(20, 370)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(604, 40)
        Me.GroupBox17.TabIndex = 62
        Me.GroupBox17.TabStop = False
        '
        'TB_Cal_M_SN4
        '
        Me.TB_Cal_M_SN4.Location = New System.Drawing.Point(485, 15)
        Me.TB_Cal_M_SN4.Name = "TB_Cal_M_SN4"
        Me.TB_Cal_M_SN4.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_M_SN4.TabIndex = 37
        '
        'TB_Cal_M_SN3
        '
        Me.TB_Cal_M_SN3.Location = New System.Drawing.Point(445, 15)
        Me.TB_Cal_M_SN3.Name = "TB_Cal_M_SN3"
        Me.TB_Cal_M_SN3.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_M_SN3.TabIndex = 36
        '
        'TB_Cal_M_SN2
        '
        Me.TB_Cal_M_SN2.Location = New System.Drawing.Point(405, 15)
        Me.TB_Cal_M_SN2.Name = "TB_Cal_M_SN2"
        Me.TB_Cal_M_SN2.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_M_SN2.TabIndex = 35
        '
        'TB_Cal_M_SN1
        '
        Me.TB_Cal_M_SN1.Location = New System.Drawing.Point(365, 15)
        Me.TB_Cal_M_SN1.Name = "TB_Cal_M_SN1"
        Me.TB_Cal_M_SN1.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_M_SN1.TabIndex = 34
        '
        'Label179
        '
        Me.Label179.Location = New System.Drawing.Point(290, 20)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(74, 13)
        Me.Label179.TabIndex = 55
        Me.Label179.Text = "Serial Number"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label189
        '
        Me.Label189.Location = New System.Drawing.Point(150, 20)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(60, 13)
        Me.Label189.TabIndex = 42
        Me.Label189.Text = "DAC Offset"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_M_DACO
        '
        Me.TB_Cal_M_DACO.Location = New System.Drawing.Point(210, 15)
        Me.TB_Cal_M_DACO.Name = "TB_Cal_M_DACO"
        Me.TB_Cal_M_DACO.Size = New System.Drawing.Size(75, 20)
        Me.TB_Cal_M_DACO.TabIndex = 33
        '
        'Label190
        '
        Me.Label190.Location = New System.Drawing.Point(10, 20)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(60, 13)
        Me.Label190.TabIndex = 41
        Me.Label190.Text = "DAC Scale"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_M_DACS
        '
        Me.TB_Cal_M_DACS.Location = New System.Drawing.Point(70, 15)
        Me.TB_Cal_M_DACS.Name = "TB_Cal_M_DACS"
        Me.TB_Cal_M_DACS.Size = New System.Drawing.Size(75, 20)
        Me.TB_Cal_M_DACS.TabIndex = 32
        '
        'CtrlB_Cal_Ram2Rom
        '
        Me.CtrlB_Cal_Ram2Rom.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CtrlB_Cal_Ram2Rom.Enabled = False
        Me.CtrlB_Cal_Ram2Rom.Location = New System.Drawing.Point(585, 30)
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
        Me.CtrlB_Cal_Rom2Ram.Location = New System.Drawing.Point(255, 30)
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
        Me.CtrlB_Cal_WriteCal.Location = New System.Drawing.Point(475, 30)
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
        Me.CtrlB_Cal_ReadCal.Location = New System.Drawing.Point(365, 30)
        Me.CtrlB_Cal_ReadCal.Name = "CtrlB_Cal_ReadCal"
        Me.CtrlB_Cal_ReadCal.Size = New System.Drawing.Size(100, 23)
        Me.CtrlB_Cal_ReadCal.TabIndex = 1
        Me.CtrlB_Cal_ReadCal.Text = "Read Calibration"
        Me.CtrlB_Cal_ReadCal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CtrlB_Cal_ReadCal.UseVisualStyleBackColor = True
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label143.Location = New System.Drawing.Point(20, 350)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(45, 20)
        Me.Label143.TabIndex = 63
        Me.Label143.Text = "Misc"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label107.Location = New System.Drawing.Point(20, 20)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(97, 20)
        Me.Label107.TabIndex = 58
        Me.Label107.Text = "ATM90E36"
        '
        'GroupBox30
        '
        Me.GroupBox30.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox30.Controls.Add(Me.CtrlB_Cal_LoadCal)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_IoffsetAltC)
        Me.GroupBox30.Controls.Add(Me.CtrlB_Cal_StoreCal)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_IgainAltC)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_IoffsetAltB)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_IgainAltB)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_IgainAltA)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_IoffsetAltA)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_UoffsetAltC)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_UgainAltC)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_UoffsetAltB)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_UgainAltB)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_UgainAltA)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_UoffsetAltA)
        Me.GroupBox30.Controls.Add(Me.Label213)
        Me.GroupBox30.Controls.Add(Me.Label212)
        Me.GroupBox30.Controls.Add(Me.Label149)
        Me.GroupBox30.Controls.Add(Me.Label150)
        Me.GroupBox30.Controls.Add(Me.Label151)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_PoffsetCF)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_PgainCF)
        Me.GroupBox30.Controls.Add(Me.Label152)
        Me.GroupBox30.Controls.Add(Me.Label153)
        Me.GroupBox30.Controls.Add(Me.Label154)
        Me.GroupBox30.Controls.Add(Me.Label155)
        Me.GroupBox30.Controls.Add(Me.Label156)
        Me.GroupBox30.Controls.Add(Me.Label157)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_PoffsetBF)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_PgainBF)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_PgainAF)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_PoffsetAF)
        Me.GroupBox30.Controls.Add(Me.Label158)
        Me.GroupBox30.Controls.Add(Me.Label159)
        Me.GroupBox30.Controls.Add(Me.Label160)
        Me.GroupBox30.Controls.Add(Me.Label82)
        Me.GroupBox30.Controls.Add(Me.Label86)
        Me.GroupBox30.Controls.Add(Me.Label87)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_PhiC)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_GainC)
        Me.GroupBox30.Controls.Add(Me.Label96)
        Me.GroupBox30.Controls.Add(Me.Label97)
        Me.GroupBox30.Controls.Add(Me.Label102)
        Me.GroupBox30.Controls.Add(Me.Label116)
        Me.GroupBox30.Controls.Add(Me.Label142)
        Me.GroupBox30.Controls.Add(Me.Label144)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_PhiB)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_GainB)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_GainA)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_PhiA)
        Me.GroupBox30.Controls.Add(Me.Label145)
        Me.GroupBox30.Controls.Add(Me.Label147)
        Me.GroupBox30.Controls.Add(Me.Label148)
        Me.GroupBox30.Controls.Add(Me.Label75)
        Me.GroupBox30.Controls.Add(Me.Label77)
        Me.GroupBox30.Controls.Add(Me.Label78)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_QoffsetC)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_PoffsetC)
        Me.GroupBox30.Controls.Add(Me.Label81)
        Me.GroupBox30.Controls.Add(Me.Label10)
        Me.GroupBox30.Controls.Add(Me.Label41)
        Me.GroupBox30.Controls.Add(Me.Label48)
        Me.GroupBox30.Controls.Add(Me.Label140)
        Me.GroupBox30.Controls.Add(Me.Label141)
        Me.GroupBox30.Controls.Add(Me.Label50)
        Me.GroupBox30.Controls.Add(Me.Label135)
        Me.GroupBox30.Controls.Add(Me.Label136)
        Me.GroupBox30.Controls.Add(Me.Label137)
        Me.GroupBox30.Controls.Add(Me.Label130)
        Me.GroupBox30.Controls.Add(Me.Label131)
        Me.GroupBox30.Controls.Add(Me.Label51)
        Me.GroupBox30.Controls.Add(Me.Label61)
        Me.GroupBox30.Controls.Add(Me.Label62)
        Me.GroupBox30.Controls.Add(Me.Label63)
        Me.GroupBox30.Controls.Add(Me.Label64)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_IgainC)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_QoffsetB)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_PoffsetB)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_PoffsetA)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_IoffsetB)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_IgainB)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_IgainA)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_QoffsetA)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_UoffsetB)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_IoffsetC)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_IoffsetA)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_UoffsetC)
        Me.GroupBox30.Controls.Add(Me.Label65)
        Me.GroupBox30.Controls.Add(Me.Label128)
        Me.GroupBox30.Controls.Add(Me.Label129)
        Me.GroupBox30.Controls.Add(Me.Label122)
        Me.GroupBox30.Controls.Add(Me.Label123)
        Me.GroupBox30.Controls.Add(Me.Label66)
        Me.GroupBox30.Controls.Add(Me.Label67)
        Me.GroupBox30.Controls.Add(Me.Label118)
        Me.GroupBox30.Controls.Add(Me.Label119)
        Me.GroupBox30.Controls.Add(Me.Label120)
        Me.GroupBox30.Controls.Add(Me.Label121)
        Me.GroupBox30.Controls.Add(Me.Label111)
        Me.GroupBox30.Controls.Add(Me.Label112)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_UgainA)
        Me.GroupBox30.Controls.Add(Me.Label113)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_UoffsetA)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_UgainC)
        Me.GroupBox30.Controls.Add(Me.Label68)
        Me.GroupBox30.Controls.Add(Me.Label71)
        Me.GroupBox30.Controls.Add(Me.TB_Cal_AC_UgainB)
        Me.GroupBox30.Location = New System.Drawing.Point(20, 50)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(761, 280)
        Me.GroupBox30.TabIndex = 57
        Me.GroupBox30.TabStop = False
        '
        'CtrlB_Cal_LoadCal
        '
        Me.CtrlB_Cal_LoadCal.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CtrlB_Cal_LoadCal.Location = New System.Drawing.Point(642, 240)
        Me.CtrlB_Cal_LoadCal.Name = "CtrlB_Cal_LoadCal"
        Me.CtrlB_Cal_LoadCal.Size = New System.Drawing.Size(100, 23)
        Me.CtrlB_Cal_LoadCal.TabIndex = 170
        Me.CtrlB_Cal_LoadCal.Text = "Load Cal from File"
        Me.CtrlB_Cal_LoadCal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CtrlB_Cal_LoadCal.UseVisualStyleBackColor = True
        '
        'TB_Cal_AC_IoffsetAltC
        '
        Me.TB_Cal_AC_IoffsetAltC.Location = New System.Drawing.Point(166, 255)
        Me.TB_Cal_AC_IoffsetAltC.Name = "TB_Cal_AC_IoffsetAltC"
        Me.TB_Cal_AC_IoffsetAltC.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_IoffsetAltC.TabIndex = 142
        '
        'CtrlB_Cal_StoreCal
        '
        Me.CtrlB_Cal_StoreCal.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CtrlB_Cal_StoreCal.Location = New System.Drawing.Point(642, 211)
        Me.CtrlB_Cal_StoreCal.Name = "CtrlB_Cal_StoreCal"
        Me.CtrlB_Cal_StoreCal.Size = New System.Drawing.Size(100, 23)
        Me.CtrlB_Cal_StoreCal.TabIndex = 169
        Me.CtrlB_Cal_StoreCal.Text = "Store Cal to file"
        Me.CtrlB_Cal_StoreCal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CtrlB_Cal_StoreCal.UseVisualStyleBackColor = True
        '
        'TB_Cal_AC_IgainAltC
        '
        Me.TB_Cal_AC_IgainAltC.Location = New System.Drawing.Point(166, 235)
        Me.TB_Cal_AC_IgainAltC.Name = "TB_Cal_AC_IgainAltC"
        Me.TB_Cal_AC_IgainAltC.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_IgainAltC.TabIndex = 141
        '
        'TB_Cal_AC_IoffsetAltB
        '
        Me.TB_Cal_AC_IoffsetAltB.Location = New System.Drawing.Point(166, 215)
        Me.TB_Cal_AC_IoffsetAltB.Name = "TB_Cal_AC_IoffsetAltB"
        Me.TB_Cal_AC_IoffsetAltB.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_IoffsetAltB.TabIndex = 140
        '
        'TB_Cal_AC_IgainAltB
        '
        Me.TB_Cal_AC_IgainAltB.Location = New System.Drawing.Point(166, 195)
        Me.TB_Cal_AC_IgainAltB.Name = "TB_Cal_AC_IgainAltB"
        Me.TB_Cal_AC_IgainAltB.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_IgainAltB.TabIndex = 139
        '
        'TB_Cal_AC_IgainAltA
        '
        Me.TB_Cal_AC_IgainAltA.Location = New System.Drawing.Point(166, 155)
        Me.TB_Cal_AC_IgainAltA.Name = "TB_Cal_AC_IgainAltA"
        Me.TB_Cal_AC_IgainAltA.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_IgainAltA.TabIndex = 137
        '
        'TB_Cal_AC_IoffsetAltA
        '
        Me.TB_Cal_AC_IoffsetAltA.Location = New System.Drawing.Point(166, 175)
        Me.TB_Cal_AC_IoffsetAltA.Name = "TB_Cal_AC_IoffsetAltA"
        Me.TB_Cal_AC_IoffsetAltA.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_IoffsetAltA.TabIndex = 138
        '
        'TB_Cal_AC_UoffsetAltC
        '
        Me.TB_Cal_AC_UoffsetAltC.Location = New System.Drawing.Point(166, 135)
        Me.TB_Cal_AC_UoffsetAltC.Name = "TB_Cal_AC_UoffsetAltC"
        Me.TB_Cal_AC_UoffsetAltC.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_UoffsetAltC.TabIndex = 136
        '
        'TB_Cal_AC_UgainAltC
        '
        Me.TB_Cal_AC_UgainAltC.Location = New System.Drawing.Point(166, 115)
        Me.TB_Cal_AC_UgainAltC.Name = "TB_Cal_AC_UgainAltC"
        Me.TB_Cal_AC_UgainAltC.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_UgainAltC.TabIndex = 135
        '
        'TB_Cal_AC_UoffsetAltB
        '
        Me.TB_Cal_AC_UoffsetAltB.Location = New System.Drawing.Point(166, 95)
        Me.TB_Cal_AC_UoffsetAltB.Name = "TB_Cal_AC_UoffsetAltB"
        Me.TB_Cal_AC_UoffsetAltB.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_UoffsetAltB.TabIndex = 134
        '
        'TB_Cal_AC_UgainAltB
        '
        Me.TB_Cal_AC_UgainAltB.Location = New System.Drawing.Point(166, 75)
        Me.TB_Cal_AC_UgainAltB.Name = "TB_Cal_AC_UgainAltB"
        Me.TB_Cal_AC_UgainAltB.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_UgainAltB.TabIndex = 133
        '
        'TB_Cal_AC_UgainAltA
        '
        Me.TB_Cal_AC_UgainAltA.Location = New System.Drawing.Point(166, 35)
        Me.TB_Cal_AC_UgainAltA.Name = "TB_Cal_AC_UgainAltA"
        Me.TB_Cal_AC_UgainAltA.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_UgainAltA.TabIndex = 131
        '
        'TB_Cal_AC_UoffsetAltA
        '
        Me.TB_Cal_AC_UoffsetAltA.Location = New System.Drawing.Point(166, 55)
        Me.TB_Cal_AC_UoffsetAltA.Name = "TB_Cal_AC_UoffsetAltA"
        Me.TB_Cal_AC_UoffsetAltA.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_UoffsetAltA.TabIndex = 132
        '
        'Label213
        '
        Me.Label213.Location = New System.Drawing.Point(160, 16)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(50, 13)
        Me.Label213.TabIndex = 130
        Me.Label213.Text = "1CT"
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label212
        '
        Me.Label212.Location = New System.Drawing.Point(117, 16)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(50, 13)
        Me.Label212.TabIndex = 129
        Me.Label212.Text = "3CT"
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label149
        '
        Me.Label149.Location = New System.Drawing.Point(477, 140)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(150, 13)
        Me.Label149.TabIndex = 124
        Me.Label149.Text = "Ph C Fundamental Pwr Offset"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label150
        '
        Me.Label150.Location = New System.Drawing.Point(667, 140)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(55, 13)
        Me.Label150.TabIndex = 128
        Me.Label150.Text = "PoffsetCF"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label151
        '
        Me.Label151.Location = New System.Drawing.Point(667, 120)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(55, 13)
        Me.Label151.TabIndex = 127
        Me.Label151.Text = "PgainCF"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_Cal_AC_PoffsetCF
        '
        Me.TB_Cal_AC_PoffsetCF.Location = New System.Drawing.Point(627, 135)
        Me.TB_Cal_AC_PoffsetCF.Name = "TB_Cal_AC_PoffsetCF"
        Me.TB_Cal_AC_PoffsetCF.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_PoffsetCF.TabIndex = 31
        '
        'TB_Cal_AC_PgainCF
        '
        Me.TB_Cal_AC_PgainCF.Location = New System.Drawing.Point(627, 115)
        Me.TB_Cal_AC_PgainCF.Name = "TB_Cal_AC_PgainCF"
        Me.TB_Cal_AC_PgainCF.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_PgainCF.TabIndex = 30
        '
        'Label152
        '
        Me.Label152.Location = New System.Drawing.Point(477, 120)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(150, 13)
        Me.Label152.TabIndex = 123
        Me.Label152.Text = "Ph C Fundamental Pwr Gain"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label153
        '
        Me.Label153.Location = New System.Drawing.Point(477, 100)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(150, 13)
        Me.Label153.TabIndex = 114
        Me.Label153.Text = "Ph B Fundamental Pwr Offset"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label154
        '
        Me.Label154.Location = New System.Drawing.Point(667, 100)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(55, 13)
        Me.Label154.TabIndex = 122
        Me.Label154.Text = "PoffsetBF"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label155
        '
        Me.Label155.Location = New System.Drawing.Point(667, 80)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(55, 13)
        Me.Label155.TabIndex = 121
        Me.Label155.Text = "PgainBF"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label156
        '
        Me.Label156.Location = New System.Drawing.Point(667, 40)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(55, 13)
        Me.Label156.TabIndex = 120
        Me.Label156.Text = "PgainAF"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label157
        '
        Me.Label157.Location = New System.Drawing.Point(667, 60)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(55, 13)
        Me.Label157.TabIndex = 119
        Me.Label157.Text = "PoffsetAF"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_Cal_AC_PoffsetBF
        '
        Me.TB_Cal_AC_PoffsetBF.Location = New System.Drawing.Point(627, 95)
        Me.TB_Cal_AC_PoffsetBF.Name = "TB_Cal_AC_PoffsetBF"
        Me.TB_Cal_AC_PoffsetBF.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_PoffsetBF.TabIndex = 29
        '
        'TB_Cal_AC_PgainBF
        '
        Me.TB_Cal_AC_PgainBF.Location = New System.Drawing.Point(627, 75)
        Me.TB_Cal_AC_PgainBF.Name = "TB_Cal_AC_PgainBF"
        Me.TB_Cal_AC_PgainBF.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_PgainBF.TabIndex = 28
        '
        'TB_Cal_AC_PgainAF
        '
        Me.TB_Cal_AC_PgainAF.Location = New System.Drawing.Point(627, 35)
        Me.TB_Cal_AC_PgainAF.Name = "TB_Cal_AC_PgainAF"
        Me.TB_Cal_AC_PgainAF.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_PgainAF.TabIndex = 26
        '
        'TB_Cal_AC_PoffsetAF
        '
        Me.TB_Cal_AC_PoffsetAF.Location = New System.Drawing.Point(627, 55)
        Me.TB_Cal_AC_PoffsetAF.Name = "TB_Cal_AC_PoffsetAF"
        Me.TB_Cal_AC_PoffsetAF.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_PoffsetAF.TabIndex = 27
        '
        'Label158
        '
        Me.Label158.Location = New System.Drawing.Point(477, 80)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(150, 13)
        Me.Label158.TabIndex = 113
        Me.Label158.Text = "Ph B Fundamental Pwr Gain"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label159
        '
        Me.Label159.Location = New System.Drawing.Point(477, 40)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(150, 13)
        Me.Label159.TabIndex = 112
        Me.Label159.Text = "Ph A Fundamental Pwr Gain"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label160
        '
        Me.Label160.Location = New System.Drawing.Point(477, 60)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(150, 13)
        Me.Label160.TabIndex = 111
        Me.Label160.Text = "Ph A Fundamental Pwr Offset"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(257, 260)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(130, 13)
        Me.Label82.TabIndex = 106
        Me.Label82.Text = "Ph C Phase Angle"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(427, 260)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(55, 13)
        Me.Label86.TabIndex = 110
        Me.Label86.Text = "PhiC"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(427, 240)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(55, 13)
        Me.Label87.TabIndex = 109
        Me.Label87.Text = "GainC"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_Cal_AC_PhiC
        '
        Me.TB_Cal_AC_PhiC.Location = New System.Drawing.Point(387, 255)
        Me.TB_Cal_AC_PhiC.Name = "TB_Cal_AC_PhiC"
        Me.TB_Cal_AC_PhiC.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_PhiC.TabIndex = 25
        '
        'TB_Cal_AC_GainC
        '
        Me.TB_Cal_AC_GainC.Location = New System.Drawing.Point(387, 235)
        Me.TB_Cal_AC_GainC.Name = "TB_Cal_AC_GainC"
        Me.TB_Cal_AC_GainC.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_GainC.TabIndex = 24
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(257, 240)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(130, 13)
        Me.Label96.TabIndex = 105
        Me.Label96.Text = "Ph C Energy Gain"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(257, 220)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(130, 13)
        Me.Label97.TabIndex = 96
        Me.Label97.Text = "Ph B Phase Angle"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(427, 220)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(55, 13)
        Me.Label102.TabIndex = 104
        Me.Label102.Text = "PhiB"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label116
        '
        Me.Label116.Location = New System.Drawing.Point(427, 200)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(55, 13)
        Me.Label116.TabIndex = 103
        Me.Label116.Text = "GainB"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label142
        '
        Me.Label142.Location = New System.Drawing.Point(427, 160)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(55, 13)
        Me.Label142.TabIndex = 102
        Me.Label142.Text = "GainA"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label144
        '
        Me.Label144.Location = New System.Drawing.Point(427, 180)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(55, 13)
        Me.Label144.TabIndex = 101
        Me.Label144.Text = "PhiA"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_Cal_AC_PhiB
        '
        Me.TB_Cal_AC_PhiB.Location = New System.Drawing.Point(387, 215)
        Me.TB_Cal_AC_PhiB.Name = "TB_Cal_AC_PhiB"
        Me.TB_Cal_AC_PhiB.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_PhiB.TabIndex = 23
        '
        'TB_Cal_AC_GainB
        '
        Me.TB_Cal_AC_GainB.Location = New System.Drawing.Point(387, 195)
        Me.TB_Cal_AC_GainB.Name = "TB_Cal_AC_GainB"
        Me.TB_Cal_AC_GainB.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_GainB.TabIndex = 22
        '
        'TB_Cal_AC_GainA
        '
        Me.TB_Cal_AC_GainA.Location = New System.Drawing.Point(387, 155)
        Me.TB_Cal_AC_GainA.Name = "TB_Cal_AC_GainA"
        Me.TB_Cal_AC_GainA.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_GainA.TabIndex = 20
        '
        'TB_Cal_AC_PhiA
        '
        Me.TB_Cal_AC_PhiA.Location = New System.Drawing.Point(387, 175)
        Me.TB_Cal_AC_PhiA.Name = "TB_Cal_AC_PhiA"
        Me.TB_Cal_AC_PhiA.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_PhiA.TabIndex = 21
        '
        'Label145
        '
        Me.Label145.Location = New System.Drawing.Point(257, 200)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(130, 13)
        Me.Label145.TabIndex = 95
        Me.Label145.Text = "Ph B Energy Gain"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label147
        '
        Me.Label147.Location = New System.Drawing.Point(257, 160)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(130, 13)
        Me.Label147.TabIndex = 94
        Me.Label147.Text = "Ph A Energy Gain"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label148
        '
        Me.Label148.Location = New System.Drawing.Point(257, 180)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(130, 13)
        Me.Label148.TabIndex = 93
        Me.Label148.Text = "Ph A Phase Angle"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(257, 140)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(130, 13)
        Me.Label75.TabIndex = 88
        Me.Label75.Text = "Ph C Reactive Pwr Offset"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(427, 140)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(55, 13)
        Me.Label77.TabIndex = 92
        Me.Label77.Text = "QoffsetC"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(427, 120)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(55, 13)
        Me.Label78.TabIndex = 91
        Me.Label78.Text = "PoffsetC"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_Cal_AC_QoffsetC
        '
        Me.TB_Cal_AC_QoffsetC.Location = New System.Drawing.Point(387, 135)
        Me.TB_Cal_AC_QoffsetC.Name = "TB_Cal_AC_QoffsetC"
        Me.TB_Cal_AC_QoffsetC.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_QoffsetC.TabIndex = 19
        '
        'TB_Cal_AC_PoffsetC
        '
        Me.TB_Cal_AC_PoffsetC.Location = New System.Drawing.Point(387, 115)
        Me.TB_Cal_AC_PoffsetC.Name = "TB_Cal_AC_PoffsetC"
        Me.TB_Cal_AC_PoffsetC.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_PoffsetC.TabIndex = 18
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(257, 120)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(130, 13)
        Me.Label81.TabIndex = 87
        Me.Label81.Text = "Ph C Active Pwr Offset"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(257, 100)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 13)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "Ph B Reactive Pwr Offset"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(427, 100)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(55, 13)
        Me.Label41.TabIndex = 86
        Me.Label41.Text = "QoffsetB"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(427, 80)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(55, 13)
        Me.Label48.TabIndex = 85
        Me.Label48.Text = "PoffsetB"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label140
        '
        Me.Label140.Location = New System.Drawing.Point(427, 40)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(55, 13)
        Me.Label140.TabIndex = 84
        Me.Label140.Text = "PoffsetA"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label141
        '
        Me.Label141.Location = New System.Drawing.Point(212, 240)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(50, 13)
        Me.Label141.TabIndex = 83
        Me.Label141.Text = "IgainC"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(212, 200)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(50, 13)
        Me.Label50.TabIndex = 82
        Me.Label50.Text = "IgainB"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label135
        '
        Me.Label135.Location = New System.Drawing.Point(212, 160)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(50, 13)
        Me.Label135.TabIndex = 81
        Me.Label135.Text = "IgainA"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label136
        '
        Me.Label136.Location = New System.Drawing.Point(427, 60)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(55, 13)
        Me.Label136.TabIndex = 80
        Me.Label136.Text = "QoffsetA"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label137
        '
        Me.Label137.Location = New System.Drawing.Point(212, 220)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(50, 13)
        Me.Label137.TabIndex = 79
        Me.Label137.Text = "IoffsetB"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label130
        '
        Me.Label130.Location = New System.Drawing.Point(212, 260)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(50, 13)
        Me.Label130.TabIndex = 78
        Me.Label130.Text = "IoffsetC"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.Location = New System.Drawing.Point(212, 180)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(50, 13)
        Me.Label131.TabIndex = 77
        Me.Label131.Text = "IoffsetA"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(212, 140)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(50, 13)
        Me.Label51.TabIndex = 76
        Me.Label51.Text = "UoffsetC"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(212, 100)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(50, 13)
        Me.Label61.TabIndex = 75
        Me.Label61.Text = "UoffsetB"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(212, 60)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(50, 13)
        Me.Label62.TabIndex = 74
        Me.Label62.Text = "UoffsetA"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(212, 120)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(50, 13)
        Me.Label63.TabIndex = 73
        Me.Label63.Text = "UgainC"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(212, 80)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(50, 13)
        Me.Label64.TabIndex = 72
        Me.Label64.Text = "UgainB"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_Cal_AC_IgainC
        '
        Me.TB_Cal_AC_IgainC.Location = New System.Drawing.Point(120, 235)
        Me.TB_Cal_AC_IgainC.Name = "TB_Cal_AC_IgainC"
        Me.TB_Cal_AC_IgainC.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_IgainC.TabIndex = 12
        '
        'TB_Cal_AC_QoffsetB
        '
        Me.TB_Cal_AC_QoffsetB.Location = New System.Drawing.Point(387, 95)
        Me.TB_Cal_AC_QoffsetB.Name = "TB_Cal_AC_QoffsetB"
        Me.TB_Cal_AC_QoffsetB.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_QoffsetB.TabIndex = 17
        '
        'TB_Cal_AC_PoffsetB
        '
        Me.TB_Cal_AC_PoffsetB.Location = New System.Drawing.Point(387, 75)
        Me.TB_Cal_AC_PoffsetB.Name = "TB_Cal_AC_PoffsetB"
        Me.TB_Cal_AC_PoffsetB.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_PoffsetB.TabIndex = 16
        '
        'TB_Cal_AC_PoffsetA
        '
        Me.TB_Cal_AC_PoffsetA.Location = New System.Drawing.Point(387, 35)
        Me.TB_Cal_AC_PoffsetA.Name = "TB_Cal_AC_PoffsetA"
        Me.TB_Cal_AC_PoffsetA.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_PoffsetA.TabIndex = 14
        '
        'TB_Cal_AC_IoffsetB
        '
        Me.TB_Cal_AC_IoffsetB.Location = New System.Drawing.Point(120, 215)
        Me.TB_Cal_AC_IoffsetB.Name = "TB_Cal_AC_IoffsetB"
        Me.TB_Cal_AC_IoffsetB.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_IoffsetB.TabIndex = 11
        '
        'TB_Cal_AC_IgainB
        '
        Me.TB_Cal_AC_IgainB.Location = New System.Drawing.Point(120, 195)
        Me.TB_Cal_AC_IgainB.Name = "TB_Cal_AC_IgainB"
        Me.TB_Cal_AC_IgainB.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_IgainB.TabIndex = 10
        '
        'TB_Cal_AC_IgainA
        '
        Me.TB_Cal_AC_IgainA.Location = New System.Drawing.Point(120, 155)
        Me.TB_Cal_AC_IgainA.Name = "TB_Cal_AC_IgainA"
        Me.TB_Cal_AC_IgainA.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_IgainA.TabIndex = 8
        '
        'TB_Cal_AC_QoffsetA
        '
        Me.TB_Cal_AC_QoffsetA.Location = New System.Drawing.Point(387, 55)
        Me.TB_Cal_AC_QoffsetA.Name = "TB_Cal_AC_QoffsetA"
        Me.TB_Cal_AC_QoffsetA.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_QoffsetA.TabIndex = 15
        '
        'TB_Cal_AC_UoffsetB
        '
        Me.TB_Cal_AC_UoffsetB.Location = New System.Drawing.Point(120, 95)
        Me.TB_Cal_AC_UoffsetB.Name = "TB_Cal_AC_UoffsetB"
        Me.TB_Cal_AC_UoffsetB.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_UoffsetB.TabIndex = 5
        '
        'TB_Cal_AC_IoffsetC
        '
        Me.TB_Cal_AC_IoffsetC.Location = New System.Drawing.Point(120, 255)
        Me.TB_Cal_AC_IoffsetC.Name = "TB_Cal_AC_IoffsetC"
        Me.TB_Cal_AC_IoffsetC.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_IoffsetC.TabIndex = 13
        '
        'TB_Cal_AC_IoffsetA
        '
        Me.TB_Cal_AC_IoffsetA.Location = New System.Drawing.Point(120, 175)
        Me.TB_Cal_AC_IoffsetA.Name = "TB_Cal_AC_IoffsetA"
        Me.TB_Cal_AC_IoffsetA.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_IoffsetA.TabIndex = 9
        '
        'TB_Cal_AC_UoffsetC
        '
        Me.TB_Cal_AC_UoffsetC.Location = New System.Drawing.Point(120, 135)
        Me.TB_Cal_AC_UoffsetC.Name = "TB_Cal_AC_UoffsetC"
        Me.TB_Cal_AC_UoffsetC.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_UoffsetC.TabIndex = 7
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(257, 80)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(130, 13)
        Me.Label65.TabIndex = 58
        Me.Label65.Text = "Ph B Active Pwr Offset"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label128
        '
        Me.Label128.Location = New System.Drawing.Point(257, 40)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(130, 13)
        Me.Label128.TabIndex = 57
        Me.Label128.Text = "Ph A Active Pwr Offset"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label129
        '
        Me.Label129.Location = New System.Drawing.Point(10, 240)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(110, 13)
        Me.Label129.TabIndex = 56
        Me.Label129.Text = "Phase C Amp Scale"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label122
        '
        Me.Label122.Location = New System.Drawing.Point(10, 200)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(110, 13)
        Me.Label122.TabIndex = 55
        Me.Label122.Text = "Phase B Amp Scale"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label123
        '
        Me.Label123.Location = New System.Drawing.Point(10, 160)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(110, 13)
        Me.Label123.TabIndex = 54
        Me.Label123.Text = "Phase A Amp Scale"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(257, 60)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(130, 13)
        Me.Label66.TabIndex = 53
        Me.Label66.Text = "Ph A Reactive Pwr Offset"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(10, 220)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(110, 13)
        Me.Label67.TabIndex = 52
        Me.Label67.Text = "Phase B Amp Offset"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(10, 260)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(110, 13)
        Me.Label118.TabIndex = 51
        Me.Label118.Text = "Phase C Amp Offset"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label119
        '
        Me.Label119.Location = New System.Drawing.Point(10, 180)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(110, 13)
        Me.Label119.TabIndex = 50
        Me.Label119.Text = "Phase A Amp Offset"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label120
        '
        Me.Label120.Location = New System.Drawing.Point(10, 140)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(110, 13)
        Me.Label120.TabIndex = 49
        Me.Label120.Text = "Phase C Volt Offset"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label121
        '
        Me.Label121.Location = New System.Drawing.Point(10, 100)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(110, 13)
        Me.Label121.TabIndex = 48
        Me.Label121.Text = "Phase B Volt Offset"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(212, 40)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(50, 13)
        Me.Label111.TabIndex = 44
        Me.Label111.Text = "UgainA"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(10, 60)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(110, 13)
        Me.Label112.TabIndex = 43
        Me.Label112.Text = "Phase A Volt Offset"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_AC_UgainA
        '
        Me.TB_Cal_AC_UgainA.Location = New System.Drawing.Point(120, 35)
        Me.TB_Cal_AC_UgainA.Name = "TB_Cal_AC_UgainA"
        Me.TB_Cal_AC_UgainA.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_UgainA.TabIndex = 2
        '
        'Label113
        '
        Me.Label113.Location = New System.Drawing.Point(10, 120)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(110, 13)
        Me.Label113.TabIndex = 42
        Me.Label113.Text = "Phase C Volt Scale"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_AC_UoffsetA
        '
        Me.TB_Cal_AC_UoffsetA.Location = New System.Drawing.Point(120, 55)
        Me.TB_Cal_AC_UoffsetA.Name = "TB_Cal_AC_UoffsetA"
        Me.TB_Cal_AC_UoffsetA.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_UoffsetA.TabIndex = 3
        '
        'TB_Cal_AC_UgainC
        '
        Me.TB_Cal_AC_UgainC.Location = New System.Drawing.Point(120, 115)
        Me.TB_Cal_AC_UgainC.Name = "TB_Cal_AC_UgainC"
        Me.TB_Cal_AC_UgainC.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_UgainC.TabIndex = 6
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(10, 80)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(110, 13)
        Me.Label68.TabIndex = 41
        Me.Label68.Text = "Phase B Volt Scale"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(10, 40)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(110, 13)
        Me.Label71.TabIndex = 40
        Me.Label71.Text = "Phase A Volt Scale"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_AC_UgainB
        '
        Me.TB_Cal_AC_UgainB.Location = New System.Drawing.Point(120, 75)
        Me.TB_Cal_AC_UgainB.Name = "TB_Cal_AC_UgainB"
        Me.TB_Cal_AC_UgainB.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_AC_UgainB.TabIndex = 4
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 489)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1071, 25)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(87, 20)
        Me.ToolStripStatusLabel1.Text = "APM Status:"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(99, 20)
        Me.ToolStripStatusLabel2.Text = "Disconnected"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(153, 20)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.APMToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1071, 28)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_ReadFile, Me.ToolStripSeparator2, Me.Btn_WriteFile, Me.ToolStripSeparator5, Me.LoadFactoryDefaultsToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
    End Sub

End Class
