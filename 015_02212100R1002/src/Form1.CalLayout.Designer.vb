Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'LB_Cal_62
        '
        Me.LB_Cal_62.Location = New System.Drawing.Point(496, 265)
        Me.LB_Cal_62.Name = "LB_Cal_62"
        Me.LB_Cal_62.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_62.TabIndex = 160
        Me.LB_Cal_62.Text = "CalOffset_SP2"
        Me.LB_Cal_62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_60
        '
        Me.LB_Cal_60.Location = New System.Drawing.Point(496, 229)
        Me.LB_Cal_60.Name = "LB_Cal_60"
        Me.LB_Cal_60.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_60.TabIndex = 159
        Me.LB_Cal_60.Text = "CalOffset_SP1"
        Me.LB_Cal_60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_61
        '
        Me.LB_Cal_61.Location = New System.Drawing.Point(496, 247)
        Me.LB_Cal_61.Name = "LB_Cal_61"
        Me.LB_Cal_61.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_61.TabIndex = 158
        Me.LB_Cal_61.Text = "CalScale_SP2"
        Me.LB_Cal_61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_63
        '
        Me.LB_Cal_63.Location = New System.Drawing.Point(496, 283)
        Me.LB_Cal_63.Name = "LB_Cal_63"
        Me.LB_Cal_63.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_63.TabIndex = 157
        Me.LB_Cal_63.Text = "CalScale_1"
        Me.LB_Cal_63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_58
        '
        Me.TB_Cal_58.Location = New System.Drawing.Point(606, 190)
        Me.TB_Cal_58.Name = "TB_Cal_58"
        Me.TB_Cal_58.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_58.TabIndex = 139
        '
        'TB_Cal_57
        '
        Me.TB_Cal_57.Location = New System.Drawing.Point(606, 172)
        Me.TB_Cal_57.Name = "TB_Cal_57"
        Me.TB_Cal_57.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_57.TabIndex = 138
        '
        'TB_Cal_56
        '
        Me.TB_Cal_56.Location = New System.Drawing.Point(606, 154)
        Me.TB_Cal_56.Name = "TB_Cal_56"
        Me.TB_Cal_56.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_56.TabIndex = 137
        '
        'TB_Cal_54
        '
        Me.TB_Cal_54.Location = New System.Drawing.Point(606, 118)
        Me.TB_Cal_54.Name = "TB_Cal_54"
        Me.TB_Cal_54.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_54.TabIndex = 135
        '
        'TB_Cal_51
        '
        Me.TB_Cal_51.Location = New System.Drawing.Point(606, 64)
        Me.TB_Cal_51.Name = "TB_Cal_51"
        Me.TB_Cal_51.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_51.TabIndex = 132
        '
        'TB_Cal_59
        '
        Me.TB_Cal_59.Location = New System.Drawing.Point(606, 208)
        Me.TB_Cal_59.Name = "TB_Cal_59"
        Me.TB_Cal_59.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_59.TabIndex = 140
        '
        'TB_Cal_55
        '
        Me.TB_Cal_55.Location = New System.Drawing.Point(606, 136)
        Me.TB_Cal_55.Name = "TB_Cal_55"
        Me.TB_Cal_55.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_55.TabIndex = 136
        '
        'TB_Cal_53
        '
        Me.TB_Cal_53.Location = New System.Drawing.Point(606, 100)
        Me.TB_Cal_53.Name = "TB_Cal_53"
        Me.TB_Cal_53.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_53.TabIndex = 134
        '
        'LB_Cal_58
        '
        Me.LB_Cal_58.Location = New System.Drawing.Point(496, 193)
        Me.LB_Cal_58.Name = "LB_Cal_58"
        Me.LB_Cal_58.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_58.TabIndex = 152
        Me.LB_Cal_58.Text = "CalFreqScale"
        Me.LB_Cal_58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_56
        '
        Me.LB_Cal_56.Location = New System.Drawing.Point(496, 157)
        Me.LB_Cal_56.Name = "LB_Cal_56"
        Me.LB_Cal_56.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_56.TabIndex = 151
        Me.LB_Cal_56.Text = "CalUnusedScale"
        Me.LB_Cal_56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_54
        '
        Me.LB_Cal_54.Location = New System.Drawing.Point(496, 121)
        Me.LB_Cal_54.Name = "LB_Cal_54"
        Me.LB_Cal_54.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_54.TabIndex = 150
        Me.LB_Cal_54.Text = "CalADC16Scale"
        Me.LB_Cal_54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_57
        '
        Me.LB_Cal_57.Location = New System.Drawing.Point(496, 175)
        Me.LB_Cal_57.Name = "LB_Cal_57"
        Me.LB_Cal_57.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_57.TabIndex = 149
        Me.LB_Cal_57.Text = "CalUnusedOffset"
        Me.LB_Cal_57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_59
        '
        Me.LB_Cal_59.Location = New System.Drawing.Point(496, 211)
        Me.LB_Cal_59.Name = "LB_Cal_59"
        Me.LB_Cal_59.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_59.TabIndex = 148
        Me.LB_Cal_59.Text = "CalScale_SP1"
        Me.LB_Cal_59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_55
        '
        Me.LB_Cal_55.Location = New System.Drawing.Point(496, 139)
        Me.LB_Cal_55.Name = "LB_Cal_55"
        Me.LB_Cal_55.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_55.TabIndex = 147
        Me.LB_Cal_55.Text = "CalADC16Offset"
        Me.LB_Cal_55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_53
        '
        Me.LB_Cal_53.Location = New System.Drawing.Point(496, 103)
        Me.LB_Cal_53.Name = "LB_Cal_53"
        Me.LB_Cal_53.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_53.TabIndex = 146
        Me.LB_Cal_53.Text = "CalCurrentOffset 1"
        Me.LB_Cal_53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_51
        '
        Me.LB_Cal_51.Location = New System.Drawing.Point(496, 67)
        Me.LB_Cal_51.Name = "LB_Cal_51"
        Me.LB_Cal_51.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_51.TabIndex = 145
        Me.LB_Cal_51.Text = "CalCurrentScaleAC 1"
        Me.LB_Cal_51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_49
        '
        Me.LB_Cal_49.Location = New System.Drawing.Point(496, 31)
        Me.LB_Cal_49.Name = "LB_Cal_49"
        Me.LB_Cal_49.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_49.TabIndex = 144
        Me.LB_Cal_49.Text = "CalCurrentScaleDC 1"
        Me.LB_Cal_49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_48
        '
        Me.TB_Cal_48.Location = New System.Drawing.Point(606, 10)
        Me.TB_Cal_48.Name = "TB_Cal_48"
        Me.TB_Cal_48.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_48.TabIndex = 129
        '
        'LB_Cal_52
        '
        Me.LB_Cal_52.Location = New System.Drawing.Point(496, 85)
        Me.LB_Cal_52.Name = "LB_Cal_52"
        Me.LB_Cal_52.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_52.TabIndex = 143
        Me.LB_Cal_52.Text = "CalCurrentOffset 0"
        Me.LB_Cal_52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_49
        '
        Me.TB_Cal_49.Location = New System.Drawing.Point(606, 28)
        Me.TB_Cal_49.Name = "TB_Cal_49"
        Me.TB_Cal_49.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_49.TabIndex = 130
        '
        'TB_Cal_52
        '
        Me.TB_Cal_52.Location = New System.Drawing.Point(606, 82)
        Me.TB_Cal_52.Name = "TB_Cal_52"
        Me.TB_Cal_52.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_52.TabIndex = 133
        '
        'LB_Cal_50
        '
        Me.LB_Cal_50.Location = New System.Drawing.Point(496, 49)
        Me.LB_Cal_50.Name = "LB_Cal_50"
        Me.LB_Cal_50.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_50.TabIndex = 142
        Me.LB_Cal_50.Text = "CalCurrentScaleAC 0"
        Me.LB_Cal_50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_48
        '
        Me.LB_Cal_48.Location = New System.Drawing.Point(496, 13)
        Me.LB_Cal_48.Name = "LB_Cal_48"
        Me.LB_Cal_48.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_48.TabIndex = 141
        Me.LB_Cal_48.Text = "CalCurrentScaleDC 0"
        Me.LB_Cal_48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_50
        '
        Me.TB_Cal_50.Location = New System.Drawing.Point(606, 46)
        Me.TB_Cal_50.Name = "TB_Cal_50"
        Me.TB_Cal_50.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_50.TabIndex = 131
        '
        'TB_Cal_46
        '
        Me.TB_Cal_46.Location = New System.Drawing.Point(440, 262)
        Me.TB_Cal_46.Name = "TB_Cal_46"
        Me.TB_Cal_46.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_46.TabIndex = 123
        '
        'TB_Cal_45
        '
        Me.TB_Cal_45.Location = New System.Drawing.Point(440, 244)
        Me.TB_Cal_45.Name = "TB_Cal_45"
        Me.TB_Cal_45.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_45.TabIndex = 122
        '
        'TB_Cal_44
        '
        Me.TB_Cal_44.Location = New System.Drawing.Point(440, 226)
        Me.TB_Cal_44.Name = "TB_Cal_44"
        Me.TB_Cal_44.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_44.TabIndex = 121
        '
        'TB_Cal_47
        '
        Me.TB_Cal_47.Location = New System.Drawing.Point(440, 280)
        Me.TB_Cal_47.Name = "TB_Cal_47"
        Me.TB_Cal_47.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_47.TabIndex = 124
        '
        'LB_Cal_46
        '
        Me.LB_Cal_46.Location = New System.Drawing.Point(330, 265)
        Me.LB_Cal_46.Name = "LB_Cal_46"
        Me.LB_Cal_46.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_46.TabIndex = 128
        Me.LB_Cal_46.Text = "CalVoltOffset 14"
        Me.LB_Cal_46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_44
        '
        Me.LB_Cal_44.Location = New System.Drawing.Point(330, 229)
        Me.LB_Cal_44.Name = "LB_Cal_44"
        Me.LB_Cal_44.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_44.TabIndex = 127
        Me.LB_Cal_44.Text = "CalVoltOffset 12"
        Me.LB_Cal_44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_45
        '
        Me.LB_Cal_45.Location = New System.Drawing.Point(330, 247)
        Me.LB_Cal_45.Name = "LB_Cal_45"
        Me.LB_Cal_45.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_45.TabIndex = 126
        Me.LB_Cal_45.Text = "CalVoltOffset 13"
        Me.LB_Cal_45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_47
        '
        Me.LB_Cal_47.Location = New System.Drawing.Point(330, 283)
        Me.LB_Cal_47.Name = "LB_Cal_47"
        Me.LB_Cal_47.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_47.TabIndex = 125
        Me.LB_Cal_47.Text = "CalVoltOffset 15"
        Me.LB_Cal_47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_42
        '
        Me.TB_Cal_42.Location = New System.Drawing.Point(440, 190)
        Me.TB_Cal_42.Name = "TB_Cal_42"
        Me.TB_Cal_42.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_42.TabIndex = 107
        '
        'TB_Cal_41
        '
        Me.TB_Cal_41.Location = New System.Drawing.Point(440, 172)
        Me.TB_Cal_41.Name = "TB_Cal_41"
        Me.TB_Cal_41.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_41.TabIndex = 106
        '
        'TB_Cal_40
        '
        Me.TB_Cal_40.Location = New System.Drawing.Point(440, 154)
        Me.TB_Cal_40.Name = "TB_Cal_40"
        Me.TB_Cal_40.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_40.TabIndex = 105
        '
        'TB_Cal_38
        '
        Me.TB_Cal_38.Location = New System.Drawing.Point(440, 118)
        Me.TB_Cal_38.Name = "TB_Cal_38"
        Me.TB_Cal_38.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_38.TabIndex = 103
        '
        'TB_Cal_35
        '
        Me.TB_Cal_35.Location = New System.Drawing.Point(440, 64)
        Me.TB_Cal_35.Name = "TB_Cal_35"
        Me.TB_Cal_35.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_35.TabIndex = 100
        '
        'TB_Cal_43
        '
        Me.TB_Cal_43.Location = New System.Drawing.Point(440, 208)
        Me.TB_Cal_43.Name = "TB_Cal_43"
        Me.TB_Cal_43.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_43.TabIndex = 108
        '
        'TB_Cal_39
        '
        Me.TB_Cal_39.Location = New System.Drawing.Point(440, 136)
        Me.TB_Cal_39.Name = "TB_Cal_39"
        Me.TB_Cal_39.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_39.TabIndex = 104
        '
        'TB_Cal_37
        '
        Me.TB_Cal_37.Location = New System.Drawing.Point(440, 100)
        Me.TB_Cal_37.Name = "TB_Cal_37"
        Me.TB_Cal_37.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_37.TabIndex = 102
        '
        'LB_Cal_42
        '
        Me.LB_Cal_42.Location = New System.Drawing.Point(330, 193)
        Me.LB_Cal_42.Name = "LB_Cal_42"
        Me.LB_Cal_42.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_42.TabIndex = 120
        Me.LB_Cal_42.Text = "CalVoltOffset 10"
        Me.LB_Cal_42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_40
        '
        Me.LB_Cal_40.Location = New System.Drawing.Point(330, 157)
        Me.LB_Cal_40.Name = "LB_Cal_40"
        Me.LB_Cal_40.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_40.TabIndex = 119
        Me.LB_Cal_40.Text = "CalVoltOffset 8"
        Me.LB_Cal_40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_38
        '
        Me.LB_Cal_38.Location = New System.Drawing.Point(330, 121)
        Me.LB_Cal_38.Name = "LB_Cal_38"
        Me.LB_Cal_38.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_38.TabIndex = 118
        Me.LB_Cal_38.Text = "CalVoltOffset 6"
        Me.LB_Cal_38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_41
        '
        Me.LB_Cal_41.Location = New System.Drawing.Point(330, 175)
        Me.LB_Cal_41.Name = "LB_Cal_41"
        Me.LB_Cal_41.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_41.TabIndex = 117
        Me.LB_Cal_41.Text = "CalVoltOffset 9"
        Me.LB_Cal_41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_43
        '
        Me.LB_Cal_43.Location = New System.Drawing.Point(330, 211)
        Me.LB_Cal_43.Name = "LB_Cal_43"
        Me.LB_Cal_43.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_43.TabIndex = 116
        Me.LB_Cal_43.Text = "CalVoltOffset 11"
        Me.LB_Cal_43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_39
        '
        Me.LB_Cal_39.Location = New System.Drawing.Point(330, 139)
        Me.LB_Cal_39.Name = "LB_Cal_39"
        Me.LB_Cal_39.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_39.TabIndex = 115
        Me.LB_Cal_39.Text = "CalVoltOffset 7"
        Me.LB_Cal_39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_37
        '
        Me.LB_Cal_37.Location = New System.Drawing.Point(330, 103)
        Me.LB_Cal_37.Name = "LB_Cal_37"
        Me.LB_Cal_37.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_37.TabIndex = 114
        Me.LB_Cal_37.Text = "CalVoltOffset 5"
        Me.LB_Cal_37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_35
        '
        Me.LB_Cal_35.Location = New System.Drawing.Point(330, 67)
        Me.LB_Cal_35.Name = "LB_Cal_35"
        Me.LB_Cal_35.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_35.TabIndex = 113
        Me.LB_Cal_35.Text = "CalVoltOffset 3"
        Me.LB_Cal_35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_33
        '
        Me.LB_Cal_33.Location = New System.Drawing.Point(330, 31)
        Me.LB_Cal_33.Name = "LB_Cal_33"
        Me.LB_Cal_33.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_33.TabIndex = 112
        Me.LB_Cal_33.Text = "CalVoltOffset 1"
        Me.LB_Cal_33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_32
        '
        Me.TB_Cal_32.Location = New System.Drawing.Point(440, 10)
        Me.TB_Cal_32.Name = "TB_Cal_32"
        Me.TB_Cal_32.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_32.TabIndex = 97
        '
        'LB_Cal_36
        '
        Me.LB_Cal_36.Location = New System.Drawing.Point(330, 85)
        Me.LB_Cal_36.Name = "LB_Cal_36"
        Me.LB_Cal_36.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_36.TabIndex = 111
        Me.LB_Cal_36.Text = "CalVoltOffset 4"
        Me.LB_Cal_36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_33
        '
        Me.TB_Cal_33.Location = New System.Drawing.Point(440, 28)
        Me.TB_Cal_33.Name = "TB_Cal_33"
        Me.TB_Cal_33.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_33.TabIndex = 98
        '
        'TB_Cal_36
        '
        Me.TB_Cal_36.Location = New System.Drawing.Point(440, 82)
        Me.TB_Cal_36.Name = "TB_Cal_36"
        Me.TB_Cal_36.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_36.TabIndex = 101
        '
        'LB_Cal_34
        '
        Me.LB_Cal_34.Location = New System.Drawing.Point(330, 49)
        Me.LB_Cal_34.Name = "LB_Cal_34"
        Me.LB_Cal_34.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_34.TabIndex = 110
        Me.LB_Cal_34.Text = "CalVoltOffset 2"
        Me.LB_Cal_34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_32
        '
        Me.LB_Cal_32.Location = New System.Drawing.Point(330, 13)
        Me.LB_Cal_32.Name = "LB_Cal_32"
        Me.LB_Cal_32.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_32.TabIndex = 109
        Me.LB_Cal_32.Text = "CalVoltOffset 0"
        Me.LB_Cal_32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_34
        '
        Me.TB_Cal_34.Location = New System.Drawing.Point(440, 46)
        Me.TB_Cal_34.Name = "TB_Cal_34"
        Me.TB_Cal_34.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_34.TabIndex = 99
        '
        'TB_Cal_30
        '
        Me.TB_Cal_30.Location = New System.Drawing.Point(280, 262)
        Me.TB_Cal_30.Name = "TB_Cal_30"
        Me.TB_Cal_30.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_30.TabIndex = 91
        '
        'TB_Cal_29
        '
        Me.TB_Cal_29.Location = New System.Drawing.Point(280, 244)
        Me.TB_Cal_29.Name = "TB_Cal_29"
        Me.TB_Cal_29.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_29.TabIndex = 90
        '
        'TB_Cal_28
        '
        Me.TB_Cal_28.Location = New System.Drawing.Point(280, 226)
        Me.TB_Cal_28.Name = "TB_Cal_28"
        Me.TB_Cal_28.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_28.TabIndex = 89
        '
        'TB_Cal_31
        '
        Me.TB_Cal_31.Location = New System.Drawing.Point(280, 280)
        Me.TB_Cal_31.Name = "TB_Cal_31"
        Me.TB_Cal_31.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_31.TabIndex = 92
        '
        'LB_Cal_30
        '
        Me.LB_Cal_30.Location = New System.Drawing.Point(170, 265)
        Me.LB_Cal_30.Name = "LB_Cal_30"
        Me.LB_Cal_30.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_30.TabIndex = 96
        Me.LB_Cal_30.Text = "CalVoltScaleAC 14"
        Me.LB_Cal_30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_28
        '
        Me.LB_Cal_28.Location = New System.Drawing.Point(170, 229)
        Me.LB_Cal_28.Name = "LB_Cal_28"
        Me.LB_Cal_28.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_28.TabIndex = 95
        Me.LB_Cal_28.Text = "CalVoltScaleAC 12"
        Me.LB_Cal_28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_29
        '
        Me.LB_Cal_29.Location = New System.Drawing.Point(170, 247)
        Me.LB_Cal_29.Name = "LB_Cal_29"
        Me.LB_Cal_29.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_29.TabIndex = 94
        Me.LB_Cal_29.Text = "CalVoltScaleAC 13"
        Me.LB_Cal_29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_31
        '
        Me.LB_Cal_31.Location = New System.Drawing.Point(170, 283)
        Me.LB_Cal_31.Name = "LB_Cal_31"
        Me.LB_Cal_31.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_31.TabIndex = 93
        Me.LB_Cal_31.Text = "CalVoltScaleAC 15"
        Me.LB_Cal_31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_26
        '
        Me.TB_Cal_26.Location = New System.Drawing.Point(280, 190)
        Me.TB_Cal_26.Name = "TB_Cal_26"
        Me.TB_Cal_26.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_26.TabIndex = 75
        '
        'TB_Cal_25
        '
        Me.TB_Cal_25.Location = New System.Drawing.Point(280, 172)
        Me.TB_Cal_25.Name = "TB_Cal_25"
        Me.TB_Cal_25.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_25.TabIndex = 74
        '
        'TB_Cal_24
        '
        Me.TB_Cal_24.Location = New System.Drawing.Point(280, 154)
        Me.TB_Cal_24.Name = "TB_Cal_24"
        Me.TB_Cal_24.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_24.TabIndex = 73
        '
        'TB_Cal_22
        '
        Me.TB_Cal_22.Location = New System.Drawing.Point(280, 118)
        Me.TB_Cal_22.Name = "TB_Cal_22"
        Me.TB_Cal_22.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_22.TabIndex = 71
        '
        'TB_Cal_19
        '
        Me.TB_Cal_19.Location = New System.Drawing.Point(280, 64)
        Me.TB_Cal_19.Name = "TB_Cal_19"
        Me.TB_Cal_19.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_19.TabIndex = 68
        '
        'TB_Cal_27
        '
        Me.TB_Cal_27.Location = New System.Drawing.Point(280, 208)
        Me.TB_Cal_27.Name = "TB_Cal_27"
        Me.TB_Cal_27.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_27.TabIndex = 76
        '
        'TB_Cal_23
        '
        Me.TB_Cal_23.Location = New System.Drawing.Point(280, 136)
        Me.TB_Cal_23.Name = "TB_Cal_23"
        Me.TB_Cal_23.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_23.TabIndex = 72
        '
        'TB_Cal_21
        '
        Me.TB_Cal_21.Location = New System.Drawing.Point(280, 100)
        Me.TB_Cal_21.Name = "TB_Cal_21"
        Me.TB_Cal_21.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_21.TabIndex = 70
        '
        'LB_Cal_26
        '
        Me.LB_Cal_26.Location = New System.Drawing.Point(170, 193)
        Me.LB_Cal_26.Name = "LB_Cal_26"
        Me.LB_Cal_26.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_26.TabIndex = 88
        Me.LB_Cal_26.Text = "CalVoltScaleAC 10"
        Me.LB_Cal_26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_24
        '
        Me.LB_Cal_24.Location = New System.Drawing.Point(170, 157)
        Me.LB_Cal_24.Name = "LB_Cal_24"
        Me.LB_Cal_24.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_24.TabIndex = 87
        Me.LB_Cal_24.Text = "CalVoltScaleAC 8"
        Me.LB_Cal_24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_22
        '
        Me.LB_Cal_22.Location = New System.Drawing.Point(170, 121)
        Me.LB_Cal_22.Name = "LB_Cal_22"
        Me.LB_Cal_22.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_22.TabIndex = 86
        Me.LB_Cal_22.Text = "CalVoltScaleAC 6"
        Me.LB_Cal_22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_25
        '
        Me.LB_Cal_25.Location = New System.Drawing.Point(170, 175)
        Me.LB_Cal_25.Name = "LB_Cal_25"
        Me.LB_Cal_25.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_25.TabIndex = 85
        Me.LB_Cal_25.Text = "CalVoltScaleAC 9"
        Me.LB_Cal_25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_27
        '
        Me.LB_Cal_27.Location = New System.Drawing.Point(170, 211)
        Me.LB_Cal_27.Name = "LB_Cal_27"
        Me.LB_Cal_27.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_27.TabIndex = 84
        Me.LB_Cal_27.Text = "CalVoltScaleAC 11"
        Me.LB_Cal_27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_23
        '
        Me.LB_Cal_23.Location = New System.Drawing.Point(170, 139)
        Me.LB_Cal_23.Name = "LB_Cal_23"
        Me.LB_Cal_23.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_23.TabIndex = 83
        Me.LB_Cal_23.Text = "CalVoltScaleAC 7"
        Me.LB_Cal_23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_21
        '
        Me.LB_Cal_21.Location = New System.Drawing.Point(170, 103)
        Me.LB_Cal_21.Name = "LB_Cal_21"
        Me.LB_Cal_21.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_21.TabIndex = 82
        Me.LB_Cal_21.Text = "CalVoltScaleAC 5"
        Me.LB_Cal_21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_19
        '
        Me.LB_Cal_19.Location = New System.Drawing.Point(170, 67)
        Me.LB_Cal_19.Name = "LB_Cal_19"
        Me.LB_Cal_19.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_19.TabIndex = 81
        Me.LB_Cal_19.Text = "CalVoltScaleAC 3"
        Me.LB_Cal_19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_17
        '
        Me.LB_Cal_17.Location = New System.Drawing.Point(170, 31)
        Me.LB_Cal_17.Name = "LB_Cal_17"
        Me.LB_Cal_17.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_17.TabIndex = 80
        Me.LB_Cal_17.Text = "CalVoltScaleAC 1"
        Me.LB_Cal_17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_16
        '
        Me.TB_Cal_16.Location = New System.Drawing.Point(280, 10)
        Me.TB_Cal_16.Name = "TB_Cal_16"
        Me.TB_Cal_16.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_16.TabIndex = 65
        '
        'LB_Cal_20
        '
        Me.LB_Cal_20.Location = New System.Drawing.Point(170, 85)
        Me.LB_Cal_20.Name = "LB_Cal_20"
        Me.LB_Cal_20.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_20.TabIndex = 79
        Me.LB_Cal_20.Text = "CalVoltScaleAC 4"
        Me.LB_Cal_20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_17
        '
        Me.TB_Cal_17.Location = New System.Drawing.Point(280, 28)
        Me.TB_Cal_17.Name = "TB_Cal_17"
        Me.TB_Cal_17.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_17.TabIndex = 66
        '
        'TB_Cal_20
        '
        Me.TB_Cal_20.Location = New System.Drawing.Point(280, 82)
        Me.TB_Cal_20.Name = "TB_Cal_20"
        Me.TB_Cal_20.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_20.TabIndex = 69
        '
        'LB_Cal_18
        '
        Me.LB_Cal_18.Location = New System.Drawing.Point(170, 49)
        Me.LB_Cal_18.Name = "LB_Cal_18"
        Me.LB_Cal_18.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_18.TabIndex = 78
        Me.LB_Cal_18.Text = "CalVoltScaleAC 2"
        Me.LB_Cal_18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_16
        '
        Me.LB_Cal_16.Location = New System.Drawing.Point(170, 13)
        Me.LB_Cal_16.Name = "LB_Cal_16"
        Me.LB_Cal_16.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_16.TabIndex = 77
        Me.LB_Cal_16.Text = "CalVoltScaleAC 0"
        Me.LB_Cal_16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_18
        '
        Me.TB_Cal_18.Location = New System.Drawing.Point(280, 46)
        Me.TB_Cal_18.Name = "TB_Cal_18"
        Me.TB_Cal_18.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_18.TabIndex = 67
        '
        'TB_Cal_14
        '
        Me.TB_Cal_14.Location = New System.Drawing.Point(120, 262)
        Me.TB_Cal_14.Name = "TB_Cal_14"
        Me.TB_Cal_14.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_14.TabIndex = 59
        '
        'TB_Cal_13
        '
        Me.TB_Cal_13.Location = New System.Drawing.Point(120, 244)
        Me.TB_Cal_13.Name = "TB_Cal_13"
        Me.TB_Cal_13.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_13.TabIndex = 58
        '
        'TB_Cal_12
        '
        Me.TB_Cal_12.Location = New System.Drawing.Point(120, 226)
        Me.TB_Cal_12.Name = "TB_Cal_12"
        Me.TB_Cal_12.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_12.TabIndex = 57
        '
        'TB_Cal_15
        '
        Me.TB_Cal_15.Location = New System.Drawing.Point(120, 280)
        Me.TB_Cal_15.Name = "TB_Cal_15"
        Me.TB_Cal_15.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_15.TabIndex = 60
        '
        'LB_Cal_14
        '
        Me.LB_Cal_14.Location = New System.Drawing.Point(10, 265)
        Me.LB_Cal_14.Name = "LB_Cal_14"
        Me.LB_Cal_14.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_14.TabIndex = 64
        Me.LB_Cal_14.Text = "CalVoltScaleDC 14"
        Me.LB_Cal_14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_12
        '
        Me.LB_Cal_12.Location = New System.Drawing.Point(10, 229)
        Me.LB_Cal_12.Name = "LB_Cal_12"
        Me.LB_Cal_12.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_12.TabIndex = 63
        Me.LB_Cal_12.Text = "CalVoltScaleDC 12"
        Me.LB_Cal_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_13
        '
        Me.LB_Cal_13.Location = New System.Drawing.Point(10, 247)
        Me.LB_Cal_13.Name = "LB_Cal_13"
        Me.LB_Cal_13.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_13.TabIndex = 62
        Me.LB_Cal_13.Text = "CalVoltScaleDC 13"
        Me.LB_Cal_13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_15
        '
        Me.LB_Cal_15.Location = New System.Drawing.Point(10, 283)
        Me.LB_Cal_15.Name = "LB_Cal_15"
        Me.LB_Cal_15.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_15.TabIndex = 61
        Me.LB_Cal_15.Text = "CalVoltScaleDC 15"
        Me.LB_Cal_15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_10
        '
        Me.TB_Cal_10.Location = New System.Drawing.Point(120, 190)
        Me.TB_Cal_10.Name = "TB_Cal_10"
        Me.TB_Cal_10.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_10.TabIndex = 12
        '
        'TB_Cal_9
        '
        Me.TB_Cal_9.Location = New System.Drawing.Point(120, 172)
        Me.TB_Cal_9.Name = "TB_Cal_9"
        Me.TB_Cal_9.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_9.TabIndex = 11
        '
        'TB_Cal_8
        '
        Me.TB_Cal_8.Location = New System.Drawing.Point(120, 154)
        Me.TB_Cal_8.Name = "TB_Cal_8"
        Me.TB_Cal_8.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_8.TabIndex = 10
        '
        'TB_Cal_6
        '
        Me.TB_Cal_6.Location = New System.Drawing.Point(120, 118)
        Me.TB_Cal_6.Name = "TB_Cal_6"
        Me.TB_Cal_6.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_6.TabIndex = 8
        '
        'TB_Cal_3
        '
        Me.TB_Cal_3.Location = New System.Drawing.Point(120, 64)
        Me.TB_Cal_3.Name = "TB_Cal_3"
        Me.TB_Cal_3.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_3.TabIndex = 5
        '
        'TB_Cal_11
        '
        Me.TB_Cal_11.Location = New System.Drawing.Point(120, 208)
        Me.TB_Cal_11.Name = "TB_Cal_11"
        Me.TB_Cal_11.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_11.TabIndex = 13
        '
        'TB_Cal_7
        '
        Me.TB_Cal_7.Location = New System.Drawing.Point(120, 136)
        Me.TB_Cal_7.Name = "TB_Cal_7"
        Me.TB_Cal_7.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_7.TabIndex = 9
        '
        'TB_Cal_5
        '
        Me.TB_Cal_5.Location = New System.Drawing.Point(120, 100)
        Me.TB_Cal_5.Name = "TB_Cal_5"
        Me.TB_Cal_5.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_5.TabIndex = 7
        '
        'LB_Cal_10
        '
        Me.LB_Cal_10.Location = New System.Drawing.Point(10, 193)
        Me.LB_Cal_10.Name = "LB_Cal_10"
        Me.LB_Cal_10.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_10.TabIndex = 56
        Me.LB_Cal_10.Text = "CalVoltScaleDC 10"
        Me.LB_Cal_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_8
        '
        Me.LB_Cal_8.Location = New System.Drawing.Point(10, 157)
        Me.LB_Cal_8.Name = "LB_Cal_8"
        Me.LB_Cal_8.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_8.TabIndex = 55
        Me.LB_Cal_8.Text = "CalVoltScaleDC 8"
        Me.LB_Cal_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_6
        '
        Me.LB_Cal_6.Location = New System.Drawing.Point(10, 121)
        Me.LB_Cal_6.Name = "LB_Cal_6"
        Me.LB_Cal_6.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_6.TabIndex = 54
        Me.LB_Cal_6.Text = "CalVoltScaleDC 6"
        Me.LB_Cal_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_9
        '
        Me.LB_Cal_9.Location = New System.Drawing.Point(10, 175)
        Me.LB_Cal_9.Name = "LB_Cal_9"
        Me.LB_Cal_9.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_9.TabIndex = 52
        Me.LB_Cal_9.Text = "CalVoltScaleDC 9"
        Me.LB_Cal_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_11
        '
        Me.LB_Cal_11.Location = New System.Drawing.Point(10, 211)
        Me.LB_Cal_11.Name = "LB_Cal_11"
        Me.LB_Cal_11.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_11.TabIndex = 51
        Me.LB_Cal_11.Text = "CalVoltScaleDC 11"
        Me.LB_Cal_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_7
        '
        Me.LB_Cal_7.Location = New System.Drawing.Point(10, 139)
        Me.LB_Cal_7.Name = "LB_Cal_7"
        Me.LB_Cal_7.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_7.TabIndex = 50
        Me.LB_Cal_7.Text = "CalVoltScaleDC 7"
        Me.LB_Cal_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_5
        '
        Me.LB_Cal_5.Location = New System.Drawing.Point(10, 103)
        Me.LB_Cal_5.Name = "LB_Cal_5"
        Me.LB_Cal_5.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_5.TabIndex = 49
        Me.LB_Cal_5.Text = "CalVoltScaleDC 5"
        Me.LB_Cal_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_3
        '
        Me.LB_Cal_3.Location = New System.Drawing.Point(10, 67)
        Me.LB_Cal_3.Name = "LB_Cal_3"
        Me.LB_Cal_3.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_3.TabIndex = 48
        Me.LB_Cal_3.Text = "CalVoltScaleDC 3"
        Me.LB_Cal_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_1
        '
        Me.LB_Cal_1.Location = New System.Drawing.Point(10, 31)
        Me.LB_Cal_1.Name = "LB_Cal_1"
        Me.LB_Cal_1.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_1.TabIndex = 43
        Me.LB_Cal_1.Text = "CalVoltScaleDC 1"
        Me.LB_Cal_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_0
        '
        Me.TB_Cal_0.Location = New System.Drawing.Point(120, 10)
        Me.TB_Cal_0.Name = "TB_Cal_0"
        Me.TB_Cal_0.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_0.TabIndex = 2
        '
        'LB_Cal_4
        '
        Me.LB_Cal_4.Location = New System.Drawing.Point(10, 85)
        Me.LB_Cal_4.Name = "LB_Cal_4"
        Me.LB_Cal_4.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_4.TabIndex = 42
        Me.LB_Cal_4.Text = "CalVoltScaleDC 4"
        Me.LB_Cal_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_1
        '
        Me.TB_Cal_1.Location = New System.Drawing.Point(120, 28)
        Me.TB_Cal_1.Name = "TB_Cal_1"
        Me.TB_Cal_1.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_1.TabIndex = 3
        '
        'TB_Cal_4
        '
        Me.TB_Cal_4.Location = New System.Drawing.Point(120, 82)
        Me.TB_Cal_4.Name = "TB_Cal_4"
        Me.TB_Cal_4.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_4.TabIndex = 6
        '
        'LB_Cal_2
        '
        Me.LB_Cal_2.Location = New System.Drawing.Point(10, 49)
        Me.LB_Cal_2.Name = "LB_Cal_2"
        Me.LB_Cal_2.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_2.TabIndex = 41
        Me.LB_Cal_2.Text = "CalVoltScaleDC 2"
        Me.LB_Cal_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_Cal_0
        '
        Me.LB_Cal_0.Location = New System.Drawing.Point(10, 13)
        Me.LB_Cal_0.Name = "LB_Cal_0"
        Me.LB_Cal_0.Size = New System.Drawing.Size(100, 13)
        Me.LB_Cal_0.TabIndex = 40
        Me.LB_Cal_0.Text = "CalVoltScaleDC 0"
        Me.LB_Cal_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Cal_2
        '
        Me.TB_Cal_2.Location = New System.Drawing.Point(120, 46)
        Me.TB_Cal_2.Name = "TB_Cal_2"
        Me.TB_Cal_2.Size = New System.Drawing.Size(40, 20)
        Me.TB_Cal_2.TabIndex = 4
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 489)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(764, 25)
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
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(0, 20)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.APMToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(764, 28)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator2, Me.SaveToolStripMenuItem, Me.ToolStripSeparator5, Me.LoadFactoryDefaultsToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(44, 24)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(236, 24)
        Me.OpenToolStripMenuItem.Text = "&Open Configuration File"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(233, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(236, 24)
        Me.SaveToolStripMenuItem.Text = "&Save Configuration File"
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
        Me.APMToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveToolStripMenuItem1})
        Me.APMToolStripMenuItem.Name = "APMToolStripMenuItem"
        Me.APMToolStripMenuItem.Size = New System.Drawing.Size(52, 24)
        Me.APMToolStripMenuItem.Text = "&APM"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(284, 24)
        Me.LoadToolStripMenuItem.Text = "&Read  Configuration From APM"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(281, 6)
        '
        'SaveToolStripMenuItem1
        '
        Me.SaveToolStripMenuItem1.Name = "SaveToolStripMenuItem1"
        Me.SaveToolStripMenuItem1.Size = New System.Drawing.Size(284, 24)
        Me.SaveToolStripMenuItem1.Text = "&Write  Configuration To APM"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutDorderiaConfiguratorToolStripMenuItem1})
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
        'Timer_BarGraph
        '
        Me.Timer_BarGraph.Enabled = True
        Me.Timer_BarGraph.Interval = 400
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(760, 250)
        Me.ProgressBar1.Maximum = 1024
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(300, 20)
        Me.ProgressBar1.TabIndex = 48
        Me.ProgressBar1.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 514)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dorderia Micro-Amp Process Meter APM Configurator"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_Display.ResumeLayout(False)
        Me.TabPage_Display.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.Track_Gen_Intensity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.Track_Gen_Alarm_Intensity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage_BarGraph.ResumeLayout(False)
        Me.TabPage_BarGraph.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.BarGraph_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGraph_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage_APM_M2.ResumeLayout(False)
        Me.TabPage_APM_M2.PerformLayout()
        Me.APM_M2_GB_TB_T.ResumeLayout(False)
        Me.APM_M2_GB_TB_T.PerformLayout()
        Me.APM_M2_GB_TB_F.ResumeLayout(False)
        Me.APM_M2_GB_TB_F.PerformLayout()
        Me.APM_M2_GB_RI.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.APM_M2_GB_QS.ResumeLayout(False)
        Me.APM_M2_GB_Threshold.ResumeLayout(False)
        Me.APM_M2_GB_Threshold.PerformLayout()
        Me.APM_M2_Panel_Threshold.ResumeLayout(False)
        Me.APM_M2_Panel_Threshold.PerformLayout()
        Me.APM_M2_GB_ExtPT.ResumeLayout(False)
        Me.APM_M2_GB_ExtPT.PerformLayout()
        Me.APM_M2_Panel_ExtPT.ResumeLayout(False)
        Me.APM_M2_Panel_ExtPT.PerformLayout()
        Me.APM_M2_GB_Mode.ResumeLayout(False)
        Me.APM_M2_GB_Mode.PerformLayout()
        Me.APM_M2_GB_ExtCT.ResumeLayout(False)
        Me.APM_M2_GB_ExtCT.PerformLayout()
        Me.APM_M2_Panel_ExtCT.ResumeLayout(False)
        Me.APM_M2_Panel_ExtCT.PerformLayout()
        Me.TabPage_Scaling.ResumeLayout(False)
        Me.TabPage_Scaling.PerformLayout()
        Me.Panel_Scale_Lin.ResumeLayout(False)
        Me.Panel_Scale_Lin.PerformLayout()
        CType(Me.Track_Scale_NoDataPnts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Scale_SO.ResumeLayout(False)
        Me.Panel_Scale_SO.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPageOutputs.ResumeLayout(False)
        Me.TabPageOutputs.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GB_Outputs_Digital_2.ResumeLayout(False)
        Me.GB_Outputs_Digital_2.PerformLayout()
        Me.GB_Outputs_Type_2.ResumeLayout(False)
        Me.GB_Outputs_Type_2.PerformLayout()
        Me.GB_Outputs_Range_2.ResumeLayout(False)
        Me.GB_Outputs_Range_2.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GB_Outputs_Digital_1.ResumeLayout(False)
        Me.GB_Outputs_Digital_1.PerformLayout()
        Me.GB_Outputs_Type_1.ResumeLayout(False)
        Me.GB_Outputs_Type_1.PerformLayout()
        Me.GB_Outputs_Range_1.ResumeLayout(False)
        Me.GB_Outputs_Range_1.PerformLayout()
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
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GB_Alm_A.ResumeLayout(False)
        Me.GB_Alm_A.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel_Alm_A_LED_Col.ResumeLayout(False)
        Me.Panel_Alm_A_LED_Col.PerformLayout()
        Me.Panel_Alm_A_LED_Flash.ResumeLayout(False)
        Me.Panel_Alm_A_LED_Flash.PerformLayout()
        Me.GB_Alm_T.ResumeLayout(False)
        Me.GB_Alm_T.PerformLayout()
        Me.Panel_Alm_T_V_H_Hys.ResumeLayout(False)
        Me.Panel_Alm_T_V_H_Hys.PerformLayout()
        CType(Me.Track_Alm_T_V_H_Value, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel_Alm_T_V_D_Val.ResumeLayout(False)
        Me.Panel_Alm_T_V_D_Val.PerformLayout()
        Me.Panel_Alm_T_V_H_Val.ResumeLayout(False)
        Me.Panel_Alm_T_V_H_Val.PerformLayout()
        Me.TabPageResponse.ResumeLayout(False)
        Me.TabPageResponse.PerformLayout()
        Me.GB_Resp_Peak.ResumeLayout(False)
        Me.GB_Resp_Peak.PerformLayout()
        CType(Me.Track_Resp_Peak, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Resp_Alarm.ResumeLayout(False)
        Me.GB_Resp_Alarm.PerformLayout()
        CType(Me.Track_Resp_Alarm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Resp_Bar.ResumeLayout(False)
        Me.GB_Resp_Bar.PerformLayout()
        CType(Me.Track_Resp_Bar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Resp_Digit.ResumeLayout(False)
        Me.GB_Resp_Digit.PerformLayout()
        CType(Me.Track_Resp_Digit, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.TabPageCal.ResumeLayout(False)
        Me.TabPageCal.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
