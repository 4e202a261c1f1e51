' Draws one enemy, chosen by index ti1_1, onto CanvasWork by stacking many part images around that
' enemy's position arrays ch_Teki1_1_Px and ch_Teki1_1_Py. Nearly every part comes as a left/right
' pair mirrored about the vertical line x = Px + 15. The pairs spread outward as ch_Teki1_1_Rt1_2
' through Rt1_5 grow, and some parts also move down. ch_Teki1_1_BkfCnt1_1 sets the length of
' several strips that grow upward from fixed bases. Each DrawImage paints straight into the
' bitmap, so the call order is the layering order: later parts cover earlier ones.
Imports System.Drawing.Imaging.ColorMatrix
Imports System.Drawing.Drawing2D
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '----敵キャラの変数宣言

    '***************************************************************
    '*  機能     : 敵表示処理（ティーガー戦車）
    '***************************************************************
    Public Sub Display_Ptn_Teki_56_No4(ByVal CanvasWork As Bitmap, _
                                       ByVal ti1_1 As Int32)
        '戦車（左　車輪）
        Dim g As Graphics
        ' Each part gets a new Graphics on CanvasWork, and the previous one is disposed just
        ' before, so only one plain Graphics is open at a time. The rotated Graphics further down
        ' stay open until the end of the method.
        g = Graphics.FromImage(CanvasWork)
        ' Pairs mirror about Px + 15. With Rt1_2 = 10 the left wheel starts at Px - 43 (centre Px
        ' - 18) and the right wheel at Px + 23 (centre Px + 48), each 33 from the axis. CSng is
        ' needed because the 0.8 literal makes the sum a Double.
        g.DrawImage(PicSt4_Fbs3_2.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 + 49 + 29, _
                    50, 100)

        '戦車（右　車輪）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt4_Fbs3_2.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 + 49 + 29, _
                    50, 100)

        '戦車（左　履帯）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' Tracks move 1.2 per unit of Rt1_2 against 0.8 for the wheels, so they slide outward
        ' faster than the wheels and sit 29 pixels higher.
        g.DrawImage(PicSt4_Fbs3_1.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 + 49, _
                    50, 50)

        '戦車（右　履帯）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt4_Fbs3_1.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 + 49, _
                    50, 50)

        '戦車（左　アーム）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' Arms take the track spread plus 3.3 × Rt1_3, so Rt1_3 opens them further without moving
        ' wheels or tracks.
        g.DrawImage(PicSt4_Fbs3_3.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - 3.3 * ch_Teki1_1_Rt1_3(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 + 49 - 43, _
                    50, 100)

        '戦車（右　アーム）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt4_Fbs3_3.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 3.3 * ch_Teki1_1_Rt1_3(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 + 49 - 43, _
                    50, 100)

        '戦車（左　マフラー）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' Left and right use different images (_6 and _7) instead of one image twice. x adds all
        ' four spread factors. y works out to Py + 43 + 4 × Rt1_2, so these drop lower as Rt1_2
        ' grows.
        g.DrawImage(PicSt4_Fbs3_6.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 40 - 55 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - 3.3 * ch_Teki1_1_Rt1_3(ti1_1) - 2.1 * ch_Teki1_1_Rt1_4(ti1_1) - 1.9 * ch_Teki1_1_Rt1_5(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 + 49 - 43 + 45 + 67 - 40 + 4 * ch_Teki1_1_Rt1_2(ti1_1), _
                    110, 172)

        '戦車（右　マフラー）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt4_Fbs3_7.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 40 + 55 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 3.3 * ch_Teki1_1_Rt1_3(ti1_1) + 2.1 * ch_Teki1_1_Rt1_4(ti1_1) + 1.9 * ch_Teki1_1_Rt1_5(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 + 49 - 43 + 45 + 67 - 40 + 4 * ch_Teki1_1_Rt1_2(ti1_1), _
                    110, 172)

        '戦車（左　リアライト）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' y reduces to Py - 4 + 2 × Rt1_2, so the lights drop half as fast as the mufflers.
        g.DrawImage(PicSt4_Fbs3_4.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - 3.3 * ch_Teki1_1_Rt1_3(ti1_1) - 2.1 * ch_Teki1_1_Rt1_4(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 + 49 - 43 + 45 - 20 + 2 * ch_Teki1_1_Rt1_2(ti1_1), _
                    80, 100)

        '戦車（右　リアライト）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt4_Fbs3_4.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 3.3 * ch_Teki1_1_Rt1_3(ti1_1) + 2.1 * ch_Teki1_1_Rt1_4(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 + 49 - 43 + 45 - 20 + 2 * ch_Teki1_1_Rt1_2(ti1_1), _
                    80, 100)

        '戦車（左　リアキャタピラ）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' Rt1_3 moves these only 0.5 sideways but 3 downward. y is Py - 25 + 3 × Rt1_2 + 3 ×
        ' Rt1_3.
        g.DrawImage(PicSt4_Fbs3_5.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - 0.5 * ch_Teki1_1_Rt1_3(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 + 49 - 43 + 45 + 19 - 60 + 3 * ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1), _
                    80, 160)

        '戦車（右　リアキャタピラ）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt4_Fbs3_5.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 0.5 * ch_Teki1_1_Rt1_3(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 + 49 - 43 + 45 + 19 - 60 + 3 * ch_Teki1_1_Rt1_2(ti1_1) + 3 * ch_Teki1_1_Rt1_3(ti1_1), _
                    80, 160)

        '戦車（車体）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' The body uses fixed offsets with no spread term. Its centre (Px - 25 plus half of 80) is
        ' the Px + 15 axis the pairs mirror around. Drawing it after the lower parts puts it on
        ' top of them.
        g.DrawImage(PicSt4_Fbs3_0.Image, _
                    ch_Teki1_1_Px(ti1_1) - 25, _
                    ch_Teki1_1_Py(ti1_1) - 35, _
                    80, _
                    100)

        '戦車（砲台）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' Width 140 from Px - 55 also centres this turret on Px + 15.
        g.DrawImage(PicSt4_Fbs3_8.Image, _
                    ch_Teki1_1_Px(ti1_1) - 55, _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65, _
                    140, 90)

        '戦車（砲身：１）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' The strip's bottom stays at Py - 167, and its height 6 × BkfCnt1_1 extends upward.
        ' BkfCnt1_1 = 5 gives a top at Py - 197 and a height of 30. It is drawn before the barrel,
        ' so the barrel covers where they overlap.
        g.DrawImage(PicSt4_Fbs3_13_Bkf00.Image, _
                    ch_Teki1_1_Px(ti1_1) + 3, _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65 - 87 + 20 - 6 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
                    24, _
                    6 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' The barrel spans Py - 187 to Py + 13, and its width of 54 from Px - 12 keeps it on the
        ' axis.
        g.DrawImage(PicSt4_Fbs3_13.Image, _
                    ch_Teki1_1_Px(ti1_1) - 12, _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65 - 87, _
                    54, _
                    200)

        '戦車（砲塔：左）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' The side turrets spread 3.2 per unit of Rt1_2, the widest Rt1_2 factor in the method.
        g.DrawImage(PicSt4_Fbs3_8.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 3.2 * ch_Teki1_1_Rt1_2(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46, _
                    140, 90)

        '戦車（砲塔：右）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt4_Fbs3_8.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 3.2 * ch_Teki1_1_Rt1_2(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46, _
                    140, 90)

        '戦車（砲：左）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' The +40 offset with width 60 puts each gun's centre on its side turret's centre, Px - 55
        ' - 3.2 × Rt1_2 on the left.
        g.DrawImage(PicSt4_Fbs3_9.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 3.2 * ch_Teki1_1_Rt1_2(ti1_1) + 40), _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 85, _
                    60, 120)

        '戦車（砲：右）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt4_Fbs3_9.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 3.2 * ch_Teki1_1_Rt1_2(ti1_1) + 40), _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 85, _
                    60, 120)

        '戦車（砲塔：左）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' The side turrets are painted a second time after the guns. The guns reach down to Py -
        ' 111 and the turrets start at Py - 146, so this pass puts the turrets over the lower ends
        ' of the guns.
        g.DrawImage(PicSt4_Fbs3_8.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 3.2 * ch_Teki1_1_Rt1_2(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46, _
                    140, 90)

        '戦車（砲塔：右）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt4_Fbs3_8.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 3.2 * ch_Teki1_1_Rt1_2(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46, _
                    140, 90)

        '戦車（後部座席：左）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' 11.3 × Rt1_3 makes these parts react to Rt1_3 far more than any other part.
        g.DrawImage(PicSt4_Fbs3_11.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 3.2 * ch_Teki1_1_Rt1_2(ti1_1) - 11.3 * ch_Teki1_1_Rt1_3(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 48, _
                    90, 200)

        '戦車（後部座席：右）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt4_Fbs3_12.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 3.2 * ch_Teki1_1_Rt1_2(ti1_1) + 11.3 * ch_Teki1_1_Rt1_3(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 48, _
                    90, 200)

        '戦車（砲弾：左１）
        Dim g_Rotate_1 As System.Drawing.Graphics
        ' Each rotated strip has its own Graphics and Matrix, so the rotation applies only to that
        ' one draw and never leaks into the plain g.
        Dim RotateMatrix_1 As New Matrix
        ' The pivot x, Px - 156 - 1.2 × Rt1_2, is the strip's centre, since the strip starts 12
        ' further left and is 24 wide. The pivot y, Py - 257, is the strip's bottom edge, so the
        ' rotation swings the top while the base stays put.
        RotateMatrix_1.RotateAt(-16, _
                              New Point(CInt(ch_Teki1_1_Px(ti1_1) - 85 - 100 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 100 - 71 - 12 + 12), _
                                        CInt(ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 85 - 39 + 13)))
        g_Rotate_1 = Graphics.FromImage(CanvasWork)
        ' Setting Transform before DrawImage makes the rectangle below be drawn rotated 16 degrees
        ' about the pivot.
        g_Rotate_1.Transform = RotateMatrix_1
        g_Rotate_1.DrawImage(PicSt4_Fbs3_10_Bkf01.Image, _
                        CSng(ch_Teki1_1_Px(ti1_1) - 85 - 100 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 100 - 71 - 12), _
                        ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 85 - 39 + 13 - 8 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
                        24, _
                        8 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        Dim g_Rotate_2 As System.Drawing.Graphics
        Dim RotateMatrix_2 As New Matrix
        ' The opposite angle mirrors the tilt. This pivot at Px - 14 - 1.2 × Rt1_2 and the
        ' previous one sit 71 either side of Px - 85 - 1.2 × Rt1_2, the centre of the curve image
        ' drawn below.
        RotateMatrix_2.RotateAt(16, _
                              New Point(CInt(ch_Teki1_1_Px(ti1_1) - 85 - 100 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 100 + 71 - 12 + 12), _
                                        CInt(ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 85 - 39 + 13)))
        g_Rotate_2 = Graphics.FromImage(CanvasWork)
        g_Rotate_2.Transform = RotateMatrix_2
        ' The height 8 × BkfCnt1_1 grows upward from the pivot. BkfCnt1_1 = 0 collapses it to zero
        ' height.
        g_Rotate_2.DrawImage(PicSt4_Fbs3_10_Bkf01.Image, _
                        CSng(ch_Teki1_1_Px(ti1_1) - 85 - 100 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 100 + 71 - 12), _
                        ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 85 - 39 + 13 - 8 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
                        24, _
                        8 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        '戦車（砲弾：左１：一直線）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' x Px - 121 - 1.2 × Rt1_2 with width 72 centres this strip between the two tilted ones.
        ' Its height of 12 × BkfCnt1_1 makes it grow half again as fast, from the same base Py -
        ' 257.
        g.DrawImage(PicSt4_Fbs3_10_Bkf00.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 85 - 100 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 64), _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 85 - 39 + 13 - 12 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
                    72, _
                    12 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        '戦車（砲弾：左１：カーブ）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' The curve image spans Py - 270 to Py - 180 and is drawn after the three strips, so it
        ' covers their bases.
        g.DrawImage(PicSt4_Fbs3_10.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 85 - 100 - 1.2 * ch_Teki1_1_Rt1_2(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 85 - 39, 200, 90)

        '戦車（砲弾：右１）
        Dim g_Rotate_3 As System.Drawing.Graphics
        Dim RotateMatrix_3 As New Matrix
        ' The right group repeats the left group's layout, centred on Px + 115 + 1.2 × Rt1_2. That
        ' is the mirror of the left centre, Px - 85 - 1.2 × Rt1_2, about Px + 15.
        RotateMatrix_3.RotateAt(-16, _
                              New Point(CInt(ch_Teki1_1_Px(ti1_1) - 85 + 100 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 100 - 71 - 12 + 12), _
                                        CInt(ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 85 - 39 + 13)))
        g_Rotate_3 = Graphics.FromImage(CanvasWork)
        g_Rotate_3.Transform = RotateMatrix_3
        g_Rotate_3.DrawImage(PicSt4_Fbs3_10_Bkf01.Image, _
                        CSng(ch_Teki1_1_Px(ti1_1) - 85 + 100 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 100 - 71 - 12), _
                        ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 85 - 39 + 13 - 8 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
                        24, _
                        8 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        Dim g_Rotate_4 As System.Drawing.Graphics
        Dim RotateMatrix_4 As New Matrix
        ' The pivot is 71 right of the right group's centre, matching the spacing on the left.
        RotateMatrix_4.RotateAt(16, _
                              New Point(CInt(ch_Teki1_1_Px(ti1_1) - 85 + 100 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 100 + 71 - 12 + 12), _
                                        CInt(ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 85 - 39 + 13)))
        g_Rotate_4 = Graphics.FromImage(CanvasWork)
        g_Rotate_4.Transform = RotateMatrix_4
        g_Rotate_4.DrawImage(PicSt4_Fbs3_10_Bkf01.Image, _
                        CSng(ch_Teki1_1_Px(ti1_1) - 85 + 100 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 100 + 71 - 12), _
                        ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 85 - 39 + 13 - 8 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
                        24, _
                        8 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        '戦車（砲弾：右１：一直線）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' Same width and upward growth as the left straight strip, centred on the right group.
        g.DrawImage(PicSt4_Fbs3_10_Bkf00.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 85 + 100 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 64), _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 85 - 39 + 13 - 12 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
                    72, _
                    12 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        '戦車（砲弾：右１：カーブ）
        g.Dispose()
        g = Graphics.FromImage(CanvasWork)
        ' Drawn last, this image is the topmost layer of the whole enemy.
        g.DrawImage(PicSt4_Fbs3_10.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 85 + 100 + 1.2 * ch_Teki1_1_Rt1_2(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 35 - 65 - 46 - 85 - 39, _
                    200, 90)

        ' Disposal waits until all drawing is done because the four rotated Graphics stay open.
        ' The final g.Dispose releases the last plain Graphics, which is the only one not already
        ' disposed before its replacement.
        RotateMatrix_1.Dispose()
        g_Rotate_1.Dispose()
        RotateMatrix_2.Dispose()
        g_Rotate_2.Dispose()
        RotateMatrix_3.Dispose()
        g_Rotate_3.Dispose()
        RotateMatrix_4.Dispose()
        g_Rotate_4.Dispose()
        g.Dispose()
    End Sub

End Class
