Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(44, 24)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'Btn_ReadFile
        '
        Me.Btn_ReadFile.Name = "Btn_ReadFile"
        Me.Btn_ReadFile.Size = New System.Drawing.Size(236, 24)
        Me.Btn_ReadFile.Text = "&Open Configuration File"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(233, 6)
        '
        'Btn_WriteFile
        '
        Me.Btn_WriteFile.Name = "Btn_WriteFile"
        Me.Btn_WriteFile.Size = New System.Drawing.Size(236, 24)
        Me.Btn_WriteFile.Text = "&Save Configuration File"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(233, 6)
        '
        'LoadFactoryDefaultsToolStripMenuItem
        '
        Me.LoadFactoryDefaultsToolStripMenuItem.Name = "LoadFactoryDefaultsToolStripMenuItem"
        Me.LoadFactoryDefaultsToolStripMenuItem.Size = New System.Drawing.Size(236, 24)
        Me.LoadFactoryDefaultsToolStripMenuItem.Text = "&Load Factory Defaults"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(233, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(236, 24)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'APMToolStripMenuItem
        '
        Me.APMToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_ReadAPM, Me.ToolStripSeparator1, Me.Btn_WriteAPM})
        Me.APMToolStripMenuItem.Name = "APMToolStripMenuItem"
        Me.APMToolStripMenuItem.Size = New System.Drawing.Size(52, 24)
        Me.APMToolStripMenuItem.Text = "&APM"
        '
        'Btn_ReadAPM
        '
        Me.Btn_ReadAPM.Name = "Btn_ReadAPM"
        Me.Btn_ReadAPM.Size = New System.Drawing.Size(284, 24)
        Me.Btn_ReadAPM.Text = "&Read  Configuration From APM"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(281, 6)
        '
        'Btn_WriteAPM
        '
        Me.Btn_WriteAPM.Name = "Btn_WriteAPM"
        Me.Btn_WriteAPM.Size = New System.Drawing.Size(284, 24)
        Me.Btn_WriteAPM.Text = "&Write  Configuration To APM"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutDorderiaConfiguratorToolStripMenuItem1, Me.EnableFullConfiguratorToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(62, 24)
        Me.AboutToolStripMenuItem.Text = "Abo&ut"
        '
        'AboutDorderiaConfiguratorToolStripMenuItem1
        '
        Me.AboutDorderiaConfiguratorToolStripMenuItem1.Name = "AboutDorderiaConfiguratorToolStripMenuItem1"
        Me.AboutDorderiaConfiguratorToolStripMenuItem1.Size = New System.Drawing.Size(242, 24)
        Me.AboutDorderiaConfiguratorToolStripMenuItem1.Text = "&About APM Configurator"
        '
        'EnableFullConfiguratorToolStripMenuItem
        '
        Me.EnableFullConfiguratorToolStripMenuItem.CheckOnClick = True
        Me.EnableFullConfiguratorToolStripMenuItem.Name = "EnableFullConfiguratorToolStripMenuItem"
        Me.EnableFullConfiguratorToolStripMenuItem.Size = New System.Drawing.Size(242, 24)
        Me.EnableFullConfiguratorToolStripMenuItem.Text = "Enable Full Configurator"
        Me.EnableFullConfiguratorToolStripMenuItem.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Checked = True
        Me.RadioButton8.Location = New System.Drawing.Point(19, 89)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(56, 17)
        Me.RadioButton8.TabIndex = 65
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "Yellow"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(19, 66)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton7.TabIndex = 64
        Me.RadioButton7.Text = "Green"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(19, 43)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton5.TabIndex = 63
        Me.RadioButton5.Text = "Red"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(19, 20)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton6.TabIndex = 62
        Me.RadioButton6.Text = "Off"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.Btn_RestoreAPM)
        Me.Panel41.Controls.Add(Me.Btn_ReadAPM_WriteFile)
        Me.Panel41.Controls.Add(Me.Btn_ReadFile_WriteAPM)
        Me.Panel41.Location = New System.Drawing.Point(856, 49)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(193, 350)
        Me.Panel41.TabIndex = 6
        '
        'Btn_RestoreAPM
        '
        Me.Btn_RestoreAPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_RestoreAPM.Location = New System.Drawing.Point(23, 263)
        Me.Btn_RestoreAPM.Name = "Btn_RestoreAPM"
        Me.Btn_RestoreAPM.Size = New System.Drawing.Size(152, 54)
        Me.Btn_RestoreAPM.TabIndex = 2
        Me.Btn_RestoreAPM.Text = "Reset PD to Defaults"
        Me.Btn_RestoreAPM.UseVisualStyleBackColor = True
        '
        'Btn_ReadAPM_WriteFile
        '
        Me.Btn_ReadAPM_WriteFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ReadAPM_WriteFile.Location = New System.Drawing.Point(23, 153)
        Me.Btn_ReadAPM_WriteFile.Name = "Btn_ReadAPM_WriteFile"
        Me.Btn_ReadAPM_WriteFile.Size = New System.Drawing.Size(152, 97)
        Me.Btn_ReadAPM_WriteFile.TabIndex = 1
        Me.Btn_ReadAPM_WriteFile.Text = "Transfer Configuration From Process Defender to File"
        Me.Btn_ReadAPM_WriteFile.UseVisualStyleBackColor = True
        '
        'Btn_ReadFile_WriteAPM
        '
        Me.Btn_ReadFile_WriteAPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ReadFile_WriteAPM.Location = New System.Drawing.Point(23, 39)
        Me.Btn_ReadFile_WriteAPM.Name = "Btn_ReadFile_WriteAPM"
        Me.Btn_ReadFile_WriteAPM.Size = New System.Drawing.Size(152, 98)
        Me.Btn_ReadFile_WriteAPM.TabIndex = 0
        Me.Btn_ReadFile_WriteAPM.Text = "Transfer Configuration From File to Process Defender"
        Me.Btn_ReadFile_WriteAPM.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1071, 514)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel41)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dorderia Micro-Amp Process Meter APM Configurator"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageGeneral.ResumeLayout(False)
        Me.TabPageGeneral.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.Track_Gen_Intensity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.Track_Gen_Alarm_Intensity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Gen_Dig_Output.ResumeLayout(False)
        Me.GB_Gen_Dig_Output.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GB_Gen_Network.ResumeLayout(False)
        Me.GB_Gen_Network.PerformLayout()
        Me.GB_Gen_Network_CT.ResumeLayout(False)
        Me.GB_Gen_Network_CT.PerformLayout()
        Me.TabPageParam.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.TabPageAin.ResumeLayout(False)
        Me.TabPageAin.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.TabPageAout.ResumeLayout(False)
        Me.TabPageAout.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GB_AO_R.ResumeLayout(False)
        Me.GB_AO_R.PerformLayout()
        Me.TabPageAlm.ResumeLayout(False)
        CType(Me.PicB_Alm_10_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB_Alm_9_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB_Alm_8_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB_Alm_7_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB_Alm_6_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB_Alm_5_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB_Alm_4_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB_Alm_3_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB_Alm_2_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB_Alm_1_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TC_Alm.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GB_Alm_1_D.ResumeLayout(False)
        Me.GB_Alm_1_D.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Pnl_Alm_1_D_Ctrl.ResumeLayout(False)
        Me.Pnl_Alm_1_D_Ctrl.PerformLayout()
        Me.GB_Alm_1_S.ResumeLayout(False)
        Me.GB_Alm_1_S.PerformLayout()
        Me.GB_Alm_1_A.ResumeLayout(False)
        Me.GB_Alm_1_A.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel_Alm_1_A_LED_Col.ResumeLayout(False)
        Me.Panel_Alm_1_A_LED_Col.PerformLayout()
        Me.Panel_Alm_1_A_LED_Flash.ResumeLayout(False)
        Me.Panel_Alm_1_A_LED_Flash.PerformLayout()
        Me.GB_Alm_1_T.ResumeLayout(False)
        Me.GB_Alm_1_T.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel_Alm_1_T_V_H_Hys.ResumeLayout(False)
        Me.Panel_Alm_1_T_V_H_Hys.PerformLayout()
        CType(Me.Track_Alm_1_T_V_H_Value, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel_Alm_1_T_V_D_Val.ResumeLayout(False)
        Me.Panel_Alm_1_T_V_D_Val.PerformLayout()
        Me.Panel_Alm_1_T_V_H_Val.ResumeLayout(False)
        Me.Panel_Alm_1_T_V_H_Val.PerformLayout()
        Me.TabPageResponse.ResumeLayout(False)
        Me.TabPageResponse.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPageModbusRTU.ResumeLayout(False)
        Me.TabPageModbusRTU.PerformLayout()
        Me.GB_Mod_Rtu_RC.ResumeLayout(False)
        Me.TabPageModbusReg.ResumeLayout(False)
        Me.TabPageModbusReg.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.TabPageCal.ResumeLayout(False)
        Me.TabPageCal.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
