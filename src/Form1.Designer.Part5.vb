Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'PicSt3_Tg1_6
        '
        Me.PicSt3_Tg1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg1_6.TabIndex = 326
        Me.PicSt3_Tg1_6.TabStop = False
        Me.PicSt3_Tg1_6.Visible = False
        '
        'PicSt3_Tg1_7
        '
        Me.PicSt3_Tg1_7.Location = New System.Drawing.Point(1039, 134)
        Me.PicSt3_Tg1_7.Name = "PicSt3_Tg1_7"
        Me.PicSt3_Tg1_7.Size = New System.Drawing.Size(19, 14)
        Me.PicSt3_Tg1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg1_7.TabIndex = 327
        Me.PicSt3_Tg1_7.TabStop = False
        Me.PicSt3_Tg1_7.Visible = False
        '
        'PicSt3_Tg1_1_Val00
        '
        Me.PicSt3_Tg1_1_Val00.Location = New System.Drawing.Point(1063, 134)
        Me.PicSt3_Tg1_1_Val00.Name = "PicSt3_Tg1_1_Val00"
        Me.PicSt3_Tg1_1_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt3_Tg1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg1_1_Val00.TabIndex = 328
        Me.PicSt3_Tg1_1_Val00.TabStop = False
        Me.PicSt3_Tg1_1_Val00.Visible = False
        '
        'PicSt3_Tg1_2_Val00
        '
        Me.PicSt3_Tg1_2_Val00.Location = New System.Drawing.Point(1085, 134)
        Me.PicSt3_Tg1_2_Val00.Name = "PicSt3_Tg1_2_Val00"
        Me.PicSt3_Tg1_2_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Tg1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg1_2_Val00.TabIndex = 329
        Me.PicSt3_Tg1_2_Val00.TabStop = False
        Me.PicSt3_Tg1_2_Val00.Visible = False
        '
        'PicSt3_Tg1_5_Val00
        '
        Me.PicSt3_Tg1_5_Val00.Location = New System.Drawing.Point(1108, 134)
        Me.PicSt3_Tg1_5_Val00.Name = "PicSt3_Tg1_5_Val00"
        Me.PicSt3_Tg1_5_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt3_Tg1_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg1_5_Val00.TabIndex = 330
        Me.PicSt3_Tg1_5_Val00.TabStop = False
        Me.PicSt3_Tg1_5_Val00.Visible = False
        '
        'PicSt3_Tg1_5_Val01
        '
        Me.PicSt3_Tg1_5_Val01.Location = New System.Drawing.Point(1131, 134)
        Me.PicSt3_Tg1_5_Val01.Name = "PicSt3_Tg1_5_Val01"
        Me.PicSt3_Tg1_5_Val01.Size = New System.Drawing.Size(15, 14)
        Me.PicSt3_Tg1_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg1_5_Val01.TabIndex = 331
        Me.PicSt3_Tg1_5_Val01.TabStop = False
        Me.PicSt3_Tg1_5_Val01.Visible = False
        '
        'PicSt3_Tg1_7_Val00
        '
        Me.PicSt3_Tg1_7_Val00.Location = New System.Drawing.Point(1152, 134)
        Me.PicSt3_Tg1_7_Val00.Name = "PicSt3_Tg1_7_Val00"
        Me.PicSt3_Tg1_7_Val00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt3_Tg1_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg1_7_Val00.TabIndex = 332
        Me.PicSt3_Tg1_7_Val00.TabStop = False
        Me.PicSt3_Tg1_7_Val00.Visible = False
        '
        'PicSt3_Tg1_5_Val02
        '
        Me.PicSt3_Tg1_5_Val02.Location = New System.Drawing.Point(1173, 134)
        Me.PicSt3_Tg1_5_Val02.Name = "PicSt3_Tg1_5_Val02"
        Me.PicSt3_Tg1_5_Val02.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Tg1_5_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg1_5_Val02.TabIndex = 333
        Me.PicSt3_Tg1_5_Val02.TabStop = False
        Me.PicSt3_Tg1_5_Val02.Visible = False
        '
        'PicBack3_0_0
        '
        Me.PicBack3_0_0.Location = New System.Drawing.Point(1195, 134)
        Me.PicBack3_0_0.Name = "PicBack3_0_0"
        Me.PicBack3_0_0.Size = New System.Drawing.Size(15, 14)
        Me.PicBack3_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0_0.TabIndex = 334
        Me.PicBack3_0_0.TabStop = False
        Me.PicBack3_0_0.Visible = False
        '
        'PicBack3_0_0_C_Bou
        '
        Me.PicBack3_0_0_C_Bou.Location = New System.Drawing.Point(1216, 134)
        Me.PicBack3_0_0_C_Bou.Name = "PicBack3_0_0_C_Bou"
        Me.PicBack3_0_0_C_Bou.Size = New System.Drawing.Size(16, 14)
        Me.PicBack3_0_0_C_Bou.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0_0_C_Bou.TabIndex = 335
        Me.PicBack3_0_0_C_Bou.TabStop = False
        Me.PicBack3_0_0_C_Bou.Visible = False
        '
        'PicBack3_0_0_L_Bou
        '
        Me.PicBack3_0_0_L_Bou.Location = New System.Drawing.Point(1237, 134)
        Me.PicBack3_0_0_L_Bou.Name = "PicBack3_0_0_L_Bou"
        Me.PicBack3_0_0_L_Bou.Size = New System.Drawing.Size(15, 14)
        Me.PicBack3_0_0_L_Bou.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0_0_L_Bou.TabIndex = 336
        Me.PicBack3_0_0_L_Bou.TabStop = False
        Me.PicBack3_0_0_L_Bou.Visible = False
        '
        'PicBack3_0_0_R_Bou
        '
        Me.PicBack3_0_0_R_Bou.Location = New System.Drawing.Point(1, 154)
        Me.PicBack3_0_0_R_Bou.Name = "PicBack3_0_0_R_Bou"
        Me.PicBack3_0_0_R_Bou.Size = New System.Drawing.Size(19, 14)
        Me.PicBack3_0_0_R_Bou.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0_0_R_Bou.TabIndex = 337
        Me.PicBack3_0_0_R_Bou.TabStop = False
        Me.PicBack3_0_0_R_Bou.Visible = False
        '
        'PicBack3_0_0_L_Obj
        '
        Me.PicBack3_0_0_L_Obj.Location = New System.Drawing.Point(27, 154)
        Me.PicBack3_0_0_L_Obj.Name = "PicBack3_0_0_L_Obj"
        Me.PicBack3_0_0_L_Obj.Size = New System.Drawing.Size(20, 14)
        Me.PicBack3_0_0_L_Obj.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0_0_L_Obj.TabIndex = 338
        Me.PicBack3_0_0_L_Obj.TabStop = False
        Me.PicBack3_0_0_L_Obj.Visible = False
        '
        'PicBack3_0_0_R_Obj
        '
        Me.PicBack3_0_0_R_Obj.Location = New System.Drawing.Point(53, 154)
        Me.PicBack3_0_0_R_Obj.Name = "PicBack3_0_0_R_Obj"
        Me.PicBack3_0_0_R_Obj.Size = New System.Drawing.Size(18, 14)
        Me.PicBack3_0_0_R_Obj.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0_0_R_Obj.TabIndex = 339
        Me.PicBack3_0_0_R_Obj.TabStop = False
        Me.PicBack3_0_0_R_Obj.Visible = False
        '
        'PicSt4_Zak1
        '
        Me.PicSt4_Zak1.Location = New System.Drawing.Point(77, 154)
        Me.PicSt4_Zak1.Name = "PicSt4_Zak1"
        Me.PicSt4_Zak1.Size = New System.Drawing.Size(18, 14)
        Me.PicSt4_Zak1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Zak1.TabIndex = 340
        Me.PicSt4_Zak1.TabStop = False
        Me.PicSt4_Zak1.Visible = False
        '
        'PicSt4_Zak1_Bkf00
        '
        Me.PicSt4_Zak1_Bkf00.Location = New System.Drawing.Point(100, 154)
        Me.PicSt4_Zak1_Bkf00.Name = "PicSt4_Zak1_Bkf00"
        Me.PicSt4_Zak1_Bkf00.Size = New System.Drawing.Size(19, 14)
        Me.PicSt4_Zak1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Zak1_Bkf00.TabIndex = 341
        Me.PicSt4_Zak1_Bkf00.TabStop = False
        Me.PicSt4_Zak1_Bkf00.Visible = False
        '
        'PicSt4_Zak1_Val00
        '
        Me.PicSt4_Zak1_Val00.Location = New System.Drawing.Point(125, 154)
        Me.PicSt4_Zak1_Val00.Name = "PicSt4_Zak1_Val00"
        Me.PicSt4_Zak1_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt4_Zak1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Zak1_Val00.TabIndex = 342
        Me.PicSt4_Zak1_Val00.TabStop = False
        Me.PicSt4_Zak1_Val00.Visible = False
        '
        'PicSt4_Zak1_Val01
        '
        Me.PicSt4_Zak1_Val01.Location = New System.Drawing.Point(148, 154)
        Me.PicSt4_Zak1_Val01.Name = "PicSt4_Zak1_Val01"
        Me.PicSt4_Zak1_Val01.Size = New System.Drawing.Size(17, 14)
        Me.PicSt4_Zak1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Zak1_Val01.TabIndex = 343
        Me.PicSt4_Zak1_Val01.TabStop = False
        Me.PicSt4_Zak1_Val01.Visible = False
        '
        'PicSt4_Tg0_0
        '
        Me.PicSt4_Tg0_0.Location = New System.Drawing.Point(171, 154)
        Me.PicSt4_Tg0_0.Name = "PicSt4_Tg0_0"
        Me.PicSt4_Tg0_0.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Tg0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg0_0.TabIndex = 344
        Me.PicSt4_Tg0_0.TabStop = False
        Me.PicSt4_Tg0_0.Visible = False
        '
        'PicSt4_Tg0_1
        '
        Me.PicSt4_Tg0_1.Location = New System.Drawing.Point(193, 154)
        Me.PicSt4_Tg0_1.Name = "PicSt4_Tg0_1"
        Me.PicSt4_Tg0_1.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Tg0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg0_1.TabIndex = 345
        Me.PicSt4_Tg0_1.TabStop = False
        Me.PicSt4_Tg0_1.Visible = False
        '
        'PicSt4_Tg0_2
        '
        Me.PicSt4_Tg0_2.Location = New System.Drawing.Point(215, 154)
        Me.PicSt4_Tg0_2.Name = "PicSt4_Tg0_2"
        Me.PicSt4_Tg0_2.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Tg0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg0_2.TabIndex = 346
        Me.PicSt4_Tg0_2.TabStop = False
        Me.PicSt4_Tg0_2.Visible = False
        '
        'PicSt4_Tg0_3
        '
        Me.PicSt4_Tg0_3.Location = New System.Drawing.Point(237, 154)
        Me.PicSt4_Tg0_3.Name = "PicSt4_Tg0_3"
        Me.PicSt4_Tg0_3.Size = New System.Drawing.Size(15, 14)
        Me.PicSt4_Tg0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg0_3.TabIndex = 347
        Me.PicSt4_Tg0_3.TabStop = False
        Me.PicSt4_Tg0_3.Visible = False
        '
        'PicSt4_Tg0_5
        '
        Me.PicSt4_Tg0_5.Location = New System.Drawing.Point(259, 154)
        Me.PicSt4_Tg0_5.Name = "PicSt4_Tg0_5"
        Me.PicSt4_Tg0_5.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Tg0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg0_5.TabIndex = 348
        Me.PicSt4_Tg0_5.TabStop = False
        Me.PicSt4_Tg0_5.Visible = False
        '
        'PicSt4_Tg0_4
        '
        Me.PicSt4_Tg0_4.Location = New System.Drawing.Point(280, 154)
        Me.PicSt4_Tg0_4.Name = "PicSt4_Tg0_4"
        Me.PicSt4_Tg0_4.Size = New System.Drawing.Size(15, 14)
        Me.PicSt4_Tg0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg0_4.TabIndex = 349
        Me.PicSt4_Tg0_4.TabStop = False
        Me.PicSt4_Tg0_4.Visible = False
        '
        'PicSt4_Tg0_6
        '
        Me.PicSt4_Tg0_6.Location = New System.Drawing.Point(301, 154)
        Me.PicSt4_Tg0_6.Name = "PicSt4_Tg0_6"
        Me.PicSt4_Tg0_6.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Tg0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg0_6.TabIndex = 350
        Me.PicSt4_Tg0_6.TabStop = False
        Me.PicSt4_Tg0_6.Visible = False
        '
        'PicSt4_Tg0_6_Bkf00
        '
        Me.PicSt4_Tg0_6_Bkf00.Location = New System.Drawing.Point(323, 154)
        Me.PicSt4_Tg0_6_Bkf00.Name = "PicSt4_Tg0_6_Bkf00"
        Me.PicSt4_Tg0_6_Bkf00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt4_Tg0_6_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg0_6_Bkf00.TabIndex = 351
        Me.PicSt4_Tg0_6_Bkf00.TabStop = False
        Me.PicSt4_Tg0_6_Bkf00.Visible = False
        '
        'PicSt4_Tg0_3_Val00
        '
        Me.PicSt4_Tg0_3_Val00.Location = New System.Drawing.Point(344, 154)
        Me.PicSt4_Tg0_3_Val00.Name = "PicSt4_Tg0_3_Val00"
        Me.PicSt4_Tg0_3_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Tg0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg0_3_Val00.TabIndex = 352
        Me.PicSt4_Tg0_3_Val00.TabStop = False
        Me.PicSt4_Tg0_3_Val00.Visible = False
        '
        'PicSt4_Tg0_4_Val00
        '
        Me.PicSt4_Tg0_4_Val00.Location = New System.Drawing.Point(365, 154)
        Me.PicSt4_Tg0_4_Val00.Name = "PicSt4_Tg0_4_Val00"
        Me.PicSt4_Tg0_4_Val00.Size = New System.Drawing.Size(13, 14)
        Me.PicSt4_Tg0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg0_4_Val00.TabIndex = 353
        Me.PicSt4_Tg0_4_Val00.TabStop = False
        Me.PicSt4_Tg0_4_Val00.Visible = False
        '
        'PicSt4_Tg0_3_Val01
        '
        Me.PicSt4_Tg0_3_Val01.Location = New System.Drawing.Point(387, 154)
        Me.PicSt4_Tg0_3_Val01.Name = "PicSt4_Tg0_3_Val01"
        Me.PicSt4_Tg0_3_Val01.Size = New System.Drawing.Size(17, 14)
        Me.PicSt4_Tg0_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg0_3_Val01.TabIndex = 354
        Me.PicSt4_Tg0_3_Val01.TabStop = False
        Me.PicSt4_Tg0_3_Val01.Visible = False
        '
        'PicSt4_Zak2
        '
        Me.PicSt4_Zak2.Location = New System.Drawing.Point(409, 154)
        Me.PicSt4_Zak2.Name = "PicSt4_Zak2"
        Me.PicSt4_Zak2.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Zak2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Zak2.TabIndex = 355
        Me.PicSt4_Zak2.TabStop = False
        Me.PicSt4_Zak2.Visible = False
        '
        'PicSt4_Zak2_Bkf00
        '
        Me.PicSt4_Zak2_Bkf00.Location = New System.Drawing.Point(431, 154)
        Me.PicSt4_Zak2_Bkf00.Name = "PicSt4_Zak2_Bkf00"
        Me.PicSt4_Zak2_Bkf00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt4_Zak2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Zak2_Bkf00.TabIndex = 356
        Me.PicSt4_Zak2_Bkf00.TabStop = False
        Me.PicSt4_Zak2_Bkf00.Visible = False
        '
        'PicSt4_Zak2_Val00
        '
        Me.PicSt4_Zak2_Val00.Location = New System.Drawing.Point(452, 154)
        Me.PicSt4_Zak2_Val00.Name = "PicSt4_Zak2_Val00"
        Me.PicSt4_Zak2_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Zak2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Zak2_Val00.TabIndex = 357
        Me.PicSt4_Zak2_Val00.TabStop = False
        Me.PicSt4_Zak2_Val00.Visible = False
        '
        'PicSt4_Zak2_Val01
        '
        Me.PicSt4_Zak2_Val01.Location = New System.Drawing.Point(475, 154)
        Me.PicSt4_Zak2_Val01.Name = "PicSt4_Zak2_Val01"
        Me.PicSt4_Zak2_Val01.Size = New System.Drawing.Size(17, 14)
        Me.PicSt4_Zak2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Zak2_Val01.TabIndex = 358
        Me.PicSt4_Zak2_Val01.TabStop = False
        Me.PicSt4_Zak2_Val01.Visible = False
        '
        'PicSt4_Zak2_Val02
        '
        Me.PicSt4_Zak2_Val02.Location = New System.Drawing.Point(498, 154)
        Me.PicSt4_Zak2_Val02.Name = "PicSt4_Zak2_Val02"
        Me.PicSt4_Zak2_Val02.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Zak2_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Zak2_Val02.TabIndex = 359
        Me.PicSt4_Zak2_Val02.TabStop = False
        Me.PicSt4_Zak2_Val02.Visible = False
        '
        'PicSt4_Zak2_Val03
        '
        Me.PicSt4_Zak2_Val03.Location = New System.Drawing.Point(520, 154)
        Me.PicSt4_Zak2_Val03.Name = "PicSt4_Zak2_Val03"
        Me.PicSt4_Zak2_Val03.Size = New System.Drawing.Size(17, 14)
        Me.PicSt4_Zak2_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Zak2_Val03.TabIndex = 360
        Me.PicSt4_Zak2_Val03.TabStop = False
        Me.PicSt4_Zak2_Val03.Visible = False
        '
        'PicSt4_Zak2_Val04
        '
        Me.PicSt4_Zak2_Val04.Location = New System.Drawing.Point(543, 154)
        Me.PicSt4_Zak2_Val04.Name = "PicSt4_Zak2_Val04"
        Me.PicSt4_Zak2_Val04.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Zak2_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Zak2_Val04.TabIndex = 361
        Me.PicSt4_Zak2_Val04.TabStop = False
        Me.PicSt4_Zak2_Val04.Visible = False
        '
        'PicSt4_Tg1_0
        '
        Me.PicSt4_Tg1_0.Location = New System.Drawing.Point(565, 154)
        Me.PicSt4_Tg1_0.Name = "PicSt4_Tg1_0"
        Me.PicSt4_Tg1_0.Size = New System.Drawing.Size(19, 14)
        Me.PicSt4_Tg1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_0.TabIndex = 362
        Me.PicSt4_Tg1_0.TabStop = False
        Me.PicSt4_Tg1_0.Visible = False
        '
        'PicSt4_Tg1_1
        '
        Me.PicSt4_Tg1_1.Location = New System.Drawing.Point(589, 154)
        Me.PicSt4_Tg1_1.Name = "PicSt4_Tg1_1"
        Me.PicSt4_Tg1_1.Size = New System.Drawing.Size(17, 14)
        Me.PicSt4_Tg1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_1.TabIndex = 363
        Me.PicSt4_Tg1_1.TabStop = False
        Me.PicSt4_Tg1_1.Visible = False
        '
        'PicSt4_Tg1_2
        '
        Me.PicSt4_Tg1_2.Location = New System.Drawing.Point(612, 154)
        Me.PicSt4_Tg1_2.Name = "PicSt4_Tg1_2"
        Me.PicSt4_Tg1_2.Size = New System.Drawing.Size(19, 14)
        Me.PicSt4_Tg1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_2.TabIndex = 364
        Me.PicSt4_Tg1_2.TabStop = False
        Me.PicSt4_Tg1_2.Visible = False
        '
        'PicSt4_Tg1_3
        '
        Me.PicSt4_Tg1_3.Location = New System.Drawing.Point(636, 154)
        Me.PicSt4_Tg1_3.Name = "PicSt4_Tg1_3"
        Me.PicSt4_Tg1_3.Size = New System.Drawing.Size(20, 14)
        Me.PicSt4_Tg1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_3.TabIndex = 365
        Me.PicSt4_Tg1_3.TabStop = False
        Me.PicSt4_Tg1_3.Visible = False
        '
        'PicSt4_Tg1_4
        '
        Me.PicSt4_Tg1_4.Location = New System.Drawing.Point(661, 154)
        Me.PicSt4_Tg1_4.Name = "PicSt4_Tg1_4"
        Me.PicSt4_Tg1_4.Size = New System.Drawing.Size(17, 14)
        Me.PicSt4_Tg1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_4.TabIndex = 366
        Me.PicSt4_Tg1_4.TabStop = False
        Me.PicSt4_Tg1_4.Visible = False
        '
        'PicSt4_Tg1_5
        '
        Me.PicSt4_Tg1_5.Location = New System.Drawing.Point(685, 154)
        Me.PicSt4_Tg1_5.Name = "PicSt4_Tg1_5"
        Me.PicSt4_Tg1_5.Size = New System.Drawing.Size(17, 14)
        Me.PicSt4_Tg1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_5.TabIndex = 367
        Me.PicSt4_Tg1_5.TabStop = False
        Me.PicSt4_Tg1_5.Visible = False
        '
        'PicSt4_Tg1_6
        '
        Me.PicSt4_Tg1_6.Location = New System.Drawing.Point(708, 154)
        Me.PicSt4_Tg1_6.Name = "PicSt4_Tg1_6"
        Me.PicSt4_Tg1_6.Size = New System.Drawing.Size(17, 14)
        Me.PicSt4_Tg1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_6.TabIndex = 368
        Me.PicSt4_Tg1_6.TabStop = False
        Me.PicSt4_Tg1_6.Visible = False
        '
        'PicSt4_Tg1_7
        '
        Me.PicSt4_Tg1_7.Location = New System.Drawing.Point(731, 154)
        Me.PicSt4_Tg1_7.Name = "PicSt4_Tg1_7"
        Me.PicSt4_Tg1_7.Size = New System.Drawing.Size(17, 14)
        Me.PicSt4_Tg1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_7.TabIndex = 369
        Me.PicSt4_Tg1_7.TabStop = False
        Me.PicSt4_Tg1_7.Visible = False
        '
        'PicSt4_Tg1_8
        '
        Me.PicSt4_Tg1_8.Location = New System.Drawing.Point(756, 154)
        Me.PicSt4_Tg1_8.Name = "PicSt4_Tg1_8"
        Me.PicSt4_Tg1_8.Size = New System.Drawing.Size(15, 14)
        Me.PicSt4_Tg1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_8.TabIndex = 370
        Me.PicSt4_Tg1_8.TabStop = False
        Me.PicSt4_Tg1_8.Visible = False
        '
        'PicSt4_Tg1_9
        '
        Me.PicSt4_Tg1_9.Location = New System.Drawing.Point(776, 154)
        Me.PicSt4_Tg1_9.Name = "PicSt4_Tg1_9"
        Me.PicSt4_Tg1_9.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Tg1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_9.TabIndex = 371
        Me.PicSt4_Tg1_9.TabStop = False
        Me.PicSt4_Tg1_9.Visible = False
        '
        'PicSt4_Tg1_0_Bkf00
        '
        Me.PicSt4_Tg1_0_Bkf00.Location = New System.Drawing.Point(797, 154)
        Me.PicSt4_Tg1_0_Bkf00.Name = "PicSt4_Tg1_0_Bkf00"
        Me.PicSt4_Tg1_0_Bkf00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt4_Tg1_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_0_Bkf00.TabIndex = 372
        Me.PicSt4_Tg1_0_Bkf00.TabStop = False
        Me.PicSt4_Tg1_0_Bkf00.Visible = False
        '
        'PicSt4_Tg1_4_Bkf00
        '
        Me.PicSt4_Tg1_4_Bkf00.Location = New System.Drawing.Point(819, 154)
        Me.PicSt4_Tg1_4_Bkf00.Name = "PicSt4_Tg1_4_Bkf00"
        Me.PicSt4_Tg1_4_Bkf00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt4_Tg1_4_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_4_Bkf00.TabIndex = 373
        Me.PicSt4_Tg1_4_Bkf00.TabStop = False
        Me.PicSt4_Tg1_4_Bkf00.Visible = False
        '
        'PicSt4_Tg1_0_Val00
        '
        Me.PicSt4_Tg1_0_Val00.Location = New System.Drawing.Point(840, 154)
        Me.PicSt4_Tg1_0_Val00.Name = "PicSt4_Tg1_0_Val00"
        Me.PicSt4_Tg1_0_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Tg1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_0_Val00.TabIndex = 374
        Me.PicSt4_Tg1_0_Val00.TabStop = False
        Me.PicSt4_Tg1_0_Val00.Visible = False
        '
        'PicSt4_Tg1_1_Val00
        '
        Me.PicSt4_Tg1_1_Val00.Location = New System.Drawing.Point(861, 154)
        Me.PicSt4_Tg1_1_Val00.Name = "PicSt4_Tg1_1_Val00"
        Me.PicSt4_Tg1_1_Val00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt4_Tg1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_1_Val00.TabIndex = 375
        Me.PicSt4_Tg1_1_Val00.TabStop = False
        Me.PicSt4_Tg1_1_Val00.Visible = False
        '
        'PicSt4_Tg1_0_Val01
        '
        Me.PicSt4_Tg1_0_Val01.Location = New System.Drawing.Point(883, 154)
        Me.PicSt4_Tg1_0_Val01.Name = "PicSt4_Tg1_0_Val01"
        Me.PicSt4_Tg1_0_Val01.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Tg1_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_0_Val01.TabIndex = 376
        Me.PicSt4_Tg1_0_Val01.TabStop = False
        Me.PicSt4_Tg1_0_Val01.Visible = False
        '
        'PicSt4_Tg1_4_Val00
        '
        Me.PicSt4_Tg1_4_Val00.Location = New System.Drawing.Point(905, 154)
        Me.PicSt4_Tg1_4_Val00.Name = "PicSt4_Tg1_4_Val00"
        Me.PicSt4_Tg1_4_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt4_Tg1_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_4_Val00.TabIndex = 377
        Me.PicSt4_Tg1_4_Val00.TabStop = False
        Me.PicSt4_Tg1_4_Val00.Visible = False
        '
        'PicSt4_Tg1_5_Val00
        '
        Me.PicSt4_Tg1_5_Val00.Location = New System.Drawing.Point(928, 154)
        Me.PicSt4_Tg1_5_Val00.Name = "PicSt4_Tg1_5_Val00"
        Me.PicSt4_Tg1_5_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Tg1_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_5_Val00.TabIndex = 378
        Me.PicSt4_Tg1_5_Val00.TabStop = False
        Me.PicSt4_Tg1_5_Val00.Visible = False
        '
        'PicSt4_Tg1_5_Val01
        '
        Me.PicSt4_Tg1_5_Val01.Location = New System.Drawing.Point(949, 154)
        Me.PicSt4_Tg1_5_Val01.Name = "PicSt4_Tg1_5_Val01"
        Me.PicSt4_Tg1_5_Val01.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Tg1_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_5_Val01.TabIndex = 379
        Me.PicSt4_Tg1_5_Val01.TabStop = False
        Me.PicSt4_Tg1_5_Val01.Visible = False
        '
        'PicSt4_Tg1_5_Val02
        '
        Me.PicSt4_Tg1_5_Val02.Location = New System.Drawing.Point(972, 154)
        Me.PicSt4_Tg1_5_Val02.Name = "PicSt4_Tg1_5_Val02"
        Me.PicSt4_Tg1_5_Val02.Size = New System.Drawing.Size(17, 14)
        Me.PicSt4_Tg1_5_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_5_Val02.TabIndex = 380
        Me.PicSt4_Tg1_5_Val02.TabStop = False
        Me.PicSt4_Tg1_5_Val02.Visible = False
        '
        'PicSt4_Tg1_5_Val03
        '
        Me.PicSt4_Tg1_5_Val03.Location = New System.Drawing.Point(995, 154)
        Me.PicSt4_Tg1_5_Val03.Name = "PicSt4_Tg1_5_Val03"
        Me.PicSt4_Tg1_5_Val03.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Tg1_5_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_5_Val03.TabIndex = 381
        Me.PicSt4_Tg1_5_Val03.TabStop = False
        Me.PicSt4_Tg1_5_Val03.Visible = False
        '
        'PicSt4_Tg1_7_Val00
        '
        Me.PicSt4_Tg1_7_Val00.Location = New System.Drawing.Point(1017, 154)
        Me.PicSt4_Tg1_7_Val00.Name = "PicSt4_Tg1_7_Val00"
        Me.PicSt4_Tg1_7_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Tg1_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_7_Val00.TabIndex = 382
        Me.PicSt4_Tg1_7_Val00.TabStop = False
        Me.PicSt4_Tg1_7_Val00.Visible = False
        '
        'PicSt4_Tg1_2_Val00
        '
        Me.PicSt4_Tg1_2_Val00.Location = New System.Drawing.Point(1039, 154)
        Me.PicSt4_Tg1_2_Val00.Name = "PicSt4_Tg1_2_Val00"
        Me.PicSt4_Tg1_2_Val00.Size = New System.Drawing.Size(19, 14)
        Me.PicSt4_Tg1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Tg1_2_Val00.TabIndex = 383
        Me.PicSt4_Tg1_2_Val00.TabStop = False
        Me.PicSt4_Tg1_2_Val00.Visible = False
        '
        'PicSt4_Hou0_0
        '
        Me.PicSt4_Hou0_0.Location = New System.Drawing.Point(1063, 154)
        Me.PicSt4_Hou0_0.Name = "PicSt4_Hou0_0"
        Me.PicSt4_Hou0_0.Size = New System.Drawing.Size(17, 14)
        Me.PicSt4_Hou0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_0.TabIndex = 384
        Me.PicSt4_Hou0_0.TabStop = False
        Me.PicSt4_Hou0_0.Visible = False
        '
        'PicSt4_Hou0_1
        '
        Me.PicSt4_Hou0_1.Location = New System.Drawing.Point(1085, 154)
        Me.PicSt4_Hou0_1.Name = "PicSt4_Hou0_1"
        Me.PicSt4_Hou0_1.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Hou0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_1.TabIndex = 385
        Me.PicSt4_Hou0_1.TabStop = False
        Me.PicSt4_Hou0_1.Visible = False
        '
        'PicSt4_Hou0_2
        '
        Me.PicSt4_Hou0_2.Location = New System.Drawing.Point(1108, 154)
        Me.PicSt4_Hou0_2.Name = "PicSt4_Hou0_2"
        Me.PicSt4_Hou0_2.Size = New System.Drawing.Size(17, 14)
        Me.PicSt4_Hou0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_2.TabIndex = 386
        Me.PicSt4_Hou0_2.TabStop = False
        Me.PicSt4_Hou0_2.Visible = False
        '
        'PicSt4_Hou0_1_Val00
        '
        Me.PicSt4_Hou0_1_Val00.Location = New System.Drawing.Point(1131, 154)
        Me.PicSt4_Hou0_1_Val00.Name = "PicSt4_Hou0_1_Val00"
        Me.PicSt4_Hou0_1_Val00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt4_Hou0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_1_Val00.TabIndex = 387
        Me.PicSt4_Hou0_1_Val00.TabStop = False
        Me.PicSt4_Hou0_1_Val00.Visible = False
        '
        'PicSt4_Hou0_1_Val01
        '
        Me.PicSt4_Hou0_1_Val01.Location = New System.Drawing.Point(1152, 154)
        Me.PicSt4_Hou0_1_Val01.Name = "PicSt4_Hou0_1_Val01"
        Me.PicSt4_Hou0_1_Val01.Size = New System.Drawing.Size(15, 14)
        Me.PicSt4_Hou0_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_1_Val01.TabIndex = 388
        Me.PicSt4_Hou0_1_Val01.TabStop = False
        Me.PicSt4_Hou0_1_Val01.Visible = False
        '
        'PicSt4_Fbs3_0
        '
        Me.PicSt4_Fbs3_0.Location = New System.Drawing.Point(1173, 154)
        Me.PicSt4_Fbs3_0.Name = "PicSt4_Fbs3_0"
        Me.PicSt4_Fbs3_0.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Fbs3_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_0.TabIndex = 389
        Me.PicSt4_Fbs3_0.TabStop = False
        Me.PicSt4_Fbs3_0.Visible = False
        '
        'PicSt4_Fbs3_1
        '
        Me.PicSt4_Fbs3_1.Location = New System.Drawing.Point(1195, 154)
        Me.PicSt4_Fbs3_1.Name = "PicSt4_Fbs3_1"
        Me.PicSt4_Fbs3_1.Size = New System.Drawing.Size(15, 14)
        Me.PicSt4_Fbs3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_1.TabIndex = 390
        Me.PicSt4_Fbs3_1.TabStop = False
        Me.PicSt4_Fbs3_1.Visible = False
        '
        'PicSt4_Fbs3_2
        '
        Me.PicSt4_Fbs3_2.Location = New System.Drawing.Point(1216, 154)
        Me.PicSt4_Fbs3_2.Name = "PicSt4_Fbs3_2"
        Me.PicSt4_Fbs3_2.Size = New System.Drawing.Size(16, 14)
        Me.PicSt4_Fbs3_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_2.TabIndex = 391
        Me.PicSt4_Fbs3_2.TabStop = False
        Me.PicSt4_Fbs3_2.Visible = False
        '
        'PicSt4_Fbs3_3
        '
        Me.PicSt4_Fbs3_3.Location = New System.Drawing.Point(1238, 154)
        Me.PicSt4_Fbs3_3.Name = "PicSt4_Fbs3_3"
        Me.PicSt4_Fbs3_3.Size = New System.Drawing.Size(14, 14)
        Me.PicSt4_Fbs3_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_3.TabIndex = 392
        Me.PicSt4_Fbs3_3.TabStop = False
        Me.PicSt4_Fbs3_3.Visible = False
        '
        'PicSt4_Fbs3_4
        '
        Me.PicSt4_Fbs3_4.Location = New System.Drawing.Point(1, 174)
        Me.PicSt4_Fbs3_4.Name = "PicSt4_Fbs3_4"
        Me.PicSt4_Fbs3_4.Size = New System.Drawing.Size(19, 15)
        Me.PicSt4_Fbs3_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_4.TabIndex = 393
        Me.PicSt4_Fbs3_4.TabStop = False
        Me.PicSt4_Fbs3_4.Visible = False
        '
        'PicSt4_Fbs3_5
        '
        Me.PicSt4_Fbs3_5.Location = New System.Drawing.Point(27, 174)
        Me.PicSt4_Fbs3_5.Name = "PicSt4_Fbs3_5"
        Me.PicSt4_Fbs3_5.Size = New System.Drawing.Size(20, 15)
        Me.PicSt4_Fbs3_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_5.TabIndex = 394
        Me.PicSt4_Fbs3_5.TabStop = False
        Me.PicSt4_Fbs3_5.Visible = False
        '
        'PicSt4_Fbs3_6
        '
        Me.PicSt4_Fbs3_6.Location = New System.Drawing.Point(52, 174)
        Me.PicSt4_Fbs3_6.Name = "PicSt4_Fbs3_6"
        Me.PicSt4_Fbs3_6.Size = New System.Drawing.Size(19, 15)
        Me.PicSt4_Fbs3_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_6.TabIndex = 395
        Me.PicSt4_Fbs3_6.TabStop = False
        Me.PicSt4_Fbs3_6.Visible = False
        '
        'PicSt4_Fbs3_7
        '
        Me.PicSt4_Fbs3_7.Location = New System.Drawing.Point(77, 174)
        Me.PicSt4_Fbs3_7.Name = "PicSt4_Fbs3_7"
        Me.PicSt4_Fbs3_7.Size = New System.Drawing.Size(18, 15)
        Me.PicSt4_Fbs3_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_7.TabIndex = 396
        Me.PicSt4_Fbs3_7.TabStop = False
        Me.PicSt4_Fbs3_7.Visible = False
        '
        'PicSt4_Fbs3_8
        '
        Me.PicSt4_Fbs3_8.Location = New System.Drawing.Point(100, 174)
        Me.PicSt4_Fbs3_8.Name = "PicSt4_Fbs3_8"
        Me.PicSt4_Fbs3_8.Size = New System.Drawing.Size(19, 15)
        Me.PicSt4_Fbs3_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_8.TabIndex = 397
        Me.PicSt4_Fbs3_8.TabStop = False
        Me.PicSt4_Fbs3_8.Visible = False
        '
        'PicSt4_Fbs3_9
        '
        Me.PicSt4_Fbs3_9.Location = New System.Drawing.Point(125, 174)
        Me.PicSt4_Fbs3_9.Name = "PicSt4_Fbs3_9"
        Me.PicSt4_Fbs3_9.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Fbs3_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_9.TabIndex = 398
        Me.PicSt4_Fbs3_9.TabStop = False
        Me.PicSt4_Fbs3_9.Visible = False
        '
        'PicSt4_Fbs3_10
        '
        Me.PicSt4_Fbs3_10.Location = New System.Drawing.Point(148, 174)
        Me.PicSt4_Fbs3_10.Name = "PicSt4_Fbs3_10"
        Me.PicSt4_Fbs3_10.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Fbs3_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_10.TabIndex = 399
        Me.PicSt4_Fbs3_10.TabStop = False
        Me.PicSt4_Fbs3_10.Visible = False
        '
        'PicSt4_Fbs3_11
        '
        Me.PicSt4_Fbs3_11.Location = New System.Drawing.Point(171, 174)
        Me.PicSt4_Fbs3_11.Name = "PicSt4_Fbs3_11"
        Me.PicSt4_Fbs3_11.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Fbs3_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_11.TabIndex = 400
        Me.PicSt4_Fbs3_11.TabStop = False
        Me.PicSt4_Fbs3_11.Visible = False
        '
        'PicSt4_Fbs3_12
        '
        Me.PicSt4_Fbs3_12.Location = New System.Drawing.Point(193, 174)
        Me.PicSt4_Fbs3_12.Name = "PicSt4_Fbs3_12"
        Me.PicSt4_Fbs3_12.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Fbs3_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_12.TabIndex = 401
        Me.PicSt4_Fbs3_12.TabStop = False
        Me.PicSt4_Fbs3_12.Visible = False
        '
        'PicSt4_Fbs3_13
        '
        Me.PicSt4_Fbs3_13.Location = New System.Drawing.Point(215, 174)
        Me.PicSt4_Fbs3_13.Name = "PicSt4_Fbs3_13"
        Me.PicSt4_Fbs3_13.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Fbs3_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_13.TabIndex = 402
        Me.PicSt4_Fbs3_13.TabStop = False
        Me.PicSt4_Fbs3_13.Visible = False
        '
        'PicSt4_Fbs3_13_Bkf00
        '
        Me.PicSt4_Fbs3_13_Bkf00.Location = New System.Drawing.Point(237, 174)
        Me.PicSt4_Fbs3_13_Bkf00.Name = "PicSt4_Fbs3_13_Bkf00"
        Me.PicSt4_Fbs3_13_Bkf00.Size = New System.Drawing.Size(15, 15)
        Me.PicSt4_Fbs3_13_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_13_Bkf00.TabIndex = 403
        Me.PicSt4_Fbs3_13_Bkf00.TabStop = False
        Me.PicSt4_Fbs3_13_Bkf00.Visible = False
        '
        'PicSt4_Fbs3_10_Bkf00
        '
        Me.PicSt4_Fbs3_10_Bkf00.Location = New System.Drawing.Point(259, 174)
        Me.PicSt4_Fbs3_10_Bkf00.Name = "PicSt4_Fbs3_10_Bkf00"
        Me.PicSt4_Fbs3_10_Bkf00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Fbs3_10_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_10_Bkf00.TabIndex = 404
        Me.PicSt4_Fbs3_10_Bkf00.TabStop = False
        Me.PicSt4_Fbs3_10_Bkf00.Visible = False
        '
        'PicSt4_Fbs3_10_Bkf01
        '
        Me.PicSt4_Fbs3_10_Bkf01.Location = New System.Drawing.Point(280, 174)
        Me.PicSt4_Fbs3_10_Bkf01.Name = "PicSt4_Fbs3_10_Bkf01"
        Me.PicSt4_Fbs3_10_Bkf01.Size = New System.Drawing.Size(15, 15)
        Me.PicSt4_Fbs3_10_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_10_Bkf01.TabIndex = 405
        Me.PicSt4_Fbs3_10_Bkf01.TabStop = False
        Me.PicSt4_Fbs3_10_Bkf01.Visible = False
        '
        'PicSt4_Fbs3_0_Val00
        '
        Me.PicSt4_Fbs3_0_Val00.Location = New System.Drawing.Point(301, 174)
        Me.PicSt4_Fbs3_0_Val00.Name = "PicSt4_Fbs3_0_Val00"
        Me.PicSt4_Fbs3_0_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Fbs3_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_0_Val00.TabIndex = 406
        Me.PicSt4_Fbs3_0_Val00.TabStop = False
        Me.PicSt4_Fbs3_0_Val00.Visible = False
        '
        'PicSt4_Fbs3_8_Val00
        '
        Me.PicSt4_Fbs3_8_Val00.Location = New System.Drawing.Point(323, 174)
        Me.PicSt4_Fbs3_8_Val00.Name = "PicSt4_Fbs3_8_Val00"
        Me.PicSt4_Fbs3_8_Val00.Size = New System.Drawing.Size(15, 15)
        Me.PicSt4_Fbs3_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_8_Val00.TabIndex = 407
        Me.PicSt4_Fbs3_8_Val00.TabStop = False
        Me.PicSt4_Fbs3_8_Val00.Visible = False
        '
        'PicSt4_Fbs3_11_Val00
        '
        Me.PicSt4_Fbs3_11_Val00.Location = New System.Drawing.Point(344, 174)
        Me.PicSt4_Fbs3_11_Val00.Name = "PicSt4_Fbs3_11_Val00"
        Me.PicSt4_Fbs3_11_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Fbs3_11_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_11_Val00.TabIndex = 408
        Me.PicSt4_Fbs3_11_Val00.TabStop = False
        Me.PicSt4_Fbs3_11_Val00.Visible = False
        '
        'PicSt4_Fbs3_5_Val00
        '
        Me.PicSt4_Fbs3_5_Val00.Location = New System.Drawing.Point(365, 174)
        Me.PicSt4_Fbs3_5_Val00.Name = "PicSt4_Fbs3_5_Val00"
        Me.PicSt4_Fbs3_5_Val00.Size = New System.Drawing.Size(13, 15)
        Me.PicSt4_Fbs3_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_5_Val00.TabIndex = 409
        Me.PicSt4_Fbs3_5_Val00.TabStop = False
        Me.PicSt4_Fbs3_5_Val00.Visible = False
        '
        'PicSt4_Fbs3_11_Val01
        '
        Me.PicSt4_Fbs3_11_Val01.Location = New System.Drawing.Point(387, 174)
        Me.PicSt4_Fbs3_11_Val01.Name = "PicSt4_Fbs3_11_Val01"
        Me.PicSt4_Fbs3_11_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Fbs3_11_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_11_Val01.TabIndex = 410
        Me.PicSt4_Fbs3_11_Val01.TabStop = False
        Me.PicSt4_Fbs3_11_Val01.Visible = False
        '
        'PicSt4_Fbs3_11_Val02
        '
        Me.PicSt4_Fbs3_11_Val02.Location = New System.Drawing.Point(409, 174)
        Me.PicSt4_Fbs3_11_Val02.Name = "PicSt4_Fbs3_11_Val02"
        Me.PicSt4_Fbs3_11_Val02.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Fbs3_11_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_11_Val02.TabIndex = 411
        Me.PicSt4_Fbs3_11_Val02.TabStop = False
        Me.PicSt4_Fbs3_11_Val02.Visible = False
        '
        'PicSt4_Fbs3_11_Val03
        '
        Me.PicSt4_Fbs3_11_Val03.Location = New System.Drawing.Point(431, 174)
        Me.PicSt4_Fbs3_11_Val03.Name = "PicSt4_Fbs3_11_Val03"
        Me.PicSt4_Fbs3_11_Val03.Size = New System.Drawing.Size(15, 15)
        Me.PicSt4_Fbs3_11_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_11_Val03.TabIndex = 412
        Me.PicSt4_Fbs3_11_Val03.TabStop = False
        Me.PicSt4_Fbs3_11_Val03.Visible = False
        '
        'PicSt4_Fbs3_11_Val04
        '
        Me.PicSt4_Fbs3_11_Val04.Location = New System.Drawing.Point(452, 174)
        Me.PicSt4_Fbs3_11_Val04.Name = "PicSt4_Fbs3_11_Val04"
        Me.PicSt4_Fbs3_11_Val04.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Fbs3_11_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_11_Val04.TabIndex = 413
        Me.PicSt4_Fbs3_11_Val04.TabStop = False
        Me.PicSt4_Fbs3_11_Val04.Visible = False
        '
        'PicSt4_Fbs3_11_Val05
        '
        Me.PicSt4_Fbs3_11_Val05.Location = New System.Drawing.Point(475, 174)
        Me.PicSt4_Fbs3_11_Val05.Name = "PicSt4_Fbs3_11_Val05"
        Me.PicSt4_Fbs3_11_Val05.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Fbs3_11_Val05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_11_Val05.TabIndex = 414
        Me.PicSt4_Fbs3_11_Val05.TabStop = False
        Me.PicSt4_Fbs3_11_Val05.Visible = False
        '
        'PicSt4_Fbs3_10_Val00
        '
        Me.PicSt4_Fbs3_10_Val00.Location = New System.Drawing.Point(498, 174)
        Me.PicSt4_Fbs3_10_Val00.Name = "PicSt4_Fbs3_10_Val00"
        Me.PicSt4_Fbs3_10_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Fbs3_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_10_Val00.TabIndex = 415
        Me.PicSt4_Fbs3_10_Val00.TabStop = False
        Me.PicSt4_Fbs3_10_Val00.Visible = False
        '
        'PicSt4_Fbs3_10_Val01
        '
        Me.PicSt4_Fbs3_10_Val01.Location = New System.Drawing.Point(520, 174)
        Me.PicSt4_Fbs3_10_Val01.Name = "PicSt4_Fbs3_10_Val01"
        Me.PicSt4_Fbs3_10_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Fbs3_10_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_10_Val01.TabIndex = 416
        Me.PicSt4_Fbs3_10_Val01.TabStop = False
        Me.PicSt4_Fbs3_10_Val01.Visible = False
        '
        'PicSt4_Fbs3_6_Val00
        '
        Me.PicSt4_Fbs3_6_Val00.Location = New System.Drawing.Point(543, 174)
        Me.PicSt4_Fbs3_6_Val00.Name = "PicSt4_Fbs3_6_Val00"
        Me.PicSt4_Fbs3_6_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Fbs3_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs3_6_Val00.TabIndex = 417
        Me.PicSt4_Fbs3_6_Val00.TabStop = False
        Me.PicSt4_Fbs3_6_Val00.Visible = False
        '
        'PicSt4_Hou0_3
        '
        Me.PicSt4_Hou0_3.Location = New System.Drawing.Point(565, 174)
        Me.PicSt4_Hou0_3.Name = "PicSt4_Hou0_3"
        Me.PicSt4_Hou0_3.Size = New System.Drawing.Size(19, 15)
        Me.PicSt4_Hou0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_3.TabIndex = 418
        Me.PicSt4_Hou0_3.TabStop = False
        Me.PicSt4_Hou0_3.Visible = False
        '
        'PicSt4_Hou0_4
        '
        Me.PicSt4_Hou0_4.Location = New System.Drawing.Point(590, 174)
        Me.PicSt4_Hou0_4.Name = "PicSt4_Hou0_4"
        Me.PicSt4_Hou0_4.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Hou0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_4.TabIndex = 419
        Me.PicSt4_Hou0_4.TabStop = False
        Me.PicSt4_Hou0_4.Visible = False
        '
        'PicSt4_Hou0_5
        '
        Me.PicSt4_Hou0_5.Location = New System.Drawing.Point(612, 174)
        Me.PicSt4_Hou0_5.Name = "PicSt4_Hou0_5"
        Me.PicSt4_Hou0_5.Size = New System.Drawing.Size(19, 15)
        Me.PicSt4_Hou0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_5.TabIndex = 420
        Me.PicSt4_Hou0_5.TabStop = False
        Me.PicSt4_Hou0_5.Visible = False
        '
        'PicSt4_Hou0_3_Bkf01
        '
        Me.PicSt4_Hou0_3_Bkf01.Location = New System.Drawing.Point(636, 174)
        Me.PicSt4_Hou0_3_Bkf01.Name = "PicSt4_Hou0_3_Bkf01"
        Me.PicSt4_Hou0_3_Bkf01.Size = New System.Drawing.Size(20, 15)
        Me.PicSt4_Hou0_3_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_3_Bkf01.TabIndex = 421
        Me.PicSt4_Hou0_3_Bkf01.TabStop = False
        Me.PicSt4_Hou0_3_Bkf01.Visible = False
        '
        'PicSt4_Hou0_0_Bkf00
        '
        Me.PicSt4_Hou0_0_Bkf00.Location = New System.Drawing.Point(661, 174)
        Me.PicSt4_Hou0_0_Bkf00.Name = "PicSt4_Hou0_0_Bkf00"
        Me.PicSt4_Hou0_0_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Hou0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_0_Bkf00.TabIndex = 422
        Me.PicSt4_Hou0_0_Bkf00.TabStop = False
        Me.PicSt4_Hou0_0_Bkf00.Visible = False
        '
        'PicSt4_Hou0_1_Val02
        '
        Me.PicSt4_Hou0_1_Val02.Location = New System.Drawing.Point(685, 174)
        Me.PicSt4_Hou0_1_Val02.Name = "PicSt4_Hou0_1_Val02"
        Me.PicSt4_Hou0_1_Val02.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Hou0_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_1_Val02.TabIndex = 423
        Me.PicSt4_Hou0_1_Val02.TabStop = False
        Me.PicSt4_Hou0_1_Val02.Visible = False
        '
        'PicSt4_Hou0_3_Val00
        '
        Me.PicSt4_Hou0_3_Val00.Location = New System.Drawing.Point(708, 174)
        Me.PicSt4_Hou0_3_Val00.Name = "PicSt4_Hou0_3_Val00"
        Me.PicSt4_Hou0_3_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Hou0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_3_Val00.TabIndex = 424
        Me.PicSt4_Hou0_3_Val00.TabStop = False
        Me.PicSt4_Hou0_3_Val00.Visible = False
        '
        'PicSt4_Hou0_3_Val01
        '
        Me.PicSt4_Hou0_3_Val01.Location = New System.Drawing.Point(731, 174)
        Me.PicSt4_Hou0_3_Val01.Name = "PicSt4_Hou0_3_Val01"
        Me.PicSt4_Hou0_3_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt4_Hou0_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_3_Val01.TabIndex = 425
        Me.PicSt4_Hou0_3_Val01.TabStop = False
        Me.PicSt4_Hou0_3_Val01.Visible = False
        '
        'PicSt4_Hou0_3_Val02
        '
        Me.PicSt4_Hou0_3_Val02.Location = New System.Drawing.Point(756, 174)
        Me.PicSt4_Hou0_3_Val02.Name = "PicSt4_Hou0_3_Val02"
        Me.PicSt4_Hou0_3_Val02.Size = New System.Drawing.Size(15, 15)
        Me.PicSt4_Hou0_3_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_3_Val02.TabIndex = 426
        Me.PicSt4_Hou0_3_Val02.TabStop = False
        Me.PicSt4_Hou0_3_Val02.Visible = False
        '
        'PicSt4_Hou0_3_Val03
        '
        Me.PicSt4_Hou0_3_Val03.Location = New System.Drawing.Point(776, 174)
        Me.PicSt4_Hou0_3_Val03.Name = "PicSt4_Hou0_3_Val03"
        Me.PicSt4_Hou0_3_Val03.Size = New System.Drawing.Size(16, 15)
        Me.PicSt4_Hou0_3_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_3_Val03.TabIndex = 427
        Me.PicSt4_Hou0_3_Val03.TabStop = False
        Me.PicSt4_Hou0_3_Val03.Visible = False
        '
        'PicSt4_Hou0_3_Val04
        '
        Me.PicSt4_Hou0_3_Val04.Location = New System.Drawing.Point(797, 174)
        Me.PicSt4_Hou0_3_Val04.Name = "PicSt4_Hou0_3_Val04"
        Me.PicSt4_Hou0_3_Val04.Size = New System.Drawing.Size(15, 15)
        Me.PicSt4_Hou0_3_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_3_Val04.TabIndex = 428
        Me.PicSt4_Hou0_3_Val04.TabStop = False
        Me.PicSt4_Hou0_3_Val04.Visible = False
        '
        'PicSt4_Hou0_3_Val05
        '
        Me.PicSt4_Hou0_3_Val05.Location = New System.Drawing.Point(819, 174)
        Me.PicSt4_Hou0_3_Val05.Name = "PicSt4_Hou0_3_Val05"
        Me.PicSt4_Hou0_3_Val05.Size = New System.Drawing.Size(15, 15)
        Me.PicSt4_Hou0_3_Val05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Hou0_3_Val05.TabIndex = 429
        Me.PicSt4_Hou0_3_Val05.TabStop = False
        Me.PicSt4_Hou0_3_Val05.Visible = False
        '
        'PicTitle00_Kabegami00
        '
        Me.PicTitle00_Kabegami00.Location = New System.Drawing.Point(840, 174)
        Me.PicTitle00_Kabegami00.Name = "PicTitle00_Kabegami00"
        Me.PicTitle00_Kabegami00.Size = New System.Drawing.Size(16, 15)
        Me.PicTitle00_Kabegami00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTitle00_Kabegami00.TabIndex = 430
        Me.PicTitle00_Kabegami00.TabStop = False
        Me.PicTitle00_Kabegami00.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.FormToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(211, 104)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Stage1ToolStripMenuItem, Me.Stage2ToolStripMenuItem, Me.Stage3ToolStripMenuItem, Me.Stage4ToolStripMenuItem, Me.StageAllToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(210, 24)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'FormToolStripMenuItem
        '
        Me.FormToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TitleBarOnToolStripMenuItem, Me.TitleBarOffToolStripMenuItem})
        Me.FormToolStripMenuItem.Name = "FormToolStripMenuItem"
        Me.FormToolStripMenuItem.Size = New System.Drawing.Size(210, 24)
        Me.FormToolStripMenuItem.Text = "Form"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(210, 24)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'Stage1ToolStripMenuItem
        '
        Me.Stage1ToolStripMenuItem.CheckOnClick = True
        Me.Stage1ToolStripMenuItem.Name = "Stage1ToolStripMenuItem"
        Me.Stage1ToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.Stage1ToolStripMenuItem.Text = "Stage 1"
        '
        'Stage2ToolStripMenuItem
        '
        Me.Stage2ToolStripMenuItem.CheckOnClick = True
        Me.Stage2ToolStripMenuItem.Name = "Stage2ToolStripMenuItem"
        Me.Stage2ToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.Stage2ToolStripMenuItem.Text = "Stage 2"
        '
        'Stage3ToolStripMenuItem
        '
        Me.Stage3ToolStripMenuItem.CheckOnClick = True
        Me.Stage3ToolStripMenuItem.Name = "Stage3ToolStripMenuItem"
        Me.Stage3ToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.Stage3ToolStripMenuItem.Text = "Stage 3"
        '
        'Stage4ToolStripMenuItem
        '
        Me.Stage4ToolStripMenuItem.CheckOnClick = True
        Me.Stage4ToolStripMenuItem.Name = "Stage4ToolStripMenuItem"
        Me.Stage4ToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.Stage4ToolStripMenuItem.Text = "Stage 4"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'StageAllToolStripMenuItem
        '
        Me.StageAllToolStripMenuItem.CheckOnClick = True
        Me.StageAllToolStripMenuItem.Name = "StageAllToolStripMenuItem"
        Me.StageAllToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.StageAllToolStripMenuItem.Text = "Stage All"
        '
        'TitleBarOnToolStripMenuItem
        '
        Me.TitleBarOnToolStripMenuItem.CheckOnClick = True
        Me.TitleBarOnToolStripMenuItem.Name = "TitleBarOnToolStripMenuItem"
        Me.TitleBarOnToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.TitleBarOnToolStripMenuItem.Text = "Title Bar On"
        '
        'TitleBarOffToolStripMenuItem
        '
        Me.TitleBarOffToolStripMenuItem.CheckOnClick = True
        Me.TitleBarOffToolStripMenuItem.Name = "TitleBarOffToolStripMenuItem"
        Me.TitleBarOffToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.TitleBarOffToolStripMenuItem.Text = "Title Bar Off"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1540, 845)
        Me.Controls.Add(Me.PicTitle00_Kabegami00)
        Me.Controls.Add(Me.PicSt4_Hou0_3_Val05)
        Me.Controls.Add(Me.PicSt4_Hou0_3_Val04)
        Me.Controls.Add(Me.PicSt4_Hou0_3_Val03)
        Me.Controls.Add(Me.PicSt4_Hou0_3_Val02)
        Me.Controls.Add(Me.PicSt4_Hou0_3_Val01)
        Me.Controls.Add(Me.PicSt4_Hou0_3_Val00)
        Me.Controls.Add(Me.PicSt4_Hou0_1_Val02)
        Me.Controls.Add(Me.PicSt4_Hou0_0_Bkf00)
        Me.Controls.Add(Me.PicSt4_Hou0_3_Bkf01)
        Me.Controls.Add(Me.PicSt4_Hou0_5)
        Me.Controls.Add(Me.PicSt4_Hou0_4)
        Me.Controls.Add(Me.PicSt4_Hou0_3)
        Me.Controls.Add(Me.PicSt4_Fbs3_6_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs3_10_Val01)
        Me.Controls.Add(Me.PicSt4_Fbs3_10_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs3_11_Val05)
        Me.Controls.Add(Me.PicSt4_Fbs3_11_Val04)
        Me.Controls.Add(Me.PicSt4_Fbs3_11_Val03)
        Me.Controls.Add(Me.PicSt4_Fbs3_11_Val02)
        Me.Controls.Add(Me.PicSt4_Fbs3_11_Val01)
        Me.Controls.Add(Me.PicSt4_Fbs3_5_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs3_11_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs3_8_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs3_0_Val00)
        Me.Controls.Add(Me.PicSt4_Fbs3_10_Bkf01)
        Me.Controls.Add(Me.PicSt4_Fbs3_10_Bkf00)
        Me.Controls.Add(Me.PicSt4_Fbs3_13_Bkf00)
        Me.Controls.Add(Me.PicSt4_Fbs3_13)
        Me.Controls.Add(Me.PicSt4_Fbs3_12)
        Me.Controls.Add(Me.PicSt4_Fbs3_11)
        Me.Controls.Add(Me.PicSt4_Fbs3_10)
        Me.Controls.Add(Me.PicSt4_Fbs3_9)
        Me.Controls.Add(Me.PicSt4_Fbs3_8)
        Me.Controls.Add(Me.PicSt4_Fbs3_7)
        Me.Controls.Add(Me.PicSt4_Fbs3_6)
        Me.Controls.Add(Me.PicSt4_Fbs3_5)
        Me.Controls.Add(Me.PicSt4_Fbs3_4)
        Me.Controls.Add(Me.PicSt4_Fbs3_3)
        Me.Controls.Add(Me.PicSt4_Fbs3_2)
        Me.Controls.Add(Me.PicSt4_Fbs3_1)
        Me.Controls.Add(Me.PicSt4_Fbs3_0)
        Me.Controls.Add(Me.PicSt4_Hou0_1_Val01)
        Me.Controls.Add(Me.PicSt4_Hou0_1_Val00)
        Me.Controls.Add(Me.PicSt4_Hou0_2)
        Me.Controls.Add(Me.PicSt4_Hou0_1)
        Me.Controls.Add(Me.PicSt4_Hou0_0)
        Me.Controls.Add(Me.PicSt4_Tg1_2_Val00)
        Me.Controls.Add(Me.PicSt4_Tg1_7_Val00)
        Me.Controls.Add(Me.PicSt4_Tg1_5_Val03)
        Me.Controls.Add(Me.PicSt4_Tg1_5_Val02)
        Me.Controls.Add(Me.PicSt4_Tg1_5_Val01)
        Me.Controls.Add(Me.PicSt4_Tg1_5_Val00)
        Me.Controls.Add(Me.PicSt4_Tg1_4_Val00)
        Me.Controls.Add(Me.PicSt4_Tg1_0_Val01)
        Me.Controls.Add(Me.PicSt4_Tg1_1_Val00)
        Me.Controls.Add(Me.PicSt4_Tg1_0_Val00)
        Me.Controls.Add(Me.PicSt4_Tg1_4_Bkf00)
        Me.Controls.Add(Me.PicSt4_Tg1_0_Bkf00)

    End Sub

End Class
