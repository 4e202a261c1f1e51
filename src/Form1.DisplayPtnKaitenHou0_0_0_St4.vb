' Draws an enemy's sprite layers onto a work bitmap at the enemy's stored position, after calling
' Teki1_1_Kaihei2_5 for that enemy. The first method paints unrotated base layers and then the
' rotated parts. The second paints only the rotated parts, with identical offsets and pivot.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '共通変数宣言

    Public Sub DisplayPtnKaitenHou0_0_0_St4(ByVal CanvasWork As Bitmap, ByVal ti1_1 As Integer, ByVal KakuDo As Integer) '//w180815
        ' Only enemies 53 to 55 get this extra bar.
        If ti1_1 >= 53 And ti1_1 <= 55 Then '//w190427
            Dim g1nn As Graphics = Graphics.FromImage(CanvasWork)
            ' The bar is 5 px tall per count and its top moves up by the same amount, so its
            ' bottom stays at Py-28: a count of 3 spans Py-43 to Py-28, and a count of 0 gives
            ' zero height.
            g1nn.DrawImage(PicSt4_Hou0_0_Bkf00.Image, ch_Teki1_1_Px(ti1_1) - 20 + 22, ch_Teki1_1_Py(ti1_1) - 10 - 29 + 11 - 5 * ch_Teki1_1_BkfCnt1_1(ti1_1), 26, 5 * ch_Teki1_1_BkfCnt1_1(ti1_1))
            g1nn.Dispose()
        End If
        Dim g1kk As Graphics = Graphics.FromImage(CanvasWork)
        g1kk.DrawImage(PicSt4_Hou0_0.Image, ch_Teki1_1_Px(ti1_1) - 20, ch_Teki1_1_Py(ti1_1) - 10 - 29, 70, 92)
        g1kk.Dispose()

        Teki1_1_Kaihei2_5(ti1_1)

        ' 回転行列を設定する
        Dim m = New System.Drawing.Drawing2D.Matrix()
        ' Rotation is KakuDo degrees about (Px+15, Py+15), e.g. (115, 215) for an enemy at (100,
        ' 200). The base above used its own Graphics, so it stays unrotated.
        m.RotateAt(KakuDo, New Point(ch_Teki1_1_Px(ti1_1) + 15, ch_Teki1_1_Py(ti1_1) + 15))
        Dim g = Graphics.FromImage(CanvasWork)
        g.Transform = m

        ' Shake applies only at least 120 px from the top and from Field_Height; Next(12) lifts the barrel
        ' 0 to 11 px.
        If ch_Teki1_1_Py(ti1_1) >= 120 And ch_Teki1_1_Py(ti1_1) <= Field_Height - 120 Then '//w171206
            Dim r As New System.Random()
            g.DrawImage(PicSt4_Hou0_1.Image, ch_Teki1_1_Px(ti1_1) - 5, ch_Teki1_1_Py(ti1_1) - 5 + 40 - r.Next(12), 40, 56)
        Else
            g.DrawImage(PicSt4_Hou0_1.Image, ch_Teki1_1_Px(ti1_1) - 5, ch_Teki1_1_Py(ti1_1) - 5 + 40, 40, 56)
        End If

        ' Drawn after the barrel so it covers the barrel's near end.
        g.DrawImage(PicSt4_Hou0_2.Image, ch_Teki1_1_Px(ti1_1) - 10, ch_Teki1_1_Py(ti1_1) - 10, 50, 50)
        g.Dispose()
        m.Dispose()
    End Sub
    Public Sub DisplayPtnKaitenHouObj0_0_0_St4(ByVal CanvasWork As Bitmap, ByVal ti1_1 As Integer, ByVal KakuDo As Integer) '//w180823

        ' Draws the same rotated layers as the method above but without the base images.
        Teki1_1_Kaihei2_5(ti1_1)

        ' 回転行列を設定する
        Dim m = New System.Drawing.Drawing2D.Matrix()
        m.RotateAt(KakuDo, New Point(ch_Teki1_1_Px(ti1_1) + 15, ch_Teki1_1_Py(ti1_1) + 15))
        Dim g = Graphics.FromImage(CanvasWork)
        g.Transform = m

        If ch_Teki1_1_Py(ti1_1) >= 120 And ch_Teki1_1_Py(ti1_1) <= Field_Height - 120 Then '//w171206
            Dim r As New System.Random()
            g.DrawImage(PicSt4_Hou0_1.Image, ch_Teki1_1_Px(ti1_1) - 5, ch_Teki1_1_Py(ti1_1) - 5 + 40 - r.Next(12), 40, 56)
        Else
            g.DrawImage(PicSt4_Hou0_1.Image, ch_Teki1_1_Px(ti1_1) - 5, ch_Teki1_1_Py(ti1_1) - 5 + 40, 40, 56)
        End If
        g.DrawImage(PicSt4_Hou0_2.Image, ch_Teki1_1_Px(ti1_1) - 10, ch_Teki1_1_Py(ti1_1) - 10, 50, 50)
        g.Dispose()
        m.Dispose()
    End Sub

End Class
