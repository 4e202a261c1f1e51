' Draws the 57 ch_Teki1_1 slots onto CanvasWork on each call, but only while m_Back_No is 4, and
' retires slots whose BonBon value is positive. The slot index picks the sprite group. Each group
' is laid out around the point (Px+15, Py+15), with its left and right parts mirrored about x =
' Px+15 and pushed apart by the Rt1_n arrays. Some groups first call Kaihei helpers, so their Rt
' values are read after those helpers run. Others hand off to DisplayPtn routines that draw on the
' same bitmap. Draw order sets stacking, because later images cover earlier ones, so each Bkf
' strip is drawn before the body that hides its overlap.
Imports System.Drawing.Drawing2D
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CanvasWork is drawn on directly, so the caller sees the result in its own bitmap without any
    ''' return value.
    ''' </summary>
    Public Sub DisplayTeki_0_56_St4(ByVal CanvasWork As Bitmap)
        ' gw carries no transform, so every coordinate below is in plain bitmap pixels. The Using
        ' block disposes it when the method ends, including when a draw throws.
        Using gw As Graphics = Graphics.FromImage(CanvasWork)

        ' Nothing is drawn and no slot is retired unless m_Back_No is exactly 4.
        If m_Back_No = 4 Then

            ' Indices 0 to 56 are read from every ch_Teki1_1 array, so each array must have at
            ' least 57 elements.
            For i = 0 To 56

                ' Only the exact value 1 counts as active. The 0 written below when a slot retires
                ' makes the next call skip that slot.
                If ch_Teki1_1_Active(i) = 1 Then

                    ' The index ranges below do not overlap, so a drawn slot matches at most one
                    ' group. A negative BonBon value matches neither this branch nor the one
                    ' further down, so such a slot is neither drawn nor retired.
                    If ch_Teki1_1_BonBon(i) = 0 Then

                        ' The 94x114 back image at (Px-32, Py-42) is centred on (Px+15, Py+15).
                        ' Slots 0–9 and 10–19 differ only in the left or right back image and in
                        ' the -90 or +90 passed on.
                        If i >= 0 And i <= 9 Then
                            gw.DrawImage(PicBack3_0_0_L_Obj.Image _
                                         , ch_Teki1_1_Px(i) - 32, ch_Teki1_1_Py(i) - 42, 94, 114)
                            ' This runs after the back image is drawn, so whatever the callee
                            ' draws lands on top of it.
                            DisplayPtnKaitenHouObj0_0_0_St4(CanvasWork, i, -90)
                        End If
                        If i >= 10 And i <= 19 Then
                            gw.DrawImage(PicBack3_0_0_R_Obj.Image _
                                         , ch_Teki1_1_Px(i) - 32, ch_Teki1_1_Py(i) - 42, 94, 114)
                            DisplayPtnKaitenHouObj0_0_0_St4(CanvasWork, i, +90)
                        End If

                        If i >= 20 And i <= 25 Then
                            ' The strip's bottom edge stays at Py+7 while its height is 5 px per
                            ' BkfCnt1_1 step, so it grows upward. For example, a count of 3 gives
                            ' y = Py-8 and a height of 15. It is drawn first, so the 40x40 body
                            ' spanning Py-5 to Py+35 hides the overlapping part.
                            gw.DrawImage(PicSt4_Zak1_Bkf00.Image _
                                         , ch_Teki1_1_Px(i) + 3, ch_Teki1_1_Py(i) - 5 + 12 - 5 * ch_Teki1_1_BkfCnt1_1(i) _
                                            , 24, 5 * ch_Teki1_1_BkfCnt1_1(i))
                            gw.DrawImage(PicSt4_Zak1.Image _
                                         , ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5 _
                                            , 40, 40)
                        End If

                        ' Slots 26–28 are built from about a dozen parts, all mirrored about x =
                        ' Px+15.
                        If i >= 26 And i <= 28 Then

                            ' This is called before any draw in the group, so the Rt1_n values
                            ' read below are the ones it leaves behind.
                            Teki1_1_Kaihei2_6(i)

                            ' Unlike the other strips, this one keeps its top fixed at Py+62 and
                            ' grows downward by 9 px per count. The Tg0_6 part reaches down to
                            ' Py+83, so the first 21 px stay hidden. With a count of 3, the strip
                            ' ends at Py+89.
                            gw.DrawImage(PicSt4_Tg0_6_Bkf00.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 5 - 20 - 0.4 * ch_Teki1_1_Rt1_2(i) + 8) _
                                    , ch_Teki1_1_Py(i) - 5 - 17 + 25 + 59 _
                                        , 24, 9 * ch_Teki1_1_BkfCnt1_1(i))
                            ' The left and right Tg0_6 parts move apart by 0.4 px per unit of
                            ' Rt1_2. For example, with Rt1_2 = 10 they sit at x = Px-29 and Px+19,
                            ' and their centres at Px-9 and Px+39 stay symmetric about Px+15.
                            gw.DrawImage(PicSt4_Tg0_6.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 5 - 20 - 0.4 * ch_Teki1_1_Rt1_2(i)) _
                                    , ch_Teki1_1_Py(i) - 5 - 17 + 25 _
                                        , 40, 80)

                            gw.DrawImage(PicSt4_Tg0_6_Bkf00.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 5 + 20 + 0.4 * ch_Teki1_1_Rt1_2(i) + 8) _
                                    , ch_Teki1_1_Py(i) - 5 - 17 + 25 + 59 _
                                        , 24, 9 * ch_Teki1_1_BkfCnt1_1(i))
                            gw.DrawImage(PicSt4_Tg0_6.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 5 + 20 + 0.4 * ch_Teki1_1_Rt1_2(i)) _
                                    , ch_Teki1_1_Py(i) - 5 - 17 + 25 _
                                        , 40, 80)

                            ' Tg0_1 is 36 wide at Px-3, so it is centred on Px+15 and reaches 54
                            ' px above Py-5. Tg0_0 is drawn after it and covers its lower part.
                            gw.DrawImage(PicSt4_Tg0_1.Image _
                                 , ch_Teki1_1_Px(i) - 3, ch_Teki1_1_Py(i) - 5 - 54 _
                                    , 36, 80)
                            gw.DrawImage(PicSt4_Tg0_0.Image _
                                 , ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5 _
                                    , 40, 40)

                            ' The factor 1.2 makes this pair spread three times as fast as the
                            ' Tg0_6 pair for the same Rt1_2.
                            gw.DrawImage(PicSt4_Tg0_2.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 5 - 20 - 1.2 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 5 - 17 _
                                    , 40, 40)
                            gw.DrawImage(PicSt4_Tg0_2.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 5 + 20 + 1.2 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 5 - 17 _
                                   , 40, 40)

                            ' The outermost parts add three Rt terms, so Rt1_3 and Rt1_4 move only
                            ' these and the Tg0_3 pair. For example, with Rt1_2 = Rt1_3 = Rt1_4 =
                            ' 1 the offset is 6.2, and CInt rounds Px-71.2 to Px-71.
                            gw.DrawImage(PicSt4_Tg0_4.Image _
                                 , CInt((ch_Teki1_1_Px(i) - 25 - 40 - 1.2 * ch_Teki1_1_Rt1_2(i) - 2.9 * ch_Teki1_1_Rt1_3(i) - 2.1 * ch_Teki1_1_Rt1_4(i))) _
                                    , ch_Teki1_1_Py(i) - 5 - 17 - 20 + 14 _
                                     , 80, 40)

                            gw.DrawImage(PicSt4_Tg0_5.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 25 + 40 + 1.2 * ch_Teki1_1_Rt1_2(i) + 2.9 * ch_Teki1_1_Rt1_3(i) + 2.1 * ch_Teki1_1_Rt1_4(i)) _
                                    , ch_Teki1_1_Py(i) - 5 - 17 - 20 + 14 _
                                     , 80, 40)

                            ' Tg0_3 is drawn last, at Py-42, so it overlaps the top of the Tg0_4
                            ' and Tg0_5 parts (which start at Py-28) and covers them.
                            gw.DrawImage(PicSt4_Tg0_3.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 5 - 20 - 1.2 * ch_Teki1_1_Rt1_2(i) - 2.9 * ch_Teki1_1_Rt1_3(i)) _
                                    , ch_Teki1_1_Py(i) - 5 - 17 - 20 _
                                     , 40, 80)

                            gw.DrawImage(PicSt4_Tg0_3.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 5 + 20 + 1.2 * ch_Teki1_1_Rt1_2(i) + 2.9 * ch_Teki1_1_Rt1_3(i)) _
                                    , ch_Teki1_1_Py(i) - 5 - 17 - 20 _
                                     , 40, 80)

                        End If

                        If i >= 29 And i <= 40 Then
                            ' This works the same way as the strip for slots 20–25: the bottom
                            ' stays at Py+7 and the strip grows 6 px per count. It is centred on
                            ' Px+15 under a 50x50 body that spans Py-10 to Py+40.
                            gw.DrawImage(PicSt4_Zak2_Bkf00.Image _
                                         , ch_Teki1_1_Px(i) + 4, ch_Teki1_1_Py(i) - 5 + 12 - 6 * ch_Teki1_1_BkfCnt1_1(i) _
                                            , 22, 6 * ch_Teki1_1_BkfCnt1_1(i))
                            gw.DrawImage(PicSt4_Zak2.Image _
                                         , ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 10 _
                                            , 50, 50)
                        End If

                        If i >= 41 And i <= 43 Then

                            ' Both helpers run before the draws, so the Rt1_2 to Rt1_5 and Rt1_10
                            ' values read below are the ones they leave behind.
                            Teki1_1_Kaihei2_8(i)
                            Teki1_1_Kaihei9_10(i)

                            ' Seven 16x30 pieces stack upward in 30 px steps, from Py-40 to
                            ' Py-220. Their x offsets grow with height by the factors 0.1, 0.3,
                            ' 0.7, 1.3, 2.1, 3.1 and 4.3 of Rt1_10, so the column bends. With
                            ' Rt1_10 = 10, the offsets are 1, 3, 7, 13, 21, 31 and 43 px.
                            gw.DrawImage(PicSt4_Tg1_9.Image _
                                 , CInt(ch_Teki1_1_Px(i) + 7 + 0.1 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 30 _
                                    , 16, 30)
                            gw.DrawImage(PicSt4_Tg1_9.Image _
                                 , CInt(ch_Teki1_1_Px(i) + 7 + 0.3 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 60 _
                                    , 16, 30)
                            gw.DrawImage(PicSt4_Tg1_9.Image _
                                 , CInt(ch_Teki1_1_Px(i) + 7 + 0.7 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 90 _
                                    , 16, 30)
                            gw.DrawImage(PicSt4_Tg1_9.Image _
                                 , CInt(ch_Teki1_1_Px(i) + 7 + 1.3 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 120 _
                                    , 16, 30)
                            gw.DrawImage(PicSt4_Tg1_9.Image _
                                 , CInt(ch_Teki1_1_Px(i) + 7 + 2.1 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 150 _
                                    , 16, 30)
                            gw.DrawImage(PicSt4_Tg1_9.Image _
                                 , CInt(ch_Teki1_1_Px(i) + 7 + 3.1 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 180 _
                                    , 16, 30)
                            gw.DrawImage(PicSt4_Tg1_9.Image _
                                 , CInt(ch_Teki1_1_Px(i) + 7 + 4.3 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 210 _
                                    , 16, 30)

                            ' The cap uses the factor 4.6 and sits 50 px above the top piece, at
                            ' Py-270, so it follows the bend just past the last piece.
                            gw.DrawImage(PicSt4_Tg1_0.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 + 4.6 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 210 - 50 _
                                    , 50, 50)
                            ' The central 50x50 Tg1_0 has its centre exactly on (Px+15, Py+15).
                            ' The rotation for slots 44–49 uses this point as its pivot.
                            gw.DrawImage(PicSt4_Tg1_0.Image _
                                 , ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 10 _
                                    , 50, 50)

                            ' The side strips keep their bottom at Py-20 inside a body spanning
                            ' Py-35 to Py+15, and grow 7 px per count. Each strip is 18 wide at
                            ' x+16, so it is centred on its 50-wide body.
                            gw.DrawImage(PicSt4_Tg1_0_Bkf00.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(i) + 16), ch_Teki1_1_Py(i) - 10 - 25 + 15 - 7 * ch_Teki1_1_BkfCnt1_1(i) _
                                    , 18, 7 * ch_Teki1_1_BkfCnt1_1(i))
                            gw.DrawImage(PicSt4_Tg1_0.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 10 - 25 _
                                    , 50, 50)

                            gw.DrawImage(PicSt4_Tg1_0_Bkf00.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(i) + 16), ch_Teki1_1_Py(i) - 10 - 25 + 15 - 7 * ch_Teki1_1_BkfCnt1_1(i) _
                                    , 18, 7 * ch_Teki1_1_BkfCnt1_1(i))
                            gw.DrawImage(PicSt4_Tg1_0.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 10 - 25 _
                                    , 50, 50)

                            ' Tg1_1 spreads at only 0.3 per unit of Rt1_2, so it stays close to
                            ' the centre while the Tg1_0 pair at 1.2 moves out.
                            gw.DrawImage(PicSt4_Tg1_1.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.3 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 10 + 33 _
                                    , 50, 50)
                            gw.DrawImage(PicSt4_Tg1_1.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.3 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 10 + 33 _
                                    , 50, 50)

                            ' At Py+61, these 100x44 parts overlap the lower half of Tg1_1 (Py+23
                            ' to Py+73) and are drawn over it. Rt1_3 adds 1.5 px per unit.
                            gw.DrawImage(PicSt4_Tg1_2.Image _
                                 , CInt((ch_Teki1_1_Px(i) - 35 - 50 - 0.3 * ch_Teki1_1_Rt1_2(i) - 1.5 * ch_Teki1_1_Rt1_3(i))) _
                                    , ch_Teki1_1_Py(i) - 10 + 33 + 38 _
                                     , 100, 44)
                            gw.DrawImage(PicSt4_Tg1_3.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.3 * ch_Teki1_1_Rt1_2(i) + 1.5 * ch_Teki1_1_Rt1_3(i)) _
                                    , ch_Teki1_1_Py(i) - 10 + 33 + 38 _
                                     , 100, 44)

                            ' Rt1_5 is read only by this pair. The 86x86 images start at Py-106
                            ' and lie under the Tg1_5 and Tg1_6 parts drawn next.
                            gw.DrawImage(PicSt4_Tg1_7.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 28 - 43 - 1.2 * ch_Teki1_1_Rt1_2(i) - 3.5 * ch_Teki1_1_Rt1_3(i) - 2.1 * ch_Teki1_1_Rt1_4(i) - 0.8 * ch_Teki1_1_Rt1_5(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 + 34 - 40 _
                                     , 86, 86)
                            gw.DrawImage(PicSt4_Tg1_8.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 28 + 43 + 1.2 * ch_Teki1_1_Rt1_2(i) + 3.5 * ch_Teki1_1_Rt1_3(i) + 2.1 * ch_Teki1_1_Rt1_4(i) + 0.8 * ch_Teki1_1_Rt1_5(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 + 34 - 40 _
                                     , 86, 86)

                            ' These 150-wide parts use the largest Rt1_3 factor in this group,
                            ' 4.5, so they travel farthest sideways.
                            gw.DrawImage(PicSt4_Tg1_5.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 60 - 75 - 1.2 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i) - 2.1 * ch_Teki1_1_Rt1_4(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 + 34 _
                                     , 150, 50)
                            gw.DrawImage(PicSt4_Tg1_6.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 60 + 75 + 1.2 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i) + 2.1 * ch_Teki1_1_Rt1_4(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 + 34 _
                                     , 150, 50)


                            ' The strip's bottom is fixed at Py-62 and it grows 16 px per count.
                            ' With a count of 2 it spans Py-94 to Py-62. The 50x150 Tg1_4 body
                            ' from Py-100 to Py+50 is drawn after the strip and covers it, and it
                            ' ends up on top of every other part of the group.
                            gw.DrawImage(PicSt4_Tg1_4_Bkf00.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(i) - 3.5 * ch_Teki1_1_Rt1_3(i) + 13) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 + 38 - 16 * ch_Teki1_1_BkfCnt1_1(i) _
                                    , 24, 16 * ch_Teki1_1_BkfCnt1_1(i))
                            gw.DrawImage(PicSt4_Tg1_4.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(i) - 3.5 * ch_Teki1_1_Rt1_3(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 _
                                    , 50, 150)

                            gw.DrawImage(PicSt4_Tg1_4_Bkf00.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(i) + 3.5 * ch_Teki1_1_Rt1_3(i) + 13) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 + 38 - 16 * ch_Teki1_1_BkfCnt1_1(i) _
                                    , 24, 16 * ch_Teki1_1_BkfCnt1_1(i))
                            gw.DrawImage(PicSt4_Tg1_4.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(i) + 3.5 * ch_Teki1_1_Rt1_3(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 _
                                    , 50, 150)

                        End If

                        ' Slots 44–49 repeat the layout of slots 41–43 exactly, but draw it
                        ' through a rotated Graphics.
                        If i >= 44 And i <= 49 Then

                            Teki1_1_Kaihei2_8(i)
                            Teki1_1_Kaihei9_10(i)

                            '逆さま 回転

                            Dim m As New System.Drawing.Drawing2D.Matrix()

                            ' The angle is 180 plus Mr1_1, and the pivot is the centre of the core
                            ' Tg1_0. The core therefore spins in place while everything else
                            ' swings around it. With Mr1_1 = 0, a point at (dx, dy) from the pivot
                            ' ends up at (-dx, -dy). The lowest column piece, 25 to 55 px above
                            ' the pivot, is drawn 25 to 55 px below it.
                            m.RotateAt(+180 + ch_Teki1_1_Mr1_1(i) _
                                          , New Point(ch_Teki1_1_Px(i) + 15 _
                                                        , ch_Teki1_1_Py(i) + 15)) '回転の軸となる座標を指定

                            ' This Graphics holds the transform on its own. Every other draw here
                            ' goes through gw, which has no transform, so the rotation reaches
                            ' only these parts.
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)

                            ' From here on, every draw through g passes through m, so the
                            ' coordinates below are written as if unrotated.
                            g.Transform = m

                            ' These coordinates copy those of slots 41–43 line for line. The two
                            ' copies are independent, so a change to one group's layout does not
                            ' reach the other.
                            g.DrawImage(PicSt4_Tg1_9.Image _
                                 , CInt(ch_Teki1_1_Px(i) + 7 + 0.1 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 30 _
                                    , 16, 30)
                            g.DrawImage(PicSt4_Tg1_9.Image _
                                 , CInt(ch_Teki1_1_Px(i) + 7 + 0.3 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 60 _
                                    , 16, 30)
                            g.DrawImage(PicSt4_Tg1_9.Image _
                                 , CInt(ch_Teki1_1_Px(i) + 7 + 0.7 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 90 _
                                    , 16, 30)
                            g.DrawImage(PicSt4_Tg1_9.Image _
                                 , CInt(ch_Teki1_1_Px(i) + 7 + 1.3 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 120 _
                                    , 16, 30)
                            g.DrawImage(PicSt4_Tg1_9.Image _
                                 , CInt(ch_Teki1_1_Px(i) + 7 + 2.1 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 150 _
                                    , 16, 30)
                            g.DrawImage(PicSt4_Tg1_9.Image _
                                 , CInt(ch_Teki1_1_Px(i) + 7 + 3.1 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 180 _
                                   , 16, 30)
                            g.DrawImage(PicSt4_Tg1_9.Image _
                                 , CInt(ch_Teki1_1_Px(i) + 7 + 4.3 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 210 _
                                 , 16, 30)

                            g.DrawImage(PicSt4_Tg1_0.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 + 4.6 * ch_Teki1_1_Rt1_10(i)), ch_Teki1_1_Py(i) - 10 - 210 - 50 _
                                    , 50, 50)
                            g.DrawImage(PicSt4_Tg1_0.Image _
                                 , ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 10 _
                                    , 50, 50)

                            g.DrawImage(PicSt4_Tg1_0_Bkf00.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(i) + 16), ch_Teki1_1_Py(i) - 10 - 25 + 15 - 7 * ch_Teki1_1_BkfCnt1_1(i) _
                                    , 18, 7 * ch_Teki1_1_BkfCnt1_1(i))
                            g.DrawImage(PicSt4_Tg1_0.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 10 - 25 _
                                    , 50, 50)

                            g.DrawImage(PicSt4_Tg1_0_Bkf00.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(i) + 16), ch_Teki1_1_Py(i) - 10 - 25 + 15 - 7 * ch_Teki1_1_BkfCnt1_1(i) _
                                    , 18, 7 * ch_Teki1_1_BkfCnt1_1(i))
                            g.DrawImage(PicSt4_Tg1_0.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 10 - 25 _
                                    , 50, 50)

                            g.DrawImage(PicSt4_Tg1_1.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 - 25 - 0.3 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 10 + 33 _
                                    , 50, 50)
                            g.DrawImage(PicSt4_Tg1_1.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 + 25 + 0.3 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 10 + 33 _
                                    , 50, 50)

                            g.DrawImage(PicSt4_Tg1_2.Image _
                                 , CInt((ch_Teki1_1_Px(i) - 35 - 50 - 0.3 * ch_Teki1_1_Rt1_2(i) - 1.5 * ch_Teki1_1_Rt1_3(i))) _
                                    , ch_Teki1_1_Py(i) - 10 + 33 + 38 _
                                     , 100, 44)
                            g.DrawImage(PicSt4_Tg1_3.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.3 * ch_Teki1_1_Rt1_2(i) + 1.5 * ch_Teki1_1_Rt1_3(i)) _
                                    , ch_Teki1_1_Py(i) - 10 + 33 + 38 _
                                     , 100, 44)

                            g.DrawImage(PicSt4_Tg1_7.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 28 - 43 - 1.2 * ch_Teki1_1_Rt1_2(i) - 3.5 * ch_Teki1_1_Rt1_3(i) - 2.1 * ch_Teki1_1_Rt1_4(i) - 0.8 * ch_Teki1_1_Rt1_5(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 + 34 - 40 _
                                     , 86, 86)
                            g.DrawImage(PicSt4_Tg1_8.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 28 + 43 + 1.2 * ch_Teki1_1_Rt1_2(i) + 3.5 * ch_Teki1_1_Rt1_3(i) + 2.1 * ch_Teki1_1_Rt1_4(i) + 0.8 * ch_Teki1_1_Rt1_5(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 + 34 - 40 _
                                     , 86, 86)

                            g.DrawImage(PicSt4_Tg1_5.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 60 - 75 - 1.2 * ch_Teki1_1_Rt1_2(i) - 4.5 * ch_Teki1_1_Rt1_3(i) - 2.1 * ch_Teki1_1_Rt1_4(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 + 34 _
                                     , 150, 50)
                            g.DrawImage(PicSt4_Tg1_6.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 60 + 75 + 1.2 * ch_Teki1_1_Rt1_2(i) + 4.5 * ch_Teki1_1_Rt1_3(i) + 2.1 * ch_Teki1_1_Rt1_4(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 + 34 _
                                     , 150, 50)

                            g.DrawImage(PicSt4_Tg1_4_Bkf00.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(i) - 3.5 * ch_Teki1_1_Rt1_3(i) + 13) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 + 38 - 16 * ch_Teki1_1_BkfCnt1_1(i) _
                                    , 24, 16 * ch_Teki1_1_BkfCnt1_1(i))
                            g.DrawImage(PicSt4_Tg1_4.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(i) - 3.5 * ch_Teki1_1_Rt1_3(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 _
                                    , 50, 150)

                            g.DrawImage(PicSt4_Tg1_4_Bkf00.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(i) + 3.5 * ch_Teki1_1_Rt1_3(i) + 13) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 + 38 - 16 * ch_Teki1_1_BkfCnt1_1(i) _
                                    , 24, 16 * ch_Teki1_1_BkfCnt1_1(i))
                            g.DrawImage(PicSt4_Tg1_4.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(i) + 3.5 * ch_Teki1_1_Rt1_3(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 25 - 65 _
                                    , 50, 150)

                            ' Both objects are disposed once every rotated part has been drawn. gw
                            ' stays open for the remaining slots.
                            m.Dispose()
                            g.Dispose()
                        End If

                        If i >= 50 And i <= 52 Then

                            ' Slots 50–52 draw no image of their own here. Everything comes from
                            ' the callee, with 0 passed on.
                            DisplayPtnKaitenHou0_0_0_St4(CanvasWork, i, 0)

                        End If

                        If i = 53 Or i = 54 Then

                            ' The strip is 24 wide at x+23, so it is centred on its 70-wide Hou0_3
                            ' body. Its bottom is fixed at Py-77 inside a body spanning Py-95 to
                            ' Py-3, and it grows 10 px per count.
                            gw.DrawImage(PicSt4_Hou0_3_Bkf01.Image _
                                 , CInt((ch_Teki1_1_Px(i) - 20 - 35 - 0.4 * ch_Teki1_1_Rt1_2(i) + 23)) _
                                    , ch_Teki1_1_Py(i) - 10 - 85 + 18 - 10 * ch_Teki1_1_BkfCnt1_1(i) _
                                     , 24, 10 * ch_Teki1_1_BkfCnt1_1(i))
                            gw.DrawImage(PicSt4_Hou0_3.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 20 - 35 - 0.4 * ch_Teki1_1_Rt1_2(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 85 _
                                     , 70, 92)

                            gw.DrawImage(PicSt4_Hou0_3_Bkf01.Image _
                                 , CInt((ch_Teki1_1_Px(i) - 20 + 35 + 0.4 * ch_Teki1_1_Rt1_2(i) + 23)) _
                                    , ch_Teki1_1_Py(i) - 10 - 85 + 18 - 10 * ch_Teki1_1_BkfCnt1_1(i) _
                                     , 24, 10 * ch_Teki1_1_BkfCnt1_1(i))
                            gw.DrawImage(PicSt4_Hou0_3.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 20 + 35 + 0.4 * ch_Teki1_1_Rt1_2(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 85 _
                                     , 70, 92)

                            ' The callee runs after the pair is drawn, so what it draws covers the
                            ' Hou0_3 parts.
                            DisplayPtnKaitenHou0_0_0_St4(CanvasWork, i, 0)

                        End If

                        If i = 55 Then

                            ' The lower pair starts at Py+47 and spreads at 0.2 per unit of Rt1_2,
                            ' half the rate of the pair for slots 53–54.
                            gw.DrawImage(PicSt4_Hou0_3.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 20 - 35 - 0.2 * ch_Teki1_1_Rt1_2(i)) _
                                    , ch_Teki1_1_Py(i) - 10 + 57 _
                                     , 70, 92)
                            gw.DrawImage(PicSt4_Hou0_3.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 20 + 35 + 0.2 * ch_Teki1_1_Rt1_2(i)) _
                                    , ch_Teki1_1_Py(i) - 10 + 57 _
                                     , 70, 92)

                            ' Hou0_5 starts at Py+119, 20 px above the bottom of Hou0_3 at Py+139.
                            ' It is drawn afterwards, so it covers that band.
                            gw.DrawImage(PicSt4_Hou0_5.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 20 - 35 - 0.2 * ch_Teki1_1_Rt1_2(i)) _
                                    , ch_Teki1_1_Py(i) - 10 + 57 + 72 _
                                     , 70, 200)
                            gw.DrawImage(PicSt4_Hou0_5.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 20 + 35 + 0.2 * ch_Teki1_1_Rt1_2(i)) _
                                    , ch_Teki1_1_Py(i) - 10 + 57 + 72 _
                                     , 70, 200)

                            ' The strip's bottom is fixed at Py-39 and it grows 12 px per count.
                            ' It is centred on the 100-wide Hou0_4 at x+38, which spreads at 0.7
                            ' per unit of Rt1_2.
                            gw.DrawImage(PicSt4_Hou0_3_Bkf01.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 35 - 50 - 0.7 * ch_Teki1_1_Rt1_2(i) + 38) _
                                    , ch_Teki1_1_Py(i) - 10 - 52 + 23 - 12 * ch_Teki1_1_BkfCnt1_1(i) _
                                     , 24, 12 * ch_Teki1_1_BkfCnt1_1(i))

                            gw.DrawImage(PicSt4_Hou0_4.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 35 - 50 - 0.7 * ch_Teki1_1_Rt1_2(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 52 _
                                     , 100, 100)


                            gw.DrawImage(PicSt4_Hou0_3_Bkf01.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.7 * ch_Teki1_1_Rt1_2(i) + 38) _
                                    , ch_Teki1_1_Py(i) - 10 - 52 + 23 - 12 * ch_Teki1_1_BkfCnt1_1(i) _
                                     , 24, 12 * ch_Teki1_1_BkfCnt1_1(i))

                            gw.DrawImage(PicSt4_Hou0_4.Image _
                                 , CInt(ch_Teki1_1_Px(i) - 35 + 50 + 0.7 * ch_Teki1_1_Rt1_2(i)) _
                                    , ch_Teki1_1_Py(i) - 10 - 52 _
                                     , 100, 100)

                            ' This runs last for slot 55, so its drawing is on top of all four
                            ' parts.
                            DisplayPtnKaitenHou0_0_0_St4(CanvasWork, i, 0)

                        End If


                        If i = 56 Then

                            ' The outer test already requires m_Back_No = 4, so this branch is
                            ' taken whenever slot 56 is active with BonBon 0.
                            If m_Back_No = 4 Then

                                ' This runs before Display_Ptn_Teki_56_No4, so that routine sees
                                ' the values this helper leaves behind.
                                Teki1_1_Kaihei2_8(i)

                                Display_Ptn_Teki_56_No4(CanvasWork, i)

                            End If


                        End If


                    End If

                    ' This test comes after the drawing branch, so resetting BonBon to 0 below
                    ' does not make the slot draw in the same call.
                    If ch_Teki1_1_BonBon(i) > 0 Then

                        ' The speed is zeroed on every call while BonBon stays positive, so the
                        ' slot holds still until it is retired.
                        ch_Teki1_1_Dx(i) = 0
                        ch_Teki1_1_Dy(i) = 0
                        ch_Teki1_1_BonBon_Cnt(i) += 1
                        ' The counter rises once per call. If it starts at 0, the 22nd call
                        ' retires the slot.
                        If ch_Teki1_1_BonBon_Cnt(i) >= 22 Then
                            ch_Teki1_1_Px(i) = 3550
                            ' For example, if Field_Width were 630 and WG were 0, Py would become
                            ' 300.
                            ch_Teki1_1_Py(i) = (Field_Width - 30) / 2 + WG
                            ' This method only gets this far when m_Back_No is 4, so this test is
                            ' always true here.
                            If m_Back_No >= 1 And m_Back_No <= 7 Then

                                ' Only slots 0–9 have their two angles cleared. Every other slot
                                ' keeps its Mrt1_1 and Mr1_1 values.
                                If i >= 0 And i <= 9 Then

                                    ch_Teki1_1_Mrt1_1(i) = 0 '戻り角度 1 事故っちゃう　メッコールの角度制限ｍ・-180から180
                                    ch_Teki1_1_Mr1_1(i) = 0  'メッコールの角度制限
                                End If

                            End If
                            ' The counter is left at 23, one step past the threshold, until other
                            ' code changes it.
                            ch_Teki1_1_BonBon_Cnt(i) = 23
                            ch_Teki1_1_BonBon(i) = 0
                            ' With Active at 0, the test near the top of the loop skips this slot
                            ' on every later call.
                            ch_Teki1_1_Active(i) = 0
                            ' The award grows with the slot index and is multiplied by m_Jiki_No
                            ' and m_Back_No. For example, slot 10 with m_Jiki_No = 1 and m_Back_No
                            ' = 4 adds (32 + 24) × 1 × 4 = 224.
                            m_Score += (32 + 2 * (2 + i)) * m_Jiki_No * m_Back_No
                            ' This is raised exactly once per retired slot, since the slot goes
                            ' inactive in the same step.
                            m_Gekituisuu += 1

                        End If

                    End If

                End If

            Next i


        End If

        End Using
    End Sub


End Class
