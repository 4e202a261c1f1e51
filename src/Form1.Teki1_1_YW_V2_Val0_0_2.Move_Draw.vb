' Moves, draws and resets a grid of enemy slots indexed by row i and column j. The slots are held
' in parallel arrays for position, per-axis speed, heading in radians, a frame counter and flags.
' Each call to MoveTeki1_1_YW_V2_Val0_0_2 steers the rows picked by m_Back_No through a timed
' turn, moves every active slot along its heading, parks slots that leave the field and sets the
' player's hit flag on contact. DrawTeki1_1_YW_V2_Val0_0_2 then paints the rows that Move steers
' onto the given bitmap, each sprite rotated to its heading, so the row choices in the two methods
' have to match. InitTeki1_1_YW_V2_Val0_0_3 puts every slot of the _3 arrays into the parked,
' inactive state.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	'WORK

	'==========================================================================
	'■ 自機 =====================================================
	'==========================================================================

	'===================================================
	'ACT Val0
	'二次元目
	'   0: 行数=65
	'===================================================
	'■ 敵 Yowai2 =====================================================
	'==========================================================================

	'==========================================================================

	Public Sub MoveTeki1_1_YW_V2_Val0_0_2()

		' All rows from 0 to 64 are scanned. A row that no m_Back_No branch below picks keeps its
		' heading and still moves in a straight line.
		For i = 0 To 56 + 8 '//;敵
			For j = 0 To ch_Teki1_1_YW_V2_Val0_0_2_MAX
				' Only slots marked 1 are steered, moved or hit-tested. Parked slots hold 0.
				If ch_Teki1_1_YW_V2_Val0_0_2_active(i, j) = 1 Then '//;稼働

					If m_Back_No = 1 Then '//;Back1
						If i = 56 Then '//;分類1 '//;通常1
							'//     ;行き_青 1～3 0ｄ 0～960 4～13 ▲9 - 960～1440 14～300 ▲1 - 1440～1500 301でストップ
							'//     ;行き_黄 23～25 0ｄ 0～960 26～35 ▲9 - 960～1440 36～300 ▲1 - 1440～1500 301でストップ
							ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) += 1
							' The counter is advanced before the phase checks, so a slot starting
							' at drt = 0 enters phase 1 on its first call. Phases 1 to 3 set the
							' start heading, 4 to 13 turn 9° a frame, and 14 to 300 turn at a
							' slower fixed rate. At 301 the counter wraps to 0, so the next call
							' starts the pattern again. A column outside 0 to 39 still counts up
							' but is never steered.
							If j >= 0 And j <= 19 Then '//;初期順1 0～19 青
								' Heading π has cos = −1 and sin = 0, so the slot starts moving
								' straight toward smaller x.
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = Math.PI
								End If
								' Ten steps of π/20 turn 90° in all: at drt = 13 the heading is π
								' − π/2 = π/2, where cos = 0 and sin = 1, so the slot moves
								' straight toward larger y.
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 13 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) -= (Math.PI / 20 * 1)
								End If
								' Over the 287 frames from 14 to 300, 2.2° a frame adds up to
								' 631.4°, more than a full turn, so a slot still on the field goes
								' round in a circle.
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 300 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) -= (Math.PI / 180 * 2.2)
								End If
								' The wrap runs after the turn checks, so the frame with drt = 301
								' applies no turn.
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 301 Then
									ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
								End If
							End If
							' Columns 20 to 39 start at the opposite heading and turn the
							' other way. That mirrors the path of columns 0 to 19 left to
							' right, since cos(π − t) = −cos t while sin(π − t) = sin t.
							If j >= 0 + 1 * 20 And j <= 19 + 1 * 20 Then '//;初期順2 20～39 黄
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = 0
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 13 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) += (Math.PI / 20 * 1)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 300 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) += (Math.PI / 180 * 2.2)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 301 Then
									ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
								End If
							End If
						End If
					End If

					If m_Back_No = 2 Then '//;Back2
						If i = 56 Then '//;分類1 '//;通常1
							'//     ;帰り_黄 1～3 - 6sd 0～960 4～13 ▲9 - 960～1440 14～300 ▲1 - 1440～1500 301でストップ
							ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) += 1
							If j >= 0 And j <= 19 Then '//;青
								' π + 10° is 190°, where cos is negative and sin is about −0.17.
								' The slot starts toward smaller x, tilted a little toward smaller
								' y.
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = (Math.PI + (Math.PI / 180 * 10))
								End If
								' After the ten 9° steps the heading is 190° − 90° = 100°.
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 13 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) -= (Math.PI / 20 * 1)
								End If
								' 1.3° a frame over 287 frames is 373.1°, just over one full turn.
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 300 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) -= (Math.PI / 180 * 1.3)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 301 Then
									ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
								End If
							End If
							If j >= 0 + 1 * 20 And j <= 19 + 1 * 20 Then '//;黄
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
									' −10° mirrors 190° across the vertical axis: cos(−10°) =
									' −cos(190°) and sin(−10°) = sin(190°).
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = (-Math.PI / 180 * 10)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 13 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) += (Math.PI / 20 * 1)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 300 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) += (Math.PI / 180 * 1.3)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 301 Then
									ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
								End If
							End If
						End If
					End If

					' The steering for Back3 matches Back2 value for value. Only the sprite that
					' Draw uses for row 56 differs.
					If m_Back_No = 3 Then '//;Back3
						If i = 56 Then '//;分類1 '//;通常1
							'//     ;帰り_黄 1～3 + 6sd 0～960 4～13 ▲9 - 960～1440 14～300 ▲1 - 1440～1500 301でストップ
							ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) += 1
							If j >= 0 And j <= 19 Then '//;青
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = (Math.PI + (Math.PI / 180 * 10))
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 13 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) -= (Math.PI / 20 * 1)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 300 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) -= (Math.PI / 180 * 1.3)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 301 Then
									ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
								End If
							End If
							If j >= 0 + 1 * 20 And j <= 19 + 1 * 20 Then '//;黄
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = (-Math.PI / 180 * 10)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 13 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) += (Math.PI / 20 * 1)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 300 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) += (Math.PI / 180 * 1.3)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 301 Then
									ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
								End If
							End If
						End If

					End If

					If m_Back_No = 4 Then '//;Back4
						' Rows 26 to 28 and 41 to 43 share one pattern. VB's And binds tighter
						' than Or, so the test reads as (26 ≤ i ≤ 28) Or (41 ≤ i ≤ 43).
						If i >= 0 + 1 * 26 And i <= 2 + 1 * 26 Or i >= 0 + 1 * 41 And i <= 2 + 1 * 41 Then '//;分類2 '//;通常2
							'//     ;帰り_緑 31～33 1ｄ 0～960 4～13 ▲9 - 960～1440 14～300 ▲1 - 1440～1500 301でストップ
							'//     ;帰り_赤 46～48 1ｄ 0～960 4～13 ▲9 - 960～1440 14～300 ▲1 - 1440～1500 301でストップ
							ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) += 1
							If j >= 0 And j <= 19 Then '//;左
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
									' π + (−10°) is 170°, which starts toward smaller x tilted
									' toward larger y. Columns 20 to 39 start at 10°, its mirror.
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = (Math.PI + (Math.PI / 180 * -10))
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 13 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) -= (Math.PI / 20 * 1)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 300 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) -= (Math.PI / 180 * 1.3)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 301 Then
									ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
								End If
							End If
							If j >= 0 + 1 * 20 And j <= 19 + 1 * 20 Then '//;右
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = (Math.PI / 180 * 10)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 13 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) += (Math.PI / 20 * 1)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 300 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) += (Math.PI / 180 * 1.3)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 301 Then
									ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
								End If
							End If
						End If
						' Row 56 lies outside both ranges above, so its counter is advanced only
						' once per call.
						If i = 56 Then '//;分類1 '//;通常1
							'//     ;行き_橙 59～61 6ｄ 0～960 4～13 ▲9 - 960～1440 14～300 ▲1 - 1440～1500 301でストップ
							ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) += 1
							If j >= 0 And j <= 19 Then '//;緑
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
									' The start is 200°. Ten 9° steps turn it to 110°, then the
									' slow phase adds 2.1° × 287 = 602.7°.
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = (Math.PI + (Math.PI / 180 * 20))
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 13 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) -= (Math.PI / 20 * 1)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 300 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) -= (Math.PI / 180 * 2.1)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 301 Then
									ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
								End If
							End If
							If j >= 0 + 1 * 20 And j <= 19 + 1 * 20 Then '//;赤
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
									' −20° mirrors the 200° start of columns 0 to 19.
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = (-Math.PI / 180 * 20)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 13 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) += (Math.PI / 20 * 1)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 300 Then
									ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) += (Math.PI / 180 * 2.1)
								End If
								If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 301 Then
									ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
								End If
							End If
						End If
					End If

					' x and y use separate speeds, so with dx ≠ dy the path is stretched along one
					' axis. For example, dx = dy = 4 at heading π/2 adds about 0 to x and 4 to y.
					ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) += (ch_Teki1_1_YW_V2_Val0_0_2_dx(i, j) * Math.Cos(ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j)))
					' With the test that follows, a slot is parked once x is 330 beyond either
					' side of the WG-shifted field, or once y is 60 beyond the top or bottom (for
					' example, y ≥ 540 when Field_Height = 480).
					ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) += (ch_Teki1_1_YW_V2_Val0_0_2_dy(i, j) * Math.Sin(ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j)))
					'//     ;画面外
					If ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) <= -330 + WG Or ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) >= (Field_Width + WG + 330) Or ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) <= -60 Or ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) >= (Field_Height + 60) Then
						' This is the same parked state that InitTeki1_1_YW_V2_Val0_0_3 sets.
						' With zero speed and active = 0, the slot is skipped by Move and Draw
						' until it is set active again. For Field_Height = 480 the y is 235.
						ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) = Field_Width + 2550
						ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) = (Field_Height - 10) / 2
						ch_Teki1_1_YW_V2_Val0_0_2_dx(i, j) = 0
						ch_Teki1_1_YW_V2_Val0_0_2_dy(i, j) = 0
						' active is cleared inside a block already entered as active, so the hit
						' test below still runs this call, using the parked position.
						ch_Teki1_1_YW_V2_Val0_0_2_active(i, j) = 0
					End If

					'//絵（デモ）
					If ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) > 0 Then
						' Both conditions are needed: an active player, and one not already
						' hit.
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							' The hit window is a fixed offset from the player's Px and Py, edges
							' included: x from Px + 20 to Px + 50 and y from Py + 30 to Py + 70.
							' With Px = 100 and Py = 200, an enemy at (130, 250) hits. Only the
							' enemy's point (x, y) is tested, not its sprite size.
							If ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) <= ch_Jiki1_1_Py + 70 Then
									' Only the player flag is set. The enemy slot stays active and
									' keeps moving.
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If
			Next j
		Next i

	End Sub

	''' <summary>
	''' Each group has its own image and size. Every sprite gets its own Graphics and Matrix, and
	''' both are disposed before the next slot.
	''' </summary>
	Public Sub DrawTeki1_1_YW_V2_Val0_0_2(
ByVal CanvasWork As System.Drawing.Bitmap
)

		If m_Back_No = 1 Then '//;Back1
			For i = 56 To 56 Step 1 '//;敵 >>上のMOVEと同じ値にすること
				For j = 0 To ch_Teki1_1_YW_V2_Val0_0_2_MAX
					If ch_Teki1_1_YW_V2_Val0_0_2_active(i, j) = 1 Then '//;稼働
						' A slot with bonbon other than 0 is skipped here, but Move does not check
						' bonbon, so the slot still moves and hit-tests while unseen.
						If ch_Teki1_1_YW_V2_Val0_0_2_bonbon(i, j) = 0 Then
							Dim gr As Graphics
							Dim ms As New System.Drawing.Drawing2D.Matrix()
							' The heading is turned into degrees and shifted by −90, so heading
							' π/2 gives no rotation, heading π gives 90 and heading 0 gives −90.
							' CInt rounds to a whole degree, and the pivot is the slot's rounded
							' position.
							ms.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_2_y(i, j))))
							gr = Graphics.FromImage(CanvasWork)
							gr.Transform = ms
							' The destination is centred on (x, y) by subtracting half its width
							' and height. It is the same 20×48 size as the source, so the image is
							' drawn unscaled.
							gr.DrawImage(PicSt1_Fbs0_5_Val01.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) - 10, ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) - 24), New Size(20, 48)), New Rectangle(New Point(0, 0), New Size(20, 48)), GraphicsUnit.Pixel)
							gr.Dispose()
							ms.Dispose()
							' Only the value 10 is cleared to 0. Any other value of stf is left as
							' it is.
							If ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 10 Then
								ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 0
							End If
						End If
					End If
				Next j
			Next i
		End If

		If m_Back_No = 2 Then '//;Back2
			For i = 56 To 56 Step 1 '//;敵 >>上のMOVEと同じ値にすること
				For j = 0 To ch_Teki1_1_YW_V2_Val0_0_2_MAX
					If ch_Teki1_1_YW_V2_Val0_0_2_active(i, j) = 1 Then '//;稼働
						If ch_Teki1_1_YW_V2_Val0_0_2_bonbon(i, j) = 0 Then
							Dim gr As Graphics
							Dim ms As New System.Drawing.Drawing2D.Matrix()
							ms.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_2_y(i, j))))
							gr = Graphics.FromImage(CanvasWork)
							gr.Transform = ms
							' Same steps as Back1, with a 20×54 image centred by the −10 and −27
							' offsets.
							gr.DrawImage(PicSt2_Fbs1_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) - 10, ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) - 27), New Size(20, 54)), New Rectangle(New Point(0, 0), New Size(20, 54)), GraphicsUnit.Pixel)
							gr.Dispose()
							ms.Dispose()
							If ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 10 Then
								ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 0
							End If
						End If
					End If
				Next j
			Next i
		End If

		If m_Back_No = 3 Then '//;Back3
			For i = 56 To 56 Step 1 '//;敵 >>上のMOVEと同じ値にすること
				For j = 0 To ch_Teki1_1_YW_V2_Val0_0_2_MAX
					If ch_Teki1_1_YW_V2_Val0_0_2_active(i, j) = 1 Then '//;稼働
						If ch_Teki1_1_YW_V2_Val0_0_2_bonbon(i, j) = 0 Then
							Dim gr As Graphics
							Dim ms As New System.Drawing.Drawing2D.Matrix()
							ms.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_2_y(i, j))))
							gr = Graphics.FromImage(CanvasWork)
							gr.Transform = ms
							' This image is 36×46, centred by the −18 and −23 offsets.
							gr.DrawImage(PicSt3_Fbs2_5_Val02.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) - 18, ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) - 23), New Size(36, 46)), New Rectangle(New Point(0, 0), New Size(36, 46)), GraphicsUnit.Pixel)
							gr.Dispose()
							ms.Dispose()
							If ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 10 Then
								ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 0
							End If
						End If
					End If
				Next j
			Next i
		End If

		' The three groups are drawn in order, so where they overlap, row 56 is painted over rows
		' 41 to 43, which are painted over rows 26 to 28.
		If m_Back_No = 4 Then '//;Back4
			For i = 0 + 1 * 26 To 2 + 1 * 26 Step 1
				For j = 0 To ch_Teki1_1_YW_V2_Val0_0_2_MAX
					If ch_Teki1_1_YW_V2_Val0_0_2_active(i, j) = 1 Then '//;稼働
						If ch_Teki1_1_YW_V2_Val0_0_2_bonbon(i, j) = 0 Then
							Dim ms As New System.Drawing.Drawing2D.Matrix()
							ms.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_2_y(i, j))))
							Dim gr As Graphics
							gr = Graphics.FromImage(CanvasWork)
							gr.Transform = ms
							' This 10×28 image is centred by the −5 and −14 offsets.
							gr.DrawImage(PicSt4_Tg0_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) - 5, ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) - 14), New Size(10, 28)), New Rectangle(New Point(0, 0), New Size(10, 28)), GraphicsUnit.Pixel)
							gr.Dispose()
							ms.Dispose()

							If ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 10 Then
								ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 0
							End If
						End If
					End If
				Next j
			Next i
			For i = 0 + 1 * 41 To 2 + 1 * 41 Step 1
				For j = 0 To ch_Teki1_1_YW_V2_Val0_0_2_MAX
					If ch_Teki1_1_YW_V2_Val0_0_2_active(i, j) = 1 Then '//;稼働
						If ch_Teki1_1_YW_V2_Val0_0_2_bonbon(i, j) = 0 Then
							Dim ms As New System.Drawing.Drawing2D.Matrix()
							ms.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_2_y(i, j))))
							Dim gr As Graphics
							gr = Graphics.FromImage(CanvasWork)
							gr.Transform = ms
							' This 16×46 image is centred by the −8 and −23 offsets.
							gr.DrawImage(PicSt4_Tg1_5_Val03.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) - 8, ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) - 23), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
							gr.Dispose()
							ms.Dispose()

							If ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 10 Then
								ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 0
							End If
						End If
					End If
				Next j
			Next i
			For i = 56 To 56 Step 1 '//;敵 >>上のMOVEと同じ値にすること
				For j = 0 To ch_Teki1_1_YW_V2_Val0_0_2_MAX
					If ch_Teki1_1_YW_V2_Val0_0_2_active(i, j) = 1 Then '//;稼働
						If ch_Teki1_1_YW_V2_Val0_0_2_bonbon(i, j) = 0 Then
							Dim gr As Graphics
							Dim ms As New System.Drawing.Drawing2D.Matrix()
							ms.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_2_y(i, j))))
							gr = Graphics.FromImage(CanvasWork)
							gr.Transform = ms
							' This 18×44 image is centred by the −9 and −22 offsets.
							gr.DrawImage(PicSt4_Fbs3_10_Val00.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) - 9, ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) - 22), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
							gr.Dispose()
							ms.Dispose()
							If ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 10 Then
								ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 0
							End If
						End If
					End If
				Next j
			Next i
		End If

	End Sub

	''' <summary>
	''' Every slot gets the parked position, zero speed, heading 0, cleared counters and flags, and
	''' active = 0. These are the same position and speed values Move uses when it parks a slot.
	''' </summary>
	Public Sub InitTeki1_1_YW_V2_Val0_0_3()

		' Rows 0 to 64 match the row range Move scans. Columns run through
		' ch_Teki1_1_YW_V2_Val0_0_3_MAX inclusive.
		For i = 0 To 56 + 8 '//;敵
			For j = 0 To ch_Teki1_1_YW_V2_Val0_0_3_MAX
				ch_Teki1_1_YW_V2_Val0_0_3_x(i, j) = Field_Width + 2550
				ch_Teki1_1_YW_V2_Val0_0_3_y(i, j) = (Field_Height - 10) / 2
				ch_Teki1_1_YW_V2_Val0_0_3_dx(i, j) = 0
				ch_Teki1_1_YW_V2_Val0_0_3_dy(i, j) = 0
				ch_Teki1_1_YW_V2_Val0_0_3_dr(i, j) = 0
				ch_Teki1_1_YW_V2_Val0_0_3_drt(i, j) = 0
				ch_Teki1_1_YW_V2_Val0_0_3_acnt(i, j) = 0
				ch_Teki1_1_YW_V2_Val0_0_3_stf(i, j) = 0
				ch_Teki1_1_YW_V2_Val0_0_3_bonbon(i, j) = 0
				ch_Teki1_1_YW_V2_Val0_0_3_bonbon_cnt(i, j) = 0
				' A slot left at active = 0 is passed over by loops that test for 1, and its zero
				' speeds keep it still until both are set again.
				ch_Teki1_1_YW_V2_Val0_0_3_active(i, j) = 0
			Next j
			' cnt holds one value per row and is reset once after that row's columns.
			ch_Teki1_1_YW_V2_Val0_0_3_cnt(i) = 0
		Next i

	End Sub

End Class
