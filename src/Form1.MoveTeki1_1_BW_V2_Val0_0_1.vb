' Advances one step of a grid of enemy bullets, indexed by row i2 and slot i3 and held in parallel
' two-dimensional arrays for position (x, y), per-axis speed (dx, dy), heading dr, a per-bullet
' tick counter drt and an active flag. For each active bullet, the current m_Back_No picks which
' rows steer. In those rows drt counts calls and drives a three-phase heading schedule that
' repeats every 301 calls, while other rows keep their heading. Each active bullet then moves
' along dr, is parked and deactivated once it leaves a margin around the field, and is tested
' against the player's hit box, which can set ch_Jiki1_1_BonBon. The method keeps no state of its
' own, so the arrays and m_Back_No must be set before it runs.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Public Sub MoveTeki1_1_BW_V2_Val0_0_1()
        Dim i2, i3 As Integer
        ' Both For bounds are inclusive, so every array indexed here needs at least MAX+1 entries
        ' on each dimension.
        For i2 = 0 To ch_Teki1_1_MAX
            ' This runs over slots 0 to 39: two halves of 20.
            For i3 = 0 To ch_Teki1_1_BW_V2_Val0_0_1_MAX
                ' An inactive bullet is skipped entirely, so its drt, dr and position stay frozen
                ' until something sets active back to 1.
                If ch_Teki1_1_BW_V2_Val0_0_1_active(i2, i3) = 1 Then

                    ' The four background blocks are separate Ifs, not ElseIf, but m_Back_No is
                    ' one value that nothing in the loop changes, so at most one block runs per
                    ' bullet; for any other value no row steers and bullets fly straight.
                    If m_Back_No = 1 Then
                        ' Only row 56 steers under background 1. drt is counted up before the
                        ' phase checks, so a bullet whose drt is 0 sees 1 on its first steered
                        ' call and gets the start heading.
                        If i2 = 56 Then
                            ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) += 1
                            ' Slots 0 to 19 turn one way, with dr falling. Slots 20 to 39
                            ' turn the other way by the same amounts, so each row fires a mirrored
                            ' pair of curves.
                            If i3 >= 0 And i3 <= 0 + 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 1 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 3 Then
                                    ' 3π/2 has cos 0 and sin -1, so during drt 1 to 3 the bullet
                                    ' moves only along y, by -dy per call, and not at all in x.
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) = Math.PI * 3 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 4 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 23 Then
                                    ' Twenty calls (drt 4 to 23) of π/20 each turn the heading
                                    ' through π in total: from 3π/2 down to π/2 here, and up to
                                    ' 5π/2 in the mirrored half.
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) -= Math.PI / 10 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 24 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 300 Then
                                    ' Across drt 24 to 300, 277 calls of this step add about 5.32
                                    ' radians of further, gentler turning.
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) -= 0.019198621771937627
                                End If
                                ' On drt 301 no phase matches, so dr keeps its last value for that
                                ' call. Resetting drt to 0 makes the next call count to 1 and snap
                                ' dr back to the start heading, so the schedule repeats every 301
                                ' calls.
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) = 0
                                End If
                            End If
                            ' Headings here are 3π/2 plus the turn, against 3π/2 minus it above,
                            ' so cos flips sign while sin is unchanged. With equal start and
                            ' speeds, such a slot traces the mirror image, across a vertical line,
                            ' of its partner above. A slot outside 0 to 39 still has drt counted
                            ' but its dr is never set.
                            If i3 >= 0 + 19 + 1 And i3 <= 0 + 19 + 1 + 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 1 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) = Math.PI * 3 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 4 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) += Math.PI / 10 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 24 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) += 0.019198621771937627
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) = 0
                                End If
                            End If
                        End If
                    End If


                    If m_Back_No = 2 Then
                        ' And binds tighter than Or in VB, so this reads (41 to 44) Or (48 to 54);
                        ' rows 45 to 47 do not steer.
                        If (i2 >= 41 And i2 <= 44) Or i2 >= 48 And i2 <= 54 Then
                            ' Same schedule and step sizes as background 1.
                            ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) += 1
                            If i3 >= 0 And i3 <= 0 + 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 1 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) = Math.PI * 3 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 4 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) -= Math.PI / 10 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 24 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) -= 0.019198621771937627
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) = 0
                                End If
                            End If
                            If i3 >= 0 + 19 + 1 And i3 <= 0 + 19 + 1 + 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 1 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) = Math.PI * 3 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 4 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) += Math.PI / 10 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 24 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) += 0.019198621771937627
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) = 0
                                End If
                            End If
                        End If
                    End If


                    If m_Back_No = 3 Then
                        ' Rows 9 to 11 share the first two phases but use a smaller third-phase
                        ' step.
                        If i2 >= 9 And i2 <= 11 Then
                            ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) += 1
                            If i3 >= 0 And i3 <= 0 + 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 1 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) = Math.PI * 3 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 4 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) -= Math.PI / 10 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 24 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 300 Then
                                    ' 277 × 0.005235987755982988 ≈ 1.45 radians, so these rows
                                    ' bend far less after the half turn than the 5.32 radians of
                                    ' the standard step.
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) -= 0.005235987755982988
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) = 0
                                End If
                            End If
                            If i3 >= 0 + 19 + 1 And i3 <= 0 + 19 + 1 + 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 1 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) = Math.PI * 3 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 4 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) += Math.PI / 10 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 24 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) += 0.005235987755982988
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) = 0
                                End If
                            End If
                        End If
                        ' Rows 50 to 54 use the standard step. The ranges 9 to 11 and 50 to 54 do
                        ' not overlap, so no bullet has drt counted twice in one call.
                        If i2 >= 50 And i2 <= 54 Then
                            ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) += 1
                            If i3 >= 0 And i3 <= 0 + 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 1 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) = Math.PI * 3 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 4 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) -= Math.PI / 10 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 24 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) -= 0.019198621771937627
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) = 0
                                End If
                            End If
                            If i3 >= 0 + 19 + 1 And i3 <= 0 + 19 + 1 + 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 1 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) = Math.PI * 3 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 4 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) += Math.PI / 10 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 24 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) += 0.019198621771937627
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) = 0
                                End If
                            End If
                        End If
                    End If


                    If m_Back_No = 4 Then
                        If i2 >= 26 And i2 <= 28 Then
                            ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) += 1
                            If i3 >= 0 And i3 <= 0 + 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 1 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 3 Then
                                    ' The start headings of rows 26 to 28, 4.433 and 4.992, sit
                                    ' about 0.279 either side of 3π/2, so the two halves open in a
                                    ' V before turning with the standard steps.
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) = 4.4331363000655974
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 4 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) -= Math.PI / 10 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 24 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) -= 0.019198621771937627
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) = 0
                                End If
                            End If
                            If i3 >= 0 + 19 + 1 And i3 <= 0 + 19 + 1 + 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 1 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) = 4.991641660703783
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 4 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) += Math.PI / 10 / 2
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 24 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) += 0.019198621771937627
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) = 0
                                End If
                            End If
                        End If
                        ' Rows 41 to 43 start about 0.785 either side of 3π/2 (3.927 and 5.498)
                        ' and turn faster: 20 × 0.12217 ≈ 2.44 radians in phase two, then 277 ×
                        ' 0.02443 ≈ 6.77 radians in phase three, more than a full turn. This range
                        ' does not overlap 26 to 28.
                        If i2 >= 41 And i2 <= 43 Then
                            ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) += 1
                            If i3 >= 0 And i3 <= 0 + 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 1 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) = 3.9269908169872414
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 4 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) -= 0.12217304763960307
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 24 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) -= 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) = 0
                                End If
                            End If
                            If i3 >= 0 + 19 + 1 And i3 <= 0 + 19 + 1 + 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 1 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) = 5.497787143782138
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 4 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) += 0.12217304763960307
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 24 And ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3) += 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_1_drt(i2, i3) = 0
                                End If
                            End If
                        End If
                    End If

                    ' x and y use separate speeds, so when dx and dy differ the path is stretched
                    ' along one axis. dr is never wrapped, but Cos and Sin accept any angle. For
                    ' example, dr = 3π/2 with dx = dy = 4 leaves x unchanged and takes 4 off y.
                    ch_Teki1_1_BW_V2_Val0_0_1_x(i2, i3) += ch_Teki1_1_BW_V2_Val0_0_1_dx(i2, i3) * Math.Cos(ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3))
                    ch_Teki1_1_BW_V2_Val0_0_1_y(i2, i3) += ch_Teki1_1_BW_V2_Val0_0_1_dy(i2, i3) * Math.Sin(ch_Teki1_1_BW_V2_Val0_0_1_dr(i2, i3))
                    ' The limits are inclusive: 330 past either side of the span from WG to Field_Width +
                    ' WG, and 60 past 0 or Field_Height vertically.
                    If ch_Teki1_1_BW_V2_Val0_0_1_x(i2, i3) <= 0 - 330 + WG _
                    Or ch_Teki1_1_BW_V2_Val0_0_1_x(i2, i3) >= Field_Width + WG + 330 _
                    Or ch_Teki1_1_BW_V2_Val0_0_1_y(i2, i3) <= 0 - 60 _
                    Or ch_Teki1_1_BW_V2_Val0_0_1_y(i2, i3) >= Field_Height + 60 Then
                        ' A cleared bullet is parked far to the right with zero speed and active
                        ' set to 0. For example, Field_Height = 400 gives a parked y of 195.
                        ch_Teki1_1_BW_V2_Val0_0_1_x(i2, i3) = Field_Width + 2550
                        ch_Teki1_1_BW_V2_Val0_0_1_y(i2, i3) = (Field_Height - 10) / 2
                        ch_Teki1_1_BW_V2_Val0_0_1_dx(i2, i3) = 0
                        ch_Teki1_1_BW_V2_Val0_0_1_dy(i2, i3) = 0
                        ' From the next call on, the zero active flag skips this bullet. In this
                        ' call the hit test below still runs, against the parked position.
                        ch_Teki1_1_BW_V2_Val0_0_1_active(i2, i3) = 0
                    End If

                    ' A bullet at x of 0 or less is never tested against the player.
                    If ch_Teki1_1_BW_V2_Val0_0_1_x(i2, i3) > 0 Then
                        ' The box is tested when the player is active and not yet hit. VB's And
                        ' evaluates both sides.
                        If ch_Jiki1_1_Active = 1 _
                    And ch_Jiki1_1_BonBon = 0 Then
                            ' The box is 30 wide and 40 tall, offset from Px and Py, with its ends
                            ' included. For example, Px 100 and Py 200 catch x 120 to 150 and y
                            ' 230 to 270.
                            If ch_Teki1_1_BW_V2_Val0_0_1_x(i2, i3) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_V2_Val0_0_1_x(i2, i3) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_V2_Val0_0_1_y(i2, i3) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_V2_Val0_0_1_y(i2, i3) <= ch_Jiki1_1_Py + 70 Then
                                    ' The bullet stays active and keeps moving after a hit. Once
                                    ' BonBon is 1, the test is skipped for later bullets in this
                                    ' call and in later calls until something resets it.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next i3
        Next i2
    End Sub

End Class
