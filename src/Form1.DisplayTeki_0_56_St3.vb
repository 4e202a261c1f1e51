' Paints every active entry of the parallel ch_Teki1_1_* arrays, indices 0 to 56, onto the bitmap
' passed in, but only while m_Back_No is 3. The index range picks the layout: each range builds
' its figure from several PictureBox images placed around Px and Py, with offsets scaled by the
' Rt1_* values. Some ranges apply a rotation through a second Graphics that carries a Matrix.
' Several ranges first call a Teki1_1_Kaihei method with the index and only then read the arrays
' for drawing. Entries whose BonBon is above zero are not drawn; instead a counter advances on
' each call until the entry is parked, cleared and credited to m_Score and m_Gekituisuu.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits Form

#Region "【 分割myファイル 】"

    ''' <summary>
    ''' CanvasWork is drawn onto directly, so each call adds to whatever is already on it, and later
    ''' DrawImage calls cover earlier ones.
    ''' </summary>
    Sub DisplayTeki_0_56_St3(CanvasWork As Bitmap)
        ' g keeps an identity transform for every unrotated part; rotated parts go through extra
        ' Graphics objects over the same bitmap, so their Matrix never affects g's later draws.
        Using g As Graphics = Graphics.FromImage(CanvasWork)

        ' Any other m_Back_No value makes the whole call do nothing, including the BonBon
        ' countdown further down.
        If (m_Back_No = 3) Then
            Dim i As Integer
            For i = 0 To 56

                ' Only Active = 1 counts; any other value skips both drawing and the countdown for
                ' that index.
                If (ch_Teki1_1_Active(i) = 1) Then

                    If (ch_Teki1_1_BonBon(i) = 0) Then

                        ' Indices 0 to 5 turn about (Px+15, Py+15), the centre of the 50x50 body
                        ' drawn at (Px-10, Py-10), so the sprite spins in place. With Mr1_1 = 0
                        ' the angle is -90, a quarter turn counter-clockwise on the y-down screen.
                        If (i >= 0 And i <= 5) Then
                            If (m_Back_No = 3) Then
                                Dim matrix As Matrix = New Matrix()

                                matrix.RotateAt(-90 + ch_Teki1_1_Mr1_1(i), (New Point((ch_Teki1_1_Px(i) + 15), (ch_Teki1_1_Py(i) + 15))))

                                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                                g1.Transform = matrix

                                ' The 30x50 source is squeezed to a height of 6*BkfCnt1_1 px, with
                                ' its top at Py-4-6*BkfCnt1_1, so its bottom edge stays at Py-4
                                ' whatever the count. For example, a count of 3 gives an 18 px
                                ' strip from Py-22 to Py-4, and a count of 0 gives zero height.
                                ' The strip is drawn before the body so the body covers the
                                ' overlap.
                                g1.DrawImage(PicSt3_Zak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i), (ch_Teki1_1_Py(i) - 10 + 6 - (6 * ch_Teki1_1_BkfCnt1_1(i)))), New Size(30, (6 * ch_Teki1_1_BkfCnt1_1(i)))), New Rectangle(0, 0, 30, 50), GraphicsUnit.Pixel)

                                g1.DrawImage(PicSt3_Zak1_0.Image, (ch_Teki1_1_Px(i) - 10), (ch_Teki1_1_Py(i) - 10), 50, 50)

                                matrix.Dispose()
                                g1.Dispose()
                            End If
                        End If
                        ' Indices 6 to 8 use the same two layers as 0 to 5, but the rotation is a
                        ' fixed 0 degrees, so Mr1_1 has no effect on them.
                        If (i >= 6 And i <= 8) Then
                            If (m_Back_No = 3) Then
                                Dim matrix As Matrix = New Matrix()

                                matrix.RotateAt(0, (New Point((ch_Teki1_1_Px(i) + 15), (ch_Teki1_1_Py(i) + 15))))

                                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                                g1.Transform = matrix

                                g1.DrawImage(PicSt3_Zak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i), (ch_Teki1_1_Py(i) - 10 + 6 - (6 * ch_Teki1_1_BkfCnt1_1(i)))), New Size(30, (6 * ch_Teki1_1_BkfCnt1_1(i)))), New Rectangle(0, 0, 30, 50), GraphicsUnit.Pixel)
                                g1.DrawImage(PicSt3_Zak1_0.Image, (ch_Teki1_1_Px(i) - 10), (ch_Teki1_1_Py(i) - 10), 50, 50)

                                matrix.Dispose()
                                g1.Dispose()
                            End If
                        End If
                        ' Indices 9 to 11 are built from mirrored pairs whose centres sit the same
                        ' distance either side of Px+15. For example, the Tg1_6 pair centres at
                        ' Px-2-0.4*Rt1_2 and Px+32+0.4*Rt1_2, and the Tg1_4 pair at
                        ' Px-10-0.8*Rt1_2 and Px+40+0.8*Rt1_2.
                        If (i >= 9 And i <= 11) Then
                            If (m_Back_No = 3) Then
                                Teki1_1_Kaihei2_6(i)
                                ' CInt rounds the Double position, with halves going to even. With
                                ' Px = 100 and Rt1_2 = 3, the left piece gets 100-19-1.2 = 79.8
                                ' and is drawn at x 80.
                                g.DrawImage(PicSt3_Tg1_6.Image, CInt((ch_Teki1_1_Px(i) - 2 - 17 - (0.4 * ch_Teki1_1_Rt1_2(i)))), (ch_Teki1_1_Py(i) - 10 - 39 + 43), 34, 122)
                                g.DrawImage(PicSt3_Tg1_6.Image, CInt((ch_Teki1_1_Px(i) - 2 + 17 + (0.4 * ch_Teki1_1_Rt1_2(i)))), (ch_Teki1_1_Py(i) - 10 - 39 + 43), 34, 122)
                                g.DrawImage(PicSt3_Tg1_3.Image, (ch_Teki1_1_Px(i) - 10), (ch_Teki1_1_Py(i) - 10 - 24), 50, 50)
                                ' The flame jitters only while Py is between 120 and Field_Height - 120.
                                ' Random.Next(12) returns 0 to 11, which lifts the sprite by up to
                                ' 11 px. Outside that band the flame is drawn at its fixed offset.
                                If (ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= (Field_Height - 120)) Then
                                    Dim Wrk1 As Random = New Random()
                                    g.DrawImage(PicSt3_Tg1_1.Image, (ch_Teki1_1_Px(i) - 10), (ch_Teki1_1_Py(i) - 10 + 33 - Wrk1.Next(12)), 50, 156)
                                Else
                                    g.DrawImage(PicSt3_Tg1_1.Image, (ch_Teki1_1_Px(i) - 10), (ch_Teki1_1_Py(i) - 10 + 33), 50, 156)
                                End If
                                g.DrawImage(PicSt3_Tg1_0.Image, (ch_Teki1_1_Px(i) - 10), (ch_Teki1_1_Py(i) - 10), 50, 50)
                                g.DrawImage(PicSt3_Tg1_4.Image, CInt((ch_Teki1_1_Px(i) - 10 - 25 - (0.8 * ch_Teki1_1_Rt1_2(i)))), (ch_Teki1_1_Py(i) - 10 - 39), 50, 60)
                                g.DrawImage(PicSt3_Tg1_4.Image, CInt((ch_Teki1_1_Px(i) - 10 + 25 + (0.8 * ch_Teki1_1_Rt1_2(i)))), (ch_Teki1_1_Py(i) - 10 - 39), 50, 60)
                                ' The outer pieces spread by 0.8*Rt1_2 plus 3.2*Rt1_3 on each
                                ' side. With Rt1_2 = 10 and Rt1_3 = 5, the left one starts at
                                ' Px-79 and the right at Px+39; their centres, Px-44 and Px+74,
                                ' are both 59 px from Px+15.
                                g.DrawImage(PicSt3_Tg1_5.Image, CInt((ch_Teki1_1_Px(i) - 20 - 35 - (0.8 * ch_Teki1_1_Rt1_2(i)) - (3.2 * ch_Teki1_1_Rt1_3(i)))), (ch_Teki1_1_Py(i) - 10 - 39 - 41), 70, 140)
                                g.DrawImage(PicSt3_Tg1_5.Image, CInt((ch_Teki1_1_Px(i) - 20 + 35 + (0.8 * ch_Teki1_1_Rt1_2(i)) + (3.2 * ch_Teki1_1_Rt1_3(i)))), (ch_Teki1_1_Py(i) - 10 - 39 - 41), 70, 140)
                                ' Each outer flame adds 22 to its side's left edge, so the 26 px
                                ' image centres on the 50 px Tg1_0 pod drawn afterwards. Its top
                                ' sits at Py-5, 29 px below the pod's top at Py-34, before the
                                ' jitter is subtracted.
                                If (ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= (Field_Height - 120)) Then
                                    Dim Wrk1 As Random = New Random()
                                    g.DrawImage(PicSt3_Tg1_2.Image, CInt((ch_Teki1_1_Px(i) - 20 - 35 - (0.8 * ch_Teki1_1_Rt1_2(i)) - (3.2 * ch_Teki1_1_Rt1_3(i)) + 10 + 12)), (ch_Teki1_1_Py(i) - 10 - 39 - 41 + 56 + 29 - Wrk1.Next(12)), 26, 64)

                                Else
                                    g.DrawImage(PicSt3_Tg1_2.Image, CInt((ch_Teki1_1_Px(i) - 20 - 35 - (0.8 * ch_Teki1_1_Rt1_2(i)) - (3.2 * ch_Teki1_1_Rt1_3(i)) + 10 + 12)), (ch_Teki1_1_Py(i) - 10 - 39 - 41 + 56 + 29), 26, 64)

                                End If
                                If (ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= (Field_Height - 120)) Then
                                    Dim Wrk1 As Random = New Random()
                                    g.DrawImage(PicSt3_Tg1_2.Image, CInt((ch_Teki1_1_Px(i) - 20 + 35 + (0.8 * ch_Teki1_1_Rt1_2(i)) + (3.2 * ch_Teki1_1_Rt1_3(i)) + 10 + 12)), (ch_Teki1_1_Py(i) - 10 - 39 - 41 + 56 + 29 - Wrk1.Next(12)), 26, 64)

                                Else
                                    g.DrawImage(PicSt3_Tg1_2.Image, CInt((ch_Teki1_1_Px(i) - 20 + 35 + (0.8 * ch_Teki1_1_Rt1_2(i)) + (3.2 * ch_Teki1_1_Rt1_3(i)) + 10 + 12)), (ch_Teki1_1_Py(i) - 10 - 39 - 41 + 56 + 29), 26, 64)

                                End If
                                ' The pods are drawn after both flames so they cover the flames'
                                ' upper ends.
                                g.DrawImage(PicSt3_Tg1_0.Image, CInt((ch_Teki1_1_Px(i) - 20 - 35 - (0.8 * ch_Teki1_1_Rt1_2(i)) - (3.2 * ch_Teki1_1_Rt1_3(i)) + 10)), (ch_Teki1_1_Py(i) - 10 - 39 - 41 + 56), 50, 50)
                                g.DrawImage(PicSt3_Tg1_0.Image, CInt((ch_Teki1_1_Px(i) - 20 + 35 + (0.8 * ch_Teki1_1_Rt1_2(i)) + (3.2 * ch_Teki1_1_Rt1_3(i)) + 10)), (ch_Teki1_1_Py(i) - 10 - 39 - 41 + 56), 50, 50)
                                ' The top pair sits 137 px above Py-10 and spreads by only
                                ' 0.2*Rt1_2, the smallest factor of any pair in this figure.
                                g.DrawImage(PicSt3_Tg1_7.Image, CInt((ch_Teki1_1_Px(i) - 10 - 25 - (0.2 * ch_Teki1_1_Rt1_2(i)))), (ch_Teki1_1_Py(i) - 10 - 39 - 98), 50, 122)
                                g.DrawImage(PicSt3_Tg1_7.Image, CInt((ch_Teki1_1_Px(i) - 10 + 25 + (0.2 * ch_Teki1_1_Rt1_2(i)))), (ch_Teki1_1_Py(i) - 10 - 39 - 98), 50, 122)

                            End If
                        End If
                        ' Indices 12 to 14 and 25 to 36 share one three-layer figure: the 50x96
                        ' body, then a 26 px flame at Px+2 (centred on Px+15) starting at Py+16,
                        ' then the 50x50 top piece at (Px-10, Py-10) drawn over both.
                        If ((i >= 12 And i <= 14) Or (i >= 25 And i <= 36)) Then
                            If (m_Back_No = 3) Then
                                Teki1_1_Kaihei2_6(i)
                                g.DrawImage(PicSt3_Hou1_0.Image, (ch_Teki1_1_Px(i) - 10), (ch_Teki1_1_Py(i) - 33), 50, 96)
                                If (ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= (Field_Height - 120)) Then
                                    Dim Wrk1 As Random = New Random()
                                    g.DrawImage(PicSt3_Hou1_1.Image, (ch_Teki1_1_Px(i) + 2), (ch_Teki1_1_Py(i) - 15 + 31 - Wrk1.Next(12)), 26, 64)
                                Else
                                    g.DrawImage(PicSt3_Hou1_1.Image, (ch_Teki1_1_Px(i) + 2), (ch_Teki1_1_Py(i) - 15 + 31), 26, 64)
                                End If
                                g.DrawImage(PicSt3_Hou1_2.Image, (ch_Teki1_1_Px(i) - 10), (ch_Teki1_1_Py(i) - 10), 50, 50)

                            End If
                        End If
                        ' Indices 40 to 49 turn by 180 + Mr1_1 about (Px+15, Py+15), the centre of
                        ' the 40x40 body at (Px-5, Py-5); with Mr1_1 = 0 the whole figure is drawn
                        ' upside down. Every part of this range is drawn through g1, so all of it
                        ' turns together.
                        If (i >= 40 And i <= 49) Then
                            If (m_Back_No = 3) Then
                                Teki1_1_Kaihei2_5(i)

                                Dim matrix As Matrix = New Matrix()

                                matrix.RotateAt(180 + ch_Teki1_1_Mr1_1(i), (New Point((ch_Teki1_1_Px(i) + 15), (ch_Teki1_1_Py(i) + 15))))

                                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                                g1.Transform = matrix

                                ' The strips are 10*BkfCnt1_1 px tall and end 10 px below the side
                                ' pod's top. Their 36 px width, placed 7 px right of the pod's x,
                                ' centres them on the 50 px pod drawn later over them. For
                                ' example, a count of 4 gives a 40 px strip.
                                g1.DrawImage(PicZak2_1_Bkf00.Image, CInt((ch_Teki1_1_Px(i) - 10 - 25 - (0.7 * ch_Teki1_1_Rt1_2(i)) + 7)), CInt((ch_Teki1_1_Py(i) - 15 - (2.8 * ch_Teki1_1_Rt1_3(i)) + 10 - (10 * ch_Teki1_1_BkfCnt1_1(i)))), 36, (10 * ch_Teki1_1_BkfCnt1_1(i)))
                                g1.DrawImage(PicZak2_1_Bkf00.Image, CInt((ch_Teki1_1_Px(i) - 10 + 25 + (0.7 * ch_Teki1_1_Rt1_2(i)) + 7)), CInt((ch_Teki1_1_Py(i) - 15 - (2.8 * ch_Teki1_1_Rt1_3(i)) + 10 - (10 * ch_Teki1_1_BkfCnt1_1(i)))), 36, (10 * ch_Teki1_1_BkfCnt1_1(i)))
                                ' The 158 px wide piece at Px-64 is centred on Px+15 and rises by
                                ' 2*Rt1_4.
                                g1.DrawImage(PicZak3_3.Image, (ch_Teki1_1_Px(i) - 64), (ch_Teki1_1_Py(i) - 5 - 60 - (2 * ch_Teki1_1_Rt1_4(i))), 158, 52)
                                g1.DrawImage(PicZak3_2.Image, (ch_Teki1_1_Px(i) + 5 - 10 - 7), (ch_Teki1_1_Py(i) - 5 - 70), 20, 60)
                                g1.DrawImage(PicZak3_2.Image, (ch_Teki1_1_Px(i) + 5 + 10 + 7), (ch_Teki1_1_Py(i) - 5 - 70), 20, 60)
                                g1.DrawImage(PicZak3_1.Image, (ch_Teki1_1_Px(i) + 5 - 10 - 2), (ch_Teki1_1_Py(i) - 5 + 29), 20, 60)
                                g1.DrawImage(PicZak3_1.Image, (ch_Teki1_1_Px(i) + 5 + 10 + 2), (ch_Teki1_1_Py(i) - 5 + 29), 20, 60)
                                ' The full 36x40 source is scaled to a height of 5*BkfCnt1_1 px,
                                ' with its bottom held at Py+5 and its width centred on Px+15. A
                                ' count of 8 gives the unscaled 40 px height.
                                g1.DrawImage(PicZak1_1_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 3, (ch_Teki1_1_Py(i) + 5 - (5 * ch_Teki1_1_BkfCnt1_1(i)))), New Size(36, (5 * ch_Teki1_1_BkfCnt1_1(i)))), New Rectangle(0, 0, 36, 40), GraphicsUnit.Pixel)

                                g1.DrawImage(PicZak1_1.Image, (ch_Teki1_1_Px(i) - 5), (ch_Teki1_1_Py(i) - 5), 40, 40)
                                g1.DrawImage(PicZak2_1.Image, CInt((ch_Teki1_1_Px(i) - 10 - 25 - (0.7 * ch_Teki1_1_Rt1_2(i)))), CInt((ch_Teki1_1_Py(i) - 15 - (2.8 * ch_Teki1_1_Rt1_3(i)))), 50, 60)
                                g1.DrawImage(PicZak2_1.Image, CInt((ch_Teki1_1_Px(i) - 10 + 25 + (0.7 * ch_Teki1_1_Rt1_2(i)))), CInt((ch_Teki1_1_Py(i) - 15 - (2.8 * ch_Teki1_1_Rt1_3(i)))), 50, 60)

                                matrix.Dispose()
                                g1.Dispose()
                            End If
                        End If
                        ' Both Kaihei calls for this range run before any of its parts are drawn.
                        If (i >= 50 And i <= 54) Then
                            Teki1_1_Kaihei2_8(i)
                            Teki1_1_Kaihei9_10(i)
                            ' Seven 30x30 links hang below at 32 px steps starting from Py+45.
                            ' Their x shifts use factors 0.1, 0.3, 0.7, 1.3, 2.1, 3.1 and 4.3 of
                            ' Rt1_10; the gaps between factors grow by 0.2 each step, so the chain
                            ' bends in a curve. With Rt1_10 = 10 the shifts are 1, 3, 7, 13, 21,
                            ' 31 and 43 px.
                            g.DrawImage(PicSt3_Tg0_5.Image, CInt((ch_Teki1_1_Px(i) + (0.1 * ch_Teki1_1_Rt1_10(i)))), (ch_Teki1_1_Py(i) - 15 + 60), 30, 30)
                            g.DrawImage(PicSt3_Tg0_5.Image, CInt((ch_Teki1_1_Px(i) + (0.3 * ch_Teki1_1_Rt1_10(i)))), (ch_Teki1_1_Py(i) - 15 + 60 + 32), 30, 30)
                            g.DrawImage(PicSt3_Tg0_5.Image, CInt((ch_Teki1_1_Px(i) + (0.7 * ch_Teki1_1_Rt1_10(i)))), (ch_Teki1_1_Py(i) - 15 + 60 + 64), 30, 30)
                            g.DrawImage(PicSt3_Tg0_5.Image, CInt((ch_Teki1_1_Px(i) + (1.3 * ch_Teki1_1_Rt1_10(i)))), (ch_Teki1_1_Py(i) - 15 + 60 + 96), 30, 30)
                            g.DrawImage(PicSt3_Tg0_5.Image, CInt((ch_Teki1_1_Px(i) + (2.1 * ch_Teki1_1_Rt1_10(i)))), (ch_Teki1_1_Py(i) - 15 + 60 + 128), 30, 30)
                            g.DrawImage(PicSt3_Tg0_5.Image, CInt((ch_Teki1_1_Px(i) + (3.1 * ch_Teki1_1_Rt1_10(i)))), (ch_Teki1_1_Py(i) - 15 + 60 + 160), 30, 30)
                            g.DrawImage(PicSt3_Tg0_5.Image, CInt((ch_Teki1_1_Px(i) + (4.3 * ch_Teki1_1_Rt1_10(i)))), (ch_Teki1_1_Py(i) - 15 + 60 + 192), 30, 30)

                            ' The end piece shares the last link's y of Py+237. Its shift is
                            ' 4.6*Rt1_10, minus 10 because the image is 50 px wide rather than 30.
                            g.DrawImage(PicSt3_Tg0_0.Image, CInt((ch_Teki1_1_Px(i) - 10 + (4.6 * ch_Teki1_1_Rt1_10(i)))), (ch_Teki1_1_Py(i) - 15 + 60 + 192), 50, 60)
                            g.DrawImage(PicSt3_Tg0_1.Image, (ch_Teki1_1_Px(i) - 7), (ch_Teki1_1_Py(i) - 15 - 74), 44, 120)
                            g.DrawImage(PicSt3_Tg0_0.Image, (ch_Teki1_1_Px(i) - 10), (ch_Teki1_1_Py(i) - 15), 50, 60)
                            g.DrawImage(PicSt3_Tg0_0.Image, CInt((ch_Teki1_1_Px(i) - 10 - 25 - (0.7 * ch_Teki1_1_Rt1_2(i)))), (ch_Teki1_1_Py(i) - 15 - 22), 50, 60)
                            g.DrawImage(PicSt3_Tg0_0.Image, CInt((ch_Teki1_1_Px(i) - 10 + 25 + (0.7 * ch_Teki1_1_Rt1_2(i)))), (ch_Teki1_1_Py(i) - 15 - 22), 50, 60)
                            g.DrawImage(PicSt3_Tg0_3.Image, CInt((ch_Teki1_1_Px(i) - 10 - 25 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (0.4 * ch_Teki1_1_Rt1_3(i)) - (1.5 * ch_Teki1_1_Rt1_4(i)))), (ch_Teki1_1_Py(i) - 15 - 22 - 30 - 80), 50, 120)
                            g.DrawImage(PicSt3_Tg0_3.Image, CInt((ch_Teki1_1_Px(i) - 10 + 25 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (0.4 * ch_Teki1_1_Rt1_3(i)) + (1.5 * ch_Teki1_1_Rt1_4(i)))), (ch_Teki1_1_Py(i) - 15 - 22 - 30 - 80), 50, 120)

                            ' Six 50x240 blades, three per side, each turn about their own
                            ' top-centre, 25 px right of their x at their top y. The left angles
                            ' are 2, 4 and 6 times Rt1_3 and the right angles are the negatives,
                            ' so the fans mirror each other; Rt1_3 = 5 gives 10, 20 and 30
                            ' degrees. On the y-down screen a positive angle swings a blade's
                            ' lower end left, so both fans open outward.
                            Dim matrix1 As Matrix = New Matrix()
                            matrix1.RotateAt(2 * ch_Teki1_1_Rt1_3(i), (New Point((ch_Teki1_1_Px(i) - 45 - 60 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (0.4 * ch_Teki1_1_Rt1_3(i)) + 35 + 25), (ch_Teki1_1_Py(i) - 15 - 22 - 30 + 18))))
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = matrix1
                            ' Each blade has its own Graphics and Matrix, so one blade's angle
                            ' never carries into the next blade's draw.
                            g1.DrawImage(PicSt3_Tg0_4.Image, CInt((ch_Teki1_1_Px(i) - 45 - 60 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (0.4 * ch_Teki1_1_Rt1_3(i)) + 35)), (ch_Teki1_1_Py(i) - 15 - 22 - 30 + 18), 50, 240)

                            Dim matrix2 As Matrix = New Matrix()
                            matrix2.RotateAt(4 * ch_Teki1_1_Rt1_3(i), (New Point((ch_Teki1_1_Px(i) - 45 - 60 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (0.4 * ch_Teki1_1_Rt1_3(i)) + 35 + 25), (ch_Teki1_1_Py(i) - 15 - 22 - 30 + 18))))
                            Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                            g2.Transform = matrix2
                            g2.DrawImage(PicSt3_Tg0_4.Image, CInt((ch_Teki1_1_Px(i) - 45 - 60 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (0.4 * ch_Teki1_1_Rt1_3(i)) + 35)), (ch_Teki1_1_Py(i) - 15 - 22 - 30 + 18), 50, 240)

                            Dim matrix3 As Matrix = New Matrix()
                            matrix3.RotateAt(6 * ch_Teki1_1_Rt1_3(i), (New Point((ch_Teki1_1_Px(i) - 45 - 60 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (0.4 * ch_Teki1_1_Rt1_3(i)) + 35 + 25), (ch_Teki1_1_Py(i) - 15 - 22 - 30 + 18))))
                            Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                            g3.Transform = matrix3
                            g3.DrawImage(PicSt3_Tg0_4.Image, CInt((ch_Teki1_1_Px(i) - 45 - 60 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (0.4 * ch_Teki1_1_Rt1_3(i)) + 35)), (ch_Teki1_1_Py(i) - 15 - 22 - 30 + 18), 50, 240)

                            Dim matrix4 As Matrix = New Matrix()
                            matrix4.RotateAt(-2 * ch_Teki1_1_Rt1_3(i), (New Point((ch_Teki1_1_Px(i) - 45 + 60 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (0.4 * ch_Teki1_1_Rt1_3(i)) + 35 + 25), (ch_Teki1_1_Py(i) - 15 - 22 - 30 + 18))))
                            Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                            g4.Transform = matrix4
                            g4.DrawImage(PicSt3_Tg0_4.Image, CInt((ch_Teki1_1_Px(i) - 45 + 60 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (0.4 * ch_Teki1_1_Rt1_3(i)) + 35)), (ch_Teki1_1_Py(i) - 15 - 22 - 30 + 18), 50, 240)

                            Dim matrix5 As Matrix = New Matrix()
                            matrix5.RotateAt(-4 * ch_Teki1_1_Rt1_3(i), (New Point((ch_Teki1_1_Px(i) - 45 + 60 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (0.4 * ch_Teki1_1_Rt1_3(i)) + 35 + 25), (ch_Teki1_1_Py(i) - 15 - 22 - 30 + 18))))
                            Dim g5 As Graphics = Graphics.FromImage(CanvasWork)
                            g5.Transform = matrix5
                            g5.DrawImage(PicSt3_Tg0_4.Image, CInt((ch_Teki1_1_Px(i) - 45 + 60 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (0.4 * ch_Teki1_1_Rt1_3(i)) + 35)), (ch_Teki1_1_Py(i) - 15 - 22 - 30 + 18), 50, 240)

                            Dim matrix6 As Matrix = New Matrix()
                            matrix6.RotateAt(-6 * ch_Teki1_1_Rt1_3(i), (New Point((ch_Teki1_1_Px(i) - 45 + 60 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (0.4 * ch_Teki1_1_Rt1_3(i)) + 35 + 25), (ch_Teki1_1_Py(i) - 15 - 22 - 30 + 18))))
                            Dim g6 As Graphics = Graphics.FromImage(CanvasWork)
                            g6.Transform = matrix6
                            g6.DrawImage(PicSt3_Tg0_4.Image, CInt((ch_Teki1_1_Px(i) - 45 + 60 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (0.4 * ch_Teki1_1_Rt1_3(i)) + 35)), (ch_Teki1_1_Py(i) - 15 - 22 - 30 + 18), 50, 240)

                            ' The 120x60 caps are drawn with the untransformed g after the blades.
                            ' Their centres, at x+60, match the blades' pivot x, and their tops
                            ' are 18 px above the pivot, so they cover the pivot ends.
                            g.DrawImage(PicSt3_Tg0_2.Image, CInt((ch_Teki1_1_Px(i) - 45 - 60 - (0.7 * ch_Teki1_1_Rt1_2(i)) - (0.4 * ch_Teki1_1_Rt1_3(i)))), (ch_Teki1_1_Py(i) - 15 - 22 - 30), 120, 60)
                            g.DrawImage(PicSt3_Tg0_2.Image, CInt((ch_Teki1_1_Px(i) - 45 + 60 + (0.7 * ch_Teki1_1_Rt1_2(i)) + (0.4 * ch_Teki1_1_Rt1_3(i)))), (ch_Teki1_1_Py(i) - 15 - 22 - 30), 120, 60)

                            ' All twelve transform objects are released only after the last draw
                            ' of the range.
                            matrix1.Dispose()
                            g1.Dispose()
                            matrix2.Dispose()
                            g2.Dispose()
                            matrix3.Dispose()
                            g3.Dispose()
                            matrix4.Dispose()
                            g4.Dispose()
                            matrix5.Dispose()
                            g5.Dispose()
                            matrix6.Dispose()
                            g6.Dispose()
                        End If
                        ' Index 56 is drawn by Display_Ptn_Teki_56_No3 with the same canvas and
                        ' index. Indices 15 to 24, 37 to 39 and 55 match no branch and draw
                        ' nothing here.
                        If (i = 56) Then
                            If (m_Back_No = 3) Then
                                Teki1_1_Kaihei2_8(i)
                                Display_Ptn_Teki_56_No3(CanvasWork, i)
                            End If
                        End If

                    End If

                    ' Drawing above needs BonBon = 0 and this branch needs BonBon > 0, so a
                    ' negative BonBon is neither drawn nor counted.
                    If (ch_Teki1_1_BonBon(i) > 0) Then
                        ch_Teki1_1_Dx(i) = 0
                        ch_Teki1_1_Dy(i) = 0
                        ' The counter rises by one per call, so a counter starting from 0 reaches
                        ' the 22 threshold on the 22nd call.
                        ch_Teki1_1_BonBon_Cnt(i) += 1
                        If (ch_Teki1_1_BonBon_Cnt(i) >= 22) Then
                            ' The entry is parked at Px 3550. The / operator yields a Double in
                            ' VB, so the Py value is converted on assignment to the array's
                            ' element type.
                            ch_Teki1_1_Px(i) = 3550
                            ch_Teki1_1_Py(i) = (Field_Width - 30) / 2 + WG
                            ' Only indices 0 to 9 have Mrt1_1 and Mr1_1 zeroed, so the 0 to 5
                            ' range next draws at its base angle of -90 unless Mr1_1 is changed.
                            If (m_Back_No >= 1 And m_Back_No <= 7) Then
                                If (i >= 0 And i <= 9) Then
                                    ch_Teki1_1_Mrt1_1(i) = 0
                                    ch_Teki1_1_Mr1_1(i) = 0
                                End If
                            End If

                            ' The counter is left at 23, above the 22 threshold, rather than set
                            ' back to zero.
                            ch_Teki1_1_BonBon_Cnt(i) = 23
                            ch_Teki1_1_BonBon(i) = 0
                            ch_Teki1_1_Active(i) = 0
                            ' The score grows with the index: 32 + 2*(2+i), multiplied by
                            ' m_Jiki_No and m_Back_No. With i = 0, m_Jiki_No = 1 and m_Back_No = 3
                            ' that is 36*1*3 = 108; i = 56 gives 148*3 = 444 for each unit of
                            ' m_Jiki_No.
                            m_Score += (32 + 2 * (2 + i)) * m_Jiki_No * m_Back_No     '西暦 2006/05/23
                            m_Gekituisuu += 1
                        End If
                    End If

                End If
            Next

        End If


        End Using
    End Sub

#End Region


End Class
