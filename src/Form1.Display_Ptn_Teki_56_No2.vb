' Builds one multi-part figure on a caller-supplied bitmap by stamping part images from the form's
' PicSt2_Fbs1_* controls, each one placed relative to the anchor values ch_Teki1_1_Px and
' ch_Teki1_1_Py read with index ti1_1. Every mirrored pair of parts is laid out symmetrically
' about the vertical line x = Px + 15. The values Rt1_2, Rt1_3 and Rt1_4 push the pairs outward,
' while Rt1_6, Rt1_7 and BkfCnt1_1 set rotation angles and strip heights. Parts are drawn in a
' fixed sequence, so a later part covers any earlier one it overlaps.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Public Const ch_Teki1_1_C_V1_Val0_0_0_MAX As Integer = 19

    ''' <summary>
    ''' Draws onto CanvasWork without clearing it first, so the caller's existing pixels stay under
    ''' the figure. ti1_1 selects which entry of each ch_Teki1_1_* value every part uses.
    ''' </summary>
    Public Sub Display_Ptn_Teki_56_No2(CanvasWork As Bitmap, ti1_1 As Integer)
        ' g is created again for each part and disposed before it is reassigned. The rotated parts
        ' use their own g1–g8, because each of those carries its own transform.
        Dim g As System.Drawing.Graphics

        '顔
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' Drawn first, so it lies under every later part. With Px = 100 and Py = 200, the 50x60
        ' image spans x 90–140, centred on x = 115, the axis that every mirrored pair below
        ' shares.
        g.DrawImage(PicSt2_Fbs1_0.Image, _
                    ch_Teki1_1_Px(ti1_1) - 10, _
                    ch_Teki1_1_Py(ti1_1) - 15, _
                    50, _
                    60)
        '脚
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' The legs hang from y = Py + 65. The left leg starts at Px - 28 - 0.4*Rt1_2 and the right
        ' at Px + 22 + 0.4*Rt1_2, each 36 wide, so their centres sit equally far from Px + 15.
        ' With Rt1_2 = 10, each leg moves 4 px outward. CSng turns the Double sum into Single so
        ' the call takes the floating-point DrawImage overload, and the Integer y, width and
        ' height widen to Single.
        g.DrawImage(PicSt2_Fbs1_2.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + 7), _
                    ch_Teki1_1_Py(ti1_1) - 15 + 28 + 52, _
                    36, _
                    232)
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt2_Fbs1_2.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + 7), _
                    ch_Teki1_1_Py(ti1_1) - 15 + 28 + 52, _
                    36, _
                    232)
        '耳
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' The ears start 28 px below the face's top edge and shift by the same 0.4*Rt1_2 as the
        ' legs, so ears and legs spread together.
        g.DrawImage(PicSt2_Fbs1_0.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 15 + 28, _
                    50, _
                    60)
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt2_Fbs1_0.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 15 + 28, _
                    50, _
                    60)
        '羽根
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' The wings add 2*Rt1_3 to the 0.4*Rt1_2 spread. With Rt1_2 = 10 and Rt1_3 = 5, the left
        ' wing starts at Px - 79 and the right at Px + 29. Both are 80 wide, giving centres at Px
        ' - 39 and Px + 69, each 54 px from Px + 15.
        g.DrawImage(PicSt2_Fbs1_1.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1) - 2 * ch_Teki1_1_Rt1_3(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 15 + 28 - 9, _
                    80, _
                    100)
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt2_Fbs1_1.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + 2 * ch_Teki1_1_Rt1_3(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 15 + 28 - 9, _
                    80, _
                    100)
        '胴体
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' The strip's bottom edge stays fixed at Py - 39 while its height is 11*BkfCnt1_1, so it
        ' grows upward. BkfCnt1_1 = 3 gives a 33 px strip from Py - 72 to Py - 39, and 0 gives
        ' zero height. The 26-wide strip starts at Px + 2, so it is centred on the axis.
        g.DrawImage(PicSt2_Fbs1_3_Bkf00.Image, _
                    ch_Teki1_1_Px(ti1_1) + 2, _
                    ch_Teki1_1_Py(ti1_1) - 15 - 31 + 7 - 11 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
                    26, _
                    11 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' The body is drawn after the strip and its top is Py - 46, so it covers the strip's
        ' lowest 7 px.
        g.DrawImage(PicSt2_Fbs1_3.Image, _
                    ch_Teki1_1_Px(ti1_1) - 35, _
                    ch_Teki1_1_Py(ti1_1) - 15 - 31, _
                    100, _
                    60)
        '腕
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' The arms use a 2.5*Rt1_2 factor against the legs' 0.4, so Rt1_2 = 10 moves each arm 25
        ' px outward but each leg only 4. The left arm is PicSt2_Fbs1_4 and the right is
        ' PicSt2_Fbs1_5, two separate images.
        g.DrawImage(PicSt2_Fbs1_4.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 2.5 * ch_Teki1_1_Rt1_2(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1, _
                    60, _
                    50)
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt2_Fbs1_5.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 2.5 * ch_Teki1_1_Rt1_2(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1, _
                    60, _
                    50)
        '脚側面
        Dim g1 As System.Drawing.Graphics
        ' RotateAt turns later drawing about the given point. Because GDI+ y grows downward, the
        ' negative angle tilts the image counter-clockwise on screen. The pivot is the
        ' bottom-centre of the strip drawn below: x is the strip's left edge plus 20 (half its
        ' width of 40), and y, Py - 109, equals the strip's top plus its height 21*BkfCnt1_1.
        Dim matrix1 As New System.Drawing.Drawing2D.Matrix()
        ' Point takes Integer coordinates, so these Double sums are rounded to whole pixels. The
        ' strip's own x goes through CSng instead, so the pivot can differ from the exact centre
        ' by up to half a pixel.
        matrix1.RotateAt(-20.0F, New System.Drawing.Point( _
                         ch_Teki1_1_Px(ti1_1) - 25 - 40 - 2.5 * ch_Teki1_1_Rt1_2(ti1_1) - 3.7 * ch_Teki1_1_Rt1_3(ti1_1) - 1.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20 + 20, _
                         ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 65 + 38 _
                         ))
        g1 = System.Drawing.Graphics.FromImage(CanvasWork)
        ' The transform must be set before DrawImage, or the strip renders upright.
        g1.Transform = matrix1
        ' This rectangle is identical to the other two copies of this strip; only the transform
        ' differs. The three draws therefore fan out at -20°, +20° and 0° from one base point.
        g1.DrawImage(PicSt2_Fbs1_1_Bkf00.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 2.5 * ch_Teki1_1_Rt1_2(ti1_1) - 3.7 * ch_Teki1_1_Rt1_3(ti1_1) - 1.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 65 + 38 - 21 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
                     40, _
                     21 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        Dim g2 As System.Drawing.Graphics
        Dim matrix2 As New System.Drawing.Drawing2D.Matrix()
        ' Mirror tilt about the same pivot as matrix1.
        matrix2.RotateAt(+20.0F, New System.Drawing.Point( _
                         ch_Teki1_1_Px(ti1_1) - 25 - 40 - 2.5 * ch_Teki1_1_Rt1_2(ti1_1) - 3.7 * ch_Teki1_1_Rt1_3(ti1_1) - 1.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20 + 20, _
                         ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 65 + 38 _
                         ))
        g2 = System.Drawing.Graphics.FromImage(CanvasWork)
        g2.Transform = matrix2
        g2.DrawImage(PicSt2_Fbs1_1_Bkf00.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 2.5 * ch_Teki1_1_Rt1_2(ti1_1) - 3.7 * ch_Teki1_1_Rt1_3(ti1_1) - 1.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 65 + 38 - 21 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
                     40, _
                     21 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        '脚正面
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' The untransformed copy forms the middle of the fan.
        g.DrawImage(PicSt2_Fbs1_1_Bkf00.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 2.5 * ch_Teki1_1_Rt1_2(ti1_1) - 3.7 * ch_Teki1_1_Rt1_3(ti1_1) - 1.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 65 + 38 - 21 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
                     40, _
                     21 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' This 80x100 image is centred on the fan's pivot x and spans Py - 147 to Py - 47. The
        ' strips' base at Py - 109 lies 38 px below its top, and because it is drawn after them,
        ' it hides that base.
        g.DrawImage(PicSt2_Fbs1_1.Image, _
                    CSng(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 2.5 * ch_Teki1_1_Rt1_2(ti1_1) - 3.7 * ch_Teki1_1_Rt1_3(ti1_1) - 1.2 * ch_Teki1_1_Rt1_4(ti1_1)), _
                    ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 65, _
                    80, _
                    100)
        Dim g3 As System.Drawing.Graphics
        Dim matrix3 As New System.Drawing.Drawing2D.Matrix()
        ' The right-hand fan mirrors the left. Its pivot x is Px + 55 plus the spread terms, while
        ' the left pivot is Px - 25 minus them, so both are 40 plus the spread away from Px + 15.
        ' The tilt directions are swapped.
        matrix3.RotateAt(+20.0F, New System.Drawing.Point( _
                         ch_Teki1_1_Px(ti1_1) - 25 + 40 + 2.5 * ch_Teki1_1_Rt1_2(ti1_1) + 3.7 * ch_Teki1_1_Rt1_3(ti1_1) + 1.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20 + 20, _
                         ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 65 + 38 _
                         ))
        g3 = System.Drawing.Graphics.FromImage(CanvasWork)
        g3.Transform = matrix3
        g3.DrawImage(PicSt2_Fbs1_1_Bkf00.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 2.5 * ch_Teki1_1_Rt1_2(ti1_1) + 3.7 * ch_Teki1_1_Rt1_3(ti1_1) + 1.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 65 + 38 - 21 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
                     40, _
                     21 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        Dim g4 As System.Drawing.Graphics
        Dim matrix4 As New System.Drawing.Drawing2D.Matrix()
        matrix4.RotateAt(-20.0F, New System.Drawing.Point( _
                         ch_Teki1_1_Px(ti1_1) - 25 + 40 + 2.5 * ch_Teki1_1_Rt1_2(ti1_1) + 3.7 * ch_Teki1_1_Rt1_3(ti1_1) + 1.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20 + 20, _
                         ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 65 + 38 _
                         ))
        g4 = System.Drawing.Graphics.FromImage(CanvasWork)
        g4.Transform = matrix4
        ' Same rectangle as the g3 draw, tilted the other way.
        g4.DrawImage(PicSt2_Fbs1_1_Bkf00.Image, _
                      CSng(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 2.5 * ch_Teki1_1_Rt1_2(ti1_1) + 3.7 * ch_Teki1_1_Rt1_3(ti1_1) + 1.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20), _
                      ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 65 + 38 - 21 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
                      40, _
                      21 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' Untransformed middle copy of the right fan.
        g.DrawImage(PicSt2_Fbs1_1_Bkf00.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 2.5 * ch_Teki1_1_Rt1_2(ti1_1) + 3.7 * ch_Teki1_1_Rt1_3(ti1_1) + 1.2 * ch_Teki1_1_Rt1_4(ti1_1) + 20), _
                      ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 65 + 38 - 21 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
                      40, _
                      21 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' Drawn after the right-hand strips, so it covers their base the same way the left cap
        ' does.
        g.DrawImage(PicSt2_Fbs1_1.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 2.5 * ch_Teki1_1_Rt1_2(ti1_1) + 3.7 * ch_Teki1_1_Rt1_3(ti1_1) + 1.2 * ch_Teki1_1_Rt1_4(ti1_1)), _
                      ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 65, _
                      80, _
                      100)
        '突起物上
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' A single 36x232 image starting at Px - 3, centred on the axis, running from Py - 87 down
        ' to Py + 145.
        g.DrawImage(PicSt2_Fbs1_2.Image, _
                     ch_Teki1_1_Px(ti1_1) - 3, _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 41, _
                     36, _
                     232)
        '足首上
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' The left and right pieces use two distinct images, PicSt2_Fbs1_6 and _7. Their spread is
        ' 2.5*Rt1_2 + 3.7*Rt1_3 and has no Rt1_4 term, unlike the rods, fans and rings.
        g.DrawImage(PicSt2_Fbs1_6.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 2.5 * ch_Teki1_1_Rt1_2(ti1_1) - 3.7 * ch_Teki1_1_Rt1_3(ti1_1)), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35, _
                     100, _
                     80)
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt2_Fbs1_7.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 2.5 * ch_Teki1_1_Rt1_2(ti1_1) + 3.7 * ch_Teki1_1_Rt1_3(ti1_1)), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35, _
                     100, _
                     80)
        '棒
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' The rods add 4.1*Rt1_4 to the spread, so any Rt1_4 other than zero moves them further
        ' than the pieces above. Each 50x260 rod spans Py - 111 to Py + 149.
        g.DrawImage(PicSt2_Fbs1_8.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 2.5 * ch_Teki1_1_Rt1_2(ti1_1) - 3.7 * ch_Teki1_1_Rt1_3(ti1_1) - 4.1 * ch_Teki1_1_Rt1_4(ti1_1)), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 29, _
                     50, _
                     260)
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' Right rod, starting at Px + 15 plus the same spread.
        g.DrawImage(PicSt2_Fbs1_8.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 2.5 * ch_Teki1_1_Rt1_2(ti1_1) + 3.7 * ch_Teki1_1_Rt1_3(ti1_1) + 4.1 * ch_Teki1_1_Rt1_4(ti1_1)), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 29, _
                     50, _
                     260)
        '輪
        Dim g5 As System.Drawing.Graphics
        Dim matrix5 As New System.Drawing.Drawing2D.Matrix()
        ' The pivot is again the bottom-centre of the image below: x is its left edge plus 25
        ' (half of 50), and y, Py - 91, is its top Py - 351 plus its height 260. The angle is
        ' -3*Rt1_6 degrees, so Rt1_6 = 5 tilts the left ring 15° counter-clockwise and the right
        ' ring 15° clockwise. The Rt1_4 factor here is 4.9, not the 1.2 used by the fans.
        matrix5.RotateAt(-3 * ch_Teki1_1_Rt1_6(ti1_1), New System.Drawing.Point( _
                         ch_Teki1_1_Px(ti1_1) - 25 - 40 - 2.5 * ch_Teki1_1_Rt1_2(ti1_1) - 3.7 * ch_Teki1_1_Rt1_3(ti1_1) - 4.9 * ch_Teki1_1_Rt1_4(ti1_1) + 15 + 25, _
                         ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 19 - 250 + 260 _
                         ))
        g5 = System.Drawing.Graphics.FromImage(CanvasWork)
        g5.Transform = matrix5
        g5.DrawImage(PicSt2_Fbs1_10.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 2.5 * ch_Teki1_1_Rt1_2(ti1_1) - 3.7 * ch_Teki1_1_Rt1_3(ti1_1) - 4.9 * ch_Teki1_1_Rt1_4(ti1_1) + 15), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 19 - 250, _
                     50, _
                     260)
        Dim g6 As System.Drawing.Graphics
        Dim matrix6 As New System.Drawing.Drawing2D.Matrix()
        matrix6.RotateAt(+3 * ch_Teki1_1_Rt1_6(ti1_1), New System.Drawing.Point( _
                         ch_Teki1_1_Px(ti1_1) - 25 + 40 + 2.5 * ch_Teki1_1_Rt1_2(ti1_1) + 3.7 * ch_Teki1_1_Rt1_3(ti1_1) + 4.9 * ch_Teki1_1_Rt1_4(ti1_1) + 15 + 25, _
                         ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 19 - 250 + 260 _
                         ))
        g6 = System.Drawing.Graphics.FromImage(CanvasWork)
        g6.Transform = matrix6
        ' Unlike the fans and chains, each ring is drawn only rotated, with no upright copy.
        g6.DrawImage(PicSt2_Fbs1_10.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 2.5 * ch_Teki1_1_Rt1_2(ti1_1) + 3.7 * ch_Teki1_1_Rt1_3(ti1_1) + 4.9 * ch_Teki1_1_Rt1_4(ti1_1) + 15), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 19 - 250, _
                     50, _
                     260)
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' This 80x100 image starts at Py - 101 and is centred on the ring pivot's x, so the pivot
        ' sits 10 px below its top and is hidden under it.
        g.DrawImage(PicSt2_Fbs1_1.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 2.5 * ch_Teki1_1_Rt1_2(ti1_1) - 3.7 * ch_Teki1_1_Rt1_3(ti1_1) - 4.9 * ch_Teki1_1_Rt1_4(ti1_1)), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 19, _
                     80, _
                     100)
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' Right cap, centred on the right ring's pivot Px + 55 plus the spread.
        g.DrawImage(PicSt2_Fbs1_1.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 2.5 * ch_Teki1_1_Rt1_2(ti1_1) + 3.7 * ch_Teki1_1_Rt1_3(ti1_1) + 4.9 * ch_Teki1_1_Rt1_4(ti1_1)), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 35 - 19, _
                     80, _
                     100)
        '小鎖
        Dim g7 As System.Drawing.Graphics
        Dim matrix7 As New System.Drawing.Drawing2D.Matrix()
        ' The chain pivots at its bottom-centre: x is the image's left edge, Px - 35 - 0.5*Rt1_2,
        ' plus 25, and y is its top, Py - 296, plus 260, giving Py - 36. The angle is -2*Rt1_7
        ' degrees, so Rt1_7 = 5 gives -10°.
        matrix7.RotateAt(-2 * ch_Teki1_1_Rt1_7(ti1_1), New System.Drawing.Point( _
                         ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(ti1_1) + 25, _
                         ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 37 - 212 + 260 _
                         ))
        g7 = System.Drawing.Graphics.FromImage(CanvasWork)
        g7.Transform = matrix7
        g7.DrawImage(PicSt2_Fbs1_10.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(ti1_1)), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 37 - 212, _
                     50, _
                     260)
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' This upright copy is drawn over the rotated one, so both the resting chain and the swung
        ' chain show.
        g.DrawImage(PicSt2_Fbs1_10.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(ti1_1)), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 37 - 212, _
                     50, _
                     260)
        Dim g8 As System.Drawing.Graphics
        Dim matrix8 As New System.Drawing.Drawing2D.Matrix()
        matrix8.RotateAt(+2 * ch_Teki1_1_Rt1_7(ti1_1), New System.Drawing.Point( _
                         ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(ti1_1) + 25, _
                         ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 37 - 212 + 260 _
                         ))
        g8 = System.Drawing.Graphics.FromImage(CanvasWork)
        g8.Transform = matrix8
        ' Mirror of the left chain, centred on Px + 40 + 0.5*Rt1_2 and swung the other way.
        g8.DrawImage(PicSt2_Fbs1_10.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(ti1_1)), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 37 - 212, _
                     50, _
                     260)
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' Upright copy of the right chain, drawn over its rotated one.
        g.DrawImage(PicSt2_Fbs1_10.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(ti1_1)), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 37 - 212, _
                     50, _
                     260)
        '小鎖の本体
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        ' These 60x50 pieces span Py - 84 to Py - 34. Because they are drawn last, they cover the
        ' chains' lower ends at Py - 36, where the chain pivots lie. Their 0.6*Rt1_2 spread is
        ' close to the chains' 0.5*Rt1_2, so the two stay roughly aligned as Rt1_2 changes.
        g.DrawImage(PicSt2_Fbs1_9.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1)), _
                      ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 37, _
                      60, _
                      50)
        g.Dispose()
        g = System.Drawing.Graphics.FromImage(CanvasWork)
        g.DrawImage(PicSt2_Fbs1_9.Image, _
                     CSng(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1)), _
                      ch_Teki1_1_Py(ti1_1) - 15 - 31 - 1 - 37, _
                      60, _
                      50)
        ' Each Graphics and Matrix created above is disposed exactly once, here or just before its
        ' variable is reassigned. A new part needs matching Dispose calls to keep that so.
        g.Dispose()
        g1.Dispose()
        g2.Dispose()
        g3.Dispose()
        g4.Dispose()
        g5.Dispose()
        g6.Dispose()
        g7.Dispose()
        g8.Dispose()
        matrix1.Dispose()
        matrix2.Dispose()
        matrix3.Dispose()
        matrix4.Dispose()
        matrix5.Dispose()
        matrix6.Dispose()
        matrix7.Dispose()
        matrix8.Dispose()
    End Sub


End Class
