Option Explicit On
Imports System.Drawing.Imaging.ImageAttributes
Imports System.Math
Imports System.IO.Compression
Imports System.Runtime.Serialization.Formatters.Binary
Partial Public Class Form1
    Inherits System.Windows.Forms.Form





    '------------------------------------------------------------
    'ch_Teki1_1_BW_V2_Val0_0_2                                    '
    '------------------------------------------------------------






#Region "MoveTeki1_1_BW_V2_Val0_0_2"
    ''' <summary>
    ''' Steers the current stage's rows, then moves every active bullet, retires those outside the
    ''' field and flags the player on contact. Active rows not listed for the stage still move, on a
    ''' fixed heading.
    ''' </summary>
    Public Sub MoveTeki1_1_BW_V2_Val0_0_2()
        ' e picks a row and f a bullet within it; every per-bullet array read or written here
        ' (active, drt, dr, dx, dy, x, y) is indexed (e, f), and Draw reads the same arrays with
        ' the same indices.
        Dim e As Integer
        Dim f As Integer

        ' These bounds must match the array sizes.
        For e = 0 To ch_Teki1_1_MAX
            ' In a steered row, a bullet with f above 39 still has its counter advanced but falls
            ' in neither half, so its heading never changes; this case arises only when the bound
            ' exceeds 39.
            For f = 0 To ch_Teki1_1_BW_V2_Val0_0_2_MAX
                ' Inactive bullets are skipped outright, so their counters, headings and positions
                ' stay frozen until something sets active back to 1.
                If ch_Teki1_1_BW_V2_Val0_0_2_active(e, f) = 1 Then

                    ' Within a stage the row ranges do not overlap, so each bullet is steered at
                    ' most once per frame.
                    If m_Back_No = 1 Then
                        ' Stage 1 steers only row 56, so the steering below touches at most 40
                        ' bullets of that row, in two groups of 20.
                        If e = 56 Then
                            ' The count runs before the tests, so a counter at 0 reads 1 here and
                            ' first snaps the heading to its start value.
                            ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) += 1
                            ' f 0 to 19 turns one way and f 20 to 39 the other, mirroring
                            ' the pair.
                            If f >= 0 And f <= 19 Then
                                ' Frames 1-3 hold the start heading 3π/2. Frames 4-23 turn 9° per
                                ' frame (20 × 0.157 = π, a half turn). Frames 24-300 turn 0.8° per
                                ' frame (277 × 0.01396 ≈ 3.87 rad). Frame 301 zeros the counter,
                                ' so the next frame restarts the cycle.
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 1 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) = 4.71238898038469
                                ' At 3π/2, Cos is 0 and Sin is −1, so the bullet moves along y
                                ' only, by −dy per frame. After frame 23 the heading is 3π/2 − π =
                                ' π/2, where Sin is +1, which reverses that y motion.
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 4 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) -= 0.15707963267948966
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 24 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) -= 0.013962634015954637
                                ' By frame 300 this half has turned to about 4.712 − 3.142 − 3.868
                                ' ≈ −2.30 rad. A negative angle is harmless to Cos, Sin and the
                                ' drawing rotation, and the snap at counts 1 to 3 discards it each
                                ' cycle.
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) = 0
                            End If
                            ' Same cycle with the turn added, so this half mirrors the first about
                            ' the start heading.
                            If f >= 20 And f <= 39 Then
                                ' Frame 23 leaves this half at 3π/2 + π = 5π/2, the same direction
                                ' as π/2. Both halves therefore end the fast turn pointing alike
                                ' and only diverge during the slow turn.
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 1 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) = 4.71238898038469
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 4 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) += 0.15707963267948966
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 24 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) += 0.013962634015954637
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) = 0
                            End If
                        End If
                    End If

                    ' Stage 2 steers two groups, rows 41 to 44 and row 56, both with the stage 1
                    ' start heading, turn rates and cycle length.
                    If m_Back_No = 2 Then
                        If e >= 41 And e <= 44 Then
                            ' Each bullet keeps its own counter, so bullets of one row turn in
                            ' step only when their counters match. This method zeroes a counter
                            ' only when it reaches 301.
                            ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) += 1
                            If f >= 0 And f <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 1 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) = 4.71238898038469
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 4 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) -= 0.15707963267948966
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 24 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) -= 0.013962634015954637
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) = 0
                            End If
                            If f >= 20 And f <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 1 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) = 4.71238898038469
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 4 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) += 0.15707963267948966
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 24 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) += 0.013962634015954637
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) = 0
                            End If
                        End If

                        ' Row 56 follows the same cycle as in stage 1.
                        If e = 56 Then
                            ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) += 1
                            If f >= 0 And f <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 1 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) = 4.71238898038469
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 4 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) -= 0.15707963267948966
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 24 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) -= 0.013962634015954637
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) = 0
                            End If
                            If f >= 20 And f <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 1 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) = 4.71238898038469
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 4 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) += 0.15707963267948966
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 24 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) += 0.013962634015954637
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) = 0
                            End If
                        End If
                    End If

                    ' Stage 3 steers rows 50 to 54 with the same start heading, rates and
                    ' 301-frame cycle as stage 1.
                    If m_Back_No = 3 Then
                        If e >= 50 And e <= 54 Then
                            ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) += 1
                            If f >= 0 And f <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 1 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) = 4.71238898038469
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 4 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) -= 0.15707963267948966
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 24 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) -= 0.013962634015954637
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) = 0
                            End If
                            If f >= 20 And f <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 1 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) = 4.71238898038469
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 4 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) += 0.15707963267948966
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 24 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) += 0.013962634015954637
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) = 0
                            End If
                        End If
                    End If

                    ' Stage 4 steers two groups with different spreads. Rows 26 to 28 open by
                    ' ±32°, while rows 41 to 43 open by ±55° and turn at other rates.
                    If m_Back_No = 4 Then
                        If e >= 26 And e <= 28 Then
                            ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) += 1
                            If f >= 0 And f <= 19 Then
                                ' Start headings here are 238° and 302°, that is 270° ± 32°, so
                                ' the two halves open as a V. Turn rates match the other stages.
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 1 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) = 4.153883619746504
                                ' After frame 23 the two halves sit at 238° − 180° = 58° and 302°
                                ' + 180° = 482°, that is 122°, so they stay mirror images about
                                ' 90°.
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 4 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) -= 0.15707963267948966
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 24 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) -= 0.013962634015954637
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) = 0
                            End If
                            If f >= 20 And f <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 1 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) = 5.270894341022875
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 4 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) += 0.15707963267948966
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 24 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) += 0.013962634015954637
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) = 0
                            End If
                        End If

                        If e >= 41 And e <= 43 Then
                            ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) += 1
                            If f >= 0 And f <= 19 Then
                                ' This group starts at 215° and 325° (270° ± 55°). It turns 7° per
                                ' frame for 20 frames (140° in all), then 1.4° per frame up to
                                ' frame 300.
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 1 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) = 3.752457891787808
                                ' After frame 23 the halves sit at 215° − 140° = 75° and 325° +
                                ' 140° = 465°, that is 105°, again mirrored about 90°.
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 4 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) -= 0.12217304763960307
                                ' Over frames 24 to 300 this adds 277 × 0.02443 ≈ 6.77 rad, about
                                ' 388°, which is more than a full turn. The slow phase of the
                                ' other groups turns only about 222°.
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 24 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) -= 0.024434609527920613
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) = 0
                            End If
                            If f >= 20 And f <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 1 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 3 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) = 5.672320068981571
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 4 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 23 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) += 0.12217304763960307
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 24 And ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) <= 300 Then ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) += 0.024434609527920613
                                ' At the reset this group's heading is far from its start, for
                                ' example 215° − 140° − 388° = −313°. The snap at counts 1 to 3
                                ' restores 215° or 325°.
                                If ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) >= 301 Then ch_Teki1_1_BW_V2_Val0_0_2_drt(e, f) = 0
                            End If
                        End If
                    End If



                    ' Moving after steering makes the new heading take effect this frame.
                    ch_Teki1_1_BW_V2_Val0_0_2_x(e, f) += ch_Teki1_1_BW_V2_Val0_0_2_dx(e, f) * Cos(ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f))
                    ' x uses dx and y uses dy, so the two act as separate per-axis speeds. With dx
                    ' ≠ dy the path leans away from dr, while Draw still rotates the sprite by dr
                    ' alone.
                    ch_Teki1_1_BW_V2_Val0_0_2_y(e, f) += ch_Teki1_1_BW_V2_Val0_0_2_dy(e, f) * Sin(ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f))
                    ' The field extends 330 pixels past each side and 60 past the top and bottom
                    ' before a bullet is dropped.
                    If ch_Teki1_1_BW_V2_Val0_0_2_x(e, f) <= -330 + WG Or ch_Teki1_1_BW_V2_Val0_0_2_x(e, f) >= Field_Width + WG + 330 Or ch_Teki1_1_BW_V2_Val0_0_2_y(e, f) <= -60 Or ch_Teki1_1_BW_V2_Val0_0_2_y(e, f) >= Field_Height + 60 Then
                        ' A retired bullet is parked at x = Field_Width + 2550 with zero speed. The hit
                        ' test below still runs on the parked position in this same frame.
                        ch_Teki1_1_BW_V2_Val0_0_2_x(e, f) = Field_Width + 2550
                        ' The parked y is mid-field at (Field_Height − 10) / 2; for example, a
                        ' height of 490 gives 240.
                        ch_Teki1_1_BW_V2_Val0_0_2_y(e, f) = (Field_Height - 10) / 2
                        ch_Teki1_1_BW_V2_Val0_0_2_dx(e, f) = 0
                        ' With both speeds zeroed, the parked bullet would stay where it is even
                        ' if it were moved again.
                        ch_Teki1_1_BW_V2_Val0_0_2_dy(e, f) = 0
                        ' Clearing active stops later frames from moving, testing or drawing the
                        ' bullet. drt and dr are left as they were, so a bullet reactivated
                        ' without resetting them resumes its steering mid-cycle.
                        ch_Teki1_1_BW_V2_Val0_0_2_active(e, f) = 0
                    End If

                    ' Only bullets with positive x are tested for contact.
                    If ch_Teki1_1_BW_V2_Val0_0_2_x(e, f) > 0 Then
                        ' A hit registers while the player is active and has not yet been
                        ' hit.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is 30 wide (Px+20 to Px+50) and 40 tall (Py+30 to
                            ' Py+70), inclusive at both ends.
                            If ch_Teki1_1_BW_V2_Val0_0_2_x(e, f) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_V2_Val0_0_2_x(e, f) <= ch_Jiki1_1_Px + 50 Then
                                ' x and y are the bullet's centre, because Draw centres the sprite
                                ' there. The test therefore checks a single point against the box,
                                ' and sprite size plays no part.
                                If ch_Teki1_1_BW_V2_Val0_0_2_y(e, f) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_V2_Val0_0_2_y(e, f) <= ch_Jiki1_1_Py + 70 Then
                                    ' Setting this flag also closes the BonBon = 0 gate for every
                                    ' later bullet in the same frame, so at most one hit registers
                                    ' per frame. The bullet that hit stays active.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next
        Next
    End Sub
#End Region
#Region "DrawTeki1_1_BW_V2_Val0_0_2"
    ''' <summary>
    ''' Draws live, unhit bullets of the current stage onto CanvasWork. Its row ranges per stage
    ''' must match Move's so that steered rows are the ones drawn.
    ''' </summary>
    Public Sub DrawTeki1_1_BW_V2_Val0_0_2(CanvasWork As Bitmap)
        Dim e As Integer
        Dim f As Integer
        Dim gr As Graphics
        ' m and gr are reassigned for every bullet drawn, and neither is kept between bullets or
        ' between calls.
        Dim m As System.Drawing.Drawing2D.Matrix


        ' Each stage draws only the rows it steers. Active rows outside these ranges are never
        ' drawn, although Move still moves them and tests them against the player.
        If m_Back_No = 1 Then

            ' e is fixed here rather than looped, so stage 1 draws row 56 only.
            e = 56
            ' f sweeps the whole row, not just 0 to 39, so any active bullet beyond f = 39 is
            ' drawn at its unsteered heading.
            For f = 0 To ch_Teki1_1_BW_V2_Val0_0_2_MAX
                If ch_Teki1_1_BW_V2_Val0_0_2_active(e, f) = 1 Then
                    ' bonbon(e, f) is only read here. Move never sets it, so a bullet with a
                    ' nonzero flag is hidden but still moves and can still hit the player.
                    If ch_Teki1_1_BW_V2_Val0_0_2_bonbon(e, f) = 0 Then


                        ' A fresh matrix per bullet makes each rotation apply to one sprite only,
                        ' pivoting on that bullet's own position.
                        m = New System.Drawing.Drawing2D.Matrix()
                        ' The rotation is dr in degrees minus 90, rounded to whole degrees. For
                        ' example, the start heading 3π/2 gives 270 − 90 = 180°. The pivot is the
                        ' bullet's position.
                        m.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) * 180 / PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_2_x(e, f)), CInt(ch_Teki1_1_BW_V2_Val0_0_2_y(e, f))))
                        ' Graphics.FromImage binds to CanvasWork, so the sprite is drawn straight
                        ' onto the caller's bitmap, over whatever is already there.
                        gr = Graphics.FromImage(CanvasWork)
                        gr.Transform = m
                        ' The destination is centred on (x, y), matching the pivot. It has the
                        ' same size as the source, 18×50 here, so the sprite is drawn unscaled.
                        gr.DrawImage(PicSt1_Fbs0_5_Val00.Image,
                             New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_2_x(e, f) - 9), CInt(ch_Teki1_1_BW_V2_Val0_0_2_y(e, f) - 25)), New Size(18, 50)),
                             New Rectangle(New Point(0, 0), New Size(18, 50)), GraphicsUnit.Pixel)
                        ' Both objects hold GDI+ resources, so they are released before the next
                        ' bullet rather than left to the garbage collector.
                        gr.Dispose()
                        m.Dispose()


                        ' Neither this method nor Move advances stf. This line only returns a
                        ' value of exactly 10 to 0 and leaves any other value alone.
                        If ch_Teki1_1_BW_V2_Val0_0_2_stf(e, f) = 10 Then ch_Teki1_1_BW_V2_Val0_0_2_stf(e, f) = 0
                    End If
                End If
            Next

        End If

        If m_Back_No = 2 Then

            ' Rows 41-44 and then row 56 each use their own sprite, matching the two steering
            ' groups of stage 2 in Move.
            For e = 41 To 44
                For f = 0 To ch_Teki1_1_BW_V2_Val0_0_2_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_2_active(e, f) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_2_bonbon(e, f) = 0 Then

                            '-----------------------


                            m = New System.Drawing.Drawing2D.Matrix()
                            ' CInt rounds the rotation to whole degrees, so during the slow 0.8°
                            ' phase the sprite's angle changes by 0 or 1 degree from one frame to
                            ' the next.
                            m.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) * 180 / PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_2_x(e, f)), CInt(ch_Teki1_1_BW_V2_Val0_0_2_y(e, f))))
                            gr = Graphics.FromImage(CanvasWork)
                            gr.Transform = m
                            ' The 16×40 destination is offset by half its size, 8 and 20, to
                            ' centre it on the pivot. Changing the sprite size means changing both
                            ' rectangles and these offsets together.
                            gr.DrawImage(PicSt2_Tg1_3_Val02.Image,
                             New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_2_x(e, f) - 8), CInt(ch_Teki1_1_BW_V2_Val0_0_2_y(e, f) - 20)), New Size(16, 40)),
                             New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            m.Dispose()


                            If ch_Teki1_1_BW_V2_Val0_0_2_stf(e, f) = 10 Then ch_Teki1_1_BW_V2_Val0_0_2_stf(e, f) = 0
                        End If
                    End If
                Next
            Next

            ' e is assigned 56 directly after the loop, so this pass does not depend on the value
            ' of 45 that the For loop leaves in e.
            e = 56
            For f = 0 To ch_Teki1_1_BW_V2_Val0_0_2_MAX
                If ch_Teki1_1_BW_V2_Val0_0_2_active(e, f) = 1 Then
                    If ch_Teki1_1_BW_V2_Val0_0_2_bonbon(e, f) = 0 Then

                        '-----------------------
                        m = New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) * 180 / PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_2_x(e, f)), CInt(ch_Teki1_1_BW_V2_Val0_0_2_y(e, f))))
                        gr = Graphics.FromImage(CanvasWork)
                        gr.Transform = m
                        ' Larger sprite, 40×58, still centred on (x, y) by offsets of half its
                        ' size.
                        gr.DrawImage(PicSt2_Fbs1_10_Val02.Image,
                             New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_2_x(e, f) - 20), CInt(ch_Teki1_1_BW_V2_Val0_0_2_y(e, f) - 29)), New Size(40, 58)),
                             New Rectangle(New Point(0, 0), New Size(40, 58)), GraphicsUnit.Pixel)
                        gr.Dispose()
                        m.Dispose()

                        If ch_Teki1_1_BW_V2_Val0_0_2_stf(e, f) = 10 Then ch_Teki1_1_BW_V2_Val0_0_2_stf(e, f) = 0
                    End If
                End If
            Next

        End If

        ' Stage 3 draws rows 50 to 54, the rows Move steers in stage 3, with a 26×40 sprite
        ' centred by offsets 13 and 20.
        If m_Back_No = 3 Then
            For e = 50 To 54
                For f = 0 To ch_Teki1_1_BW_V2_Val0_0_2_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_2_active(e, f) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_2_bonbon(e, f) = 0 Then


                            m = New System.Drawing.Drawing2D.Matrix()
                            ' For example, a heading of π/2 after the fast turn gives 90 − 90 =
                            ' 0°, so the sprite is drawn unrotated.
                            m.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) * 180 / PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_2_x(e, f)), CInt(ch_Teki1_1_BW_V2_Val0_0_2_y(e, f))))
                            gr = Graphics.FromImage(CanvasWork)
                            gr.Transform = m
                            gr.DrawImage(PicSt3_Tg0_2_Val03.Image,
                             New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_2_x(e, f) - 13), CInt(ch_Teki1_1_BW_V2_Val0_0_2_y(e, f) - 20)), New Size(26, 40)),
                             New Rectangle(New Point(0, 0), New Size(26, 40)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            m.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_2_stf(e, f) = 10 Then ch_Teki1_1_BW_V2_Val0_0_2_stf(e, f) = 0

                        End If
                    End If
                Next
            Next
        End If

        ' Rows 26-28 and 41-43 use different sprites, matching the two steering groups of stage 4
        ' in Move.
        If m_Back_No = 4 Then
            'VAL01 TG
            For e = 26 To 28
                ' Rows 26 to 28 use an 8×26 sprite, centred on the bullet by offsets 4 and 13.
                For f = 0 To ch_Teki1_1_BW_V2_Val0_0_2_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_2_active(e, f) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_2_bonbon(e, f) = 0 Then

                            m = New System.Drawing.Drawing2D.Matrix()
                            ' At the start headings 238° and 302° the rotation is 148° and 212°,
                            ' mirrored about 180°.
                            m.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) * 180 / PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_2_x(e, f)), CInt(ch_Teki1_1_BW_V2_Val0_0_2_y(e, f))))
                            gr = Graphics.FromImage(CanvasWork)
                            gr.Transform = m
                            gr.DrawImage(PicSt4_Tg0_3_Val01.Image,
                             New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_2_x(e, f) - 4), CInt(ch_Teki1_1_BW_V2_Val0_0_2_y(e, f) - 13)), New Size(8, 26)),
                             New Rectangle(New Point(0, 0), New Size(8, 26)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            m.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_2_stf(e, f) = 10 Then ch_Teki1_1_BW_V2_Val0_0_2_stf(e, f) = 0
                        End If
                    End If
                Next
            Next

            ' Rows 41 to 43 use a 16×44 sprite, centred on the bullet by offsets 8 and 22.
            For e = 41 To 43
                For f = 0 To ch_Teki1_1_BW_V2_Val0_0_2_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_2_active(e, f) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_2_bonbon(e, f) = 0 Then

                            m = New System.Drawing.Drawing2D.Matrix()
                            ' At the start headings 215° and 325° the rotation is 125° and 235°.
                            ' The 7° fast steps are whole degrees, so rounding changes nothing
                            ' during that phase.
                            m.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_2_dr(e, f) * 180 / PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_2_x(e, f)), CInt(ch_Teki1_1_BW_V2_Val0_0_2_y(e, f))))
                            gr = Graphics.FromImage(CanvasWork)
                            gr.Transform = m
                            gr.DrawImage(PicSt4_Tg1_7_Val00.Image,
                             New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_2_x(e, f) - 8), CInt(ch_Teki1_1_BW_V2_Val0_0_2_y(e, f) - 22)), New Size(16, 44)),
                             New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            ' Every block in every stage follows this create, transform, draw,
                            ' dispose order. A new stage or row range needs a block here and a
                            ' matching block in Move.
                            m.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_2_stf(e, f) = 10 Then ch_Teki1_1_BW_V2_Val0_0_2_stf(e, f) = 0
                        End If
                    End If
                Next
            Next
        End If

    End Sub
#End Region


End Class 'Form1
