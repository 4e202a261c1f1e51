Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'PicSt1_Fbs0_4_Bkf00
        '
        Me.PicSt1_Fbs0_4_Bkf00.Visible = False
        '
        'PicSt1_Fbs0_4_Bkf01
        '
        Me.PicSt1_Fbs0_4_Bkf01.Location = New System.Drawing.Point(520, 54)
        Me.PicSt1_Fbs0_4_Bkf01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs0_4_Bkf01.Name = "PicSt1_Fbs0_4_Bkf01"
        Me.PicSt1_Fbs0_4_Bkf01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_4_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_4_Bkf01.TabIndex = 79
        Me.PicSt1_Fbs0_4_Bkf01.TabStop = False
        Me.PicSt1_Fbs0_4_Bkf01.Visible = False
        '
        'PicSt1_Fbs0_1_Val00
        '
        Me.PicSt1_Fbs0_1_Val00.Location = New System.Drawing.Point(543, 54)
        Me.PicSt1_Fbs0_1_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs0_1_Val00.Name = "PicSt1_Fbs0_1_Val00"
        Me.PicSt1_Fbs0_1_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Fbs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_1_Val00.TabIndex = 80
        Me.PicSt1_Fbs0_1_Val00.TabStop = False
        Me.PicSt1_Fbs0_1_Val00.Visible = False
        '
        'PicSt1_Fbs0_2_Val00
        '
        Me.PicSt1_Fbs0_2_Val00.Location = New System.Drawing.Point(565, 54)
        Me.PicSt1_Fbs0_2_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs0_2_Val00.Name = "PicSt1_Fbs0_2_Val00"
        Me.PicSt1_Fbs0_2_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt1_Fbs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_2_Val00.TabIndex = 81
        Me.PicSt1_Fbs0_2_Val00.TabStop = False
        Me.PicSt1_Fbs0_2_Val00.Visible = False
        '
        'PicSt1_Fbs0_3_Val00
        '
        Me.PicSt1_Fbs0_3_Val00.Location = New System.Drawing.Point(589, 54)
        Me.PicSt1_Fbs0_3_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs0_3_Val00.Name = "PicSt1_Fbs0_3_Val00"
        Me.PicSt1_Fbs0_3_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_3_Val00.TabIndex = 82
        Me.PicSt1_Fbs0_3_Val00.TabStop = False
        Me.PicSt1_Fbs0_3_Val00.Visible = False
        '
        'PicSt1_Fbs0_1_Val01
        '
        Me.PicSt1_Fbs0_1_Val01.Location = New System.Drawing.Point(612, 54)
        Me.PicSt1_Fbs0_1_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs0_1_Val01.Name = "PicSt1_Fbs0_1_Val01"
        Me.PicSt1_Fbs0_1_Val01.Size = New System.Drawing.Size(19, 15)
        Me.PicSt1_Fbs0_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_1_Val01.TabIndex = 83
        Me.PicSt1_Fbs0_1_Val01.TabStop = False
        Me.PicSt1_Fbs0_1_Val01.Visible = False
        '
        'PicSt1_Fbs0_4_Val00
        '
        Me.PicSt1_Fbs0_4_Val00.Location = New System.Drawing.Point(636, 54)
        Me.PicSt1_Fbs0_4_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs0_4_Val00.Name = "PicSt1_Fbs0_4_Val00"
        Me.PicSt1_Fbs0_4_Val00.Size = New System.Drawing.Size(20, 15)
        Me.PicSt1_Fbs0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_4_Val00.TabIndex = 84
        Me.PicSt1_Fbs0_4_Val00.TabStop = False
        Me.PicSt1_Fbs0_4_Val00.Visible = False
        '
        'PicSt1_Fbs0_5_Val00
        '
        Me.PicSt1_Fbs0_5_Val00.Location = New System.Drawing.Point(661, 54)
        Me.PicSt1_Fbs0_5_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs0_5_Val00.Name = "PicSt1_Fbs0_5_Val00"
        Me.PicSt1_Fbs0_5_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_5_Val00.TabIndex = 85
        Me.PicSt1_Fbs0_5_Val00.TabStop = False
        Me.PicSt1_Fbs0_5_Val00.Visible = False
        '
        'PicSt1_Fbs0_9_Vd00
        '
        Me.PicSt1_Fbs0_9_Vd00.Location = New System.Drawing.Point(685, 54)
        Me.PicSt1_Fbs0_9_Vd00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs0_9_Vd00.Name = "PicSt1_Fbs0_9_Vd00"
        Me.PicSt1_Fbs0_9_Vd00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_9_Vd00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_9_Vd00.TabIndex = 86
        Me.PicSt1_Fbs0_9_Vd00.TabStop = False
        Me.PicSt1_Fbs0_9_Vd00.Visible = False
        '
        'PicSt1_Fbs0_8_Vd00
        '
        Me.PicSt1_Fbs0_8_Vd00.Location = New System.Drawing.Point(708, 54)
        Me.PicSt1_Fbs0_8_Vd00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs0_8_Vd00.Name = "PicSt1_Fbs0_8_Vd00"
        Me.PicSt1_Fbs0_8_Vd00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_8_Vd00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_8_Vd00.TabIndex = 87
        Me.PicSt1_Fbs0_8_Vd00.TabStop = False
        Me.PicSt1_Fbs0_8_Vd00.Visible = False
        '
        'PicSt1_Fbs0_5_Val01
        '
        Me.PicSt1_Fbs0_5_Val01.Location = New System.Drawing.Point(731, 54)
        Me.PicSt1_Fbs0_5_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs0_5_Val01.Name = "PicSt1_Fbs0_5_Val01"
        Me.PicSt1_Fbs0_5_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_5_Val01.TabIndex = 88
        Me.PicSt1_Fbs0_5_Val01.TabStop = False
        Me.PicSt1_Fbs0_5_Val01.Visible = False
        '
        'PicJiki1t
        '
        Me.PicJiki1t.Location = New System.Drawing.Point(755, 54)
        Me.PicJiki1t.Margin = New System.Windows.Forms.Padding(4)
        Me.PicJiki1t.Name = "PicJiki1t"
        Me.PicJiki1t.Size = New System.Drawing.Size(16, 15)
        Me.PicJiki1t.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki1t.TabIndex = 89
        Me.PicJiki1t.TabStop = False
        Me.PicJiki1t.Visible = False
        '
        'PicJiki2t
        '
        Me.PicJiki2t.Location = New System.Drawing.Point(776, 54)
        Me.PicJiki2t.Margin = New System.Windows.Forms.Padding(4)
        Me.PicJiki2t.Name = "PicJiki2t"
        Me.PicJiki2t.Size = New System.Drawing.Size(16, 15)
        Me.PicJiki2t.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki2t.TabIndex = 90
        Me.PicJiki2t.TabStop = False
        Me.PicJiki2t.Visible = False
        '
        'PicJiki3t
        '
        Me.PicJiki3t.Location = New System.Drawing.Point(797, 54)
        Me.PicJiki3t.Margin = New System.Windows.Forms.Padding(4)
        Me.PicJiki3t.Name = "PicJiki3t"
        Me.PicJiki3t.Size = New System.Drawing.Size(15, 15)
        Me.PicJiki3t.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki3t.TabIndex = 91
        Me.PicJiki3t.TabStop = False
        Me.PicJiki3t.Visible = False
        '
        'PicGameStart1_1
        '
        Me.PicGameStart1_1.Location = New System.Drawing.Point(819, 54)
        Me.PicGameStart1_1.Name = "PicGameStart1_1"
        Me.PicGameStart1_1.Size = New System.Drawing.Size(15, 15)
        Me.PicGameStart1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameStart1_1.TabIndex = 92
        Me.PicGameStart1_1.TabStop = False
        Me.PicGameStart1_1.Visible = False
        '
        'PicWarning1_1
        '
        Me.PicWarning1_1.Location = New System.Drawing.Point(840, 54)
        Me.PicWarning1_1.Name = "PicWarning1_1"
        Me.PicWarning1_1.Size = New System.Drawing.Size(16, 15)
        Me.PicWarning1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicWarning1_1.TabIndex = 93
        Me.PicWarning1_1.TabStop = False
        Me.PicWarning1_1.Visible = False
        '
        'PicGameClear1_1
        '
        Me.PicGameClear1_1.Location = New System.Drawing.Point(861, 54)
        Me.PicGameClear1_1.Name = "PicGameClear1_1"
        Me.PicGameClear1_1.Size = New System.Drawing.Size(15, 15)
        Me.PicGameClear1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameClear1_1.TabIndex = 94
        Me.PicGameClear1_1.TabStop = False
        Me.PicGameClear1_1.Visible = False
        '
        'PicNextStage1_1
        '
        Me.PicNextStage1_1.Location = New System.Drawing.Point(883, 54)
        Me.PicNextStage1_1.Name = "PicNextStage1_1"
        Me.PicNextStage1_1.Size = New System.Drawing.Size(16, 15)
        Me.PicNextStage1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicNextStage1_1.TabIndex = 95
        Me.PicNextStage1_1.TabStop = False
        Me.PicNextStage1_1.Visible = False
        '
        'PicZak3_3
        '
        Me.PicZak3_3.Location = New System.Drawing.Point(905, 54)
        Me.PicZak3_3.Name = "PicZak3_3"
        Me.PicZak3_3.Size = New System.Drawing.Size(17, 15)
        Me.PicZak3_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak3_3.TabIndex = 96
        Me.PicZak3_3.TabStop = False
        Me.PicZak3_3.Visible = False
        '
        'PicStageNo1_1
        '
        Me.PicStageNo1_1.Location = New System.Drawing.Point(928, 54)
        Me.PicStageNo1_1.Name = "PicStageNo1_1"
        Me.PicStageNo1_1.Size = New System.Drawing.Size(16, 15)
        Me.PicStageNo1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicStageNo1_1.TabIndex = 97
        Me.PicStageNo1_1.TabStop = False
        Me.PicStageNo1_1.Visible = False
        '
        'PicZak4_0
        '
        Me.PicZak4_0.Location = New System.Drawing.Point(949, 54)
        Me.PicZak4_0.Name = "PicZak4_0"
        Me.PicZak4_0.Size = New System.Drawing.Size(16, 15)
        Me.PicZak4_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4_0.TabIndex = 98
        Me.PicZak4_0.TabStop = False
        Me.PicZak4_0.Visible = False
        '
        'PicZak4_1
        '
        Me.PicZak4_1.Location = New System.Drawing.Point(972, 54)
        Me.PicZak4_1.Name = "PicZak4_1"
        Me.PicZak4_1.Size = New System.Drawing.Size(17, 15)
        Me.PicZak4_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4_1.TabIndex = 99
        Me.PicZak4_1.TabStop = False
        Me.PicZak4_1.Visible = False
        '
        'PicZak4_0_Bkf00
        '
        Me.PicZak4_0_Bkf00.Location = New System.Drawing.Point(995, 54)
        Me.PicZak4_0_Bkf00.Name = "PicZak4_0_Bkf00"
        Me.PicZak4_0_Bkf00.Size = New System.Drawing.Size(16, 15)
        Me.PicZak4_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4_0_Bkf00.TabIndex = 100
        Me.PicZak4_0_Bkf00.TabStop = False
        Me.PicZak4_0_Bkf00.Visible = False
        '
        'PicZak2_1_Bkf01
        '
        Me.PicZak2_1_Bkf01.Location = New System.Drawing.Point(1039, 54)
        Me.PicZak2_1_Bkf01.Name = "PicZak2_1_Bkf01"
        Me.PicZak2_1_Bkf01.Size = New System.Drawing.Size(19, 15)
        Me.PicZak2_1_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak2_1_Bkf01.TabIndex = 102
        Me.PicZak2_1_Bkf01.TabStop = False
        Me.PicZak2_1_Bkf01.Visible = False
        '
        'PicZak4_1_Val00
        '
        Me.PicZak4_1_Val00.Location = New System.Drawing.Point(1063, 54)
        Me.PicZak4_1_Val00.Name = "PicZak4_1_Val00"
        Me.PicZak4_1_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicZak4_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4_1_Val00.TabIndex = 103
        Me.PicZak4_1_Val00.TabStop = False
        Me.PicZak4_1_Val00.Visible = False
        '
        'PicSt2_Zak1_0
        '
        Me.PicSt2_Zak1_0.Location = New System.Drawing.Point(1085, 54)
        Me.PicSt2_Zak1_0.Name = "PicSt2_Zak1_0"
        Me.PicSt2_Zak1_0.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Zak1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Zak1_0.TabIndex = 104
        Me.PicSt2_Zak1_0.TabStop = False
        Me.PicSt2_Zak1_0.Visible = False
        '
        'PicSt2_Zak1_0_Bkf00
        '
        Me.PicSt2_Zak1_0_Bkf00.Location = New System.Drawing.Point(1108, 54)
        Me.PicSt2_Zak1_0_Bkf00.Name = "PicSt2_Zak1_0_Bkf00"
        Me.PicSt2_Zak1_0_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Zak1_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Zak1_0_Bkf00.TabIndex = 105
        Me.PicSt2_Zak1_0_Bkf00.TabStop = False
        Me.PicSt2_Zak1_0_Bkf00.Visible = False
        '
        'PicSt2_Zak1_0_Val00
        '
        Me.PicSt2_Zak1_0_Val00.Location = New System.Drawing.Point(1131, 54)
        Me.PicSt2_Zak1_0_Val00.Name = "PicSt2_Zak1_0_Val00"
        Me.PicSt2_Zak1_0_Val00.Size = New System.Drawing.Size(15, 15)
        Me.PicSt2_Zak1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Zak1_0_Val00.TabIndex = 106
        Me.PicSt2_Zak1_0_Val00.TabStop = False
        Me.PicSt2_Zak1_0_Val00.Visible = False
        '
        'PicSt2_Zak1_0_Val01
        '
        Me.PicSt2_Zak1_0_Val01.Location = New System.Drawing.Point(1152, 54)
        Me.PicSt2_Zak1_0_Val01.Name = "PicSt2_Zak1_0_Val01"
        Me.PicSt2_Zak1_0_Val01.Size = New System.Drawing.Size(15, 15)
        Me.PicSt2_Zak1_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Zak1_0_Val01.TabIndex = 107
        Me.PicSt2_Zak1_0_Val01.TabStop = False
        Me.PicSt2_Zak1_0_Val01.Visible = False
        '
        'PicSt2_Zak1_0_Val02
        '
        Me.PicSt2_Zak1_0_Val02.Location = New System.Drawing.Point(1173, 54)
        Me.PicSt2_Zak1_0_Val02.Name = "PicSt2_Zak1_0_Val02"
        Me.PicSt2_Zak1_0_Val02.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Zak1_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Zak1_0_Val02.TabIndex = 108
        Me.PicSt2_Zak1_0_Val02.TabStop = False
        Me.PicSt2_Zak1_0_Val02.Visible = False
        '
        'PicSt2_Zak1_0_Val03
        '
        Me.PicSt2_Zak1_0_Val03.Location = New System.Drawing.Point(1195, 54)
        Me.PicSt2_Zak1_0_Val03.Name = "PicSt2_Zak1_0_Val03"
        Me.PicSt2_Zak1_0_Val03.Size = New System.Drawing.Size(15, 15)
        Me.PicSt2_Zak1_0_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Zak1_0_Val03.TabIndex = 109
        Me.PicSt2_Zak1_0_Val03.TabStop = False
        Me.PicSt2_Zak1_0_Val03.Visible = False
        '
        'PicZak4_1_Val01
        '
        Me.PicZak4_1_Val01.Location = New System.Drawing.Point(1216, 54)
        Me.PicZak4_1_Val01.Name = "PicZak4_1_Val01"
        Me.PicZak4_1_Val01.Size = New System.Drawing.Size(16, 15)
        Me.PicZak4_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4_1_Val01.TabIndex = 110
        Me.PicZak4_1_Val01.TabStop = False
        Me.PicZak4_1_Val01.Visible = False
        '
        'PicZak4_1_Val02
        '
        Me.PicZak4_1_Val02.Location = New System.Drawing.Point(1238, 54)
        Me.PicZak4_1_Val02.Name = "PicZak4_1_Val02"
        Me.PicZak4_1_Val02.Size = New System.Drawing.Size(14, 15)
        Me.PicZak4_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4_1_Val02.TabIndex = 111
        Me.PicZak4_1_Val02.TabStop = False
        Me.PicZak4_1_Val02.Visible = False
        '
        'PicSt2_Tg0_0
        '
        Me.PicSt2_Tg0_0.Location = New System.Drawing.Point(1, 74)
        Me.PicSt2_Tg0_0.Name = "PicSt2_Tg0_0"
        Me.PicSt2_Tg0_0.Size = New System.Drawing.Size(19, 14)
        Me.PicSt2_Tg0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_0.TabIndex = 112
        Me.PicSt2_Tg0_0.TabStop = False
        Me.PicSt2_Tg0_0.Visible = False
        '
        'PicSt2_Tg0_1
        '
        Me.PicSt2_Tg0_1.Location = New System.Drawing.Point(27, 74)
        Me.PicSt2_Tg0_1.Name = "PicSt2_Tg0_1"
        Me.PicSt2_Tg0_1.Size = New System.Drawing.Size(20, 14)
        Me.PicSt2_Tg0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_1.TabIndex = 113
        Me.PicSt2_Tg0_1.TabStop = False
        Me.PicSt2_Tg0_1.Visible = False
        '
        'PicSt2_Tg0_2
        '
        Me.PicSt2_Tg0_2.Location = New System.Drawing.Point(53, 74)
        Me.PicSt2_Tg0_2.Name = "PicSt2_Tg0_2"
        Me.PicSt2_Tg0_2.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Tg0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_2.TabIndex = 114
        Me.PicSt2_Tg0_2.TabStop = False
        Me.PicSt2_Tg0_2.Visible = False
        '
        'PicSt2_Tg0_0_Bkf00
        '
        Me.PicSt2_Tg0_0_Bkf00.Location = New System.Drawing.Point(77, 74)
        Me.PicSt2_Tg0_0_Bkf00.Name = "PicSt2_Tg0_0_Bkf00"
        Me.PicSt2_Tg0_0_Bkf00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Tg0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_0_Bkf00.TabIndex = 115
        Me.PicSt2_Tg0_0_Bkf00.TabStop = False
        Me.PicSt2_Tg0_0_Bkf00.Visible = False
        '
        'PicSt2_Tg0_0_Bkf01
        '
        Me.PicSt2_Tg0_0_Bkf01.Location = New System.Drawing.Point(100, 74)
        Me.PicSt2_Tg0_0_Bkf01.Name = "PicSt2_Tg0_0_Bkf01"
        Me.PicSt2_Tg0_0_Bkf01.Size = New System.Drawing.Size(19, 14)
        Me.PicSt2_Tg0_0_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_0_Bkf01.TabIndex = 116
        Me.PicSt2_Tg0_0_Bkf01.TabStop = False
        Me.PicSt2_Tg0_0_Bkf01.Visible = False
        '
        'PicSt2_Tg0_2_Bkf00
        '
        Me.PicSt2_Tg0_2_Bkf00.Location = New System.Drawing.Point(125, 74)
        Me.PicSt2_Tg0_2_Bkf00.Name = "PicSt2_Tg0_2_Bkf00"
        Me.PicSt2_Tg0_2_Bkf00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Tg0_2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_2_Bkf00.TabIndex = 117
        Me.PicSt2_Tg0_2_Bkf00.TabStop = False
        Me.PicSt2_Tg0_2_Bkf00.Visible = False
        '
        'PicSt2_Tg0_1_Val00
        '
        Me.PicSt2_Tg0_1_Val00.Location = New System.Drawing.Point(148, 74)
        Me.PicSt2_Tg0_1_Val00.Name = "PicSt2_Tg0_1_Val00"
        Me.PicSt2_Tg0_1_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Tg0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_1_Val00.TabIndex = 118
        Me.PicSt2_Tg0_1_Val00.TabStop = False
        Me.PicSt2_Tg0_1_Val00.Visible = False
        '
        'PicSt2_Tg0_2_Val00
        '
        Me.PicSt2_Tg0_2_Val00.Location = New System.Drawing.Point(171, 74)
        Me.PicSt2_Tg0_2_Val00.Name = "PicSt2_Tg0_2_Val00"
        Me.PicSt2_Tg0_2_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Tg0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_2_Val00.TabIndex = 119
        Me.PicSt2_Tg0_2_Val00.TabStop = False
        Me.PicSt2_Tg0_2_Val00.Visible = False
        '
        'PicSt2_Tg0_1_Val01
        '
        Me.PicSt2_Tg0_1_Val01.Location = New System.Drawing.Point(193, 74)
        Me.PicSt2_Tg0_1_Val01.Name = "PicSt2_Tg0_1_Val01"
        Me.PicSt2_Tg0_1_Val01.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Tg0_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_1_Val01.TabIndex = 120
        Me.PicSt2_Tg0_1_Val01.TabStop = False
        Me.PicSt2_Tg0_1_Val01.Visible = False
        '
        'PicSt2_Tg0_0_Val00
        '
        Me.PicSt2_Tg0_0_Val00.Location = New System.Drawing.Point(215, 74)
        Me.PicSt2_Tg0_0_Val00.Name = "PicSt2_Tg0_0_Val00"
        Me.PicSt2_Tg0_0_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Tg0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_0_Val00.TabIndex = 121
        Me.PicSt2_Tg0_0_Val00.TabStop = False
        Me.PicSt2_Tg0_0_Val00.Visible = False
        '
        'PicSt2_Tg0_2_Val01
        '
        Me.PicSt2_Tg0_2_Val01.Location = New System.Drawing.Point(237, 74)
        Me.PicSt2_Tg0_2_Val01.Name = "PicSt2_Tg0_2_Val01"
        Me.PicSt2_Tg0_2_Val01.Size = New System.Drawing.Size(15, 14)
        Me.PicSt2_Tg0_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_2_Val01.TabIndex = 122
        Me.PicSt2_Tg0_2_Val01.TabStop = False
        Me.PicSt2_Tg0_2_Val01.Visible = False
        '
        'PicSt2_Tg0_2_Val02
        '
        Me.PicSt2_Tg0_2_Val02.Location = New System.Drawing.Point(259, 74)
        Me.PicSt2_Tg0_2_Val02.Name = "PicSt2_Tg0_2_Val02"
        Me.PicSt2_Tg0_2_Val02.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Tg0_2_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_2_Val02.TabIndex = 123
        Me.PicSt2_Tg0_2_Val02.TabStop = False
        Me.PicSt2_Tg0_2_Val02.Visible = False
        '
        'PicSt2_Tg0_2_Val03
        '
        Me.PicSt2_Tg0_2_Val03.Location = New System.Drawing.Point(280, 74)
        Me.PicSt2_Tg0_2_Val03.Name = "PicSt2_Tg0_2_Val03"
        Me.PicSt2_Tg0_2_Val03.Size = New System.Drawing.Size(15, 14)
        Me.PicSt2_Tg0_2_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_2_Val03.TabIndex = 124
        Me.PicSt2_Tg0_2_Val03.TabStop = False
        Me.PicSt2_Tg0_2_Val03.Visible = False
        '
        'PicSt2_Tg0_3
        '
        Me.PicSt2_Tg0_3.Location = New System.Drawing.Point(301, 74)
        Me.PicSt2_Tg0_3.Name = "PicSt2_Tg0_3"
        Me.PicSt2_Tg0_3.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Tg0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_3.TabIndex = 125
        Me.PicSt2_Tg0_3.TabStop = False
        Me.PicSt2_Tg0_3.Visible = False
        '
        'PicSt2_Tg0_4
        '
        Me.PicSt2_Tg0_4.Location = New System.Drawing.Point(323, 74)
        Me.PicSt2_Tg0_4.Name = "PicSt2_Tg0_4"
        Me.PicSt2_Tg0_4.Size = New System.Drawing.Size(15, 14)
        Me.PicSt2_Tg0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg0_4.TabIndex = 126
        Me.PicSt2_Tg0_4.TabStop = False
        Me.PicSt2_Tg0_4.Visible = False
        '
        'PicSt2_Tg1_0_Bkf00
        '
        Me.PicSt2_Tg1_0_Bkf00.Location = New System.Drawing.Point(344, 74)
        Me.PicSt2_Tg1_0_Bkf00.Name = "PicSt2_Tg1_0_Bkf00"
        Me.PicSt2_Tg1_0_Bkf00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Tg1_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg1_0_Bkf00.TabIndex = 127
        Me.PicSt2_Tg1_0_Bkf00.TabStop = False
        Me.PicSt2_Tg1_0_Bkf00.Visible = False
        '
        'PicSt2_Tg1_0_Bkf01
        '
        Me.PicSt2_Tg1_0_Bkf01.Location = New System.Drawing.Point(365, 74)
        Me.PicSt2_Tg1_0_Bkf01.Name = "PicSt2_Tg1_0_Bkf01"
        Me.PicSt2_Tg1_0_Bkf01.Size = New System.Drawing.Size(13, 14)
        Me.PicSt2_Tg1_0_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg1_0_Bkf01.TabIndex = 128
        Me.PicSt2_Tg1_0_Bkf01.TabStop = False
        Me.PicSt2_Tg1_0_Bkf01.Visible = False
        '
        'PicSt2_Tg1_2_Bkf00
        '
        Me.PicSt2_Tg1_2_Bkf00.Location = New System.Drawing.Point(387, 74)
        Me.PicSt2_Tg1_2_Bkf00.Name = "PicSt2_Tg1_2_Bkf00"
        Me.PicSt2_Tg1_2_Bkf00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Tg1_2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg1_2_Bkf00.TabIndex = 129
        Me.PicSt2_Tg1_2_Bkf00.TabStop = False
        Me.PicSt2_Tg1_2_Bkf00.Visible = False
        '
        'PicSt2_Tg1_1_Val00
        '
        Me.PicSt2_Tg1_1_Val00.Location = New System.Drawing.Point(409, 74)
        Me.PicSt2_Tg1_1_Val00.Name = "PicSt2_Tg1_1_Val00"
        Me.PicSt2_Tg1_1_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Tg1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg1_1_Val00.TabIndex = 130
        Me.PicSt2_Tg1_1_Val00.TabStop = False
        Me.PicSt2_Tg1_1_Val00.Visible = False
        '
        'PicSt2_Tg1_1_Val01
        '
        Me.PicSt2_Tg1_1_Val01.Location = New System.Drawing.Point(431, 74)
        Me.PicSt2_Tg1_1_Val01.Name = "PicSt2_Tg1_1_Val01"
        Me.PicSt2_Tg1_1_Val01.Size = New System.Drawing.Size(15, 14)
        Me.PicSt2_Tg1_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg1_1_Val01.TabIndex = 131
        Me.PicSt2_Tg1_1_Val01.TabStop = False
        Me.PicSt2_Tg1_1_Val01.Visible = False
        '
        'PicSt2_Tg1_2_Val00
        '
        Me.PicSt2_Tg1_2_Val00.Location = New System.Drawing.Point(452, 74)
        Me.PicSt2_Tg1_2_Val00.Name = "PicSt2_Tg1_2_Val00"
        Me.PicSt2_Tg1_2_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Tg1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg1_2_Val00.TabIndex = 132
        Me.PicSt2_Tg1_2_Val00.TabStop = False
        Me.PicSt2_Tg1_2_Val00.Visible = False
        '
        'PicSt2_Tg1_3_Val00
        '
        Me.PicSt2_Tg1_3_Val00.Location = New System.Drawing.Point(475, 74)
        Me.PicSt2_Tg1_3_Val00.Name = "PicSt2_Tg1_3_Val00"
        Me.PicSt2_Tg1_3_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Tg1_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg1_3_Val00.TabIndex = 133
        Me.PicSt2_Tg1_3_Val00.TabStop = False
        Me.PicSt2_Tg1_3_Val00.Visible = False
        '
        'PicSt2_Tg1_1_Val02
        '
        Me.PicSt2_Tg1_1_Val02.Location = New System.Drawing.Point(498, 74)
        Me.PicSt2_Tg1_1_Val02.Name = "PicSt2_Tg1_1_Val02"
        Me.PicSt2_Tg1_1_Val02.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Tg1_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg1_1_Val02.TabIndex = 134
        Me.PicSt2_Tg1_1_Val02.TabStop = False
        Me.PicSt2_Tg1_1_Val02.Visible = False
        '
        'PicSt2_Tg1_2_Val01
        '
        Me.PicSt2_Tg1_2_Val01.Location = New System.Drawing.Point(520, 74)
        Me.PicSt2_Tg1_2_Val01.Name = "PicSt2_Tg1_2_Val01"
        Me.PicSt2_Tg1_2_Val01.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Tg1_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg1_2_Val01.TabIndex = 135
        Me.PicSt2_Tg1_2_Val01.TabStop = False
        Me.PicSt2_Tg1_2_Val01.Visible = False
        '
        'PicSt2_Tg1_2_Val02
        '
        Me.PicSt2_Tg1_2_Val02.Location = New System.Drawing.Point(543, 74)
        Me.PicSt2_Tg1_2_Val02.Name = "PicSt2_Tg1_2_Val02"
        Me.PicSt2_Tg1_2_Val02.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Tg1_2_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg1_2_Val02.TabIndex = 136
        Me.PicSt2_Tg1_2_Val02.TabStop = False
        Me.PicSt2_Tg1_2_Val02.Visible = False
        '
        'PicSt2_Tg1_3_Val01
        '
        Me.PicSt2_Tg1_3_Val01.Location = New System.Drawing.Point(565, 74)
        Me.PicSt2_Tg1_3_Val01.Name = "PicSt2_Tg1_3_Val01"
        Me.PicSt2_Tg1_3_Val01.Size = New System.Drawing.Size(19, 14)
        Me.PicSt2_Tg1_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg1_3_Val01.TabIndex = 137
        Me.PicSt2_Tg1_3_Val01.TabStop = False
        Me.PicSt2_Tg1_3_Val01.Visible = False
        '
        'PicSt2_Tg1_3_Val02
        '
        Me.PicSt2_Tg1_3_Val02.Location = New System.Drawing.Point(589, 74)
        Me.PicSt2_Tg1_3_Val02.Name = "PicSt2_Tg1_3_Val02"
        Me.PicSt2_Tg1_3_Val02.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Tg1_3_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Tg1_3_Val02.TabIndex = 138
        Me.PicSt2_Tg1_3_Val02.TabStop = False
        Me.PicSt2_Tg1_3_Val02.Visible = False
        '
        'PicSt2_Hou1_0
        '
        Me.PicSt2_Hou1_0.Location = New System.Drawing.Point(612, 74)
        Me.PicSt2_Hou1_0.Name = "PicSt2_Hou1_0"
        Me.PicSt2_Hou1_0.Size = New System.Drawing.Size(19, 14)
        Me.PicSt2_Hou1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_0.TabIndex = 139
        Me.PicSt2_Hou1_0.TabStop = False
        Me.PicSt2_Hou1_0.Visible = False
        '
        'PicSt2_Hou1_1
        '
        Me.PicSt2_Hou1_1.Location = New System.Drawing.Point(636, 74)
        Me.PicSt2_Hou1_1.Name = "PicSt2_Hou1_1"
        Me.PicSt2_Hou1_1.Size = New System.Drawing.Size(20, 14)
        Me.PicSt2_Hou1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_1.TabIndex = 140
        Me.PicSt2_Hou1_1.TabStop = False
        Me.PicSt2_Hou1_1.Visible = False
        '
        'PicSt2_Hou1_2
        '
        Me.PicSt2_Hou1_2.Location = New System.Drawing.Point(661, 74)
        Me.PicSt2_Hou1_2.Name = "PicSt2_Hou1_2"
        Me.PicSt2_Hou1_2.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Hou1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_2.TabIndex = 141
        Me.PicSt2_Hou1_2.TabStop = False
        Me.PicSt2_Hou1_2.Visible = False
        '
        'PicSt2_Hou1_3
        '
        Me.PicSt2_Hou1_3.Location = New System.Drawing.Point(685, 74)
        Me.PicSt2_Hou1_3.Name = "PicSt2_Hou1_3"
        Me.PicSt2_Hou1_3.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Hou1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_3.TabIndex = 142
        Me.PicSt2_Hou1_3.TabStop = False
        Me.PicSt2_Hou1_3.Visible = False
        '
        'PicSt2_Hou1_0_Bkf00
        '
        Me.PicSt2_Hou1_0_Bkf00.Location = New System.Drawing.Point(708, 74)
        Me.PicSt2_Hou1_0_Bkf00.Name = "PicSt2_Hou1_0_Bkf00"
        Me.PicSt2_Hou1_0_Bkf00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Hou1_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_0_Bkf00.TabIndex = 143
        Me.PicSt2_Hou1_0_Bkf00.TabStop = False
        Me.PicSt2_Hou1_0_Bkf00.Visible = False
        '
        'PicSt2_Hou1_2_Bkf00
        '
        Me.PicSt2_Hou1_2_Bkf00.Location = New System.Drawing.Point(731, 74)
        Me.PicSt2_Hou1_2_Bkf00.Name = "PicSt2_Hou1_2_Bkf00"
        Me.PicSt2_Hou1_2_Bkf00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Hou1_2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_2_Bkf00.TabIndex = 144
        Me.PicSt2_Hou1_2_Bkf00.TabStop = False
        Me.PicSt2_Hou1_2_Bkf00.Visible = False
        '
        'PicSt2_Hou1_0_Bkf01
        '
        Me.PicSt2_Hou1_0_Bkf01.Location = New System.Drawing.Point(755, 74)
        Me.PicSt2_Hou1_0_Bkf01.Name = "PicSt2_Hou1_0_Bkf01"
        Me.PicSt2_Hou1_0_Bkf01.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Hou1_0_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_0_Bkf01.TabIndex = 145
        Me.PicSt2_Hou1_0_Bkf01.TabStop = False
        Me.PicSt2_Hou1_0_Bkf01.Visible = False
        '
        'PicSt2_Hou1_1_Val00
        '
        Me.PicSt2_Hou1_1_Val00.Location = New System.Drawing.Point(776, 74)
        Me.PicSt2_Hou1_1_Val00.Name = "PicSt2_Hou1_1_Val00"
        Me.PicSt2_Hou1_1_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Hou1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_1_Val00.TabIndex = 146
        Me.PicSt2_Hou1_1_Val00.TabStop = False
        Me.PicSt2_Hou1_1_Val00.Visible = False
        '
        'PicSt2_Hou1_0_Val00
        '
        Me.PicSt2_Hou1_0_Val00.Location = New System.Drawing.Point(797, 74)
        Me.PicSt2_Hou1_0_Val00.Name = "PicSt2_Hou1_0_Val00"
        Me.PicSt2_Hou1_0_Val00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt2_Hou1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_0_Val00.TabIndex = 147
        Me.PicSt2_Hou1_0_Val00.TabStop = False
        Me.PicSt2_Hou1_0_Val00.Visible = False
        '
        'PicSt2_Hou1_2_Val00
        '
        Me.PicSt2_Hou1_2_Val00.Location = New System.Drawing.Point(819, 74)
        Me.PicSt2_Hou1_2_Val00.Name = "PicSt2_Hou1_2_Val00"
        Me.PicSt2_Hou1_2_Val00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt2_Hou1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_2_Val00.TabIndex = 148
        Me.PicSt2_Hou1_2_Val00.TabStop = False
        Me.PicSt2_Hou1_2_Val00.Visible = False
        '
        'PicSt2_Hou1_0_Val01
        '
        Me.PicSt2_Hou1_0_Val01.Location = New System.Drawing.Point(840, 74)
        Me.PicSt2_Hou1_0_Val01.Name = "PicSt2_Hou1_0_Val01"
        Me.PicSt2_Hou1_0_Val01.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Hou1_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_0_Val01.TabIndex = 149
        Me.PicSt2_Hou1_0_Val01.TabStop = False
        Me.PicSt2_Hou1_0_Val01.Visible = False
        '
        'PicSt2_Hou1_0_Val02
        '
        Me.PicSt2_Hou1_0_Val02.Location = New System.Drawing.Point(861, 74)
        Me.PicSt2_Hou1_0_Val02.Name = "PicSt2_Hou1_0_Val02"
        Me.PicSt2_Hou1_0_Val02.Size = New System.Drawing.Size(15, 14)
        Me.PicSt2_Hou1_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_0_Val02.TabIndex = 150
        Me.PicSt2_Hou1_0_Val02.TabStop = False
        Me.PicSt2_Hou1_0_Val02.Visible = False
        '
        'PicSt2_Hou1_3_Val00
        '
        Me.PicSt2_Hou1_3_Val00.Location = New System.Drawing.Point(883, 74)
        Me.PicSt2_Hou1_3_Val00.Name = "PicSt2_Hou1_3_Val00"
        Me.PicSt2_Hou1_3_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Hou1_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_3_Val00.TabIndex = 151
        Me.PicSt2_Hou1_3_Val00.TabStop = False
        Me.PicSt2_Hou1_3_Val00.Visible = False
        '
        'PicSt2_Fbs1_0
        '
        Me.PicSt2_Fbs1_0.Location = New System.Drawing.Point(905, 75)
        Me.PicSt2_Fbs1_0.Name = "PicSt2_Fbs1_0"
        Me.PicSt2_Fbs1_0.Size = New System.Drawing.Size(17, 13)
        Me.PicSt2_Fbs1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_0.TabIndex = 152
        Me.PicSt2_Fbs1_0.TabStop = False
        Me.PicSt2_Fbs1_0.Visible = False
        '
        'PicSt2_Fbs1_1
        '
        Me.PicSt2_Fbs1_1.Location = New System.Drawing.Point(928, 75)
        Me.PicSt2_Fbs1_1.Name = "PicSt2_Fbs1_1"
        Me.PicSt2_Fbs1_1.Size = New System.Drawing.Size(16, 13)
        Me.PicSt2_Fbs1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_1.TabIndex = 153
        Me.PicSt2_Fbs1_1.TabStop = False
        Me.PicSt2_Fbs1_1.Visible = False
        '
        'PicSt2_Fbs1_2
        '
        Me.PicSt2_Fbs1_2.Location = New System.Drawing.Point(949, 75)
        Me.PicSt2_Fbs1_2.Name = "PicSt2_Fbs1_2"
        Me.PicSt2_Fbs1_2.Size = New System.Drawing.Size(16, 13)
        Me.PicSt2_Fbs1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_2.TabIndex = 154
        Me.PicSt2_Fbs1_2.TabStop = False
        Me.PicSt2_Fbs1_2.Visible = False
        '
        'PicSt2_Fbs1_3
        '
        Me.PicSt2_Fbs1_3.Location = New System.Drawing.Point(972, 75)
        Me.PicSt2_Fbs1_3.Name = "PicSt2_Fbs1_3"
        Me.PicSt2_Fbs1_3.Size = New System.Drawing.Size(17, 13)
        Me.PicSt2_Fbs1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_3.TabIndex = 155
        Me.PicSt2_Fbs1_3.TabStop = False
        Me.PicSt2_Fbs1_3.Visible = False
        '
        'PicSt2_Fbs1_4
        '
        Me.PicSt2_Fbs1_4.Location = New System.Drawing.Point(995, 75)
        Me.PicSt2_Fbs1_4.Name = "PicSt2_Fbs1_4"
        Me.PicSt2_Fbs1_4.Size = New System.Drawing.Size(16, 13)
        Me.PicSt2_Fbs1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_4.TabIndex = 156
        Me.PicSt2_Fbs1_4.TabStop = False
        Me.PicSt2_Fbs1_4.Visible = False
        '
        'PicSt2_Fbs1_5
        '
        Me.PicSt2_Fbs1_5.Location = New System.Drawing.Point(1017, 75)
        Me.PicSt2_Fbs1_5.Name = "PicSt2_Fbs1_5"
        Me.PicSt2_Fbs1_5.Size = New System.Drawing.Size(16, 13)
        Me.PicSt2_Fbs1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_5.TabIndex = 157
        Me.PicSt2_Fbs1_5.TabStop = False
        Me.PicSt2_Fbs1_5.Visible = False
        '
        'PicSt2_Fbs1_6
        '
        Me.PicSt2_Fbs1_6.Location = New System.Drawing.Point(1039, 75)
        Me.PicSt2_Fbs1_6.Name = "PicSt2_Fbs1_6"
        Me.PicSt2_Fbs1_6.Size = New System.Drawing.Size(19, 13)
        Me.PicSt2_Fbs1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_6.TabIndex = 158
        Me.PicSt2_Fbs1_6.TabStop = False
        Me.PicSt2_Fbs1_6.Visible = False
        '
        'PicSt2_Fbs1_7
        '
        Me.PicSt2_Fbs1_7.Location = New System.Drawing.Point(1063, 75)
        Me.PicSt2_Fbs1_7.Name = "PicSt2_Fbs1_7"
        Me.PicSt2_Fbs1_7.Size = New System.Drawing.Size(17, 13)
        Me.PicSt2_Fbs1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_7.TabIndex = 159
        Me.PicSt2_Fbs1_7.TabStop = False
        Me.PicSt2_Fbs1_7.Visible = False
        '
        'PicSt2_Fbs1_8
        '
        Me.PicSt2_Fbs1_8.Location = New System.Drawing.Point(1085, 75)
        Me.PicSt2_Fbs1_8.Name = "PicSt2_Fbs1_8"
        Me.PicSt2_Fbs1_8.Size = New System.Drawing.Size(16, 13)
        Me.PicSt2_Fbs1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_8.TabIndex = 160
        Me.PicSt2_Fbs1_8.TabStop = False
        Me.PicSt2_Fbs1_8.Visible = False
        '
        'PicSt2_Fbs1_9
        '
        Me.PicSt2_Fbs1_9.Location = New System.Drawing.Point(1108, 75)
        Me.PicSt2_Fbs1_9.Name = "PicSt2_Fbs1_9"
        Me.PicSt2_Fbs1_9.Size = New System.Drawing.Size(17, 13)
        Me.PicSt2_Fbs1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_9.TabIndex = 161
        Me.PicSt2_Fbs1_9.TabStop = False
        Me.PicSt2_Fbs1_9.Visible = False
        '
        'PicSt2_Fbs1_10
        '
        Me.PicSt2_Fbs1_10.Location = New System.Drawing.Point(1131, 75)
        Me.PicSt2_Fbs1_10.Name = "PicSt2_Fbs1_10"
        Me.PicSt2_Fbs1_10.Size = New System.Drawing.Size(15, 13)
        Me.PicSt2_Fbs1_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_10.TabIndex = 162
        Me.PicSt2_Fbs1_10.TabStop = False
        Me.PicSt2_Fbs1_10.Visible = False
        '
        'PicSt2_Fbs1_3_Bkf00
        '
        Me.PicSt2_Fbs1_3_Bkf00.Location = New System.Drawing.Point(1152, 75)
        Me.PicSt2_Fbs1_3_Bkf00.Name = "PicSt2_Fbs1_3_Bkf00"
        Me.PicSt2_Fbs1_3_Bkf00.Size = New System.Drawing.Size(15, 13)
        Me.PicSt2_Fbs1_3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_3_Bkf00.TabIndex = 163
        Me.PicSt2_Fbs1_3_Bkf00.TabStop = False
        Me.PicSt2_Fbs1_3_Bkf00.Visible = False
        '
        'PicSt2_Fbs1_1_Bkf00
        '
        Me.PicSt2_Fbs1_1_Bkf00.Location = New System.Drawing.Point(1173, 74)
        Me.PicSt2_Fbs1_1_Bkf00.Name = "PicSt2_Fbs1_1_Bkf00"
        Me.PicSt2_Fbs1_1_Bkf00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Fbs1_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_1_Bkf00.TabIndex = 164
        Me.PicSt2_Fbs1_1_Bkf00.TabStop = False
        Me.PicSt2_Fbs1_1_Bkf00.Visible = False
        '
        'PicSt2_Fbs1_2_Val00
        '
        Me.PicSt2_Fbs1_2_Val00.Location = New System.Drawing.Point(1195, 75)
        Me.PicSt2_Fbs1_2_Val00.Name = "PicSt2_Fbs1_2_Val00"
        Me.PicSt2_Fbs1_2_Val00.Size = New System.Drawing.Size(15, 13)
        Me.PicSt2_Fbs1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_2_Val00.TabIndex = 165
        Me.PicSt2_Fbs1_2_Val00.TabStop = False
        Me.PicSt2_Fbs1_2_Val00.Visible = False
        '
        'PicSt2_Fbs1_2_Val01
        '
        Me.PicSt2_Fbs1_2_Val01.Location = New System.Drawing.Point(1216, 75)
        Me.PicSt2_Fbs1_2_Val01.Name = "PicSt2_Fbs1_2_Val01"
        Me.PicSt2_Fbs1_2_Val01.Size = New System.Drawing.Size(16, 13)
        Me.PicSt2_Fbs1_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_2_Val01.TabIndex = 166
        Me.PicSt2_Fbs1_2_Val01.TabStop = False
        Me.PicSt2_Fbs1_2_Val01.Visible = False
        '
        'PicSt2_Fbs1_4_Val00
        '
        Me.PicSt2_Fbs1_4_Val00.Location = New System.Drawing.Point(1238, 75)
        Me.PicSt2_Fbs1_4_Val00.Name = "PicSt2_Fbs1_4_Val00"
        Me.PicSt2_Fbs1_4_Val00.Size = New System.Drawing.Size(14, 13)
        Me.PicSt2_Fbs1_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_4_Val00.TabIndex = 167
        Me.PicSt2_Fbs1_4_Val00.TabStop = False
        Me.PicSt2_Fbs1_4_Val00.Visible = False
        '
        'PicSt2_Fbs1_9_Val00
        '
        Me.PicSt2_Fbs1_9_Val00.Location = New System.Drawing.Point(1, 94)
        Me.PicSt2_Fbs1_9_Val00.Name = "PicSt2_Fbs1_9_Val00"
        Me.PicSt2_Fbs1_9_Val00.Size = New System.Drawing.Size(19, 13)
        Me.PicSt2_Fbs1_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_9_Val00.TabIndex = 168
        Me.PicSt2_Fbs1_9_Val00.TabStop = False
        Me.PicSt2_Fbs1_9_Val00.Visible = False
        '
        'PicSt2_Fbs1_8_Val00
        '
        Me.PicSt2_Fbs1_8_Val00.Location = New System.Drawing.Point(27, 94)
        Me.PicSt2_Fbs1_8_Val00.Name = "PicSt2_Fbs1_8_Val00"
        Me.PicSt2_Fbs1_8_Val00.Size = New System.Drawing.Size(20, 13)
        Me.PicSt2_Fbs1_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_8_Val00.TabIndex = 169
        Me.PicSt2_Fbs1_8_Val00.TabStop = False
        Me.PicSt2_Fbs1_8_Val00.Visible = False
        '
        'PicSt2_Fbs1_1_Val00
        '
        Me.PicSt2_Fbs1_1_Val00.Location = New System.Drawing.Point(53, 94)
        Me.PicSt2_Fbs1_1_Val00.Name = "PicSt2_Fbs1_1_Val00"
        Me.PicSt2_Fbs1_1_Val00.Size = New System.Drawing.Size(18, 13)
        Me.PicSt2_Fbs1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_1_Val00.TabIndex = 170
        Me.PicSt2_Fbs1_1_Val00.TabStop = False
        Me.PicSt2_Fbs1_1_Val00.Visible = False
        '
        'PicSt2_Fbs1_1_Val01
        '
        Me.PicSt2_Fbs1_1_Val01.Location = New System.Drawing.Point(77, 94)
        Me.PicSt2_Fbs1_1_Val01.Name = "PicSt2_Fbs1_1_Val01"
        Me.PicSt2_Fbs1_1_Val01.Size = New System.Drawing.Size(18, 13)
        Me.PicSt2_Fbs1_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_1_Val01.TabIndex = 171
        Me.PicSt2_Fbs1_1_Val01.TabStop = False
        Me.PicSt2_Fbs1_1_Val01.Visible = False
        '
        'PicSt2_Fbs1_1_Val02
        '
        Me.PicSt2_Fbs1_1_Val02.Location = New System.Drawing.Point(100, 94)
        Me.PicSt2_Fbs1_1_Val02.Name = "PicSt2_Fbs1_1_Val02"
        Me.PicSt2_Fbs1_1_Val02.Size = New System.Drawing.Size(19, 13)
        Me.PicSt2_Fbs1_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_1_Val02.TabIndex = 172
        Me.PicSt2_Fbs1_1_Val02.TabStop = False
        Me.PicSt2_Fbs1_1_Val02.Visible = False
        '
        'PicSt2_Fbs1_10_Val00
        '
        Me.PicSt2_Fbs1_10_Val00.Location = New System.Drawing.Point(125, 94)
        Me.PicSt2_Fbs1_10_Val00.Name = "PicSt2_Fbs1_10_Val00"
        Me.PicSt2_Fbs1_10_Val00.Size = New System.Drawing.Size(17, 13)
        Me.PicSt2_Fbs1_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_10_Val00.TabIndex = 173
        Me.PicSt2_Fbs1_10_Val00.TabStop = False
        Me.PicSt2_Fbs1_10_Val00.Visible = False
        '
        'PicSt2_Fbs1_10_Val02
        '
        Me.PicSt2_Fbs1_10_Val02.Location = New System.Drawing.Point(148, 94)
        Me.PicSt2_Fbs1_10_Val02.Name = "PicSt2_Fbs1_10_Val02"
        Me.PicSt2_Fbs1_10_Val02.Size = New System.Drawing.Size(17, 13)
        Me.PicSt2_Fbs1_10_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs1_10_Val02.TabIndex = 174
        Me.PicSt2_Fbs1_10_Val02.TabStop = False
        Me.PicSt2_Fbs1_10_Val02.Visible = False
        '
        'PicSt3_Fbs2_0
        '
        Me.PicSt3_Fbs2_0.Location = New System.Drawing.Point(171, 94)
        Me.PicSt3_Fbs2_0.Name = "PicSt3_Fbs2_0"
        Me.PicSt3_Fbs2_0.Size = New System.Drawing.Size(16, 13)
        Me.PicSt3_Fbs2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_0.TabIndex = 175
        Me.PicSt3_Fbs2_0.TabStop = False
        Me.PicSt3_Fbs2_0.Visible = False
        '
        'PicSt3_Fbs2_1
        '
        Me.PicSt3_Fbs2_1.Location = New System.Drawing.Point(193, 94)
        Me.PicSt3_Fbs2_1.Name = "PicSt3_Fbs2_1"
        Me.PicSt3_Fbs2_1.Size = New System.Drawing.Size(16, 13)
        Me.PicSt3_Fbs2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_1.TabIndex = 176
        Me.PicSt3_Fbs2_1.TabStop = False
        Me.PicSt3_Fbs2_1.Visible = False
        '
        'PicSt3_Fbs2_2
        '
        Me.PicSt3_Fbs2_2.Location = New System.Drawing.Point(215, 94)
        Me.PicSt3_Fbs2_2.Name = "PicSt3_Fbs2_2"
        Me.PicSt3_Fbs2_2.Size = New System.Drawing.Size(16, 13)
        Me.PicSt3_Fbs2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_2.TabIndex = 177
        Me.PicSt3_Fbs2_2.TabStop = False
        Me.PicSt3_Fbs2_2.Visible = False
        '
        'PicSt3_Fbs2_3
        '
        Me.PicSt3_Fbs2_3.Location = New System.Drawing.Point(237, 94)
        Me.PicSt3_Fbs2_3.Name = "PicSt3_Fbs2_3"
        Me.PicSt3_Fbs2_3.Size = New System.Drawing.Size(15, 13)
        Me.PicSt3_Fbs2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_3.TabIndex = 178
        Me.PicSt3_Fbs2_3.TabStop = False
        Me.PicSt3_Fbs2_3.Visible = False
        '
        'PicSt3_Fbs2_4
        '
        Me.PicSt3_Fbs2_4.Location = New System.Drawing.Point(259, 94)
        Me.PicSt3_Fbs2_4.Name = "PicSt3_Fbs2_4"
        Me.PicSt3_Fbs2_4.Size = New System.Drawing.Size(16, 13)
        Me.PicSt3_Fbs2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_4.TabIndex = 179
        Me.PicSt3_Fbs2_4.TabStop = False
        Me.PicSt3_Fbs2_4.Visible = False
        '
        'PicSt3_Fbs2_5
        '
        Me.PicSt3_Fbs2_5.Location = New System.Drawing.Point(280, 94)
        Me.PicSt3_Fbs2_5.Name = "PicSt3_Fbs2_5"
        Me.PicSt3_Fbs2_5.Size = New System.Drawing.Size(15, 13)
        Me.PicSt3_Fbs2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_5.TabIndex = 180
        Me.PicSt3_Fbs2_5.TabStop = False
        Me.PicSt3_Fbs2_5.Visible = False
        '
        'PicSt3_Fbs2_6
        '
        Me.PicSt3_Fbs2_6.Location = New System.Drawing.Point(301, 94)
        Me.PicSt3_Fbs2_6.Name = "PicSt3_Fbs2_6"
        Me.PicSt3_Fbs2_6.Size = New System.Drawing.Size(16, 13)
        Me.PicSt3_Fbs2_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_6.TabIndex = 181
        Me.PicSt3_Fbs2_6.TabStop = False
        Me.PicSt3_Fbs2_6.Visible = False
        '
        'PicSt3_Fbs2_7
        '
        Me.PicSt3_Fbs2_7.Location = New System.Drawing.Point(323, 94)
        Me.PicSt3_Fbs2_7.Name = "PicSt3_Fbs2_7"
        Me.PicSt3_Fbs2_7.Size = New System.Drawing.Size(15, 13)
        Me.PicSt3_Fbs2_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_7.TabIndex = 182
        Me.PicSt3_Fbs2_7.TabStop = False
        Me.PicSt3_Fbs2_7.Visible = False
        '
        'PicSt3_Fbs2_8
        '
        Me.PicSt3_Fbs2_8.Location = New System.Drawing.Point(344, 94)
        Me.PicSt3_Fbs2_8.Name = "PicSt3_Fbs2_8"
        Me.PicSt3_Fbs2_8.Size = New System.Drawing.Size(16, 13)
        Me.PicSt3_Fbs2_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_8.TabIndex = 183
        Me.PicSt3_Fbs2_8.TabStop = False
        Me.PicSt3_Fbs2_8.Visible = False
        '
        'PicSt3_Fbs2_0_BKf00
        '
        Me.PicSt3_Fbs2_0_BKf00.Location = New System.Drawing.Point(365, 94)
        Me.PicSt3_Fbs2_0_BKf00.Name = "PicSt3_Fbs2_0_BKf00"
        Me.PicSt3_Fbs2_0_BKf00.Size = New System.Drawing.Size(13, 13)
        Me.PicSt3_Fbs2_0_BKf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_0_BKf00.TabIndex = 184
        Me.PicSt3_Fbs2_0_BKf00.TabStop = False
        Me.PicSt3_Fbs2_0_BKf00.Visible = False
        '
        'PicSt3_Fbs2_0_BKf01
        '
        Me.PicSt3_Fbs2_0_BKf01.Location = New System.Drawing.Point(387, 94)
        Me.PicSt3_Fbs2_0_BKf01.Name = "PicSt3_Fbs2_0_BKf01"
        Me.PicSt3_Fbs2_0_BKf01.Size = New System.Drawing.Size(17, 13)
        Me.PicSt3_Fbs2_0_BKf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_0_BKf01.TabIndex = 185
        Me.PicSt3_Fbs2_0_BKf01.TabStop = False
        Me.PicSt3_Fbs2_0_BKf01.Visible = False
        '
        'PicSt3_Fbs2_7_BKf00
        '
        Me.PicSt3_Fbs2_7_BKf00.Location = New System.Drawing.Point(409, 94)
        Me.PicSt3_Fbs2_7_BKf00.Name = "PicSt3_Fbs2_7_BKf00"
        Me.PicSt3_Fbs2_7_BKf00.Size = New System.Drawing.Size(16, 13)
        Me.PicSt3_Fbs2_7_BKf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_7_BKf00.TabIndex = 186
        Me.PicSt3_Fbs2_7_BKf00.TabStop = False
        Me.PicSt3_Fbs2_7_BKf00.Visible = False
        '
        'PicSt3_Fbs2_7_BKf01
        '
        Me.PicSt3_Fbs2_7_BKf01.Location = New System.Drawing.Point(431, 94)
        Me.PicSt3_Fbs2_7_BKf01.Name = "PicSt3_Fbs2_7_BKf01"
        Me.PicSt3_Fbs2_7_BKf01.Size = New System.Drawing.Size(15, 13)
        Me.PicSt3_Fbs2_7_BKf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_7_BKf01.TabIndex = 187
        Me.PicSt3_Fbs2_7_BKf01.TabStop = False
        Me.PicSt3_Fbs2_7_BKf01.Visible = False
        '
        'PicSt3_Fbs2_8_BKf00
        '
        Me.PicSt3_Fbs2_8_BKf00.Location = New System.Drawing.Point(452, 94)
        Me.PicSt3_Fbs2_8_BKf00.Name = "PicSt3_Fbs2_8_BKf00"
        Me.PicSt3_Fbs2_8_BKf00.Size = New System.Drawing.Size(16, 13)
        Me.PicSt3_Fbs2_8_BKf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_8_BKf00.TabIndex = 188
        Me.PicSt3_Fbs2_8_BKf00.TabStop = False
        Me.PicSt3_Fbs2_8_BKf00.Visible = False
        '
        'PicSt3_Fbs2_8_BKf01
        '
        Me.PicSt3_Fbs2_8_BKf01.Location = New System.Drawing.Point(475, 94)
        Me.PicSt3_Fbs2_8_BKf01.Name = "PicSt3_Fbs2_8_BKf01"
        Me.PicSt3_Fbs2_8_BKf01.Size = New System.Drawing.Size(17, 13)
        Me.PicSt3_Fbs2_8_BKf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_8_BKf01.TabIndex = 189
        Me.PicSt3_Fbs2_8_BKf01.TabStop = False
        Me.PicSt3_Fbs2_8_BKf01.Visible = False
        '
        'PicSt3_Fbs2_1_Val00
        '
        Me.PicSt3_Fbs2_1_Val00.Location = New System.Drawing.Point(498, 94)
        Me.PicSt3_Fbs2_1_Val00.Name = "PicSt3_Fbs2_1_Val00"
        Me.PicSt3_Fbs2_1_Val00.Size = New System.Drawing.Size(16, 13)
        Me.PicSt3_Fbs2_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_1_Val00.TabIndex = 190
        Me.PicSt3_Fbs2_1_Val00.TabStop = False
        Me.PicSt3_Fbs2_1_Val00.Visible = False
        '
        'PicSt3_Fbs2_2_Val00
        '
        Me.PicSt3_Fbs2_2_Val00.Location = New System.Drawing.Point(520, 94)
        Me.PicSt3_Fbs2_2_Val00.Name = "PicSt3_Fbs2_2_Val00"
        Me.PicSt3_Fbs2_2_Val00.Size = New System.Drawing.Size(17, 13)
        Me.PicSt3_Fbs2_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_2_Val00.TabIndex = 191
        Me.PicSt3_Fbs2_2_Val00.TabStop = False
        Me.PicSt3_Fbs2_2_Val00.Visible = False
        '
        'PicSt3_Fbs2_5_Val01
        '
        Me.PicSt3_Fbs2_5_Val01.Location = New System.Drawing.Point(543, 94)
        Me.PicSt3_Fbs2_5_Val01.Name = "PicSt3_Fbs2_5_Val01"
        Me.PicSt3_Fbs2_5_Val01.Size = New System.Drawing.Size(16, 13)
        Me.PicSt3_Fbs2_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_5_Val01.TabIndex = 192
        Me.PicSt3_Fbs2_5_Val01.TabStop = False
        Me.PicSt3_Fbs2_5_Val01.Visible = False
        '
        'PicSt3_Fbs2_5_Val00
        '
        Me.PicSt3_Fbs2_5_Val00.Location = New System.Drawing.Point(565, 94)
        Me.PicSt3_Fbs2_5_Val00.Name = "PicSt3_Fbs2_5_Val00"
        Me.PicSt3_Fbs2_5_Val00.Size = New System.Drawing.Size(19, 13)
        Me.PicSt3_Fbs2_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_5_Val00.TabIndex = 193
        Me.PicSt3_Fbs2_5_Val00.TabStop = False
        Me.PicSt3_Fbs2_5_Val00.Visible = False
        '
        'PicSt3_Fbs2_7_Val00
        '
        Me.PicSt3_Fbs2_7_Val00.Location = New System.Drawing.Point(589, 94)
        Me.PicSt3_Fbs2_7_Val00.Name = "PicSt3_Fbs2_7_Val00"
        Me.PicSt3_Fbs2_7_Val00.Size = New System.Drawing.Size(17, 13)
        Me.PicSt3_Fbs2_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_7_Val00.TabIndex = 194
        Me.PicSt3_Fbs2_7_Val00.TabStop = False
        Me.PicSt3_Fbs2_7_Val00.Visible = False
        '
        'PicSt3_Fbs2_8_Val00
        '
        Me.PicSt3_Fbs2_8_Val00.Location = New System.Drawing.Point(612, 94)
        Me.PicSt3_Fbs2_8_Val00.Name = "PicSt3_Fbs2_8_Val00"
        Me.PicSt3_Fbs2_8_Val00.Size = New System.Drawing.Size(19, 13)
        Me.PicSt3_Fbs2_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_8_Val00.TabIndex = 195
        Me.PicSt3_Fbs2_8_Val00.TabStop = False
        Me.PicSt3_Fbs2_8_Val00.Visible = False
        '
        'PicSt3_Fbs2_5_Val02
        '
        Me.PicSt3_Fbs2_5_Val02.Location = New System.Drawing.Point(636, 94)
        Me.PicSt3_Fbs2_5_Val02.Name = "PicSt3_Fbs2_5_Val02"
        Me.PicSt3_Fbs2_5_Val02.Size = New System.Drawing.Size(20, 13)
        Me.PicSt3_Fbs2_5_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs2_5_Val02.TabIndex = 196
        Me.PicSt3_Fbs2_5_Val02.TabStop = False
        Me.PicSt3_Fbs2_5_Val02.Visible = False
        '
        'PicBack3_0_0_Wu0_0_0
        '
        Me.PicBack3_0_0_Wu0_0_0.Location = New System.Drawing.Point(661, 94)
        Me.PicBack3_0_0_Wu0_0_0.Name = "PicBack3_0_0_Wu0_0_0"
        Me.PicBack3_0_0_Wu0_0_0.Size = New System.Drawing.Size(17, 13)
        Me.PicBack3_0_0_Wu0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0_0_Wu0_0_0.TabIndex = 197
        Me.PicBack3_0_0_Wu0_0_0.TabStop = False
        Me.PicBack3_0_0_Wu0_0_0.Visible = False
        '
        'PicBack3_0_0_Wd0_0_0
        '
        Me.PicBack3_0_0_Wd0_0_0.Location = New System.Drawing.Point(685, 94)
        Me.PicBack3_0_0_Wd0_0_0.Name = "PicBack3_0_0_Wd0_0_0"
        Me.PicBack3_0_0_Wd0_0_0.Size = New System.Drawing.Size(17, 13)
        Me.PicBack3_0_0_Wd0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0_0_Wd0_0_0.TabIndex = 198
        Me.PicBack3_0_0_Wd0_0_0.TabStop = False
        Me.PicBack3_0_0_Wd0_0_0.Visible = False
        '
        'PicLayerCg14
        '
        Me.PicLayerCg14.Location = New System.Drawing.Point(708, 94)
        Me.PicLayerCg14.Name = "PicLayerCg14"
        Me.PicLayerCg14.Size = New System.Drawing.Size(17, 13)
        Me.PicLayerCg14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14.TabIndex = 199
        Me.PicLayerCg14.TabStop = False
        Me.PicLayerCg14.Visible = False
        '
        'PicText_AllClear_1_1
        '
        Me.PicText_AllClear_1_1.Location = New System.Drawing.Point(731, 94)
        Me.PicText_AllClear_1_1.Name = "PicText_AllClear_1_1"
        Me.PicText_AllClear_1_1.Size = New System.Drawing.Size(17, 13)
        Me.PicText_AllClear_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_AllClear_1_1.TabIndex = 200
        Me.PicText_AllClear_1_1.TabStop = False

    End Sub
End Class
