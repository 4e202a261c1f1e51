' Composites one multi-part enemy onto a bitmap the caller supplies, stamping form PictureBox
' images at offsets from ch_Teki1_1_Px and ch_Teki1_1_Py. Most parts come in left/right pairs
' whose x positions mirror each other around a fixed column. Added terms scaled from Rt1_2 through
' Rt1_6 push the outer parts further from that column, so larger values spread the figure apart.
' ch_Teki1_1_BkfCnt1_1 sets the height of strips that grow upward from fixed bottom edges, and
' Rt1_6 also tilts the swords. Each part gets its own Graphics on the bitmap, rotated parts also
' get a Matrix, and all of them are disposed together after the last draw; the form arrays are
' only read here.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '敵キャラ関連***********************************************************************************************
    ''' <summary>
    ''' Draws one enemy, the ti1_1-th entry of the ch_Teki1_1_ arrays, onto CanvasWork. Parts are
    ''' painted in call order, so a later part covers an earlier one where they overlap. ti1_1 must
    ''' be a valid index for every one of those arrays.
    ''' </summary>
    Public Sub Display_Ptn_Teki_56_No3(ByVal CanvasWork As Bitmap, ti1_1 As Integer)
        'tiとは、i番目のtekiということ（「来訪」の「来」と「i」を組み合わせたもの）
        '*******************************************8体目　飛行型******************************************************************
        '左
        Dim g00 As Graphics = Graphics.FromImage(CanvasWork)
        ' Centre piece at (Px-10, Py+13). No Rt term is involved, so it stays put while the pieces
        ' around it spread.
        g00.DrawImage(PicSt3_Fbs2_1.Image, ch_Teki1_1_Px(ti1_1) - 10, ch_Teki1_1_Py(ti1_1) - 15 + 28, 50, 60)

        Dim g10 As Graphics = Graphics.FromImage(CanvasWork)
        ' Left edge = Px-35-0.3*Rt1_2, the mirror of the right piece's Px+15+0.3*Rt1_2 around
        ' Px-10. With Rt1_2=10 the edges land at Px-38 and Px+18. CInt rounds halves to even, so
        ' 0.3*5=1.5 can shift a mirrored pair by one pixel relative to each other.
        g10.DrawImage(PicSt3_Fbs2_2.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 + 28 + 22, 50, 60)
        '右
        Dim g11 As Graphics = Graphics.FromImage(CanvasWork)
        ' Same image and row (Py+35) as the left piece. Only the sign of the spread term differs.
        g11.DrawImage(PicSt3_Fbs2_2.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15 + 28 + 22, 50, 60)

        '尾っぽ
        Dim g_0_Bkf00 As Graphics = Graphics.FromImage(CanvasWork)
        ' The top moves up by 5*BkfCnt1_1 while the height grows by the same amount, so the bottom
        ' edge stays at Py+4 (-15+19). With BkfCnt1_1=3 the image is 15 high and spans Py-11 to
        ' Py+4.
        g_0_Bkf00.DrawImage(PicSt3_Fbs2_0_BKf00.Image, ch_Teki1_1_Px(ti1_1) + 7, ch_Teki1_1_Py(ti1_1) - 15 - 5 * ch_Teki1_1_BkfCnt1_1(ti1_1) + 19, 16, 5 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        ' Second tail strip, 38 wide. Its top is Py-10-6*BkfCnt1_1 and its bottom stays at Py-10.
        ' With BkfCnt1_1=3 it spans Py-28 to Py-10.
        Dim g_0_Bkf01 As Graphics = Graphics.FromImage(CanvasWork)
        g_0_Bkf01.DrawImage(PicSt3_Fbs2_0_BKf01.Image, ch_Teki1_1_Px(ti1_1) - 4, ch_Teki1_1_Py(ti1_1) - 15 - 6 * ch_Teki1_1_BkfCnt1_1(ti1_1) + 5, 38, 6 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        '体
        Dim g0 As Graphics = Graphics.FromImage(CanvasWork)
        ' Drawn after the centre pieces and tail strips, so this 80x60 body covers them wherever
        ' they overlap.
        g0.DrawImage(PicSt3_Fbs2_0.Image, ch_Teki1_1_Px(ti1_1) - 25, ch_Teki1_1_Py(ti1_1) - 15, 80, 60)

        'ここから若干ブレが生じる*******************************************************************************************
        '羽1（左上）
        Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
        ' Upper wings sit 28 px above the body top (Py-43). They spread by an extra 0.8*Rt1_3 on
        ' top of the 0.3*Rt1_2 used by the pieces below.
        g1.DrawImage(PicSt3_Fbs2_1.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.8 * ch_Teki1_1_Rt1_3(ti1_1)), (ch_Teki1_1_Py(ti1_1) - 15 - 28), 50, 60)

        '羽2（右上）
        Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
        g2.DrawImage(PicSt3_Fbs2_1.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.8 * ch_Teki1_1_Rt1_3(ti1_1)), (ch_Teki1_1_Py(ti1_1) - 15 - 28), 50, 60)

        '羽3（左下）
        Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
        ' Lower-named wings sit 16 px higher still (Py-59) and add 3.1*Rt1_4. With
        ' Rt1_2=Rt1_3=Rt1_4=0 they stack exactly on the upper wings' x.
        g3.DrawImage(PicSt3_Fbs2_1.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.8 * ch_Teki1_1_Rt1_3(ti1_1) - 3.1 * ch_Teki1_1_Rt1_4(ti1_1)), (ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16), 50, 60)

        '羽4（右下）
        Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
        g4.DrawImage(PicSt3_Fbs2_1.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.8 * ch_Teki1_1_Rt1_3(ti1_1) + 3.1 * ch_Teki1_1_Rt1_4(ti1_1)), (ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16), 50, 60)

        '剣は剣先が表示位置になるようにする
        Dim Canvas50 As New System.Drawing.Drawing2D.Matrix()
        ' Swords are 60x234, with their top at Py+24 and their left edge L = Px-45-(spread terms
        ' incl. 2.8*Rt1_5). The pivot (L+30, Py+24) is the top-centre of the image, so rotation
        ' swings the blade around that point. GDI+ angles are in degrees and turn clockwise on
        ' screen, so -2*Rt1_6 tilts counterclockwise; with Rt1_6=10 that is 20 degrees.
        Canvas50.RotateAt(-2 * ch_Teki1_1_Rt1_6(ti1_1), New Point(CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.8 * ch_Teki1_1_Rt1_3(ti1_1) - 3.1 * ch_Teki1_1_Rt1_4(ti1_1) - 2.8 * ch_Teki1_1_Rt1_5(ti1_1) + 30),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 28 + 111))
        Dim g50 As Graphics = Graphics.FromImage(CanvasWork)
        ' The transform affects only draws made through g50. That is why each tilted sword needs
        ' its own Graphics, while the untransformed parts use plain ones.
        g50.Transform = Canvas50
        g50.DrawImage(PicSt3_Fbs2_4.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.8 * ch_Teki1_1_Rt1_3(ti1_1) - 3.1 * ch_Teki1_1_Rt1_4(ti1_1) - 2.8 * ch_Teki1_1_Rt1_5(ti1_1)),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 28 + 111, 60, 234)

        '剣1（左上）
        Dim g51 As Graphics = Graphics.FromImage(CanvasWork)
        ' Same rectangle with no rotation. Together with the copies tilted by -2*Rt1_6 and
        ' +2*Rt1_6, it forms a fan of three blades on the left, all sharing the top-centre point.
        g51.DrawImage(PicSt3_Fbs2_4.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.8 * ch_Teki1_1_Rt1_3(ti1_1) - 3.1 * ch_Teki1_1_Rt1_4(ti1_1) - 2.8 * ch_Teki1_1_Rt1_5(ti1_1)),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 28 + 111, 60, 234)

        '剣2（右上）
        Dim Canvas52 As New System.Drawing.Drawing2D.Matrix()
        ' Opposite tilt to the first left sword, around the same pivot.
        Canvas52.RotateAt(2 * ch_Teki1_1_Rt1_6(ti1_1), New Point(CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.8 * ch_Teki1_1_Rt1_3(ti1_1) - 3.1 * ch_Teki1_1_Rt1_4(ti1_1) - 2.8 * ch_Teki1_1_Rt1_5(ti1_1) + 30),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 28 + 111))
        Dim g52 As Graphics = Graphics.FromImage(CanvasWork)
        g52.Transform = Canvas52
        g52.DrawImage(PicSt3_Fbs2_4.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.8 * ch_Teki1_1_Rt1_3(ti1_1) - 3.1 * ch_Teki1_1_Rt1_4(ti1_1) - 2.8 * ch_Teki1_1_Rt1_5(ti1_1)),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 28 + 111, 60, 234)

        '剣3（右下）
        Dim Canvas53 As New System.Drawing.Drawing2D.Matrix()
        ' Right swords mirror the left ones around Px-15: the left edge is Px+15 plus the same
        ' spread terms, and the pivot is again the top-centre.
        Canvas53.RotateAt(2 * ch_Teki1_1_Rt1_6(ti1_1), New Point(CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.8 * ch_Teki1_1_Rt1_3(ti1_1) + 3.1 * ch_Teki1_1_Rt1_4(ti1_1) + 2.8 * ch_Teki1_1_Rt1_5(ti1_1) + 30),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 28 + 111))
        Dim g53 As Graphics = Graphics.FromImage(CanvasWork)
        g53.Transform = Canvas53
        g53.DrawImage(PicSt3_Fbs2_4.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.8 * ch_Teki1_1_Rt1_3(ti1_1) + 3.1 * ch_Teki1_1_Rt1_4(ti1_1) + 2.8 * ch_Teki1_1_Rt1_5(ti1_1)),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 28 + 111, 60, 234)

        Dim g531 As Graphics = Graphics.FromImage(CanvasWork)
        ' Untransformed middle blade of the right fan.
        g531.DrawImage(PicSt3_Fbs2_4.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.8 * ch_Teki1_1_Rt1_3(ti1_1) + 3.1 * ch_Teki1_1_Rt1_4(ti1_1) + 2.8 * ch_Teki1_1_Rt1_5(ti1_1)),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 28 + 111, 60, 234)

        '剣4（左下）
        Dim Canvas54 As New System.Drawing.Drawing2D.Matrix()
        ' Completes the right fan with the -2*Rt1_6 tilt. The angle pair matches the left fan's,
        ' not its mirror.
        Canvas54.RotateAt(-2 * ch_Teki1_1_Rt1_6(ti1_1), New Point(CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.8 * ch_Teki1_1_Rt1_3(ti1_1) + 3.1 * ch_Teki1_1_Rt1_4(ti1_1) + 2.8 * ch_Teki1_1_Rt1_5(ti1_1) + 30),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 28 + 111))
        Dim g54 As Graphics = Graphics.FromImage(CanvasWork)
        g54.Transform = Canvas54
        g54.DrawImage(PicSt3_Fbs2_4.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.8 * ch_Teki1_1_Rt1_3(ti1_1) + 3.1 * ch_Teki1_1_Rt1_4(ti1_1) + 2.8 * ch_Teki1_1_Rt1_5(ti1_1)),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 28 + 111, 60, 234)

        '剣に関しては、「右に行くほどプラス」なので、左の羽についた剣は逆に見える

        '目
        Dim g7 As Graphics = Graphics.FromImage(CanvasWork)
        ' The eyes share the swords' x but start 111 px higher (Py-87). Being 120 tall, they reach
        ' Py+33 and are painted over the top 9 px of the blades.
        g7.DrawImage(PicSt3_Fbs2_3.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.8 * ch_Teki1_1_Rt1_3(ti1_1) - 3.1 * ch_Teki1_1_Rt1_4(ti1_1) - 2.8 * ch_Teki1_1_Rt1_5(ti1_1)),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 28, 60, 120)
        Dim g71 As Graphics = Graphics.FromImage(CanvasWork)
        g71.DrawImage(PicSt3_Fbs2_3.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.8 * ch_Teki1_1_Rt1_3(ti1_1) + 3.1 * ch_Teki1_1_Rt1_4(ti1_1) + 2.8 * ch_Teki1_1_Rt1_5(ti1_1)),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 28, 60, 120)

        '口
        Dim g8 As Graphics = Graphics.FromImage(CanvasWork)
        ' The mouth halves are 200 wide and are the only parts placed using Rt1_6 (2.6*Rt1_6). The
        ' left edge Px-185-... mirrors the right edge Px+15+... around Px-85. Two different images
        ' are used, not one image flipped.
        g8.DrawImage(PicSt3_Fbs2_5.Image, CInt(ch_Teki1_1_Px(ti1_1) - 85 - 100 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.8 * ch_Teki1_1_Rt1_3(ti1_1) - 3.1 * ch_Teki1_1_Rt1_4(ti1_1) - 2.8 * ch_Teki1_1_Rt1_5(ti1_1) - 2.6 * ch_Teki1_1_Rt1_6(ti1_1)),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 28, 200, 90)
        Dim g81 As Graphics = Graphics.FromImage(CanvasWork)
        g81.DrawImage(PicSt3_Fbs2_6.Image, CInt(ch_Teki1_1_Px(ti1_1) - 85 + 100 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.8 * ch_Teki1_1_Rt1_3(ti1_1) + 3.1 * ch_Teki1_1_Rt1_4(ti1_1) + 2.8 * ch_Teki1_1_Rt1_5(ti1_1) + 2.6 * ch_Teki1_1_Rt1_6(ti1_1)),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 28, 200, 90)

        '腕1（左上）
        Dim g91 As Graphics = Graphics.FromImage(CanvasWork)
        ' Arm extension strip, 34 wide at arm x + 13. Its top is Py-124-9*BkfCnt1_1 and its bottom
        ' is fixed at Py-124, 8 px below the arm's top. The arm drawn next therefore hides the
        ' strip's lower end. Arms use 0.6*Rt1_3 rather than the 0.8 used by wings and swords.
        g91.DrawImage(PicSt3_Fbs2_7_BKf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.6 * ch_Teki1_1_Rt1_3(ti1_1) + 13),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30 - (9 * ch_Teki1_1_BkfCnt1_1(ti1_1)) + 8, 34, 9 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        Dim g9_1 As Graphics = Graphics.FromImage(CanvasWork)
        ' Arm body 60x120 with its top at Py-132.
        g9_1.DrawImage(PicSt3_Fbs2_7.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.6 * ch_Teki1_1_Rt1_3(ti1_1)),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30, 60, 120)

        '腕2（右上）
        Dim g92 As Graphics = Graphics.FromImage(CanvasWork)
        ' The right strip uses a different image and keeps the same +13 offset rather than a
        ' mirrored one.
        g92.DrawImage(PicSt3_Fbs2_7_BKf01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.6 * ch_Teki1_1_Rt1_3(ti1_1) + 13),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30 - (9 * ch_Teki1_1_BkfCnt1_1(ti1_1)) + 8, 34, 9 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        Dim g9_2 As Graphics = Graphics.FromImage(CanvasWork)
        g9_2.DrawImage(PicSt3_Fbs2_7.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.6 * ch_Teki1_1_Rt1_3(ti1_1)),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30, 60, 120)

        '手（左上）
        Dim Canvas10 As New System.Drawing.Drawing2D.Matrix()
        ' Hands are 100x200 with their top at Py-223, and the left edge H =
        ' Px-85-0.3*Rt1_2-0.6*Rt1_3-2.9*Rt1_4. This 22-wide strip starts at H+7, and the pivot
        ' (H+18, Py-187) is its bottom-centre. The -20 degree turn leans it counterclockwise while
        ' its base stays fixed.
        Canvas10.RotateAt(-20, New Point(CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.6 * ch_Teki1_1_Rt1_3(ti1_1) - 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 39 - 32 + 11),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30 - 91 + 36))
        Dim g10_1 As Graphics = Graphics.FromImage(CanvasWork)
        g10_1.Transform = Canvas10
        ' Strip height 9*BkfCnt1_1, grown upward from Py-187. With BkfCnt1_1=3 it spans Py-214 to
        ' Py-187.
        g10_1.DrawImage(PicSt3_Fbs2_8_BKf01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.6 * ch_Teki1_1_Rt1_3(ti1_1) - 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 39 - 32),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30 - 91 - (9 * ch_Teki1_1_BkfCnt1_1(ti1_1)) + 36, 22, 9 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        '手（左上）の手首から先
        Dim Canvas11 As New System.Drawing.Drawing2D.Matrix()
        ' Twin strip at H+71 with its pivot at H+82. The two pivots (H+18 and H+82) mirror each
        ' other around the hand centre H+50, and the opposite +20 degree angle splays the pair
        ' outward.
        Canvas11.RotateAt(20, New Point(CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.6 * ch_Teki1_1_Rt1_3(ti1_1) - 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 39 + 32 + 11),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30 - 91 + 36))
        Dim g11_1 As Graphics = Graphics.FromImage(CanvasWork)
        g11_1.Transform = Canvas11
        g11_1.DrawImage(PicSt3_Fbs2_8_BKf01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.6 * ch_Teki1_1_Rt1_3(ti1_1) - 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 39 + 32),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30 - 91 - (9 * ch_Teki1_1_BkfCnt1_1(ti1_1)) + 36, 22, 9 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        '手（左上）の指
        Dim g11_0 As Graphics = Graphics.FromImage(CanvasWork)
        ' Fingers, 50 wide at H+25, are centred on the hand's H+50. Their bottom is fixed at
        ' Py-214, 9 px below the hand top, and their height is 10*BkfCnt1_1.
        g11_0.DrawImage(PicSt3_Fbs2_8_BKf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.6 * ch_Teki1_1_Rt1_3(ti1_1) - 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 25),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30 - 91 - (10 * ch_Teki1_1_BkfCnt1_1(ti1_1)) + 9, 50, 10 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        Dim g10_0 As Graphics = Graphics.FromImage(CanvasWork)
        ' The hand is drawn after its strips and fingers, so it covers their lower ends.
        g10_0.DrawImage(PicSt3_Fbs2_8.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1) - 0.6 * ch_Teki1_1_Rt1_3(ti1_1) - 2.9 * ch_Teki1_1_Rt1_4(ti1_1)),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30 - 91, 100, 200)

        '手（右上）
        Dim Canvas20 As New System.Drawing.Drawing2D.Matrix()
        ' The right hand's edge Px+15+... mirrors the left hand's Px-85-... around Px-35. Its
        ' strips reuse the same -20/+20 angles around their own bottom-centres.
        Canvas20.RotateAt(-20, New Point(CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.6 * ch_Teki1_1_Rt1_3(ti1_1) + 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 39 - 32 + 11),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30 - 91 + 36))
        Dim g20_1 As Graphics = Graphics.FromImage(CanvasWork)
        g20_1.Transform = Canvas20
        g20_1.DrawImage(PicSt3_Fbs2_8_BKf01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.6 * ch_Teki1_1_Rt1_3(ti1_1) + 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 39 - 32),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30 - 91 - (9 * ch_Teki1_1_BkfCnt1_1(ti1_1)) + 36, 22, 9 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        '手（右上）の手首から先
        Dim Canvas21 As New System.Drawing.Drawing2D.Matrix()
        Canvas21.RotateAt(20, New Point(CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.6 * ch_Teki1_1_Rt1_3(ti1_1) + 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 39 + 32 + 11),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30 - 91 + 36))
        Dim g21_1 As Graphics = Graphics.FromImage(CanvasWork)
        g21_1.Transform = Canvas21
        g21_1.DrawImage(PicSt3_Fbs2_8_BKf01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.6 * ch_Teki1_1_Rt1_3(ti1_1) + 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 39 + 32),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30 - 91 - (9 * ch_Teki1_1_BkfCnt1_1(ti1_1)) + 36, 22, 9 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        '手（右上）の指
        Dim g21_0 As Graphics = Graphics.FromImage(CanvasWork)
        ' Right fingers follow the same rule: centred at hand x + 50, with the bottom fixed at
        ' Py-214.
        g21_0.DrawImage(PicSt3_Fbs2_8_BKf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.6 * ch_Teki1_1_Rt1_3(ti1_1) + 2.9 * ch_Teki1_1_Rt1_4(ti1_1) + 25),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30 - 91 - (10 * ch_Teki1_1_BkfCnt1_1(ti1_1)) + 9, 50, 10 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        Dim g20_0 As Graphics = Graphics.FromImage(CanvasWork)
        ' The right hand is painted last, so it sits above every other part.
        g20_0.DrawImage(PicSt3_Fbs2_8.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1) + 0.6 * ch_Teki1_1_Rt1_3(ti1_1) + 2.9 * ch_Teki1_1_Rt1_4(ti1_1)),
                          ch_Teki1_1_Py(ti1_1) - 15 - 28 - 16 - 103 + 30 - 91, 100, 200)

        ' Every Graphics and Matrix created above is listed here. A new part must be added to this
        ' array or its object will not be disposed. The bitmap itself is not disposed; it stays
        ' with the caller.
        For Each d As IDisposable In New IDisposable() {g00, g10, g11, g_0_Bkf00, g_0_Bkf01, g0, g1, g2, g3, g4,
                                                        g50, g51, g52, g53, g531, g54, g7, g71, g8, g81,
                                                        g91, g9_1, g92, g9_2, g10_1, g11_1, g11_0, g10_0,
                                                        g20_1, g21_1, g21_0, g20_0,
                                                        Canvas50, Canvas52, Canvas53, Canvas54, Canvas10, Canvas11, Canvas20, Canvas21}
            d.Dispose()
        Next
    End Sub

End Class
