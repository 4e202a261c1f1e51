Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    '修正するには、Windows フォーム デザイナーを使用してください。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PicTitle01_Ptn01 = New System.Windows.Forms.PictureBox
        Me.PicBack0_0_0 = New System.Windows.Forms.PictureBox
        Me.PicBack1_0_0 = New System.Windows.Forms.PictureBox
        Me.PicBack2_0_0 = New System.Windows.Forms.PictureBox
        Me.PicTitle00_Ptn01 = New System.Windows.Forms.PictureBox
        Me.PicTitle02_Ptn01 = New System.Windows.Forms.PictureBox
        Me.PicJiki1 = New System.Windows.Forms.PictureBox
        Me.PicJiki2 = New System.Windows.Forms.PictureBox
        Me.PicJiki3 = New System.Windows.Forms.PictureBox
        Me.PicJiki1_Bkf1_1 = New System.Windows.Forms.PictureBox
        Me.PicJiki2_Bkf1_1 = New System.Windows.Forms.PictureBox
        Me.PicJiki3_Bkf1_1 = New System.Windows.Forms.PictureBox
        Me.PicBack1_0_0_C_Bou = New System.Windows.Forms.PictureBox
        Me.PicBack1_0_0_L_Bou = New System.Windows.Forms.PictureBox
        Me.PicBack1_0_0_R_Bou = New System.Windows.Forms.PictureBox
        Me.PicBack2_0_0_L_Bou0 = New System.Windows.Forms.PictureBox
        Me.PicBack2_0_0_R_Bou0 = New System.Windows.Forms.PictureBox
        Me.PicBack2_0_0_L_Bou00 = New System.Windows.Forms.PictureBox
        Me.PicBack2_0_0_R_Bou00 = New System.Windows.Forms.PictureBox
        Me.PicBack2_0_0_L_Frm0 = New System.Windows.Forms.PictureBox
        Me.PicBack2_0_0_R_Frm0 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1 = New System.Windows.Forms.PictureBox
        Me.PicShot1_2 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1 = New System.Windows.Forms.PictureBox
        Me.PicShot2_2 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1 = New System.Windows.Forms.PictureBox
        Me.PicShot3_2 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak1_1_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicZak2_1 = New System.Windows.Forms.PictureBox
        Me.PicMyshot1ygy = New System.Windows.Forms.PictureBox
        Me.PicHahenen_0_7 = New System.Windows.Forms.PictureBox
        Me.PicZbak5b = New System.Windows.Forms.PictureBox
        Me.PicZbak5b_y = New System.Windows.Forms.PictureBox
        Me.PicZak2_1_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicScoreLineCg123 = New System.Windows.Forms.PictureBox
        Me.PicJikiSuu123 = New System.Windows.Forms.PictureBox
        Me.PicZak1_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicZak2_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicZak2_1_Val01 = New System.Windows.Forms.PictureBox
        Me.PicZak3_1 = New System.Windows.Forms.PictureBox
        Me.PicZak3_2 = New System.Windows.Forms.PictureBox
        Me.PicZak3_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_0 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_1 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_2 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_3 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_4 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_5 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_6 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_7 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_0_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_5_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_5_Bkf01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_0_Bkf00_Ef00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_1_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_2_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_2_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_5_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_3_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_7_Val00 = New System.Windows.Forms.PictureBox
        Me.PicZak1_1_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Tg0_5_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_0 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_1 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_2 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_3 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_4 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_5 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_7 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_6 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_8 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_9 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_0_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_4_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_4_Bkf01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_2_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_3_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_1_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_4_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_5_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_9_Vd00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_8_Vd00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_5_Val01 = New System.Windows.Forms.PictureBox
        Me.PicJiki1t = New System.Windows.Forms.PictureBox
        Me.PicJiki2t = New System.Windows.Forms.PictureBox
        Me.PicJiki3t = New System.Windows.Forms.PictureBox
        Me.PicGameStart1_1 = New System.Windows.Forms.PictureBox
        Me.PicWarning1_1 = New System.Windows.Forms.PictureBox
        Me.PicGameClear1_1 = New System.Windows.Forms.PictureBox
        Me.PicNextStage1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak3_3 = New System.Windows.Forms.PictureBox
        Me.PicStageNo1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak4_0 = New System.Windows.Forms.PictureBox
        Me.PicZak4_1 = New System.Windows.Forms.PictureBox
        Me.PicZak4_0_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicZak2_1_Bkf01 = New System.Windows.Forms.PictureBox
        Me.PicZak4_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Zak1_0 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Zak1_0_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Zak1_0_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Zak1_0_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Zak1_0_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Zak1_0_Val03 = New System.Windows.Forms.PictureBox
        Me.PicZak4_1_Val01 = New System.Windows.Forms.PictureBox
        Me.PicZak4_1_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_0 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_1 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_2 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_0_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_0_Bkf01 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_2_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_2_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_1_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_0_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_2_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_2_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_2_Val03 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_3 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg0_4 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg1_0_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg1_0_Bkf01 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg1_2_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg1_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg1_1_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg1_2_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg1_3_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg1_1_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg1_2_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg1_2_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg1_3_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Tg1_3_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Hou1_0 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Hou1_1 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Hou1_2 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Hou1_3 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Hou1_0_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Hou1_2_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Hou1_0_Bkf01 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Hou1_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Hou1_0_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Hou1_2_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Hou1_0_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Hou1_0_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Hou1_3_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_0 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_1 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_2 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_3 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_4 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_5 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_6 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_7 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_8 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_9 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_10 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_3_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_1_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_2_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_2_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_4_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_9_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_8_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_1_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_1_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_10_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt2_Fbs1_10_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_0 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_1 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_2 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_3 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_4 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_5 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_6 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_7 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_8 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_0_BKf00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_0_BKf01 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_7_BKf00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_7_BKf01 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_8_BKf00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_8_BKf01 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_2_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_5_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_5_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_7_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_8_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Fbs2_5_Val02 = New System.Windows.Forms.PictureBox
        Me.PicBack3_0_0_Wu0_0_0 = New System.Windows.Forms.PictureBox
        Me.PicBack3_0_0_Wd0_0_0 = New System.Windows.Forms.PictureBox
        Me.PicLayerCg14 = New System.Windows.Forms.PictureBox
        Me.PicText_AllClear_1_1 = New System.Windows.Forms.PictureBox
        Me.PicText_ThankYou_1_1 = New System.Windows.Forms.PictureBox
        Me.PicText_SRSG_1_1 = New System.Windows.Forms.PictureBox
        Me.PicText_LanraNor_1_1 = New System.Windows.Forms.PictureBox
        Me.PicJikiSelect01 = New System.Windows.Forms.PictureBox
        Me.PicJikiSelect02 = New System.Windows.Forms.PictureBox
        Me.PicJikiSelect03 = New System.Windows.Forms.PictureBox
        Me.PicLayerCg14_02 = New System.Windows.Forms.PictureBox
        Me.PicLayerCg14_03 = New System.Windows.Forms.PictureBox
        Me.PicFinalWarning1_1 = New System.Windows.Forms.PictureBox
        Me.PicText_CGCA_1_1 = New System.Windows.Forms.PictureBox
        Me.PicText_CGOA_1_1 = New System.Windows.Forms.PictureBox
        Me.PicZbak5bb = New System.Windows.Forms.PictureBox
        Me.PicGameOver_J01 = New System.Windows.Forms.PictureBox
        Me.PicGameOver_J02 = New System.Windows.Forms.PictureBox
        Me.PicGameOver_J03 = New System.Windows.Forms.PictureBox
        Me.PicGoodLuck_1_1 = New System.Windows.Forms.PictureBox
        Me.PicText_GoodShooter_1_1 = New System.Windows.Forms.PictureBox
        Me.PicText_EnemyRoll_1_1 = New System.Windows.Forms.PictureBox
        Me.PicText_FinalEnemy_1_1 = New System.Windows.Forms.PictureBox
        Me.PicText_EndEnemyRoll_1_1 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_2 = New System.Windows.Forms.PictureBox
        Me.PicShot1_2_2 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_2_Stf1_1_2 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_2 = New System.Windows.Forms.PictureBox
        Me.PicShot2_2_2 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_2_Stf1_1_2 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_2 = New System.Windows.Forms.PictureBox
        Me.PicShot3_2_2 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_2_Stf1_1_2 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_3 = New System.Windows.Forms.PictureBox
        Me.PicShot1_2_3 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_3_Stf1_1_3 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_3 = New System.Windows.Forms.PictureBox
        Me.PicShot2_2_3 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_3_Stf1_1_3 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_3 = New System.Windows.Forms.PictureBox
        Me.PicShot3_2_3 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_3_Stf1_1_3 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_4 = New System.Windows.Forms.PictureBox
        Me.PicShot1_2_4 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_4_Stf1_1_4 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_4 = New System.Windows.Forms.PictureBox
        Me.PicShot2_2_4 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_4_Stf1_1_4 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_4 = New System.Windows.Forms.PictureBox
        Me.PicShot3_2_4 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_4_Stf1_1_4 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_5 = New System.Windows.Forms.PictureBox
        Me.PicShot1_2_5 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_5_Stf1_1_5 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_5 = New System.Windows.Forms.PictureBox
        Me.PicShot2_2_5 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_5_Stf1_1_5 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_5 = New System.Windows.Forms.PictureBox
        Me.PicShot3_2_5 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_5_Stf1_1_5 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_6 = New System.Windows.Forms.PictureBox
        Me.PicShot1_2_6 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_6_Stf1_1_6 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_6 = New System.Windows.Forms.PictureBox
        Me.PicShot2_2_6 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_6_Stf1_1_6 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_6 = New System.Windows.Forms.PictureBox
        Me.PicShot3_2_6 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_6_Stf1_1_6 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_7 = New System.Windows.Forms.PictureBox
        Me.PicShot1_2_7 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_7_Stf1_1_7 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_7 = New System.Windows.Forms.PictureBox
        Me.PicShot2_2_7 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_7_Stf1_1_7 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_7 = New System.Windows.Forms.PictureBox
        Me.PicShot3_2_7 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_7_Stf1_1_7 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_8 = New System.Windows.Forms.PictureBox
        Me.PicShot1_2_8 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_8_Stf1_1_8 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_8 = New System.Windows.Forms.PictureBox
        Me.PicShot2_2_8 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_8_Stf1_1_8 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_8 = New System.Windows.Forms.PictureBox
        Me.PicShot3_2_8 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_8_Stf1_1_8 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_9 = New System.Windows.Forms.PictureBox
        Me.PicShot1_2_9 = New System.Windows.Forms.PictureBox
        Me.PicShot1_1_9_Stf1_1_9 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_9 = New System.Windows.Forms.PictureBox
        Me.PicShot2_2_9 = New System.Windows.Forms.PictureBox
        Me.PicShot2_1_9_Stf1_1_9 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_9 = New System.Windows.Forms.PictureBox
        Me.PicShot3_2_9 = New System.Windows.Forms.PictureBox
        Me.PicShot3_1_9_Stf1_1_9 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Zak1_0 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Zak1_0_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Zak1_0_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Zak1_0_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Zak1_0_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Hou1_0 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Hou1_1 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Hou1_2 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Hou1_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Hou1_2_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Hou1_0_Val00 = New System.Windows.Forms.PictureBox
        Me.PicZak2_1_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_0 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_1 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_2 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_3 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_4 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_5 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_0_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_0_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_2_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_0_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_2_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_3_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_2_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg0_2_Val03 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg1_0 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg1_1 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg1_2 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg1_3 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg1_4 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg1_5 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg1_6 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg1_7 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg1_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg1_2_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg1_5_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg1_5_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg1_7_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt3_Tg1_5_Val02 = New System.Windows.Forms.PictureBox
        Me.PicBack3_0_0 = New System.Windows.Forms.PictureBox
        Me.PicBack3_0_0_C_Bou = New System.Windows.Forms.PictureBox
        Me.PicBack3_0_0_L_Bou = New System.Windows.Forms.PictureBox
        Me.PicBack3_0_0_R_Bou = New System.Windows.Forms.PictureBox
        Me.PicBack3_0_0_L_Obj = New System.Windows.Forms.PictureBox
        Me.PicBack3_0_0_R_Obj = New System.Windows.Forms.PictureBox
        Me.PicSt4_Zak1 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Zak1_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Zak1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Zak1_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg0_0 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg0_1 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg0_2 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg0_3 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg0_5 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg0_4 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg0_6 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg0_6_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg0_3_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg0_4_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg0_3_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Zak2 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Zak2_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Zak2_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Zak2_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Zak2_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Zak2_Val03 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Zak2_Val04 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_0 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_1 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_2 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_3 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_4 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_5 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_6 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_7 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_8 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_9 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_0_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_4_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_0_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_0_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_4_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_5_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_5_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_5_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_5_Val03 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_7_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Tg1_2_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_0 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_1 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_2 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_1_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_0 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_1 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_2 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_3 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_4 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_5 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_6 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_7 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_8 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_9 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_10 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_11 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_12 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_13 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_13_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_10_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_10_Bkf01 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_0_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_8_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_11_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_5_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_11_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_11_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_11_Val03 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_11_Val04 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_11_Val05 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_10_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_10_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Fbs3_6_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_3 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_4 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_5 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_3_Bkf01 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_0_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_1_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_3_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_3_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_3_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_3_Val03 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_3_Val04 = New System.Windows.Forms.PictureBox
        Me.PicSt4_Hou0_3_Val05 = New System.Windows.Forms.PictureBox
        Me.PicTitle00_Kabegami00 = New System.Windows.Forms.PictureBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Stage1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Stage2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Stage3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Stage4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StageAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TitleBarOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TitleBarOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.PicTitle01_Ptn01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack0_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack1_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack2_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTitle00_Ptn01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTitle02_Ptn01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki1_Bkf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki2_Bkf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki3_Bkf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack1_0_0_C_Bou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack1_0_0_L_Bou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack1_0_0_R_Bou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack2_0_0_L_Bou0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack2_0_0_R_Bou0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack2_0_0_L_Bou00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack2_0_0_R_Bou00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack2_0_0_L_Frm0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack2_0_0_R_Frm0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak1_1_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMyshot1ygy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHahenen_0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZbak5b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZbak5b_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak2_1_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicScoreLineCg123, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJikiSuu123, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak1_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak2_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak2_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak3_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_5_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_5_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_0_Bkf00_Ef00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_2_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_7_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak1_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Tg0_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_4_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_4_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_9_Vd00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_8_Vd00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki1t, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki2t, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki3t, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameStart1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicWarning1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameClear1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicNextStage1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak3_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicStageNo1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak2_1_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Zak1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Zak1_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Zak1_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Zak1_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Zak1_0_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Zak1_0_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4_1_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_0_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_2_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_2_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_2_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_2_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg1_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg1_0_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg1_2_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg1_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg1_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg1_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg1_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg1_1_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg1_2_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg1_2_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg1_3_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Tg1_3_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_2_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_0_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_0_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_3_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_1_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_2_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_9_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_1_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_10_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs1_10_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_0_BKf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_0_BKf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_7_BKf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_7_BKf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_8_BKf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_8_BKf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_7_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs2_5_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack3_0_0_Wu0_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack3_0_0_Wd0_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLayerCg14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_AllClear_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_ThankYou_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_SRSG_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_LanraNor_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJikiSelect01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJikiSelect02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJikiSelect03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLayerCg14_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLayerCg14_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicFinalWarning1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_CGCA_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_CGOA_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZbak5bb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameOver_J01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameOver_J02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameOver_J03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGoodLuck_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_GoodShooter_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_EnemyRoll_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_FinalEnemy_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_EndEnemyRoll_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_1_2_Stf1_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_1_2_Stf1_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_1_2_Stf1_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_1_3_Stf1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_1_3_Stf1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_1_3_Stf1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_1_4_Stf1_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_1_4_Stf1_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_1_4_Stf1_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_2_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_1_5_Stf1_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_2_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_1_5_Stf1_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_2_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_1_5_Stf1_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_2_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_1_6_Stf1_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_2_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot2_1_6_Stf1_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_2_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot3_1_6_Stf1_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicShot1_1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub
End Class
