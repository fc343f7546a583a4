<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditMess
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMess))
        Me.Mess1 = New System.Windows.Forms.Label()
        Me.Mess2 = New System.Windows.Forms.Label()
        Me.Mess3 = New System.Windows.Forms.Label()
        Me.Mess4 = New System.Windows.Forms.Label()
        Me.LQ = New System.Windows.Forms.Label()
        Me.LW = New System.Windows.Forms.Label()
        Me.LE = New System.Windows.Forms.Label()
        Me.LY = New System.Windows.Forms.Label()
        Me.LT = New System.Windows.Forms.Label()
        Me.LR = New System.Windows.Forms.Label()
        Me.L3 = New System.Windows.Forms.Label()
        Me.L2 = New System.Windows.Forms.Label()
        Me.L1 = New System.Windows.Forms.Label()
        Me.L6 = New System.Windows.Forms.Label()
        Me.L5 = New System.Windows.Forms.Label()
        Me.L4 = New System.Windows.Forms.Label()
        Me.L9 = New System.Windows.Forms.Label()
        Me.L8 = New System.Windows.Forms.Label()
        Me.L7 = New System.Windows.Forms.Label()
        Me.L0 = New System.Windows.Forms.Label()
        Me.LO = New System.Windows.Forms.Label()
        Me.LI = New System.Windows.Forms.Label()
        Me.LU = New System.Windows.Forms.Label()
        Me.LP = New System.Windows.Forms.Label()
        Me.LL = New System.Windows.Forms.Label()
        Me.LK = New System.Windows.Forms.Label()
        Me.LJ = New System.Windows.Forms.Label()
        Me.LH = New System.Windows.Forms.Label()
        Me.LG = New System.Windows.Forms.Label()
        Me.LF = New System.Windows.Forms.Label()
        Me.LD = New System.Windows.Forms.Label()
        Me.LS = New System.Windows.Forms.Label()
        Me.LA = New System.Windows.Forms.Label()
        Me.LM = New System.Windows.Forms.Label()
        Me.LN = New System.Windows.Forms.Label()
        Me.LB = New System.Windows.Forms.Label()
        Me.LV = New System.Windows.Forms.Label()
        Me.LC = New System.Windows.Forms.Label()
        Me.LX = New System.Windows.Forms.Label()
        Me.LZ = New System.Windows.Forms.Label()
        Me.lSep = New System.Windows.Forms.Label()
        Me.LPER = New System.Windows.Forms.Label()
        Me.LMili = New System.Windows.Forms.Label()
        Me.LMicro = New System.Windows.Forms.Label()
        Me.LMul = New System.Windows.Forms.Label()
        Me.LPercent = New System.Windows.Forms.Label()
        Me.LMinus = New System.Windows.Forms.Label()
        Me.LQuote = New System.Windows.Forms.Label()
        Me.LSpace = New System.Windows.Forms.Label()
        Me.ButCancel = New System.Windows.Forms.Button()
        Me.ButOk = New System.Windows.Forms.Button()
        Me.ButDefault = New System.Windows.Forms.Button()
        Me.Mess5 = New System.Windows.Forms.Label()
        Me.Mess6 = New System.Windows.Forms.Label()
        Me.Mess7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Mess1
        '
        Me.Mess1.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Mess1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Mess1.Font = New System.Drawing.Font("Courier New", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mess1.Location = New System.Drawing.Point(5, 9)
        Me.Mess1.Name = "Mess1"
        Me.Mess1.Size = New System.Drawing.Size(35, 35)
        Me.Mess1.TabIndex = 32
        Me.Mess1.Text = "V"
        '
        'Mess2
        '
        Me.Mess2.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Mess2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Mess2.Font = New System.Drawing.Font("Courier New", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mess2.Location = New System.Drawing.Point(40, 9)
        Me.Mess2.Name = "Mess2"
        Me.Mess2.Size = New System.Drawing.Size(35, 35)
        Me.Mess2.TabIndex = 33
        Me.Mess2.Text = "V"
        '
        'Mess3
        '
        Me.Mess3.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Mess3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Mess3.Font = New System.Drawing.Font("Courier New", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mess3.Location = New System.Drawing.Point(75, 9)
        Me.Mess3.Name = "Mess3"
        Me.Mess3.Size = New System.Drawing.Size(35, 35)
        Me.Mess3.TabIndex = 34
        Me.Mess3.Text = "V"
        '
        'Mess4
        '
        Me.Mess4.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Mess4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Mess4.Font = New System.Drawing.Font("Courier New", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mess4.Location = New System.Drawing.Point(110, 9)
        Me.Mess4.Name = "Mess4"
        Me.Mess4.Size = New System.Drawing.Size(35, 35)
        Me.Mess4.TabIndex = 35
        Me.Mess4.Text = "V"
        '
        'LQ
        '
        Me.LQ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LQ.Location = New System.Drawing.Point(12, 89)
        Me.LQ.Name = "LQ"
        Me.LQ.Size = New System.Drawing.Size(16, 16)
        Me.LQ.TabIndex = 90
        Me.LQ.Text = "Q"
        Me.LQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LW
        '
        Me.LW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LW.Location = New System.Drawing.Point(34, 89)
        Me.LW.Name = "LW"
        Me.LW.Size = New System.Drawing.Size(16, 16)
        Me.LW.TabIndex = 91
        Me.LW.Text = "W"
        Me.LW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LE
        '
        Me.LE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LE.Location = New System.Drawing.Point(56, 89)
        Me.LE.Name = "LE"
        Me.LE.Size = New System.Drawing.Size(16, 16)
        Me.LE.TabIndex = 92
        Me.LE.Text = "E"
        Me.LE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LY
        '
        Me.LY.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LY.Location = New System.Drawing.Point(122, 89)
        Me.LY.Name = "LY"
        Me.LY.Size = New System.Drawing.Size(16, 16)
        Me.LY.TabIndex = 95
        Me.LY.Text = "Y"
        Me.LY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LT
        '
        Me.LT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LT.Location = New System.Drawing.Point(100, 89)
        Me.LT.Name = "LT"
        Me.LT.Size = New System.Drawing.Size(16, 16)
        Me.LT.TabIndex = 94
        Me.LT.Text = "T"
        Me.LT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LR
        '
        Me.LR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LR.Location = New System.Drawing.Point(78, 89)
        Me.LR.Name = "LR"
        Me.LR.Size = New System.Drawing.Size(16, 16)
        Me.LR.TabIndex = 93
        Me.LR.Text = "R"
        Me.LR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L3
        '
        Me.L3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L3.Location = New System.Drawing.Point(56, 64)
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(16, 16)
        Me.L3.TabIndex = 98
        Me.L3.Text = "3"
        Me.L3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L2
        '
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L2.Location = New System.Drawing.Point(34, 64)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(16, 16)
        Me.L2.TabIndex = 97
        Me.L2.Text = "2"
        Me.L2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L1
        '
        Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L1.Location = New System.Drawing.Point(12, 64)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(16, 16)
        Me.L1.TabIndex = 96
        Me.L1.Text = "1"
        Me.L1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L6
        '
        Me.L6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L6.Location = New System.Drawing.Point(122, 64)
        Me.L6.Name = "L6"
        Me.L6.Size = New System.Drawing.Size(16, 16)
        Me.L6.TabIndex = 101
        Me.L6.Text = "6"
        Me.L6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L5
        '
        Me.L5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L5.Location = New System.Drawing.Point(100, 64)
        Me.L5.Name = "L5"
        Me.L5.Size = New System.Drawing.Size(16, 16)
        Me.L5.TabIndex = 100
        Me.L5.Text = "5"
        Me.L5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L4
        '
        Me.L4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L4.Location = New System.Drawing.Point(78, 64)
        Me.L4.Name = "L4"
        Me.L4.Size = New System.Drawing.Size(16, 16)
        Me.L4.TabIndex = 99
        Me.L4.Text = "4"
        Me.L4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L9
        '
        Me.L9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L9.Location = New System.Drawing.Point(188, 64)
        Me.L9.Name = "L9"
        Me.L9.Size = New System.Drawing.Size(16, 16)
        Me.L9.TabIndex = 104
        Me.L9.Text = "9"
        Me.L9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L8
        '
        Me.L8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L8.Location = New System.Drawing.Point(166, 64)
        Me.L8.Name = "L8"
        Me.L8.Size = New System.Drawing.Size(16, 16)
        Me.L8.TabIndex = 103
        Me.L8.Text = "8"
        Me.L8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L7
        '
        Me.L7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L7.Location = New System.Drawing.Point(144, 64)
        Me.L7.Name = "L7"
        Me.L7.Size = New System.Drawing.Size(16, 16)
        Me.L7.TabIndex = 102
        Me.L7.Text = "7"
        Me.L7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L0
        '
        Me.L0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L0.Location = New System.Drawing.Point(210, 64)
        Me.L0.Name = "L0"
        Me.L0.Size = New System.Drawing.Size(16, 16)
        Me.L0.TabIndex = 105
        Me.L0.Text = "0"
        Me.L0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LO
        '
        Me.LO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LO.Location = New System.Drawing.Point(188, 89)
        Me.LO.Name = "LO"
        Me.LO.Size = New System.Drawing.Size(16, 16)
        Me.LO.TabIndex = 110
        Me.LO.Text = "O"
        Me.LO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LI
        '
        Me.LI.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LI.Location = New System.Drawing.Point(166, 89)
        Me.LI.Name = "LI"
        Me.LI.Size = New System.Drawing.Size(16, 16)
        Me.LI.TabIndex = 109
        Me.LI.Text = "I"
        Me.LI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LU
        '
        Me.LU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LU.Location = New System.Drawing.Point(144, 89)
        Me.LU.Name = "LU"
        Me.LU.Size = New System.Drawing.Size(16, 16)
        Me.LU.TabIndex = 108
        Me.LU.Text = "U"
        Me.LU.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LP
        '
        Me.LP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LP.Location = New System.Drawing.Point(210, 89)
        Me.LP.Name = "LP"
        Me.LP.Size = New System.Drawing.Size(16, 16)
        Me.LP.TabIndex = 111
        Me.LP.Text = "P"
        Me.LP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LL
        '
        Me.LL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LL.Location = New System.Drawing.Point(199, 114)
        Me.LL.Name = "LL"
        Me.LL.Size = New System.Drawing.Size(16, 16)
        Me.LL.TabIndex = 120
        Me.LL.Text = "L"
        Me.LL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LK
        '
        Me.LK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LK.Location = New System.Drawing.Point(177, 114)
        Me.LK.Name = "LK"
        Me.LK.Size = New System.Drawing.Size(16, 16)
        Me.LK.TabIndex = 119
        Me.LK.Text = "K"
        Me.LK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LJ
        '
        Me.LJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LJ.Location = New System.Drawing.Point(155, 114)
        Me.LJ.Name = "LJ"
        Me.LJ.Size = New System.Drawing.Size(16, 16)
        Me.LJ.TabIndex = 118
        Me.LJ.Text = "J"
        Me.LJ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LH
        '
        Me.LH.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LH.Location = New System.Drawing.Point(133, 114)
        Me.LH.Name = "LH"
        Me.LH.Size = New System.Drawing.Size(16, 16)
        Me.LH.TabIndex = 117
        Me.LH.Text = "H"
        Me.LH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LG
        '
        Me.LG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LG.Location = New System.Drawing.Point(111, 114)
        Me.LG.Name = "LG"
        Me.LG.Size = New System.Drawing.Size(16, 16)
        Me.LG.TabIndex = 116
        Me.LG.Text = "G"
        Me.LG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LF
        '
        Me.LF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LF.Location = New System.Drawing.Point(89, 114)
        Me.LF.Name = "LF"
        Me.LF.Size = New System.Drawing.Size(16, 16)
        Me.LF.TabIndex = 115
        Me.LF.Text = "F"
        Me.LF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LD
        '
        Me.LD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LD.Location = New System.Drawing.Point(67, 114)
        Me.LD.Name = "LD"
        Me.LD.Size = New System.Drawing.Size(16, 16)
        Me.LD.TabIndex = 114
        Me.LD.Text = "D"
        Me.LD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LS
        '
        Me.LS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LS.Location = New System.Drawing.Point(45, 114)
        Me.LS.Name = "LS"
        Me.LS.Size = New System.Drawing.Size(16, 16)
        Me.LS.TabIndex = 113
        Me.LS.Text = "S"
        Me.LS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LA
        '
        Me.LA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LA.Location = New System.Drawing.Point(23, 114)
        Me.LA.Name = "LA"
        Me.LA.Size = New System.Drawing.Size(16, 16)
        Me.LA.TabIndex = 112
        Me.LA.Text = "A"
        Me.LA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LM
        '
        Me.LM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LM.Location = New System.Drawing.Point(166, 139)
        Me.LM.Name = "LM"
        Me.LM.Size = New System.Drawing.Size(16, 16)
        Me.LM.TabIndex = 127
        Me.LM.Text = "M"
        Me.LM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LN
        '
        Me.LN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LN.Location = New System.Drawing.Point(144, 139)
        Me.LN.Name = "LN"
        Me.LN.Size = New System.Drawing.Size(16, 16)
        Me.LN.TabIndex = 126
        Me.LN.Text = "N"
        Me.LN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB
        '
        Me.LB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB.Location = New System.Drawing.Point(122, 139)
        Me.LB.Name = "LB"
        Me.LB.Size = New System.Drawing.Size(16, 16)
        Me.LB.TabIndex = 125
        Me.LB.Text = "B"
        Me.LB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LV
        '
        Me.LV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LV.Location = New System.Drawing.Point(100, 139)
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(16, 16)
        Me.LV.TabIndex = 124
        Me.LV.Text = "V"
        Me.LV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LC
        '
        Me.LC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LC.Location = New System.Drawing.Point(78, 139)
        Me.LC.Name = "LC"
        Me.LC.Size = New System.Drawing.Size(16, 16)
        Me.LC.TabIndex = 123
        Me.LC.Text = "C"
        Me.LC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LX
        '
        Me.LX.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LX.Location = New System.Drawing.Point(56, 139)
        Me.LX.Name = "LX"
        Me.LX.Size = New System.Drawing.Size(16, 16)
        Me.LX.TabIndex = 122
        Me.LX.Text = "X"
        Me.LX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LZ
        '
        Me.LZ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LZ.Location = New System.Drawing.Point(34, 139)
        Me.LZ.Name = "LZ"
        Me.LZ.Size = New System.Drawing.Size(16, 16)
        Me.LZ.TabIndex = 121
        Me.LZ.Text = "Z"
        Me.LZ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lSep
        '
        Me.lSep.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lSep.Location = New System.Drawing.Point(177, 193)
        Me.lSep.Name = "lSep"
        Me.lSep.Size = New System.Drawing.Size(16, 16)
        Me.lSep.TabIndex = 135
        Me.lSep.Text = "|"
        Me.lSep.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LPER
        '
        Me.LPER.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LPER.Location = New System.Drawing.Point(155, 193)
        Me.LPER.Name = "LPER"
        Me.LPER.Size = New System.Drawing.Size(16, 16)
        Me.LPER.TabIndex = 134
        Me.LPER.Text = "/"
        Me.LPER.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LMili
        '
        Me.LMili.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LMili.Location = New System.Drawing.Point(133, 193)
        Me.LMili.Name = "LMili"
        Me.LMili.Size = New System.Drawing.Size(16, 16)
        Me.LMili.TabIndex = 133
        Me.LMili.Text = "m"
        Me.LMili.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LMicro
        '
        Me.LMicro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LMicro.Location = New System.Drawing.Point(111, 193)
        Me.LMicro.Name = "LMicro"
        Me.LMicro.Size = New System.Drawing.Size(16, 16)
        Me.LMicro.TabIndex = 132
        Me.LMicro.Text = "u"
        Me.LMicro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LMul
        '
        Me.LMul.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LMul.Location = New System.Drawing.Point(89, 193)
        Me.LMul.Name = "LMul"
        Me.LMul.Size = New System.Drawing.Size(16, 16)
        Me.LMul.TabIndex = 131
        Me.LMul.Text = "º"
        Me.LMul.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LPercent
        '
        Me.LPercent.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LPercent.Location = New System.Drawing.Point(67, 193)
        Me.LPercent.Name = "LPercent"
        Me.LPercent.Size = New System.Drawing.Size(16, 16)
        Me.LPercent.TabIndex = 130
        Me.LPercent.Text = "%"
        Me.LPercent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LMinus
        '
        Me.LMinus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LMinus.Location = New System.Drawing.Point(45, 193)
        Me.LMinus.Name = "LMinus"
        Me.LMinus.Size = New System.Drawing.Size(16, 16)
        Me.LMinus.TabIndex = 129
        Me.LMinus.Text = "-"
        Me.LMinus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LQuote
        '
        Me.LQuote.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LQuote.Location = New System.Drawing.Point(23, 193)
        Me.LQuote.Name = "LQuote"
        Me.LQuote.Size = New System.Drawing.Size(16, 16)
        Me.LQuote.TabIndex = 128
        Me.LQuote.Text = """"
        Me.LQuote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LSpace
        '
        Me.LSpace.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LSpace.Location = New System.Drawing.Point(67, 165)
        Me.LSpace.Name = "LSpace"
        Me.LSpace.Size = New System.Drawing.Size(74, 16)
        Me.LSpace.TabIndex = 136
        Me.LSpace.Text = "Space"
        Me.LSpace.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButCancel
        '
        Me.ButCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButCancel.Location = New System.Drawing.Point(165, 228)
        Me.ButCancel.Name = "ButCancel"
        Me.ButCancel.Size = New System.Drawing.Size(70, 30)
        Me.ButCancel.TabIndex = 138
        Me.ButCancel.Text = "Cancel"
        Me.ButCancel.UseVisualStyleBackColor = True
        '
        'ButOk
        '
        Me.ButOk.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ButOk.Location = New System.Drawing.Point(6, 228)
        Me.ButOk.Name = "ButOk"
        Me.ButOk.Size = New System.Drawing.Size(70, 30)
        Me.ButOk.TabIndex = 137
        Me.ButOk.Text = "OK"
        Me.ButOk.UseVisualStyleBackColor = True
        '
        'ButDefault
        '
        Me.ButDefault.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ButDefault.Location = New System.Drawing.Point(97, 233)
        Me.ButDefault.Name = "ButDefault"
        Me.ButDefault.Size = New System.Drawing.Size(50, 20)
        Me.ButDefault.TabIndex = 140
        Me.ButDefault.Text = "Default"
        Me.ButDefault.UseVisualStyleBackColor = True
        '
        'Mess5
        '
        Me.Mess5.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Mess5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Mess5.Font = New System.Drawing.Font("Courier New", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mess5.Location = New System.Drawing.Point(145, 9)
        Me.Mess5.Name = "Mess5"
        Me.Mess5.Size = New System.Drawing.Size(35, 35)
        Me.Mess5.TabIndex = 141
        Me.Mess5.Text = "V"
        '
        'Mess6
        '
        Me.Mess6.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Mess6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Mess6.Font = New System.Drawing.Font("Courier New", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mess6.Location = New System.Drawing.Point(180, 9)
        Me.Mess6.Name = "Mess6"
        Me.Mess6.Size = New System.Drawing.Size(35, 35)
        Me.Mess6.TabIndex = 142
        Me.Mess6.Text = "V"
        '
        'Mess7
        '
        Me.Mess7.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Mess7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Mess7.Font = New System.Drawing.Font("Courier New", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mess7.Location = New System.Drawing.Point(215, 9)
        Me.Mess7.Name = "Mess7"
        Me.Mess7.Size = New System.Drawing.Size(35, 35)
        Me.Mess7.TabIndex = 143
        Me.Mess7.Text = "V"
        '
        'EditMess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(256, 270)
        Me.Controls.Add(Me.Mess7)
        Me.Controls.Add(Me.Mess6)
        Me.Controls.Add(Me.Mess5)
        Me.Controls.Add(Me.ButDefault)
        Me.Controls.Add(Me.ButCancel)
        Me.Controls.Add(Me.ButOk)
        Me.Controls.Add(Me.LSpace)
        Me.Controls.Add(Me.lSep)
        Me.Controls.Add(Me.LPER)
        Me.Controls.Add(Me.LMili)
        Me.Controls.Add(Me.LMicro)
        Me.Controls.Add(Me.LMul)
        Me.Controls.Add(Me.LPercent)
        Me.Controls.Add(Me.LMinus)
        Me.Controls.Add(Me.LQuote)
        Me.Controls.Add(Me.LM)
        Me.Controls.Add(Me.LN)
        Me.Controls.Add(Me.LB)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.LC)
        Me.Controls.Add(Me.LX)
        Me.Controls.Add(Me.LZ)
        Me.Controls.Add(Me.LL)
        Me.Controls.Add(Me.LK)
        Me.Controls.Add(Me.LJ)
        Me.Controls.Add(Me.LH)
        Me.Controls.Add(Me.LG)
        Me.Controls.Add(Me.LF)
        Me.Controls.Add(Me.LD)
        Me.Controls.Add(Me.LS)
        Me.Controls.Add(Me.LA)
        Me.Controls.Add(Me.LP)
        Me.Controls.Add(Me.LO)
        Me.Controls.Add(Me.LI)
        Me.Controls.Add(Me.LU)
        Me.Controls.Add(Me.L0)
        Me.Controls.Add(Me.L9)
        Me.Controls.Add(Me.L8)
        Me.Controls.Add(Me.L7)
        Me.Controls.Add(Me.L6)
        Me.Controls.Add(Me.L5)
        Me.Controls.Add(Me.L4)
        Me.Controls.Add(Me.L3)
        Me.Controls.Add(Me.L2)
        Me.Controls.Add(Me.L1)
        Me.Controls.Add(Me.LY)
        Me.Controls.Add(Me.LT)
        Me.Controls.Add(Me.LR)
        Me.Controls.Add(Me.LE)
        Me.Controls.Add(Me.LW)
        Me.Controls.Add(Me.LQ)
        Me.Controls.Add(Me.Mess4)
        Me.Controls.Add(Me.Mess3)
        Me.Controls.Add(Me.Mess2)
        Me.Controls.Add(Me.Mess1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditMess"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Message"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Mess1 As System.Windows.Forms.Label
    Friend WithEvents Mess2 As System.Windows.Forms.Label
    Friend WithEvents Mess3 As System.Windows.Forms.Label
    Friend WithEvents Mess4 As System.Windows.Forms.Label
    Friend WithEvents LQ As System.Windows.Forms.Label
    Friend WithEvents LW As System.Windows.Forms.Label
    Friend WithEvents LE As System.Windows.Forms.Label
    Friend WithEvents LY As System.Windows.Forms.Label
    Friend WithEvents LT As System.Windows.Forms.Label
    Friend WithEvents LR As System.Windows.Forms.Label
    Friend WithEvents L3 As System.Windows.Forms.Label
    Friend WithEvents L2 As System.Windows.Forms.Label
    Friend WithEvents L1 As System.Windows.Forms.Label
    Friend WithEvents L6 As System.Windows.Forms.Label
    Friend WithEvents L5 As System.Windows.Forms.Label
    Friend WithEvents L4 As System.Windows.Forms.Label
    Friend WithEvents L9 As System.Windows.Forms.Label
    Friend WithEvents L8 As System.Windows.Forms.Label
    Friend WithEvents L7 As System.Windows.Forms.Label
    Friend WithEvents L0 As System.Windows.Forms.Label
    Friend WithEvents LO As System.Windows.Forms.Label
    Friend WithEvents LI As System.Windows.Forms.Label
    Friend WithEvents LU As System.Windows.Forms.Label
    Friend WithEvents LP As System.Windows.Forms.Label
    Friend WithEvents LL As System.Windows.Forms.Label
    Friend WithEvents LK As System.Windows.Forms.Label
    Friend WithEvents LJ As System.Windows.Forms.Label
    Friend WithEvents LH As System.Windows.Forms.Label
    Friend WithEvents LG As System.Windows.Forms.Label
    Friend WithEvents LF As System.Windows.Forms.Label
    Friend WithEvents LD As System.Windows.Forms.Label
    Friend WithEvents LS As System.Windows.Forms.Label
    Friend WithEvents LA As System.Windows.Forms.Label
    Friend WithEvents LM As System.Windows.Forms.Label
    Friend WithEvents LN As System.Windows.Forms.Label
    Friend WithEvents LB As System.Windows.Forms.Label
    Friend WithEvents LV As System.Windows.Forms.Label
    Friend WithEvents LC As System.Windows.Forms.Label
    Friend WithEvents LX As System.Windows.Forms.Label
    Friend WithEvents LZ As System.Windows.Forms.Label
    Friend WithEvents lSep As System.Windows.Forms.Label
    Friend WithEvents LPER As System.Windows.Forms.Label
    Friend WithEvents LMili As System.Windows.Forms.Label
    Friend WithEvents LMicro As System.Windows.Forms.Label
    Friend WithEvents LMul As System.Windows.Forms.Label
    Friend WithEvents LPercent As System.Windows.Forms.Label
    Friend WithEvents LMinus As System.Windows.Forms.Label
    Friend WithEvents LQuote As System.Windows.Forms.Label
    Friend WithEvents LSpace As System.Windows.Forms.Label
    Friend WithEvents ButCancel As System.Windows.Forms.Button
    Friend WithEvents ButOk As System.Windows.Forms.Button
    Friend WithEvents ButDefault As System.Windows.Forms.Button
    Friend WithEvents Mess5 As Label
    Friend WithEvents Mess6 As Label
    Friend WithEvents Mess7 As Label
End Class
