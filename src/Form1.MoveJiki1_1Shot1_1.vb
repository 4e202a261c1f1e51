' Moves every active player shot in the Shot1_1 pool one step and then tests it against the
' Teki1_1 enemy pool. For each active slot, m_Jiki_No picks a pattern family and
' ch_Jiki1_1_Shot1_1_No picks the level within it. Together with the slot's band and the per-slot
' counters Drt, Drt2 and the oscillator Dr2, these set the speed Dx/Dy and the heading Dr in
' radians. The shot then moves by Dx·cos(Dr) and Dy·sin(Dr), and is parked and switched off once
' it leaves the field. Each enemy box it overlaps marks Stb, BonBon or Active; the counters live
' in form-level arrays, so they carry over between calls.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '****************************************************************************************************
    Sub MoveJiki1_1Shot1_1()
        Dim a As Integer
        ' py is the enemy-slot index for the hit test at the end, not a coordinate; it indexes the
        ' ch_Teki1_1 arrays and the second dimension of Stb.
        Dim py As Integer
        ' Slots run from 0 through ch_Jiki1_1_Shot1_1_MAX inclusive, so every per-slot array needs
        ' MAX+1 entries. Only indices 0–99 belong to a heading band. If MAX is above 99, the slots
        ' past it never get a heading from any block below: they keep whatever Dr they already
        ' hold and still move and collide.
        For a = 0 To ch_Jiki1_1_Shot1_1_MAX
            ' Inactive slots are skipped entirely: no counter advances, no move and no hit test. A
            ' slot switched off during this pass is still moved and tested in this pass; only the
            ' next call skips it.
            If ch_Jiki1_1_Shot1_1_Active(a) = 1 Then
                ' m_Jiki_No picks the pattern family. With a value other than 1, 2 or 3 none of
                ' the three blocks runs, so Dx, Dy and Dr keep their previous values and the shot
                ' flies on in a straight line.
                If m_Jiki_No = 1 Then
                    ' Family 1 fixes the speed at 30 for every level. Dx scales the cosine and Dy
                    ' the sine of Dr in the move step, so equal values give 30 units of travel per
                    ' call in any direction.
                    ch_Jiki1_1_Shot1_1_Dx(a) = 30 : ch_Jiki1_1_Shot1_1_Dy(a) = 30

                    ' Levels 1 to 5 share one fixed fan and touch no counter, so Drt and Drt2
                    ' neither advance nor reset while any of these levels is in force.
                    If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 5 Then
                        ' Shots are steered in bands by slot index: the first band runs up to
                        ' 19, then come 20–39, 40–59, 60–79 and 80–99.
                        ' The band lines run in that order, so a slot also covered by a later band
                        ' ends up with that band's heading. In every level the first band flies
                        ' straight up.
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        ' Dr is in radians, as Math.Cos and Math.Sin expect, and 4.71238898038469
                        ' is 270°, where cos is 0 and sin is −1. This band uses 262°, which leans
                        ' 8° to the smaller-Px side of straight. The next line uses 278°, the same
                        ' lean on the other side.
                        If a >= 20 And a <= 39 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.572762640225144
                        If a >= 40 And a <= 59 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.852015320544236
                        ' The outer pair leans 20° either way, at 250° and 290°. At speed 30, 250°
                        ' changes Px by about −10.3 and Py by about −28.2 per call.
                        If a >= 60 And a <= 79 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.363323129985823
                        If a >= 80 And a <= 99 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.061454830783555
                    End If
                    ' Level 6 starts a per-slot phase counter. Drt rises by one on every call for
                    ' every active slot, band 0–19 included even though that band never reads it.
                    ' Drt is cleared only by the wrap test inside a side band, so slots 0–19 and
                    ' slots above 99 never wrap their Drt here.
                    If ch_Jiki1_1_Shot1_1_No = 6 Then
                        ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        ' Drt 1–4 pin the heading at 268°. From Drt 5 the heading drops 2° per
                        ' call; the 5–12 and 13–300 ranges apply the same step, so together they
                        ' make one steady turn. At Drt 12 the heading is 268 − 8·2 = 252°, and a
                        ' full 360° turn takes 180 calls.
                        If a >= 20 And a <= 39 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.677482395344803
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.03490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.03490658503988659
                            ' Drt 301 changes no heading and only sets the counter to 0. The next
                            ' call brings it back to 1, which pins the starting angle again, so
                            ' the curve repeats every 301 calls.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        ' Mirror of the band above: it starts at 272° and turns the other way by
                        ' 2° per call, reaching 272 + 16 = 288° at Drt 12.
                        If a >= 40 And a <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.747295565424577
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.03490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.03490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        ' The outer bands follow the same scheme from 260° (the angle falling) and
                        ' 280° (the angle rising), so the two outer bands curl from a wider start
                        ' than the inner pair.
                        If a >= 60 And a <= 79 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.537856055185257
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.03490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.03490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.886921905584122
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.03490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.03490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 7 keeps the inner bands of level 6, but sends the outer bands out at a
                    ' steep angle first and then swings them round hard.
                    If ch_Jiki1_1_Shot1_1_No = 7 Then
                        ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.677482395344803
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.03490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.03490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 40 And a <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.747295565424577
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.03490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.03490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        ' Drt 1–5 hold 130°, where the cosine is negative and the sine positive,
                        ' so Py grows instead of shrinking. Drt 6–13 then add 20° each, giving 130
                        ' + 8·20 = 290°, and after that the heading gains 1° per call. This first
                        ' phase lasts five calls, not four, so the swing starts one call later
                        ' than in the inner bands.
                        If a >= 60 And a <= 79 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.2689280275926285
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 6 And ch_Jiki1_1_Shot1_1_Drt(a) <= 13 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.3490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 14 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        ' Mirror image: 50° for five calls, then eight steps of −20° to reach 50 −
                        ' 160 = −110°, the same direction as 250°, then −1° per call. A negative
                        ' Dr needs no wrapping, because Math.Cos and Math.Sin are periodic.
                        If a >= 80 And a <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.8726646259971648
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 6 And ch_Jiki1_1_Shot1_1_Drt(a) <= 13 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.3490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 14 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 8 applies a three-stage wiggle with larger steps, and its counter
                    ' wraps later than in the other levels.
                    If ch_Jiki1_1_Shot1_1_No = 8 Then
                        ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.677482395344803
                            ' From 268° the heading falls 4° per call for Drt 5–12, reaching 236°.
                            ' It then rises 7° per call for Drt 13–20, reaching 292°, and from Drt
                            ' 21 it falls 4° per call again.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.06981317007977318
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.12217304763960307
                            ' This range runs to 401 inclusive while the next line tests for 401
                            ' or more. So on the call where Drt reaches 401 the heading still
                            ' turns once before the counter clears, and the cycle is 401 calls
                            ' long.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 21 And ch_Jiki1_1_Shot1_1_Drt(a) <= 401 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.06981317007977318
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 401 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        ' Mirror of band 20–39: 272° rises to 304° at Drt 12, falls to 248° at Drt
                        ' 20, then climbs 4° per call.
                        If a >= 40 And a <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.747295565424577
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.06981317007977318
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.12217304763960307
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 21 And ch_Jiki1_1_Shot1_1_Drt(a) <= 401 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.06981317007977318
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 401 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 60 And a <= 79 Then
                            ' The same wiggle from 260° gives 228° at Drt 12 and 284° at Drt 20.
                            ' Band 80–99 mirrors it from 280°, giving 312° and then 256°.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.537856055185257
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.06981317007977318
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.12217304763960307
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 21 And ch_Jiki1_1_Shot1_1_Drt(a) <= 401 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.06981317007977318
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 401 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.886921905584122
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.06981317007977318
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.12217304763960307
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 21 And ch_Jiki1_1_Shot1_1_Drt(a) <= 401 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.06981317007977318
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 401 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 9 flares the side bands out for their first four calls and then snaps
                    ' every band to 270°. After Drt 4 all shots fly parallel, and the spread comes
                    ' only from those first steps.
                    If ch_Jiki1_1_Shot1_1_No = 9 Then
                        ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then
                            ' 250° for Drt 1–4. The 5–12 and 13–300 lines both set 270° outright,
                            ' with nothing accumulated, so the result is the same whichever of
                            ' them runs.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.363323129985823
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 40 And a <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.061454830783555
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 60 And a <= 79 Then
                            ' The outer bands flare along the diagonals, 225° and 315°, before the
                            ' snap. At speed 30, four calls at 225° move Px and Py by about −84.9
                            ' each.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 3.9269908169872414
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.497787143782138
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 10 computes the heading from Drt with a degree formula instead of
                    ' adding to it, so each call's angle depends only on the counter. This counter
                    ' wraps at 25 rather than 301.
                    If ch_Jiki1_1_Shot1_1_No = 10 Then
                        ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.363323129985823
                            ' Drt 5–14 sweep down from 270° in 5° steps: Drt 5 gives 270° and Drt
                            ' 14 gives 270 − 45 = 225°. Drt 15–24 restart at 270° and climb, so
                            ' Drt 24 gives 315°. The heading therefore jumps 45° between Drt 14
                            ' and 15.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 - 5 * (ch_Jiki1_1_Shot1_1_Drt(a) - 5)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 24 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 + 5 * (ch_Jiki1_1_Shot1_1_Drt(a) - 15)) * 3.141592653589793 / 180
                            ' At Drt 25 only the counter clears, so the shot keeps 315° for that
                            ' call. The next call sets Drt to 1 and restores the 250° start, which
                            ' makes a 25-call zigzag.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 25 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 40 And a <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.061454830783555
                            ' Mirror: 270° rises to 315° at Drt 14, then restarts at 270° and
                            ' falls to 225° at Drt 24.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 + 5 * (ch_Jiki1_1_Shot1_1_Drt(a) - 5)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 24 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 - 5 * (ch_Jiki1_1_Shot1_1_Drt(a) - 15)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 25 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 60 And a <= 79 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 3.9269908169872414
                            ' The outer bands use 10° steps. Drt 14 gives 270 − 90 = 180°, pure
                            ' negative Px, and Drt 24 gives 270 + 90 = 360°, pure positive Px, so
                            ' these shots run sideways at the end of each half.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 - 10 * (ch_Jiki1_1_Shot1_1_Drt(a) - 5)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 24 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 + 10 * (ch_Jiki1_1_Shot1_1_Drt(a) - 15)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 25 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.497787143782138
                            ' Mirror: 360° at Drt 14 and 180° at Drt 24.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 + 10 * (ch_Jiki1_1_Shot1_1_Drt(a) - 5)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 24 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 - 10 * (ch_Jiki1_1_Shot1_1_Drt(a) - 15)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 25 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 11 steers the side bands with an oscillator instead of Drt. Drt2
                    ' counts calls and Dr2 adds or removes 1° per call; both are per slot and
                    ' separate from Drt, which this level neither reads nor advances. Drt2
                    ' advances for every band, 0–19 included.
                    If ch_Jiki1_1_Shot1_1_No = 11 Then
                        ch_Jiki1_1_Shot1_1_Drt2(a) = ch_Jiki1_1_Shot1_1_Drt2(a) + 1
                        ' Starting from Dr2 = 0, Dr2 climbs to 10° by Drt2 10, returns to 0 at 20,
                        ' reaches −10° at 30 and returns to 0 at 40. Drt2 41 changes only the
                        ' counter, so the cycle lasts 41 calls.
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 10 Then ch_Jiki1_1_Shot1_1_Dr2(a) += (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 11 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr2(a) -= (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 21 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 30 Then ch_Jiki1_1_Shot1_1_Dr2(a) -= (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 31 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 40 Then ch_Jiki1_1_Shot1_1_Dr2(a) += (1 * 3.141592653589793) / 180
                        ' This routine never resets Dr2. If Dr2 is not 0 when a slot starts this
                        ' level, the whole swing is shifted by that amount.
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 41 Then ch_Jiki1_1_Shot1_1_Drt2(a) = 0
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        ' The inner bands swing by 2·Dr2 around 262° and 278°, at most 20° either
                        ' way. The signs are opposite, so the pair opens and closes together. At
                        ' Drt2 10, where Dr2 is 10°, they point at 262 − 20 = 242° and 278 + 20 =
                        ' 298°.
                        If a >= 20 And a <= 39 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.572762640225144 - (2 * ch_Jiki1_1_Shot1_1_Dr2(a))
                        If a >= 40 And a <= 59 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.852015320544236 + (2 * ch_Jiki1_1_Shot1_1_Dr2(a))
                        ' The outer bands scale Dr2 by four, so at the peak they reach 250 − 40 =
                        ' 210° and 290 + 40 = 330°.
                        If a >= 60 And a <= 79 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.363323129985823 - (4 * ch_Jiki1_1_Shot1_1_Dr2(a))
                        If a >= 80 And a <= 99 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.061454830783555 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a))
                    End If
                    ' Level 12 runs a faster oscillator in five-call stages, with a 21-call cycle,
                    ' so Dr2 swings to ±5° when it starts from 0.
                    If ch_Jiki1_1_Shot1_1_No = 12 Then
                        ch_Jiki1_1_Shot1_1_Drt2(a) = ch_Jiki1_1_Shot1_1_Drt2(a) + 1
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr2(a) += (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 6 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 10 Then ch_Jiki1_1_Shot1_1_Dr2(a) -= (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 11 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 15 Then ch_Jiki1_1_Shot1_1_Dr2(a) -= (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 16 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr2(a) += (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 21 Then ch_Jiki1_1_Shot1_1_Drt2(a) = 0
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        ' The inner bands start from 266° and 274° and move by 5·Dr2, so at Dr2 =
                        ' 5° they point at 241° and 299°.
                        If a >= 20 And a <= 39 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.642575810304916 - (5 * ch_Jiki1_1_Shot1_1_Dr2(a))
                        If a >= 40 And a <= 59 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.782202150464463 + (5 * ch_Jiki1_1_Shot1_1_Dr2(a))
                        ' The outer bands scale Dr2 by 20, turning ±5° into ±100°. Band 60–79
                        ' ranges over 150°–350°, and band 80–99 over 190°–390°, where 390° is the
                        ' same as 30°. At the ends these shots move toward larger Py.
                        If a >= 60 And a <= 79 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.363323129985823 - (20 * ch_Jiki1_1_Shot1_1_Dr2(a))
                        If a >= 80 And a <= 99 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.061454830783555 + (20 * ch_Jiki1_1_Shot1_1_Dr2(a))
                    End If
                End If
                '---------------------------------------------------------------------------
                If m_Jiki_No = 2 Then
                    ' Family 2 also fixes the speed at 30 for every level.
                    ch_Jiki1_1_Shot1_1_Dx(a) = 30 : ch_Jiki1_1_Shot1_1_Dy(a) = 30

                    ' Levels 1–5 in this family send the outer bands along 135° and 45°. Both
                    ' angles have a positive sine, so those shots move toward larger Py, while the
                    ' inner three bands keep the family-1 fan.
                    If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 5 Then
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.572762640225144
                        If a >= 40 And a <= 59 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.852015320544236
                        If a >= 60 And a <= 79 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.356194490192345
                        If a >= 80 And a <= 99 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.7853981633974483
                    End If
                    ' In level 6 the inner side bands hold 266° and 274° and never use the
                    ' counter. Only the outer bands run phases on Drt, though every active slot
                    ' advances it.
                    If ch_Jiki1_1_Shot1_1_No = 6 Then
                        ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.642575810304916
                        If a >= 40 And a <= 59 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.782202150464463
                        If a >= 60 And a <= 79 Then
                            ' Drt 1–7 hold 135°, which at speed 30 changes Px by about −21.2 and
                            ' Py by about +21.2 per call. From Drt 8 the heading is fixed at 276°,
                            ' leaning to the larger-Px side, so a shot that set off on the
                            ' smaller-Px side turns back across the centre. Both later ranges set
                            ' the same value.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 7 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.356194490192345
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 8 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.817108735504349
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.817108735504349
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            ' Mirror: 45° for seven calls, then 264° for the rest of the 301-call
                            ' cycle.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 7 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.7853981633974483
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 8 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.60766922526503
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.60766922526503
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 7 makes all four side bands cross over in this way: the inner pair
                    ' turns after three calls and the outer pair after seven.
                    If ch_Jiki1_1_Shot1_1_No = 7 Then
                        ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then
                            ' 135° for Drt 1–3, then 274° held until the wrap. Band 40–59 mirrors
                            ' it with 45° and then 266°.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 3 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.356194490192345
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 4 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.782202150464463
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.782202150464463
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 40 And a <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 3 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.7853981633974483
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 4 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.642575810304916
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.642575810304916
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 60 And a <= 79 Then
                            ' 115° for seven calls, then 260°. Band 80–99 mirrors it with 65° and
                            ' then 280°.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 7 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.007128639793479
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 8 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.537856055185257
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.537856055185257
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 7 Then ch_Jiki1_1_Shot1_1_Dr(a) = 1.1344640137963142
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 8 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.886921905584122
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.886921905584122
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 8 is a fixed five-way fan at 270°, 225°, 315°, 135° and 45°. It
                    ' neither reads nor advances Drt, so the counter keeps its value while this
                    ' level is in force.
                    If ch_Jiki1_1_Shot1_1_No = 8 Then
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then ch_Jiki1_1_Shot1_1_Dr(a) = 3.9269908169872414
                        If a >= 40 And a <= 59 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.497787143782138
                        If a >= 60 And a <= 79 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.356194490192345
                        If a >= 80 And a <= 99 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.7853981633974483
                    End If
                    ' In level 9 each side band flares out for a few calls and then holds a
                    ' near-vertical heading that leans the other way, so the shots cross the
                    ' centre line.
                    If ch_Jiki1_1_Shot1_1_No = 9 Then
                        ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then
                            ' 250° for Drt 1–3, then 274° fixed. Band 40–59 mirrors it with 290°
                            ' and then 266°.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 3 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.363323129985823
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 4 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.782202150464463
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.782202150464463
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 40 And a <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 3 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.061454830783555
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 4 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.642575810304916
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.642575810304916
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 60 And a <= 79 Then
                            ' The outer bands flare along the diagonals, 225° and 315°, for five
                            ' calls, then hold 280° and 260°.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = 3.9269908169872414
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 6 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.886921905584122
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.886921905584122
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.497787143782138
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 6 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.537856055185257
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.537856055185257
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 10 here is the family-1 zigzag with the outer bands cut to the same 5°
                    ' steps as the inner ones. Every side band sweeps 45° either side of 270° over
                    ' the 25-call cycle.
                    If ch_Jiki1_1_Shot1_1_No = 10 Then
                        ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.363323129985823
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 - 5 * (ch_Jiki1_1_Shot1_1_Drt(a) - 5)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 24 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 + 5 * (ch_Jiki1_1_Shot1_1_Drt(a) - 15)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 25 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 40 And a <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.061454830783555
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 + 5 * (ch_Jiki1_1_Shot1_1_Drt(a) - 5)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 24 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 - 5 * (ch_Jiki1_1_Shot1_1_Drt(a) - 15)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 25 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 60 And a <= 79 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 3.9269908169872414
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 - 5 * (ch_Jiki1_1_Shot1_1_Drt(a) - 5)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 24 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 + 5 * (ch_Jiki1_1_Shot1_1_Drt(a) - 15)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 25 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.497787143782138
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 + 5 * (ch_Jiki1_1_Shot1_1_Drt(a) - 5)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt(a) <= 24 Then ch_Jiki1_1_Shot1_1_Dr(a) = (270 - 5 * (ch_Jiki1_1_Shot1_1_Drt(a) - 15)) * 3.141592653589793 / 180
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 25 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 11 reuses the 41-call Dr2 oscillator of family 1 but centres the bands
                    ' on the diagonals. Every side band moves by 4·Dr2, so at Dr2 = 10° band 20–39
                    ' goes from 225° to 185° and band 40–59 from 315° to 355°.
                    If ch_Jiki1_1_Shot1_1_No = 11 Then
                        ch_Jiki1_1_Shot1_1_Drt2(a) = ch_Jiki1_1_Shot1_1_Drt2(a) + 1
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 10 Then ch_Jiki1_1_Shot1_1_Dr2(a) += (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 11 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr2(a) -= (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 21 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 30 Then ch_Jiki1_1_Shot1_1_Dr2(a) -= (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 31 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 40 Then ch_Jiki1_1_Shot1_1_Dr2(a) += (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 41 Then ch_Jiki1_1_Shot1_1_Drt2(a) = 0
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then ch_Jiki1_1_Shot1_1_Dr(a) = 3.9269908169872414 - (4 * ch_Jiki1_1_Shot1_1_Dr2(a))
                        If a >= 40 And a <= 59 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.497787143782138 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a))
                        ' The outer bands centre on 135° and 45°. At Dr2 = −10°, band 60–79
                        ' reaches 135 + 40 = 175° and band 80–99 reaches 45 − 40 = 5°.
                        If a >= 60 And a <= 79 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.356194490192345 - (4 * ch_Jiki1_1_Shot1_1_Dr2(a))
                        If a >= 80 And a <= 99 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.7853981633974483 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a))
                    End If
                    ' Level 12 multiplies Dr2 by 15 around the same diagonal centres.
                    If ch_Jiki1_1_Shot1_1_No = 12 Then
                        ch_Jiki1_1_Shot1_1_Drt2(a) = ch_Jiki1_1_Shot1_1_Drt2(a) + 1
                        ' Dr2 gains 1 degree for 4 calls and loses 1 for calls 5–14. From 15 up to
                        ' 19 it gains 1 per call. The wrap here is at 20
                        ' rather than 21.
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr2(a) += (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 9 Then ch_Jiki1_1_Shot1_1_Dr2(a) -= (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 10 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 14 Then ch_Jiki1_1_Shot1_1_Dr2(a) -= (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 15 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 19 Then ch_Jiki1_1_Shot1_1_Dr2(a) += (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 20 Then ch_Jiki1_1_Shot1_1_Drt2(a) = 0
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        ' With the factor 15, each degree of Dr2 turns the heading 15°. At Drt2 4,
                        ' starting from 0, Dr2 has gained 4°, so band 20–39 points at 225 − 60 =
                        ' 165° and band 40–59 at 315 + 60 = 375°, the same as 15°.
                        If a >= 20 And a <= 39 Then ch_Jiki1_1_Shot1_1_Dr(a) = 3.9269908169872414 - (15 * ch_Jiki1_1_Shot1_1_Dr2(a))
                        If a >= 40 And a <= 59 Then ch_Jiki1_1_Shot1_1_Dr(a) = 5.497787143782138 + (15 * ch_Jiki1_1_Shot1_1_Dr2(a))
                        If a >= 60 And a <= 79 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.356194490192345 - (15 * ch_Jiki1_1_Shot1_1_Dr2(a))
                        If a >= 80 And a <= 99 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.7853981633974483 + (15 * ch_Jiki1_1_Shot1_1_Dr2(a))
                    End If
                End If
                '---------------------------------------------------------------------------
                If m_Jiki_No = 3 Then
                    ' Family 3 sets the speed per level instead of once. Levels 1–5 use 20 and
                    ' levels 6–12 use 30, and any other level leaves Dx and Dy at their previous
                    ' values.
                    If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 5 Then
                        ch_Jiki1_1_Shot1_1_Dx(a) = 20 : ch_Jiki1_1_Shot1_1_Dy(a) = 20
                        ' Only the outer bands use Drt here, and the increment sits inside their
                        ' blocks, so Drt does not advance for slots 0–59 under these levels.
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.572762640225144
                        If a >= 40 And a <= 59 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.852015320544236
                        If a >= 60 And a <= 79 Then
                            ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                            ' 125° for Drt 1–4, then 20° more per call for Drt 5–12 (125 + 160 =
                            ' 285°), then 1° more per call. The shot loops out toward larger Py
                            ' and curls back past vertical. At speed 20, four calls at 125° move
                            ' Py by about +65.5.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.1816615649929116
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.3490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                            ' Mirror: 55° turns by −20° per call to 55 − 160 = −105°, the same as
                            ' 255°, and then by −1° per call.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.9599310885968813
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.3490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 6 gives the inner bands the looping curve and delays the outer bands'
                    ' swing. Here Drt advances for every active slot.
                    If ch_Jiki1_1_Shot1_1_No = 6 Then
                        ch_Jiki1_1_Shot1_1_Dx(a) = 30 : ch_Jiki1_1_Shot1_1_Dy(a) = 30
                        ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then
                            ' The same curve as the outer bands of levels 1–5, now at speed 30:
                            ' 125° to 285°, with band 40–59 mirroring it from 55° to 255°.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.1816615649929116
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.3490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 40 And a <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.9599310885968813
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.3490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 60 And a <= 79 Then
                            ' The outer pair holds 117° for eight calls, turns 20° per call for
                            ' Drt 9–16 to reach 277°, and from Drt 17 turns 1° per call. Band
                            ' 80–99 mirrors it from 63° down to −97°, which is 263°.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.0420352248333655
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 9 And ch_Jiki1_1_Shot1_1_Drt(a) <= 16 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.3490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 17 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 8 Then ch_Jiki1_1_Shot1_1_Dr(a) = 1.0995574287564276
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 9 And ch_Jiki1_1_Shot1_1_Drt(a) <= 16 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.3490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 17 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 7 narrows the inner swing to 16° steps starting from 150° and 30°, and
                    ' cuts the outer bands' first phase to two calls.
                    If ch_Jiki1_1_Shot1_1_No = 7 Then
                        ch_Jiki1_1_Shot1_1_Dx(a) = 30 : ch_Jiki1_1_Shot1_1_Dy(a) = 30
                        ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.6179938779914944
                            ' 150 + 8·16 = 278° at Drt 12. Band 40–59 reaches 30 − 128 = −98°,
                            ' which is 262°.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.2792526803190927
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 40 And a <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.5235987755982988
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.2792526803190927
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 60 And a <= 79 Then
                            ' 120° for two calls, then eight 20° steps over Drt 3–10 to reach
                            ' 280°, then 1° per call from Drt 11. Band 80–99 mirrors it, 60° to
                            ' −100°, which is 260°.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 2 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.0943951023931953
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 3 And ch_Jiki1_1_Shot1_1_Drt(a) <= 10 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.3490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 11 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 2 Then ch_Jiki1_1_Shot1_1_Dr(a) = 1.0471975511965976
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 3 And ch_Jiki1_1_Shot1_1_Drt(a) <= 10 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.3490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 11 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 8 starts the inner bands fully sideways and both outer bands straight
                    ' toward larger Py.
                    If ch_Jiki1_1_Shot1_1_No = 8 Then
                        ch_Jiki1_1_Shot1_1_Dx(a) = 30 : ch_Jiki1_1_Shot1_1_Dy(a) = 30
                        ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then
                            ' Band 20–39 starts at 180°, pure negative Px, and turns 15° per call
                            ' for eight calls to reach 300°. Band 40–59 starts at 0 and reaches
                            ' −120°, which is 240°.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 3.141592653589793
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.2617993877991494
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 40 And a <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.2617993877991494
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 60 And a <= 79 Then
                            ' Both outer bands start at 90° and split apart. Drt 3–9 is seven
                            ' steps of 27°, giving 90 + 189 = 279° and 90 − 189 = −99°, which is
                            ' 261°. The two bands differ only in the sign of the turn.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 2 Then ch_Jiki1_1_Shot1_1_Dr(a) = 1.5707963267948966
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 3 And ch_Jiki1_1_Shot1_1_Drt(a) <= 9 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.47123889803846897
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 10 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 2 Then ch_Jiki1_1_Shot1_1_Dr(a) = 1.5707963267948966
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 3 And ch_Jiki1_1_Shot1_1_Drt(a) <= 9 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.47123889803846897
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 10 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 9 crosses the bands over as in family 2, with these holds: 135° then
                    ' 275°, 45° then 265°, 125° then 277°, and 55° then 263°. The inner bands
                    ' flare for three calls and the outer bands for seven.
                    If ch_Jiki1_1_Shot1_1_No = 9 Then
                        ch_Jiki1_1_Shot1_1_Dx(a) = 30 : ch_Jiki1_1_Shot1_1_Dy(a) = 30
                        ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 3 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.356194490192345
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 4 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.799655442984406
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.799655442984406
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 40 And a <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 3 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.7853981633974483
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 4 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.625122517784973
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.625122517784973
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 60 And a <= 79 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 7 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.1816615649929116
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 8 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.834562028024293
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.834562028024293
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 7 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.9599310885968813
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 8 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.590215932745087
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.590215932745087
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 10 widens the swings. The inner bands go from 180° to 340°, and from 0
                    ' to −160° (200°), over Drt 5–12, then keep turning 1° per call. The outer
                    ' bands start at 90° and turn 30° per call for seven calls, reaching 300° and
                    ' −120° (240°).
                    If ch_Jiki1_1_Shot1_1_No = 10 Then
                        ch_Jiki1_1_Shot1_1_Dx(a) = 30 : ch_Jiki1_1_Shot1_1_Dy(a) = 30
                        ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 3.141592653589793
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.3490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 40 And a <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.3490658503988659
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 60 And a <= 79 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 2 Then ch_Jiki1_1_Shot1_1_Dr(a) = 1.5707963267948966
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 3 And ch_Jiki1_1_Shot1_1_Drt(a) <= 9 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.5235987755982988
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 10 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) += 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 2 Then ch_Jiki1_1_Shot1_1_Dr(a) = 1.5707963267948966
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 3 And ch_Jiki1_1_Shot1_1_Drt(a) <= 9 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.5235987755982988
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 10 And ch_Jiki1_1_Shot1_1_Drt(a) <= 300 Then ch_Jiki1_1_Shot1_1_Dr(a) -= 0.017453292519943295
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 11 combines both counters. Drt2 and Dr2 form a 21-call ±5° oscillator,
                    ' and the outer bands also run their own Drt phases with Dr2 mixed into each
                    ' step. Drt2 advances for every slot, while Drt advances only for slots 60–99.
                    If ch_Jiki1_1_Shot1_1_No = 11 Then
                        ch_Jiki1_1_Shot1_1_Dx(a) = 30 : ch_Jiki1_1_Shot1_1_Dy(a) = 30
                        ch_Jiki1_1_Shot1_1_Drt2(a) = ch_Jiki1_1_Shot1_1_Drt2(a) + 1
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr2(a) += (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 6 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 10 Then ch_Jiki1_1_Shot1_1_Dr2(a) -= (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 11 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 15 Then ch_Jiki1_1_Shot1_1_Dr2(a) -= (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 16 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr2(a) += (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 21 Then ch_Jiki1_1_Shot1_1_Drt2(a) = 0
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.572762640225144
                        If a >= 40 And a <= 59 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.852015320544236
                        If a >= 60 And a <= 79 Then
                            ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                            ' Drt 1–4 set 125° − 4·Dr2 afresh each call. Drt 5–12 add 20° plus
                            ' 4·Dr2 per call and Drt 13–20 add 1° plus 4·Dr2, so Dr2 is summed
                            ' into the heading rather than applied as an offset. Drt 21–28
                            ' subtract 1° plus 4·Dr2.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.1816615649929116 - (4 * ch_Jiki1_1_Shot1_1_Dr2(a))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) += (0.3490658503988659 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr(a) += (0.017453292519943295 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 21 And ch_Jiki1_1_Shot1_1_Drt(a) <= 28 Then ch_Jiki1_1_Shot1_1_Dr(a) -= (0.017453292519943295 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            ' Past Drt 28 no line changes the heading until the wrap at 301. From
                            ' the 29th call on, the shot flies straight at the heading it has
                            ' reached.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                            ' Mirror of the band above with every sign flipped, starting from 55°
                            ' plus 4·Dr2.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.9599310885968813 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) -= (0.3490658503988659 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr(a) -= (0.017453292519943295 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 21 And ch_Jiki1_1_Shot1_1_Drt(a) <= 28 Then ch_Jiki1_1_Shot1_1_Dr(a) += (0.017453292519943295 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                    ' Level 12 gives all four side bands the summed-Dr2 curve. Drt advances only
                    ' inside each band block, so slots 0–19 never move it.
                    If ch_Jiki1_1_Shot1_1_No = 12 Then
                        ch_Jiki1_1_Shot1_1_Dx(a) = 30 : ch_Jiki1_1_Shot1_1_Dy(a) = 30
                        ch_Jiki1_1_Shot1_1_Drt2(a) = ch_Jiki1_1_Shot1_1_Drt2(a) + 1
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 5 Then ch_Jiki1_1_Shot1_1_Dr2(a) += (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 6 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 10 Then ch_Jiki1_1_Shot1_1_Dr2(a) -= (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 11 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 15 Then ch_Jiki1_1_Shot1_1_Dr2(a) -= (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 16 And ch_Jiki1_1_Shot1_1_Drt2(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr2(a) += (1 * 3.141592653589793) / 180
                        If ch_Jiki1_1_Shot1_1_Drt2(a) >= 21 Then ch_Jiki1_1_Shot1_1_Drt2(a) = 0
                        If a >= 0 And a <= 19 Then ch_Jiki1_1_Shot1_1_Dr(a) = 4.71238898038469
                        If a >= 20 And a <= 39 Then
                            ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                            ' The start is 115° minus 4·Dr2. Unlike level 11, Drt 21–28 keep
                            ' turning the same way as Drt 13–20, and they use 3·Dr2 instead of
                            ' 4·Dr2.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.007128639793479 - (4 * ch_Jiki1_1_Shot1_1_Dr2(a))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) += (0.3490658503988659 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr(a) += (0.017453292519943295 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 21 And ch_Jiki1_1_Shot1_1_Drt(a) <= 28 Then ch_Jiki1_1_Shot1_1_Dr(a) += (0.017453292519943295 + (3 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 40 And a <= 59 Then
                            ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                            ' Mirror from 65° plus 4·Dr2, with every step subtracted.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 1.1344640137963142 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) -= (0.3490658503988659 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr(a) -= (0.017453292519943295 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 21 And ch_Jiki1_1_Shot1_1_Drt(a) <= 28 Then ch_Jiki1_1_Shot1_1_Dr(a) -= (0.017453292519943295 + (3 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 60 And a <= 79 Then
                            ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                            ' The outer bands reuse the level-11 starts of 125° and 55° but follow
                            ' the level-12 stage rules.
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 2.1816615649929116 - (4 * ch_Jiki1_1_Shot1_1_Dr2(a))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) += (0.3490658503988659 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr(a) += (0.017453292519943295 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 21 And ch_Jiki1_1_Shot1_1_Drt(a) <= 28 Then ch_Jiki1_1_Shot1_1_Dr(a) += (0.017453292519943295 + (3 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                        If a >= 80 And a <= 99 Then
                            ch_Jiki1_1_Shot1_1_Drt(a) = ch_Jiki1_1_Shot1_1_Drt(a) + 1
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 1 And ch_Jiki1_1_Shot1_1_Drt(a) <= 4 Then ch_Jiki1_1_Shot1_1_Dr(a) = 0.9599310885968813 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 5 And ch_Jiki1_1_Shot1_1_Drt(a) <= 12 Then ch_Jiki1_1_Shot1_1_Dr(a) -= (0.3490658503988659 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 13 And ch_Jiki1_1_Shot1_1_Drt(a) <= 20 Then ch_Jiki1_1_Shot1_1_Dr(a) -= (0.017453292519943295 + (4 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 21 And ch_Jiki1_1_Shot1_1_Drt(a) <= 28 Then ch_Jiki1_1_Shot1_1_Dr(a) -= (0.017453292519943295 + (3 * ch_Jiki1_1_Shot1_1_Dr2(a)))
                            If ch_Jiki1_1_Shot1_1_Drt(a) >= 301 Then ch_Jiki1_1_Shot1_1_Drt(a) = 0
                        End If
                    End If
                End If
                '---------------------------------------------------------------------------
                ch_Jiki1_1_Shot1_1_Px(a) = ch_Jiki1_1_Shot1_1_Px(a) + (ch_Jiki1_1_Shot1_1_Dx(a) * Math.Cos(ch_Jiki1_1_Shot1_1_Dr(a)))
                ' The two lines move the shot one step of its speed along Dr, Px by the cosine and
                ' Py by the sine. At 262° and speed 30, cos is about −0.139 and sin about −0.990,
                ' so Px changes by about −4.2 and Py by about −29.7. Dx and Dy are separate
                ' factors, so unequal values would stretch the path along one axis.
                ch_Jiki1_1_Shot1_1_Py(a) = ch_Jiki1_1_Shot1_1_Py(a) + (ch_Jiki1_1_Shot1_1_Dy(a) * Math.Sin(ch_Jiki1_1_Shot1_1_Dr(a)))
                ' The bounds are tested after the move, and a value equal to a limit counts as
                ' outside. The x limits shift with WG and the lower y limit with Field_Height, so the
                ' allowed area follows those values.
                If ch_Jiki1_1_Shot1_1_Px(a) <= (-600 + WG) Or ch_Jiki1_1_Shot1_1_Px(a) >= (Field_Width + 600 + WG) Or ch_Jiki1_1_Shot1_1_Py(a) <= -100 Or ch_Jiki1_1_Shot1_1_Py(a) >= (Field_Height + 400) Then
                    ' A shot outside the field is parked far beyond every bound and switched off.
                    ' The hit loop below still runs for this slot in the same pass, using the
                    ' parked coordinates.
                    ch_Jiki1_1_Shot1_1_Px(a) = -5550
                    ch_Jiki1_1_Shot1_1_Py(a) = -5550
                    ch_Jiki1_1_Shot1_1_Active(a) = 0
                End If
                ' Every enemy slot from 0 through ch_Teki1_1_MAX is tested, and the loop does not
                ' stop at the first hit. One shot can therefore mark several overlapping enemies
                ' in a single call. Enemy slots above 424 match none of the blocks below.
                For py = 0 To ch_Teki1_1_MAX
                    If py >= 0 And py <= 54 Then
                        ' Overlap test with inclusive edges: the shot box is 30 by 30 from (Px,
                        ' Py), and the enemy box is 30 wide and 60 tall. For example, a shot at Px
                        ' 100 can touch enemies whose Px lies in 70–130. Enemies 0–54 can be hit
                        ' only once their Py has reached 190.
                        If ch_Teki1_1_Py(py) >= 190 And (ch_Jiki1_1_Shot1_1_Px(a) + 30) >= ch_Teki1_1_Px(py) And ch_Jiki1_1_Shot1_1_Px(a) <= (ch_Teki1_1_Px(py) + 30) And (ch_Jiki1_1_Shot1_1_Py(a) + 30) >= ch_Teki1_1_Py(py) And ch_Jiki1_1_Shot1_1_Py(a) <= (ch_Teki1_1_Py(py) + 60) Then
                            ' While m_Laser_On is nonzero, these enemies get no BonBon mark, yet
                            ' the shot is still used up and Stb is still set.
                            If m_Laser_On = 0 Then
                                ch_Teki1_1_BonBon(py) = 1
                            End If
                            ch_Jiki1_1_Shot1_1_Active(a) = 0
                            ' Stb is indexed by shot slot and enemy slot, so it records each
                            ' pairing apart from BonBon. This routine sets it but never clears it.
                            ch_Jiki1_1_Shot1_1_Stb(a, py) = 1
                        End If
                    End If
                    If py = 55 Then
                        ' Enemy 55 has a higher threshold: its Py must be at least 360 before it
                        ' can be hit.
                        If ch_Teki1_1_Py(py) >= 360 And (ch_Jiki1_1_Shot1_1_Px(a) + 30) >= ch_Teki1_1_Px(py) And ch_Jiki1_1_Shot1_1_Px(a) <= (ch_Teki1_1_Px(py) + 30) And (ch_Jiki1_1_Shot1_1_Py(a) + 30) >= ch_Teki1_1_Py(py) And ch_Jiki1_1_Shot1_1_Py(a) <= (ch_Teki1_1_Py(py) + 60) Then
                            If m_Laser_On = 0 Then
                                ch_Teki1_1_BonBon(py) = 1
                            End If
                            ch_Jiki1_1_Shot1_1_Active(a) = 0
                            ch_Jiki1_1_Shot1_1_Stb(a, py) = 1
                        End If
                    End If
                    If py = 56 Or py = 57 Then
                        ' Enemies 56 and 57 need a Py of at least 580.
                        If ch_Teki1_1_Py(py) >= 580 And (ch_Jiki1_1_Shot1_1_Px(a) + 30) >= ch_Teki1_1_Px(py) And ch_Jiki1_1_Shot1_1_Px(a) <= (ch_Teki1_1_Px(py) + 30) And (ch_Jiki1_1_Shot1_1_Py(a) + 30) >= ch_Teki1_1_Py(py) And ch_Jiki1_1_Shot1_1_Py(a) <= (ch_Teki1_1_Py(py) + 60) Then
                            If m_Laser_On = 0 Then
                                ch_Teki1_1_BonBon(py) = 1
                            End If
                            ch_Jiki1_1_Shot1_1_Active(a) = 0
                            ch_Jiki1_1_Shot1_1_Stb(a, py) = 1
                        End If
                    End If
                    If py >= 58 And py <= 424 Then
                        If ch_Teki1_1_Py(py) >= 190 And (ch_Jiki1_1_Shot1_1_Px(a) + 30) >= ch_Teki1_1_Px(py) And ch_Jiki1_1_Shot1_1_Px(a) <= (ch_Teki1_1_Px(py) + 30) And (ch_Jiki1_1_Shot1_1_Py(a) + 30) >= ch_Teki1_1_Py(py) And ch_Jiki1_1_Shot1_1_Py(a) <= (ch_Teki1_1_Py(py) + 60) Then
                            ' Enemies 58–424 take the BonBon mark whatever m_Laser_On holds.
                            ch_Teki1_1_BonBon(py) = 1
                            ch_Jiki1_1_Shot1_1_Active(a) = 0
                            ch_Jiki1_1_Shot1_1_Stb(a, py) = 1
                        End If
                    End If
                    If py >= 0 And py <= 424 Then
                        ' An enemy at Py 190 or less takes only the Stb mark, and the shot stays
                        ' active and flies on. At exactly 190, enemies 0–54 and 58–424 also pass
                        ' the hit test above, so for them the hit still counts.
                        If ch_Teki1_1_Py(py) <= 190 And (ch_Jiki1_1_Shot1_1_Px(a) + 30) >= ch_Teki1_1_Px(py) And ch_Jiki1_1_Shot1_1_Px(a) <= (ch_Teki1_1_Px(py) + 30) And (ch_Jiki1_1_Shot1_1_Py(a) + 30) >= ch_Teki1_1_Py(py) And ch_Jiki1_1_Shot1_1_Py(a) <= (ch_Teki1_1_Py(py) + 60) Then
                            ch_Jiki1_1_Shot1_1_Stb(a, py) = 1
                        End If
                    End If
                Next py
            End If
        Next
    End Sub

End Class
