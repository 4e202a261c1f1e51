' Steers, moves and retires a grid of enemy bullets once per call, then tests each still-active
' bullet against the player's ship. Each cell (Jx, Jy) of the shared ch_Teki1_1_C_V2_Val0_0_0
' arrays holds one bullet: an active flag, position x and y, speeds dx and dy, heading dr and a
' frame counter drt. m_Back_No selects which columns turn their heading, in which direction and
' how fast, and drt gates that turning into repeating cycles. After moving, a bullet that leaves
' the field margins is parked and deactivated. A hit only sets ch_Jiki1_1_BonBon, so the response
' belongs to whatever reads that flag.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' For each active bullet the steps run in a fixed order: adjust drt and dr, move along the new
    ''' heading, check the margins, then test for a hit. Because dr changes before the move, a turn
    ''' made in a call already bends that same call's step. Nothing is returned; every result lands
    ''' in Form1 fields.
    ''' </summary>
    Public Sub MoveTeki1_1_C_V2_Val0_0_0()
        'ソ連製鉄道車両 レールバス RM74型・ソ連

        Dim Jx As Integer
        Dim Jy As Integer

        ' Jx walks the first index of every array (called a column below) up to ch_Teki1_1_MAX,
        ' and Jy walks the second (a row) up to ch_Teki1_1_C_V2_Val0_0_0_MAX. The turn rules name
        ' only columns up to 56 and rows 0 to 39, so any other cell still moves and is hit-tested
        ' but never turns.
        For Jx = 0 To ch_Teki1_1_MAX
            For Jy = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                ' Cells whose flag is not 1 are skipped entirely, so their counter, heading and
                ' position stay as they are.
                If ch_Teki1_1_C_V2_Val0_0_0_active(Jx, Jy) = 1 Then

                    'Scaleパラメータが、1 の場合のアニメーション
                    If m_Back_No = 1 Then

                        ' Stage 1 turns only the columns from 19 to 22,
                        ' plus column 56. A m_Back_No outside 1 to 4 leaves every angle fixed.
                        If Jx >= 19 And Jx <= 22 Then
                            ' In each stage a column matches at most one turn rule, so drt
                            ' advances by exactly one per call for an active cell. A new rule that
                            ' overlapped an existing one would advance both the counter and the
                            ' heading twice in the same frame.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            ' The turn and the reset both sit inside the row bands. A row outside
                            ' 0 to 39 in this column has its drt raised on every call, but it is
                            ' never turned and never reset.
                            If Jy >= 0 And Jy <= 19 Then
                                ' Traced from drt = 0, the increment above carries it through 1 to
                                ' 300 over the next 300 calls. Each of those calls adds
                                ' 0.005235987755982988 to dr, about 1.571 radians (a quarter turn)
                                ' in total. Rows 0 to 19 turn one way and rows 20 to 39 turn the
                                ' other way by the same amount.
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.005235987755982988
                                ' On the 301st call drt reaches 301, the heading is left alone and
                                ' drt drops to 0, so the next call starts a new turning run at 1.
                                ' One full cycle is therefore 301 calls: 300 turning and one
                                ' straight. A drt already above 301 when this branch first runs is
                                ' also reset here.
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.005235987755982988
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        ' Column 56 uses the same 301-call cycle with 0.041887902047863905 per
                        ' call, eight times the step above. Its 300 turning calls add about 12.566
                        ' radians, two full turns, so these bullets curl round twice per cycle.
                        If Jx = 56 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.041887902047863905
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.041887902047863905
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                    End If


                    'Scaleパラメータが、2 の場合のアニメーション
                    If m_Back_No = 2 Then

                        ' The stage 2 steps sum over 300 calls to about 2.618 radians for
                        ' 0.008726646259971648, to about 6.283 radians (one full turn) for
                        ' 0.020943951023931952, and to two full turns for 0.041887902047863905.
                        ' Columns 0 to 5 take the smallest step, with rows 0 to 19 mirrored
                        ' against rows 20 to 39.
                        If Jx >= 0 And Jx <= 5 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.008726646259971648
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.008726646259971648
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        ' Columns 7 and 9 subtract for every row, while columns 8 and 10 in the
                        ' next rule add, so neighbouring columns circle in opposite directions.
                        ' Unlike the mirrored rules, the row split here does not change the sign.
                        If Jx = 7 Or Jx = 9 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        If Jx = 8 Or Jx = 10 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        ' The even columns 12, 14 and 26 to 36 subtract, and the odd columns 13
                        ' and 25 to 35 in the next rule add, for every row. Stage 3 repeats both
                        ' rules unchanged, so these columns behave the same on both stages. Column
                        ' 24 belongs to the 20 to 24 rule, not this one.
                        If Jx = 12 Or Jx = 14 Or Jx = 26 Or Jx = 28 Or Jx = 30 Or Jx = 32 Or Jx = 34 Or Jx = 36 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        If Jx = 13 Or Jx = 25 Or Jx = 27 Or Jx = 29 Or Jx = 31 Or Jx = 33 Or Jx = 35 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        ' Columns 15 to 19 add the large step for all rows and columns 20 to 24
                        ' subtract it. This gives two opposing groups that each turn twice per
                        ' 301-call cycle.
                        If Jx >= 15 And Jx <= 19 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.041887902047863905
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.041887902047863905
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        If Jx >= 20 And Jx <= 24 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.041887902047863905
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.041887902047863905
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        ' Columns 37 to 40 return to the mirrored pattern with the full-turn step:
                        ' rows 0 to 19 add and rows 20 to 39 subtract.
                        If Jx >= 37 And Jx <= 40 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        ' Columns 41 to 44 split the rows into four bands: 0 to 9 and 20 to 29
                        ' add, 10 to 19 and 30 to 39 subtract.
                        If Jx >= 41 And Jx <= 44 Then
                            ' Each of the four bands below checks its own row range, so exactly
                            ' one band fires for any row from 0 to 39. The counter is therefore
                            ' still reset only once per cycle.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            ' Rows 10 to 19 are turned only through the band that starts at 10.
                            If Jy >= 0 And Jy <= 9 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 29 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 10 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 30 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        ' Here the signs differ from columns 41 to 44: 0 to 9 and 30 to 39 add, 20
                        ' to 29 and 10 to 19 subtract.
                        If Jx >= 45 And Jx <= 54 Then
                            ' This rule covers ten columns. Only 50 to 54 of them turn again in
                            ' stage 3, and only 50 to 52 in stage 4.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 9 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 29 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 10 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 30 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                    End If


                    'Scaleパラメータが、3 の場合のアニメーション
                    If m_Back_No = 3 Then

                        ' VB evaluates And before Or, so this reads as columns 6 to 8 or 9 to 11,
                        ' which is the single range 6 to 11. Rows 0 to 19 are mirrored against
                        ' rows 20 to 39 with the smallest step.
                        If Jx >= 6 And Jx <= 8 Or Jx >= 9 And Jx <= 11 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.008726646259971648
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.008726646259971648
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        ' Columns 0 to 5, 15 to 24 and 37 to 49, which turned in stage 2, have no
                        ' rule in this stage, so their bullets fly straight here.
                        If Jx = 12 Or Jx = 14 Or Jx = 26 Or Jx = 28 Or Jx = 30 Or Jx = 32 Or Jx = 34 Or Jx = 36 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        If Jx = 13 Or Jx = 25 Or Jx = 27 Or Jx = 29 Or Jx = 31 Or Jx = 33 Or Jx = 35 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        ' Columns 50 to 54 use the small mirrored step, about 2.618 radians per
                        ' 300 turning calls.
                        If Jx >= 50 And Jx <= 54 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.008726646259971648
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.008726646259971648
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        ' In this stage column 56 makes one full turn per cycle, half the rate it
                        ' has in stage 1.
                        If Jx = 56 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                    End If


                    'Scaleパラメータが、4 の場合のアニメーション
                    If m_Back_No = 4 Then

                        ' Stage 4's first two rules turn only while drt is 1 to 100, yet they
                        ' still reset at 301. Traced from 0, calls 1 to 100 each add
                        ' 0.038397243543875255, about 3.840 radians in total. Calls 101 to 300
                        ' leave dr alone so the bullet runs straight, and call 301 resets the
                        ' counter. A 301-call cycle is therefore 100 turning calls and 201
                        ' straight ones.
                        If Jx >= 0 And Jx <= 9 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 9 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 100 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.038397243543875255
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 29 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 100 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.038397243543875255
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            ' The bands are checked in the order 0-9, 20-29, 10-19, 30-39. In
                            ' columns 0 to 9 this means rows 0 to 9 and 30 to 39 add, while rows
                            ' 10 to 29 subtract.
                            If Jy >= 10 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 100 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.038397243543875255
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 30 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 100 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.038397243543875255
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        ' Columns 10 to 19 flip every sign used by columns 0 to 9: rows 0 to 9 and
                        ' 30 to 39 subtract, and rows 10 to 29 add. The two column groups
                        ' therefore turn opposite ways.
                        If Jx >= 10 And Jx <= 19 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 9 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 100 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.038397243543875255
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 29 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 100 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.038397243543875255
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 10 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 100 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.038397243543875255
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 30 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 100 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.038397243543875255
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        ' Columns 26 to 28 use the same four-band signs as columns 0 to 9, but
                        ' with the full 300-call turning window and the full-turn step.
                        If Jx >= 26 And Jx <= 28 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 9 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 29 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 10 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 30 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        ' Columns 50 and 51 add for rows 0 to 19 and subtract for rows 20 to 39.
                        ' Column 52 below reverses both, and columns 53 and 54 have no stage 4
                        ' rule.
                        If Jx = 50 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.008726646259971648
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.008726646259971648
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        If Jx = 51 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.008726646259971648
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.008726646259971648
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        If Jx = 52 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.008726646259971648
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.008726646259971648
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                        ' Column 56 matches its stage 3 rule exactly.
                        If Jx = 56 Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) += 1
                            If Jy >= 0 And Jy <= 19 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) += 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                            If Jy >= 20 And Jy <= 39 Then
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) <= 300 Then ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy) -= 0.020943951023931952
                                If ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) >= 301 Then ch_Teki1_1_C_V2_Val0_0_0_drt(Jx, Jy) = 0
                            End If
                        End If

                    End If


                    ' The heading dr picks the direction and dx, dy scale the two axes separately.
                    ' With dx = dy = 3 and dr = 0 the bullet moves 3 along x. After 75 full-turn
                    ' steps dr is about 1.571, so cos is about 0 and sin about 1, and it moves 3
                    ' along y instead. A dx or dy of 0 freezes that axis whatever dr is.
                    ch_Teki1_1_C_V2_Val0_0_0_x(Jx, Jy) += ch_Teki1_1_C_V2_Val0_0_0_dx(Jx, Jy) * Math.Cos(ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy))
                    ' Math.Sin and Math.Cos take dr in radians, which is why the steps above are
                    ' small fractions. dr is never wrapped into a range, but since sine and cosine
                    ' repeat every 2π radians, the direction stays right as it keeps growing or
                    ' shrinking across cycles.
                    ch_Teki1_1_C_V2_Val0_0_0_y(Jx, Jy) += ch_Teki1_1_C_V2_Val0_0_0_dy(Jx, Jy) * Math.Sin(ch_Teki1_1_C_V2_Val0_0_0_dr(Jx, Jy))

                    ' A bullet is parked only once it is more than 130 past the left or right
                    ' bound or more than 60 past the top or bottom. The left bound moves with WG,
                    ' and the right bound moves with both Field_Width and WG.
                    If ch_Teki1_1_C_V2_Val0_0_0_x(Jx, Jy) <= -130 + WG Or ch_Teki1_1_C_V2_Val0_0_0_x(Jx, Jy) >= Field_Width + WG + 130 Or _
                        ch_Teki1_1_C_V2_Val0_0_0_y(Jx, Jy) <= -60 Or ch_Teki1_1_C_V2_Val0_0_0_y(Jx, Jy) >= Field_Height + 60 Then

                        ' This runs before the hit test below in the same frame, and that test
                        ' only needs x > 0. So a bullet parked here at Field_Width + 2550 is still tested
                        ' against the ship once, and this parking spot has to stay out of the
                        ' ship's reach.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Jx, Jy) = Field_Width + 2550
                        ' The parked y is the middle of the field shifted up by 5; with
                        ' Field_Height = 480 it would be 235.
                        ch_Teki1_1_C_V2_Val0_0_0_y(Jx, Jy) = (Field_Height - 10) / 2
                        ' Zeroing dx and dy means a parked cell would not move even if its flag
                        ' were set back to 1 without new speeds.
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Jx, Jy) = 0
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Jx, Jy) = 0
                        ch_Teki1_1_C_V2_Val0_0_0_active(Jx, Jy) = 0

                    End If

                    ' Bullets at x of 0 or less skip the hit test even while active. When -130 +
                    ' WG is below 0, this includes active bullets still inside the left margin.
                    If ch_Teki1_1_C_V2_Val0_0_0_x(Jx, Jy) > 0 Then
                        '自機の爆弾が当たっているなら



                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The test runs only while the ship is active and ch_Jiki1_1_BonBon is
                            ' still 0. After the first hit, every later bullet in this loop and
                            ' every later call skips it, since nothing here clears the flag. The
                            ' bullet's x must lie within Px + 20 to Px + 50, a 30-wide strip
                            ' measured from the ship's position.
                            If ch_Teki1_1_C_V2_Val0_0_0_x(Jx, Jy) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V2_Val0_0_0_x(Jx, Jy) <= ch_Jiki1_1_Px + 50 Then
                                ' Together with the y range Py + 30 to Py + 70 this forms a 30 by
                                ' 40 box. With Px = 100 and Py = 200, a bullet at (130, 250) hits
                                ' and one at (155, 250) misses. The bullet stays active after a
                                ' hit and keeps flying.
                                If ch_Teki1_1_C_V2_Val0_0_0_y(Jx, Jy) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V2_Val0_0_0_y(Jx, Jy) <= ch_Jiki1_1_Py + 70 Then

                                    '自機の数値を設定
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
