' Runs three fans of straight-moving enemy bullets that owner 56 fires in background 2, aimed at
' about 66–82°, 130–146° and 34–50°, plus setup, spawning and single-slot timing for a fourth kind
' tied to background 1. Each kind keeps parallel arrays indexed by owner K and slot I, plus a tick
' counter per owner. A setter raises the counter and, on ticks that are multiples of five, spawns
' one slot from each of three 20-slot groups through Put, which fills only idle slots. The mover
' fixes each group's heading, steps every live bullet, parks those past the field margins and sets
' the shared player-hit flag on overlap, and the drawer paints live bullets rotated to their
' heading.
Imports System.Math
Imports QuaviTo.FhSystemClass

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub SetPtn2Teki1_1_LRS_V3_Val0_0_1(Kazu0 As Integer, i As Integer)
        ' Bullet i fires when the counter reaches 5*i, so each group index gets its own tick, five
        ' ticks apart. Slots i, 20+i and 40+i go out together as three bullets.
        If ch_Teki1_1_LRS_V3_Val0_0_1_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_LRS_V3_Val0_0_1(Kazu0, i)
            PutTeki1_1_LRS_V3_Val0_0_1(Kazu0, 20 + i)
            PutTeki1_1_LRS_V3_Val0_0_1(Kazu0, 40 + i)
        End If
    End Sub
    ''' <summary>
    ''' Called once per tick for owner Kazu0. The counter goes up before the pattern check, so index
    ''' i is checked against ticks 1, 2, 3 and so on; for example, i=7 fires on tick 35 with slots
    ''' 7, 27 and 47.
    ''' </summary>
    Public Sub SetTeki1_1_LRS_V3_Val0_0_1(Kazu0 As Integer)

        ch_Teki1_1_LRS_V3_Val0_0_1_cnt(Kazu0) += 1

        ' The counter rises for every owner and stage. Only owner 56 in background 2 runs the
        ' pattern, and only its counter wraps at 95.
        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn2Teki1_1_LRS_V3_Val0_0_1(Kazu0, i)
                Next i
                ' The reset comes after the loop so that tick 95 still fires index 19 (5*19 = 95)
                ' before the counter restarts, which makes the volley repeat every 95 calls.
                If ch_Teki1_1_LRS_V3_Val0_0_1_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_LRS_V3_Val0_0_1_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' On each tick, for every live slot of every owner, this fixes the heading for owner 56's
    ''' groups, steps the bullet, retires it if it has left the margin box, and then tests it
    ''' against the player.
    ''' </summary>
    Public Sub MoveTeki1_1_LRS_V3_Val0_0_1()     '斜め移

        For K = 0 To ch_Teki1_1_MAX
            For I = 0 To ch_Teki1_1_LRS_V3_Val0_0_1_MAX
                If ch_Teki1_1_LRS_V3_Val0_0_1_active(K, I) = 1 Then
                    If m_Back_No = 2 Then
                        ' The heading is rewritten on every tick from the slot's group, so any
                        ' angle stored at spawn is replaced before the first step.
                        If K = 56 Then
                            If I >= 0 And I <= 19 Then
                                ' Each group of 20 slots gets a fixed heading in radians: about
                                ' 82°, 74° and 66°, 8° apart, which fans the volley out.
                                ch_Teki1_1_LRS_V3_Val0_0_1_dr(K, I) = 1.43116998663535
                            End If
                            If I >= 20 And I <= 39 Then
                                ch_Teki1_1_LRS_V3_Val0_0_1_dr(K, I) = 1.2915436464758039
                            End If
                            If I >= 40 And I <= 59 Then
                                ch_Teki1_1_LRS_V3_Val0_0_1_dr(K, I) = 1.1519173063162575
                            End If
                        End If
                    End If

                    ' dx and dy act as the speed along the heading. At a speed of 14 and 82°, x
                    ' gains about 1.9 and y about 13.9 per tick.
                    ch_Teki1_1_LRS_V3_Val0_0_1_x(K, I) += ch_Teki1_1_LRS_V3_Val0_0_1_dx(K, I) * Cos(ch_Teki1_1_LRS_V3_Val0_0_1_dr(K, I))
                    ch_Teki1_1_LRS_V3_Val0_0_1_y(K, I) += ch_Teki1_1_LRS_V3_Val0_0_1_dy(K, I) * Sin(ch_Teki1_1_LRS_V3_Val0_0_1_dr(K, I))

                    ' The margins are 130 pixels left and right of the field, shifted by WG, and
                    ' 60 pixels above and below. A bullet past any margin is parked to the right
                    ' at Field_Width + 2550 at mid-height, stopped, and freed for reuse.
                    If ch_Teki1_1_LRS_V3_Val0_0_1_x(K, I) <= -130 + WG Or ch_Teki1_1_LRS_V3_Val0_0_1_x(K, I) >= Field_Width + WG + 130 Or ch_Teki1_1_LRS_V3_Val0_0_1_y(K, I) <= -60 Or ch_Teki1_1_LRS_V3_Val0_0_1_y(K, I) >= Field_Height + 60 Then
                        ch_Teki1_1_LRS_V3_Val0_0_1_x(K, I) = Field_Width + 2550
                        ch_Teki1_1_LRS_V3_Val0_0_1_y(K, I) = (Field_Height - 10) / 2
                        ch_Teki1_1_LRS_V3_Val0_0_1_dx(K, I) = 0
                        ch_Teki1_1_LRS_V3_Val0_0_1_dy(K, I) = 0
                        ch_Teki1_1_LRS_V3_Val0_0_1_active(K, I) = 0
                    End If

                    ' Both live and just-parked bullets reach this test. The x > 0 guard skips any
                    ' bullet whose x is zero or negative.
                    If ch_Teki1_1_LRS_V3_Val0_0_1_x(K, I) > 0 Then
                        ' The test runs when both flags hold. It only ever sets
                        ' ch_Jiki1_1_BonBon to 1 and never clears it.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans player x +20 to +50 and y +30 to +70, a 30 by 40
                            ' pixel area offset from the player's stored position. A bullet on an
                            ' edge counts as a hit.
                            If ch_Teki1_1_LRS_V3_Val0_0_1_x(K, I) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_LRS_V3_Val0_0_1_x(K, I) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_LRS_V3_Val0_0_1_y(K, I) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_LRS_V3_Val0_0_1_y(K, I) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next I
        Next K

    End Sub
    ''' <summary>
    ''' Only owner 56's bullets are drawn, and only in background 2. Slots whose bonbon flag is
    ''' nonzero are skipped.
    ''' </summary>
    Public Sub DrawTeki1_1_LRS_V3_Val0_0_1(CanvasWork As Bitmap)
        Dim grap As Graphics
        If m_Back_No = 2 Then
            For K = 56 To 56
                For I = 0 To ch_Teki1_1_LRS_V3_Val0_0_1_MAX
                    If ch_Teki1_1_LRS_V3_Val0_0_1_active(K, I) = 1 Then
                        If ch_Teki1_1_LRS_V3_Val0_0_1_bonbon(K, I) = 0 Then
                            Dim mtrx As New System.Drawing.Drawing2D.Matrix
                            ' The rotation in degrees is the heading minus 90, rounded by CInt.
                            ' For example, 1.431 rad is about 82°, which gives -8°, and a heading
                            ' of PI/2 draws the sprite unrotated.
                            mtrx.RotateAt(CInt(-90 + ch_Teki1_1_LRS_V3_Val0_0_1_dr(K, I) * 180 / PI), New Point(CInt(ch_Teki1_1_LRS_V3_Val0_0_1_x(K, I)), CInt(ch_Teki1_1_LRS_V3_Val0_0_1_y(K, I))))
                            ' A new Graphics is created for each bullet so that each gets its own
                            ' transform. Both it and the matrix are disposed right after the draw.
                            grap = Graphics.FromImage(CanvasWork)
                            grap.Transform = mtrx
                            ' The destination is the 18 by 48 source sprite centred on (x, y),
                            ' which is also the rotation pivot, so the sprite turns about its
                            ' middle. For example, x=300, y=200 gives a top-left corner of (291,
                            ' 176).
                            grap.DrawImage(PicSt2_Fbs1_1_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_LRS_V3_Val0_0_1_x(K, I) - 18 / 2), CInt(ch_Teki1_1_LRS_V3_Val0_0_1_y(K, I) - 48 / 2)), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                            grap.Dispose()
                            mtrx.Dispose()
                            ' Only a stf value of 10 is cleared here; any other value passes
                            ' through unchanged.
                            If ch_Teki1_1_LRS_V3_Val0_0_1_stf(K, I) = 10 Then
                                ch_Teki1_1_LRS_V3_Val0_0_1_stf(K, I) = 0
                            End If
                        End If
                    End If
                Next
            Next K
        End If
    End Sub
    ''' <summary>
    ''' Parks every slot of every owner at Field_Width + 2550 at mid-height, zeroes all motion,
    ''' timing and hit fields, marks the slot idle, and restarts each owner's fire counter. Put and
    ''' Set start from this active = 0, cnt = 0 state.
    ''' </summary>
    Public Sub InitTeki1_1_LRS_V3_Val1_0_0()
        For K = 0 To ch_Teki1_1_MAX
            For I = 0 To ch_Teki1_1_LRS_V3_Val1_0_0_MAX
                ch_Teki1_1_LRS_V3_Val1_0_0_x(K, I) = Field_Width + 2550
                ch_Teki1_1_LRS_V3_Val1_0_0_y(K, I) = (Field_Height - 10) / 2
                ch_Teki1_1_LRS_V3_Val1_0_0_dx(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_0_dy(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_0_dr(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_0_drt(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_0_acnt(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_0_stf(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_0_bonbon(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_0_bonbon_cnt(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_0_active(K, I) = 0
            Next I
            ch_Teki1_1_LRS_V3_Val1_0_0_cnt(K) = 0
        Next K
    End Sub
    Public Sub PutTeki1_1_LRS_V3_Val1_0_0(Kazu0 As Integer, Kazu1 As Integer)
        ' Only an idle slot is filled, so a call for a slot whose bullet is still in flight does
        ' nothing and that shot is skipped.
        If ch_Teki1_1_LRS_V3_Val1_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 2 Then
                If Kazu0 = 56 Then

                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The spawn x sits left of the enemy at Px - 43, less the offsets scaled
                        ' by Rt1_2, Rt1_3 and Rt1_4. With all three at 0 and Px = 400, it is 357.
                        ch_Teki1_1_LRS_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 2.5 * (ch_Teki1_1_Rt1_2(Kazu0)) - 3.7 * (ch_Teki1_1_Rt1_3(Kazu0)) - 4.9 * (ch_Teki1_1_Rt1_4(Kazu0)) + 22
                        ' This works out to Py - 14.
                        ch_Teki1_1_LRS_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 35 - 19 + 87
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' Both components are 14, so Move steps the bullet 14 pixels per tick
                        ' along its heading.
                        ch_Teki1_1_LRS_V3_Val1_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_LRS_V3_Val1_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    ' This heading is stored for owner 56 only, and Move replaces it with the
                    ' group angle before the first step.
                    ch_Teki1_1_LRS_V3_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2
                End If
            End If

            ' These lines run whichever branch ran above: the slot becomes live with stf 1 and
            ' cleared hit fields.
            ch_Teki1_1_LRS_V3_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_LRS_V3_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    Public Sub SetPtn1Teki1_1_LRS_V3_Val1_0_0(Kazu0 As Integer, i As Integer)
        ' This is the single-slot pattern, which fires only slot i on tick 5*i, without the 20 and
        ' 40 offsets. The setter below uses SetPtn2 instead.
        If ch_Teki1_1_LRS_V3_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_LRS_V3_Val1_0_0(Kazu0, i)
        End If
    End Sub
    Public Sub SetPtn2Teki1_1_LRS_V3_Val1_0_0(Kazu0 As Integer, i As Integer)
        ' Slots i, 20+i and 40+i fall into the three heading groups that Move assigns (0–19,
        ' 20–39, 40–59), so one tick launches one bullet on each line of the fan.
        If ch_Teki1_1_LRS_V3_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_LRS_V3_Val1_0_0(Kazu0, i)
            PutTeki1_1_LRS_V3_Val1_0_0(Kazu0, 20 + i)
            PutTeki1_1_LRS_V3_Val1_0_0(Kazu0, 40 + i)
        End If
    End Sub
    ''' <summary>
    ''' Uses the same 95-tick cycle as the Val0_0_1 setter but drives this kind's own counter.
    ''' </summary>
    Public Sub SetTeki1_1_LRS_V3_Val1_0_0(Kazu0 As Integer)

        ch_Teki1_1_LRS_V3_Val1_0_0_cnt(Kazu0) += 1

        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn2Teki1_1_LRS_V3_Val1_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_LRS_V3_Val1_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_LRS_V3_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Mirrors the Val0_0_1 mover with headings of about 130°, 138° and 146°, so this fan travels
    ''' down and to the left.
    ''' </summary>
    Public Sub MoveTeki1_1_LRS_V3_Val1_0_0()     '斜め移

        For K = 0 To ch_Teki1_1_MAX
            For I = 0 To ch_Teki1_1_LRS_V3_Val1_0_0_MAX
                If ch_Teki1_1_LRS_V3_Val1_0_0_active(K, I) = 1 Then
                    If m_Back_No = 2 Then
                        If K = 56 Then
                            ' The groups are 8° apart, and slots 0–19 get the steepest line,
                            ' closest to straight down.
                            If I >= 0 And I <= 19 Then
                                ch_Teki1_1_LRS_V3_Val1_0_0_dr(K, I) = 2.2689280275926285
                            End If
                            If I >= 20 And I <= 39 Then
                                ch_Teki1_1_LRS_V3_Val1_0_0_dr(K, I) = 2.4085543677521746
                            End If
                            If I >= 40 And I <= 59 Then
                                ch_Teki1_1_LRS_V3_Val1_0_0_dr(K, I) = 2.548180707911721
                            End If
                        End If
                    End If

                    ' At 130° and a speed of 14, the step is about x -9.0 and y +10.7 per tick.
                    ch_Teki1_1_LRS_V3_Val1_0_0_x(K, I) += ch_Teki1_1_LRS_V3_Val1_0_0_dx(K, I) * Cos(ch_Teki1_1_LRS_V3_Val1_0_0_dr(K, I))
                    ch_Teki1_1_LRS_V3_Val1_0_0_y(K, I) += ch_Teki1_1_LRS_V3_Val1_0_0_dy(K, I) * Sin(ch_Teki1_1_LRS_V3_Val1_0_0_dr(K, I))

                    If ch_Teki1_1_LRS_V3_Val1_0_0_x(K, I) <= -130 + WG Or ch_Teki1_1_LRS_V3_Val1_0_0_x(K, I) >= Field_Width + WG + 130 Or ch_Teki1_1_LRS_V3_Val1_0_0_y(K, I) <= -60 Or ch_Teki1_1_LRS_V3_Val1_0_0_y(K, I) >= Field_Height + 60 Then
                        ch_Teki1_1_LRS_V3_Val1_0_0_x(K, I) = Field_Width + 2550
                        ch_Teki1_1_LRS_V3_Val1_0_0_y(K, I) = (Field_Height - 10) / 2
                        ch_Teki1_1_LRS_V3_Val1_0_0_dx(K, I) = 0
                        ch_Teki1_1_LRS_V3_Val1_0_0_dy(K, I) = 0
                        ch_Teki1_1_LRS_V3_Val1_0_0_active(K, I) = 0
                    End If

                    If ch_Teki1_1_LRS_V3_Val1_0_0_x(K, I) > 0 Then
                        ' Once any bullet of any kind sets the flag, this guard stops every later
                        ' test, because the flag is read before each comparison.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_LRS_V3_Val1_0_0_x(K, I) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_LRS_V3_Val1_0_0_x(K, I) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_LRS_V3_Val1_0_0_y(K, I) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_LRS_V3_Val1_0_0_y(K, I) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next I
        Next K

    End Sub
    ''' <summary>
    ''' Follows the same drawing path as Val0_0_1. Headings of 130°, 138° and 146° give sprite
    ''' rotations of 40°, 48° and 56°, tilting the sprites to match the leftward fan.
    ''' </summary>
    Public Sub DrawTeki1_1_LRS_V3_Val1_0_0(CanvasWork As Bitmap)
        Dim grap As Graphics
        If m_Back_No = 2 Then
            For K = 56 To 56
                For I = 0 To ch_Teki1_1_LRS_V3_Val1_0_0_MAX
                    If ch_Teki1_1_LRS_V3_Val1_0_0_active(K, I) = 1 Then
                        If ch_Teki1_1_LRS_V3_Val1_0_0_bonbon(K, I) = 0 Then
                            Dim mtrx As New System.Drawing.Drawing2D.Matrix
                            ' CInt rounds to the nearest whole degree; for example, 2.4085 rad
                            ' gives 138.0 - 90 = 48.
                            mtrx.RotateAt(CInt(-90 + ch_Teki1_1_LRS_V3_Val1_0_0_dr(K, I) * 180 / PI), New Point(CInt(ch_Teki1_1_LRS_V3_Val1_0_0_x(K, I)), CInt(ch_Teki1_1_LRS_V3_Val1_0_0_y(K, I))))
                            grap = Graphics.FromImage(CanvasWork)
                            grap.Transform = mtrx
                            grap.DrawImage(PicSt2_Fbs1_1_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_LRS_V3_Val1_0_0_x(K, I) - 18 / 2), CInt(ch_Teki1_1_LRS_V3_Val1_0_0_y(K, I) - 48 / 2)), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                            grap.Dispose()
                            mtrx.Dispose()
                            If ch_Teki1_1_LRS_V3_Val1_0_0_stf(K, I) = 10 Then
                                ch_Teki1_1_LRS_V3_Val1_0_0_stf(K, I) = 0
                            End If
                        End If
                    End If
                Next
            Next K
        End If
    End Sub
    ''' <summary>
    ''' Performs the same parking and reset as the Val1_0_0 setup, on this kind's own arrays and
    ''' counters.
    ''' </summary>
    Public Sub InitTeki1_1_LRS_V3_Val1_0_1()
        For K = 0 To ch_Teki1_1_MAX
            For I = 0 To ch_Teki1_1_LRS_V3_Val1_0_1_MAX
                ch_Teki1_1_LRS_V3_Val1_0_1_x(K, I) = Field_Width + 2550
                ch_Teki1_1_LRS_V3_Val1_0_1_y(K, I) = (Field_Height - 10) / 2
                ch_Teki1_1_LRS_V3_Val1_0_1_dx(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_1_dy(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_1_dr(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_1_drt(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_1_acnt(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_1_stf(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_1_bonbon(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_1_bonbon_cnt(K, I) = 0
                ch_Teki1_1_LRS_V3_Val1_0_1_active(K, I) = 0
            Next I
            ch_Teki1_1_LRS_V3_Val1_0_1_cnt(K) = 0
        Next K
    End Sub
    Public Sub PutTeki1_1_LRS_V3_Val1_0_1(Kazu0 As Integer, Kazu1 As Integer)
        If ch_Teki1_1_LRS_V3_Val1_0_1_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 2 Then
                If Kazu0 = 56 Then

                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The spawn x sits right of the enemy at Px + 73, plus the Rt1_2, Rt1_3
                        ' and Rt1_4 offsets, mirroring the Val1_0_0 spawn at Px - 43. With the
                        ' offsets at 0 and Px = 400, it is 473.
                        ch_Teki1_1_LRS_V3_Val1_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 2.5 * (ch_Teki1_1_Rt1_2(Kazu0)) + 3.7 * (ch_Teki1_1_Rt1_3(Kazu0)) + 4.9 * (ch_Teki1_1_Rt1_4(Kazu0)) + 80 - 22
                        ' Uses the same height as the Val1_0_0 spawn, so the two side fans leave
                        ' level with each other.
                        ch_Teki1_1_LRS_V3_Val1_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 35 - 19 + 87
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_LRS_V3_Val1_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_LRS_V3_Val1_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ch_Teki1_1_LRS_V3_Val1_0_1_dr(Kazu0, Kazu1) = PI / 2
                End If
            End If

            ch_Teki1_1_LRS_V3_Val1_0_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val1_0_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val1_0_1_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_LRS_V3_Val1_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val1_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val1_0_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    Public Sub SetPtn1Teki1_1_LRS_V3_Val1_0_1(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_LRS_V3_Val1_0_1_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_LRS_V3_Val1_0_1(Kazu0, i)
        End If
    End Sub
    Public Sub SetPtn2Teki1_1_LRS_V3_Val1_0_1(Kazu0 As Integer, i As Integer)
        ' One tick puts a bullet on each of the three lines of this rightward fan, in the groups
        ' Move reads.
        If ch_Teki1_1_LRS_V3_Val1_0_1_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_LRS_V3_Val1_0_1(Kazu0, i)
            PutTeki1_1_LRS_V3_Val1_0_1(Kazu0, 20 + i)
            PutTeki1_1_LRS_V3_Val1_0_1(Kazu0, 40 + i)
        End If
    End Sub
    ''' <summary>
    ''' Runs its own counter, so this fan fires on the same ticks as the others only while every
    ''' setter is called equally often.
    ''' </summary>
    Public Sub SetTeki1_1_LRS_V3_Val1_0_1(Kazu0 As Integer)

        ch_Teki1_1_LRS_V3_Val1_0_1_cnt(Kazu0) += 1

        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn2Teki1_1_LRS_V3_Val1_0_1(Kazu0, i)
                Next i
                If ch_Teki1_1_LRS_V3_Val1_0_1_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_LRS_V3_Val1_0_1_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Headings of about 50°, 42° and 34° send this fan down and to the right, mirroring Val1_0_0
    ''' across the vertical.
    ''' </summary>
    Public Sub MoveTeki1_1_LRS_V3_Val1_0_1()     '斜め移

        For K = 0 To ch_Teki1_1_MAX
            For I = 0 To ch_Teki1_1_LRS_V3_Val1_0_1_MAX
                If ch_Teki1_1_LRS_V3_Val1_0_1_active(K, I) = 1 Then
                    If m_Back_No = 2 Then
                        If K = 56 Then
                            If I >= 0 And I <= 19 Then
                                ch_Teki1_1_LRS_V3_Val1_0_1_dr(K, I) = 0.8726646259971648
                            End If
                            If I >= 20 And I <= 39 Then
                                ch_Teki1_1_LRS_V3_Val1_0_1_dr(K, I) = 0.7330382858376184
                            End If
                            If I >= 40 And I <= 59 Then
                                ch_Teki1_1_LRS_V3_Val1_0_1_dr(K, I) = 0.5934119456780721
                            End If
                        End If
                    End If

                    ' At 34° and a speed of 14, the step is about x +11.6 and y +7.8 per tick, the
                    ' shallowest line of this fan.
                    ch_Teki1_1_LRS_V3_Val1_0_1_x(K, I) += ch_Teki1_1_LRS_V3_Val1_0_1_dx(K, I) * Cos(ch_Teki1_1_LRS_V3_Val1_0_1_dr(K, I))
                    ch_Teki1_1_LRS_V3_Val1_0_1_y(K, I) += ch_Teki1_1_LRS_V3_Val1_0_1_dy(K, I) * Sin(ch_Teki1_1_LRS_V3_Val1_0_1_dr(K, I))

                    If ch_Teki1_1_LRS_V3_Val1_0_1_x(K, I) <= -130 + WG Or ch_Teki1_1_LRS_V3_Val1_0_1_x(K, I) >= Field_Width + WG + 130 Or ch_Teki1_1_LRS_V3_Val1_0_1_y(K, I) <= -60 Or ch_Teki1_1_LRS_V3_Val1_0_1_y(K, I) >= Field_Height + 60 Then
                        ch_Teki1_1_LRS_V3_Val1_0_1_x(K, I) = Field_Width + 2550
                        ch_Teki1_1_LRS_V3_Val1_0_1_y(K, I) = (Field_Height - 10) / 2
                        ch_Teki1_1_LRS_V3_Val1_0_1_dx(K, I) = 0
                        ch_Teki1_1_LRS_V3_Val1_0_1_dy(K, I) = 0
                        ch_Teki1_1_LRS_V3_Val1_0_1_active(K, I) = 0
                    End If

                    ' The hit test is the same across the three kinds and writes the one shared
                    ' player flag.
                    If ch_Teki1_1_LRS_V3_Val1_0_1_x(K, I) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_LRS_V3_Val1_0_1_x(K, I) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_LRS_V3_Val1_0_1_x(K, I) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_LRS_V3_Val1_0_1_y(K, I) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_LRS_V3_Val1_0_1_y(K, I) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next I
        Next K

    End Sub
    Public Sub DrawTeki1_1_LRS_V3_Val1_0_1(CanvasWork As Bitmap)
        Dim grap As Graphics
        If m_Back_No = 2 Then
            For K = 56 To 56
                For I = 0 To ch_Teki1_1_LRS_V3_Val1_0_1_MAX
                    If ch_Teki1_1_LRS_V3_Val1_0_1_active(K, I) = 1 Then
                        If ch_Teki1_1_LRS_V3_Val1_0_1_bonbon(K, I) = 0 Then
                            Dim mtrx As New System.Drawing.Drawing2D.Matrix
                            ' The rotations here come to -40°, -48° and -56°; for example, 50 - 90
                            ' = -40.
                            mtrx.RotateAt(CInt(-90 + ch_Teki1_1_LRS_V3_Val1_0_1_dr(K, I) * 180 / PI), New Point(CInt(ch_Teki1_1_LRS_V3_Val1_0_1_x(K, I)), CInt(ch_Teki1_1_LRS_V3_Val1_0_1_y(K, I))))
                            grap = Graphics.FromImage(CanvasWork)
                            grap.Transform = mtrx
                            grap.DrawImage(PicSt2_Fbs1_1_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_LRS_V3_Val1_0_1_x(K, I) - 18 / 2), CInt(ch_Teki1_1_LRS_V3_Val1_0_1_y(K, I) - 48 / 2)), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                            grap.Dispose()
                            mtrx.Dispose()
                            If ch_Teki1_1_LRS_V3_Val1_0_1_stf(K, I) = 10 Then
                                ch_Teki1_1_LRS_V3_Val1_0_1_stf(K, I) = 0
                            End If
                        End If
                    End If
                Next
            Next K
        End If
    End Sub


    ''' <summary>
    ''' Sets up a separate bullet kind with its own arrays and MAX bound, parked and cleared the
    ''' same way as the LRS kinds.
    ''' </summary>
    Public Sub InitTeki1_1_CLR_V4_Val0_0_0()
        For K = 0 To ch_Teki1_1_MAX
            For I = 0 To ch_Teki1_1_CLR_V4_Val0_0_0_MAX
                ch_Teki1_1_CLR_V4_Val0_0_0_x(K, I) = Field_Width + 2550
                ch_Teki1_1_CLR_V4_Val0_0_0_y(K, I) = (Field_Height - 10) / 2
                ch_Teki1_1_CLR_V4_Val0_0_0_dx(K, I) = 0
                ch_Teki1_1_CLR_V4_Val0_0_0_dy(K, I) = 0
                ch_Teki1_1_CLR_V4_Val0_0_0_dr(K, I) = 0
                ch_Teki1_1_CLR_V4_Val0_0_0_drt(K, I) = 0
                ch_Teki1_1_CLR_V4_Val0_0_0_acnt(K, I) = 0
                ch_Teki1_1_CLR_V4_Val0_0_0_stf(K, I) = 0
                ch_Teki1_1_CLR_V4_Val0_0_0_bonbon(K, I) = 0
                ch_Teki1_1_CLR_V4_Val0_0_0_bonbon_cnt(K, I) = 0
                ch_Teki1_1_CLR_V4_Val0_0_0_active(K, I) = 0
            Next I
            ch_Teki1_1_CLR_V4_Val0_0_0_cnt(K) = 0
        Next K
    End Sub


    Public Sub PutTeki1_1_CLR_V4_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)
        If ch_Teki1_1_CLR_V4_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            ' This kind spawns for owner 56 in background 1, not 2, and accepts slots 0 to 79.
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then

                    If Kazu1 >= 0 And Kazu1 <= 79 Then
                        ' x works out to Px - 15 - 0.8*Rt1_2, so Px = 400 with Rt1_2 = 0 gives
                        ' 385. The y below works out to Py + 110.
                        ch_Teki1_1_CLR_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.8 * (ch_Teki1_1_Rt1_2(Kazu0)) + 30
                        ch_Teki1_1_CLR_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 11 + 34 + 80
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 79 Then
                        ch_Teki1_1_CLR_V4_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V4_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    ' A speed of 14 along PI/2 moves the bullet straight down by 14 pixels per
                    ' tick, unless a mover replaces the heading.
                    ch_Teki1_1_CLR_V4_Val0_0_0_dr(Kazu0, Kazu1) = PI / 2
                End If
            End If

            ch_Teki1_1_CLR_V4_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V4_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V4_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_CLR_V4_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V4_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V4_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub


    ''' <summary>
    ''' Fires slot i alone when this kind's counter equals 5*i, so consecutive indices launch one
    ''' bullet every five ticks. The counter's increment and wrap are not part of this method.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_CLR_V4_Val0_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_CLR_V4_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_CLR_V4_Val0_0_0(Kazu0, i)
        End If
    End Sub


End Class
