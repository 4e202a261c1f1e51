Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '==============================================
    '            「自機」の情報変数
    '==============================================
    '-------------------- 自機位置
    '-------------------- 被弾フラグ

    '==============================================
    '            「敵１機」の情報変数
    '==============================================
    '-------------------- 敵機の座標・移動量・角度

    Sub MoveTeki1_1_C_V2_Val2_0_0()

        '----- 敵Xの移動 -----
        For I = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_C_V2_Val2_0_0_MAX
                '-------------------- 出現 == 1
                If ch_Teki1_1_C_V2_Val2_0_0_active(I, j) = 1 Then
                    ' Stage 1 steers only I 19 to 22. j 0 to 19 turn one way and j 20 to 39 turn
                    ' the other way by the same step, so the two halves of a row curve as mirror
                    ' images of each other.
                    If m_Back_No = 1 Then
                        If I >= 19 And I <= 22 Then
                            ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) += 1
                            ' Only j 0 to 39 fall into these bands, and both the turn and the
                            ' counter restart happen inside them.
                            If j >= 0 And j <= 19 Then
                                ' Turning applies while the counter is 1 to 300. The step is added
                                ' to dr in radians because dr feeds Math.Cos and Math.Sin below.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) += 0.027925268031909273
                                End If
                                ' Reaching 301 restarts the count at 0 without turning on that
                                ' frame, so one cycle lasts 301 calls with 300 turning steps.
                                ' Example: at drt 300 the slot turns; on the next call drt becomes
                                ' 301 and resets; on the call after that drt is 1 and turning
                                ' resumes.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            ' Same timing as the branch above, but the step is subtracted, so
                            ' these slots turn the opposite way.
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) -= 0.027925268031909273
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                        End If
                    End If

                    ' Stage 2 steers two groups. I 37 to 40 use the same half split as stage 1 but
                    ' with a larger fixed step. I 41 to 44 are split into four bands of ten j
                    ' each.
                    If m_Back_No = 2 Then
                        If I >= 37 And I <= 40 Then
                            ' drt and dr are the same arrays in every stage, so a slot carries its
                            ' count and heading over if the stage value changes while it is
                            ' active.
                            ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) += 0.04537856055185257
                                End If
                                ' 0 + 300 + 1 is 301, the same restart threshold used in stage 1.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) -= 0.04537856055185257
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                        End If
                        ' Bands alternate direction. j 0 to 9 and 20 to 29 add 2 degrees per
                        ' frame, while j 10 to 19 and 30 to 39 subtract it. Over the 300 turning
                        ' frames of a cycle that is 600 degrees, more than a full turn, so with
                        ' nonzero speeds these slots travel in loops rather than a single curve.
                        If I >= 41 And I <= 44 Then
                            ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) += 1
                            If j >= 0 And j <= 9 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ' Math.PI / 180 * 2 converts 2 degrees into radians, about
                                    ' 0.0349 per frame.
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) += Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 29 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) += Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            ' The four band tests are written out of numeric order, but the bands
                            ' do not overlap, so the order does not change the result.
                            If j >= 10 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) -= Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            If j >= 30 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) -= Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                        End If
                    End If

                    ' Stage 3 uses the four-band, 2-degree pattern for I 50 to 54 and again for I
                    ' 56. I 55 is not steered in this stage and keeps a straight heading.
                    If m_Back_No = 3 Then
                        If I >= 50 And I <= 54 Then
                            ' The counter steps here for every j of these I. The four bands below
                            ' together cover j 0 to 39.
                            ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) += 1
                            If j >= 0 And j <= 9 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) += Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 29 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) += Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            If j >= 10 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) -= Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            If j >= 30 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) -= Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                        End If

                        ' This block repeats the I 50 to 54 block exactly. It is a separate test
                        ' because I 55 lies between the two and is excluded.
                        If I = 56 Then
                            ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) += 1
                            If j >= 0 And j <= 9 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) += Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 29 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) += Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            If j >= 10 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) -= Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            If j >= 30 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) -= Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                        End If
                    End If

                    ' Stage 4 steers I 41 to 43 with four bands. I 53 to 56 then use a half split
                    ' whose direction and step depend on I.
                    If m_Back_No = 4 Then
                        If I >= 41 And I <= 43 Then
                            ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) += 1
                            If j >= 0 And j <= 9 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) += Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 29 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) += Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            If j >= 10 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) -= Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            If j >= 30 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) -= Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                        End If

                        ' For I 53 and 54 the first half of j turns negative and the second half
                        ' positive, the reverse of the stage 1 ordering.
                        If I = 53 Or I = 54 Then
                            ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) -= Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            ' 40 - 20 is 20, so this branch covers the upper half, j 20 to 39.
                            If j >= 40 - 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) += Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                        End If

                        ' I 55 follows the same direction pattern as 53 and 54 but with a smaller
                        ' fixed step, so its slots turn less over the 300 frames.
                        If I = 55 Then
                            ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) -= 0.020943951023931952
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            If j >= 40 - 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) += 0.020943951023931952
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                        End If

                        ' I 56 reverses 53 and 54: the first half of j turns positive and the
                        ' second half negative, 2 degrees per frame.
                        If I = 56 Then
                            ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) += Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                            ' Again 40 - 20 is 20, giving the upper half of j with the opposite
                            ' sign to the branch above.
                            If j >= 40 - 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(I, j) -= Math.PI / 180 * 2
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) >= 0 + 300 + 1 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(I, j) = 0
                                End If
                            End If
                        End If
                    End If

                    '-------------------- 移動
                    ch_Teki1_1_C_V2_Val2_0_0_x(I, j) += ch_Teki1_1_C_V2_Val2_0_0_dx(I, j) * Math.Cos(ch_Teki1_1_C_V2_Val2_0_0_dr(I, j))
                    ' Movement runs after steering, so the heading changed this frame already
                    ' applies. x moves by dx times cos(dr) and y by dy times sin(dr). Example:
                    ' with dx = dy = 3 and dr = 0, x gains 3 and y is unchanged. After 45 turning
                    ' frames of 2 degrees, dr is π/2, so x stays put and y gains 3. Slots that are
                    ' not steered keep whatever dr they already had and move in a straight line.
                    ch_Teki1_1_C_V2_Val2_0_0_y(I, j) += ch_Teki1_1_C_V2_Val2_0_0_dy(I, j) * Math.Sin(ch_Teki1_1_C_V2_Val2_0_0_dr(I, j))
                    '-------------------- 画面外
                    If ch_Teki1_1_C_V2_Val2_0_0_x(I, j) <= -130 + WG Or ch_Teki1_1_C_V2_Val2_0_0_x(I, j) >= Field_Width + WG + 130 Or ch_Teki1_1_C_V2_Val2_0_0_y(I, j) <= -60 Or ch_Teki1_1_C_V2_Val2_0_0_y(I, j) >= Field_Height + 60 Then
                        ' A slot is retired once it is more than 130 past either end of the
                        ' horizontal span from WG to Field_Width + WG, or more than 60 beyond the
                        ' top or bottom of Field_Height. It is then parked far to the right, at
                        ' Field_Width + 2550, vertically near the middle.
                        ch_Teki1_1_C_V2_Val2_0_0_x(I, j) = Field_Width + 2550
                        ' VB's / gives a floating result, so an odd difference keeps the half.
                        ' Example: Field_Height 481 gives 235.5.
                        ch_Teki1_1_C_V2_Val2_0_0_y(I, j) = (Field_Height - 10) / 2
                        ' Zeroing both speeds stops any movement of the parked slot. dr and drt
                        ' keep their last values, so anything that reactivates the slot must set
                        ' them itself if it wants a fresh heading and cycle.
                        ch_Teki1_1_C_V2_Val2_0_0_dx(I, j) = 0
                        ch_Teki1_1_C_V2_Val2_0_0_dy(I, j) = 0
                        ' Clearing the flag is what makes every later call skip this slot.
                        ch_Teki1_1_C_V2_Val2_0_0_active(I, j) = 0 '非表示
                    End If
                    '-------------------- 自機に攻撃
                    If ch_Teki1_1_C_V2_Val2_0_0_x(I, j) > 0 Then
                        ' This test runs on the same frame as parking, so it sees the parked
                        ' position. Enemies at x 0 or further left never hit. The check passes
                        ' only while the ship is active and not yet hit.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is a fixed offset from the ship's stored position: x
                            ' from Px + 20 to Px + 50 and y from Py + 30 to Py + 70, bounds
                            ' inclusive. Example: with Px 100 and Py 200, enemies at x 120 to 150
                            ' and y 230 to 270 count as hits.
                            If ch_Teki1_1_C_V2_Val2_0_0_x(I, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V2_Val2_0_0_x(I, j) <= ch_Jiki1_1_Px + 50 Then
                                ' On a match BonBon becomes 1, so the guard above rejects every
                                ' remaining slot in this call and at most one hit is recorded per
                                ' frame.
                                If ch_Teki1_1_C_V2_Val2_0_0_y(I, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V2_Val2_0_0_y(I, j) <= ch_Jiki1_1_Py + 70 Then
                                    '自機を攻撃！
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If

            Next
        Next

    End Sub

End Class
