' Draws the 57 enemy slots for backdrop 1 onto a work bitmap, and runs the destruction countdown
' for slots that have been hit. One loop walks indices 0 to 56, and fixed index ranges pick a
' sprite layout. Each layout reads the shared per-index arrays for position, rotation angle,
' spread and flame length. Before drawing, every range except indices 0 to 8 first calls a
' Teki1_1_Kaihei2 routine for the index, and index 56 hands its drawing to
' Display_Ptn_Teki_56_No1. A slot with a positive BonBon value is not drawn; once its counter
' reaches 22 it is moved, deactivated and scored, and m_Gekituisuu is incremented.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints onto CanvasWork in place. Each part opens a Graphics that is disposed within the same
    ''' block, so nothing here keeps the bitmap open after return. Slots are drawn in ascending
    ''' index order, so a higher index covers a lower one where they overlap.
    ''' </summary>
    Public Sub DisplayTeki_0_56_St1(ByVal CanvasWork As Bitmap)

        ' All drawing and all countdown work sit behind this test, so for any other backdrop the
        ' call does nothing at all.
        If m_Back_No = 1 Then

            Dim i As Integer

            ' The bounds are inclusive, giving 57 slots, so every ch_Teki1_1_ array read here
            ' needs at least 57 elements. Indices 50 to 55 match no drawing range, but they still
            ' take part in the countdown below while active.
            For i = 0 To 56
                ' Inactive slots are skipped entirely, countdown included.
                If ch_Teki1_1_Active(i) = 1 Then
                    ' A BonBon of 0 draws the sprite. A positive value skips drawing and runs the
                    ' countdown below. A negative value does neither.
                    If ch_Teki1_1_BonBon(i) = 0 Then

                        '［戦艦１］
                        If i >= 0 And i <= 8 Then
                            If m_Back_No = 1 Then
                                Dim ptf As New Drawing2D.Matrix
                                ' RotateAt takes degrees about (Px+15, Py+15), which is the axis
                                ' the whole layout is built around. With ch_Teki1_1_Mr1_1 = 0 the
                                ' sprite turns -90 degrees; with Mr1_1 = 30 it turns -60.
                                ptf.RotateAt(-90 + ch_Teki1_1_Mr1_1(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                                ' FromImage draws straight into CanvasWork, and the transform set
                                ' next applies only to this Graphics, not to later ones.
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.Transform = ptf
                                ' The flame strip takes the 36x40 pixel top-left region of the
                                ' source image and stretches it into a 36-wide box that is 5 px
                                ' tall per step of ch_Teki1_1_BkfCnt1_1. The top moves up by the
                                ' same amount, so the bottom stays at Py+5; for BkfCnt = 3 the box
                                ' spans Py-10 to Py+5. The body drawn next at Py-5 covers the
                                ' join.
                                g.DrawImage(PicZak1_1_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 3, ch_Teki1_1_Py(i) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(i)), New Size(3 + 30 + 3, 5 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(36, 40)), GraphicsUnit.Pixel)
                                ' The body is 40x40 from (Px-5, Py-5), so its centre is exactly
                                ' the rotation pivot (Px+15, Py+15).
                                g.DrawImage(PicZak1_1.Image, ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5, 40, 40)
                                ' Both objects are released every frame, and a new pair is built
                                ' on the next call.
                                g.Dispose() : ptf.Dispose()
                            End If
                        End If
                        '［戦艦２］
                        If i >= 9 And i <= 11 Then
                            If m_Back_No = 1 Then
                                ' This is called before the matrix and offsets are read from the
                                ' arrays, so any values it writes into them show up in this same
                                ' frame.
                                Teki1_1_Kaihei2_3(i)
                                Dim ptf As New Drawing2D.Matrix
                                ' The pivot matches the first range, but with a 180-degree base,
                                ' so Mr1_1 = 0 draws this layout upside down relative to its
                                ' bitmaps.
                                ptf.RotateAt(180 + ch_Teki1_1_Mr1_1(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.Transform = ptf
                                g.DrawImage(PicZak1_1_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 3, ch_Teki1_1_Py(i) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(i)), New Size(3 + 30 + 3, 5 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(36, 40)), GraphicsUnit.Pixel)
                                g.DrawImage(PicZak1_1.Image, ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5, 40, 40)
                                ' This is the left side piece's flame. The +7 centres the 36-wide
                                ' strip under the 50-wide piece, so both centres land at
                                ' Px-10-0.7*Rt1_2. CType to Integer rounds to nearest with ties to
                                ' even: with Px = 100 and Rt1_2 = 5 the x is 68.5, which becomes
                                ' 68. The strip's bottom sits 10 px below the piece's top, and the
                                ' strip grows upward 10 px per BkfCnt1_1 step.
                                g.DrawImage(PicZak2_1_Bkf00.Image, CType(ch_Teki1_1_Px(i) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(i) + 7, Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i) + 10 - 10 * ch_Teki1_1_BkfCnt1_1(i), Integer), 3 + 30 + 3, 10 * ch_Teki1_1_BkfCnt1_1(i))
                                ' The left side piece is 50x60. Each unit of ch_Teki1_1_Rt1_2
                                ' pushes it 0.7 px outward, and each unit of ch_Teki1_1_Rt1_3
                                ' lifts it 2.8 px.
                                g.DrawImage(PicZak2_1.Image, CType(ch_Teki1_1_Px(i) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(i), Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i), Integer), 50, 60)
                                g.DrawImage(PicZak2_1_Bkf00.Image, CType(ch_Teki1_1_Px(i) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(i) + 7, Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i) + 10 - 10 * ch_Teki1_1_BkfCnt1_1(i), Integer), 3 + 30 + 3, 10 * ch_Teki1_1_BkfCnt1_1(i))
                                ' The right piece mirrors the left about x = Px+15: its centre is
                                ' Px+40+0.7*Rt1_2, against the left's Px-10-0.7*Rt1_2, so raising
                                ' Rt1_2 spreads both pieces apart symmetrically.
                                g.DrawImage(PicZak2_1.Image, CType(ch_Teki1_1_Px(i) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(i), Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i), Integer), 50, 60)
                                ptf.Dispose()
                                g.Dispose()
                            End If
                        End If
                        '［戦艦３］
                        If i >= 12 And i <= 14 Then
                            If m_Back_No = 1 Then
                                ' These parts, their order and their offsets are the same as in
                                ' the 9 to 11 range; the two ranges differ only in which indices
                                ' they cover.
                                Teki1_1_Kaihei2_3(i)
                                Dim ptf As New Drawing2D.Matrix
                                ptf.RotateAt(180 + ch_Teki1_1_Mr1_1(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.Transform = ptf
                                g.DrawImage(PicZak1_1_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 3, ch_Teki1_1_Py(i) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(i)), New Size(3 + 30 + 3, 5 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(36, 40)), GraphicsUnit.Pixel)
                                g.DrawImage(PicZak1_1.Image, ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5, 40, 40)
                                g.DrawImage(PicZak2_1_Bkf00.Image, CType(ch_Teki1_1_Px(i) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(i) + 7, Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i) + 10 - 10 * ch_Teki1_1_BkfCnt1_1(i), Integer), 3 + 30 + 3, 10 * ch_Teki1_1_BkfCnt1_1(i))
                                g.DrawImage(PicZak2_1.Image, CType(ch_Teki1_1_Px(i) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(i), Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i), Integer), 50, 60)
                                g.DrawImage(PicZak2_1_Bkf00.Image, CType(ch_Teki1_1_Px(i) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(i) + 7, Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i) + 10 - 10 * ch_Teki1_1_BkfCnt1_1(i), Integer), 3 + 30 + 3, 10 * ch_Teki1_1_BkfCnt1_1(i))
                                g.DrawImage(PicZak2_1.Image, CType(ch_Teki1_1_Px(i) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(i), Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i), Integer), 50, 60)
                                ptf.Dispose()
                                g.Dispose()
                            End If
                        End If
                        '［戦艦４］
                        If i >= 15 And i <= 18 Then
                            If m_Back_No = 1 Then
                                Teki1_1_Kaihei2_3(i)
                                Dim ptf As New Drawing2D.Matrix
                                ' A 0-degree RotateAt gives an identity transform, so this layout
                                ' never turns, whatever ch_Teki1_1_Mr1_1 holds.
                                ptf.RotateAt(0, New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.Transform = ptf
                                ' These two 20x60 pieces are drawn first so the body and side
                                ' pieces cover them. Their centres, at Px+3 and Px+27, sit 12 px
                                ' either side of the Px+15 axis, and their top edge is at Py+24.
                                g.DrawImage(PicZak3_1.Image, ch_Teki1_1_Px(i) + 5 - 10 - 2, ch_Teki1_1_Py(i) - 5 + 29, 20, 60)
                                g.DrawImage(PicZak3_1.Image, ch_Teki1_1_Px(i) + 5 + 10 + 2, ch_Teki1_1_Py(i) - 5 + 29, 20, 60)
                                ' From here on the parts match the 9 to 14 layout, drawn without
                                ' rotation.
                                g.DrawImage(PicZak1_1_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 3, ch_Teki1_1_Py(i) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(i)), New Size(3 + 30 + 3, 5 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(36, 40)), GraphicsUnit.Pixel)
                                g.DrawImage(PicZak1_1.Image, ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5, 40, 40)
                                g.DrawImage(PicZak2_1_Bkf00.Image, CType(ch_Teki1_1_Px(i) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(i) + 7, Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i) + 10 - 10 * ch_Teki1_1_BkfCnt1_1(i), Integer), 3 + 30 + 3, 10 * ch_Teki1_1_BkfCnt1_1(i))
                                g.DrawImage(PicZak2_1.Image, CType(ch_Teki1_1_Px(i) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(i), Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i), Integer), 50, 60)
                                g.DrawImage(PicZak2_1_Bkf00.Image, CType(ch_Teki1_1_Px(i) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(i) + 7, Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i) + 10 - 10 * ch_Teki1_1_BkfCnt1_1(i), Integer), 3 + 30 + 3, 10 * ch_Teki1_1_BkfCnt1_1(i))
                                g.DrawImage(PicZak2_1.Image, CType(ch_Teki1_1_Px(i) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(i), Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i), Integer), 50, 60)
                                ptf.Dispose()
                                g.Dispose()
                            End If
                        End If

                        '［戦艦５］初期蟹。
                        If i >= 19 And i <= 22 Then
                            ' Drawing below goes back to front: Tg0_1, flames,
                            ' Tg0_0, Tg0_3 and Tg0_4, Tg0_7, Bkf01 flames, Tg0_5, lower Tg0_6,
                            ' Tg0_2, upper Tg0_6, upper Tg0_5. Moving a block changes what covers
                            ' what.
                            If m_Back_No = 1 Then
                                ' Unlike the earlier ranges, this calls Teki1_1_Kaihei2_5, and it
                                ' does so before any coordinate is read.
                                Teki1_1_Kaihei2_5(i)
                                Dim g As Graphics
                                ' Before each plain draw, g is disposed and reopened. A fresh
                                ' Graphics has an identity transform, so those parts stay
                                ' unrotated. Each rotated part gets its own Graphics (g1 to g14),
                                ' and these stay open until the end of the block.
                                g = Graphics.FromImage(CanvasWork)
                                ' The three Tg0_1 pieces are one centred on Px+15, plus a pair 32
                                ' px lower whose centres move apart by 0.3 px per unit of
                                ' ch_Teki1_1_Rt1_2.
                                g.DrawImage(PicSt1_Tg0_1.Image, ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 10 + 31, 50, 60)
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicSt1_Tg0_1.Image, CType(ch_Teki1_1_Px(i) - 10 - 25 - 0.3 * ch_Teki1_1_Rt1_2(i), Integer), ch_Teki1_1_Py(i) - 10 + 31 + 32, 50, 60)
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicSt1_Tg0_1.Image, CType(ch_Teki1_1_Px(i) - 10 + 25 + 0.3 * ch_Teki1_1_Rt1_2(i), Integer), ch_Teki1_1_Py(i) - 10 + 31 + 32, 50, 60)

                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                ' Two stacked flames sit under the core. The Ef00 strip is 20 wide
                                ' and grows 36 px per BkfCnt1_1 step; the Bkf00 strip is 22 wide
                                ' and grows 6 px per step. Both keep their bottom at Py+2 and
                                ' share the centre line x = Px+15, and the shorter one is drawn
                                ' over the longer one's base.
                                g.DrawImage(PicSt1_Tg0_0_Bkf00_Ef00.Image, ch_Teki1_1_Px(i) + 5, ch_Teki1_1_Py(i) - 10 + 12 - 3 * 12 * ch_Teki1_1_BkfCnt1_1(i), 20, 3 * 12 * ch_Teki1_1_BkfCnt1_1(i))
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicSt1_Tg0_0_Bkf00.Image, ch_Teki1_1_Px(i) + 4, ch_Teki1_1_Py(i) - 10 + 12 - 1 * 6 * ch_Teki1_1_BkfCnt1_1(i), 22, 1 * 6 * ch_Teki1_1_BkfCnt1_1(i))
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                ' The core is 50x50 and centred on (Px+15, Py+15); its span of
                                ' Py-10 to Py+40 hides the bottoms of both flames.
                                g.DrawImage(PicSt1_Tg0_0.Image, ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 10, 50, 50)

                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                ' Tg0_3 and Tg0_4 mirror each other about x = Px+15, with centres
                                ' at Px-15-k and Px+45+k, where k = 1.2*Rt1_2 + 6.3*Rt1_3. With
                                ' Rt1_2 = 0 and Rt1_3 = 2, k is 12.6, so the left x of Px-57.6
                                ' rounds to Px-58.
                                g.DrawImage(PicSt1_Tg0_3.Image, CType(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i) - 6.3 * ch_Teki1_1_Rt1_3(i), Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29, 60, 50)
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicSt1_Tg0_4.Image, CType(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i) + 6.3 * ch_Teki1_1_Rt1_3(i), Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29, 60, 50)

                                '先端だけ。
                                Dim ptf As New Drawing2D.Matrix
                                ' The pivot is the horizontal centre of the 24-wide Tg0_7 and 12
                                ' px below its top, so the tip swings about that point by 3
                                ' degrees per unit of ch_Teki1_1_Rt1_5. The extra 3.5*Rt1_3 places
                                ' this column further out than Tg0_3.
                                ptf.RotateAt(3 * ch_Teki1_1_Rt1_5(i), New Point(CType(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i) - 6.3 * ch_Teki1_1_Rt1_3(i) - 3.5 * ch_Teki1_1_Rt1_3(i) + 18 + 12, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 96 + 12))
                                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                                g2.Transform = ptf
                                g2.DrawImage(PicSt1_Tg0_7.Image, CType(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i) - 6.3 * ch_Teki1_1_Rt1_3(i) - 3.5 * ch_Teki1_1_Rt1_3(i) + 18, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 96, 6 + 10 + 8, 6 + 12 + 156)

                                '先端だけ。
                                Dim ptf2 As New Drawing2D.Matrix
                                ' The right tip uses the negated angle about its own mirrored
                                ' pivot, so one Rt1_5 value bends the two tips in opposite
                                ' directions.
                                ptf2.RotateAt(-3 * ch_Teki1_1_Rt1_5(i), New Point(CType(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i) + 6.3 * ch_Teki1_1_Rt1_3(i) + 3.5 * ch_Teki1_1_Rt1_3(i) + 18 + 12, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 96 + 12))
                                Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                                g3.Transform = ptf2
                                g3.DrawImage(PicSt1_Tg0_7.Image, CType(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i) + 6.3 * ch_Teki1_1_Rt1_3(i) + 3.5 * ch_Teki1_1_Rt1_3(i) + 18, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 96, 6 + 10 + 8, 6 + 12 + 156)

                                '中継砲台かも_下地ふち。
                                Dim ptf3 As New Drawing2D.Matrix
                                ' Three Bkf01 flames per side fan out at fixed angles: 9, -20 and
                                ' -9 degrees on the left, mirrored as -9, 20 and 9 on the right.
                                ' Each pivot lies on its flame's vertical centre line, 72 px below
                                ' the flame's bottom at Py-12. The zero coefficient on BkfCnt1_1
                                ' keeps the pivot fixed while the flame grows 11 px per step.
                                ptf3.RotateAt(9, New Point(CType(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i) - 6.3 * ch_Teki1_1_Rt1_3(i) - 3.5 * ch_Teki1_1_Rt1_3(i) + 22 + 5 + 8, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 27 - 0 * ch_Teki1_1_BkfCnt1_1(i) + 72))
                                Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                                g4.Transform = ptf3
                                ' Each flame is 16 wide and 11*BkfCnt1_1 tall, anchored at its
                                ' bottom edge.
                                g4.DrawImage(PicSt1_Tg0_5_Bkf01.Image, CType(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i) - 6.3 * ch_Teki1_1_Rt1_3(i) - 3.5 * ch_Teki1_1_Rt1_3(i) + 5 + 22, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 27 - 11 * ch_Teki1_1_BkfCnt1_1(i), 16, 11 * ch_Teki1_1_BkfCnt1_1(i))

                                Dim ptf4 As New Drawing2D.Matrix
                                ptf4.RotateAt(-20, New Point(CType(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i) - 6.3 * ch_Teki1_1_Rt1_3(i) - 3.5 * ch_Teki1_1_Rt1_3(i) + 22 + 11 + 8, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 27 - 0 * ch_Teki1_1_BkfCnt1_1(i) + 72))
                                Dim g5 As Graphics = Graphics.FromImage(CanvasWork)
                                g5.Transform = ptf4
                                g5.DrawImage(PicSt1_Tg0_5_Bkf01.Image, CType(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i) - 6.3 * ch_Teki1_1_Rt1_3(i) - 3.5 * ch_Teki1_1_Rt1_3(i) + 11 + 22, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 27 - 11 * ch_Teki1_1_BkfCnt1_1(i), 16, 11 * ch_Teki1_1_BkfCnt1_1(i))

                                Dim ptf5 As New Drawing2D.Matrix
                                ptf5.RotateAt(-9, New Point(CType(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i) - 6.3 * ch_Teki1_1_Rt1_3(i) - 3.5 * ch_Teki1_1_Rt1_3(i) + 22 + 5 + 8, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 27 - 0 * ch_Teki1_1_BkfCnt1_1(i) + 72))
                                Dim g9 As Graphics = Graphics.FromImage(CanvasWork)
                                g9.Transform = ptf5
                                g9.DrawImage(PicSt1_Tg0_5_Bkf01.Image, CType(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i) - 6.3 * ch_Teki1_1_Rt1_3(i) - 3.5 * ch_Teki1_1_Rt1_3(i) + 5 + 22, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 27 - 11 * ch_Teki1_1_BkfCnt1_1(i), 16, 11 * ch_Teki1_1_BkfCnt1_1(i))

                                '▲硬い棒1。中央、底.
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                ' This unrotated centre flame is 32 wide. It shares its centre
                                ' line with the Tg0_5 drawn next (both at the column base plus 30)
                                ' and ends at Py-12, so Tg0_5, which starts at Py-39, covers its
                                ' base.
                                g.DrawImage(PicSt1_Tg0_5_Bkf00.Image, CType(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i) - 6.3 * ch_Teki1_1_Rt1_3(i) - 3.5 * ch_Teki1_1_Rt1_3(i) + 14, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 27 - 11 * ch_Teki1_1_BkfCnt1_1(i), 32, 11 * ch_Teki1_1_BkfCnt1_1(i))
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicSt1_Tg0_5.Image, CType(ch_Teki1_1_Px(i) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(i) - 6.3 * ch_Teki1_1_Rt1_3(i) - 3.5 * ch_Teki1_1_Rt1_3(i), Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24, 60, 120)

                                '▲右硬い棒1。中央、底.
                                Dim ptf6 As New Drawing2D.Matrix
                                ' The right column repeats the left column's flames and bar with
                                ' mirrored offsets, and its three rotated flames are drawn in the
                                ' order -9, 20, 9 degrees.
                                ptf6.RotateAt(-9, New Point(CType(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i) + 6.3 * ch_Teki1_1_Rt1_3(i) + 3.5 * ch_Teki1_1_Rt1_3(i) + 22 - 5 + 8, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 27 - 0 * ch_Teki1_1_BkfCnt1_1(i) + 72))
                                Dim g6 As Graphics = Graphics.FromImage(CanvasWork)
                                g6.Transform = ptf6
                                g6.DrawImage(PicSt1_Tg0_5_Bkf01.Image, CType(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i) + 6.3 * ch_Teki1_1_Rt1_3(i) + 3.5 * ch_Teki1_1_Rt1_3(i) - 5 + 22, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 27 - 11 * ch_Teki1_1_BkfCnt1_1(i), 16, 11 * ch_Teki1_1_BkfCnt1_1(i))

                                Dim ptf1 As New Drawing2D.Matrix
                                ptf1.RotateAt(20, New Point(CType(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i) + 6.3 * ch_Teki1_1_Rt1_3(i) + 3.5 * ch_Teki1_1_Rt1_3(i) + 22 - 11 + 8, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 27 - 0 * ch_Teki1_1_BkfCnt1_1(i) + 72))
                                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                                g1.Transform = ptf1
                                g1.DrawImage(PicSt1_Tg0_5_Bkf01.Image, CType(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i) + 6.3 * ch_Teki1_1_Rt1_3(i) + 3.5 * ch_Teki1_1_Rt1_3(i) + 22 - 11, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 27 - 11 * ch_Teki1_1_BkfCnt1_1(i), 16, 11 * ch_Teki1_1_BkfCnt1_1(i))

                                Dim ptf7 As New Drawing2D.Matrix
                                ptf7.RotateAt(+9, New Point(CType(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i) + 6.3 * ch_Teki1_1_Rt1_3(i) + 3.5 * ch_Teki1_1_Rt1_3(i) + 22 - 5 + 8, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 27 - 0 * ch_Teki1_1_BkfCnt1_1(i) + 72))
                                Dim g7 As Graphics = Graphics.FromImage(CanvasWork)
                                g7.Transform = ptf7
                                g7.DrawImage(PicSt1_Tg0_5_Bkf01.Image, CType(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i) + 6.3 * ch_Teki1_1_Rt1_3(i) + 3.5 * ch_Teki1_1_Rt1_3(i) - 5 + 22, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 27 - 11 * ch_Teki1_1_BkfCnt1_1(i), 16, 11 * ch_Teki1_1_BkfCnt1_1(i))

                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicSt1_Tg0_5_Bkf00.Image, CType(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i) + 6.3 * ch_Teki1_1_Rt1_3(i) + 3.5 * ch_Teki1_1_Rt1_3(i) + 14, Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24 + 27 - 11 * ch_Teki1_1_BkfCnt1_1(i), 32, 11 * ch_Teki1_1_BkfCnt1_1(i))
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicSt1_Tg0_5.Image, CType(ch_Teki1_1_Px(i) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(i) + 6.3 * ch_Teki1_1_Rt1_3(i) + 3.5 * ch_Teki1_1_Rt1_3(i), Integer), ch_Teki1_1_Py(i) - 10 - 34 + 29 - 24, 60, 120)

                                Dim ptf10 As New Drawing2D.Matrix
                                ' In this lower-left group, the flame pair turns by -1.6 degrees
                                ' per unit of ch_Teki1_1_Rt1_4 about a point on their shared
                                ' centre line at their bottom edge, Py-29. The Tg0_6 bar turns
                                ' faster, at -3 degrees per unit, so with Rt1_4 = 5 the flames
                                ' turn -8 degrees and the bar -15.
                                ptf10.RotateAt(-1.6 * ch_Teki1_1_Rt1_4(i), New Point(CType(ch_Teki1_1_Px(i) - 25 - 40 - 1.2 * ch_Teki1_1_Rt1_2(i) + 2 + 15 + 4 + 2 + 11, Integer), ch_Teki1_1_Py(i) - 10 - 34 - 170 + 185))
                                Dim g10 As Graphics = Graphics.FromImage(CanvasWork)
                                g10.Transform = ptf10
                                g10.DrawImage(PicSt1_Tg0_0_Bkf00_Ef00.Image, CType(ch_Teki1_1_Px(i) - 25 - 40 - 1.2 * ch_Teki1_1_Rt1_2(i) + 2 + 15 + 4 + 2 + 1, Integer), ch_Teki1_1_Py(i) - 10 - 34 - 170 + 185 - 3 * 12 * ch_Teki1_1_BkfCnt1_1(i), 20, 3 * 12 * ch_Teki1_1_BkfCnt1_1(i))
                                ' The layering matches the core flames: the long Ef00 strip goes
                                ' first, then the shorter Bkf00 strip, which grows 8 px per step
                                ' here.
                                g10.DrawImage(PicSt1_Tg0_0_Bkf00.Image, CType(ch_Teki1_1_Px(i) - 25 - 40 - 1.2 * ch_Teki1_1_Rt1_2(i) + 2 + 15 + 4 + 2, Integer), ch_Teki1_1_Py(i) - 10 - 34 - 170 + 185 - 1 * 8 * ch_Teki1_1_BkfCnt1_1(i), 22, 1 * 8 * ch_Teki1_1_BkfCnt1_1(i))

                                Dim ptf10_2 As New Drawing2D.Matrix
                                ptf10_2.RotateAt(-3 * ch_Teki1_1_Rt1_4(i), New Point(CType(ch_Teki1_1_Px(i) - 25 - 40 - 1.2 * ch_Teki1_1_Rt1_2(i) + 2 + 15, Integer), ch_Teki1_1_Py(i) - 10 - 34 - 170 + 185))
                                Dim g10_2 As Graphics = Graphics.FromImage(CanvasWork)
                                g10_2.Transform = ptf10_2
                                ' The bar is 30x200 and its pivot is its own centre line at 185 px
                                ' below its top, so it swings about a point 15 px above its
                                ' bottom.
                                g10_2.DrawImage(PicSt1_Tg0_6.Image, CType(ch_Teki1_1_Px(i) - 25 - 40 - 1.2 * ch_Teki1_1_Rt1_2(i) + 2, Integer), ch_Teki1_1_Py(i) - 10 - 34 - 170, 30, 200)

                                Dim ptf11 As New Drawing2D.Matrix
                                ' The lower-right group turns by the positive angles. Its x
                                ' offsets use their own constants rather than a reflection of the
                                ' left ones, so moving one side does not move the other.
                                ptf11.RotateAt(1.6 * ch_Teki1_1_Rt1_4(i), New Point(CType(ch_Teki1_1_Px(i) - 25 + 40 + 1.2 * ch_Teki1_1_Rt1_2(i) + 80 - 32 + 15 + 4 - 31 + 11, Integer), ch_Teki1_1_Py(i) - 10 - 34 - 170 + 185))
                                Dim g11 As Graphics = Graphics.FromImage(CanvasWork)
                                g11.Transform = ptf11
                                g11.DrawImage(PicSt1_Tg0_0_Bkf00_Ef00.Image, CType(ch_Teki1_1_Px(i) - 25 + 40 + 1.2 * ch_Teki1_1_Rt1_2(i) + 80 - 32 + 15 + 4 - 31 + 1, Integer), ch_Teki1_1_Py(i) - 10 - 34 - 170 + 185 - 3 * 12 * ch_Teki1_1_BkfCnt1_1(i), 20, 3 * 12 * ch_Teki1_1_BkfCnt1_1(i))
                                g11.DrawImage(PicSt1_Tg0_0_Bkf00.Image, CType(ch_Teki1_1_Px(i) - 25 + 40 + 1.2 * ch_Teki1_1_Rt1_2(i) + 80 - 32 + 15 + 4 - 31, Integer), ch_Teki1_1_Py(i) - 10 - 34 - 170 + 185 - 1 * 8 * ch_Teki1_1_BkfCnt1_1(i), 22, 1 * 8 * ch_Teki1_1_BkfCnt1_1(i))

                                Dim ptf12 As New Drawing2D.Matrix
                                ptf12.RotateAt(3 * ch_Teki1_1_Rt1_4(i), New Point(CType(ch_Teki1_1_Px(i) - 25 + 40 + 1.2 * ch_Teki1_1_Rt1_2(i) + 80 - 32 + 15, Integer), ch_Teki1_1_Py(i) - 10 - 34 - 170 + 185))
                                Dim g12 As Graphics = Graphics.FromImage(CanvasWork)
                                g12.Transform = ptf12
                                g12.DrawImage(PicSt1_Tg0_6.Image, CType(ch_Teki1_1_Px(i) - 25 + 40 + 1.2 * ch_Teki1_1_Rt1_2(i) + 80 - 32, Integer), ch_Teki1_1_Py(i) - 10 - 34 - 170, 30, 200)

                                '[左右のブッチライン]
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                ' The Tg0_2 pair is drawn unrotated over the lower bars. Each is
                                ' 80x100, centred at Px-25-1.2*Rt1_2 and Px+55+1.2*Rt1_2 (mirrored
                                ' about Px+15), with its top at Py-44.
                                g.DrawImage(PicSt1_Tg0_2.Image, CType(ch_Teki1_1_Px(i) - 25 - 40 - 1.2 * ch_Teki1_1_Rt1_2(i), Integer), ch_Teki1_1_Py(i) - 10 - 34, 80, 100)
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicSt1_Tg0_2.Image, CType(ch_Teki1_1_Px(i) - 25 + 40 + 1.2 * ch_Teki1_1_Rt1_2(i), Integer), ch_Teki1_1_Py(i) - 10 - 34, 80, 100)

                                Dim ptf13 As New Drawing2D.Matrix
                                ptf13.RotateAt(-1 * ch_Teki1_1_Rt1_5(i), New Point(CType(ch_Teki1_1_Px(i) - 25 - 40 - 0.4 * ch_Teki1_1_Rt1_2(i) + 25 + 15, Integer), ch_Teki1_1_Py(i) - 10 - 34 - 86 - 158 + 185))
                                Dim g13 As Graphics = Graphics.FromImage(CanvasWork)
                                g13.Transform = ptf13
                                g13.DrawImage(PicSt1_Tg0_6.Image, CType(ch_Teki1_1_Px(i) - 25 - 40 - 0.4 * ch_Teki1_1_Rt1_2(i) + 25, Integer), ch_Teki1_1_Py(i) - 10 - 34 - 86 - 158, 30, 200)

                                Dim ptf14 As New Drawing2D.Matrix
                                ptf14.RotateAt(+1 * ch_Teki1_1_Rt1_5(i), New Point(CType(ch_Teki1_1_Px(i) - 25 + 40 + 0.4 * ch_Teki1_1_Rt1_2(i) + 25 + 15, Integer), ch_Teki1_1_Py(i) - 10 - 34 - 86 - 158 + 185))
                                Dim g14 As Graphics = Graphics.FromImage(CanvasWork)
                                g14.Transform = ptf14
                                g14.DrawImage(PicSt1_Tg0_6.Image, CType(ch_Teki1_1_Px(i) - 25 + 40 + 0.4 * ch_Teki1_1_Rt1_2(i) + 25, Integer), ch_Teki1_1_Py(i) - 10 - 34 - 86 - 158, 30, 200)

                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                ' The upper Tg0_5 pair is drawn unrotated and last, so it lies on
                                ' top wherever it overlaps. Its centres are at Px-15-0.4*Rt1_2 and
                                ' Px+45+0.4*Rt1_2, and its tops are at Py-130.
                                g.DrawImage(PicSt1_Tg0_5.Image, CType(ch_Teki1_1_Px(i) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(i), Integer), ch_Teki1_1_Py(i) - 10 - 34 - 86, 60, 120)
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicSt1_Tg0_5.Image, CType(ch_Teki1_1_Px(i) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(i), Integer), ch_Teki1_1_Py(i) - 10 - 34 - 86, 60, 120)
                                ' This releases the shared g and all fourteen rotated Graphics,
                                ' then on the next line their fourteen matrices.
                                g.Dispose() : g1.Dispose() : g2.Dispose() : g3.Dispose() : g4.Dispose() : g5.Dispose() : g6.Dispose() : g7.Dispose() : g9.Dispose() : g10.Dispose() : g10_2.Dispose() : g11.Dispose() : g12.Dispose() : g13.Dispose() : g14.Dispose()
                                ptf.Dispose() : ptf1.Dispose() : ptf2.Dispose() : ptf3.Dispose() : ptf4.Dispose() : ptf5.Dispose() : ptf6.Dispose() : ptf7.Dispose() : ptf10.Dispose() : ptf10_2.Dispose() : ptf11.Dispose() : ptf12.Dispose() : ptf13.Dispose() : ptf14.Dispose()
                            End If
                        End If

                        '[舟１５]スク水。敵。
                        If i >= 23 And i <= 29 Then
                            If m_Back_No = 1 Then
                                ' The side flames are drawn first and without rotation, so the
                                ' side pieces drawn later cover their bases.
                                Teki1_1_Kaihei2_5(i)
                                Dim g As Graphics
                                g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZak2_1_Bkf00.Image, CType(ch_Teki1_1_Px(i) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(i) + 7, Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i) + 10 - 10 * ch_Teki1_1_BkfCnt1_1(i), Integer), 3 + 30 + 3, 10 * ch_Teki1_1_BkfCnt1_1(i))
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZak2_1_Bkf00.Image, CType(ch_Teki1_1_Px(i) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(i) + 7, Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i) + 10 - 10 * ch_Teki1_1_BkfCnt1_1(i), Integer), 3 + 30 + 3, 10 * ch_Teki1_1_BkfCnt1_1(i))

                                Dim ptf As New Drawing2D.Matrix
                                ' Each 20x60 PicZak3_2 arm swings about its bottom-centre: the
                                ' pivot x is the image x plus 10, and the pivot y is the image top
                                ' plus 60. The left arm turns -4 degrees and the right +4 degrees
                                ' per unit of ch_Teki1_1_Rt1_5. Rt1_3 spreads the arms 1.2 px per
                                ' unit, and Rt1_4 lifts them 3.8 px per unit.
                                ptf.RotateAt(-4 * ch_Teki1_1_Rt1_5(i), New Point(CType(ch_Teki1_1_Px(i) + 5 - 10 - 2 - 8 - 1.2 * ch_Teki1_1_Rt1_3(i) + 10, Integer), CType(ch_Teki1_1_Py(i) - 5 - 29 - 21 - 3.8 * ch_Teki1_1_Rt1_4(i) + 60, Integer)))
                                Dim h As Graphics = Graphics.FromImage(CanvasWork)
                                h.Transform = ptf
                                h.DrawImage(PicZak3_2.Image, CType(ch_Teki1_1_Px(i) + 5 - 10 - 2 - 8 - 1.2 * ch_Teki1_1_Rt1_3(i), Integer), CType(ch_Teki1_1_Py(i) - 5 - 29 - 21 - 3.8 * ch_Teki1_1_Rt1_4(i), Integer), 20, 60)

                                Dim ptf2 As New Drawing2D.Matrix
                                ptf2.RotateAt(4 * ch_Teki1_1_Rt1_5(i), New Point(CType(ch_Teki1_1_Px(i) + 5 + 10 + 2 + 8 + 1.2 * ch_Teki1_1_Rt1_3(i) + 10, Integer), CType(ch_Teki1_1_Py(i) - 5 - 29 - 21 - 3.8 * ch_Teki1_1_Rt1_4(i) + 60, Integer)))
                                Dim h2 As Graphics = Graphics.FromImage(CanvasWork)
                                h2.Transform = ptf2
                                h2.DrawImage(PicZak3_2.Image, CType(ch_Teki1_1_Px(i) + 5 + 10 + 2 + 8 + 1.2 * ch_Teki1_1_Rt1_3(i), Integer), CType(ch_Teki1_1_Py(i) - 5 - 29 - 21 - 3.8 * ch_Teki1_1_Rt1_4(i), Integer), 20, 60)

                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                ' The remaining parts use identity-transform Graphics, so unlike
                                ' indices 9 to 14 this layout never turns with ch_Teki1_1_Mr1_1.
                                g.DrawImage(PicZak3_1.Image, ch_Teki1_1_Px(i) + 5 - 10 - 2, ch_Teki1_1_Py(i) - 5 + 29, 20, 60)
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZak3_1.Image, ch_Teki1_1_Px(i) + 5 + 10 + 2, ch_Teki1_1_Py(i) - 5 + 29, 20, 60)

                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZak1_1_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 3, ch_Teki1_1_Py(i) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(i)), New Size(3 + 30 + 3, 5 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(36, 40)), GraphicsUnit.Pixel)
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZak1_1.Image, ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5, 40, 40)

                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZak2_1.Image, CType(ch_Teki1_1_Px(i) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(i), Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i), Integer), 50, 60)
                                g.Dispose() : g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZak2_1.Image, CType(ch_Teki1_1_Px(i) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(i), Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i), Integer), 50, 60)
                                g.Dispose() : h.Dispose() : h2.Dispose() : ptf.Dispose() : ptf2.Dispose()
                            End If
                        End If

                        '[舟１６]スク水のみ。
                        If i >= 30 And i <= 39 Then
                            If m_Back_No = 1 Then
                                Teki1_1_Kaihei2_5(i)
                                Dim g As Graphics

                                g = Graphics.FromImage(CanvasWork)
                                ' The 38x58 source region is squeezed into a 38-wide box 6 px tall
                                ' per BkfCnt1_1 step, with its bottom fixed at Py-29. PicZak4_0 is
                                ' drawn next from Py-37 and hides the strip's lowest 8 px.
                                g.DrawImage(PicZak4_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 4, ch_Teki1_1_Py(i) - 37 + 8 - 6 * ch_Teki1_1_BkfCnt1_1(i)), New Size(38, 6 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(38, 58)), GraphicsUnit.Pixel)
                                g.Dispose()
                                g = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZak4_0.Image, ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 37, 50, 104)

                                Dim ptf5 As New Drawing2D.Matrix
                                ' The angle is 6 degrees times (Rt1_2 - Rt1_3 - Rt1_4 + Rt1_5),
                                ' turned about (Px+15, Py+15); for example, Rt1_2 = 2 and Rt1_5 =
                                ' 1 with the others at 0 give 18 degrees. PicZak4_0 above was
                                ' drawn unrotated, so only the parts drawn through g5 turn.
                                ptf5.RotateAt(+6 * ch_Teki1_1_Rt1_2(i) - 6 * ch_Teki1_1_Rt1_3(i) - 6 * ch_Teki1_1_Rt1_4(i) + 6 * ch_Teki1_1_Rt1_5(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                                Dim g5 As Graphics = Graphics.FromImage(CanvasWork)
                                g5.Transform = ptf5
                                '（（（ランダム浮き
                                'ランダム数値生成
                                If ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= Field_Height - 120 Then
                                    Dim rd2 As Random = New Random()
                                    ' Next(12) returns a value from 0 to 11, so the piece is
                                    ' raised by up to 11 px, and the amount is picked anew on each
                                    ' call.
                                    g5.DrawImage(PicZak4_1.Image, ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5 + 26 - rd2.Next(12), 40, 80)
                                Else
                                    g5.DrawImage(PicZak4_1.Image, ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5 + 26, 40, 80)
                                End If

                                g5.DrawImage(PicZak1_1.Image, ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5, 40, 40)
                                ' The 26-wide flames with a +12 x offset are centred on the
                                ' 50-wide side pieces. They grow 8 px per BkfCnt1_1 step upward
                                ' from Py+2. In this layout the side pieces ignore Rt1_3 and are
                                ' 60 tall.
                                g5.DrawImage(PicZak2_1_Bkf01.Image, CType(ch_Teki1_1_Px(i) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(i) + 12, Integer), ch_Teki1_1_Py(i) - 15 + 17 - 8 * ch_Teki1_1_BkfCnt1_1(i), 26, 8 * ch_Teki1_1_BkfCnt1_1(i))
                                g5.DrawImage(PicZak2_1.Image, CType(ch_Teki1_1_Px(i) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(i), Integer), ch_Teki1_1_Py(i) - 15, 50, (20 + 30 + 10))
                                g5.DrawImage(PicZak2_1_Bkf01.Image, CType(ch_Teki1_1_Px(i) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(i) + 12, Integer), ch_Teki1_1_Py(i) - 15 + 17 - 8 * ch_Teki1_1_BkfCnt1_1(i), 26, 8 * ch_Teki1_1_BkfCnt1_1(i))
                                g5.DrawImage(PicZak2_1.Image, CType(ch_Teki1_1_Px(i) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(i), Integer), ch_Teki1_1_Py(i) - 15, 50, (20 + 30 + 10))
                                ' g has drawn nothing since PicZak4_0; all later drawing went
                                ' through g5.
                                g.Dispose()
                                ptf5.Dispose()
                                g5.Dispose()
                            End If
                        End If

                        '▲住民
                        '[舟１５_ゾンビ]
                        If i >= 40 And i <= 49 Then
                            If m_Back_No = 1 Then
                                Teki1_1_Kaihei2_5(i)

                                '[住民_ゾンビ]
                                Dim ptf As New Drawing2D.Matrix
                                ' The whole layout goes through one Graphics with a single
                                ' transform, so every part, PicZak3_3 included, turns together by
                                ' 180 + ch_Teki1_1_Mr1_1 about (Px+15, Py+15).
                                ptf.RotateAt(180 + ch_Teki1_1_Mr1_1(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                                Dim h As Graphics = Graphics.FromImage(CanvasWork)
                                h.Transform = ptf
                                h.DrawImage(PicZak2_1_Bkf00.Image, CType(ch_Teki1_1_Px(i) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(i) + 7, Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i) + 10 - 10 * ch_Teki1_1_BkfCnt1_1(i), Integer), 3 + 30 + 3, 10 * ch_Teki1_1_BkfCnt1_1(i))
                                h.DrawImage(PicZak2_1_Bkf00.Image, CType(ch_Teki1_1_Px(i) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(i) + 7, Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i) + 10 - 10 * ch_Teki1_1_BkfCnt1_1(i), Integer), 3 + 30 + 3, 10 * ch_Teki1_1_BkfCnt1_1(i))

                                '[RubySt1_Kai30_2]
                                h.DrawImage(PicZak3_3.Image, ch_Teki1_1_Px(i) - 64, ch_Teki1_1_Py(i) - 5 - 60 - 2 * ch_Teki1_1_Rt1_4(i), 158, 52)
                                h.DrawImage(PicZak3_1.Image, ch_Teki1_1_Px(i) + 5 - 10 - 2, ch_Teki1_1_Py(i) - 5 + 29, 20, 60)
                                h.DrawImage(PicZak3_1.Image, ch_Teki1_1_Px(i) + 5 + 10 + 2, ch_Teki1_1_Py(i) - 5 + 29, 20, 60)

                                '[ゾンビ]
                                h.DrawImage(PicZak1_1_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i) - 3, ch_Teki1_1_Py(i) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(i)), New Size(3 + 30 + 3, 5 * ch_Teki1_1_BkfCnt1_1(i))), New Rectangle(New Point(0, 0), New Size(36, 40)), GraphicsUnit.Pixel)
                                h.DrawImage(PicZak1_1.Image, ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5, 40, 40)
                                h.DrawImage(PicZak2_1.Image, CType(ch_Teki1_1_Px(i) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(i), Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i), Integer), 50, 60)
                                h.DrawImage(PicZak2_1.Image, CType(ch_Teki1_1_Px(i) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(i), Integer), CType(ch_Teki1_1_Py(i) - 15 - 2.8 * ch_Teki1_1_Rt1_3(i), Integer), 50, 60)
                                ptf.Dispose()
                                h.Dispose()
                            End If
                        End If

                        ' Only index 56 uses Teki1_1_Kaihei2_8 and a separate drawing routine,
                        ' which receives the same bitmap and index.
                        If i = 56 Then
                            If m_Back_No = 1 Then
                                Teki1_1_Kaihei2_8(i)
                                Display_Ptn_Teki_56_No1(CanvasWork, i)
                            End If
                        End If
                    End If

                    If ch_Teki1_1_BonBon(i) > 0 Then
                        ' Dx and Dy are zeroed on every countdown call, so any value written to
                        ' them elsewhere during the countdown is overwritten on the following
                        ' call.
                        ch_Teki1_1_Dx(i) = 0 : ch_Teki1_1_Dy(i) = 0
                        ch_Teki1_1_BonBon_Cnt(i) += 1
                        ' The counter is raised before the test, so a slot entering with a count
                        ' of 0 resets on its 22nd call.
                        If ch_Teki1_1_BonBon_Cnt(i) >= 22 Then
                            '再配置
                            ch_Teki1_1_Px(i) = 3550
                            ' With Field_Width 480 and WG 0, this gives (480 - 30) / 2 = 225.
                            ch_Teki1_1_Py(i) = (Field_Width - 30) / 2 + WG
                            ' Angle state is cleared only for indices 0 to 9. Because Mr1_1 also
                            ' drives the rotation of indices 10 to 14 and 40 to 49, those slots
                            ' keep their last angle after a reset.
                            If m_Back_No >= 1 And m_Back_No <= 7 Then
                                If i >= 0 And i <= 9 Then
                                    ch_Teki1_1_Mrt1_1(i) = 0
                                    ch_Teki1_1_Mr1_1(i) = 0
                                End If
                            End If
                            ' The counter is left at 23, past the threshold of 22. BonBon and
                            ' Active are cleared, so the slot is neither drawn nor counted down
                            ' until something reactivates it.
                            ch_Teki1_1_BonBon_Cnt(i) = 23
                            ch_Teki1_1_BonBon(i) = 0
                            ch_Teki1_1_Active(i) = 0
                            ' Points rise with the index: the bracket gives 36 for index 0 and 148
                            ' for index 56, then it is multiplied by m_Jiki_No and by m_Back_No,
                            ' which is 1 on this path. With i = 20 and m_Jiki_No = 2, the award is
                            ' (32 + 44) * 2 = 152.
                            m_Score += (32 + 2 * (2 + i)) * m_Jiki_No * m_Back_No
                            m_Gekituisuu += 1
                        End If
                    End If
                End If

            Next
        End If

    End Sub

End Class
