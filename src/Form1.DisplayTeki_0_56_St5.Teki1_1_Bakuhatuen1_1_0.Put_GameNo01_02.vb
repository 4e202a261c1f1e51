' Runs per-enemy explosion particles, the stage 1 and stage 2 enemy spawn timelines, and a stage 5
' draw pass for enemy slots 53 to 56. Particle state lives in two-dimensional arrays indexed by
' enemy slot and particle number. InitTeki1_1_Bakuhatuen1_1_0 parks every particle off the field.
' MoveTeki1_1_Bakuhatuen1_1_0 spawns and moves particles while an enemy's ch_Teki1_1_BonBon_Cnt is
' between 1 and 22, and DisplayTeki1_1_Bakuhatuen1_1_0 reads those same positions to draw them
' onto the canvas bitmap within that window. Put_GameNo01 and Put_GameNo02 compare m_GameTime
' against fixed tick values and pass enemy slots and start positions to PutTeki1_1p.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '/// 敵システム
    '/// 敵1_1_動く１（向き有り）のデータ

    '/// 敵爆発エフェクト管理 敵1_1_爆発
    '/// 敵1_1_爆発用数

    '/// 敵石化管理
    '/// 敵石化管理　敵1_1_動く１_有_
    '/// 敵56専用
    Sub DisplayTeki_0_56_St5(
                       ByVal CanvasWork As Bitmap
                       )
        ' Nothing is drawn unless stage 5 is selected through m_Back_No. Within it, each active
        ' slot from 53 to 56 gets Teki1_1_Kaihei2_8 run first and then its own
        ' Display_Ptn_Teki_56_No1 to No4 pattern, in slot order.
        If m_Back_No = 5 Then

            ' The loop walks slots 0 to 56, but slots 0 to 52 match none of the index tests below,
            ' so for them only the two flag checks run.
            For i As Integer = 0 To 56
                ' ch_Teki1_1_Active must be exactly 1; any other value leaves the slot undrawn.
                If ch_Teki1_1_Active(i) = 1 Then
                    ' This branch and the one for values above zero make identical calls, so the
                    ' only ch_Teki1_1_BonBon value that changes the outcome is a negative one,
                    ' which skips the slot.
                    If ch_Teki1_1_BonBon(i) = 0 Then
                        If i = 53 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No1(CanvasWork, i)
                        End If
                        If i = 54 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No2(CanvasWork, i)
                        End If
                        If i = 55 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No3(CanvasWork, i)
                        End If
                        If i = 56 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No4(CanvasWork, i)
                        End If
                    End If
                    If ch_Teki1_1_BonBon(i) > 0 Then
                        If i = 53 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No1(CanvasWork, i)
                        End If
                        If i = 54 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No2(CanvasWork, i)
                        End If
                        If i = 55 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No3(CanvasWork, i)
                        End If
                        If i = 56 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No4(CanvasWork, i)
                        End If
                    End If
                End If
            Next
        End If

    End Sub

    '/// 爆発エフェクト初期化96枚　敵1_1_爆発
    Sub InitTeki1_1_Bakuhatuen1_1_0()
        ' Both loop bounds are highest indexes, not counts: every enemy slot from 0 to
        ' ch_Teki1_1_MAX and every particle from 0 to ch_Teki1_1_Bakuhatuen1_1_0_MAX is reset.
        For i As Integer = 0 To ch_Teki1_1_MAX
            For n As Integer = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX
                ' Parked coordinates sit far left of and above the field. With active at 0,
                ' Display skips the particle and Move treats it as free to respawn.
                ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) = -2550
                ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) = -3550
                ch_Teki1_1_Bakuhatuen1_1_0_dx(i, n) = 0
                ch_Teki1_1_Bakuhatuen1_1_0_dy(i, n) = 0
                ch_Teki1_1_Bakuhatuen1_1_0_bonbon(i, n) = 0
                ch_Teki1_1_Bakuhatuen1_1_0_active(i, n) = 0
            Next
            ch_Teki1_1_Bakuhatuen1_1_0_cnt(i) = 0
        Next
    End Sub

    '/// 爆発エフェクト動作96枚　敵1_1_爆発
    Sub MoveTeki1_1_Bakuhatuen1_1_0()
        ' A new Random with the default seed is created on every call and shared by all the spawns
        ' made in that call.
        Dim rdm As New Random()

        For i As Integer = 0 To ch_Teki1_1_MAX
            For n As Integer = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX
                ' Spawning happens only while the owning enemy's ch_Teki1_1_BonBon_Cnt is 1 to 22
                ' inclusive, the same window DisplayTeki1_1_Bakuhatuen1_1_0 draws in. Outside it,
                ' live particles keep moving until they leave the field but are not drawn.
                If ch_Teki1_1_BonBon_Cnt(i) >= 1 And ch_Teki1_1_BonBon_Cnt(i) <= 22 Then
                    ' A freed particle is refilled on the very next call, so the enemy keeps
                    ' emitting for as long as the window lasts. The movement block follows in the
                    ' same iteration, so a particle spawned here also moves in this call.
                    If ch_Teki1_1_Bakuhatuen1_1_0_active(i, n) = 0 And ch_Teki1_1_Active(i) = 1 Then
                        ' The +15 on each axis puts the spawn point 15 pixels right of and below
                        ' ch_Teki1_1_Px and ch_Teki1_1_Py. That is half the 30-pixel width the
                        ' Put_GameNo routines centre on.
                        ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) = ch_Teki1_1_Px(i) + 15
                        ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) = ch_Teki1_1_Py(i) + 15
                        ' Next(24) returns 0 to 23, so dx runs from 0 - 23 + 1 = -22 to 23 - 0 + 1
                        ' = 24; for example, draws of 5 and 9 give dx = -3. Because two draws are
                        ' combined, values near +1 come up more often than the ends.
                        ch_Teki1_1_Bakuhatuen1_1_0_dx(i, n) = rdm.Next(24) - rdm.Next(24) + 1 ' \Tekiシェーダ広がる/
                        ' dy runs from -63 + 0 - 1 = -64 to 0 + 11 - 1 = 10, so particles mostly
                        ' start moving up the screen; for example, draws of 40 and 7 give dy =
                        ' -34.
                        ch_Teki1_1_Bakuhatuen1_1_0_dy(i, n) = -rdm.Next(64) + rdm.Next(12) - 1
                        ch_Teki1_1_Bakuhatuen1_1_0_bonbon(i, n) = 0
                        ch_Teki1_1_Bakuhatuen1_1_0_active(i, n) = 1
                    End If
                End If

                If ch_Teki1_1_Bakuhatuen1_1_0_active(i, n) = 1 Then
                    '/// 移動
                    ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) += ch_Teki1_1_Bakuhatuen1_1_0_dx(i, n)
                    ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) += ch_Teki1_1_Bakuhatuen1_1_0_dy(i, n)
                    ' The zero checks run after the move. A particle spawned with a zero component
                    ' therefore stays put on that axis for one call, then moves 20 right or 20 up
                    ' per call. With both components non-zero and constant, every particle
                    ' eventually crosses a limit and is retired.
                    If ch_Teki1_1_Bakuhatuen1_1_0_dx(i, n) = 0 Then
                        ch_Teki1_1_Bakuhatuen1_1_0_dx(i, n) = 20
                    End If
                    If ch_Teki1_1_Bakuhatuen1_1_0_dy(i, n) = 0 Then
                        ch_Teki1_1_Bakuhatuen1_1_0_dy(i, n) = -20
                    End If


                    '/// 画面外
                    If ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) <= -100 + WG Or ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) >= Field_Width + 100 + WG Or ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) <= -100 Or ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) >= Field_Height + 100 Then
                        ' The particle is retired once it is more than 100 pixels outside the
                        ' field on any side, with the horizontal limits shifted by WG. It is
                        ' parked and freed, and if the enemy's count is still within 1 to 22 it
                        ' respawns on the next call.
                        ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) = -2550
                        ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) = -3550
                        ch_Teki1_1_Bakuhatuen1_1_0_active(i, n) = 0
                    End If

                End If
            Next
        Next
    End Sub

    '/// 爆発エフェクト表示96枚　敵1_1_爆発
    Sub DisplayTeki1_1_Bakuhatuen1_1_0(
        ByVal CanvasWork As Bitmap
    )
        ' The Graphics object draws onto the caller's CanvasWork bitmap and is disposed when the
        ' loops end. The bitmap itself stays with the caller.
        Using g As Graphics = Graphics.FromImage(CanvasWork)
        For i As Integer = 0 To ch_Teki1_1_MAX
            For n As Integer = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX
                If ch_Teki1_1_Bakuhatuen1_1_0_active(i, n) = 1 Then
                    ' Only enemy slots 0 to 56 are ever drawn, whatever the value of
                    ' ch_Teki1_1_MAX.
                    If i >= 0 And i <= 56 Then
                        ' Counts 1 to 11 draw each particle at full size, centred on its position
                        ' by offsetting the destination by half its side; for example, a 40-pixel
                        ' sprite at x = 200 starts at x = 180.
                        If ch_Teki1_1_BonBon_Cnt(i) >= 1 And ch_Teki1_1_BonBon_Cnt(i) <= 11 Then

                            ' The particle number picks the size: 0-15 are 20 pixels, 16-31 are
                            ' 40, 32-47 are 60 and 48-64 are 80. Each scales one 80 by 80 source
                            ' cell taken at x = 80, 160, 240 or 400. Bands 32-47 and 56-64 read
                            ' PicZbak5b and the others read PicZbak5b_y. Numbers above 64 are
                            ' never drawn.
                            If n >= 0 And n <= 15 Then g.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) - 10, ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) - 10), New Size(20, 20)), New Rectangle(New Point(4 * 20, 0 * 20), New Size(4 * 20, 4 * 20)), GraphicsUnit.Pixel)
                            If n >= 16 And n <= 31 Then g.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) - 20, ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) - 20), New Size(40, 40)), New Rectangle(New Point(8 * 20, 0 * 20), New Size(4 * 20, 4 * 20)), GraphicsUnit.Pixel)
                            If n >= 32 And n <= 47 Then g.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) - 30, ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) - 30), New Size(60, 60)), New Rectangle(New Point(12 * 20, 0 * 20), New Size(4 * 20, 4 * 20)), GraphicsUnit.Pixel)
                            If n >= 48 And n <= 55 Then g.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) - 40, ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) - 40), New Size(80, 80)), New Rectangle(New Point(20 * 20, 0 * 20), New Size(4 * 20, 4 * 20)), GraphicsUnit.Pixel)
                            If n >= 56 And n <= 64 Then g.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) - 40, ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) - 40), New Size(80, 80)), New Rectangle(New Point(20 * 20, 0 * 20), New Size(4 * 20, 4 * 20)), GraphicsUnit.Pixel)
                        End If

                        ' Counts 12 to 22 shrink each sprite linearly while keeping it centred,
                        ' reaching size 0 at count 22. With k = count - 12, each band loses a
                        ' tenth of its side per step, and its offset moves in by half that loss.
                        ' For example, the 60-pixel band at count 15 has k = 3 and draws a
                        ' 42-pixel square starting 21 pixels up and left of the particle.
                        If ch_Teki1_1_BonBon_Cnt(i) >= 12 And ch_Teki1_1_BonBon_Cnt(i) <= 22 Then
                            If n >= 0 And n <= 15 Then g.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) - 10 + (ch_Teki1_1_BonBon_Cnt(i) - 12), ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) - 10 + (ch_Teki1_1_BonBon_Cnt(i) - 12)), New Size(20 - (2 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), 20 - (2 * (ch_Teki1_1_BonBon_Cnt(i) - 12)))), New Rectangle(New Point(4 * 20, 0 * 20), New Size(4 * 20, 4 * 20)), GraphicsUnit.Pixel)
                            If n >= 16 And n <= 31 Then g.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) - 20 + (2 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) - 20 + (2 * (ch_Teki1_1_BonBon_Cnt(i) - 12))), New Size(40 - (4 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), 40 - (4 * (ch_Teki1_1_BonBon_Cnt(i) - 12)))), New Rectangle(New Point(8 * 20, 0 * 20), New Size(4 * 20, 4 * 20)), GraphicsUnit.Pixel)
                            If n >= 32 And n <= 47 Then g.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) - 30 + (3 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) - 30 + (3 * (ch_Teki1_1_BonBon_Cnt(i) - 12))), New Size(60 - (6 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), 60 - (6 * (ch_Teki1_1_BonBon_Cnt(i) - 12)))), New Rectangle(New Point(12 * 20, 0 * 20), New Size(4 * 20, 4 * 20)), GraphicsUnit.Pixel)
                            If n >= 48 And n <= 55 Then g.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) - 40 + (4 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) - 40 + (4 * (ch_Teki1_1_BonBon_Cnt(i) - 12))), New Size(80 - (8 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), 80 - (8 * (ch_Teki1_1_BonBon_Cnt(i) - 12)))), New Rectangle(New Point(20 * 20, 0 * 20), New Size(4 * 20, 4 * 20)), GraphicsUnit.Pixel)
                            If n >= 56 And n <= 64 Then g.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, n) - 40 + (4 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), ch_Teki1_1_Bakuhatuen1_1_0_y(i, n) - 40 + (4 * (ch_Teki1_1_BonBon_Cnt(i) - 12))), New Size(80 - (8 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), 80 - (8 * (ch_Teki1_1_BonBon_Cnt(i) - 12)))), New Rectangle(New Point(20 * 20, 0 * 20), New Size(4 * 20, 4 * 20)), GraphicsUnit.Pixel)
                        End If
                    End If
                End If
            Next
        Next
        End Using
    End Sub

    Sub Put_GameNo01()

        ' Stage 1 runs only when m_Back_No is 1. Each placement fires only on a call where
        ' m_GameTime equals its tick exactly, so a tick value that is never observed never places
        ' its enemy.
        If m_Back_No = 1 Then

            ' Field_Width / 2 + WG - 30 / 2 centres an object 30 pixels wide on the field. The other
            ' lines add signed offsets from that centre.
            If m_GameTime = 600 Then PutTeki1_1p(0, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)
            ' Slots 0 to 8 arrive in three columns of three, 30 ticks apart within a column:
            ' centre first, then 160 left, then 160 right.
            If m_GameTime = 630 Then PutTeki1_1p(1, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)
            If m_GameTime = 660 Then PutTeki1_1p(2, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)
            If m_GameTime = 700 Then PutTeki1_1p(3, Field_Width / 2 + WG - 30 / 2 - 160, -300, 4, 4)
            If m_GameTime = 730 Then PutTeki1_1p(4, Field_Width / 2 + WG - 30 / 2 - 160, -300, 4, 4)
            If m_GameTime = 760 Then PutTeki1_1p(5, Field_Width / 2 + WG - 30 / 2 - 160, -300, 4, 4)
            If m_GameTime = 800 Then PutTeki1_1p(6, Field_Width / 2 + WG - 30 / 2 + 160, -300, 4, 4)
            If m_GameTime = 830 Then PutTeki1_1p(7, Field_Width / 2 + WG - 30 / 2 + 160, -300, 4, 4)
            If m_GameTime = 860 Then PutTeki1_1p(8, Field_Width / 2 + WG - 30 / 2 + 160, -300, 4, 4)

            ' Slots 9 to 14 start at y = 300 rather than -300, at 370 left of centre for 9 to 11
            ' and 370 right for 12 to 14, 50 ticks apart. Tick 800 also places slot 6 above.
            If m_GameTime = 800 Then PutTeki1_1p(9, Field_Width / 2 + WG - 30 / 2 - 370, 300, 4, 4)
            If m_GameTime = 850 Then PutTeki1_1p(10, Field_Width / 2 + WG - 30 / 2 - 370, 300, 4, 4)
            If m_GameTime = 900 Then PutTeki1_1p(11, Field_Width / 2 + WG - 30 / 2 - 370, 300, 4, 4)
            If m_GameTime = 950 Then PutTeki1_1p(12, Field_Width / 2 + WG - 30 / 2 + 370, 300, 4, 4)
            If m_GameTime = 1000 Then PutTeki1_1p(13, Field_Width / 2 + WG - 30 / 2 + 370, 300, 4, 4)
            If m_GameTime = 1050 Then PutTeki1_1p(14, Field_Width / 2 + WG - 30 / 2 + 370, 300, 4, 4)

            If m_GameTime = 1150 Then PutTeki1_1p(15, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            ' Offsets may be written before or after WG; addition order does not change the x
            ' passed.
            If m_GameTime = 1250 Then PutTeki1_1p(16, Field_Width / 2 - 180 + WG - 30 / 2, -300, 4, 4)
            If m_GameTime = 1250 Then PutTeki1_1p(17, Field_Width / 2 + 180 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 1400 Then PutTeki1_1p(18, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            ' This line fills slot 19 in sequence.
            If m_GameTime = 1550 Then PutTeki1_1p(19, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 1750 Then PutTeki1_1p(20, Field_Width / 2 - 180 + WG - 30 / 2, -300, 4, 4)
            If m_GameTime = 1850 Then PutTeki1_1p(21, Field_Width / 2 + 180 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 2000 Then PutTeki1_1p(22, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 2200 Then PutTeki1_1p(23, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 2350 Then PutTeki1_1p(24, Field_Width / 2 - 120 + WG - 30 / 2, -300, 4, 4)
            If m_GameTime = 2350 Then PutTeki1_1p(25, Field_Width / 2 + 120 + WG - 30 / 2, -300, 4, 4)

            ' Slots 24 and 25, placed at tick 2350 at ±120, are placed again at 2500 at ±160. How
            ' a second call treats a slot already in play is decided by PutTeki1_1p.
            If m_GameTime = 2500 Then PutTeki1_1p(24, Field_Width / 2 - 160 + WG - 30 / 2, -300, 4, 4)
            If m_GameTime = 2500 Then PutTeki1_1p(25, Field_Width / 2 + 160 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 2700 Then PutTeki1_1p(26, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)


            If m_GameTime = 2850 Then PutTeki1_1p(27, Field_Width / 2 - 180 + WG - 30 / 2, -300, 4, 4)
            If m_GameTime = 2850 Then PutTeki1_1p(28, Field_Width / 2 + 180 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 3050 Then PutTeki1_1p(29, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)


            ' These calls are out of time order: slot 30 shares tick 2500 with the second 24 and
            ' 25 placement, and slots 31 to 35 fall between ticks listed above. Only the tick
            ' value decides when each fires.
            If m_GameTime = 2500 Then PutTeki1_1p(30, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 2600 Then PutTeki1_1p(31, Field_Width / 2 - 120 + WG - 30 / 2, -300, 4, 4)
            If m_GameTime = 2600 Then PutTeki1_1p(32, Field_Width / 2 + 120 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 2700 Then PutTeki1_1p(33, Field_Width / 2 - 170 + WG - 30 / 2, -300, 4, 4)
            If m_GameTime = 2700 Then PutTeki1_1p(34, Field_Width / 2 + 170 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 2800 Then PutTeki1_1p(35, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            ' Slots 40 to 49 come in left and right pairs from y = 300 at ±403 from centre, one
            ' pair every 100 ticks from 3050 to 3450. Stage 1 never places slots 36 to 39 or 50 to
            ' 55.
            If m_GameTime = 3050 Then PutTeki1_1p(40, Field_Width / 2 - 403 + WG - 30 / 2, 300, 4, 4)
            If m_GameTime = 3150 Then PutTeki1_1p(41, Field_Width / 2 - 403 + WG - 30 / 2, 300, 4, 4)
            If m_GameTime = 3250 Then PutTeki1_1p(42, Field_Width / 2 - 403 + WG - 30 / 2, 300, 4, 4)
            If m_GameTime = 3350 Then PutTeki1_1p(43, Field_Width / 2 - 403 + WG - 30 / 2, 300, 4, 4)
            If m_GameTime = 3450 Then PutTeki1_1p(44, Field_Width / 2 - 403 + WG - 30 / 2, 300, 4, 4)

            If m_GameTime = 3050 Then PutTeki1_1p(45, Field_Width / 2 + 403 + WG - 30 / 2, 300, 4, 4)
            If m_GameTime = 3150 Then PutTeki1_1p(46, Field_Width / 2 + 403 + WG - 30 / 2, 300, 4, 4)
            If m_GameTime = 3250 Then PutTeki1_1p(47, Field_Width / 2 + 403 + WG - 30 / 2, 300, 4, 4)
            If m_GameTime = 3350 Then PutTeki1_1p(48, Field_Width / 2 + 403 + WG - 30 / 2, 300, 4, 4)
            If m_GameTime = 3450 Then PutTeki1_1p(49, Field_Width / 2 + 403 + WG - 30 / 2, 300, 4, 4)

            ' Slot 56 differs from the rest: it sits 40 right of centre, starts at y = -30 - 480 =
            ' -510, and passes 2 and 2 in place of 4 and 4 for the last two arguments.
            If m_GameTime = 3330 Then PutTeki1_1p(56, Field_Width / 2 + WG - 30 / 2 + 40, -30 - 480, 2, 2)

        End If

    End Sub

    Sub Put_GameNo02()

        ' Stage 2 uses the same exact-tick scheme as Put_GameNo01 and runs only when m_Back_No is
        ' 2.
        If m_Back_No = 2 Then

            If m_GameTime = 600 Then PutTeki1_1p(0, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            ' Pairs are symmetric about the centre column: the same offset is subtracted for one
            ' slot and added for the other at the same tick.
            If m_GameTime = 650 Then PutTeki1_1p(1, Field_Width / 2 + WG - 30 / 2 - 170, -300, 4, 4)
            If m_GameTime = 650 Then PutTeki1_1p(2, Field_Width / 2 + WG - 30 / 2 + 170, -300, 4, 4)

            If m_GameTime = 700 Then PutTeki1_1p(3, Field_Width / 2 + WG - 30 / 2 - 80, -300, 4, 4)
            If m_GameTime = 700 Then PutTeki1_1p(4, Field_Width / 2 + WG - 30 / 2 + 80, -300, 4, 4)

            If m_GameTime = 750 Then PutTeki1_1p(5, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 850 Then PutTeki1_1p(6, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 950 Then PutTeki1_1p(7, Field_Width / 2 + WG - 30 / 2 - 140, -300, 4, 4)
            If m_GameTime = 950 Then PutTeki1_1p(8, Field_Width / 2 + WG - 30 / 2 + 140, -300, 4, 4)

            If m_GameTime = 1050 Then PutTeki1_1p(9, Field_Width / 2 + WG - 30 / 2 - 140, -300, 4, 4)
            If m_GameTime = 1050 Then PutTeki1_1p(10, Field_Width / 2 + WG - 30 / 2 + 140, -300, 4, 4)

            If m_GameTime = 1150 Then PutTeki1_1p(11, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 1250 Then PutTeki1_1p(12, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)
            If m_GameTime = 1290 Then PutTeki1_1p(13, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)
            If m_GameTime = 1330 Then PutTeki1_1p(14, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)


            ' From tick 1430 to 1710, every 70 ticks, one enemy enters 290 left of centre (slots
            ' 15 to 19) and one 290 right (slots 20 to 24).
            If m_GameTime = 1430 Then
                PutTeki1_1p(15, Field_Width / 2 + WG - 30 / 2 - 290, -300, 4, 4)
                PutTeki1_1p(20, Field_Width / 2 + WG - 30 / 2 + 290, -300, 4, 4)
            End If
            If m_GameTime = 1500 Then
                PutTeki1_1p(16, Field_Width / 2 + WG - 30 / 2 - 290, -300, 4, 4)
                PutTeki1_1p(21, Field_Width / 2 + WG - 30 / 2 + 290, -300, 4, 4)
            End If
            If m_GameTime = 1570 Then
                PutTeki1_1p(17, Field_Width / 2 + WG - 30 / 2 - 290, -300, 4, 4)
                PutTeki1_1p(22, Field_Width / 2 + WG - 30 / 2 + 290, -300, 4, 4)
            End If
            If m_GameTime = 1640 Then
                PutTeki1_1p(18, Field_Width / 2 + WG - 30 / 2 - 290, -300, 4, 4)
                PutTeki1_1p(23, Field_Width / 2 + WG - 30 / 2 + 290, -300, 4, 4)
            End If
            If m_GameTime = 1710 Then
                ' Slot 19 is paired with slot 24 on the right.
                PutTeki1_1p(19, Field_Width / 2 + WG - 30 / 2 - 290, -300, 4, 4)
                PutTeki1_1p(24, Field_Width / 2 + WG - 30 / 2 + 290, -300, 4, 4)
            End If


            ' Slots 25 to 40 pass 5 and 5 as the last two arguments instead of 4 and 4. Their
            ' ticks interleave with the block above, so ticks 1570 and 1710 each place three
            ' enemies.
            If m_GameTime = 1450 Then PutTeki1_1p(25, Field_Width / 2 + WG - 30 / 2, -300, 5, 5)
            If m_GameTime = 1510 Then PutTeki1_1p(26, Field_Width / 2 + WG - 30 / 2, -300, 5, 5)
            If m_GameTime = 1570 Then PutTeki1_1p(27, Field_Width / 2 + WG - 30 / 2, -300, 5, 5)

            ' Left slots 28 to 30 and right slots 31 to 33 enter at ±140 every 60 ticks from 1550.
            If m_GameTime = 1550 Then
                PutTeki1_1p(28, Field_Width / 2 + WG - 30 / 2 - 140, -300, 5, 5)
                PutTeki1_1p(31, Field_Width / 2 + WG - 30 / 2 + 140, -300, 5, 5)
            End If

            If m_GameTime = 1610 Then
                PutTeki1_1p(29, Field_Width / 2 + WG - 30 / 2 - 140, -300, 5, 5)
                PutTeki1_1p(32, Field_Width / 2 + WG - 30 / 2 + 140, -300, 5, 5)
            End If

            If m_GameTime = 1670 Then
                PutTeki1_1p(30, Field_Width / 2 + WG - 30 / 2 - 140, -300, 5, 5)
                PutTeki1_1p(33, Field_Width / 2 + WG - 30 / 2 + 140, -300, 5, 5)
            End If

            If m_GameTime = 1650 Then PutTeki1_1p(34, Field_Width / 2 + WG - 30 / 2, -300, 5, 5)

            If m_GameTime = 1710 Then PutTeki1_1p(35, Field_Width / 2 + WG - 30 / 2, -300, 5, 5)

            If m_GameTime = 1760 Then PutTeki1_1p(36, Field_Width / 2 + WG - 30 / 2, -300, 5, 5)
            If m_GameTime = 1860 Then PutTeki1_1p(37, Field_Width / 2 + WG - 30 / 2, -300, 5, 5)

            If m_GameTime = 1960 Then PutTeki1_1p(38, Field_Width / 2 + WG - 30 / 2 - 140, -300, 5, 5)
            If m_GameTime = 1960 Then PutTeki1_1p(39, Field_Width / 2 + WG - 30 / 2 + 140, -300, 5, 5)

            If m_GameTime = 2060 Then PutTeki1_1p(40, Field_Width / 2 + WG - 30 / 2, -300, 5, 5)

            ' From slot 41 the arguments return to 4 and 4, with entries about every 100 ticks up
            ' to slot 54 at 3150. Slot 55 is not placed in this stage.
            If m_GameTime = 2160 Then PutTeki1_1p(41, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 2260 Then PutTeki1_1p(42, Field_Width / 2 + WG - 30 / 2 - 120, -300, 4, 4)
            If m_GameTime = 2360 Then PutTeki1_1p(43, Field_Width / 2 + WG - 30 / 2 + 120, -300, 4, 4)

            If m_GameTime = 2460 Then PutTeki1_1p(44, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 2550 Then PutTeki1_1p(45, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 2650 Then PutTeki1_1p(46, Field_Width / 2 + WG - 30 / 2 - 140, -300, 4, 4)
            If m_GameTime = 2650 Then PutTeki1_1p(47, Field_Width / 2 + WG - 30 / 2 + 140, -300, 4, 4)


            If m_GameTime = 2750 Then PutTeki1_1p(48, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 2850 Then PutTeki1_1p(49, Field_Width / 2 + WG - 30 / 2 - 140, -300, 4, 4)
            If m_GameTime = 2850 Then PutTeki1_1p(50, Field_Width / 2 + WG - 30 / 2 + 140, -300, 4, 4)

            If m_GameTime = 2950 Then PutTeki1_1p(51, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            If m_GameTime = 3050 Then PutTeki1_1p(52, Field_Width / 2 + WG - 30 / 2 - 140, -300, 4, 4)
            If m_GameTime = 3050 Then PutTeki1_1p(53, Field_Width / 2 + WG - 30 / 2 + 140, -300, 4, 4)

            If m_GameTime = 3150 Then PutTeki1_1p(54, Field_Width / 2 + WG - 30 / 2, -300, 4, 4)

            ' Same slot, position, tick and arguments as the final placement in Put_GameNo01.
            If m_GameTime = 3330 Then PutTeki1_1p(56, Field_Width / 2 + WG - 30 / 2 + 40, -30 - 480, 2, 2)

        End If

    End Sub

End Class
