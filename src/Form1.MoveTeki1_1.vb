Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    'Teki
    Sub MoveTeki1_1(ByVal ti1_1 As Integer)
        ' Inactive slots are skipped entirely: no move, no off-screen check and no hit test.
        ' Below, the pattern is chosen by index range. Blocks outside the stage sections run on
        ' every stage, while indices 0–125 move only through the section for the current
        ' m_Back_No.
        If ch_Teki1_1_Active(ti1_1) = 1 Then
            'Teki1_1 BkfCt1_1
            If ch_Teki1_1_Py(ti1_1) >= 30 And ch_Teki1_1_Py(ti1_1) <= Field_Height + 300 Then
                ' The counter runs 1..20 and then resets, a 20-frame cycle. It advances only while
                ' Py is from 30 to Field_Height + 300.
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 0 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then : ch_Teki1_1_BkfCt1_1(ti1_1) += 1 : End If
                ' BkfCnt rises by 1 per frame to +10 over frames 1–10 and falls back over frames
                ' 11–20, netting 0 per cycle.
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 1 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 10 Then : ch_Teki1_1_BkfCnt1_1(ti1_1) += 1 : End If
                ' When the count is 20, this decrement runs before the reset below. The last
                ' falling step of the cycle is therefore applied, and BkfCnt1_1 ends the cycle
                ' where it began.
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 11 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then : ch_Teki1_1_BkfCnt1_1(ti1_1) -= 1 : End If

                ' The reset to 0 comes after both phase tests. The next frame's increment takes
                ' the count straight to 1, so 0 never reaches a phase test and the cycle is
                ' exactly 20 frames long.
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 20 Then : ch_Teki1_1_BkfCt1_1(ti1_1) = 0 : End If
            End If
            'Teki1_1 Sxyt1_1 8Way 
            If D2_1D = 1 Then
                ' Each 40-step cycle nets zero: +20, −40, +20. The pairs Sx1_1/Sy1_1 and
                ' Sx1_2/Sy1_2 always move by equal and opposite amounts. Nothing in this method
                ' advances Sxyt1_1; only the reset at 40 is here.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 1 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 10 Then : ch_Teki1_1_Sx1_1(ti1_1) += 2 : ch_Teki1_1_Sy1_1(ti1_1) += 2 : ch_Teki1_1_Sx1_2(ti1_1) -= 2 : ch_Teki1_1_Sy1_2(ti1_1) -= 2 : End If
                ' Steps 11–20 and steps 21–30 push in the same direction. The gap between Sx1_1
                ' and Sx1_2 grows by 4 per step: +40 at step 10, back to 0 at step 20, and −40 at
                ' step 30.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 11 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 20 Then : ch_Teki1_1_Sx1_1(ti1_1) -= 2 : ch_Teki1_1_Sy1_1(ti1_1) -= 2 : ch_Teki1_1_Sx1_2(ti1_1) += 2 : ch_Teki1_1_Sy1_2(ti1_1) += 2 : End If
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 21 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Sx1_1(ti1_1) -= 2 : ch_Teki1_1_Sy1_1(ti1_1) -= 2 : ch_Teki1_1_Sx1_2(ti1_1) += 2 : ch_Teki1_1_Sy1_2(ti1_1) += 2 : End If
                ' Steps 31–40 undo the second half of the swing. After a full 40-step cycle, all
                ' four offsets are back to their values from the start of the cycle.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 31 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 40 Then : ch_Teki1_1_Sx1_1(ti1_1) += 2 : ch_Teki1_1_Sy1_1(ti1_1) += 2 : ch_Teki1_1_Sx1_2(ti1_1) -= 2 : ch_Teki1_1_Sy1_2(ti1_1) -= 2 : End If

                ' A value of 0 matches none of the four phases, so no offset changes on that step.
                ' Any value of 40 or more is pulled back to 0, including values already past 40.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 40 Then : ch_Teki1_1_Sxyt1_1(ti1_1) = 0 : End If
            End If
            '.................................................................................................................................................................
            'Teki1_1 Mr1_1 8Way
            'in
            If ti1_1 >= 126 And ti1_1 <= 165 Then
                ' Stage values from 100 to 700 tie these enemies to the ship's mirrored x. Any
                ' other value uses the weaving path below.
                If m_Back_No >= 100 And m_Back_No <= 700 Then '--100--
                    ' Only the x position depends on which half of 126–165 the index falls in.
                    ' Both halves share the same Dy step below, so they fall side by side.
                    If ti1_1 >= 126 And ti1_1 <= 145 Then
                        ' X is not stepped but recomputed every frame from the ship, so it moves
                        ' opposite to the ship one for one. With the ship at Px = 100 this gives
                        ' exactly (Field_Width − 30) / 2. The 146–165 group is always 300 to the right of
                        ' this group.
                        ch_Teki1_1_Px(ti1_1) = CInt(((Field_Width - 30) / 2) - 150 - ch_Jiki1_1_Px + 250)
                    End If
                    ' Each pixel the ship moves right shifts both groups one pixel left. The two
                    ' groups keep their 300-pixel spacing whatever the ship does.
                    If ti1_1 >= 146 And ti1_1 <= 165 Then
                        ' The expression is a Double before CInt. When Field_Width − 30 is odd,
                        ' the .5 is rounded to the nearest even integer, so the group can sit one
                        ' pixel off the exact centre.
                        ch_Teki1_1_Px(ti1_1) = CInt(((Field_Width - 30) / 2) + 150 - ch_Jiki1_1_Px + 250)
                    End If
                    ' In this branch only y is stepped, by Dy.
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                Else '--100--
                    ' Mrt1_1 and Mr1_1 are kept per slot. Each enemy's weave phase depends on how
                    ' many frames that slot has spent in this branch, not on a shared clock.
                    If ti1_1 >= 126 And ti1_1 <= 145 Then
                        ' A 121-frame cycle: on reaching 121 the counter resets to 0 in the same
                        ' frame. The angle goes +90, then back to −90, then back to 0, so the
                        ' heading swings between 180° and 0° around straight down.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                        ' Each phase is 30 frames of ±3, that is ±90 degrees. At frame 30 the
                        ' angle is +90 and the heading 180°, so with Dy = 4 the enemy moves 2 left
                        ' per frame and barely falls.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                        ' Frames 31–60 undo the first swing. At frame 60 the angle is back to 0,
                        ' and the enemy again falls straight down at 1.54·Dy.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                        ' Frames 61–90 swing the other way, to −90 and a heading of 0°. At frame
                        ' 90 the enemy moves right by Dy/2 and barely falls.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If

                        ' Counter 121 matches no phase, so that frame leaves the angle unchanged.
                        ' The reset then happens before the trig step, and the next frame starts
                        ' again at 1.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                        '圧縮
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                        ' Together with the x step above, x moves by Dy/2 and y by 1.54·Dy, so the
                        ' weave is narrow across and long downward. At angle 0, cos 90° ≈ 0 and
                        ' sin 90° = 1, giving straight down by 1.54·Dy.
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                    End If

                    If ti1_1 >= 146 And ti1_1 <= 165 Then
                        ' Mirror of indices 126–145: the angle swings to −90 first.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                        ' At frame 30 this group's angle is −90, so it moves right while the
                        ' 126–145 group moves left. The two halves open apart and close together
                        ' in step.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                        'Add圧縮
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                    End If

                End If
            End If
            'Teki1_1 Normal
            If ti1_1 >= 170 And ti1_1 <= 178 Or ti1_1 >= 179 And ti1_1 <= 187 Or ti1_1 >= 188 And ti1_1 <= 196 Or ti1_1 >= 197 And ti1_1 <= 205 Or ti1_1 >= 206 And ti1_1 <= 214 Or ti1_1 >= 215 And ti1_1 <= 223 Or ti1_1 >= 224 And ti1_1 <= 232 Or ti1_1 >= 233 And ti1_1 <= 241 Or ti1_1 >= 242 And ti1_1 <= 250 Or ti1_1 >= 251 And ti1_1 <= 259 Then
                ' The sub-ranges join into one span, 170–259, and all take the same straight Dx,
                ' Dy step.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
            ' Indices 260–304 take the same constant Dx, Dy step. Their paths differ only through
            ' the values stored in each slot's Dx and Dy.
            If ti1_1 >= 260 And ti1_1 <= 268 Or ti1_1 >= 269 And ti1_1 <= 277 Or ti1_1 >= 278 And ti1_1 <= 286 Or ti1_1 >= 287 And ti1_1 <= 295 Or ti1_1 >= 296 And ti1_1 <= 304 Then
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
            ' Indices 305–322 likewise move in a straight line. Across the whole method the index
            ' ranges of the movement blocks never overlap, so each enemy is moved by at most one
            ' block per call.
            If ti1_1 >= 305 And ti1_1 <= 310 Or ti1_1 >= 311 And ti1_1 <= 316 Or ti1_1 >= 317 And ti1_1 <= 322 Then
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If

            'Teki1_1 kaiten1_1
            If ti1_1 >= 323 And ti1_1 <= 328 Or ti1_1 >= 335 And ti1_1 <= 340 Or ti1_1 >= 341 And ti1_1 <= 346 Or ti1_1 >= 347 And ti1_1 <= 352 Or ti1_1 >= 353 And ti1_1 <= 358 Then
                ' The counter cycles over 241 frames. The angle swings +30, −60, +30 over frames
                ' 1–120 and holds for frames 121–240. The position step uses only Dx and Dy, so
                ' this swing does not bend the path in this method.
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 * 6 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                ' Each phase changes the angle by 1 per frame for 30 frames. Relative to the start
                ' of the cycle, the angle peaks at +30 at frame 30 and at −30 at frame 90.
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : End If

                ' The first test lets the counter reach 241 (40 * 6 + 1), and this reset returns
                ' it to 0 in the same frame. Counter values 1 to 241 therefore form one cycle that
                ' repeats for as long as the enemy is active.
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 40 * 6 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If

                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If

            'Teki1_1 
            If ti1_1 >= 329 And ti1_1 <= 334 Then
                'Mrt1_1
                If ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= Field_Height + 200 Then
                    ' This runs only while Py is from 80 to Field_Height + 200; outside that range the
                    ' counter and angle freeze. In the 41-frame cycle the angle goes +10 over
                    ' frames 1–10, holds, goes −10 over frames 21–30, and holds, netting 0.
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 10 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 21 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : End If
                    ' The first test lets the counter reach 41, and this reset sends it back to 0.
                    ' Frames 11–20 and 31–40 match no phase, so those are the holds.
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 40 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                End If
                ' The position step lies outside the Py gate above. The enemy keeps travelling at
                ' Dx, Dy per frame even while its counter and angle are frozen.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If

            'Teki1_1↓
            If ti1_1 >= 359 And ti1_1 <= 361 Or ti1_1 >= 362 And ti1_1 <= 364 Or ti1_1 >= 365 And ti1_1 <= 367 Or ti1_1 >= 368 And ti1_1 <= 370 Or ti1_1 >= 371 And ti1_1 <= 373 Then
                ' Indices 359–373 here, and 374–394 in the next block, run identical code. Any
                ' difference in their direction comes only from the signs stored in each slot's Dx
                ' and Dy.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
            'Teki1_1↑
            If ti1_1 >= 374 And ti1_1 <= 376 Or ti1_1 >= 377 And ti1_1 <= 379 Or ti1_1 >= 380 And ti1_1 <= 382 Or ti1_1 >= 383 And ti1_1 <= 385 Or ti1_1 >= 386 And ti1_1 <= 388 Or ti1_1 >= 389 And ti1_1 <= 391 Or ti1_1 >= 392 And ti1_1 <= 394 Then
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If

            'Teki1_1 6Way->18Way
            If ti1_1 >= 395 And ti1_1 <= 400 Or ti1_1 >= 401 And ti1_1 <= 406 Or ti1_1 >= 407 And ti1_1 <= 412 Or ti1_1 >= 413 And ti1_1 <= 418 Or ti1_1 >= 419 And ti1_1 <= 424 Or ti1_1 >= 425 And ti1_1 <= 462 Then
                '6Way->18Way
                'F1_1
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If

            'elect
            If ti1_1 >= 1660 And ti1_1 <= 1800 Then
                If m_Back_No >= 1 And m_Back_No <= 7 Then '--100--
                    If ti1_1 >= 166 And ti1_1 <= 170 Then
                        ch_Teki1_1_Px(ti1_1) = CInt(((Field_Width - 30) / 2) - ch_Jiki1_1_Px + 250)
                    End If
                    If ti1_1 >= 171 And ti1_1 <= 175 Then
                        ch_Teki1_1_Px(ti1_1) = CInt(((Field_Width - 30) / 2) - 30 - ch_Jiki1_1_Px + 250)
                    End If
                    If ti1_1 >= 176 And ti1_1 <= 180 Then
                        ch_Teki1_1_Px(ti1_1) = CInt(((Field_Width - 30) / 2) + 30 - ch_Jiki1_1_Px + 250)
                    End If
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                End If
            End If

            '/------------------------------------------------------------------------------------------------------------------------------------------------------------/
            '↓　Back1.jpg
            '/------------------------------------------------------------------------------------------------------------------------------------------------------------/
            If m_Back_No = 1 Then
                'Teki1_1 Move1_1 180

                If ti1_1 >= 0 And ti1_1 <= 125 Then

                    ' Within the stage 1 section this test always holds. Every block below runs on
                    ' stage 1, subject only to its index range and its own stage test.
                    If m_Back_No >= 1 Then
                        ' Indices 0–8, 15–29 and 52–55 share one curling path. Because the counter
                        ' and angle are per slot, enemies spawned on different frames are at
                        ' different points along it.
                        If ti1_1 >= 0 And ti1_1 <= 8 Or ti1_1 >= 15 And ti1_1 <= 29 Or ti1_1 >= 52 And ti1_1 <= 55 Then
                            ' This is the branch taken on stage 1. It starts with a 0° base, so at
                            ' angle 0 the enemy heads right and curls toward the bottom of the
                            ' screen as the angle rises.
                            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                                ' The counter only advances while it is 120 or less, so it stops
                                ' at 121 and the reset at 241 is never reached. From frame 121 on,
                                ' the 121–240 step adds 3 every frame, so the path settles into a
                                ' steady loop of 120 frames per full turn.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                ' Frames 1–60 raise the angle to 180, and frames 61–120 bring it
                                ' back to 0. The enemy sweeps from heading right, through down, to
                                ' heading left, and back again before the endless loop begins.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                                ' At angle 0 the heading is 0°, to the right. As in the 126–165
                                ' weave, x is scaled by Dy/2 and y by 1.54·Dy.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(0 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                                ' With Dy = 4, each step moves at most 2 across and about 6.16
                                ' vertically. Every loop is therefore much taller than it is wide.
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(0 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                            End If
                            If m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If

                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(180 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(180 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                            End If
                        End If

                        ' Indices 30–39 follow a swing-then-loop pattern like indices 0–8. Here,
                        ' though, the counter can reach 241, so the whole pattern repeats.
                        If ti1_1 >= 30 And ti1_1 <= 39 Then
                            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                                ' Also a 241-frame cycle. Frames 1–120 net 0 (+90, +90, −90, −90)
                                ' and frames 121–240 add 360, so there is one loop per cycle. Here
                                ' x is scaled by Dx and y by Dy, so unequal values stretch the
                                ' loop.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 * 8 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If

                                ' The first test allows the counter up to 241 (30 * 8 + 1), so
                                ' unlike in the 0–8 group this reset does fire. Each cycle starts
                                ' again with the swing of frames 1–120.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If

                                ' At angle 0 the enemy moves Dx right and does not fall. At frame
                                ' 30 the angle is 90, and it moves straight down by Dy. At frame
                                ' 60 the angle is 180, and it moves left by Dx.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(0 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(0 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                            End If
                            If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Or m_Back_No = 10 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 * 8 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If

                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(180 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(180 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                            End If
                        End If
                        ' Indices 96–100 turn once through −270 degrees and then fly on a fixed
                        ' heading. Here Dx and Dy are outputs: they are recomputed from Mr1_1 on
                        ' every frame.
                        If ti1_1 >= 96 And ti1_1 <= 100 Then
                            If m_Back_No >= 1 Then
                                ' Over the first 120 frames the angle moves −60, −60, −120 and
                                ' −30, for a total of −270. The counter then rests at 121, since
                                ' the reset at 320 is never reached, and the angle holds. With the
                                ' 0° base the heading ends at 90°, giving Dx = CInt(9·cos 90°) = 0
                                ' and Dy = CInt(4·sin 90°) = 4: straight down at 4 per frame.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                ' At frame 15 the angle is −30, giving Dx = CInt(9·0.866) = 8 and
                                ' Dy = CInt(4·−0.5) = −2, that is 8 right and 2 up.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 4 : ch_Teki1_1_Dy(ti1_1) -= 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : ch_Teki1_1_Dy(ti1_1) -= 1 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 40 * 8 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If

                                ' Dx and Dy are rebuilt from the angle every frame, and CInt
                                ' rounds to whole pixels with halves going to the even integer.
                                ' Speed therefore changes in steps: 9·cos 45° = 6.36 gives 6.
                                ch_Teki1_1_Dx(ti1_1) = CInt(9 * Math.Cos(0 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                ' At angle 0 this gives Dx = 9 and Dy = 0, so the enemy enters
                                ' moving 9 right with no vertical motion.
                                ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(0 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))

                                ' Here Px and Py change only by whole-pixel steps. This differs
                                ' from the blocks that add a cosine or sine product directly.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If
                        ' Indices 101–105 mirror 96–100 across the vertical. They use an across
                        ' amplitude of 6 instead of 9, so their sideways speed is lower.
                        If ti1_1 >= 101 And ti1_1 <= 105 Then
                            If m_Back_No >= 1 Then
                                ' Mirror of the 96–100 path. The steps +60, +60, +120 and +30 make
                                ' +270 by frame 120. With the 180° base the heading settles at
                                ' 450°, which equals 90°, so Dx = CInt(6·cos 90°) = 0 and Dy = 4:
                                ' straight down.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) += 4 : ch_Teki1_1_Dy(ti1_1) -= 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : ch_Teki1_1_Dy(ti1_1) -= 1 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 40 * 8 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If

                                ' At angle 0 the 180° base gives Dx = −6 and Dy = 0, that is 6
                                ' left with no fall. At frame 15 the angle is +30 and the heading
                                ' 210°, giving Dx = CInt(6·−0.866) = −5 and Dy = CInt(4·−0.5) =
                                ' −2.
                                ch_Teki1_1_Dx(ti1_1) = CInt(6 * Math.Cos(180 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(180 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))

                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If

                        ' Indices 9–11, 40–44, 106–110 and 116–120 spiral with a steadily turning
                        ' heading. The −60° base sets the direction they start in.
                        If ti1_1 >= 9 And ti1_1 <= 11 Or ti1_1 >= 40 And ti1_1 <= 44 Or ti1_1 >= 116 And ti1_1 <= 120 Or ti1_1 >= 106 And ti1_1 <= 110 Then
                            If m_Back_No >= 1 Then
                                ' Every phase adds 1, and the counter stops at 121, which still
                                ' falls in the 121–180 phase. The angle therefore grows by exactly
                                ' 1 every frame for as long as the enemy lives: one full turn per
                                ' 360 frames.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 40 * 8 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                                If m_Back_No = 1 Then
                                    ' At angle 0 the step is CInt(3·0.5) = CInt(1.5) = 2 across
                                    ' and CInt(4·−0.866) = −3 down. That is 2 right and 3 up, and
                                    ' the heading then turns 1° per frame.
                                    ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(-60 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                    ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(-60 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                End If
                                If m_Back_No = 2 Or m_Back_No = 3 Then
                                    If ti1_1 = 7 Then
                                        ch_Teki1_1_Dx(ti1_1) = CInt(6 * Math.Cos(-60 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(-60 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                    End If
                                    If ti1_1 = 8 Then
                                        ch_Teki1_1_Dx(ti1_1) = CInt(4 * Math.Cos(-60 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(-60 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                    End If
                                    If ti1_1 = 9 Or ti1_1 = 10 Then
                                        ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(-60 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(-60 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                    End If
                                End If

                                ' On stage 1, Dx and Dy were just rebuilt from the angle, so this
                                ' step follows the turning heading. After 90 frames the heading is
                                ' 30°, giving CInt(3·0.866) = 3 right and CInt(4·0.5) = 2 down.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If

                        ' Indices 12–14, 45–49, 111–115 and 121–125 spiral the opposite way. They
                        ' start from the 240° base.
                        If ti1_1 >= 12 And ti1_1 <= 14 Or ti1_1 >= 45 And ti1_1 <= 49 Or ti1_1 >= 121 And ti1_1 <= 125 Or ti1_1 >= 111 And ti1_1 <= 115 Then
                            If m_Back_No >= 1 Then
                                ' Mirror of the block above: the angle falls by 1 every frame
                                ' without end, one turn per 360 frames.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 40 * 8 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                                If m_Back_No = 1 Then
                                    ' At angle 0 the 240° base gives CInt(3·−0.5) = CInt(−1.5) =
                                    ' −2 and CInt(4·−0.866) = −3, that is 2 left and 3 up.
                                    ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(240 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                    ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(240 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                End If
                                If m_Back_No = 2 Or m_Back_No = 3 Then
                                    If ti1_1 = 11 Then
                                        ch_Teki1_1_Dx(ti1_1) = CInt(6 * Math.Cos(240 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(240 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                    End If
                                    If ti1_1 = 12 Then
                                        ch_Teki1_1_Dx(ti1_1) = CInt(4 * Math.Cos(240 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(240 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                    End If
                                    If ti1_1 = 13 Or ti1_1 = 14 Then
                                        ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(240 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(240 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                    End If
                                End If

                                ' After 90 frames the angle is −90 and the heading 150°. That
                                ' gives CInt(3·−0.866) = −3 and CInt(4·0.5) = 2, that is 3 left
                                ' and 2 down.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If
                        ' Index 50 curves once through 160 degrees and then keeps that heading.
                        ' Its speed is at most 8 across and 4 down.
                        If ti1_1 = 50 Then
                            If m_Back_No >= 1 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                ' Over frames 1–120 the angle rises by 80, then 20, then 60,
                                ' reaching 160. It then holds, because the counter stops at 121
                                ' and no phase covers 121. The final step is CInt(8·cos 160°) = −8
                                ' and CInt(4·sin 160°) = 1: 8 left and 1 down.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : ch_Teki1_1_Dy(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : ch_Teki1_1_Dy(ti1_1) += 1 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 40 * 8 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If

                                ' At angle 0 this gives Dx = 8 and Dy = 0, so the enemy enters
                                ' moving 8 right with no fall before curving down and back left.
                                ch_Teki1_1_Dx(ti1_1) = CInt(8 * Math.Cos(0 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(0 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))

                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If
                        ' Index 51 uses the same counter and phases as index 50 but negates every
                        ' angle change.
                        If ti1_1 = 51 Then
                            If m_Back_No >= 1 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                ' Mirror of index 50: the angle falls to −160, so with the 180°
                                ' base the final heading is 20°, giving 8 right and 1 down.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : ch_Teki1_1_Dy(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : ch_Teki1_1_Dy(ti1_1) += 1 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 40 * 8 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If

                                ' At angle 0 the 180° base gives Dx = −8 and Dy = 0, so this enemy
                                ' enters moving 8 left with no fall.
                                ch_Teki1_1_Dx(ti1_1) = CInt(8 * Math.Cos(180 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                                ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(180 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))

                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If

                        ' Index 56 loops in a circle. On stage 1 this test always holds, because
                        ' m_Back_No is 1 here.
                        If ti1_1 = 56 Then
                            If m_Back_No >= 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                                ' The counter runs a 241-frame cycle, from 0 to 240. The swings
                                ' over frames 1–120 cancel (+90, −90, −90, +90), and frames
                                ' 121–240 add 3 each, so the angle gains 360 per cycle: one full
                                ' loop per cycle. Both axes are scaled by Dy, so the loop is a
                                ' circle at speed Dy.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 * 8 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If

                                ' The first test lets the counter reach 241, and this reset
                                ' returns it to 0. Unlike in the 0–8 group, the swing and the loop
                                ' repeat every cycle.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 30 * 8 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                                ' At angle 0 the 90° base points straight down, so Px barely
                                ' changes and Py grows by Dy. At frame 30 the heading is 180°, and
                                ' the enemy moves left by Dy.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                            End If
                        End If
                        ' Index 57 runs exactly the same code as index 56. Only its own position,
                        ' angle and Dy values make its path differ.
                        If ti1_1 = 57 Then
                            If m_Back_No >= 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 * 8 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 30 * 8 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                            End If
                        End If

                        ' Indices 58–75 weave about a downward heading, with both axes scaled by
                        ' Dy.
                        If ti1_1 >= 58 And ti1_1 <= 75 Then
                            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                                ' A 121-frame cycle: the steps +90, −180, +90 bring the angle back
                                ' to 0. On the 90° base the heading therefore swings between 180°
                                ' and 0° and returns to straight down.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If

                                ' Unlike the 126–165 weave, both axes use Dy unscaled. At frame 30
                                ' (angle 90, heading 180°) the enemy moves left by the full Dy and
                                ' does not fall.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)

                            End If
                            If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                                ' Here the counter cycles over 181 frames. The ±2 swings cancel
                                ' over frames 1–120, and frames 121–180 add 6 each (+360), so each
                                ' cycle ends in one quick loop lasting 60 frames.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 * 6 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then : ch_Teki1_1_Mr1_1(ti1_1) += 6 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 181 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If

                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                            End If
                        End If

                        ' Indices 76–80 swing, then finish each cycle with a long turn as the
                        ' angle falls.
                        If ti1_1 >= 76 And ti1_1 <= 80 Then
                            If m_Back_No >= 1 Then
                                ' Ticks 91–120 match both the +2 line and the −2 line, so they
                                ' cancel there, while ticks 121–270 subtract 2 each. Per 271-frame
                                ' cycle: +60 − 60 − 60 + 0 − 300 = −360, one full turn.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If
                                ' 180 * 1.5 is the Double 270, so this line covers counter values
                                ' 91 to 270.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 * 1.5 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If

                                ' The first test lets the counter reach 271, so this reset fires
                                ' and the 271-frame cycle repeats for as long as the enemy is
                                ' active.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If

                                ' At frame 120 the angle is −60 and the heading 30°, right and
                                ' down. Frames 121–270 then turn it 2 degrees per frame,
                                ' counter-clockwise on screen, since y grows downward.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)

                            End If

                        End If

                        ' Indices 81–85 use the same counter and ranges as 76–80. The overlapping
                        ' line adds instead of subtracting, so their loop runs clockwise on
                        ' screen.
                        If ti1_1 >= 81 And ti1_1 <= 85 Then
                            If m_Back_No >= 1 Then
                                ' Here both lines add 2 during ticks 91–120 (+120) and ticks
                                ' 121–270 add 300. Per cycle: +60 − 60 − 60 + 120 + 300 = +360,
                                ' the loop opposite to indices 76–80.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If
                                ' Over ticks 91–120, this line and the one above both add 2, so
                                ' the angle rises 4 per frame there.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 * 1.5 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If

                                ' At frame 120 the angle is −60 + 120 = +60, giving a heading of
                                ' 150°, left and down. From there the loop turns clockwise on
                                ' screen at 2 degrees per frame.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)

                            End If

                        End If

                        If ti1_1 >= 86 And ti1_1 <= 90 Then
                            If m_Back_No >= 1 Then
                                ' Same angle steps as indices 81–85 (+360 per cycle), but on a
                                ' 270° base, with x scaled by Dx and y by Dy.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 * 1.5 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                                ' At angle 0 the 270° base gives cos ≈ 0 and sin = −1, so Py
                                ' decreases by Dy. With a positive Dy the enemy starts moving up
                                ' the screen.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(270 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(270 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                            End If
                        End If

                        If ti1_1 >= 91 And ti1_1 <= 95 Then
                            If m_Back_No >= 1 Then
                                ' Same angle steps as indices 76–80 (−360 per cycle), on a 270°
                                ' base.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 2 : End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 * 1.5 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 2 : End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                                ' At frame 120 the angle is −60 and the heading 210°. With Dx = Dy
                                ' = 4, the step is about 3.46 left and 2 up.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(270 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(270 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                            End If
                        End If

                    End If
                End If
            End If
            '/------------------------------------------------------------------------------------------------------------------------------------------------------------/
            '↓　Back2.jpg
            '/------------------------------------------------------------------------------------------------------------------------------------------------------------/
            If m_Back_No = 2 Then
                ' Inside the stage 2 section this repeat of the stage test always holds.
                If m_Back_No = 2 Then
                    ' On stage 2 only indices 0–56 are handled in this section. Indices 57–125
                    ' match no block here, so this method leaves their position unchanged.
                    If ti1_1 >= 0 And ti1_1 <= 55 Then
                        ' The angle is pinned to 90 each frame. Math.Cos of π/2 is about 6e-17
                        ' rather than exactly 0, so x barely changes and the enemy falls straight
                        ' by Dy per frame.
                        ch_Teki1_1_Mr1_1(ti1_1) = 180 / 2
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                    End If
                    If ti1_1 = 56 Then
                        If m_Back_No = 2 Then
                            ' 40 * 6 + 1 and 30 * 8 + 1 both equal 241. This is the same 241-frame
                            ' swing-and-circle used for index 56 on stages 1 and 3.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 * 6 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 40 * 6 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                            ' At frame 30 the angle is 90 and the heading 180°, so the enemy moves
                            ' left by Dy. Frames 121–240 then turn it through a full circle at 3
                            ' degrees per frame.
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                        End If
                    End If
                End If
            End If
            '/------------------------------------------------------------------------------------------------------------------------------------------------------------/
            '↓　Back3.jpg
            '/------------------------------------------------------------------------------------------------------------------------------------------------------------/
            If m_Back_No = 3 Then
                ' On stage 3 only indices 0–8 take this curling path. On stage 1 the same steps
                ' also cover 15–29 and 52–55.
                If ti1_1 >= 0 And ti1_1 <= 8 Then
                    If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                        ' Same as indices 0–8 on stage 1. The counter stops at 121, so from then
                        ' on the angle rises 3 per frame and the path loops every 120 frames.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(0 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(0 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)

                    End If
                End If

                ' On stage 3, indices 15–24, 37–39, 55 and 57–105 match no block in this section.
                ' This method does not move them, though they are still range- and hit-tested
                ' below.
                If ti1_1 >= 9 And ti1_1 <= 11 Or ti1_1 >= 12 And ti1_1 <= 14 Or ti1_1 >= 25 And ti1_1 <= 36 Or ti1_1 >= 50 And ti1_1 <= 54 Then
                    ' Same straight fall as stage 2: the angle is pinned to 90, so only Dy moves
                    ' the enemy.
                    ch_Teki1_1_Mr1_1(ti1_1) = 180 / 2
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                End If

                If ti1_1 >= 40 And ti1_1 <= 44 Or ti1_1 >= 116 And ti1_1 <= 120 Or ti1_1 >= 106 And ti1_1 <= 110 Then
                    If m_Back_No = 3 Then
                        ' The angle rises 1 per frame without end, 360 frames per turn. At angle 0
                        ' the step is 2 right and 3 up.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 40 * 8 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                        ' This inner test repeats the one above and always holds here, so Dx and
                        ' Dy are rebuilt from the angle on every frame.
                        If m_Back_No = 3 Then
                            ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(-60 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                            ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(-60 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                        End If

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

                If ti1_1 >= 45 And ti1_1 <= 49 Or ti1_1 >= 121 And ti1_1 <= 125 Or ti1_1 >= 111 And ti1_1 <= 115 Then
                    If m_Back_No = 3 Then
                        ' Mirror of the block above: the angle falls 1 per frame, starting at 2
                        ' left and 3 up.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 40 * 8 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                        ' As above, the test always holds here, so the 240° base sets Dx and Dy on
                        ' every frame.
                        If m_Back_No = 3 Then
                            ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(240 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                            ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(240 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                        End If

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

                ' On stage 3 only index 56 takes the circle; index 57 has no block in this
                ' section.
                If ti1_1 = 56 Then
                    If m_Back_No = 3 Then
                        ' A 241-frame cycle: frames 1–120 cancel and frames 121–240 add 360,
                        ' giving one circle of speed Dy per cycle.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 * 8 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 30 * 8 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                    End If
                End If
            End If
            '/------------------------------------------------------------------------------------------------------------------------------------------------------------/
            '↓　Back4.jpg
            '/------------------------------------------------------------------------------------------------------------------------------------------------------------/
            If m_Back_No = 4 Then
                ' On stage 4 every index from 0 to 56 is handled by exactly one block in this
                ' section. Indices 57–125 are handled by none.
                If ti1_1 >= 0 And ti1_1 <= 19 Or ti1_1 >= 50 And ti1_1 <= 55 Then
                    ' Straight fall: the angle is pinned to 90, so only Dy moves the enemy.
                    ch_Teki1_1_Mr1_1(ti1_1) = 180 / 2
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                End If

                If ti1_1 >= 20 And ti1_1 <= 25 Or ti1_1 >= 26 And ti1_1 <= 28 Or ti1_1 >= 29 And ti1_1 <= 40 Or ti1_1 >= 41 And ti1_1 <= 43 Or ti1_1 = 56 Then
                    If m_Back_No = 4 Then
                        ' Same 241-frame loop, one full circle per cycle, applied to indices 20–43
                        ' and 56.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 * 8 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then : ch_Teki1_1_Mr1_1(ti1_1) += 3 : End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 30 * 8 + 1 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                        ' At frame 30 the heading is 180°, and the enemy moves left by Dy. At
                        ' frame 90 the angle is −90 and the heading 0°, so it moves right by Dy.
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(90 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                    End If
                End If

                If ti1_1 >= 44 And ti1_1 <= 46 Then
                    If m_Back_No = 4 Then
                        ' The angle rises 1 per frame without end, as on stages 1 and 3.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then : ch_Teki1_1_Mr1_1(ti1_1) += 1 : End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 40 * 8 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                        If m_Back_No = 4 Then
                            ' At angle 0 the −60° base gives CInt(3·0.5) = 2 and CInt(4·−0.866) =
                            ' −3, that is 2 right and 3 up.
                            ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(-60 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                            ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(-60 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                        End If

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

                If ti1_1 >= 47 And ti1_1 <= 49 Then
                    If m_Back_No = 4 Then
                        ' The angle falls 1 per frame without end, as on stages 1 and 3.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mrt1_1(ti1_1) += 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then : ch_Teki1_1_Mr1_1(ti1_1) -= 1 : End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 40 * 8 Then : ch_Teki1_1_Mrt1_1(ti1_1) = 0 : End If
                        If m_Back_No = 4 Then
                            ' At angle 0 the 240° base gives CInt(3·−0.5) = −2 and CInt(4·−0.866)
                            ' = −3, that is 2 left and 3 up.
                            ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(240 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                            ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(240 * (2 * Math.PI) / 360 + ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360))
                        End If

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

            End If
            '/------------------------------------------------------------------------------------------------------------------------------------------------------------/
            '↓　Back5.jpg
            '/------------------------------------------------------------------------------------------------------------------------------------------------------------/
            If m_Back_No = 5 Then
                ' On stage 5 indices 57–125 match no block, so this method does not move them.
                If ti1_1 >= 0 And ti1_1 <= 56 Then
                    ' Straight fall for indices 0–56 on this stage, with only Dy taking effect.
                    ch_Teki1_1_Mr1_1(ti1_1) = 180 / 2
                    ' Dx is multiplied by cos 90°, so any Dx left over from earlier movement has
                    ' almost no effect here.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(ch_Teki1_1_Mr1_1(ti1_1) * (2 * Math.PI) / 360)
                End If
            End If

            ' Any one of these bounds deactivates the enemy and parks it at x = (Field_Width − 30) / 2, y
            ' = Er6550. The margins are wide: 600 beyond either side, down to −2600 above, and 470
            ' past Field_Height below. An enemy must therefore be spawned with Py greater than −2600, or
            ' it is dropped on its first move.
            If ch_Teki1_1_Px(ti1_1) <= -600 Or ch_Teki1_1_Px(ti1_1) >= Field_Width + 600 Or ch_Teki1_1_Py(ti1_1) <= -2600 Or ch_Teki1_1_Py(ti1_1) >= Field_Height + 470 Then
                ' The parked x is the same centred value, (Field_Width − 30) / 2, that the 126–145
                ' formula gives when the ship is at Px = 100.
                ch_Teki1_1_Px(ti1_1) = CInt(((Field_Width - 30) / 2))
                ch_Teki1_1_Py(ti1_1) = Er6550
                ' Once Active is 0, the whole body is skipped on later calls, and the parked
                ' values stay until the slot is set active again. The hit test below still runs in
                ' this same call, using the parked position.
                ch_Teki1_1_Active(ti1_1) = 0
            End If

            ' This is a point-in-box test, not a box overlap. The enemy's centre (Px + 15, Py +
            ' 15) must lie within x from the ship's Px to Px + 50 and y from the ship's Py + 20 to
            ' Py + 80. Example: with the ship at (100, 400), an enemy with Px 85..135 and Py
            ' 405..465 hits.
            If ch_Teki1_1_Px(ti1_1) + 15 <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_Px(ti1_1) + 15 >= ch_Jiki1_1_Px And ch_Teki1_1_Py(ti1_1) + 15 <= ch_Jiki1_1_Py + 80 And ch_Teki1_1_Py(ti1_1) + 15 >= ch_Jiki1_1_Py + 20 Then
                'Hit1_1 Call
                ch_Teki1_1_BonBon(ti1_1) = 1
                ' Nothing in this method sets either flag back to 0, so both stay 1 on later
                ' frames.
                ch_Jiki1_1_BonBon = 1
            End If
        End If
    End Sub
End Class
