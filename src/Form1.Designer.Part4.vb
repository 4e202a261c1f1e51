Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.PicText_AllClear_1_1.Visible = False
        '
        'PicText_ThankYou_1_1
        '
        Me.PicText_ThankYou_1_1.Location = New System.Drawing.Point(755, 94)
        Me.PicText_ThankYou_1_1.Name = "PicText_ThankYou_1_1"
        Me.PicText_ThankYou_1_1.Size = New System.Drawing.Size(16, 13)
        Me.PicText_ThankYou_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_ThankYou_1_1.TabIndex = 201
        Me.PicText_ThankYou_1_1.TabStop = False
        Me.PicText_ThankYou_1_1.Visible = False
        '
        'PicText_SRSG_1_1
        '
        Me.PicText_SRSG_1_1.Location = New System.Drawing.Point(776, 94)
        Me.PicText_SRSG_1_1.Name = "PicText_SRSG_1_1"
        Me.PicText_SRSG_1_1.Size = New System.Drawing.Size(16, 13)
        Me.PicText_SRSG_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_SRSG_1_1.TabIndex = 202
        Me.PicText_SRSG_1_1.TabStop = False
        Me.PicText_SRSG_1_1.Visible = False
        '
        'PicText_LanraNor_1_1
        '
        Me.PicText_LanraNor_1_1.Location = New System.Drawing.Point(797, 94)
        Me.PicText_LanraNor_1_1.Name = "PicText_LanraNor_1_1"
        Me.PicText_LanraNor_1_1.Size = New System.Drawing.Size(15, 13)
        Me.PicText_LanraNor_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_LanraNor_1_1.TabIndex = 203
        Me.PicText_LanraNor_1_1.TabStop = False
        Me.PicText_LanraNor_1_1.Visible = False
        '
        'PicJikiSelect01
        '
        Me.PicJikiSelect01.Location = New System.Drawing.Point(819, 94)
        Me.PicJikiSelect01.Name = "PicJikiSelect01"
        Me.PicJikiSelect01.Size = New System.Drawing.Size(15, 13)
        Me.PicJikiSelect01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSelect01.TabIndex = 204
        Me.PicJikiSelect01.TabStop = False
        Me.PicJikiSelect01.Visible = False
        '
        'PicJikiSelect02
        '
        Me.PicJikiSelect02.Location = New System.Drawing.Point(840, 94)
        Me.PicJikiSelect02.Name = "PicJikiSelect02"
        Me.PicJikiSelect02.Size = New System.Drawing.Size(16, 13)
        Me.PicJikiSelect02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSelect02.TabIndex = 205
        Me.PicJikiSelect02.TabStop = False
        Me.PicJikiSelect02.Visible = False
        '
        'PicJikiSelect03
        '
        Me.PicJikiSelect03.Location = New System.Drawing.Point(861, 94)
        Me.PicJikiSelect03.Name = "PicJikiSelect03"
        Me.PicJikiSelect03.Size = New System.Drawing.Size(15, 13)
        Me.PicJikiSelect03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSelect03.TabIndex = 206
        Me.PicJikiSelect03.TabStop = False
        Me.PicJikiSelect03.Visible = False
        '
        'PicLayerCg14_02
        '
        Me.PicLayerCg14_02.Location = New System.Drawing.Point(883, 94)
        Me.PicLayerCg14_02.Name = "PicLayerCg14_02"
        Me.PicLayerCg14_02.Size = New System.Drawing.Size(16, 13)
        Me.PicLayerCg14_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14_02.TabIndex = 207
        Me.PicLayerCg14_02.TabStop = False
        Me.PicLayerCg14_02.Visible = False
        '
        'PicLayerCg14_03
        '
        Me.PicLayerCg14_03.Location = New System.Drawing.Point(905, 94)
        Me.PicLayerCg14_03.Name = "PicLayerCg14_03"
        Me.PicLayerCg14_03.Size = New System.Drawing.Size(17, 13)
        Me.PicLayerCg14_03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14_03.TabIndex = 208
        Me.PicLayerCg14_03.TabStop = False
        Me.PicLayerCg14_03.Visible = False
        '
        'PicFinalWarning1_1
        '
        Me.PicFinalWarning1_1.Location = New System.Drawing.Point(928, 94)
        Me.PicFinalWarning1_1.Name = "PicFinalWarning1_1"
        Me.PicFinalWarning1_1.Size = New System.Drawing.Size(16, 13)
        Me.PicFinalWarning1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicFinalWarning1_1.TabIndex = 209
        Me.PicFinalWarning1_1.TabStop = False
        Me.PicFinalWarning1_1.Visible = False
        '
        'PicText_CGCA_1_1
        '
        Me.PicText_CGCA_1_1.Location = New System.Drawing.Point(949, 94)
        Me.PicText_CGCA_1_1.Name = "PicText_CGCA_1_1"
        Me.PicText_CGCA_1_1.Size = New System.Drawing.Size(16, 13)
        Me.PicText_CGCA_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_CGCA_1_1.TabIndex = 210
        Me.PicText_CGCA_1_1.TabStop = False
        Me.PicText_CGCA_1_1.Visible = False
        '
        'PicText_CGOA_1_1
        '
        Me.PicText_CGOA_1_1.Location = New System.Drawing.Point(972, 94)
        Me.PicText_CGOA_1_1.Name = "PicText_CGOA_1_1"
        Me.PicText_CGOA_1_1.Size = New System.Drawing.Size(17, 13)
        Me.PicText_CGOA_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_CGOA_1_1.TabIndex = 211
        Me.PicText_CGOA_1_1.TabStop = False
        Me.PicText_CGOA_1_1.Visible = False
        '
        'PicZbak5bb
        '
        Me.PicZbak5bb.Location = New System.Drawing.Point(995, 94)
        Me.PicZbak5bb.Name = "PicZbak5bb"
        Me.PicZbak5bb.Size = New System.Drawing.Size(16, 13)
        Me.PicZbak5bb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5bb.TabIndex = 212
        Me.PicZbak5bb.TabStop = False
        Me.PicZbak5bb.Visible = False
        '
        'PicGameOver_J01
        '
        Me.PicGameOver_J01.Location = New System.Drawing.Point(1017, 94)
        Me.PicGameOver_J01.Name = "PicGameOver_J01"
        Me.PicGameOver_J01.Size = New System.Drawing.Size(16, 13)
        Me.PicGameOver_J01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J01.TabIndex = 213
        Me.PicGameOver_J01.TabStop = False
        Me.PicGameOver_J01.Visible = False
        '
        'PicGameOver_J02
        '
        Me.PicGameOver_J02.Location = New System.Drawing.Point(1039, 94)
        Me.PicGameOver_J02.Name = "PicGameOver_J02"
        Me.PicGameOver_J02.Size = New System.Drawing.Size(19, 13)
        Me.PicGameOver_J02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J02.TabIndex = 214
        Me.PicGameOver_J02.TabStop = False
        Me.PicGameOver_J02.Visible = False
        '
        'PicGameOver_J03
        '
        Me.PicGameOver_J03.Location = New System.Drawing.Point(1063, 94)
        Me.PicGameOver_J03.Name = "PicGameOver_J03"
        Me.PicGameOver_J03.Size = New System.Drawing.Size(17, 13)
        Me.PicGameOver_J03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J03.TabIndex = 215
        Me.PicGameOver_J03.TabStop = False
        Me.PicGameOver_J03.Visible = False
        '
        'PicGoodLuck_1_1
        '
        Me.PicGoodLuck_1_1.Location = New System.Drawing.Point(1086, 94)
        Me.PicGoodLuck_1_1.Name = "PicGoodLuck_1_1"
        Me.PicGoodLuck_1_1.Size = New System.Drawing.Size(15, 13)
        Me.PicGoodLuck_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGoodLuck_1_1.TabIndex = 216
        Me.PicGoodLuck_1_1.TabStop = False
        Me.PicGoodLuck_1_1.Visible = False
        '
        'PicText_GoodShooter_1_1
        '
        Me.PicText_GoodShooter_1_1.Location = New System.Drawing.Point(1108, 94)
        Me.PicText_GoodShooter_1_1.Name = "PicText_GoodShooter_1_1"
        Me.PicText_GoodShooter_1_1.Size = New System.Drawing.Size(17, 13)
        Me.PicText_GoodShooter_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GoodShooter_1_1.TabIndex = 217
        Me.PicText_GoodShooter_1_1.TabStop = False
        Me.PicText_GoodShooter_1_1.Visible = False
        '
        'PicText_EnemyRoll_1_1
        '
        Me.PicText_EnemyRoll_1_1.Location = New System.Drawing.Point(1131, 94)
        Me.PicText_EnemyRoll_1_1.Name = "PicText_EnemyRoll_1_1"
        Me.PicText_EnemyRoll_1_1.Size = New System.Drawing.Size(15, 13)
        Me.PicText_EnemyRoll_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_EnemyRoll_1_1.TabIndex = 218
        Me.PicText_EnemyRoll_1_1.TabStop = False
        Me.PicText_EnemyRoll_1_1.Visible = False
        '
        'PicText_FinalEnemy_1_1
        '
        Me.PicText_FinalEnemy_1_1.Location = New System.Drawing.Point(1152, 94)
        Me.PicText_FinalEnemy_1_1.Name = "PicText_FinalEnemy_1_1"
        Me.PicText_FinalEnemy_1_1.Size = New System.Drawing.Size(15, 13)
        Me.PicText_FinalEnemy_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_FinalEnemy_1_1.TabIndex = 219
        Me.PicText_FinalEnemy_1_1.TabStop = False
        Me.PicText_FinalEnemy_1_1.Visible = False
        '
        'PicText_EndEnemyRoll_1_1
        '
        Me.PicText_EndEnemyRoll_1_1.Location = New System.Drawing.Point(1173, 94)
        Me.PicText_EndEnemyRoll_1_1.Name = "PicText_EndEnemyRoll_1_1"
        Me.PicText_EndEnemyRoll_1_1.Size = New System.Drawing.Size(16, 13)
        Me.PicText_EndEnemyRoll_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_EndEnemyRoll_1_1.TabIndex = 220
        Me.PicText_EndEnemyRoll_1_1.TabStop = False
        Me.PicText_EndEnemyRoll_1_1.Visible = False
        '
        'PicShot1_1_2
        '
        Me.PicShot1_1_2.Location = New System.Drawing.Point(1195, 94)
        Me.PicShot1_1_2.Name = "PicShot1_1_2"
        Me.PicShot1_1_2.Size = New System.Drawing.Size(15, 13)
        Me.PicShot1_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_2.TabIndex = 221
        Me.PicShot1_1_2.TabStop = False
        Me.PicShot1_1_2.Visible = False
        '
        'PicShot1_2_2
        '
        Me.PicShot1_2_2.Location = New System.Drawing.Point(1216, 94)
        Me.PicShot1_2_2.Name = "PicShot1_2_2"
        Me.PicShot1_2_2.Size = New System.Drawing.Size(16, 13)
        Me.PicShot1_2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_2_2.TabIndex = 222
        Me.PicShot1_2_2.TabStop = False
        Me.PicShot1_2_2.Visible = False
        '
        'PicShot1_1_2_Stf1_1_2
        '
        Me.PicShot1_1_2_Stf1_1_2.Location = New System.Drawing.Point(1237, 94)
        Me.PicShot1_1_2_Stf1_1_2.Name = "PicShot1_1_2_Stf1_1_2"
        Me.PicShot1_1_2_Stf1_1_2.Size = New System.Drawing.Size(15, 13)
        Me.PicShot1_1_2_Stf1_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_2_Stf1_1_2.TabIndex = 223
        Me.PicShot1_1_2_Stf1_1_2.TabStop = False
        Me.PicShot1_1_2_Stf1_1_2.Visible = False
        '
        'PicShot2_1_2
        '
        Me.PicShot2_1_2.Location = New System.Drawing.Point(1, 113)
        Me.PicShot2_1_2.Name = "PicShot2_1_2"
        Me.PicShot2_1_2.Size = New System.Drawing.Size(19, 15)
        Me.PicShot2_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_2.TabIndex = 224
        Me.PicShot2_1_2.TabStop = False
        Me.PicShot2_1_2.Visible = False
        '
        'PicShot2_2_2
        '
        Me.PicShot2_2_2.Location = New System.Drawing.Point(27, 113)
        Me.PicShot2_2_2.Name = "PicShot2_2_2"
        Me.PicShot2_2_2.Size = New System.Drawing.Size(20, 15)
        Me.PicShot2_2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_2_2.TabIndex = 225
        Me.PicShot2_2_2.TabStop = False
        Me.PicShot2_2_2.Visible = False
        '
        'PicShot2_1_2_Stf1_1_2
        '
        Me.PicShot2_1_2_Stf1_1_2.Location = New System.Drawing.Point(53, 113)
        Me.PicShot2_1_2_Stf1_1_2.Name = "PicShot2_1_2_Stf1_1_2"
        Me.PicShot2_1_2_Stf1_1_2.Size = New System.Drawing.Size(18, 15)
        Me.PicShot2_1_2_Stf1_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_2_Stf1_1_2.TabIndex = 226
        Me.PicShot2_1_2_Stf1_1_2.TabStop = False
        Me.PicShot2_1_2_Stf1_1_2.Visible = False
        '
        'PicShot3_1_2
        '
        Me.PicShot3_1_2.Location = New System.Drawing.Point(77, 113)
        Me.PicShot3_1_2.Name = "PicShot3_1_2"
        Me.PicShot3_1_2.Size = New System.Drawing.Size(18, 15)
        Me.PicShot3_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_2.TabIndex = 227
        Me.PicShot3_1_2.TabStop = False
        Me.PicShot3_1_2.Visible = False
        '
        'PicShot3_2_2
        '
        Me.PicShot3_2_2.Location = New System.Drawing.Point(100, 113)
        Me.PicShot3_2_2.Name = "PicShot3_2_2"
        Me.PicShot3_2_2.Size = New System.Drawing.Size(19, 15)
        Me.PicShot3_2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_2_2.TabIndex = 228
        Me.PicShot3_2_2.TabStop = False
        Me.PicShot3_2_2.Visible = False
        '
        'PicShot3_1_2_Stf1_1_2
        '
        Me.PicShot3_1_2_Stf1_1_2.Location = New System.Drawing.Point(125, 113)
        Me.PicShot3_1_2_Stf1_1_2.Name = "PicShot3_1_2_Stf1_1_2"
        Me.PicShot3_1_2_Stf1_1_2.Size = New System.Drawing.Size(17, 15)
        Me.PicShot3_1_2_Stf1_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_2_Stf1_1_2.TabIndex = 229
        Me.PicShot3_1_2_Stf1_1_2.TabStop = False
        Me.PicShot3_1_2_Stf1_1_2.Visible = False
        '
        'PicShot1_1_3
        '
        Me.PicShot1_1_3.Location = New System.Drawing.Point(148, 113)
        Me.PicShot1_1_3.Name = "PicShot1_1_3"
        Me.PicShot1_1_3.Size = New System.Drawing.Size(17, 15)
        Me.PicShot1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_3.TabIndex = 230
        Me.PicShot1_1_3.TabStop = False
        Me.PicShot1_1_3.Visible = False
        '
        'PicShot1_2_3
        '
        Me.PicShot1_2_3.Location = New System.Drawing.Point(171, 113)
        Me.PicShot1_2_3.Name = "PicShot1_2_3"
        Me.PicShot1_2_3.Size = New System.Drawing.Size(16, 15)
        Me.PicShot1_2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_2_3.TabIndex = 231
        Me.PicShot1_2_3.TabStop = False
        Me.PicShot1_2_3.Visible = False
        '
        'PicShot1_1_3_Stf1_1_3
        '
        Me.PicShot1_1_3_Stf1_1_3.Location = New System.Drawing.Point(193, 113)
        Me.PicShot1_1_3_Stf1_1_3.Name = "PicShot1_1_3_Stf1_1_3"
        Me.PicShot1_1_3_Stf1_1_3.Size = New System.Drawing.Size(16, 15)
        Me.PicShot1_1_3_Stf1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_3_Stf1_1_3.TabIndex = 232
        Me.PicShot1_1_3_Stf1_1_3.TabStop = False
        Me.PicShot1_1_3_Stf1_1_3.Visible = False
        '
        'PicShot2_1_3
        '
        Me.PicShot2_1_3.Location = New System.Drawing.Point(215, 113)
        Me.PicShot2_1_3.Name = "PicShot2_1_3"
        Me.PicShot2_1_3.Size = New System.Drawing.Size(16, 15)
        Me.PicShot2_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_3.TabIndex = 233
        Me.PicShot2_1_3.TabStop = False
        Me.PicShot2_1_3.Visible = False
        '
        'PicShot2_2_3
        '
        Me.PicShot2_2_3.Location = New System.Drawing.Point(237, 113)
        Me.PicShot2_2_3.Name = "PicShot2_2_3"
        Me.PicShot2_2_3.Size = New System.Drawing.Size(15, 15)
        Me.PicShot2_2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_2_3.TabIndex = 234
        Me.PicShot2_2_3.TabStop = False
        Me.PicShot2_2_3.Visible = False
        '
        'PicShot2_1_3_Stf1_1_3
        '
        Me.PicShot2_1_3_Stf1_1_3.Location = New System.Drawing.Point(259, 113)
        Me.PicShot2_1_3_Stf1_1_3.Name = "PicShot2_1_3_Stf1_1_3"
        Me.PicShot2_1_3_Stf1_1_3.Size = New System.Drawing.Size(16, 15)
        Me.PicShot2_1_3_Stf1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_3_Stf1_1_3.TabIndex = 235
        Me.PicShot2_1_3_Stf1_1_3.TabStop = False
        Me.PicShot2_1_3_Stf1_1_3.Visible = False
        '
        'PicShot3_1_3
        '
        Me.PicShot3_1_3.Location = New System.Drawing.Point(280, 113)
        Me.PicShot3_1_3.Name = "PicShot3_1_3"
        Me.PicShot3_1_3.Size = New System.Drawing.Size(15, 15)
        Me.PicShot3_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_3.TabIndex = 236
        Me.PicShot3_1_3.TabStop = False
        Me.PicShot3_1_3.Visible = False
        '
        'PicShot3_2_3
        '
        Me.PicShot3_2_3.Location = New System.Drawing.Point(301, 113)
        Me.PicShot3_2_3.Name = "PicShot3_2_3"
        Me.PicShot3_2_3.Size = New System.Drawing.Size(16, 15)
        Me.PicShot3_2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_2_3.TabIndex = 237
        Me.PicShot3_2_3.TabStop = False
        Me.PicShot3_2_3.Visible = False
        '
        'PicShot3_1_3_Stf1_1_3
        '
        Me.PicShot3_1_3_Stf1_1_3.Location = New System.Drawing.Point(323, 113)
        Me.PicShot3_1_3_Stf1_1_3.Name = "PicShot3_1_3_Stf1_1_3"
        Me.PicShot3_1_3_Stf1_1_3.Size = New System.Drawing.Size(15, 15)
        Me.PicShot3_1_3_Stf1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_3_Stf1_1_3.TabIndex = 238
        Me.PicShot3_1_3_Stf1_1_3.TabStop = False
        Me.PicShot3_1_3_Stf1_1_3.Visible = False
        '
        'PicShot1_1_4
        '
        Me.PicShot1_1_4.Location = New System.Drawing.Point(344, 113)
        Me.PicShot1_1_4.Name = "PicShot1_1_4"
        Me.PicShot1_1_4.Size = New System.Drawing.Size(16, 15)
        Me.PicShot1_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_4.TabIndex = 239
        Me.PicShot1_1_4.TabStop = False
        Me.PicShot1_1_4.Visible = False
        '
        'PicShot1_2_4
        '
        Me.PicShot1_2_4.Location = New System.Drawing.Point(365, 113)
        Me.PicShot1_2_4.Name = "PicShot1_2_4"
        Me.PicShot1_2_4.Size = New System.Drawing.Size(13, 15)
        Me.PicShot1_2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_2_4.TabIndex = 240
        Me.PicShot1_2_4.TabStop = False
        Me.PicShot1_2_4.Visible = False
        '
        'PicShot1_1_4_Stf1_1_4
        '
        Me.PicShot1_1_4_Stf1_1_4.Location = New System.Drawing.Point(387, 113)
        Me.PicShot1_1_4_Stf1_1_4.Name = "PicShot1_1_4_Stf1_1_4"
        Me.PicShot1_1_4_Stf1_1_4.Size = New System.Drawing.Size(17, 15)
        Me.PicShot1_1_4_Stf1_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_4_Stf1_1_4.TabIndex = 241
        Me.PicShot1_1_4_Stf1_1_4.TabStop = False
        Me.PicShot1_1_4_Stf1_1_4.Visible = False
        '
        'PicShot2_1_4
        '
        Me.PicShot2_1_4.Location = New System.Drawing.Point(409, 113)
        Me.PicShot2_1_4.Name = "PicShot2_1_4"
        Me.PicShot2_1_4.Size = New System.Drawing.Size(16, 15)
        Me.PicShot2_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_4.TabIndex = 242
        Me.PicShot2_1_4.TabStop = False
        Me.PicShot2_1_4.Visible = False
        '
        'PicShot2_2_4
        '
        Me.PicShot2_2_4.Location = New System.Drawing.Point(431, 113)
        Me.PicShot2_2_4.Name = "PicShot2_2_4"
        Me.PicShot2_2_4.Size = New System.Drawing.Size(15, 15)
        Me.PicShot2_2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_2_4.TabIndex = 243
        Me.PicShot2_2_4.TabStop = False
        Me.PicShot2_2_4.Visible = False
        '
        'PicShot2_1_4_Stf1_1_4
        '
        Me.PicShot2_1_4_Stf1_1_4.Location = New System.Drawing.Point(452, 113)
        Me.PicShot2_1_4_Stf1_1_4.Name = "PicShot2_1_4_Stf1_1_4"
        Me.PicShot2_1_4_Stf1_1_4.Size = New System.Drawing.Size(16, 15)
        Me.PicShot2_1_4_Stf1_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_4_Stf1_1_4.TabIndex = 244
        Me.PicShot2_1_4_Stf1_1_4.TabStop = False
        Me.PicShot2_1_4_Stf1_1_4.Visible = False
        '
        'PicShot3_1_4
        '
        Me.PicShot3_1_4.Location = New System.Drawing.Point(475, 113)
        Me.PicShot3_1_4.Name = "PicShot3_1_4"
        Me.PicShot3_1_4.Size = New System.Drawing.Size(17, 15)
        Me.PicShot3_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_4.TabIndex = 245
        Me.PicShot3_1_4.TabStop = False
        Me.PicShot3_1_4.Visible = False
        '
        'PicShot3_2_4
        '
        Me.PicShot3_2_4.Location = New System.Drawing.Point(498, 113)
        Me.PicShot3_2_4.Name = "PicShot3_2_4"
        Me.PicShot3_2_4.Size = New System.Drawing.Size(16, 15)
        Me.PicShot3_2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_2_4.TabIndex = 246
        Me.PicShot3_2_4.TabStop = False
        Me.PicShot3_2_4.Visible = False
        '
        'PicShot3_1_4_Stf1_1_4
        '
        Me.PicShot3_1_4_Stf1_1_4.Location = New System.Drawing.Point(520, 113)
        Me.PicShot3_1_4_Stf1_1_4.Name = "PicShot3_1_4_Stf1_1_4"
        Me.PicShot3_1_4_Stf1_1_4.Size = New System.Drawing.Size(17, 15)
        Me.PicShot3_1_4_Stf1_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_4_Stf1_1_4.TabIndex = 247
        Me.PicShot3_1_4_Stf1_1_4.TabStop = False
        Me.PicShot3_1_4_Stf1_1_4.Visible = False
        '
        'PicShot1_1_5
        '
        Me.PicShot1_1_5.Location = New System.Drawing.Point(543, 113)
        Me.PicShot1_1_5.Name = "PicShot1_1_5"
        Me.PicShot1_1_5.Size = New System.Drawing.Size(16, 15)
        Me.PicShot1_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_5.TabIndex = 248
        Me.PicShot1_1_5.TabStop = False
        Me.PicShot1_1_5.Visible = False
        '
        'PicShot1_2_5
        '
        Me.PicShot1_2_5.Location = New System.Drawing.Point(565, 113)
        Me.PicShot1_2_5.Name = "PicShot1_2_5"
        Me.PicShot1_2_5.Size = New System.Drawing.Size(19, 15)
        Me.PicShot1_2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_2_5.TabIndex = 249
        Me.PicShot1_2_5.TabStop = False
        Me.PicShot1_2_5.Visible = False
        '
        'PicShot1_1_5_Stf1_1_5
        '
        Me.PicShot1_1_5_Stf1_1_5.Location = New System.Drawing.Point(590, 113)
        Me.PicShot1_1_5_Stf1_1_5.Name = "PicShot1_1_5_Stf1_1_5"
        Me.PicShot1_1_5_Stf1_1_5.Size = New System.Drawing.Size(16, 15)
        Me.PicShot1_1_5_Stf1_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_5_Stf1_1_5.TabIndex = 250
        Me.PicShot1_1_5_Stf1_1_5.TabStop = False
        Me.PicShot1_1_5_Stf1_1_5.Visible = False
        '
        'PicShot2_1_5
        '
        Me.PicShot2_1_5.Location = New System.Drawing.Point(612, 113)
        Me.PicShot2_1_5.Name = "PicShot2_1_5"
        Me.PicShot2_1_5.Size = New System.Drawing.Size(19, 15)
        Me.PicShot2_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_5.TabIndex = 251
        Me.PicShot2_1_5.TabStop = False
        Me.PicShot2_1_5.Visible = False
        '
        'PicShot2_2_5
        '
        Me.PicShot2_2_5.Location = New System.Drawing.Point(636, 113)
        Me.PicShot2_2_5.Name = "PicShot2_2_5"
        Me.PicShot2_2_5.Size = New System.Drawing.Size(20, 15)
        Me.PicShot2_2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_2_5.TabIndex = 252
        Me.PicShot2_2_5.TabStop = False
        Me.PicShot2_2_5.Visible = False
        '
        'PicShot2_1_5_Stf1_1_5
        '
        Me.PicShot2_1_5_Stf1_1_5.Location = New System.Drawing.Point(661, 113)
        Me.PicShot2_1_5_Stf1_1_5.Name = "PicShot2_1_5_Stf1_1_5"
        Me.PicShot2_1_5_Stf1_1_5.Size = New System.Drawing.Size(17, 15)
        Me.PicShot2_1_5_Stf1_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_5_Stf1_1_5.TabIndex = 253
        Me.PicShot2_1_5_Stf1_1_5.TabStop = False
        Me.PicShot2_1_5_Stf1_1_5.Visible = False
        '
        'PicShot3_1_5
        '
        Me.PicShot3_1_5.Location = New System.Drawing.Point(685, 113)
        Me.PicShot3_1_5.Name = "PicShot3_1_5"
        Me.PicShot3_1_5.Size = New System.Drawing.Size(17, 15)
        Me.PicShot3_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_5.TabIndex = 254
        Me.PicShot3_1_5.TabStop = False
        Me.PicShot3_1_5.Visible = False
        '
        'PicShot3_2_5
        '
        Me.PicShot3_2_5.Location = New System.Drawing.Point(708, 113)
        Me.PicShot3_2_5.Name = "PicShot3_2_5"
        Me.PicShot3_2_5.Size = New System.Drawing.Size(17, 15)
        Me.PicShot3_2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_2_5.TabIndex = 255
        Me.PicShot3_2_5.TabStop = False
        Me.PicShot3_2_5.Visible = False
        '
        'PicShot3_1_5_Stf1_1_5
        '
        Me.PicShot3_1_5_Stf1_1_5.Location = New System.Drawing.Point(731, 113)
        Me.PicShot3_1_5_Stf1_1_5.Name = "PicShot3_1_5_Stf1_1_5"
        Me.PicShot3_1_5_Stf1_1_5.Size = New System.Drawing.Size(17, 15)
        Me.PicShot3_1_5_Stf1_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_5_Stf1_1_5.TabIndex = 256
        Me.PicShot3_1_5_Stf1_1_5.TabStop = False
        Me.PicShot3_1_5_Stf1_1_5.Visible = False
        '
        'PicShot1_1_6
        '
        Me.PicShot1_1_6.Location = New System.Drawing.Point(756, 113)
        Me.PicShot1_1_6.Name = "PicShot1_1_6"
        Me.PicShot1_1_6.Size = New System.Drawing.Size(15, 15)
        Me.PicShot1_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_6.TabIndex = 257
        Me.PicShot1_1_6.TabStop = False
        Me.PicShot1_1_6.Visible = False
        '
        'PicShot1_2_6
        '
        Me.PicShot1_2_6.Location = New System.Drawing.Point(776, 113)
        Me.PicShot1_2_6.Name = "PicShot1_2_6"
        Me.PicShot1_2_6.Size = New System.Drawing.Size(16, 15)
        Me.PicShot1_2_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_2_6.TabIndex = 258
        Me.PicShot1_2_6.TabStop = False
        Me.PicShot1_2_6.Visible = False
        '
        'PicShot1_1_6_Stf1_1_6
        '
        Me.PicShot1_1_6_Stf1_1_6.Location = New System.Drawing.Point(797, 113)
        Me.PicShot1_1_6_Stf1_1_6.Name = "PicShot1_1_6_Stf1_1_6"
        Me.PicShot1_1_6_Stf1_1_6.Size = New System.Drawing.Size(15, 15)
        Me.PicShot1_1_6_Stf1_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_6_Stf1_1_6.TabIndex = 259
        Me.PicShot1_1_6_Stf1_1_6.TabStop = False
        Me.PicShot1_1_6_Stf1_1_6.Visible = False
        '
        'PicShot2_1_6
        '
        Me.PicShot2_1_6.Location = New System.Drawing.Point(819, 113)
        Me.PicShot2_1_6.Name = "PicShot2_1_6"
        Me.PicShot2_1_6.Size = New System.Drawing.Size(15, 15)
        Me.PicShot2_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_6.TabIndex = 260
        Me.PicShot2_1_6.TabStop = False
        Me.PicShot2_1_6.Visible = False
        '
        'PicShot2_2_6
        '
        Me.PicShot2_2_6.Location = New System.Drawing.Point(840, 113)
        Me.PicShot2_2_6.Name = "PicShot2_2_6"
        Me.PicShot2_2_6.Size = New System.Drawing.Size(16, 15)
        Me.PicShot2_2_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_2_6.TabIndex = 261
        Me.PicShot2_2_6.TabStop = False
        Me.PicShot2_2_6.Visible = False
        '
        'PicShot2_1_6_Stf1_1_6
        '
        Me.PicShot2_1_6_Stf1_1_6.Location = New System.Drawing.Point(861, 113)
        Me.PicShot2_1_6_Stf1_1_6.Name = "PicShot2_1_6_Stf1_1_6"
        Me.PicShot2_1_6_Stf1_1_6.Size = New System.Drawing.Size(15, 15)
        Me.PicShot2_1_6_Stf1_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_6_Stf1_1_6.TabIndex = 262
        Me.PicShot2_1_6_Stf1_1_6.TabStop = False
        Me.PicShot2_1_6_Stf1_1_6.Visible = False
        '
        'PicShot3_1_6
        '
        Me.PicShot3_1_6.Location = New System.Drawing.Point(883, 113)
        Me.PicShot3_1_6.Name = "PicShot3_1_6"
        Me.PicShot3_1_6.Size = New System.Drawing.Size(16, 15)
        Me.PicShot3_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_6.TabIndex = 263
        Me.PicShot3_1_6.TabStop = False
        Me.PicShot3_1_6.Visible = False
        '
        'PicShot3_2_6
        '
        Me.PicShot3_2_6.Location = New System.Drawing.Point(905, 113)
        Me.PicShot3_2_6.Name = "PicShot3_2_6"
        Me.PicShot3_2_6.Size = New System.Drawing.Size(17, 15)
        Me.PicShot3_2_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_2_6.TabIndex = 264
        Me.PicShot3_2_6.TabStop = False
        Me.PicShot3_2_6.Visible = False
        '
        'PicShot3_1_6_Stf1_1_6
        '
        Me.PicShot3_1_6_Stf1_1_6.Location = New System.Drawing.Point(928, 113)
        Me.PicShot3_1_6_Stf1_1_6.Name = "PicShot3_1_6_Stf1_1_6"
        Me.PicShot3_1_6_Stf1_1_6.Size = New System.Drawing.Size(16, 15)
        Me.PicShot3_1_6_Stf1_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_6_Stf1_1_6.TabIndex = 265
        Me.PicShot3_1_6_Stf1_1_6.TabStop = False
        Me.PicShot3_1_6_Stf1_1_6.Visible = False
        '
        'PicShot1_1_7
        '
        Me.PicShot1_1_7.Location = New System.Drawing.Point(949, 113)
        Me.PicShot1_1_7.Name = "PicShot1_1_7"
        Me.PicShot1_1_7.Size = New System.Drawing.Size(16, 15)
        Me.PicShot1_1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_7.TabIndex = 266
        Me.PicShot1_1_7.TabStop = False
        Me.PicShot1_1_7.Visible = False
        '
        'PicShot1_2_7
        '
        Me.PicShot1_2_7.Location = New System.Drawing.Point(972, 113)
        Me.PicShot1_2_7.Name = "PicShot1_2_7"
        Me.PicShot1_2_7.Size = New System.Drawing.Size(17, 15)
        Me.PicShot1_2_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_2_7.TabIndex = 267
        Me.PicShot1_2_7.TabStop = False
        Me.PicShot1_2_7.Visible = False
        '
        'PicShot1_1_7_Stf1_1_7
        '
        Me.PicShot1_1_7_Stf1_1_7.Location = New System.Drawing.Point(995, 113)
        Me.PicShot1_1_7_Stf1_1_7.Name = "PicShot1_1_7_Stf1_1_7"
        Me.PicShot1_1_7_Stf1_1_7.Size = New System.Drawing.Size(16, 15)
        Me.PicShot1_1_7_Stf1_1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_7_Stf1_1_7.TabIndex = 268
        Me.PicShot1_1_7_Stf1_1_7.TabStop = False
        Me.PicShot1_1_7_Stf1_1_7.Visible = False
        '
        'PicShot2_1_7
        '
        Me.PicShot2_1_7.Location = New System.Drawing.Point(1017, 113)
        Me.PicShot2_1_7.Name = "PicShot2_1_7"
        Me.PicShot2_1_7.Size = New System.Drawing.Size(16, 15)
        Me.PicShot2_1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_7.TabIndex = 269
        Me.PicShot2_1_7.TabStop = False
        Me.PicShot2_1_7.Visible = False
        '
        'PicShot2_2_7
        '
        Me.PicShot2_2_7.Location = New System.Drawing.Point(1039, 113)
        Me.PicShot2_2_7.Name = "PicShot2_2_7"
        Me.PicShot2_2_7.Size = New System.Drawing.Size(19, 15)
        Me.PicShot2_2_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_2_7.TabIndex = 270
        Me.PicShot2_2_7.TabStop = False
        Me.PicShot2_2_7.Visible = False
        '
        'PicShot2_1_7_Stf1_1_7
        '
        Me.PicShot2_1_7_Stf1_1_7.Location = New System.Drawing.Point(1063, 113)
        Me.PicShot2_1_7_Stf1_1_7.Name = "PicShot2_1_7_Stf1_1_7"
        Me.PicShot2_1_7_Stf1_1_7.Size = New System.Drawing.Size(17, 15)
        Me.PicShot2_1_7_Stf1_1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_7_Stf1_1_7.TabIndex = 271
        Me.PicShot2_1_7_Stf1_1_7.TabStop = False
        Me.PicShot2_1_7_Stf1_1_7.Visible = False
        '
        'PicShot3_1_7
        '
        Me.PicShot3_1_7.Location = New System.Drawing.Point(1085, 113)
        Me.PicShot3_1_7.Name = "PicShot3_1_7"
        Me.PicShot3_1_7.Size = New System.Drawing.Size(16, 15)
        Me.PicShot3_1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_7.TabIndex = 272
        Me.PicShot3_1_7.TabStop = False
        Me.PicShot3_1_7.Visible = False
        '
        'PicShot3_2_7
        '
        Me.PicShot3_2_7.Location = New System.Drawing.Point(1108, 113)
        Me.PicShot3_2_7.Name = "PicShot3_2_7"
        Me.PicShot3_2_7.Size = New System.Drawing.Size(17, 15)
        Me.PicShot3_2_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_2_7.TabIndex = 273
        Me.PicShot3_2_7.TabStop = False
        Me.PicShot3_2_7.Visible = False
        '
        'PicShot3_1_7_Stf1_1_7
        '
        Me.PicShot3_1_7_Stf1_1_7.Location = New System.Drawing.Point(1131, 113)
        Me.PicShot3_1_7_Stf1_1_7.Name = "PicShot3_1_7_Stf1_1_7"
        Me.PicShot3_1_7_Stf1_1_7.Size = New System.Drawing.Size(15, 15)
        Me.PicShot3_1_7_Stf1_1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_7_Stf1_1_7.TabIndex = 274
        Me.PicShot3_1_7_Stf1_1_7.TabStop = False
        Me.PicShot3_1_7_Stf1_1_7.Visible = False
        '
        'PicShot1_1_8
        '
        Me.PicShot1_1_8.Location = New System.Drawing.Point(1152, 113)
        Me.PicShot1_1_8.Name = "PicShot1_1_8"
        Me.PicShot1_1_8.Size = New System.Drawing.Size(15, 15)
        Me.PicShot1_1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_8.TabIndex = 275
        Me.PicShot1_1_8.TabStop = False
        Me.PicShot1_1_8.Visible = False
        '
        'PicShot1_2_8
        '
        Me.PicShot1_2_8.Location = New System.Drawing.Point(1173, 113)
        Me.PicShot1_2_8.Name = "PicShot1_2_8"
        Me.PicShot1_2_8.Size = New System.Drawing.Size(16, 15)
        Me.PicShot1_2_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_2_8.TabIndex = 276
        Me.PicShot1_2_8.TabStop = False
        Me.PicShot1_2_8.Visible = False
        '
        'PicShot1_1_8_Stf1_1_8
        '
        Me.PicShot1_1_8_Stf1_1_8.Location = New System.Drawing.Point(1195, 113)
        Me.PicShot1_1_8_Stf1_1_8.Name = "PicShot1_1_8_Stf1_1_8"
        Me.PicShot1_1_8_Stf1_1_8.Size = New System.Drawing.Size(15, 15)
        Me.PicShot1_1_8_Stf1_1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_8_Stf1_1_8.TabIndex = 277
        Me.PicShot1_1_8_Stf1_1_8.TabStop = False
        Me.PicShot1_1_8_Stf1_1_8.Visible = False
        '
        'PicShot2_1_8
        '
        Me.PicShot2_1_8.Location = New System.Drawing.Point(1216, 113)
        Me.PicShot2_1_8.Name = "PicShot2_1_8"
        Me.PicShot2_1_8.Size = New System.Drawing.Size(16, 15)
        Me.PicShot2_1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_8.TabIndex = 278
        Me.PicShot2_1_8.TabStop = False
        Me.PicShot2_1_8.Visible = False
        '
        'PicShot2_2_8
        '
        Me.PicShot2_2_8.Location = New System.Drawing.Point(1237, 113)
        Me.PicShot2_2_8.Name = "PicShot2_2_8"
        Me.PicShot2_2_8.Size = New System.Drawing.Size(15, 15)
        Me.PicShot2_2_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_2_8.TabIndex = 279
        Me.PicShot2_2_8.TabStop = False
        Me.PicShot2_2_8.Visible = False
        '
        'PicShot2_1_8_Stf1_1_8
        '
        Me.PicShot2_1_8_Stf1_1_8.Location = New System.Drawing.Point(1, 134)
        Me.PicShot2_1_8_Stf1_1_8.Name = "PicShot2_1_8_Stf1_1_8"
        Me.PicShot2_1_8_Stf1_1_8.Size = New System.Drawing.Size(19, 14)
        Me.PicShot2_1_8_Stf1_1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_8_Stf1_1_8.TabIndex = 280
        Me.PicShot2_1_8_Stf1_1_8.TabStop = False
        Me.PicShot2_1_8_Stf1_1_8.Visible = False
        '
        'PicShot3_1_8
        '
        Me.PicShot3_1_8.Location = New System.Drawing.Point(27, 134)
        Me.PicShot3_1_8.Name = "PicShot3_1_8"
        Me.PicShot3_1_8.Size = New System.Drawing.Size(20, 14)
        Me.PicShot3_1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_8.TabIndex = 281
        Me.PicShot3_1_8.TabStop = False
        Me.PicShot3_1_8.Visible = False
        '
        'PicShot3_2_8
        '
        Me.PicShot3_2_8.Location = New System.Drawing.Point(53, 134)
        Me.PicShot3_2_8.Name = "PicShot3_2_8"
        Me.PicShot3_2_8.Size = New System.Drawing.Size(18, 14)
        Me.PicShot3_2_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_2_8.TabIndex = 282
        Me.PicShot3_2_8.TabStop = False
        Me.PicShot3_2_8.Visible = False
        '
        'PicShot3_1_8_Stf1_1_8
        '
        Me.PicShot3_1_8_Stf1_1_8.Location = New System.Drawing.Point(77, 134)
        Me.PicShot3_1_8_Stf1_1_8.Name = "PicShot3_1_8_Stf1_1_8"
        Me.PicShot3_1_8_Stf1_1_8.Size = New System.Drawing.Size(18, 14)
        Me.PicShot3_1_8_Stf1_1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_8_Stf1_1_8.TabIndex = 283
        Me.PicShot3_1_8_Stf1_1_8.TabStop = False
        Me.PicShot3_1_8_Stf1_1_8.Visible = False
        '
        'PicShot1_1_9
        '
        Me.PicShot1_1_9.Location = New System.Drawing.Point(100, 134)
        Me.PicShot1_1_9.Name = "PicShot1_1_9"
        Me.PicShot1_1_9.Size = New System.Drawing.Size(19, 14)
        Me.PicShot1_1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_9.TabIndex = 284
        Me.PicShot1_1_9.TabStop = False
        Me.PicShot1_1_9.Visible = False
        '
        'PicShot1_2_9
        '
        Me.PicShot1_2_9.Location = New System.Drawing.Point(125, 134)
        Me.PicShot1_2_9.Name = "PicShot1_2_9"
        Me.PicShot1_2_9.Size = New System.Drawing.Size(17, 14)
        Me.PicShot1_2_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_2_9.TabIndex = 285
        Me.PicShot1_2_9.TabStop = False
        Me.PicShot1_2_9.Visible = False
        '
        'PicShot1_1_9_Stf1_1_9
        '
        Me.PicShot1_1_9_Stf1_1_9.Location = New System.Drawing.Point(148, 134)
        Me.PicShot1_1_9_Stf1_1_9.Name = "PicShot1_1_9_Stf1_1_9"
        Me.PicShot1_1_9_Stf1_1_9.Size = New System.Drawing.Size(17, 14)
        Me.PicShot1_1_9_Stf1_1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1_9_Stf1_1_9.TabIndex = 286
        Me.PicShot1_1_9_Stf1_1_9.TabStop = False
        Me.PicShot1_1_9_Stf1_1_9.Visible = False
        '
        'PicShot2_1_9
        '
        Me.PicShot2_1_9.Location = New System.Drawing.Point(171, 134)
        Me.PicShot2_1_9.Name = "PicShot2_1_9"
        Me.PicShot2_1_9.Size = New System.Drawing.Size(16, 14)
        Me.PicShot2_1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_9.TabIndex = 287
        Me.PicShot2_1_9.TabStop = False
        Me.PicShot2_1_9.Visible = False
        '
        'PicShot2_2_9
        '
        Me.PicShot2_2_9.Location = New System.Drawing.Point(193, 134)
        Me.PicShot2_2_9.Name = "PicShot2_2_9"
        Me.PicShot2_2_9.Size = New System.Drawing.Size(16, 14)
        Me.PicShot2_2_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_2_9.TabIndex = 288
        Me.PicShot2_2_9.TabStop = False
        Me.PicShot2_2_9.Visible = False
        '
        'PicShot2_1_9_Stf1_1_9
        '
        Me.PicShot2_1_9_Stf1_1_9.Location = New System.Drawing.Point(215, 134)
        Me.PicShot2_1_9_Stf1_1_9.Name = "PicShot2_1_9_Stf1_1_9"
        Me.PicShot2_1_9_Stf1_1_9.Size = New System.Drawing.Size(16, 14)
        Me.PicShot2_1_9_Stf1_1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1_9_Stf1_1_9.TabIndex = 289
        Me.PicShot2_1_9_Stf1_1_9.TabStop = False
        Me.PicShot2_1_9_Stf1_1_9.Visible = False
        '
        'PicShot3_1_9
        '
        Me.PicShot3_1_9.Location = New System.Drawing.Point(237, 134)
        Me.PicShot3_1_9.Name = "PicShot3_1_9"
        Me.PicShot3_1_9.Size = New System.Drawing.Size(15, 14)
        Me.PicShot3_1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_9.TabIndex = 290
        Me.PicShot3_1_9.TabStop = False
        Me.PicShot3_1_9.Visible = False
        '
        'PicShot3_2_9
        '
        Me.PicShot3_2_9.Location = New System.Drawing.Point(259, 134)
        Me.PicShot3_2_9.Name = "PicShot3_2_9"
        Me.PicShot3_2_9.Size = New System.Drawing.Size(16, 14)
        Me.PicShot3_2_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_2_9.TabIndex = 291
        Me.PicShot3_2_9.TabStop = False
        Me.PicShot3_2_9.Visible = False
        '
        'PicShot3_1_9_Stf1_1_9
        '
        Me.PicShot3_1_9_Stf1_1_9.Location = New System.Drawing.Point(280, 134)
        Me.PicShot3_1_9_Stf1_1_9.Name = "PicShot3_1_9_Stf1_1_9"
        Me.PicShot3_1_9_Stf1_1_9.Size = New System.Drawing.Size(15, 14)
        Me.PicShot3_1_9_Stf1_1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1_9_Stf1_1_9.TabIndex = 292
        Me.PicShot3_1_9_Stf1_1_9.TabStop = False
        Me.PicShot3_1_9_Stf1_1_9.Visible = False
        '
        'PicSt3_Zak1_0
        '
        Me.PicSt3_Zak1_0.Location = New System.Drawing.Point(301, 134)
        Me.PicSt3_Zak1_0.Name = "PicSt3_Zak1_0"
        Me.PicSt3_Zak1_0.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Zak1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Zak1_0.TabIndex = 293
        Me.PicSt3_Zak1_0.TabStop = False
        Me.PicSt3_Zak1_0.Visible = False
        '
        'PicSt3_Zak1_0_Bkf00
        '
        Me.PicSt3_Zak1_0_Bkf00.Location = New System.Drawing.Point(323, 134)
        Me.PicSt3_Zak1_0_Bkf00.Name = "PicSt3_Zak1_0_Bkf00"
        Me.PicSt3_Zak1_0_Bkf00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt3_Zak1_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Zak1_0_Bkf00.TabIndex = 294
        Me.PicSt3_Zak1_0_Bkf00.TabStop = False
        Me.PicSt3_Zak1_0_Bkf00.Visible = False
        '
        'PicSt3_Zak1_0_Val00
        '
        Me.PicSt3_Zak1_0_Val00.Location = New System.Drawing.Point(344, 134)
        Me.PicSt3_Zak1_0_Val00.Name = "PicSt3_Zak1_0_Val00"
        Me.PicSt3_Zak1_0_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Zak1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Zak1_0_Val00.TabIndex = 295
        Me.PicSt3_Zak1_0_Val00.TabStop = False
        Me.PicSt3_Zak1_0_Val00.Visible = False
        '
        'PicSt3_Zak1_0_Val02
        '
        Me.PicSt3_Zak1_0_Val02.Location = New System.Drawing.Point(365, 134)
        Me.PicSt3_Zak1_0_Val02.Name = "PicSt3_Zak1_0_Val02"
        Me.PicSt3_Zak1_0_Val02.Size = New System.Drawing.Size(13, 14)
        Me.PicSt3_Zak1_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Zak1_0_Val02.TabIndex = 296
        Me.PicSt3_Zak1_0_Val02.TabStop = False
        Me.PicSt3_Zak1_0_Val02.Visible = False
        '
        'PicSt3_Zak1_0_Val01
        '
        Me.PicSt3_Zak1_0_Val01.Location = New System.Drawing.Point(387, 134)
        Me.PicSt3_Zak1_0_Val01.Name = "PicSt3_Zak1_0_Val01"
        Me.PicSt3_Zak1_0_Val01.Size = New System.Drawing.Size(17, 14)
        Me.PicSt3_Zak1_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Zak1_0_Val01.TabIndex = 297
        Me.PicSt3_Zak1_0_Val01.TabStop = False
        Me.PicSt3_Zak1_0_Val01.Visible = False
        '
        'PicSt3_Hou1_0
        '
        Me.PicSt3_Hou1_0.Location = New System.Drawing.Point(409, 134)
        Me.PicSt3_Hou1_0.Name = "PicSt3_Hou1_0"
        Me.PicSt3_Hou1_0.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Hou1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou1_0.TabIndex = 298
        Me.PicSt3_Hou1_0.TabStop = False
        Me.PicSt3_Hou1_0.Visible = False
        '
        'PicSt3_Hou1_1
        '
        Me.PicSt3_Hou1_1.Location = New System.Drawing.Point(431, 134)
        Me.PicSt3_Hou1_1.Name = "PicSt3_Hou1_1"
        Me.PicSt3_Hou1_1.Size = New System.Drawing.Size(15, 14)
        Me.PicSt3_Hou1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou1_1.TabIndex = 299
        Me.PicSt3_Hou1_1.TabStop = False
        Me.PicSt3_Hou1_1.Visible = False
        '
        'PicSt3_Hou1_2
        '
        Me.PicSt3_Hou1_2.Location = New System.Drawing.Point(452, 134)
        Me.PicSt3_Hou1_2.Name = "PicSt3_Hou1_2"
        Me.PicSt3_Hou1_2.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Hou1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou1_2.TabIndex = 300
        Me.PicSt3_Hou1_2.TabStop = False
        Me.PicSt3_Hou1_2.Visible = False
        '
        'PicSt3_Hou1_1_Val00
        '
        Me.PicSt3_Hou1_1_Val00.Location = New System.Drawing.Point(452, 134)
        Me.PicSt3_Hou1_1_Val00.Name = "PicSt3_Hou1_1_Val00"
        Me.PicSt3_Hou1_1_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Hou1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou1_1_Val00.TabIndex = 301
        Me.PicSt3_Hou1_1_Val00.TabStop = False
        Me.PicSt3_Hou1_1_Val00.Visible = False
        '
        'PicSt3_Hou1_2_Val00
        '
        Me.PicSt3_Hou1_2_Val00.Location = New System.Drawing.Point(475, 134)
        Me.PicSt3_Hou1_2_Val00.Name = "PicSt3_Hou1_2_Val00"
        Me.PicSt3_Hou1_2_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt3_Hou1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou1_2_Val00.TabIndex = 302
        Me.PicSt3_Hou1_2_Val00.TabStop = False
        Me.PicSt3_Hou1_2_Val00.Visible = False
        '
        'PicSt3_Hou1_0_Val00
        '
        Me.PicSt3_Hou1_0_Val00.Location = New System.Drawing.Point(498, 134)
        Me.PicSt3_Hou1_0_Val00.Name = "PicSt3_Hou1_0_Val00"
        Me.PicSt3_Hou1_0_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Hou1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou1_0_Val00.TabIndex = 303
        Me.PicSt3_Hou1_0_Val00.TabStop = False
        Me.PicSt3_Hou1_0_Val00.Visible = False
        '
        'PicZak2_1_Val02
        '
        Me.PicZak2_1_Val02.Location = New System.Drawing.Point(520, 134)
        Me.PicZak2_1_Val02.Name = "PicZak2_1_Val02"
        Me.PicZak2_1_Val02.Size = New System.Drawing.Size(17, 14)
        Me.PicZak2_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak2_1_Val02.TabIndex = 304
        Me.PicZak2_1_Val02.TabStop = False
        Me.PicZak2_1_Val02.Visible = False
        '
        'PicSt3_Tg0_0
        '
        Me.PicSt3_Tg0_0.Location = New System.Drawing.Point(543, 134)
        Me.PicSt3_Tg0_0.Name = "PicSt3_Tg0_0"
        Me.PicSt3_Tg0_0.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Tg0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_0.TabIndex = 305
        Me.PicSt3_Tg0_0.TabStop = False
        Me.PicSt3_Tg0_0.Visible = False
        '
        'PicSt3_Tg0_1
        '
        Me.PicSt3_Tg0_1.Location = New System.Drawing.Point(565, 134)
        Me.PicSt3_Tg0_1.Name = "PicSt3_Tg0_1"
        Me.PicSt3_Tg0_1.Size = New System.Drawing.Size(19, 14)
        Me.PicSt3_Tg0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_1.TabIndex = 306
        Me.PicSt3_Tg0_1.TabStop = False
        Me.PicSt3_Tg0_1.Visible = False
        '
        'PicSt3_Tg0_2
        '
        Me.PicSt3_Tg0_2.Location = New System.Drawing.Point(590, 134)
        Me.PicSt3_Tg0_2.Name = "PicSt3_Tg0_2"
        Me.PicSt3_Tg0_2.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Tg0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_2.TabIndex = 307
        Me.PicSt3_Tg0_2.TabStop = False
        Me.PicSt3_Tg0_2.Visible = False
        '
        'PicSt3_Tg0_3
        '
        Me.PicSt3_Tg0_3.Location = New System.Drawing.Point(612, 134)
        Me.PicSt3_Tg0_3.Name = "PicSt3_Tg0_3"
        Me.PicSt3_Tg0_3.Size = New System.Drawing.Size(19, 14)
        Me.PicSt3_Tg0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_3.TabIndex = 308
        Me.PicSt3_Tg0_3.TabStop = False
        Me.PicSt3_Tg0_3.Visible = False
        '
        'PicSt3_Tg0_4
        '
        Me.PicSt3_Tg0_4.Location = New System.Drawing.Point(636, 134)
        Me.PicSt3_Tg0_4.Name = "PicSt3_Tg0_4"
        Me.PicSt3_Tg0_4.Size = New System.Drawing.Size(20, 14)
        Me.PicSt3_Tg0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_4.TabIndex = 309
        Me.PicSt3_Tg0_4.TabStop = False
        Me.PicSt3_Tg0_4.Visible = False
        '
        'PicSt3_Tg0_5
        '
        Me.PicSt3_Tg0_5.Location = New System.Drawing.Point(661, 134)
        Me.PicSt3_Tg0_5.Name = "PicSt3_Tg0_5"
        Me.PicSt3_Tg0_5.Size = New System.Drawing.Size(17, 14)
        Me.PicSt3_Tg0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_5.TabIndex = 310
        Me.PicSt3_Tg0_5.TabStop = False
        Me.PicSt3_Tg0_5.Visible = False
        '
        'PicSt3_Tg0_0_Val00
        '
        Me.PicSt3_Tg0_0_Val00.Location = New System.Drawing.Point(685, 134)
        Me.PicSt3_Tg0_0_Val00.Name = "PicSt3_Tg0_0_Val00"
        Me.PicSt3_Tg0_0_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt3_Tg0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_0_Val00.TabIndex = 311
        Me.PicSt3_Tg0_0_Val00.TabStop = False
        Me.PicSt3_Tg0_0_Val00.Visible = False
        '
        'PicSt3_Tg0_0_Val01
        '
        Me.PicSt3_Tg0_0_Val01.Location = New System.Drawing.Point(708, 134)
        Me.PicSt3_Tg0_0_Val01.Name = "PicSt3_Tg0_0_Val01"
        Me.PicSt3_Tg0_0_Val01.Size = New System.Drawing.Size(17, 14)
        Me.PicSt3_Tg0_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_0_Val01.TabIndex = 312
        Me.PicSt3_Tg0_0_Val01.TabStop = False
        Me.PicSt3_Tg0_0_Val01.Visible = False
        '
        'PicSt3_Tg0_2_Val00
        '
        Me.PicSt3_Tg0_2_Val00.Location = New System.Drawing.Point(731, 134)
        Me.PicSt3_Tg0_2_Val00.Name = "PicSt3_Tg0_2_Val00"
        Me.PicSt3_Tg0_2_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt3_Tg0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_2_Val00.TabIndex = 313
        Me.PicSt3_Tg0_2_Val00.TabStop = False
        Me.PicSt3_Tg0_2_Val00.Visible = False
        '
        'PicSt3_Tg0_0_Val02
        '
        Me.PicSt3_Tg0_0_Val02.Location = New System.Drawing.Point(756, 134)
        Me.PicSt3_Tg0_0_Val02.Name = "PicSt3_Tg0_0_Val02"
        Me.PicSt3_Tg0_0_Val02.Size = New System.Drawing.Size(15, 14)
        Me.PicSt3_Tg0_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_0_Val02.TabIndex = 314
        Me.PicSt3_Tg0_0_Val02.TabStop = False
        Me.PicSt3_Tg0_0_Val02.Visible = False
        '
        'PicSt3_Tg0_2_Val01
        '
        Me.PicSt3_Tg0_2_Val01.Location = New System.Drawing.Point(776, 134)
        Me.PicSt3_Tg0_2_Val01.Name = "PicSt3_Tg0_2_Val01"
        Me.PicSt3_Tg0_2_Val01.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Tg0_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_2_Val01.TabIndex = 315
        Me.PicSt3_Tg0_2_Val01.TabStop = False
        Me.PicSt3_Tg0_2_Val01.Visible = False
        '
        'PicSt3_Tg0_1_Val00
        '
        Me.PicSt3_Tg0_1_Val00.Location = New System.Drawing.Point(797, 134)
        Me.PicSt3_Tg0_1_Val00.Name = "PicSt3_Tg0_1_Val00"
        Me.PicSt3_Tg0_1_Val00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt3_Tg0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_1_Val00.TabIndex = 316
        Me.PicSt3_Tg0_1_Val00.TabStop = False
        Me.PicSt3_Tg0_1_Val00.Visible = False
        '
        'PicSt3_Tg0_3_Val00
        '
        Me.PicSt3_Tg0_3_Val00.Location = New System.Drawing.Point(819, 134)
        Me.PicSt3_Tg0_3_Val00.Name = "PicSt3_Tg0_3_Val00"
        Me.PicSt3_Tg0_3_Val00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt3_Tg0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_3_Val00.TabIndex = 317
        Me.PicSt3_Tg0_3_Val00.TabStop = False
        Me.PicSt3_Tg0_3_Val00.Visible = False
        '
        'PicSt3_Tg0_2_Val02
        '
        Me.PicSt3_Tg0_2_Val02.Location = New System.Drawing.Point(840, 134)
        Me.PicSt3_Tg0_2_Val02.Name = "PicSt3_Tg0_2_Val02"
        Me.PicSt3_Tg0_2_Val02.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Tg0_2_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_2_Val02.TabIndex = 318
        Me.PicSt3_Tg0_2_Val02.TabStop = False
        Me.PicSt3_Tg0_2_Val02.Visible = False
        '
        'PicSt3_Tg0_2_Val03
        '
        Me.PicSt3_Tg0_2_Val03.Location = New System.Drawing.Point(861, 134)
        Me.PicSt3_Tg0_2_Val03.Name = "PicSt3_Tg0_2_Val03"
        Me.PicSt3_Tg0_2_Val03.Size = New System.Drawing.Size(15, 14)
        Me.PicSt3_Tg0_2_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg0_2_Val03.TabIndex = 319
        Me.PicSt3_Tg0_2_Val03.TabStop = False
        Me.PicSt3_Tg0_2_Val03.Visible = False
        '
        'PicSt3_Tg1_0
        '
        Me.PicSt3_Tg1_0.Location = New System.Drawing.Point(883, 134)
        Me.PicSt3_Tg1_0.Name = "PicSt3_Tg1_0"
        Me.PicSt3_Tg1_0.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Tg1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg1_0.TabIndex = 320
        Me.PicSt3_Tg1_0.TabStop = False
        Me.PicSt3_Tg1_0.Visible = False
        '
        'PicSt3_Tg1_1
        '
        Me.PicSt3_Tg1_1.Location = New System.Drawing.Point(905, 134)
        Me.PicSt3_Tg1_1.Name = "PicSt3_Tg1_1"
        Me.PicSt3_Tg1_1.Size = New System.Drawing.Size(17, 14)
        Me.PicSt3_Tg1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg1_1.TabIndex = 321
        Me.PicSt3_Tg1_1.TabStop = False
        Me.PicSt3_Tg1_1.Visible = False
        '
        'PicSt3_Tg1_2
        '
        Me.PicSt3_Tg1_2.Location = New System.Drawing.Point(928, 134)
        Me.PicSt3_Tg1_2.Name = "PicSt3_Tg1_2"
        Me.PicSt3_Tg1_2.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Tg1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg1_2.TabIndex = 322
        Me.PicSt3_Tg1_2.TabStop = False
        Me.PicSt3_Tg1_2.Visible = False
        '
        'PicSt3_Tg1_3
        '
        Me.PicSt3_Tg1_3.Location = New System.Drawing.Point(949, 134)
        Me.PicSt3_Tg1_3.Name = "PicSt3_Tg1_3"
        Me.PicSt3_Tg1_3.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Tg1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg1_3.TabIndex = 323
        Me.PicSt3_Tg1_3.TabStop = False
        Me.PicSt3_Tg1_3.Visible = False
        '
        'PicSt3_Tg1_4
        '
        Me.PicSt3_Tg1_4.Location = New System.Drawing.Point(972, 134)
        Me.PicSt3_Tg1_4.Name = "PicSt3_Tg1_4"
        Me.PicSt3_Tg1_4.Size = New System.Drawing.Size(17, 14)
        Me.PicSt3_Tg1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg1_4.TabIndex = 324
        Me.PicSt3_Tg1_4.TabStop = False
        Me.PicSt3_Tg1_4.Visible = False
        '
        'PicSt3_Tg1_5
        '
        Me.PicSt3_Tg1_5.Location = New System.Drawing.Point(995, 134)
        Me.PicSt3_Tg1_5.Name = "PicSt3_Tg1_5"
        Me.PicSt3_Tg1_5.Size = New System.Drawing.Size(16, 14)
        Me.PicSt3_Tg1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Tg1_5.TabIndex = 325
        Me.PicSt3_Tg1_5.TabStop = False
        Me.PicSt3_Tg1_5.Visible = False
        '
        'PicSt3_Tg1_6
        '
        Me.PicSt3_Tg1_6.Location = New System.Drawing.Point(1017, 134)
        Me.PicSt3_Tg1_6.Name = "PicSt3_Tg1_6"
        Me.PicSt3_Tg1_6.Size = New System.Drawing.Size(16, 14)
    End Sub
End Class
