' Draws background layers onto a work bitmap and advances the player ship's state once per frame.
' DisplayBack1_1 picks a base image and overlay layers by m_Back_No and calls the Ptn_DrawBack
' helpers in order, so later layers are painted over earlier ones. DisplayBack1_2 draws one extra
' layer for stage 5 by itself. InitJiki1_1 resets the ship's fields. MoveJiki1_1 scripts the entry
' by m_GameTime, applies Dx/Dy, clamps the position, and steps the counters that the life count
' m_Jiki_Suu depends on.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
#Region "Back"
#Region "Ptn"
#Region "Ptn#0"
	''' <summary>
	''' Tiles each image as four 110x360 strips stacked from Py+63-720 down to Py+63+720,
	''' alternating the source's top and bottom halves, so each source image must be at least 720 px
	''' tall.
	''' </summary>
	Public Sub Ptn_DrawBack0_0_2_L_R_Frm0(ByVal CanvasWork As Bitmap, ByVal Img1 As Image, ByVal Img2 As Image)
		Dim cvs As Graphics = Graphics.FromImage(CanvasWork)
		cvs.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_2_Px + 41, ch_Back0_0_2_Py + 28 + 35 - 720), New Size(110, 360)), New Rectangle(New Point(0, 0), New Size(110, 360)), GraphicsUnit.Pixel)
		cvs.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_2_Px + 41, ch_Back0_0_2_Py + 28 + 35 - 360), New Size(110, 360)), New Rectangle(New Point(0, 360), New Size(110, 360)), GraphicsUnit.Pixel)
		cvs.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_2_Px + 41, ch_Back0_0_2_Py + 28 + 35), New Size(110, 360)), New Rectangle(New Point(0, 0), New Size(110, 360)), GraphicsUnit.Pixel)
		cvs.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_2_Px + 41, ch_Back0_0_2_Py + 28 + 35 + 360), New Size(110, 360)), New Rectangle(New Point(0, 360), New Size(110, 360)), GraphicsUnit.Pixel)

		' The right frame mirrors the left, 41 px in from the right edge of the field, Field_Width wide.
		cvs.DrawImage(Img2, New Rectangle(New Point(ch_Back0_0_2_Px - 41 + Field_Width - 110, ch_Back0_0_2_Py + 28 + 35 - 720), New Size(110, 360)), New Rectangle(New Point(0, 0), New Size(110, 360)), GraphicsUnit.Pixel)
		cvs.DrawImage(Img2, New Rectangle(New Point(ch_Back0_0_2_Px - 41 + Field_Width - 110, ch_Back0_0_2_Py + 28 + 35 - 360), New Size(110, 360)), New Rectangle(New Point(0, 360), New Size(110, 360)), GraphicsUnit.Pixel)
		cvs.DrawImage(Img2, New Rectangle(New Point(ch_Back0_0_2_Px - 41 + Field_Width - 110, ch_Back0_0_2_Py + 28 + 35), New Size(110, 360)), New Rectangle(New Point(0, 0), New Size(110, 360)), GraphicsUnit.Pixel)
		cvs.DrawImage(Img2, New Rectangle(New Point(ch_Back0_0_2_Px - 41 + Field_Width - 110, ch_Back0_0_2_Py + 28 + 35 + 360), New Size(110, 360)), New Rectangle(New Point(0, 360), New Size(110, 360)), GraphicsUnit.Pixel)
		cvs.Dispose()
	End Sub
	''' <summary>
	''' Draws the same 268x272 block twice at one x (W0_Px+186), exactly 720 px apart vertically.
	''' </summary>
	Public Sub Ptn_DrawBack0_0_3_Wu0_0_0(ByVal CanvasWork As Bitmap, ByVal Img1 As Image)
		Dim cvs As Graphics = Graphics.FromImage(CanvasWork)
		cvs.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_3_W0_Px + 186, ch_Back0_0_3_W0_Py - 720), New Size(268, 272)), New Rectangle(New Point(0, 0), New Size(268, 272)), GraphicsUnit.Pixel)
		cvs.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_3_W0_Px + 186, ch_Back0_0_3_W0_Py), New Size(268, 272)), New Rectangle(New Point(0, 0), New Size(268, 272)), GraphicsUnit.Pixel)
		cvs.Dispose()
	End Sub
	''' <summary>
	''' Same placement as Ptn_DrawBack0_0_3_Wu0_0_0 but 66 px lower; both read
	''' ch_Back0_0_3_W0_Px/Py, so the two layers move together.
	''' </summary>
	Public Sub Ptn_DrawBack0_0_3_Wd0_0_0(ByVal CanvasWork As Bitmap, ByVal Img1 As Image)
		Dim cvs As Graphics = Graphics.FromImage(CanvasWork)
		cvs.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_3_W0_Px + 186, ch_Back0_0_3_W0_Py - 720 + 66), New Size(268, 272)), New Rectangle(New Point(0, 0), New Size(268, 272)), GraphicsUnit.Pixel)
		cvs.DrawImage(Img1, New Rectangle(New Point(ch_Back0_0_3_W0_Px + 186, ch_Back0_0_3_W0_Py + 66), New Size(268, 272)), New Rectangle(New Point(0, 0), New Size(268, 272)), GraphicsUnit.Pixel)
		cvs.Dispose()
	End Sub
#End Region
#End Region
	Public Sub DisplayBack1_1(ByVal CanvasWork As Bitmap)
		' Only stages 0..5 draw here, and only from m_GameTime 1. Each branch draws its base image
		' first, so the overlays called after it land on top in call order.
		If m_Back_No >= 0 And m_Back_No <= 5 And m_GameTime >= 1 Then
			If m_Back_Object_Level >= 0 Then
				' Stages 0 and 1 share one base image, and stage 5 reuses it with the Wd layer
				' added.
				If m_Back_No = 0 Or m_Back_No = 1 Then
					Ptn_DrawBack0_0_0(CanvasWork, PicBack0_0_0.Image)
				End If
				If m_Back_No = 2 Then
					Ptn_DrawBack0_0_0(CanvasWork, PicBack1_0_0.Image)
					Ptn_DrawBack0_0_1_C_Bou(CanvasWork, PicBack1_0_0_C_Bou.Image)
					Ptn_DrawBack0_0_1_L_R_Bou(CanvasWork, PicBack1_0_0_L_Bou.Image, PicBack1_0_0_R_Bou.Image)
				End If
				If m_Back_No = 3 Then
					Ptn_DrawBack0_0_0(CanvasWork, PicBack2_0_0.Image)
					Ptn_DrawBack0_0_2_L_R_Bou00(CanvasWork, PicBack2_0_0_L_Bou00.Image, PicBack2_0_0_R_Bou00.Image)
					Ptn_DrawBack0_0_2_L_R_Bou0(CanvasWork, PicBack2_0_0_L_Bou0.Image, PicBack2_0_0_R_Bou0.Image)
					Ptn_DrawBack0_0_2_L_R_Frm0(CanvasWork, PicBack2_0_0_L_Frm0.Image, PicBack2_0_0_R_Frm0.Image)
				End If
				If m_Back_No = 4 Then
					Ptn_DrawBack0_0_0(CanvasWork, PicBack3_0_0.Image)
					Ptn_DrawBack0_0_3_C_Bou(CanvasWork, PicBack3_0_0_C_Bou.Image)
					Ptn_DrawBack0_0_3_L_R_Bou(CanvasWork, PicBack3_0_0_L_Bou.Image, PicBack3_0_0_R_Bou.Image)
				End If
				If m_Back_No = 5 Then
					Ptn_DrawBack0_0_0(CanvasWork, PicBack0_0_0.Image)
					Ptn_DrawBack0_0_3_Wd0_0_0(CanvasWork, PicBack3_0_0_Wd0_0_0.Image)
				End If
			End If
		End If
	End Sub
	''' <summary>
	''' Kept apart from DisplayBack1_1 so the Wu layer can be drawn at a different point in the
	''' frame. Unlike that method, it checks neither m_GameTime nor m_Back_Object_Level.
	''' </summary>
	Public Sub DisplayBack1_2(ByVal CanvasWork As Bitmap)
		If m_Back_No = 5 Then
			Ptn_DrawBack0_0_3_Wu0_0_0(CanvasWork, PicBack3_0_0_Wu0_0_0.Image)
		End If
	End Sub
#End Region
#Region "Jiki"
	''' <summary>
	''' Active 1 lets MoveJiki1_1 run. The starting Px/Py are replaced by the entry script from
	''' frame 1 whenever m_Back_No is 0 or more.
	''' </summary>
	Public Sub InitJiki1_1()
		ch_Jiki1_1_Px = -5550
		ch_Jiki1_1_Py = -6550
		ch_Jiki1_1_Dx = 0
		ch_Jiki1_1_Dy = 0
		ch_Jiki1_1_Sx1_1 = 0
		ch_Jiki1_1_Sx1_2 = 0
		ch_Jiki1_1_Sy1_1 = 0
		ch_Jiki1_1_Sy1_2 = 0
		ch_Jiki1_1_Acnt = 0
		ch_Jiki1_1_Acn = 0
		ch_Jiki1_1_BkfCt1_1 = 0
		ch_Jiki1_1_BkfCnt1_1 = 0
		ch_Jiki1_1_BonBon = 0
		ch_Jiki1_1_BonBon_Cnt = 0
		ch_Jiki1_1_Active = 1
	End Sub
	Public Sub MoveJiki1_1()
		' Active 2 is set below when the last life is lost, so the ship keeps updating after that
		' too.
		If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_Active = 2 Then
			If m_Back_No >= 0 Then
				If m_GameTime >= 1 And m_GameTime <= 200 Then
					' Centres the ship; with Field_Width = 270 and WG = 0, Px = (270-50)/2 = 110.
					ch_Jiki1_1_Px = CInt((Field_Width - 50) / 2 + WG)
					ch_Jiki1_1_Py = Field_Height - 100
				End If
				' Parks the ship below the bottom edge; the lower clamp of Field_Height+320 for frames up
				' to 290 leaves this spot in range.
				If m_GameTime >= 201 And m_GameTime <= 220 Then
					ch_Jiki1_1_Px = CInt((Field_Width - 50) / 2 + WG)
					ch_Jiki1_1_Py = Field_Height + 280
				End If
				' 70 frames at -6 px lift the ship 420 px, from Field_Height+280 to Field_Height-140, for stages
				' 1..8.
				If m_GameTime >= 221 And m_GameTime <= 290 Then
					ch_Jiki1_1_Dx = 0
					' Stage 0 gets no Dy here and keeps whatever Dy holds (0 after InitJiki1_1),
					' so the ship stays parked.
					If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
						ch_Jiki1_1_Dy = -6
					End If
					If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
						ch_Jiki1_1_Dy = -6
					End If
					ch_Jiki1_1_Px = ch_Jiki1_1_Px + ch_Jiki1_1_Dx
					ch_Jiki1_1_Py = ch_Jiki1_1_Py + ch_Jiki1_1_Dy
				End If
				' Zeroing Dy on the last scripted frame means movement from frame 291 starts with
				' no vertical speed.
				If m_GameTime = 290 Then
					ch_Jiki1_1_Dy = 0
				End If
			End If
			' Forces an upward speed in this window. Because the 260 top clamp stops at frame
			' 3900, 300 frames at -10 can carry Py up by 3000 px.
			If m_GameTime >= 5101 And m_GameTime <= 5400 Then
				ch_Jiki1_1_Dy = -10
			End If
			' Starts at 291, right after the scripted block ends at 290, so the ship moves at most
			' once per frame.
			If m_Back_No >= 1 Then
				If m_GameTime >= 291 Then
					ch_Jiki1_1_Px = ch_Jiki1_1_Px + ch_Jiki1_1_Dx
					ch_Jiki1_1_Py = ch_Jiki1_1_Py + ch_Jiki1_1_Dy
				End If
			End If
			' Each of the four S counters drops by one per frame and holds at 0.
			ch_Jiki1_1_Sx1_1 = ch_Jiki1_1_Sx1_1 - 1
			If ch_Jiki1_1_Sx1_1 <= 0 Then
				ch_Jiki1_1_Sx1_1 = 0
			End If
			ch_Jiki1_1_Sy1_1 = ch_Jiki1_1_Sy1_1 - 1
			If ch_Jiki1_1_Sy1_1 <= 0 Then
				ch_Jiki1_1_Sy1_1 = 0
			End If
			ch_Jiki1_1_Sx1_2 = ch_Jiki1_1_Sx1_2 - 1
			If ch_Jiki1_1_Sx1_2 <= 0 Then
				ch_Jiki1_1_Sx1_2 = 0
			End If
			ch_Jiki1_1_Sy1_2 = ch_Jiki1_1_Sy1_2 - 1
			If ch_Jiki1_1_Sy1_2 <= 0 Then
				ch_Jiki1_1_Sy1_2 = 0
			End If
			' Keeps the 50 px wide ship inside the field: Px runs from WG to WG+Field_Width-50.
			If m_GameTime >= 221 Then
				If ch_Jiki1_1_Px <= WG Then
					ch_Jiki1_1_Px = WG
				End If
				If ch_Jiki1_1_Px >= WG + Field_Width - 50 Then
					ch_Jiki1_1_Px = WG + Field_Width - 50
				End If
				If m_GameTime >= 221 And m_GameTime <= 3900 Then
					If ch_Jiki1_1_Py <= 260 Then
						ch_Jiki1_1_Py = 260
					End If
				End If
				' Inside the frame-221 guard, this applies only to frames 221..290.
				If m_GameTime >= 0 And m_GameTime <= 290 Then
					If ch_Jiki1_1_Py >= Field_Height + 320 Then
						ch_Jiki1_1_Py = Field_Height + 320
					End If
				End If
				If m_GameTime >= 291 Then
					If ch_Jiki1_1_Py >= Field_Height - 60 Then
						ch_Jiki1_1_Py = Field_Height - 60
					End If
				End If
			End If
			' And binds tighter than Or, so this means stage 0 in frames 151..200, or any stage 1
			' or above from frame 71.
			If m_Back_No = 0 And (m_GameTime >= 151 And m_GameTime <= 200) Or m_Back_No >= 1 And m_GameTime >= 71 Then
				' BkfCt cycles 1..20. BkfCnt rises on counts 1..10 and falls on 11..20, so from 0
				' it peaks at 10 and is back at 0 on count 20, when BkfCt resets.
				If ch_Jiki1_1_BkfCt1_1 >= 0 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
					ch_Jiki1_1_BkfCt1_1 = ch_Jiki1_1_BkfCt1_1 + 1
				End If
				If ch_Jiki1_1_BkfCt1_1 >= 1 And ch_Jiki1_1_BkfCt1_1 <= 10 Then
					ch_Jiki1_1_BkfCnt1_1 = ch_Jiki1_1_BkfCnt1_1 + 1
				End If
				If ch_Jiki1_1_BkfCt1_1 >= 11 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
					ch_Jiki1_1_BkfCnt1_1 = ch_Jiki1_1_BkfCnt1_1 - 1
				End If
				If ch_Jiki1_1_BkfCt1_1 >= 20 Then
					ch_Jiki1_1_BkfCt1_1 = 0
				End If
			End If
			' Starting from Acnt 0, the first frame only advances Acnt. After that, Acnt cycles
			' 1..18 (reset at 18, then +1), so Acn climbs 9 steps and falls 9, e.g. 0 to 9 and
			' back. Turning the mode off zeroes Acn but keeps Acnt.
			If m_Jiki_Tenmetu = 1 Then
				If ch_Jiki1_1_Acnt >= 1 And ch_Jiki1_1_Acnt <= 9 Then
					ch_Jiki1_1_Acn = ch_Jiki1_1_Acn + 1
				End If
				If ch_Jiki1_1_Acnt >= 10 And ch_Jiki1_1_Acnt <= 18 Then
					ch_Jiki1_1_Acn = ch_Jiki1_1_Acn - 1
				End If
				If ch_Jiki1_1_Acnt >= 18 Then
					ch_Jiki1_1_Acnt = 0
				End If
				ch_Jiki1_1_Acnt = ch_Jiki1_1_Acnt + 1
			Else
				ch_Jiki1_1_Acn = 0
			End If
			' The BonBon sequence advances only while m_Muteki_Mode is 0; otherwise BonBon_Cnt
			' stays where it is.
			If m_Muteki_Mode = 0 Then
				If ch_Jiki1_1_BonBon > 0 Then
					If ch_Jiki1_1_BonBon_Cnt >= 0 And ch_Jiki1_1_BonBon_Cnt <= 101 Then
						ch_Jiki1_1_BonBon_Cnt = ch_Jiki1_1_BonBon_Cnt + 1
					End If
					' A life is taken once, on the 21st counted frame. At 0 lives the sequence is
					' cleared at once, Active becomes 2 and ch_GameOver_Scnt restarts.
					If ch_Jiki1_1_BonBon_Cnt = 21 Then
						m_Jiki_Suu = m_Jiki_Suu - 1
						If m_Jiki_Suu = 0 Then
							ch_Jiki1_1_BonBon_Cnt = 0
							ch_Jiki1_1_BonBon = 0
							ch_Jiki1_1_Active = 2
							ch_GameOver_Scnt = 0
						End If
					End If
					' Otherwise the sequence ends at count 101 and clears BonBon so it can start
					' again.
					If ch_Jiki1_1_BonBon_Cnt >= 101 Then
						ch_Jiki1_1_BonBon_Cnt = 0
						ch_Jiki1_1_BonBon = 0
					End If
				End If
			End If
		End If
	End Sub
#End Region
End Class
