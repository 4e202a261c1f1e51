' Moves and draws a grid of enemy cells indexed by row and column, and parks every cell of a
' second grid. On each tick the move method advances every active cell along its heading dr,
' scaled per axis by dx and dy. For the rows that the stage number m_Back_No selects, a per-cell
' tick counter drt sets a start heading and then turns the cell along a repeating curve. The move
' method parks cells that leave the field and raises the player's hit flag when a cell enters a
' box around the player. The draw method reads the positions and headings from the move step and
' paints each active cell whose bonbon is 0, using a sprite chosen by the stage and row group and
' rotated to its heading.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    '[Dim変数]



    '[動く処理]
    Sub MoveTeki1_1_YW_V2_Val0_0_1()
        ' Every row up to ch_Teki1_1_MAX is visited, but only the rows picked below by stage get a
        ' turning script. Active cells in any other row keep their current dr and travel in a
        ' straight line.
        For tc1 As Integer = 0 To ch_Teki1_1_MAX
            For tc2 As Integer = 0 To ch_Teki1_1_YW_V2_Val0_0_1_MAX
                ' Only active is checked, not bonbon. A cell that the draw method hides because
                ' bonbon is nonzero still moves and still runs the hit test.
                If (ch_Teki1_1_YW_V2_Val0_0_1_active(tc1, tc2) = 1) Then

                    '********************************************
                    '   [動き初期設定]テスト用
                    '********************************************
                    If (m_Back_No = 1) Then
                        ' drt counts ticks per cell. Ticks 1 to 3 set a start heading, ticks 4 to
                        ' 13 turn 9° each (90° in all), and ticks 14 to 300 turn 1.8° each. At 301
                        ' drt goes back to 0, making a 301-tick cycle. For column 0 the heading
                        ' starts at 180°, is 90° after tick 13, and is 90 − 287 × 1.8 = −426.6°
                        ' after tick 300.
                        If tc1 = 56 Then
                            ' The counter rises before the range tests, so a cell with drt 0 reads
                            ' 1 on its first tick and gets the start heading. Columns above 39
                            ' still count up but fall in neither column range, so their heading is
                            ' left alone.
                            ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) += 1
                            ' Columns 0 to 19 turn by decreasing dr, and
                            ' columns 20 to 39 below turn by increasing it.
                            If (tc2 >= 0 And tc2 <= 19) Then
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 3) Then
                                    ' π points along −x, because x grows by dx·cos(dr). The
                                    ' heading is set again on each of ticks 1 to 3, which discards
                                    ' whatever turn came before.
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) = Math.PI
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 13) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) -= Math.PI / 180 * 9
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 300) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) -= Math.PI / 180 * 1.8
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 301) Then
                                    ' On the reset tick the heading is not changed. One tick later
                                    ' drt reads 1 and the start heading is applied again.
                                    ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) = 0
                                End If
                            End If

                            If (tc2 >= 20 And tc2 <= 39) Then
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 3) Then
                                    ' This group mirrors columns 0 to 19. It starts at 0 (along
                                    ' +x) and dr rises by the same steps, so after tick 13 both
                                    ' groups face 90° and then turn apart, mirror images about the
                                    ' vertical.
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) = 0
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 13) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) += Math.PI / 180 * 9
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 300) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) += Math.PI / 180 * 1.8
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 301) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) = 0
                                End If
                            End If
                        End If
                    End If

                    ' Same timing as stage 1, but the start headings are 10° inside the
                    ' horizontal: 170° and 10°. After tick 13, columns 0 to 19 face 80° and
                    ' columns 20 to 39 face 100°.
                    If (m_Back_No = 2) Then
                        If tc1 = 56 Then
                            ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) += 1
                            If (tc2 >= 0 And tc2 <= 19) Then
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 3) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) = Math.PI - Math.PI / 180 * 10
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 13) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) -= Math.PI / 180 * 9
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 300) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) -= Math.PI / 180 * 1.8
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 301) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) = 0
                                End If
                            End If

                            If (tc2 >= 20 And tc2 <= 39) Then
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 3) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) = Math.PI / 180 * 10
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 13) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) += Math.PI / 180 * 9
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 300) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) += Math.PI / 180 * 1.8
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 301) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) = 0
                                End If
                            End If
                        End If
                    End If

                    ' Stage 3 repeats the stage 2 script with the same angles and steps.
                    If (m_Back_No = 3) Then
                        If tc1 = 56 Then
                            ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) += 1
                            If (tc2 >= 0 And tc2 <= 19) Then
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 3) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) = Math.PI - Math.PI / 180 * 10
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 13) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) -= Math.PI / 180 * 9
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 300) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) -= Math.PI / 180 * 1.8
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 301) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) = 0
                                End If
                            End If

                            If (tc2 >= 20 And tc2 <= 39) Then
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 3) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) = Math.PI / 180 * 10
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 13) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) += Math.PI / 180 * 9
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 300) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) += Math.PI / 180 * 1.8
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 301) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) = 0
                                End If
                            End If
                        End If
                    End If

                    If (m_Back_No = 4) Then

                        ' On stage 4, rows 26 to 28 and 41 to 43 follow the stage 1 script. Row 56
                        ' has its own script in the next block.
                        If (tc1 >= 26 And tc1 <= 28) Or (tc1 >= 41 And tc1 <= 43) Then

                            ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) += 1
                            If (tc2 >= 0 And tc2 <= 19) Then
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 3) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) = Math.PI
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 13) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) -= Math.PI / 180 * 9
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 300) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) -= Math.PI / 180 * 1.8
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 301) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) = 0
                                End If
                            End If

                            If (tc2 >= 20 And tc2 <= 39) Then
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 3) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) = 0
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 13) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) += Math.PI / 180 * 9
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 300) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) += Math.PI / 180 * 1.8
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 301) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) = 0
                                End If
                            End If
                        End If

                        ' Row 56 on stage 4 starts 20° beyond the horizontal: 200° and −20°. After
                        ' tick 13, columns 0 to 19 face 110° and columns 20 to 39 face 70°. The
                        ' slow turn is 2.1° per tick, which adds up to 287 × 2.1 = 602.7° over the
                        ' cycle.
                        If (tc1 = 56) Then

                            ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) += 1
                            If (tc2 >= 0 And tc2 <= 19) Then
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 3) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) = Math.PI + Math.PI / 180 * 20
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 13) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) -= Math.PI / 180 * 9
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 300) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) -= Math.PI / 180 * 2.1
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 301) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) = 0
                                End If
                            End If

                            If (tc2 >= 20 And tc2 <= 39) Then
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 3) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) = -Math.PI / 180 * 20
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 13) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) += Math.PI / 180 * 9
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) <= 300) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) += Math.PI / 180 * 2.1
                                End If
                                If (ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) >= 301) Then
                                    ch_Teki1_1_YW_V2_Val0_0_1_drt(tc1, tc2) = 0
                                End If
                            End If
                        End If
                    End If
                    '********************************************


                    ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2) += ch_Teki1_1_YW_V2_Val0_0_1_dx(tc1, tc2) * Math.Cos(ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2))
                    ' x and y use separate speeds: dx scales the cosine and dy the sine, so
                    ' unequal values stretch the path along one axis. With y growing downward, a
                    ' heading of π/2 moves the cell down the screen. For example, dr = π and dx =
                    ' 3 move x left by 3 per tick.
                    ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2) += ch_Teki1_1_YW_V2_Val0_0_1_dy(tc1, tc2) * Math.Sin(ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2))


                    '********************************************
                    '   [動き]
                    '********************************************

                    '左スクロール移動
                    If (ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2) <= (-330) + WG) Or (ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2) >= Field_Width + WG + 330) Or (ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2) <= (-60)) Or (ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2) >= Field_Height + 60) Then
                        ' Any one of the four bounds is enough to park the cell: x more than 330
                        ' px past either horizontal edge (both edges shifted by WG), or y more
                        ' than 60 px above or below the field. Once active is 0, both loops skip
                        ' the cell on later ticks.
                        ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2) = Field_Width + 2550
                        ' / is floating division, so an odd Field_Height keeps the half: Field_Height = 401 gives
                        ' 195.5.
                        ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2) = (Field_Height - 10) / 2
                        ' Speeds and active are cleared here, but dr and drt keep their values.
                        ch_Teki1_1_YW_V2_Val0_0_1_dx(tc1, tc2) = 0
                        ch_Teki1_1_YW_V2_Val0_0_1_dy(tc1, tc2) = 0
                        ch_Teki1_1_YW_V2_Val0_0_1_active(tc1, tc2) = 0
                    End If

                    ' The hit test runs only for cells whose x is right of 0.
                    If (ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2) > 0) Then

                        ' The test runs while the player is active and not yet marked destroyed. A
                        ' hit only sets ch_Jiki1_1_BonBon. The enemy stays active and keeps
                        ' moving, and several hits in one tick just set the same flag.
                        If (ch_Jiki1_1_Active = 1) And (ch_Jiki1_1_BonBon = 0) Then
                            ' The hit box is fixed relative to Px and Py: 30 px wide (Px+20 to
                            ' Px+50) and 40 px tall (Py+30 to Py+70), with inclusive bounds. Only
                            ' the cell's center point is tested, not its sprite. With Px = 100 and
                            ' Py = 200, a center at (120, 270) hits and one at (119, 270) misses.
                            If (ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2) <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2) <= ch_Jiki1_1_Py + 70) Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If


                    End If

                End If
            Next
        Next
    End Sub

    '[地上物を描く]
    Sub DrawTeki1_1_YW_V2_Val0_0_1(ByVal CanvasWork As Bitmap)
        ' The draw method paints onto CanvasWork in place and changes no state except stf. Each
        ' stage indexes fixed rows whatever ch_Teki1_1_MAX is, so the arrays must have a row 56,
        ' and on stage 4 also rows 26 to 28 and 41 to 43.
        If (m_Back_No = 1) Then
            For tc1 As Integer = 56 To 56
                For tc2 As Integer = 0 To ch_Teki1_1_YW_V2_Val0_0_1_MAX
                    If (ch_Teki1_1_YW_V2_Val0_0_1_active(tc1, tc2) = 1) Then
                        ' Cells with nonzero bonbon are not drawn even though they stay active.
                        If (ch_Teki1_1_YW_V2_Val0_0_1_bonbon(tc1, tc2) = 0) Then
                            Dim g As System.Drawing.Graphics
                            ' The matrix rotates about the cell center (x, y) by dr in degrees
                            ' minus 90. GDI+ turns clockwise for positive angles on this y-down
                            ' canvas, the same sense in which Move's headings grow, so the
                            ' sprite's downward axis ends up along the direction of travel. dr = π
                            ' gives 90°, which turns a down-pointing image to point left. CInt
                            ' rounds the angle to whole degrees, so 170.6 becomes 171.
                            Dim m As New System.Drawing.Drawing2D.Matrix

                            '中心位置
                            m.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2)), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2))))

                            '描画位置
                            g = Graphics.FromImage(CanvasWork)
                            ' The transform is set before DrawImage so that the whole sprite is
                            ' rotated. A new Graphics is made for each cell, so no rotation
                            ' carries over to the next cell.
                            g.Transform = m
                            ' The destination is centered on (x, y) by subtracting half the size
                            ' (10 and 24 for 20 by 48), which is the same point the rotation
                            ' pivots on. The source rectangle has the same size and starts at the
                            ' image's top-left corner, so the sprite is drawn unscaled.
                            g.DrawImage(PicSt1_Fbs0_5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2) - 10), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2) - 24)), New Size(20, 48)), New Rectangle(New Point(0, 0), New Size(20, 48)), GraphicsUnit.Pixel)
                            ' Both objects are disposed on every iteration, because each iteration
                            ' creates a new pair.
                            g.Dispose()
                            m.Dispose()

                            ' stf is cleared only when it is exactly 10; any other value is left
                            ' as it is.
                            If ch_Teki1_1_YW_V2_Val0_0_1_stf(tc1, tc2) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_1_stf(tc1, tc2) = 0
                            End If


                        End If
                    End If
                Next
            Next
        End If

        If (m_Back_No = 2) Then
            For tc1 As Integer = 56 To 56
                For tc2 As Integer = 0 To ch_Teki1_1_YW_V2_Val0_0_1_MAX
                    If (ch_Teki1_1_YW_V2_Val0_0_1_active(tc1, tc2) = 1) Then
                        If (ch_Teki1_1_YW_V2_Val0_0_1_bonbon(tc1, tc2) = 0) Then
                            Dim g As System.Drawing.Graphics
                            Dim m As New System.Drawing.Drawing2D.Matrix

                            '中心位置
                            m.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2)), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2))))

                            '描画位置
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            ' The stage 2 sprite is 20 by 54, centered with offsets of 10 and 27.
                            g.DrawImage(PicSt2_Fbs1_1_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2) - 10), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2) - 27)), New Size(20, 54)), New Rectangle(New Point(0, 0), New Size(20, 54)), GraphicsUnit.Pixel)
                            g.Dispose()
                            m.Dispose()

                            If ch_Teki1_1_YW_V2_Val0_0_1_stf(tc1, tc2) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_1_stf(tc1, tc2) = 0
                            End If


                        End If
                    End If
                Next
            Next
        End If

        If (m_Back_No = 3) Then
            For tc1 As Integer = 56 To 56
                For tc2 As Integer = 0 To ch_Teki1_1_YW_V2_Val0_0_1_MAX
                    If (ch_Teki1_1_YW_V2_Val0_0_1_active(tc1, tc2) = 1) Then
                        If (ch_Teki1_1_YW_V2_Val0_0_1_bonbon(tc1, tc2) = 0) Then
                            Dim g As System.Drawing.Graphics
                            Dim m As New System.Drawing.Drawing2D.Matrix

                            '中心位置
                            m.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2)), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2))))

                            '描画位置
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            ' The stage 3 sprite is wider, 36 by 46, centered with offsets of 18
                            ' and 23.
                            g.DrawImage(PicSt3_Fbs2_5_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2) - 18), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2) - 23)), New Size(36, 46)), New Rectangle(New Point(0, 0), New Size(36, 46)), GraphicsUnit.Pixel)
                            g.Dispose()
                            m.Dispose()

                            If ch_Teki1_1_YW_V2_Val0_0_1_stf(tc1, tc2) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_1_stf(tc1, tc2) = 0
                            End If


                        End If
                    End If
                Next
            Next
        End If

        If (m_Back_No = 4) Then

            ' Stage 4 draws three row groups in order, each with its own sprite. Where they
            ' overlap, row 56 paints over rows 41 to 43, which paint over rows 26 to 28.
            For tc1 As Integer = 26 To 28
                For tc2 As Integer = 0 To ch_Teki1_1_YW_V2_Val0_0_1_MAX
                    If (ch_Teki1_1_YW_V2_Val0_0_1_active(tc1, tc2) = 1) Then
                        If (ch_Teki1_1_YW_V2_Val0_0_1_bonbon(tc1, tc2) = 0) Then

                            Dim g As System.Drawing.Graphics
                            Dim m As New System.Drawing.Drawing2D.Matrix

                            '中心位置
                            m.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2)), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2))))

                            '描画位置
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            ' This sprite is 10 by 28, so the offsets are 5 and 14.
                            g.DrawImage(PicSt4_Tg0_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2) - 5), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2) - 14)), New Size(10, 28)), New Rectangle(New Point(0, 0), New Size(10, 28)), GraphicsUnit.Pixel)
                            g.Dispose()
                            m.Dispose()

                            If ch_Teki1_1_YW_V2_Val0_0_1_stf(tc1, tc2) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_1_stf(tc1, tc2) = 0
                            End If
                        End If
                    End If
                Next
            Next

            For tc1 As Integer = 41 To 43
                For tc2 As Integer = 0 To ch_Teki1_1_YW_V2_Val0_0_1_MAX
                    If (ch_Teki1_1_YW_V2_Val0_0_1_active(tc1, tc2) = 1) Then
                        If (ch_Teki1_1_YW_V2_Val0_0_1_bonbon(tc1, tc2) = 0) Then

                            Dim g As System.Drawing.Graphics
                            Dim m As New System.Drawing.Drawing2D.Matrix

                            '中心位置
                            m.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2)), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2))))

                            '描画位置
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            ' Rows 41 to 43 use a 16 by 46 sprite, centered with offsets of 8 and
                            ' 23.
                            g.DrawImage(PicSt4_Tg1_5_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2) - 8), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2) - 23)), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                            g.Dispose()
                            m.Dispose()

                            If ch_Teki1_1_YW_V2_Val0_0_1_stf(tc1, tc2) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_1_stf(tc1, tc2) = 0
                            End If
                        End If
                    End If
                Next
            Next

            For tc1 As Integer = 56 To 56
                For tc2 As Integer = 0 To ch_Teki1_1_YW_V2_Val0_0_1_MAX
                    If (ch_Teki1_1_YW_V2_Val0_0_1_active(tc1, tc2) = 1) Then
                        If (ch_Teki1_1_YW_V2_Val0_0_1_bonbon(tc1, tc2) = 0) Then
                            Dim g As System.Drawing.Graphics
                            Dim m As New System.Drawing.Drawing2D.Matrix

                            '中心位置
                            m.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_1_dr(tc1, tc2) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2)), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2))))

                            '描画位置
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            ' Row 56 on stage 4 uses a 16 by 40 sprite, centered with offsets of 8
                            ' and 20.
                            g.DrawImage(PicSt4_Fbs3_11_Val05.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(tc1, tc2) - 8), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(tc1, tc2) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                            g.Dispose()
                            m.Dispose()

                            If ch_Teki1_1_YW_V2_Val0_0_1_stf(tc1, tc2) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_1_stf(tc1, tc2) = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Parks every cell of the second group. x goes to Field_Width + 2550 and y to (Field_Height - 10) / 2, the
    ''' same place the move step uses for group 1 enemies leaving the screen. Speeds, heading,
    ''' counters and flags go to 0, and the cell is made inactive. The 2D arrays must be at least 65
    ''' by 40, and the per-row count at least 65 long, before the call.
    ''' </summary>
    Sub InitTeki1_1_YW_V2_Val0_0_2()
        ' The loops cover the same row and column ranges as the move method, but on the group 2
        ' arrays. The move and draw methods here only touch group 1, so this call leaves group 1
        ' unchanged.
        For tc1 As Integer = 0 To ch_Teki1_1_MAX
            For tc2 As Integer = 0 To ch_Teki1_1_YW_V2_Val0_0_2_MAX
                ch_Teki1_1_YW_V2_Val0_0_2_x(tc1, tc2) = Field_Width + 2550
                ch_Teki1_1_YW_V2_Val0_0_2_y(tc1, tc2) = (Field_Height - 10) / 2
                ch_Teki1_1_YW_V2_Val0_0_2_dx(tc1, tc2) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_dy(tc1, tc2) = 0
                ' Unlike the parking step in the move method, this also zeroes the heading and its
                ' tick counter. A reused cell therefore starts its script from drt 0.
                ch_Teki1_1_YW_V2_Val0_0_2_dr(tc1, tc2) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_drt(tc1, tc2) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_acnt(tc1, tc2) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_stf(tc1, tc2) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_bonbon(tc1, tc2) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_bonbon_cnt(tc1, tc2) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_active(tc1, tc2) = 0
            Next
            ' cnt holds one value per row, so it is cleared once, after all of that row's cells.
            ch_Teki1_1_YW_V2_Val0_0_2_cnt(tc1) = 0
        Next
    End Sub

End Class
