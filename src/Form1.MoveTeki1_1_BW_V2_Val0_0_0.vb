' Advances every projectile slot in a two-index grid by one frame. For each active slot it may
' steer the heading, then moves the slot along that heading, retires it once it leaves an enlarged
' field, and flags a hit when it lands in a box fixed relative to the player ship. Steering
' depends on the shared stage number m_Back_No and on the first index, and the second index sets
' the turn direction, so slots 0–19 and 20–39 trace mirror-image arcs. A per-slot timer (drt)
' drives a repeating schedule: a fixed start angle, a fast turn, then a slow drift. A slot only
' moves once its active flag is 1 and it has a position and speeds.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every (ChXA, ChXB) pair and skips inactive slots entirely, so their timers, angles and
    ''' positions stay frozen. For an active slot the order is fixed: steering, then movement using
    ''' the angle just updated, then the off-field test, then the hit test. A slot retired this
    ''' frame still reaches the hit test, at its parked position. Nothing is returned. All results
    ''' are written back into the shared arrays and ch_Jiki1_1_BonBon, and each call counts as one
    ''' frame of the turning schedule.
    ''' </summary>
    Sub MoveTeki1_1_BW_V2_Val0_0_0()

        ' VB For loops include the upper bound. Each array therefore needs at least MAX+1 entries
        ' in this dimension, or the indexing throws IndexOutOfRangeException.
        For ChXA As Integer = 0 To ch_Teki1_1_MAX
            ' Only ChXB 0–39 are given a turn direction below. For any ChXB above 39, a matching
            ' stage group would still count drt, but it would never change dr, and drt would never
            ' wrap, because the reset sits inside the ChXB branches.
            For ChXB As Integer = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                ' The flag is compared as an integer. Any value other than 1, including the 0
                ' written by the off-field check below, leaves the slot inert until it is set back
                ' to 1.
                If ch_Teki1_1_BW_V2_Val0_0_0_active(ChXA, ChXB) = 1 Then

                    ' The stage blocks are separate Ifs, but only one can match, because m_Back_No
                    ' holds a single value. For a value outside 1–4 no steering happens, and the
                    ' slot flies straight on its last dr.
                    If m_Back_No = 1 Then

                        '"上部破壊物1"
                        If (ChXA >= 19 And ChXA <= 22 Or ChXA >= 13 And ChXA <= 29) Then
                            ' And binds tighter than Or in the test above, so it holds for 13 to
                            ' 29 and also for 19 to 22. Within one stage
                            ' the ChXA ranges do not overlap, so the timer advances by exactly one
                            ' per frame. A range added on top of another would step it twice.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) += 1
                            ' This branch covers ChXB from 0 to 19. The
                            ' branch below covers 20 to 39 and turns the opposite way.
                            If ChXB >= 0 And ChXB <= 19 Then
                                ' Schedule for slots 0–19 of this group, traced. On frames 1–3, dr
                                ' is set to 220° (3.8397 rad). On frames 4–23 it takes 20 steps of
                                ' −7°, ending at 80°. On frames 24–300 it takes 277 steps of
                                ' −0.5°, a further −138.5°, ending at −58.5°. dr is never
                                ' normalised, so it can go negative, and Cos and Sin accept any
                                ' angle.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ' Assigning the angle instead of adding to it discards the
                                    ' heading left from spawn or from the previous cycle, so every
                                    ' cycle restarts from the same direction.
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 3.839724354387525
                                End If
                                ' Frame 4 is the first frame after the start angle is fixed, so
                                ' the fast turn always begins from exactly 220°.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ' The phases 1–3, 4–23 and 24–300 meet with no gap or overlap,
                                    ' so each frame from 1 to 300 changes dr in exactly one way.
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.12217304763960307
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ' The slow drift is one-fourteenth of the fast turn (0.5°
                                    ' against 7°). Most of a cycle's 300 frames are spent here,
                                    ' and it still adds up to −138.5°, about as much as the fast
                                    ' phase.
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.008726646259971648
                                End If
                                ' VB comparison operators share one precedence level and are
                                ' evaluated left to right, so this reads (drt < 301) <> True, that
                                ' is, drt >= 301. drt rises by one per frame, so it is exactly 301
                                ' here. No phase matched on that frame, so the heading held. A
                                ' full cycle is therefore 301 frames.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ' Resetting to 0 rather than 1 matters. The increment runs
                                    ' before the phase tests, so the next frame sees 1 and
                                    ' restarts at the start angle.
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If

                            ' Mirror of the block above. The start angle of 320° (5.5851 rad) is
                            ' as far past 270° as 220° is short of it, and the steps are added
                            ' instead of subtracted. Trace: 320° + 20×7° = 460° (100°), then +
                            ' 277×0.5° = 598.5° (238.5°). Each of these mirrors the other half's
                            ' 80° and −58.5° about 270°.
                            If ChXB >= 20 And ChXB <= 39 Then
                                ' Both halves share the same drt counting and reset, so with equal
                                ' timers the two halves of a group stay in step, frame for frame.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 5.585053606381854
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.12217304763960307
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.008726646259971648
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ' The reset lives in each ChXB branch, not after the
                                    ' increment. Both branches apply it identically, so a slot's
                                    ' timer wraps at 301 whichever half it is in.
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If

                            End If
                        End If

                        '"上部破壊物1"
                        If ChXA = 56 Then
                            ' Stage 1 slot 56 uses a different pattern. Both halves start at 270°
                            ' (3π/2), turn 9° per frame in the fast phase, then 1.4° per frame.
                            ' The 0–19 half reaches 270° − 180° = 90° at frame 23, then loses a
                            ' further 277×1.4° = 387.8° by frame 300. That is more than a full
                            ' turn, so the path loops round instead of settling.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) += 1
                            If ChXB >= 0 And ChXB <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ' Both halves of this group are given the same start angle,
                                    ' unlike the 220°/320° groups, so they leave along one line
                                    ' and separate only as they turn.
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If

                            ' The steps here are added, so at frame 23 this half is at 270° + 180°
                            ' = 450°, which is 90° again. Both halves meet at the same heading
                            ' after the fast phase, then spiral in opposite senses through the
                            ' slow phase.
                            If ChXB >= 20 And ChXB <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If
                        End If
                    End If

                    ' Stage 2 steers five non-overlapping ChXA groups: 0–5, 37–40, 41–44, 45–54
                    ' and 56. Slots 6–36 and 55 are not steered in this stage and keep their
                    ' heading.
                    If m_Back_No = 2 Then
                        '上部破壊物1
                        If ChXA >= 0 And ChXA <= 5 Then

                            ' Slots 0–5 follow the same schedule as stage 1 slots 13–29: start at
                            ' 220°/320°, turn ±7° per frame on frames 4–23, then drift ±0.5° per
                            ' frame.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) += 1
                            If ChXB >= 0 And ChXB <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 3.839724354387525
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.12217304763960307
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.008726646259971648
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If

                            ' The second half reuses the 320° start, so the traces for stage 1
                            ' slots 13–29 (ending at 100° after the fast phase, then 238.5°) hold
                            ' here unchanged.
                            If ChXB >= 20 And ChXB <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 5.585053606381854
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.12217304763960307
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.008726646259971648
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If

                            End If
                        End If

                        '上部破壊物1
                        If ChXA >= 37 And ChXA <= 40 Then

                            ' Slots 37–40 share the start angles and fast turn of slots 0–5, but
                            ' drift only 0.24° per frame (0.0041888 rad). Over frames 24–300 that
                            ' changes the heading by 277×0.24° = 66.48° instead of 138.5°, so the
                            ' 0–19 half ends near 80° − 66.48° = 13.52°.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) += 1
                            If ChXB >= 0 And ChXB <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 3.839724354387525
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.12217304763960307
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.0041887902047863905
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If

                            ' This half mirrors it: 320° + 140° = 460° (100°), then + 66.48° gives
                            ' 166.48° at frame 300.
                            If ChXB >= 20 And ChXB <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 5.585053606381854
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.12217304763960307
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.0041887902047863905
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If
                        End If

                        '上部破壊物1
                        If ChXA >= 41 And ChXA <= 44 Then

                            ' Slots 41–44 use the same schedule as stage 1 slot 56: both halves
                            ' start at 270°, turn ±9° per frame, then ±1.4°.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) += 1
                            If ChXB >= 0 And ChXB <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If

                            If ChXB >= 20 And ChXB <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If
                        End If

                        '上部破壊物1
                        If ChXA >= 45 And ChXA <= 54 Then

                            ' Slots 45–54 repeat the 37–40 schedule value for value. The literals
                            ' are separate, so editing one group leaves the other as it was.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) += 1
                            If ChXB >= 0 And ChXB <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 3.839724354387525
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.12217304763960307
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.0041887902047863905
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If

                            If ChXB >= 20 And ChXB <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 5.585053606381854
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.12217304763960307
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.0041887902047863905
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If
                        End If

                        '上部破壊物1
                        If ChXA = 56 Then

                            ' This block matches stage 1's slot 56 block line for line, so slot 56
                            ' moves the same way in both stages.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) += 1
                            If ChXB >= 0 And ChXB <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If

                            If ChXB >= 20 And ChXB <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If
                        End If
                    End If

                    ' Stage 3 steers three groups: 9–11, 6–8 and 50–54. Every other ChXA keeps its
                    ' heading in this stage.
                    If m_Back_No = 3 Then

                        '前予告破壊物1"
                        If ChXA >= 9 And ChXA <= 11 Then

                            ' Slots 9–11 start at 270° and turn ±9° for 20 frames, but then drift
                            ' only ±0.4° per frame (0.0069813 rad). The 0–19 half goes 270° → 90°
                            ' at frame 23, then loses 277×0.4° = 110.8°, ending at −20.8°.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) += 1
                            If ChXB >= 0 And ChXB <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.006981317007977318
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If

                            ' The added steps take this half to 450° (90°) at frame 23, then
                            ' 560.8° (200.8°) at frame 300, the mirror of −20.8° about 90°.
                            If ChXB >= 20 And ChXB <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.006981317007977318
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If
                        End If

                        '前予告破壊物1"
                        If ChXA >= 6 And ChXA <= 8 Then

                            ' Slots 6–8 reuse the 220°/320° start, 7° fast turn and 0.5° drift of
                            ' stage 1 slots 13–29, so the same traces apply.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) += 1
                            If ChXB >= 0 And ChXB <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 3.839724354387525
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.12217304763960307
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.008726646259971648
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If

                            If ChXB >= 20 And ChXB <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 5.585053606381854
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.12217304763960307
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.008726646259971648
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If

                            End If
                        End If

                        '前予告破壊物1"
                        If ChXA >= 50 And ChXA <= 54 Then

                            ' Slots 50–54 reuse the 270° start, 9° fast turn and 1.4° drift of
                            ' stage 1 slot 56.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) += 1
                            If ChXB >= 0 And ChXB <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If

                            If ChXB >= 20 And ChXB <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If
                        End If

                    End If

                    ' Stage 4 steers 26–28, 29–40, 41–43 and 53–55. Groups 29–40 and 53–55 shift
                    ' the phase bounds by one: the fast turn runs on frames 4–24 (21 steps) and
                    ' the drift on 25–300 (276 steps).
                    If m_Back_No = 4 Then

                        '前予告破壊物1
                        If ChXA >= 26 And ChXA <= 28 Then

                            ' Slots 26–28 follow the 270°, ±9°, ±1.4° schedule with the usual
                            ' bounds of 23 and 24.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) += 1
                            If ChXB >= 0 And ChXB <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If

                            If ChXB >= 20 And ChXB <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If
                        End If

                        '前予告破壊物1
                        If ChXA >= 29 And ChXA <= 40 Then

                            ' Slots 29–40 start at 260° for the 0–19 half and 280° for the 20–39
                            ' half, 10° either side of 270°. Trace for 0–19: 260° − 21×9° = 71° at
                            ' frame 24, then − 276×1.4° = −386.4°, ending at −315.4°.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) += 1
                            If ChXB >= 0 And ChXB <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.537856055185257
                                End If
                                ' This fast phase ends at 24, and the slow phase below starts at
                                ' 25, so the phases still meet with no gap or overlap. Changing
                                ' one bound needs the matching change to the other.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 24 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 25 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If

                            ' Mirror trace: 280° + 189° = 469° (109°) at frame 24, then + 386.4°
                            ' gives 855.4°, the reflection of −315.4° about 270°.
                            If ChXB >= 20 And ChXB <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.886921905584122
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 24 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 25 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If
                        End If

                        '前予告破壊物1
                        If ChXA >= 41 And ChXA <= 43 Then

                            ' Slots 41–43 start 35° either side of 270°, at 235° and 305°. They
                            ' turn 7° per frame for 20 frames, then drift 1.4° per frame. The 0–19
                            ' half goes 235° − 140° = 95°, then − 387.8°, ending at −292.8°.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) += 1
                            If ChXB >= 0 And ChXB <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.101523742186674
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.12217304763960307
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If

                            ' Mirror: 305° + 140° = 445° (85°), then + 387.8° = 832.8°.
                            If ChXB >= 20 And ChXB <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 5.323254218582705
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.12217304763960307
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.024434609527920613
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If

                            End If
                        End If

                        '前予告破壊物1
                        If ChXA >= 53 And ChXA <= 55 Then

                            ' Slots 53–55 start at 260°/280°, turn 8° per frame for 21 frames
                            ' (168°), then drift 0.8° per frame for 276 frames (220.8°). The 0–19
                            ' half goes 260° → 92° → −128.8°.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) += 1
                            If ChXB >= 0 And ChXB <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.537856055185257
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 24 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 25 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) -= 0.013962634015954637
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If

                            ' The 20–39 half goes 280° → 448° (88°) → 668.8°, mirroring the other
                            ' half about 270° at every frame.
                            If ChXB >= 20 And ChXB <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) = 4.886921905584122
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 24 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) >= 25 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB) += 0.013962634015954637
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) < 301 <> True Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(ChXA, ChXB) = 0 'Initializes the time.
                                End If
                            End If
                        End If
                    End If

                    '移動量.
                    ch_Teki1_1_BW_V2_Val0_0_0_x(ChXA, ChXB) += ch_Teki1_1_BW_V2_Val0_0_0_dx(ChXA, ChXB) * Math.Cos(ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB))
                    ' Together with the x update above, this moves the position along dr, using dr
                    ' after this frame's steering. The scales are separate: dx multiplies the
                    ' cosine and dy the sine, so unequal values stretch the path. With dx = dy = 4
                    ' and dr = 270°, x changes by almost nothing (the floating-point cosine of
                    ' 3π/2 is tiny but not zero) and y changes by −4.
                    ch_Teki1_1_BW_V2_Val0_0_0_y(ChXA, ChXB) += ch_Teki1_1_BW_V2_Val0_0_0_dy(ChXA, ChXB) * Math.Sin(ch_Teki1_1_BW_V2_Val0_0_0_dr(ChXA, ChXB))

                    '画面からはみ出るかどうか調べる
                    If ch_Teki1_1_BW_V2_Val0_0_0_x(ChXA, ChXB) <= -330 + WG Or ch_Teki1_1_BW_V2_Val0_0_0_x(ChXA, ChXB) >= Field_Width + WG + 330 Or ch_Teki1_1_BW_V2_Val0_0_0_y(ChXA, ChXB) <= -60 Or ch_Teki1_1_BW_V2_Val0_0_0_y(ChXA, ChXB) >= Field_Height + 60 Then
                        ' The retirement bounds are asymmetric. A slot may travel 330 units beyond
                        ' either side horizontally, in a band shifted by WG, but only 60 above or
                        ' below. Example: with Field_Width 640 and WG 0, a slot is retired at x <=
                        ' −330 or x >= 970. It is then parked at x = 3190 and mid-height, with
                        ' both speeds zeroed.
                        ch_Teki1_1_BW_V2_Val0_0_0_x(ChXA, ChXB) = Field_Width + 2550
                        ch_Teki1_1_BW_V2_Val0_0_0_y(ChXA, ChXB) = (Field_Height - 10) / 2
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(ChXA, ChXB) = 0
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(ChXA, ChXB) = 0
                        ' Only position, speeds and the active flag are cleared. drt and dr keep
                        ' their values.
                        ch_Teki1_1_BW_V2_Val0_0_0_active(ChXA, ChXB) = 0
                    End If

                    ' Slots at or left of x = 0 are never tested against the player, even while
                    ' they are still inside the 330-unit margin.
                    If ch_Teki1_1_BW_V2_Val0_0_0_x(ChXA, ChXB) > 0 Then
                        ' Both conditions are needed: the ship being active, and no hit
                        ' recorded yet.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box sits at a fixed offset from the ship's Px and Py, with
                            ' inclusive bounds: x from Px+20 to Px+50, y from Py+30 to Py+70.
                            ' Example: with Px = 100 and Py = 200, a projectile at (150, 230)
                            ' hits, and one at (151, 230) misses.
                            If ch_Teki1_1_BW_V2_Val0_0_0_x(ChXA, ChXB) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_V2_Val0_0_0_x(ChXA, ChXB) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_y(ChXA, ChXB) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_V2_Val0_0_0_y(ChXA, ChXB) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the flag is set. The projectile stays active and keeps
                                    ' flying. Because the gate above requires BonBon to be 0, no
                                    ' later slot in this frame, and no later frame, tests for a
                                    ' hit until something clears the flag.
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
