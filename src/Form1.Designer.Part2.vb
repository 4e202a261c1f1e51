Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
		CType(PicShot1_2_7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot1_1_7_Stf1_1_7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot2_1_7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot2_2_7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot2_1_7_Stf1_1_7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot3_1_7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot3_2_7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot3_1_7_Stf1_1_7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot1_1_8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot1_2_8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot1_1_8_Stf1_1_8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot2_1_8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot2_2_8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot2_1_8_Stf1_1_8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot3_1_8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot3_2_8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot3_1_8_Stf1_1_8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot1_1_9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot1_2_9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot1_1_9_Stf1_1_9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot2_1_9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot2_2_9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot2_1_9_Stf1_1_9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot3_1_9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot3_2_9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicShot3_1_9_Stf1_1_9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Zak1_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Zak1_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Zak1_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Zak1_0_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Zak1_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Hou1_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Hou1_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Hou1_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Hou1_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Hou1_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Hou1_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicZak2_1_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_0_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_2_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_2_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg0_2_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg1_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg1_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg1_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg1_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg1_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg1_5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg1_6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg1_7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg1_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg1_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg1_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg1_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg1_7_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt3_Tg1_5_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicBack3_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicBack3_0_0_C_Bou, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicBack3_0_0_L_Bou, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicBack3_0_0_R_Bou, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicBack3_0_0_L_Obj, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicBack3_0_0_R_Obj, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Zak1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Zak1_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Zak1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Zak1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg0_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg0_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg0_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg0_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg0_5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg0_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg0_6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg0_6_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg0_3_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Zak2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Zak2_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Zak2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Zak2_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Zak2_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Zak2_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Zak2_Val04, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_4_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_5_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_5_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_7_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Tg1_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_12, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_13, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_13_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_10_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_10_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_11_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_11_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_11_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_11_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_11_Val04, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_11_Val05, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_10_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_10_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Fbs3_6_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_3_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_1_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_3_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_3_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_3_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_3_Val04, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicSt4_Hou0_3_Val05, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(PicTitle00_Kabegami00, System.ComponentModel.ISupportInitialize).BeginInit()
		ContextMenuStrip1.SuspendLayout()
		SuspendLayout()
		'
		'Timer1
		'
		Timer1.Interval = 40
		'
		'PicTitle01_Ptn01
		'
		PicTitle01_Ptn01.Location = New Point(1, 32)
		PicTitle01_Ptn01.Margin = New Padding(3, 2, 3, 2)
		PicTitle01_Ptn01.Name = "PicTitle01_Ptn01"
		PicTitle01_Ptn01.Size = New Size(19, 15)
		PicTitle01_Ptn01.SizeMode = PictureBoxSizeMode.StretchImage
		PicTitle01_Ptn01.TabIndex = 0
		PicTitle01_Ptn01.TabStop = False
		PicTitle01_Ptn01.Visible = False
		'
		'PicBack0_0_0
		'
		PicBack0_0_0.Location = New Point(27, 32)
		PicBack0_0_0.Margin = New Padding(3, 2, 3, 2)
		PicBack0_0_0.Name = "PicBack0_0_0"
		PicBack0_0_0.Size = New Size(20, 15)
		PicBack0_0_0.SizeMode = PictureBoxSizeMode.StretchImage
		PicBack0_0_0.TabIndex = 1
		PicBack0_0_0.TabStop = False
		PicBack0_0_0.Visible = False
		'
		'PicBack1_0_0
		'
		PicBack1_0_0.Location = New Point(52, 32)
		PicBack1_0_0.Margin = New Padding(3, 2, 3, 2)
		PicBack1_0_0.Name = "PicBack1_0_0"
		PicBack1_0_0.Size = New Size(19, 15)
		PicBack1_0_0.SizeMode = PictureBoxSizeMode.StretchImage
		PicBack1_0_0.TabIndex = 2
		PicBack1_0_0.TabStop = False
		PicBack1_0_0.Visible = False
		'
		'PicBack2_0_0
		'
		PicBack2_0_0.Location = New Point(76, 32)
		PicBack2_0_0.Margin = New Padding(3, 2, 3, 2)
		PicBack2_0_0.Name = "PicBack2_0_0"
		PicBack2_0_0.Size = New Size(19, 15)
		PicBack2_0_0.SizeMode = PictureBoxSizeMode.StretchImage
		PicBack2_0_0.TabIndex = 3
		PicBack2_0_0.TabStop = False
		PicBack2_0_0.Visible = False
		'
		'PicTitle00_Ptn01
		'
		PicTitle00_Ptn01.Location = New Point(100, 32)
		PicTitle00_Ptn01.Margin = New Padding(3, 2, 3, 2)
		PicTitle00_Ptn01.Name = "PicTitle00_Ptn01"
		PicTitle00_Ptn01.Size = New Size(19, 15)
		PicTitle00_Ptn01.SizeMode = PictureBoxSizeMode.StretchImage
		PicTitle00_Ptn01.TabIndex = 4
		PicTitle00_Ptn01.TabStop = False
		PicTitle00_Ptn01.Visible = False
		'
		'PicTitle02_Ptn01
		'
		PicTitle02_Ptn01.Location = New Point(125, 32)
		PicTitle02_Ptn01.Margin = New Padding(3, 2, 3, 2)
		PicTitle02_Ptn01.Name = "PicTitle02_Ptn01"
		PicTitle02_Ptn01.Size = New Size(17, 15)
		PicTitle02_Ptn01.SizeMode = PictureBoxSizeMode.StretchImage
		PicTitle02_Ptn01.TabIndex = 5
		PicTitle02_Ptn01.TabStop = False
		PicTitle02_Ptn01.Visible = False
		'
		'PicJiki1
		'
		PicJiki1.Location = New Point(148, 32)
		PicJiki1.Margin = New Padding(3, 2, 3, 2)
		PicJiki1.Name = "PicJiki1"
		PicJiki1.Size = New Size(17, 15)
		PicJiki1.SizeMode = PictureBoxSizeMode.StretchImage
		PicJiki1.TabIndex = 6
		PicJiki1.TabStop = False
		PicJiki1.Visible = False
		'
		'PicJiki2
		'
		PicJiki2.Location = New Point(171, 32)
		PicJiki2.Margin = New Padding(3, 2, 3, 2)
		PicJiki2.Name = "PicJiki2"
		PicJiki2.Size = New Size(16, 15)
		PicJiki2.SizeMode = PictureBoxSizeMode.StretchImage
		PicJiki2.TabIndex = 7
		PicJiki2.TabStop = False
		PicJiki2.Visible = False
		'
		'PicJiki3
		'
		PicJiki3.Location = New Point(193, 32)
		PicJiki3.Margin = New Padding(3, 2, 3, 2)
		PicJiki3.Name = "PicJiki3"
		PicJiki3.Size = New Size(16, 15)
		PicJiki3.SizeMode = PictureBoxSizeMode.StretchImage
		PicJiki3.TabIndex = 8
		PicJiki3.TabStop = False
		PicJiki3.Visible = False
		'
		'PicJiki1_Bkf1_1
		'
		PicJiki1_Bkf1_1.Location = New Point(215, 32)
		PicJiki1_Bkf1_1.Margin = New Padding(3, 2, 3, 2)
		PicJiki1_Bkf1_1.Name = "PicJiki1_Bkf1_1"
		PicJiki1_Bkf1_1.Size = New Size(16, 15)
		PicJiki1_Bkf1_1.SizeMode = PictureBoxSizeMode.StretchImage
		PicJiki1_Bkf1_1.TabIndex = 9
		PicJiki1_Bkf1_1.TabStop = False
		PicJiki1_Bkf1_1.Visible = False
		'
		'PicJiki2_Bkf1_1
		'
		PicJiki2_Bkf1_1.Location = New Point(237, 32)
		PicJiki2_Bkf1_1.Margin = New Padding(3, 2, 3, 2)
		PicJiki2_Bkf1_1.Name = "PicJiki2_Bkf1_1"
		PicJiki2_Bkf1_1.Size = New Size(15, 15)
		PicJiki2_Bkf1_1.SizeMode = PictureBoxSizeMode.StretchImage
		PicJiki2_Bkf1_1.TabIndex = 10
		PicJiki2_Bkf1_1.TabStop = False
		PicJiki2_Bkf1_1.Visible = False
		'
		'PicJiki3_Bkf1_1
		'
		PicJiki3_Bkf1_1.Location = New Point(259, 32)
		PicJiki3_Bkf1_1.Margin = New Padding(3, 2, 3, 2)
		PicJiki3_Bkf1_1.Name = "PicJiki3_Bkf1_1"
		PicJiki3_Bkf1_1.Size = New Size(16, 15)
		PicJiki3_Bkf1_1.SizeMode = PictureBoxSizeMode.StretchImage
		PicJiki3_Bkf1_1.TabIndex = 11
		PicJiki3_Bkf1_1.TabStop = False
		PicJiki3_Bkf1_1.Visible = False
		'
		'PicBack1_0_0_C_Bou
		'
		PicBack1_0_0_C_Bou.Location = New Point(280, 32)
		PicBack1_0_0_C_Bou.Margin = New Padding(3, 2, 3, 2)
		PicBack1_0_0_C_Bou.Name = "PicBack1_0_0_C_Bou"
		PicBack1_0_0_C_Bou.Size = New Size(15, 15)
		PicBack1_0_0_C_Bou.SizeMode = PictureBoxSizeMode.StretchImage
		PicBack1_0_0_C_Bou.TabIndex = 12
		PicBack1_0_0_C_Bou.TabStop = False
		PicBack1_0_0_C_Bou.Visible = False
		'
		'PicBack1_0_0_L_Bou
		'
		PicBack1_0_0_L_Bou.Location = New Point(301, 32)
		PicBack1_0_0_L_Bou.Margin = New Padding(3, 2, 3, 2)
		PicBack1_0_0_L_Bou.Name = "PicBack1_0_0_L_Bou"
		PicBack1_0_0_L_Bou.Size = New Size(16, 15)
		PicBack1_0_0_L_Bou.SizeMode = PictureBoxSizeMode.StretchImage
		PicBack1_0_0_L_Bou.TabIndex = 13
		PicBack1_0_0_L_Bou.TabStop = False
		PicBack1_0_0_L_Bou.Visible = False
		'
		'PicBack1_0_0_R_Bou
		'
		PicBack1_0_0_R_Bou.Location = New Point(323, 32)
		PicBack1_0_0_R_Bou.Margin = New Padding(3, 2, 3, 2)
		PicBack1_0_0_R_Bou.Name = "PicBack1_0_0_R_Bou"
		PicBack1_0_0_R_Bou.Size = New Size(15, 15)
		PicBack1_0_0_R_Bou.SizeMode = PictureBoxSizeMode.StretchImage
		PicBack1_0_0_R_Bou.TabIndex = 14
		PicBack1_0_0_R_Bou.TabStop = False
		PicBack1_0_0_R_Bou.Visible = False
		'
		'PicBack2_0_0_L_Bou0
		'
		PicBack2_0_0_L_Bou0.Location = New Point(344, 32)
		PicBack2_0_0_L_Bou0.Margin = New Padding(3, 2, 3, 2)
		PicBack2_0_0_L_Bou0.Name = "PicBack2_0_0_L_Bou0"
		PicBack2_0_0_L_Bou0.Size = New Size(16, 15)
		PicBack2_0_0_L_Bou0.SizeMode = PictureBoxSizeMode.StretchImage
		PicBack2_0_0_L_Bou0.TabIndex = 15
		PicBack2_0_0_L_Bou0.TabStop = False
		PicBack2_0_0_L_Bou0.Visible = False
		'
		'PicBack2_0_0_R_Bou0
		'
		PicBack2_0_0_R_Bou0.Location = New Point(365, 32)
		PicBack2_0_0_R_Bou0.Margin = New Padding(3, 2, 3, 2)
		PicBack2_0_0_R_Bou0.Name = "PicBack2_0_0_R_Bou0"
		PicBack2_0_0_R_Bou0.Size = New Size(13, 15)
		PicBack2_0_0_R_Bou0.SizeMode = PictureBoxSizeMode.StretchImage
		PicBack2_0_0_R_Bou0.TabIndex = 16
		PicBack2_0_0_R_Bou0.TabStop = False
		PicBack2_0_0_R_Bou0.Visible = False
		'
		'PicBack2_0_0_L_Bou00
		'
		PicBack2_0_0_L_Bou00.Location = New Point(387, 32)
		PicBack2_0_0_L_Bou00.Margin = New Padding(3, 2, 3, 2)
		PicBack2_0_0_L_Bou00.Name = "PicBack2_0_0_L_Bou00"
		PicBack2_0_0_L_Bou00.Size = New Size(17, 15)
		PicBack2_0_0_L_Bou00.SizeMode = PictureBoxSizeMode.StretchImage
		PicBack2_0_0_L_Bou00.TabIndex = 17
		PicBack2_0_0_L_Bou00.TabStop = False
		PicBack2_0_0_L_Bou00.Visible = False
		'
		'PicBack2_0_0_R_Bou00
		'
		PicBack2_0_0_R_Bou00.Location = New Point(409, 32)
		PicBack2_0_0_R_Bou00.Margin = New Padding(3, 2, 3, 2)
		PicBack2_0_0_R_Bou00.Name = "PicBack2_0_0_R_Bou00"
		PicBack2_0_0_R_Bou00.Size = New Size(16, 15)
		PicBack2_0_0_R_Bou00.SizeMode = PictureBoxSizeMode.StretchImage
		PicBack2_0_0_R_Bou00.TabIndex = 18
		PicBack2_0_0_R_Bou00.TabStop = False
		PicBack2_0_0_R_Bou00.Visible = False
		'
		'PicBack2_0_0_L_Frm0
		'
		PicBack2_0_0_L_Frm0.Location = New Point(431, 32)
		PicBack2_0_0_L_Frm0.Margin = New Padding(3, 2, 3, 2)
		PicBack2_0_0_L_Frm0.Name = "PicBack2_0_0_L_Frm0"
		PicBack2_0_0_L_Frm0.Size = New Size(15, 15)
		PicBack2_0_0_L_Frm0.SizeMode = PictureBoxSizeMode.StretchImage
		PicBack2_0_0_L_Frm0.TabIndex = 19
		PicBack2_0_0_L_Frm0.TabStop = False
		PicBack2_0_0_L_Frm0.Visible = False
		'
		'PicBack2_0_0_R_Frm0
		'
		PicBack2_0_0_R_Frm0.Location = New Point(452, 32)
		PicBack2_0_0_R_Frm0.Margin = New Padding(3, 2, 3, 2)
		PicBack2_0_0_R_Frm0.Name = "PicBack2_0_0_R_Frm0"
		PicBack2_0_0_R_Frm0.Size = New Size(16, 15)
		PicBack2_0_0_R_Frm0.SizeMode = PictureBoxSizeMode.StretchImage
		PicBack2_0_0_R_Frm0.TabIndex = 20
		PicBack2_0_0_R_Frm0.TabStop = False
		PicBack2_0_0_R_Frm0.Visible = False
		'
		'PicShot1_1
		'
		PicShot1_1.Location = New Point(475, 32)
		PicShot1_1.Margin = New Padding(3, 2, 3, 2)
		PicShot1_1.Name = "PicShot1_1"
		PicShot1_1.Size = New Size(17, 15)
		PicShot1_1.SizeMode = PictureBoxSizeMode.StretchImage
		PicShot1_1.TabIndex = 21
		PicShot1_1.TabStop = False
		PicShot1_1.Visible = False
		'
		'PicShot1_2
		'
		PicShot1_2.Location = New Point(497, 32)
		PicShot1_2.Margin = New Padding(3, 2, 3, 2)
		PicShot1_2.Name = "PicShot1_2"
		PicShot1_2.Size = New Size(17, 15)
		PicShot1_2.SizeMode = PictureBoxSizeMode.StretchImage
		PicShot1_2.TabIndex = 22
		PicShot1_2.TabStop = False
		PicShot1_2.Visible = False
		'
		'PicShot1_1_Stf1_1
		'
		PicShot1_1_Stf1_1.Location = New Point(520, 32)
		PicShot1_1_Stf1_1.Margin = New Padding(3, 2, 3, 2)
		PicShot1_1_Stf1_1.Name = "PicShot1_1_Stf1_1"
		PicShot1_1_Stf1_1.Size = New Size(17, 15)
		PicShot1_1_Stf1_1.SizeMode = PictureBoxSizeMode.StretchImage
		PicShot1_1_Stf1_1.TabIndex = 23
		PicShot1_1_Stf1_1.TabStop = False
		PicShot1_1_Stf1_1.Visible = False
		'
		'PicShot2_1
		'
		PicShot2_1.Location = New Point(543, 32)
		PicShot2_1.Margin = New Padding(3, 2, 3, 2)
		PicShot2_1.Name = "PicShot2_1"
		PicShot2_1.Size = New Size(16, 15)
		PicShot2_1.SizeMode = PictureBoxSizeMode.StretchImage
		PicShot2_1.TabIndex = 24
		PicShot2_1.TabStop = False
		PicShot2_1.Visible = False
		'
		'PicShot2_2
		'
		PicShot2_2.Location = New Point(565, 32)
		PicShot2_2.Margin = New Padding(3, 2, 3, 2)
		PicShot2_2.Name = "PicShot2_2"
		PicShot2_2.Size = New Size(19, 15)
		PicShot2_2.SizeMode = PictureBoxSizeMode.StretchImage
		PicShot2_2.TabIndex = 25
		PicShot2_2.TabStop = False
		PicShot2_2.Visible = False
		'
		'PicShot2_1_Stf1_1
		'
		PicShot2_1_Stf1_1.Location = New Point(589, 32)
		PicShot2_1_Stf1_1.Margin = New Padding(3, 2, 3, 2)
		PicShot2_1_Stf1_1.Name = "PicShot2_1_Stf1_1"
		PicShot2_1_Stf1_1.Size = New Size(17, 15)
		PicShot2_1_Stf1_1.SizeMode = PictureBoxSizeMode.StretchImage
		PicShot2_1_Stf1_1.TabIndex = 26
		PicShot2_1_Stf1_1.TabStop = False
		PicShot2_1_Stf1_1.Visible = False
		'
		'PicShot3_1
		'
		PicShot3_1.Location = New Point(612, 32)
		PicShot3_1.Margin = New Padding(3, 2, 3, 2)
		PicShot3_1.Name = "PicShot3_1"
		PicShot3_1.Size = New Size(19, 15)
		PicShot3_1.SizeMode = PictureBoxSizeMode.StretchImage
		PicShot3_1.TabIndex = 27
		PicShot3_1.TabStop = False
		PicShot3_1.Visible = False
		'
		'PicShot3_2
		'
		PicShot3_2.Location = New Point(636, 32)
		PicShot3_2.Margin = New Padding(3, 2, 3, 2)
		PicShot3_2.Name = "PicShot3_2"
		PicShot3_2.Size = New Size(20, 15)
		PicShot3_2.SizeMode = PictureBoxSizeMode.StretchImage
		PicShot3_2.TabIndex = 28
		PicShot3_2.TabStop = False
		PicShot3_2.Visible = False
		'
		'PicShot3_1_Stf1_1
		'
		PicShot3_1_Stf1_1.Location = New Point(661, 32)
		PicShot3_1_Stf1_1.Margin = New Padding(3, 2, 3, 2)
		PicShot3_1_Stf1_1.Name = "PicShot3_1_Stf1_1"
		PicShot3_1_Stf1_1.Size = New Size(17, 15)
		PicShot3_1_Stf1_1.SizeMode = PictureBoxSizeMode.StretchImage
		PicShot3_1_Stf1_1.TabIndex = 29
		PicShot3_1_Stf1_1.TabStop = False
		PicShot3_1_Stf1_1.Visible = False
		'
		'PicZak1_1
		'
		PicZak1_1.Location = New Point(685, 32)
		PicZak1_1.Margin = New Padding(3, 2, 3, 2)
		PicZak1_1.Name = "PicZak1_1"
		PicZak1_1.Size = New Size(17, 15)
		PicZak1_1.SizeMode = PictureBoxSizeMode.StretchImage
		PicZak1_1.TabIndex = 30
		PicZak1_1.TabStop = False
		PicZak1_1.Visible = False
		'
		'PicZak1_1_Bkf00
		'
		PicZak1_1_Bkf00.Location = New Point(708, 32)
		PicZak1_1_Bkf00.Margin = New Padding(3, 2, 3, 2)
		PicZak1_1_Bkf00.Name = "PicZak1_1_Bkf00"
		PicZak1_1_Bkf00.Size = New Size(17, 15)
		PicZak1_1_Bkf00.SizeMode = PictureBoxSizeMode.StretchImage
		PicZak1_1_Bkf00.TabIndex = 31
		PicZak1_1_Bkf00.TabStop = False
		PicZak1_1_Bkf00.Visible = False
		'
		'PicZak2_1
		'
		PicZak2_1.Location = New Point(731, 32)
		PicZak2_1.Margin = New Padding(3, 2, 3, 2)
		PicZak2_1.Name = "PicZak2_1"
		PicZak2_1.Size = New Size(17, 15)
		PicZak2_1.SizeMode = PictureBoxSizeMode.StretchImage
		PicZak2_1.TabIndex = 32
		PicZak2_1.TabStop = False
		PicZak2_1.Visible = False
		'
		'PicMyshot1ygy
		'
		PicMyshot1ygy.Location = New Point(755, 32)
		PicMyshot1ygy.Margin = New Padding(3, 2, 3, 2)
		PicMyshot1ygy.Name = "PicMyshot1ygy"
		PicMyshot1ygy.Size = New Size(16, 15)
		PicMyshot1ygy.SizeMode = PictureBoxSizeMode.StretchImage
		PicMyshot1ygy.TabIndex = 33
		PicMyshot1ygy.TabStop = False
		PicMyshot1ygy.Visible = False
		'
		'PicHahenen_0_7
		'
		PicHahenen_0_7.Location = New Point(776, 32)
		PicHahenen_0_7.Margin = New Padding(3, 2, 3, 2)
		PicHahenen_0_7.Name = "PicHahenen_0_7"
		PicHahenen_0_7.Size = New Size(16, 15)
		PicHahenen_0_7.SizeMode = PictureBoxSizeMode.StretchImage
		PicHahenen_0_7.TabIndex = 34
		PicHahenen_0_7.TabStop = False
		PicHahenen_0_7.Visible = False
		'
		'PicZbak5b
		'
		PicZbak5b.Location = New Point(797, 32)
		PicZbak5b.Margin = New Padding(3, 2, 3, 2)
		PicZbak5b.Name = "PicZbak5b"
		PicZbak5b.Size = New Size(15, 15)
		PicZbak5b.SizeMode = PictureBoxSizeMode.StretchImage
		PicZbak5b.TabIndex = 35
		PicZbak5b.TabStop = False
		PicZbak5b.Visible = False
		'
		'PicZbak5b_y
		'
		PicZbak5b_y.Location = New Point(819, 32)
		PicZbak5b_y.Margin = New Padding(3, 2, 3, 2)
		PicZbak5b_y.Name = "PicZbak5b_y"
		PicZbak5b_y.Size = New Size(15, 15)
		PicZbak5b_y.SizeMode = PictureBoxSizeMode.StretchImage
		PicZbak5b_y.TabIndex = 36
		PicZbak5b_y.TabStop = False
		PicZbak5b_y.Visible = False
		'
		'PicZak2_1_Bkf00
		'
		PicZak2_1_Bkf00.Location = New Point(840, 32)
		PicZak2_1_Bkf00.Margin = New Padding(3, 2, 3, 2)
		PicZak2_1_Bkf00.Name = "PicZak2_1_Bkf00"
		PicZak2_1_Bkf00.Size = New Size(16, 15)
		PicZak2_1_Bkf00.SizeMode = PictureBoxSizeMode.StretchImage
		PicZak2_1_Bkf00.TabIndex = 37
		PicZak2_1_Bkf00.TabStop = False
		PicZak2_1_Bkf00.Visible = False
		'
		'PicScoreLineCg123
		'
		PicScoreLineCg123.Location = New Point(861, 32)
		PicScoreLineCg123.Margin = New Padding(3, 2, 3, 2)
		PicScoreLineCg123.Name = "PicScoreLineCg123"
		PicScoreLineCg123.Size = New Size(15, 15)
		PicScoreLineCg123.SizeMode = PictureBoxSizeMode.StretchImage
		PicScoreLineCg123.TabIndex = 38
		PicScoreLineCg123.TabStop = False
		PicScoreLineCg123.Visible = False
		'
		'PicJikiSuu123
		'
		PicJikiSuu123.Location = New Point(883, 32)
		PicJikiSuu123.Margin = New Padding(3, 2, 3, 2)
		PicJikiSuu123.Name = "PicJikiSuu123"
		PicJikiSuu123.Size = New Size(16, 15)
		PicJikiSuu123.SizeMode = PictureBoxSizeMode.StretchImage
		PicJikiSuu123.TabIndex = 39
		PicJikiSuu123.TabStop = False
		PicJikiSuu123.Visible = False
		'
		'PicZak1_1_Val00
		'
		PicZak1_1_Val00.Location = New Point(905, 32)
		PicZak1_1_Val00.Margin = New Padding(3, 2, 3, 2)
		PicZak1_1_Val00.Name = "PicZak1_1_Val00"
		PicZak1_1_Val00.Size = New Size(17, 15)
		PicZak1_1_Val00.SizeMode = PictureBoxSizeMode.StretchImage
		PicZak1_1_Val00.TabIndex = 40
		PicZak1_1_Val00.TabStop = False
		PicZak1_1_Val00.Visible = False
		'
		'PicZak2_1_Val00
		'
		PicZak2_1_Val00.Location = New Point(928, 32)
		PicZak2_1_Val00.Margin = New Padding(3, 2, 3, 2)
		PicZak2_1_Val00.Name = "PicZak2_1_Val00"
		PicZak2_1_Val00.Size = New Size(16, 15)
		PicZak2_1_Val00.SizeMode = PictureBoxSizeMode.StretchImage
		PicZak2_1_Val00.TabIndex = 41
		PicZak2_1_Val00.TabStop = False
		PicZak2_1_Val00.Visible = False
		'
		'PicZak2_1_Val01
		'
		PicZak2_1_Val01.Location = New Point(949, 32)
		PicZak2_1_Val01.Margin = New Padding(3, 2, 3, 2)
		PicZak2_1_Val01.Name = "PicZak2_1_Val01"
		PicZak2_1_Val01.Size = New Size(16, 15)
		PicZak2_1_Val01.SizeMode = PictureBoxSizeMode.StretchImage
		PicZak2_1_Val01.TabIndex = 42
		PicZak2_1_Val01.TabStop = False
		PicZak2_1_Val01.Visible = False
		'
		'PicZak3_1
		'
		PicZak3_1.Location = New Point(972, 32)
		PicZak3_1.Margin = New Padding(3, 2, 3, 2)
		PicZak3_1.Name = "PicZak3_1"
		PicZak3_1.Size = New Size(17, 15)
		PicZak3_1.SizeMode = PictureBoxSizeMode.StretchImage
		PicZak3_1.TabIndex = 43
		PicZak3_1.TabStop = False
		PicZak3_1.Visible = False
		'
		'PicZak3_2
		'
		PicZak3_2.Location = New Point(995, 32)
		PicZak3_2.Margin = New Padding(3, 2, 3, 2)
		PicZak3_2.Name = "PicZak3_2"
		PicZak3_2.Size = New Size(16, 15)
		PicZak3_2.SizeMode = PictureBoxSizeMode.StretchImage
		PicZak3_2.TabIndex = 44
		PicZak3_2.TabStop = False
		PicZak3_2.Visible = False
		'
		'PicZak3_1_Val00
		'
		PicZak3_1_Val00.Location = New Point(1017, 32)
		PicZak3_1_Val00.Margin = New Padding(3, 2, 3, 2)
		PicZak3_1_Val00.Name = "PicZak3_1_Val00"
		PicZak3_1_Val00.Size = New Size(16, 15)
		PicZak3_1_Val00.SizeMode = PictureBoxSizeMode.StretchImage
		PicZak3_1_Val00.TabIndex = 45
		PicZak3_1_Val00.TabStop = False
		PicZak3_1_Val00.Visible = False
		'
		'PicSt1_Tg0_0
		'
		PicSt1_Tg0_0.Location = New Point(1039, 32)
		PicSt1_Tg0_0.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_0.Name = "PicSt1_Tg0_0"
		PicSt1_Tg0_0.Size = New Size(19, 15)
		PicSt1_Tg0_0.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_0.TabIndex = 46
		PicSt1_Tg0_0.TabStop = False
		PicSt1_Tg0_0.Visible = False
		'
		'PicSt1_Tg0_1
		'
		PicSt1_Tg0_1.Location = New Point(1063, 32)
		PicSt1_Tg0_1.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_1.Name = "PicSt1_Tg0_1"
		PicSt1_Tg0_1.Size = New Size(17, 15)
		PicSt1_Tg0_1.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_1.TabIndex = 47
		PicSt1_Tg0_1.TabStop = False
		PicSt1_Tg0_1.Visible = False
		'
		'PicSt1_Tg0_2
		'
		PicSt1_Tg0_2.Location = New Point(1085, 32)
		PicSt1_Tg0_2.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_2.Name = "PicSt1_Tg0_2"
		PicSt1_Tg0_2.Size = New Size(16, 15)
		PicSt1_Tg0_2.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_2.TabIndex = 48
		PicSt1_Tg0_2.TabStop = False
		PicSt1_Tg0_2.Visible = False
		'
		'PicSt1_Tg0_3
		'
		PicSt1_Tg0_3.Location = New Point(1108, 32)
		PicSt1_Tg0_3.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_3.Name = "PicSt1_Tg0_3"
		PicSt1_Tg0_3.Size = New Size(17, 15)
		PicSt1_Tg0_3.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_3.TabIndex = 49
		PicSt1_Tg0_3.TabStop = False
		PicSt1_Tg0_3.Visible = False
		'
		'PicSt1_Tg0_4
		'
		PicSt1_Tg0_4.Location = New Point(1131, 32)
		PicSt1_Tg0_4.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_4.Name = "PicSt1_Tg0_4"
		PicSt1_Tg0_4.Size = New Size(15, 15)
		PicSt1_Tg0_4.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_4.TabIndex = 50
		PicSt1_Tg0_4.TabStop = False
		PicSt1_Tg0_4.Visible = False
		'
		'PicSt1_Tg0_5
		'
		PicSt1_Tg0_5.Location = New Point(1152, 32)
		PicSt1_Tg0_5.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_5.Name = "PicSt1_Tg0_5"
		PicSt1_Tg0_5.Size = New Size(15, 15)
		PicSt1_Tg0_5.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_5.TabIndex = 51
		PicSt1_Tg0_5.TabStop = False
		PicSt1_Tg0_5.Visible = False
		'
		'PicSt1_Tg0_6
		'
		PicSt1_Tg0_6.Location = New Point(1173, 32)
		PicSt1_Tg0_6.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_6.Name = "PicSt1_Tg0_6"
		PicSt1_Tg0_6.Size = New Size(16, 15)
		PicSt1_Tg0_6.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_6.TabIndex = 52
		PicSt1_Tg0_6.TabStop = False
		PicSt1_Tg0_6.Visible = False
		'
		'PicSt1_Tg0_7
		'
		PicSt1_Tg0_7.Location = New Point(1195, 32)
		PicSt1_Tg0_7.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_7.Name = "PicSt1_Tg0_7"
		PicSt1_Tg0_7.Size = New Size(15, 15)
		PicSt1_Tg0_7.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_7.TabIndex = 53
		PicSt1_Tg0_7.TabStop = False
		PicSt1_Tg0_7.Visible = False
		'
		'PicSt1_Tg0_0_Bkf00
		'
		PicSt1_Tg0_0_Bkf00.Location = New Point(1216, 32)
		PicSt1_Tg0_0_Bkf00.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_0_Bkf00.Name = "PicSt1_Tg0_0_Bkf00"
		PicSt1_Tg0_0_Bkf00.Size = New Size(16, 15)
		PicSt1_Tg0_0_Bkf00.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_0_Bkf00.TabIndex = 54
		PicSt1_Tg0_0_Bkf00.TabStop = False
		PicSt1_Tg0_0_Bkf00.Visible = False
		'
		'PicSt1_Tg0_5_Bkf00
		'
		PicSt1_Tg0_5_Bkf00.Location = New Point(1237, 32)
		PicSt1_Tg0_5_Bkf00.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_5_Bkf00.Name = "PicSt1_Tg0_5_Bkf00"
		PicSt1_Tg0_5_Bkf00.Size = New Size(15, 15)
		PicSt1_Tg0_5_Bkf00.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_5_Bkf00.TabIndex = 55
		PicSt1_Tg0_5_Bkf00.TabStop = False
		PicSt1_Tg0_5_Bkf00.Visible = False
		'
		'PicSt1_Tg0_5_Bkf01
		'
		PicSt1_Tg0_5_Bkf01.Location = New Point(1, 54)
		PicSt1_Tg0_5_Bkf01.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_5_Bkf01.Name = "PicSt1_Tg0_5_Bkf01"
		PicSt1_Tg0_5_Bkf01.Size = New Size(19, 15)
		PicSt1_Tg0_5_Bkf01.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_5_Bkf01.TabIndex = 56
		PicSt1_Tg0_5_Bkf01.TabStop = False
		PicSt1_Tg0_5_Bkf01.Visible = False
		'
		'PicSt1_Tg0_0_Bkf00_Ef00
		'
		PicSt1_Tg0_0_Bkf00_Ef00.Location = New Point(27, 54)
		PicSt1_Tg0_0_Bkf00_Ef00.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_0_Bkf00_Ef00.Name = "PicSt1_Tg0_0_Bkf00_Ef00"
		PicSt1_Tg0_0_Bkf00_Ef00.Size = New Size(20, 15)
		PicSt1_Tg0_0_Bkf00_Ef00.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_0_Bkf00_Ef00.TabIndex = 57
		PicSt1_Tg0_0_Bkf00_Ef00.TabStop = False
		PicSt1_Tg0_0_Bkf00_Ef00.Visible = False
		'
		'PicSt1_Tg0_1_Val00
		'
		PicSt1_Tg0_1_Val00.Location = New Point(52, 54)
		PicSt1_Tg0_1_Val00.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_1_Val00.Name = "PicSt1_Tg0_1_Val00"
		PicSt1_Tg0_1_Val00.Size = New Size(19, 15)
		PicSt1_Tg0_1_Val00.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_1_Val00.TabIndex = 58
		PicSt1_Tg0_1_Val00.TabStop = False
		PicSt1_Tg0_1_Val00.Visible = False
		'
		'PicSt1_Tg0_1_Val01
		'
		PicSt1_Tg0_1_Val01.Location = New Point(76, 54)
		PicSt1_Tg0_1_Val01.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_1_Val01.Name = "PicSt1_Tg0_1_Val01"
		PicSt1_Tg0_1_Val01.Size = New Size(19, 15)
		PicSt1_Tg0_1_Val01.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_1_Val01.TabIndex = 59
		PicSt1_Tg0_1_Val01.TabStop = False
		PicSt1_Tg0_1_Val01.Visible = False
		'
		'PicSt1_Tg0_2_Val00
		'
		PicSt1_Tg0_2_Val00.Location = New Point(100, 54)
		PicSt1_Tg0_2_Val00.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_2_Val00.Name = "PicSt1_Tg0_2_Val00"
		PicSt1_Tg0_2_Val00.Size = New Size(19, 15)
		PicSt1_Tg0_2_Val00.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_2_Val00.TabIndex = 60
		PicSt1_Tg0_2_Val00.TabStop = False
		PicSt1_Tg0_2_Val00.Visible = False
		'
		'PicSt1_Tg0_2_Val01
		'
		PicSt1_Tg0_2_Val01.Location = New Point(125, 54)
		PicSt1_Tg0_2_Val01.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_2_Val01.Name = "PicSt1_Tg0_2_Val01"
		PicSt1_Tg0_2_Val01.Size = New Size(17, 15)
		PicSt1_Tg0_2_Val01.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_2_Val01.TabIndex = 61
		PicSt1_Tg0_2_Val01.TabStop = False
		PicSt1_Tg0_2_Val01.Visible = False
		'
		'PicSt1_Tg0_5_Val00
		'
		PicSt1_Tg0_5_Val00.Location = New Point(148, 54)
		PicSt1_Tg0_5_Val00.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_5_Val00.Name = "PicSt1_Tg0_5_Val00"
		PicSt1_Tg0_5_Val00.Size = New Size(17, 15)
		PicSt1_Tg0_5_Val00.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_5_Val00.TabIndex = 62
		PicSt1_Tg0_5_Val00.TabStop = False
		PicSt1_Tg0_5_Val00.Visible = False
		'
		'PicSt1_Tg0_3_Val00
		'
		PicSt1_Tg0_3_Val00.Location = New Point(171, 54)
		PicSt1_Tg0_3_Val00.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_3_Val00.Name = "PicSt1_Tg0_3_Val00"
		PicSt1_Tg0_3_Val00.Size = New Size(16, 15)
		PicSt1_Tg0_3_Val00.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_3_Val00.TabIndex = 63
		PicSt1_Tg0_3_Val00.TabStop = False
		PicSt1_Tg0_3_Val00.Visible = False
		'
		'PicSt1_Tg0_7_Val00
		'
		PicSt1_Tg0_7_Val00.Location = New Point(193, 54)
		PicSt1_Tg0_7_Val00.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_7_Val00.Name = "PicSt1_Tg0_7_Val00"
		PicSt1_Tg0_7_Val00.Size = New Size(16, 15)
		PicSt1_Tg0_7_Val00.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_7_Val00.TabIndex = 64
		PicSt1_Tg0_7_Val00.TabStop = False
		PicSt1_Tg0_7_Val00.Visible = False
		'
		'PicZak1_1_Val01
		'
		PicZak1_1_Val01.Location = New Point(215, 54)
		PicZak1_1_Val01.Margin = New Padding(3, 2, 3, 2)
		PicZak1_1_Val01.Name = "PicZak1_1_Val01"
		PicZak1_1_Val01.Size = New Size(16, 15)
		PicZak1_1_Val01.SizeMode = PictureBoxSizeMode.StretchImage
		PicZak1_1_Val01.TabIndex = 65
		PicZak1_1_Val01.TabStop = False
		PicZak1_1_Val01.Visible = False
		'
		'PicSt1_Tg0_5_Val01
		'
		PicSt1_Tg0_5_Val01.Location = New Point(237, 54)
		PicSt1_Tg0_5_Val01.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Tg0_5_Val01.Name = "PicSt1_Tg0_5_Val01"
		PicSt1_Tg0_5_Val01.Size = New Size(15, 15)
		PicSt1_Tg0_5_Val01.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Tg0_5_Val01.TabIndex = 66
		PicSt1_Tg0_5_Val01.TabStop = False
		PicSt1_Tg0_5_Val01.Visible = False
		'
		'PicSt1_Fbs0_0
		'
		PicSt1_Fbs0_0.Location = New Point(259, 54)
		PicSt1_Fbs0_0.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Fbs0_0.Name = "PicSt1_Fbs0_0"
		PicSt1_Fbs0_0.Size = New Size(16, 15)
		PicSt1_Fbs0_0.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Fbs0_0.TabIndex = 67
		PicSt1_Fbs0_0.TabStop = False
		PicSt1_Fbs0_0.Visible = False
		'
		'PicSt1_Fbs0_1
		'
		PicSt1_Fbs0_1.Location = New Point(280, 54)
		PicSt1_Fbs0_1.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Fbs0_1.Name = "PicSt1_Fbs0_1"
		PicSt1_Fbs0_1.Size = New Size(15, 15)
		PicSt1_Fbs0_1.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Fbs0_1.TabIndex = 68
		PicSt1_Fbs0_1.TabStop = False
		PicSt1_Fbs0_1.Visible = False
		'
		'PicSt1_Fbs0_2
		'
		PicSt1_Fbs0_2.Location = New Point(301, 54)
		PicSt1_Fbs0_2.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Fbs0_2.Name = "PicSt1_Fbs0_2"
		PicSt1_Fbs0_2.Size = New Size(16, 15)
		PicSt1_Fbs0_2.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Fbs0_2.TabIndex = 69
		PicSt1_Fbs0_2.TabStop = False
		PicSt1_Fbs0_2.Visible = False
		'
		'PicSt1_Fbs0_3
		'
		PicSt1_Fbs0_3.Location = New Point(323, 54)
		PicSt1_Fbs0_3.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Fbs0_3.Name = "PicSt1_Fbs0_3"
		PicSt1_Fbs0_3.Size = New Size(15, 15)
		PicSt1_Fbs0_3.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Fbs0_3.TabIndex = 70
		PicSt1_Fbs0_3.TabStop = False
		PicSt1_Fbs0_3.Visible = False
		'
		'PicSt1_Fbs0_4
		'
		PicSt1_Fbs0_4.Location = New Point(344, 54)
		PicSt1_Fbs0_4.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Fbs0_4.Name = "PicSt1_Fbs0_4"
		PicSt1_Fbs0_4.Size = New Size(16, 15)
		PicSt1_Fbs0_4.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Fbs0_4.TabIndex = 71
		PicSt1_Fbs0_4.TabStop = False
		PicSt1_Fbs0_4.Visible = False
		'
		'PicSt1_Fbs0_5
		'
		PicSt1_Fbs0_5.Location = New Point(365, 54)
		PicSt1_Fbs0_5.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Fbs0_5.Name = "PicSt1_Fbs0_5"
		PicSt1_Fbs0_5.Size = New Size(13, 15)
		PicSt1_Fbs0_5.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Fbs0_5.TabIndex = 72
		PicSt1_Fbs0_5.TabStop = False
		PicSt1_Fbs0_5.Visible = False
		'
		'PicSt1_Fbs0_7
		'
		PicSt1_Fbs0_7.Location = New Point(387, 54)
		PicSt1_Fbs0_7.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Fbs0_7.Name = "PicSt1_Fbs0_7"
		PicSt1_Fbs0_7.Size = New Size(17, 15)
		PicSt1_Fbs0_7.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Fbs0_7.TabIndex = 73
		PicSt1_Fbs0_7.TabStop = False
		PicSt1_Fbs0_7.Visible = False
		'
		'PicSt1_Fbs0_6
		'
		PicSt1_Fbs0_6.Location = New Point(409, 54)
		PicSt1_Fbs0_6.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Fbs0_6.Name = "PicSt1_Fbs0_6"
		PicSt1_Fbs0_6.Size = New Size(16, 15)
		PicSt1_Fbs0_6.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Fbs0_6.TabIndex = 74
		PicSt1_Fbs0_6.TabStop = False
		PicSt1_Fbs0_6.Visible = False
		'
		'PicSt1_Fbs0_8
		'
		PicSt1_Fbs0_8.Location = New Point(431, 54)
		PicSt1_Fbs0_8.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Fbs0_8.Name = "PicSt1_Fbs0_8"
		PicSt1_Fbs0_8.Size = New Size(15, 15)
		PicSt1_Fbs0_8.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Fbs0_8.TabIndex = 75
		PicSt1_Fbs0_8.TabStop = False
		PicSt1_Fbs0_8.Visible = False
		'
		'PicSt1_Fbs0_9
		'
		PicSt1_Fbs0_9.Location = New Point(452, 54)
		PicSt1_Fbs0_9.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Fbs0_9.Name = "PicSt1_Fbs0_9"
		PicSt1_Fbs0_9.Size = New Size(16, 15)
		PicSt1_Fbs0_9.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Fbs0_9.TabIndex = 76
		PicSt1_Fbs0_9.TabStop = False
		PicSt1_Fbs0_9.Visible = False
		'
		'PicSt1_Fbs0_0_Bkf00
		'
		PicSt1_Fbs0_0_Bkf00.Location = New Point(475, 54)
		PicSt1_Fbs0_0_Bkf00.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Fbs0_0_Bkf00.Name = "PicSt1_Fbs0_0_Bkf00"
		PicSt1_Fbs0_0_Bkf00.Size = New Size(17, 15)
		PicSt1_Fbs0_0_Bkf00.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Fbs0_0_Bkf00.TabIndex = 77
		PicSt1_Fbs0_0_Bkf00.TabStop = False
		PicSt1_Fbs0_0_Bkf00.Visible = False
		'
		'PicSt1_Fbs0_4_Bkf00
		'
		PicSt1_Fbs0_4_Bkf00.Location = New Point(497, 54)
		PicSt1_Fbs0_4_Bkf00.Margin = New Padding(3, 2, 3, 2)
		PicSt1_Fbs0_4_Bkf00.Name = "PicSt1_Fbs0_4_Bkf00"
		PicSt1_Fbs0_4_Bkf00.Size = New Size(17, 15)
		PicSt1_Fbs0_4_Bkf00.SizeMode = PictureBoxSizeMode.StretchImage
		PicSt1_Fbs0_4_Bkf00.TabIndex = 78
		PicSt1_Fbs0_4_Bkf00.TabStop = False

	End Sub
#End Region
End Class
