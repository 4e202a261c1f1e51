' Draws every active enemy slot from 0 to 56 onto a supplied bitmap during background 2, and runs
' the countdown that retires slots whose BonBon value is positive. Each slot is read from parallel
' ch_Teki1_1_* arrays indexed by i. The index range picks the sprite layout. Some ranges hand off
' to DisplayPtnKaitenHou0_0_0 or Display_Ptn_Teki_56_No2. Others call Teki1_1_Kaihei2_6 or
' Teki1_1_Kaihei2_8 first and then compose several images from Px, Py, the Rt1_* spreads and
' BkfCnt1_1. With Option Strict Off, mixed Double expressions passed to Point and DrawImage are
' converted to Integer implicitly, rounding halves to even.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    	
	Public Sub DisplayTeki_0_56_St2(ByVal CanvasWork As Bitmap)
		' gw is disposed at End Using and is only used for unrotated draws. Rotated parts get
		' their own Graphics on the same bitmap, so gw's transform stays the identity for every
		' later draw in the loop.
		Using gw As Graphics = Graphics.FromImage(CanvasWork)
		
		' For any other background the method draws nothing and does not advance the countdown, so
		' slots waiting to be retired stay as they are.
		If m_Back_No = 2 Then
			
			Dim i As Integer
			' Index 55 falls in none of the drawing ranges below, so it draws nothing, but it
			' still takes part in the countdown.
			For i = 0 To 56 '..56Ňą÷
				If ch_Teki1_1_Active(i) = 1 Then
					If ch_Teki1_1_BonBon(i) = 0 Then
						
						If i >= 0 And i <= 5 Then
							If m_Back_No = 2 Then
								Dim G As System.Drawing.Graphics
								Dim Mtx2 As New System.Drawing.Drawing2D.Matrix
								
								' The sprite turns about its 30x30 centre offset (Px+15, Py+15) by
								' Mr1_1 minus 90 degrees. For example, Mr1_1 = 90 gives no
								' rotation.
								Mtx2.RotateAt((-90 + ch_Teki1_1_Mr1_1(i)), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
								G = System.Drawing.Graphics.FromImage(CanvasWork)
								G.Transform = Mtx2
								
								' The 42x60 source is squeezed to 42 wide and 6*BkfCnt1_1 high,
								' and its top edge moves up as it grows, so the bottom stays at
								' Py-4. BkfCnt1_1 = 3 gives a strip 18 high whose top is at Py-22.
								' The strip is drawn before the body so the body overlaps it.
								G.DrawImage(PicSt2_Zak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 6, ch_Teki1_1_Py(i) - 10 + 6 - (6) * ch_Teki1_1_BkfCnt1_1(i)), New Size(42, (6) * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(42, 60)), GraphicsUnit.Pixel)
								
								G.DrawImage(PicSt2_Zak1_0.Image, ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 10, 50, 50)
								
								Mtx2.Dispose()
								G.Dispose()
							End If
						End If
						If i = 6 Or i = 11 Then
							If m_Back_No = 2 Then
								
								' Indices 6, 7, 8, 9, 10 and 11 all pass an angle of 0 to the same
								' call, so the three separate tests give the same result.
								DisplayPtnKaitenHou0_0_0(CanvasWork, i, 0)
								
							End If
						End If
						If i = 7 Or i = 9 Then
							If m_Back_No = 2 Then
								
								DisplayPtnKaitenHou0_0_0(CanvasWork, i, 0)
								
							End If
						End If
						If i = 8 Or i = 10 Then
							If m_Back_No = 2 Then
								
								DisplayPtnKaitenHou0_0_0(CanvasWork, i, 0)
								
							End If
						End If
						If i >= 12 And i <= 14 Or i >= 25 And i <= 36 Then
							If m_Back_No = 2 Then
								
								DisplayPtnKaitenHou0_0_0(CanvasWork, i, 0)
								
							End If
						End If
						If i >= 15 And i <= 19 Then
							If m_Back_No = 2 Then
								
								' Indices 15 to 19 pass -90 and indices 20 to 24 pass 90, so these
								' two groups are drawn turned a quarter turn in opposite
								' directions.
								DisplayPtnKaitenHou0_0_0(CanvasWork, i, -90)
								
							End If
						End If
						If i >= 20 And i <= 24 Then
							If m_Back_No = 2 Then
								
								DisplayPtnKaitenHou0_0_0(CanvasWork, i, 90)
								
							End If
						End If
						If i >= 37 And i <= 40 Then
							
							If m_Back_No = 2 Then
								' Teki1_1_Kaihei2_6 is called before any drawing, so the Rt1_* and
								' BkfCnt1_1 values it may update are the ones used for this
								' frame's positions.
								Teki1_1_Kaihei2_6(i)
								
								gw.DrawImage(PicSt2_Tg0_1.Image, ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 15 + 16, 50, 60)
								
								' The two lower side pieces sit 25 + 0.5*Rt1_2 pixels either side
								' of the centre piece. Rt1_2 = 20 puts the left one at Px-45 and
								' the right one at Px+25, 29 pixels lower than the centre.
								gw.DrawImage(PicSt2_Tg0_1.Image, CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 + 16 + 29, 50, 60)
								
								gw.DrawImage(PicSt2_Tg0_1.Image, CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 + 16 + 29, 50, 60)
								
								' The strip's bottom edge is fixed at Py and it grows upward by 4
								' pixels per BkfCnt1_1. Drawing order matters: each strip goes
								' down before the body image that covers its base.
								gw.DrawImage(PicSt2_Tg0_0_Bkf00.Image, ch_Teki1_1_Px(i) + 5, ch_Teki1_1_Py(i) - 15 + 15 - (4) * ch_Teki1_1_BkfCnt1_1(i), 20, (4) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Tg0_0.Image, ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 15, 50, 60)
								
								gw.DrawImage(PicSt2_Tg0_0_Bkf01.Image, CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(i) + 15 + 10), ch_Teki1_1_Py(i) - 15 - 25 + 9 - (8) * ch_Teki1_1_BkfCnt1_1(i), 20, (8) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Tg0_0.Image, CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 - 25, 50, 60)
								
								gw.DrawImage(PicSt2_Tg0_0_Bkf01.Image, CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(i) + 15 - 10), ch_Teki1_1_Py(i) - 15 - 25 + 9 - (8) * ch_Teki1_1_BkfCnt1_1(i), 20, (8) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Tg0_0.Image, CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 - 25, 50, 60)
								
								' The outer pieces spread by 0.5*Rt1_2 + 2.8*Rt1_3. Rt1_2 = 10 and
								' Rt1_3 = 5 give a spread of 19, placing the left image at Px-84
								' and the right at Px+34. The strip is offset 20 into the 80-wide
								' image.
								gw.DrawImage(PicSt2_Tg0_2_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 25 - 40 - 0.5 * ch_Teki1_1_Rt1_2(i) - 2.8 * ch_Teki1_1_Rt1_3(i) + 20), ch_Teki1_1_Py(i) - 15 - 25 - 49 + 29 - (13) * ch_Teki1_1_BkfCnt1_1(i), 40, (13) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Tg0_2.Image, CInt(ch_Teki1_1_Px(i) - 25 - 40 - 0.5 * ch_Teki1_1_Rt1_2(i) - 2.8 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 15 - 25 - 49, 80, 120)
								
								gw.DrawImage(PicSt2_Tg0_2_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 25 + 40 + 0.5 * ch_Teki1_1_Rt1_2(i) + 2.8 * ch_Teki1_1_Rt1_3(i) + 20), ch_Teki1_1_Py(i) - 15 - 25 - 49 + 29 - (13) * ch_Teki1_1_BkfCnt1_1(i), 40, (13) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Tg0_2.Image, CInt(ch_Teki1_1_Px(i) - 25 + 40 + 0.5 * ch_Teki1_1_Rt1_2(i) + 2.8 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 15 - 25 - 49, 80, 120)
								
							End If
						End If
						If i >= 41 And i <= 44 Then
							If m_Back_No = 2 Then
								Teki1_1_Kaihei2_6(i)
								
								gw.DrawImage(PicSt2_Tg0_1.Image, ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 15 + 16, 50, 60)
								
								gw.DrawImage(PicSt2_Tg0_1.Image, CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 + 16 + 29, 50, 60)
								
								gw.DrawImage(PicSt2_Tg0_1.Image, CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 + 16 + 29, 50, 60)
								
								gw.DrawImage(PicSt2_Tg1_0_Bkf00.Image, ch_Teki1_1_Px(i) + 6, ch_Teki1_1_Py(i) - 15 + 15 - (6) * ch_Teki1_1_BkfCnt1_1(i), 18, (6) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Tg0_0.Image, ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 15, 50, 60)
								
								gw.DrawImage(PicSt2_Tg1_0_Bkf01.Image, CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(i) + 17 + 11), ch_Teki1_1_Py(i) - 15 - 25 + 9 - (8) * ch_Teki1_1_BkfCnt1_1(i), 16, (8) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Tg0_0.Image, CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 - 25, 50, 60)
								
								gw.DrawImage(PicSt2_Tg1_0_Bkf01.Image, CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(i) + 17 - 9), ch_Teki1_1_Py(i) - 15 - 25 + 9 - (8) * ch_Teki1_1_BkfCnt1_1(i), 16, (8) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Tg0_0.Image, CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 - 25, 50, 60)
								
								' Indices 41 to 44 add a third spread term, 3.3*Rt1_4, for the two
								' 180x70 wing images. The left one uses PicSt2_Tg0_3 and the right
								' one PicSt2_Tg0_4, so the pair is not a mirrored copy of one
								' image.
								gw.DrawImage(PicSt2_Tg0_3.Image, CInt(ch_Teki1_1_Px(i) - 75 - 90 - 0.5 * ch_Teki1_1_Rt1_2(i) - 2.8 * ch_Teki1_1_Rt1_3(i) - 3.3 * ch_Teki1_1_Rt1_4(i)), ch_Teki1_1_Py(i) - 15 - 25 - 49 + 68, 180, 70)
								
								gw.DrawImage(PicSt2_Tg0_4.Image, CInt(ch_Teki1_1_Px(i) - 75 + 90 + 0.5 * ch_Teki1_1_Rt1_2(i) + 2.8 * ch_Teki1_1_Rt1_3(i) + 3.3 * ch_Teki1_1_Rt1_4(i)), ch_Teki1_1_Py(i) - 15 - 25 - 49 + 68, 180, 70)
								
								' This layout matches the 37 to 40 group, but its strip is 50 wide
								' and grows 18 pixels per BkfCnt1_1 instead of 40 wide and 13
								' pixels.
								gw.DrawImage(PicSt2_Tg1_2_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 25 - 40 - 0.5 * ch_Teki1_1_Rt1_2(i) - 2.8 * ch_Teki1_1_Rt1_3(i) + 15), ch_Teki1_1_Py(i) - 15 - 25 - 49 + 29 - (18) * ch_Teki1_1_BkfCnt1_1(i), 50, (18) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Tg0_2.Image, CInt(ch_Teki1_1_Px(i) - 25 - 40 - 0.5 * ch_Teki1_1_Rt1_2(i) - 2.8 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 15 - 25 - 49, 80, 120)
								
								gw.DrawImage(PicSt2_Tg1_2_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 25 + 40 + 0.5 * ch_Teki1_1_Rt1_2(i) + 2.8 * ch_Teki1_1_Rt1_3(i) + 15), ch_Teki1_1_Py(i) - 15 - 25 - 49 + 29 - (18) * ch_Teki1_1_BkfCnt1_1(i), 50, (18) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Tg0_2.Image, CInt(ch_Teki1_1_Px(i) - 25 + 40 + 0.5 * ch_Teki1_1_Rt1_2(i) + 2.8 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 15 - 25 - 49, 80, 120)
								
							End If
						End If
						
						If i >= 45 And i <= 47 Then
							
							If m_Back_No = 2 Then
								Dim Mtx4 As New System.Drawing.Drawing2D.Matrix
								Teki1_1_Kaihei2_6(i)
								
								' The 22-wide strip's bottom edge is fixed at Py-1, and it grows 5
								' pixels per BkfCnt1_1.
								gw.DrawImage(PicSt2_Hou1_0_Bkf00.Image, ch_Teki1_1_Px(i) + 4, ch_Teki1_1_Py(i) - 15 + 14 - (5) * ch_Teki1_1_BkfCnt1_1(i), 22, (5) * ch_Teki1_1_BkfCnt1_1(i))
								
								Dim G As System.Drawing.Graphics
								Mtx4.RotateAt(-16, New Point(ch_Teki1_1_Px(i) - 10 - 20 - 0.6 * ch_Teki1_1_Rt1_2(i) + 13 + 12, ch_Teki1_1_Py(i) - 15 - 19 + 18))
								G = System.Drawing.Graphics.FromImage(CanvasWork)
								G.Transform = Mtx4
								G.DrawImage(PicSt2_Hou1_0_Bkf01.Image, CInt(ch_Teki1_1_Px(i) - 10 - 20 - 0.6 * ch_Teki1_1_Rt1_2(i) + 13), ch_Teki1_1_Py(i) - 15 - 19 + 18 - (12) * ch_Teki1_1_BkfCnt1_1(i), 24, (12) * ch_Teki1_1_BkfCnt1_1(i))
								
								Dim Mtx1 As New System.Drawing.Drawing2D.Matrix
								
								Dim G1 As System.Drawing.Graphics
								Mtx1.RotateAt(16, New Point(ch_Teki1_1_Px(i) - 10 - 20 - 0.6 * ch_Teki1_1_Rt1_2(i) + 13 + 12, ch_Teki1_1_Py(i) - 15 - 19 + 18))
								G1 = System.Drawing.Graphics.FromImage(CanvasWork)
								G1.Transform = Mtx1
								G1.DrawImage(PicSt2_Hou1_0_Bkf01.Image, CInt(ch_Teki1_1_Px(i) - 10 - 20 - 0.6 * ch_Teki1_1_Rt1_2(i) + 13), ch_Teki1_1_Py(i) - 15 - 19 + 18 - (12) * ch_Teki1_1_BkfCnt1_1(i), 24, (12) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Hou1_0_Bkf01.Image, CInt(ch_Teki1_1_Px(i) - 10 - 20 - 0.6 * ch_Teki1_1_Rt1_2(i) + 13), ch_Teki1_1_Py(i) - 15 - 19 + 18 - (12) * ch_Teki1_1_BkfCnt1_1(i), 24, (12) * ch_Teki1_1_BkfCnt1_1(i))
								
								' The left body is drawn after its three strips so it covers their
								' shared base.
								gw.DrawImage(PicSt2_Hou1_0.Image, CInt(ch_Teki1_1_Px(i) - 10 - 20 - 0.6 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 - 19, 50, 60)
								
								Dim Mtx3 As New System.Drawing.Drawing2D.Matrix
								
								Dim G3 As System.Drawing.Graphics
								' The right side repeats the left fan, mirrored by the same 20 +
								' 0.6*Rt1_2 offset, with its pivot at that strip's bottom centre.
								Mtx3.RotateAt(16, New Point(ch_Teki1_1_Px(i) - 10 + 20 + 0.6 * ch_Teki1_1_Rt1_2(i) + 13 + 12, ch_Teki1_1_Py(i) - 15 - 19 + 18))
								G3 = System.Drawing.Graphics.FromImage(CanvasWork)
								G3.Transform = Mtx3
								G3.DrawImage(PicSt2_Hou1_0_Bkf01.Image, CInt(ch_Teki1_1_Px(i) - 10 + 20 + 0.6 * ch_Teki1_1_Rt1_2(i) + 13), ch_Teki1_1_Py(i) - 15 - 19 + 18 - (12) * ch_Teki1_1_BkfCnt1_1(i), 24, (12) * ch_Teki1_1_BkfCnt1_1(i))
								
								Dim Mtx2 As New System.Drawing.Drawing2D.Matrix
								
								Dim G2 As System.Drawing.Graphics
								Mtx2.RotateAt(-16, New Point(ch_Teki1_1_Px(i) - 10 + 20 + 0.6 * ch_Teki1_1_Rt1_2(i) + 13 + 12, ch_Teki1_1_Py(i) - 15 - 19 + 18))
								G2 = System.Drawing.Graphics.FromImage(CanvasWork)
								G2.Transform = Mtx2
								G2.DrawImage(PicSt2_Hou1_0_Bkf01.Image, CInt(ch_Teki1_1_Px(i) - 10 + 20 + 0.6 * ch_Teki1_1_Rt1_2(i) + 13), ch_Teki1_1_Py(i) - 15 - 19 + 18 - (12) * ch_Teki1_1_BkfCnt1_1(i), 24, (12) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Hou1_0_Bkf01.Image, CInt(ch_Teki1_1_Px(i) - 10 + 20 + 0.6 * ch_Teki1_1_Rt1_2(i) + 13), ch_Teki1_1_Py(i) - 15 - 19 + 18 - (12) * ch_Teki1_1_BkfCnt1_1(i), 24, (12) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Hou1_0.Image, CInt(ch_Teki1_1_Px(i) - 10 + 20 + 0.6 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 - 19, 50, 60)
								
								' The barrel image jitters upward by 0 to 11 pixels only while Py
								' lies between 120 and Field_Height - 120. Outside that band it is drawn
								' steady.
								If ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= Field_Height - 120 Then
									
									Dim Rnd As New System.Random
									gw.DrawImage(PicSt2_Hou1_1.Image, ch_Teki1_1_Px(i) - 6, ch_Teki1_1_Py(i) - 15 + 31 - Rnd.Next(12), 42, 74)
								Else
									gw.DrawImage(PicSt2_Hou1_1.Image, ch_Teki1_1_Px(i) - 6, ch_Teki1_1_Py(i) - 15 + 31, 42, 74)
								End If
								' The centre body is drawn last, over the barrel image, so the
								' barrel's upper part stays hidden behind it.
								gw.DrawImage(PicSt2_Hou1_0.Image, ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 15, 50, 60)
								
								' Four extra Graphics objects and their matrices are released
								' here, after all the drawing above.
								Mtx4.Dispose()
								G.Dispose()
								Mtx1.Dispose()
								G1.Dispose()
								Mtx3.Dispose()
								G3.Dispose()
								Mtx2.Dispose()
								G2.Dispose()
							End If
						End If
						
						If i >= 48 And i <= 54 Then
							
							If m_Back_No = 2 Then
								
								Teki1_1_Kaihei2_6(i)
								
								gw.DrawImage(PicSt2_Hou1_0_Bkf00.Image, ch_Teki1_1_Px(i) + 4, ch_Teki1_1_Py(i) - 15 + 14 - (5) * ch_Teki1_1_BkfCnt1_1(i), 22, (5) * ch_Teki1_1_BkfCnt1_1(i))
								
								' The two 30x120 images sit 15 + 0.3*Rt1_2 pixels either side of
								' Px, with their top at Py-147.
								gw.DrawImage(PicSt2_Hou1_3.Image, CInt(ch_Teki1_1_Px(i) - 15 - 0.3 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 - 19 - 113, 30, 120)
								
								gw.DrawImage(PicSt2_Hou1_3.Image, CInt(ch_Teki1_1_Px(i) + 15 + 0.3 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 - 19 - 113, 30, 120)
								
								' These strips keep their bottom at Py-36 and grow 7 pixels per
								' BkfCnt1_1. Each is placed 3 pixels into its 30-wide
								' PicSt2_Hou1_2 image, whose position spreads by 0.6*Rt1_2 +
								' 2.7*Rt1_3.
								gw.DrawImage(PicSt2_Hou1_2_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 10 - 20 - 0.6 * ch_Teki1_1_Rt1_2(i) + 10 - 2.7 * ch_Teki1_1_Rt1_3(i) + 3), ch_Teki1_1_Py(i) - 15 - 19 - 32 + 30 - (7) * ch_Teki1_1_BkfCnt1_1(i), 24, (7) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Hou1_2.Image, CInt(ch_Teki1_1_Px(i) - 10 - 20 - 0.6 * ch_Teki1_1_Rt1_2(i) + 10 - 2.7 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 15 - 19 - 32, 30, 120)
								
								gw.DrawImage(PicSt2_Hou1_2_Bkf00.Image, CInt(ch_Teki1_1_Px(i) - 10 + 20 + 0.6 * ch_Teki1_1_Rt1_2(i) + 10 + 2.7 * ch_Teki1_1_Rt1_3(i) + 3), ch_Teki1_1_Py(i) - 15 - 19 - 32 + 30 - (7) * ch_Teki1_1_BkfCnt1_1(i), 24, (7) * ch_Teki1_1_BkfCnt1_1(i))
								
								gw.DrawImage(PicSt2_Hou1_2.Image, CInt(ch_Teki1_1_Px(i) - 10 + 20 + 0.6 * ch_Teki1_1_Rt1_2(i) + 10 + 2.7 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 15 - 19 - 32, 30, 120)
								
								gw.DrawImage(PicSt2_Hou1_0.Image, CInt(ch_Teki1_1_Px(i) - 10 - 20 - 0.6 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 - 19, 50, 60)
								
								gw.DrawImage(PicSt2_Hou1_0.Image, CInt(ch_Teki1_1_Px(i) - 10 + 20 + 0.6 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 - 19, 50, 60)
								
								If ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= Field_Height - 120 Then
									
									Dim Rnd As New System.Random
									gw.DrawImage(PicSt2_Hou1_1.Image, ch_Teki1_1_Px(i) - 6, ch_Teki1_1_Py(i) - 15 + 31 - Rnd.Next(12), 42, 74)
								Else
									gw.DrawImage(PicSt2_Hou1_1.Image, ch_Teki1_1_Px(i) - 6, ch_Teki1_1_Py(i) - 15 + 31, 42, 74)
								End If
								gw.DrawImage(PicSt2_Hou1_0.Image, ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 15, 50, 60)
								
							End If
						End If
						
						If i = 56 Then
							
							If m_Back_No = 2 Then
								
								' Slot 56 uses Teki1_1_Kaihei2_8 rather than Teki1_1_Kaihei2_6,
								' and draws through its own routine.
								Teki1_1_Kaihei2_8(i)
								
								Display_Ptn_Teki_56_No2(CanvasWork, i)
								
							End If
						End If
						
					End If
					
					' This test is separate from the drawing branch above, so a slot with a
					' positive BonBon draws nothing here and only runs the countdown.
					If ch_Teki1_1_BonBon(i) > 0 Then
						
						' Clearing Dx and Dy stops the slot from moving while the countdown runs.
						ch_Teki1_1_Dx(i) = 0
						ch_Teki1_1_Dy(i) = 0
						ch_Teki1_1_BonBon_Cnt(i) += 1
						' BonBon_Cnt rises by one on each call, so a slot that starts at 0 is
						' retired on its 22nd call.
						If ch_Teki1_1_BonBon_Cnt(i) >= 22 Then
							
							' The slot is moved to this fixed position when it is retired.
							ch_Teki1_1_Px(i) = 3550
							ch_Teki1_1_Py(i) = (Field_Width - 30) / 2 + WG
							
							If m_Back_No >= 1 And m_Back_No <= 7 Then
								If i >= 0 And i <= 9 Then
									
									' Only slots 0 to 9 have their Mrt1_1 and Mr1_1 values set
									' back to 0.
									ch_Teki1_1_Mrt1_1(i) = 0
									ch_Teki1_1_Mr1_1(i) = 0
									
								End If
							End If
							
							' Setting the count to 23 and clearing BonBon and Active means the
							' slot is skipped on later calls until other code reactivates it.
							ch_Teki1_1_BonBon_Cnt(i) = 23
							ch_Teki1_1_BonBon(i) = 0
							ch_Teki1_1_Active(i) = 0
							
							' The score gain grows with the slot index and is multiplied by
							' m_Jiki_No and m_Back_No. For i = 10, m_Jiki_No = 1 and m_Back_No =
							' 2, the gain is ((12*2)+32)*1*2 = 112.
							m_Score += (((2 + i) * 2 + 32) * m_Jiki_No * m_Back_No)
							
							' m_Gekituisuu goes up once per retired slot, at the same moment the
							' score is added.
							m_Gekituisuu += 1
							
						End If
					End If
				End If
			Next 
			
		End If
		
		End Using
	End Sub
End Class
