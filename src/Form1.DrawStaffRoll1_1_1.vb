' Draws a vertically scrolling credit roll into a bitmap during the stage where m_Back_No is 5. On
' the call where m_GameTime is exactly 2099, the shared ch_StaffRoll1_1_Px/Py anchor is placed
' below the field. Every call from 2100 to 3100 draws thirteen text lines spaced 160 pixels apart
' below that anchor, then moves the anchor up 4 pixels. The text colour depends on m_Jiki_No, and
' any line whose y currently lies between 160 and 320 is shaken by a small random offset. Scroll
' progress lives only in those fields, so the roll advances only if the method is called
' repeatedly across that time window on the same form.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Renders one frame onto CanvasWork and returns nothing. Its effect from frame to frame comes
	''' entirely from the ch_StaffRoll1_1_Px/Py fields, which it reads and then updates at the end
	''' of the drawing window.
	''' </summary>
	Public Sub DrawStaffRoll1_1_1(CanvasWork As Bitmap)
		' The Graphics wraps the caller's bitmap, so the text lands directly in CanvasWork. Using
		' disposes the Graphics on every exit path, including calls where no condition below
		' matches and nothing is drawn.
		Using g As Graphics = Graphics.FromImage(CanvasWork)
		' For any other m_Back_No the method draws nothing and leaves the anchor untouched, so the
		' roll pauses where it is rather than resetting.
		If m_Back_No = 5 Then
			' The reset happens only on the call where m_GameTime equals exactly 2099, one tick
			' before drawing starts. If this method never sees that value, Px and Py keep whatever
			' they held before, and the roll starts from there.
			If m_GameTime = 2099 Then
				' The horizontal anchor is the field centre moved 250 pixels left, plus WG. "/"
				' yields a Double and CInt rounds half to even: a Field_Width of 640 with WG 0
				' gives 70, and 641 gives 320.5 - 250 = 70.5, which rounds to 70.
				ch_StaffRoll1_1_Px = CInt(Field_Width / 2 - 250 + WG)
				' The anchor starts 100 pixels below the field's bottom edge, so even the heading
				' line (offset 0) begins off-screen. At 4 pixels per call it needs 25 drawing
				' calls to reach the bottom edge.
				ch_StaffRoll1_1_Py = Field_Height + 100
				ch_StaffRoll1_1_Dx = 0
				ch_StaffRoll1_1_Dy = 0
			End If
			' Drawing and scrolling cover m_GameTime 2100 through 3100 inclusive. If the method
			' runs once per tick, that is 1001 calls, and Py falls by 4004 pixels in total.
			If m_GameTime >= 2100 And m_GameTime <= 3100 Then
				' A new Random each call supplies the shake. Each axis uses Next(10) - Next(10),
				' which gives a whole number from -9 to +9 that changes every frame, with 0 the
				' single most likely value (10 of 100 pairs).
				Dim NewRandom As New Random
				' Three near-identical blocks follow, one for each m_Jiki_No value 1, 2 and 3;
				' they differ only in brush colour. Any other value draws no text, yet the scroll
				' step at the end still runs. Changing a credit line means editing it in all three
				' blocks.
				If m_Jiki_No = 1 Then
					' Fonts and brush are created on every frame and released at the end of the
					' block. If the requested family is not installed, GDI+ substitutes a default
					' family rather than failing.
					Dim drawFont As New System.Drawing.Font("Geneva", 11, System.Drawing.FontStyle.Bold)
					Dim drawFont2 As New System.Drawing.Font("Geneva", 12, System.Drawing.FontStyle.Bold)
					Dim drawBrush As New System.Drawing.SolidBrush(Color.Yellow)
					' Line k (0 to 12) is drawn at y = Py + 160*k and shakes while that y is
					' within 160..320. Rearranged, the test is Py between 160 - 160k and 320 -
					' 160k, which is what each condition spells out; for the heading, k is 0.
					If ch_StaffRoll1_1_Py >= 160 And ch_StaffRoll1_1_Py <= 320 Then
						' Worked example: with Px 70, Py 200 and random draws 7, 2, 3, 8, the
						' heading is drawn at (70 + 7 - 2, 200 + 3 - 8) = (75, 195).
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("STAFF ROLL", drawFont, drawBrush, drawPoint)
					Else
						' Outside its band a line is drawn exactly at the anchor column with its
						' fixed vertical offset, so only the shaking line ever leaves the column.
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
						g.DrawString("STAFF ROLL", drawFont, drawBrush, drawPoint)
					End If
					' With Py = 100, this line sits at y 260 and shakes, while the heading at y
					' 100 stays steady. Both bounds are inclusive, so at Py = 160 the heading (y
					' 160) and this line (y 320) shake together on that one frame.
					If ch_StaffRoll1_1_Py >= 0 And ch_StaffRoll1_1_Py <= 160 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 160) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Programing   J. Example", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 160)
						g.DrawString("Programing   J. Example", drawFont, drawBrush, drawPoint)
					End If
					' Each band is 160 pixels tall and shifts down by 160 per line. As Py drops 4
					' per call, the shake passes to the next line every 40 calls.
					If ch_StaffRoll1_1_Py >= -160 And ch_StaffRoll1_1_Py <= 0 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 320) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("CG   Jiro Example", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 320)
						g.DrawString("CG   Jiro Example", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -320 And ch_StaffRoll1_1_Py <= -160 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 480) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("BGM  Mika Sample", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 480)
						g.DrawString("BGM  Mika Sample", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -480 And ch_StaffRoll1_1_Py <= -320 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 640) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Produce  Ken Demo", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 640)
						g.DrawString("Produce  Ken Demo", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -640 And ch_StaffRoll1_1_Py <= -480 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 800) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Text  Ruki", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 800)
						g.DrawString("Text  Ruki", drawFont, drawBrush, drawPoint)
					End If
					' The pattern holds for every line: the band's upper bound here, -640, is the
					' previous line's lower bound. This shared edge is what produces the one-frame
					' overlap at each handover.
					If ch_StaffRoll1_1_Py >= -800 And ch_StaffRoll1_1_Py <= -640 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 960) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Test Play   Nao Tester", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 960)
						g.DrawString("Test Play   Nao Tester", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -960 And ch_StaffRoll1_1_Py <= -800 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1120) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Hp  SKYFALCON PLAY LAND", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1120)
						g.DrawString("Hp  SKYFALCON PLAY LAND", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -1120 And ch_StaffRoll1_1_Py <= -960 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1280) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Hp  SKYFALCON SHOOTER NET", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1280)
						g.DrawString("Hp  SKYFALCON SHOOTER NET", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -1280 And ch_StaffRoll1_1_Py <= -1120 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1440) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Hp  NET BEAT PLAZA", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1440)
						g.DrawString("Hp  NET BEAT PLAZA", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -1440 And ch_StaffRoll1_1_Py <= -1280 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1600) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Blog  SKYFALCON DIARY", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1600)
						g.DrawString("Blog  SKYFALCON DIARY", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -1600 And ch_StaffRoll1_1_Py <= -1440 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1760) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Ci-en  SKYFALCON", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1760)
						g.DrawString("Ci-en  SKYFALCON", drawFont, drawBrush, drawPoint)
					End If
					' The final line sits 1920 below the anchor. It shakes while Py is -1760 to
					' -1600, stops once its y drops below 160, and keeps being drawn at ever
					' smaller y values; text above the top of the bitmap is simply clipped.
					If ch_StaffRoll1_1_Py >= -1760 And ch_StaffRoll1_1_Py <= -1600 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1920) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("(c)2025  SKYFALCON", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1920)
						g.DrawString("(c)2025  SKYFALCON", drawFont, drawBrush, drawPoint)
					End If
					' These GDI+ objects are not in Using blocks, so this line is the only place
					' they are freed. It must stay after the last DrawString that uses them.
					drawFont.Dispose() : drawFont2.Dispose() : drawBrush.Dispose()
				End If
				' Same layout and shake bands as the first block, drawn in OrangeRed. The If tests
				' are separate rather than ElseIf, but m_Jiki_No holds a single value, so at most
				' one block runs per call.
				If m_Jiki_No = 2 Then
					Dim drawFont As New System.Drawing.Font("Geneva", 11, System.Drawing.FontStyle.Bold)
					Dim drawFont2 As New System.Drawing.Font("Geneva", 12, System.Drawing.FontStyle.Bold)
					Dim drawBrush As New System.Drawing.SolidBrush(Color.OrangeRed)
					' Conditions match the first block line for line, so a given line shakes at
					' the same scroll position whatever the colour.
					If ch_StaffRoll1_1_Py >= 160 And ch_StaffRoll1_1_Py <= 320 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("STAFF ROLL", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
						g.DrawString("STAFF ROLL", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= 0 And ch_StaffRoll1_1_Py <= 160 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 160) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Programing   J. Example", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 160)
						g.DrawString("Programing   J. Example", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -160 And ch_StaffRoll1_1_Py <= 0 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 320) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("CG   Jiro Example", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 320)
						g.DrawString("CG   Jiro Example", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -320 And ch_StaffRoll1_1_Py <= -160 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 480) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("BGM  Mika Sample", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 480)
						g.DrawString("BGM  Mika Sample", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -480 And ch_StaffRoll1_1_Py <= -320 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 640) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Produce  Ken Demo", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 640)
						g.DrawString("Produce  Ken Demo", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -640 And ch_StaffRoll1_1_Py <= -480 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 800) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Text  Ruki", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 800)
						g.DrawString("Text  Ruki", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -800 And ch_StaffRoll1_1_Py <= -640 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 960) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Test Play   Nao Tester", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 960)
						g.DrawString("Test Play   Nao Tester", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -960 And ch_StaffRoll1_1_Py <= -800 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1120) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Hp  SKYFALCON PLAY LAND", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1120)
						g.DrawString("Hp  SKYFALCON PLAY LAND", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -1120 And ch_StaffRoll1_1_Py <= -960 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1280) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Hp  SKYFALCON SHOOTER NET", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1280)
						g.DrawString("Hp  SKYFALCON SHOOTER NET", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -1280 And ch_StaffRoll1_1_Py <= -1120 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1440) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Hp  NET BEAT PLAZA", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1440)
						g.DrawString("Hp  NET BEAT PLAZA", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -1440 And ch_StaffRoll1_1_Py <= -1280 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1600) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Blog  SKYFALCON DIARY", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1600)
						g.DrawString("Blog  SKYFALCON DIARY", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -1600 And ch_StaffRoll1_1_Py <= -1440 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1760) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Ci-en  SKYFALCON", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1760)
						g.DrawString("Ci-en  SKYFALCON", drawFont, drawBrush, drawPoint)
					End If
					' The last band ends at the same Py, -1600, in every colour block, so all
					' three finish their shaking sequence at the same scroll position.
					If ch_StaffRoll1_1_Py >= -1760 And ch_StaffRoll1_1_Py <= -1600 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1920) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("(c)2025  SKYFALCON", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1920)
						g.DrawString("(c)2025  SKYFALCON", drawFont, drawBrush, drawPoint)
					End If
					' Frees this block's fonts and brush; each call creates a new set at the top
					' of the block.
					drawFont.Dispose() : drawFont2.Dispose() : drawBrush.Dispose()
				End If
				' Cyan variant for m_Jiki_No 3; otherwise identical to the two blocks above.
				If m_Jiki_No = 3 Then
					Dim drawFont As New System.Drawing.Font("Geneva", 11, System.Drawing.FontStyle.Bold)
					Dim drawFont2 As New System.Drawing.Font("Geneva", 12, System.Drawing.FontStyle.Bold)
					Dim drawBrush As New System.Drawing.SolidBrush(Color.Cyan)
					' Here too the heading shakes while Py is 160 to 320. Counting from the reset
					' value Field_Height + 100, that starts after (Field_Height - 220) / 4 drawing
					' calls.
					If ch_StaffRoll1_1_Py >= 160 And ch_StaffRoll1_1_Py <= 320 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("STAFF ROLL", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
						g.DrawString("STAFF ROLL", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= 0 And ch_StaffRoll1_1_Py <= 160 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 160) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Programing   J. Example", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 160)
						g.DrawString("Programing   J. Example", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -160 And ch_StaffRoll1_1_Py <= 0 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 320) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("CG   Jiro Example", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 320)
						g.DrawString("CG   Jiro Example", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -320 And ch_StaffRoll1_1_Py <= -160 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 480) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("BGM  Mika Sample", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 480)
						g.DrawString("BGM  Mika Sample", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -480 And ch_StaffRoll1_1_Py <= -320 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 640) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Produce  Ken Demo", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 640)
						g.DrawString("Produce  Ken Demo", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -640 And ch_StaffRoll1_1_Py <= -480 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 800) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Text  Ruki", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 800)
						g.DrawString("Text  Ruki", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -800 And ch_StaffRoll1_1_Py <= -640 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 960) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Test Play   Nao Tester", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 960)
						g.DrawString("Test Play   Nao Tester", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -960 And ch_StaffRoll1_1_Py <= -800 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1120) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Hp  SKYFALCON PLAY LAND", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1120)
						g.DrawString("Hp  SKYFALCON PLAY LAND", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -1120 And ch_StaffRoll1_1_Py <= -960 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1280) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Hp  SKYFALCON SHOOTER NET", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1280)
						g.DrawString("Hp  SKYFALCON SHOOTER NET", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -1280 And ch_StaffRoll1_1_Py <= -1120 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1440) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Hp  NET BEAT PLAZA", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1440)
						g.DrawString("Hp  NET BEAT PLAZA", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -1440 And ch_StaffRoll1_1_Py <= -1280 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1600) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Blog  SKYFALCON DIARY", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1600)
						g.DrawString("Blog  SKYFALCON DIARY", drawFont, drawBrush, drawPoint)
					End If
					If ch_StaffRoll1_1_Py >= -1600 And ch_StaffRoll1_1_Py <= -1440 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1760) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("Ci-en  SKYFALCON", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1760)
						g.DrawString("Ci-en  SKYFALCON", drawFont, drawBrush, drawPoint)
					End If
					' The thirteenth and final band, the same as in the other two blocks. After Py
					' passes -1760, no line is in a band, and all text draws steady until the
					' window ends.
					If ch_StaffRoll1_1_Py >= -1760 And ch_StaffRoll1_1_Py <= -1600 Then
						Dim drawPoint As New Point((ch_StaffRoll1_1_Px) + NewRandom.Next(10) - NewRandom.Next(10), (ch_StaffRoll1_1_Py + 1920) + NewRandom.Next(10) - NewRandom.Next(10))
						g.DrawString("(c)2025  SKYFALCON", drawFont, drawBrush, drawPoint)
					Else
						Dim drawPoint As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1920)
						g.DrawString("(c)2025  SKYFALCON", drawFont, drawBrush, drawPoint)
					End If
					' Releases the cyan block's resources in the same way as the other two blocks.
					drawFont.Dispose() : drawFont2.Dispose() : drawBrush.Dispose()
				End If
				' Px is left unchanged each frame, so the roll moves only vertically and stays at
				' the column chosen on reset.
				ch_StaffRoll1_1_Px += 0
				' The scroll step is applied after drawing, so the frame at m_GameTime 2100 still
				' shows the reset position, Field_Height + 100. Because the 160-pixel band divided
				' by 4 is 40, each line shakes for about 40 frames. This step runs even when
				' m_Jiki_No matched no block.
				ch_StaffRoll1_1_Py -= 4
			End If
		End If
		End Using
	End Sub
End Class
