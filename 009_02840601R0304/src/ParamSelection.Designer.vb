<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParamSelection
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ParamSelection))
        Me.ButCancel = New System.Windows.Forms.Button()
        Me.ButOk = New System.Windows.Forms.Button()
        Me.RB_PS_ML = New System.Windows.Forms.RadioButton()
        Me.RB_PS_ATHD = New System.Windows.Forms.RadioButton()
        Me.RB_PS_VTHD = New System.Windows.Forms.RadioButton()
        Me.RB_PS_PF = New System.Windows.Forms.RadioButton()
        Me.RB_PS_VAR = New System.Windows.Forms.RadioButton()
        Me.RB_PS_VA = New System.Windows.Forms.RadioButton()
        Me.RB_PS_W = New System.Windows.Forms.RadioButton()
        Me.RB_PS_A = New System.Windows.Forms.RadioButton()
        Me.RB_PS_VLN = New System.Windows.Forms.RadioButton()
        Me.RB_PS_VLL = New System.Windows.Forms.RadioButton()
        Me.RB_PS_F = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_4_S_Disabled = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_4_S__ML = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_4_S_ATHD = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_4_S_VTHD = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_4_S_PF = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_4_S_VAR = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_4_S_VA = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_4_S_W = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_4_S_A = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_4_S_VLN = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_4_S_VLL = New System.Windows.Forms.RadioButton()
        Me.RB_Alm_4_S_F = New System.Windows.Forms.RadioButton()
        Me.Panel_PS = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'ButCancel
        '
        Me.ButCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButCancel.Location = New System.Drawing.Point(158, 295)
        Me.ButCancel.Name = "ButCancel"
        Me.ButCancel.Size = New System.Drawing.Size(70, 30)
        Me.ButCancel.TabIndex = 138
        Me.ButCancel.Text = "Cancel"
        Me.ButCancel.UseVisualStyleBackColor = True
        '
        'ButOk
        '
        Me.ButOk.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ButOk.Location = New System.Drawing.Point(12, 295)
        Me.ButOk.Name = "ButOk"
        Me.ButOk.Size = New System.Drawing.Size(70, 30)
        Me.ButOk.TabIndex = 137
        Me.ButOk.Text = "OK"
        Me.ButOk.UseVisualStyleBackColor = True
        '
        'RB_PS_ML
        '
        Me.RB_PS_ML.AutoSize = True
        Me.RB_PS_ML.Location = New System.Drawing.Point(12, 262)
        Me.RB_PS_ML.Name = "RB_PS_ML"
        Me.RB_PS_ML.Size = New System.Drawing.Size(80, 17)
        Me.RB_PS_ML.TabIndex = 149
        Me.RB_PS_ML.Text = "Percentage"
        Me.RB_PS_ML.UseVisualStyleBackColor = True
        '
        'RB_PS_ATHD
        '
        Me.RB_PS_ATHD.AutoSize = True
        Me.RB_PS_ATHD.Location = New System.Drawing.Point(12, 237)
        Me.RB_PS_ATHD.Name = "RB_PS_ATHD"
        Me.RB_PS_ATHD.Size = New System.Drawing.Size(85, 17)
        Me.RB_PS_ATHD.TabIndex = 148
        Me.RB_PS_ATHD.Text = "Current THD"
        Me.RB_PS_ATHD.UseVisualStyleBackColor = True
        '
        'RB_PS_VTHD
        '
        Me.RB_PS_VTHD.AutoSize = True
        Me.RB_PS_VTHD.Location = New System.Drawing.Point(12, 212)
        Me.RB_PS_VTHD.Name = "RB_PS_VTHD"
        Me.RB_PS_VTHD.Size = New System.Drawing.Size(87, 17)
        Me.RB_PS_VTHD.TabIndex = 147
        Me.RB_PS_VTHD.Text = "Voltage THD"
        Me.RB_PS_VTHD.UseVisualStyleBackColor = True
        '
        'RB_PS_PF
        '
        Me.RB_PS_PF.AutoSize = True
        Me.RB_PS_PF.Location = New System.Drawing.Point(12, 187)
        Me.RB_PS_PF.Name = "RB_PS_PF"
        Me.RB_PS_PF.Size = New System.Drawing.Size(88, 17)
        Me.RB_PS_PF.TabIndex = 146
        Me.RB_PS_PF.Text = "Power Factor"
        Me.RB_PS_PF.UseVisualStyleBackColor = True
        '
        'RB_PS_VAR
        '
        Me.RB_PS_VAR.AutoSize = True
        Me.RB_PS_VAR.Location = New System.Drawing.Point(12, 137)
        Me.RB_PS_VAR.Name = "RB_PS_VAR"
        Me.RB_PS_VAR.Size = New System.Drawing.Size(101, 17)
        Me.RB_PS_VAR.TabIndex = 145
        Me.RB_PS_VAR.Text = "Reactive Power"
        Me.RB_PS_VAR.UseVisualStyleBackColor = True
        '
        'RB_PS_VA
        '
        Me.RB_PS_VA.AutoSize = True
        Me.RB_PS_VA.Location = New System.Drawing.Point(12, 112)
        Me.RB_PS_VA.Name = "RB_PS_VA"
        Me.RB_PS_VA.Size = New System.Drawing.Size(101, 17)
        Me.RB_PS_VA.TabIndex = 144
        Me.RB_PS_VA.Text = "Apparent Power"
        Me.RB_PS_VA.UseVisualStyleBackColor = True
        '
        'RB_PS_W
        '
        Me.RB_PS_W.AutoSize = True
        Me.RB_PS_W.Location = New System.Drawing.Point(12, 87)
        Me.RB_PS_W.Name = "RB_PS_W"
        Me.RB_PS_W.Size = New System.Drawing.Size(88, 17)
        Me.RB_PS_W.TabIndex = 143
        Me.RB_PS_W.Text = "Active Power"
        Me.RB_PS_W.UseVisualStyleBackColor = True
        '
        'RB_PS_A
        '
        Me.RB_PS_A.AutoSize = True
        Me.RB_PS_A.Location = New System.Drawing.Point(12, 62)
        Me.RB_PS_A.Name = "RB_PS_A"
        Me.RB_PS_A.Size = New System.Drawing.Size(59, 17)
        Me.RB_PS_A.TabIndex = 142
        Me.RB_PS_A.Text = "Current"
        Me.RB_PS_A.UseVisualStyleBackColor = True
        '
        'RB_PS_VLN
        '
        Me.RB_PS_VLN.AutoSize = True
        Me.RB_PS_VLN.Location = New System.Drawing.Point(12, 37)
        Me.RB_PS_VLN.Name = "RB_PS_VLN"
        Me.RB_PS_VLN.Size = New System.Drawing.Size(81, 17)
        Me.RB_PS_VLN.TabIndex = 141
        Me.RB_PS_VLN.Text = "L-N Voltage"
        Me.RB_PS_VLN.UseVisualStyleBackColor = True
        '
        'RB_PS_VLL
        '
        Me.RB_PS_VLL.AutoSize = True
        Me.RB_PS_VLL.Location = New System.Drawing.Point(12, 12)
        Me.RB_PS_VLL.Name = "RB_PS_VLL"
        Me.RB_PS_VLL.Size = New System.Drawing.Size(79, 17)
        Me.RB_PS_VLL.TabIndex = 140
        Me.RB_PS_VLL.Text = "L-L Voltage"
        Me.RB_PS_VLL.UseVisualStyleBackColor = True
        '
        'RB_PS_F
        '
        Me.RB_PS_F.AutoSize = True
        Me.RB_PS_F.Checked = True
        Me.RB_PS_F.Location = New System.Drawing.Point(12, 162)
        Me.RB_PS_F.Name = "RB_PS_F"
        Me.RB_PS_F.Size = New System.Drawing.Size(75, 17)
        Me.RB_PS_F.TabIndex = 139
        Me.RB_PS_F.TabStop = True
        Me.RB_PS_F.Text = "Frequency"
        Me.RB_PS_F.UseVisualStyleBackColor = True
        '
        'RB_Alm_4_S_Disabled
        '
        Me.RB_Alm_4_S_Disabled.AutoSize = True
        Me.RB_Alm_4_S_Disabled.Location = New System.Drawing.Point(250, 21)
        Me.RB_Alm_4_S_Disabled.Name = "RB_Alm_4_S_Disabled"
        Me.RB_Alm_4_S_Disabled.Size = New System.Drawing.Size(66, 17)
        Me.RB_Alm_4_S_Disabled.TabIndex = 173
        Me.RB_Alm_4_S_Disabled.Text = "Disabled"
        Me.RB_Alm_4_S_Disabled.UseVisualStyleBackColor = True
        '
        'RB_Alm_4_S__ML
        '
        Me.RB_Alm_4_S__ML.AutoSize = True
        Me.RB_Alm_4_S__ML.Location = New System.Drawing.Point(250, 296)
        Me.RB_Alm_4_S__ML.Name = "RB_Alm_4_S__ML"
        Me.RB_Alm_4_S__ML.Size = New System.Drawing.Size(80, 17)
        Me.RB_Alm_4_S__ML.TabIndex = 172
        Me.RB_Alm_4_S__ML.Text = "Percentage"
        Me.RB_Alm_4_S__ML.UseVisualStyleBackColor = True
        '
        'RB_Alm_4_S_ATHD
        '
        Me.RB_Alm_4_S_ATHD.AutoSize = True
        Me.RB_Alm_4_S_ATHD.Location = New System.Drawing.Point(250, 271)
        Me.RB_Alm_4_S_ATHD.Name = "RB_Alm_4_S_ATHD"
        Me.RB_Alm_4_S_ATHD.Size = New System.Drawing.Size(85, 17)
        Me.RB_Alm_4_S_ATHD.TabIndex = 171
        Me.RB_Alm_4_S_ATHD.Text = "Current THD"
        Me.RB_Alm_4_S_ATHD.UseVisualStyleBackColor = True
        '
        'RB_Alm_4_S_VTHD
        '
        Me.RB_Alm_4_S_VTHD.AutoSize = True
        Me.RB_Alm_4_S_VTHD.Location = New System.Drawing.Point(250, 246)
        Me.RB_Alm_4_S_VTHD.Name = "RB_Alm_4_S_VTHD"
        Me.RB_Alm_4_S_VTHD.Size = New System.Drawing.Size(87, 17)
        Me.RB_Alm_4_S_VTHD.TabIndex = 170
        Me.RB_Alm_4_S_VTHD.Text = "Voltage THD"
        Me.RB_Alm_4_S_VTHD.UseVisualStyleBackColor = True
        '
        'RB_Alm_4_S_PF
        '
        Me.RB_Alm_4_S_PF.AutoSize = True
        Me.RB_Alm_4_S_PF.Location = New System.Drawing.Point(250, 221)
        Me.RB_Alm_4_S_PF.Name = "RB_Alm_4_S_PF"
        Me.RB_Alm_4_S_PF.Size = New System.Drawing.Size(88, 17)
        Me.RB_Alm_4_S_PF.TabIndex = 169
        Me.RB_Alm_4_S_PF.Text = "Power Factor"
        Me.RB_Alm_4_S_PF.UseVisualStyleBackColor = True
        '
        'RB_Alm_4_S_VAR
        '
        Me.RB_Alm_4_S_VAR.AutoSize = True
        Me.RB_Alm_4_S_VAR.Location = New System.Drawing.Point(250, 171)
        Me.RB_Alm_4_S_VAR.Name = "RB_Alm_4_S_VAR"
        Me.RB_Alm_4_S_VAR.Size = New System.Drawing.Size(101, 17)
        Me.RB_Alm_4_S_VAR.TabIndex = 168
        Me.RB_Alm_4_S_VAR.Text = "Reactive Power"
        Me.RB_Alm_4_S_VAR.UseVisualStyleBackColor = True
        '
        'RB_Alm_4_S_VA
        '
        Me.RB_Alm_4_S_VA.AutoSize = True
        Me.RB_Alm_4_S_VA.Location = New System.Drawing.Point(250, 146)
        Me.RB_Alm_4_S_VA.Name = "RB_Alm_4_S_VA"
        Me.RB_Alm_4_S_VA.Size = New System.Drawing.Size(101, 17)
        Me.RB_Alm_4_S_VA.TabIndex = 167
        Me.RB_Alm_4_S_VA.Text = "Apparent Power"
        Me.RB_Alm_4_S_VA.UseVisualStyleBackColor = True
        '
        'RB_Alm_4_S_W
        '
        Me.RB_Alm_4_S_W.AutoSize = True
        Me.RB_Alm_4_S_W.Location = New System.Drawing.Point(250, 121)
        Me.RB_Alm_4_S_W.Name = "RB_Alm_4_S_W"
        Me.RB_Alm_4_S_W.Size = New System.Drawing.Size(88, 17)
        Me.RB_Alm_4_S_W.TabIndex = 166
        Me.RB_Alm_4_S_W.Text = "Active Power"
        Me.RB_Alm_4_S_W.UseVisualStyleBackColor = True
        '
        'RB_Alm_4_S_A
        '
        Me.RB_Alm_4_S_A.AutoSize = True
        Me.RB_Alm_4_S_A.Location = New System.Drawing.Point(250, 96)
        Me.RB_Alm_4_S_A.Name = "RB_Alm_4_S_A"
        Me.RB_Alm_4_S_A.Size = New System.Drawing.Size(59, 17)
        Me.RB_Alm_4_S_A.TabIndex = 165
        Me.RB_Alm_4_S_A.Text = "Current"
        Me.RB_Alm_4_S_A.UseVisualStyleBackColor = True
        '
        'RB_Alm_4_S_VLN
        '
        Me.RB_Alm_4_S_VLN.AutoSize = True
        Me.RB_Alm_4_S_VLN.Location = New System.Drawing.Point(250, 71)
        Me.RB_Alm_4_S_VLN.Name = "RB_Alm_4_S_VLN"
        Me.RB_Alm_4_S_VLN.Size = New System.Drawing.Size(81, 17)
        Me.RB_Alm_4_S_VLN.TabIndex = 164
        Me.RB_Alm_4_S_VLN.Text = "L-N Voltage"
        Me.RB_Alm_4_S_VLN.UseVisualStyleBackColor = True
        '
        'RB_Alm_4_S_VLL
        '
        Me.RB_Alm_4_S_VLL.AutoSize = True
        Me.RB_Alm_4_S_VLL.Location = New System.Drawing.Point(250, 46)
        Me.RB_Alm_4_S_VLL.Name = "RB_Alm_4_S_VLL"
        Me.RB_Alm_4_S_VLL.Size = New System.Drawing.Size(79, 17)
        Me.RB_Alm_4_S_VLL.TabIndex = 163
        Me.RB_Alm_4_S_VLL.Text = "L-L Voltage"
        Me.RB_Alm_4_S_VLL.UseVisualStyleBackColor = True
        '
        'RB_Alm_4_S_F
        '
        Me.RB_Alm_4_S_F.AutoSize = True
        Me.RB_Alm_4_S_F.Checked = True
        Me.RB_Alm_4_S_F.Location = New System.Drawing.Point(250, 196)
        Me.RB_Alm_4_S_F.Name = "RB_Alm_4_S_F"
        Me.RB_Alm_4_S_F.Size = New System.Drawing.Size(75, 17)
        Me.RB_Alm_4_S_F.TabIndex = 162
        Me.RB_Alm_4_S_F.TabStop = True
        Me.RB_Alm_4_S_F.Text = "Frequency"
        Me.RB_Alm_4_S_F.UseVisualStyleBackColor = True
        '
        'Panel_PS
        '
        Me.Panel_PS.Location = New System.Drawing.Point(0, 0)
        Me.Panel_PS.Name = "Panel_PS"
        Me.Panel_PS.Size = New System.Drawing.Size(240, 290)
        Me.Panel_PS.Controls.Add(Me.RB_PS_ML)
        Me.Panel_PS.Controls.Add(Me.RB_PS_ATHD)
        Me.Panel_PS.Controls.Add(Me.RB_PS_VTHD)
        Me.Panel_PS.Controls.Add(Me.RB_PS_PF)
        Me.Panel_PS.Controls.Add(Me.RB_PS_VAR)
        Me.Panel_PS.Controls.Add(Me.RB_PS_VA)
        Me.Panel_PS.Controls.Add(Me.RB_PS_W)
        Me.Panel_PS.Controls.Add(Me.RB_PS_A)
        Me.Panel_PS.Controls.Add(Me.RB_PS_VLN)
        Me.Panel_PS.Controls.Add(Me.RB_PS_VLL)
        Me.Panel_PS.Controls.Add(Me.RB_PS_F)
        '
        'ParamSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 334)
        Me.Controls.Add(Me.RB_Alm_4_S_Disabled)
        Me.Controls.Add(Me.RB_Alm_4_S__ML)
        Me.Controls.Add(Me.RB_Alm_4_S_ATHD)
        Me.Controls.Add(Me.RB_Alm_4_S_VTHD)
        Me.Controls.Add(Me.RB_Alm_4_S_PF)
        Me.Controls.Add(Me.RB_Alm_4_S_VAR)
        Me.Controls.Add(Me.RB_Alm_4_S_VA)
        Me.Controls.Add(Me.RB_Alm_4_S_W)
        Me.Controls.Add(Me.RB_Alm_4_S_A)
        Me.Controls.Add(Me.RB_Alm_4_S_VLN)
        Me.Controls.Add(Me.RB_Alm_4_S_VLL)
        Me.Controls.Add(Me.RB_Alm_4_S_F)
        Me.Controls.Add(Me.Panel_PS)
        Me.Controls.Add(Me.ButCancel)
        Me.Controls.Add(Me.ButOk)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ParamSelection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parameter Selection"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButCancel As Button
    Friend WithEvents ButOk As Button
    Friend WithEvents RB_PS_ML As RadioButton
    Friend WithEvents RB_PS_ATHD As RadioButton
    Friend WithEvents RB_PS_VTHD As RadioButton
    Friend WithEvents RB_PS_PF As RadioButton
    Friend WithEvents RB_PS_VAR As RadioButton
    Friend WithEvents RB_PS_VA As RadioButton
    Friend WithEvents RB_PS_W As RadioButton
    Friend WithEvents RB_PS_A As RadioButton
    Friend WithEvents RB_PS_VLN As RadioButton
    Friend WithEvents RB_PS_VLL As RadioButton
    Friend WithEvents RB_PS_F As RadioButton
    Friend WithEvents RB_Alm_4_S_Disabled As RadioButton
    Friend WithEvents RB_Alm_4_S__ML As RadioButton
    Friend WithEvents RB_Alm_4_S_ATHD As RadioButton
    Friend WithEvents RB_Alm_4_S_VTHD As RadioButton
    Friend WithEvents RB_Alm_4_S_PF As RadioButton
    Friend WithEvents RB_Alm_4_S_VAR As RadioButton
    Friend WithEvents RB_Alm_4_S_VA As RadioButton
    Friend WithEvents RB_Alm_4_S_W As RadioButton
    Friend WithEvents RB_Alm_4_S_A As RadioButton
    Friend WithEvents RB_Alm_4_S_VLN As RadioButton
    Friend WithEvents RB_Alm_4_S_VLL As RadioButton
    Friend WithEvents RB_Alm_4_S_F As RadioButton
    Friend WithEvents Panel_PS As Panel
End Class
