' Draws one enemy, picked by ti1_1, onto CanvasWork after calling Teki1_1_Kaihei2_5. It draws a
' back layer and the body unrotated, then rotates by KakuDo and draws a flame, a core and two side
' parts. Each Graphics is disposed before the next is created.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    Public Sub DisplayPtnKaitenHou0_0_0(ByVal CanvasWork As System.Drawing.Bitmap, ByVal ti1_1 As Integer, ByVal KakuDo As Integer)

        Dim CanvasWorkG As System.Drawing.Graphics
        Dim Matrix1 As System.Drawing.Drawing2D.Matrix

        Teki1_1_Kaihei2_5(ti1_1)

        CanvasWorkG = Graphics.FromImage(CanvasWork)
        ' The height is 6 times BkfCnt1_1 and the top moves up by the same amount, so the bottom
        ' stays at Py-29; a count of 3 gives height 18 from Py-47.
        CanvasWorkG.DrawImage(PicZak4_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(ti1_1) - 4, ch_Teki1_1_Py(ti1_1) - 37 + 8 - 6 * ch_Teki1_1_BkfCnt1_1(ti1_1)), New Size(38, 6 * ch_Teki1_1_BkfCnt1_1(ti1_1))), New Rectangle(New Point(0, 0), New Size(38, 58)), GraphicsUnit.Pixel)

        CanvasWorkG.Dispose()
        CanvasWorkG = Graphics.FromImage(CanvasWork)
        CanvasWorkG.DrawImage(PicZak4_0.Image, ch_Teki1_1_Px(ti1_1) - 10, ch_Teki1_1_Py(ti1_1) - 37, 50, 104)

        Matrix1 = New System.Drawing.Drawing2D.Matrix()
        ' The pivot sits 15 pixels right of and below Px,Py, and KakuDo is taken as degrees.
        Matrix1.RotateAt(KakuDo, New Point(ch_Teki1_1_Px(ti1_1) + 15, ch_Teki1_1_Py(ti1_1) + 15))

        ' 描画先とするImageオブジェクトのグラフィックスコンテキストを作成する
        CanvasWorkG.Dispose()
        CanvasWorkG = Graphics.FromImage(CanvasWork)

        ' Only the draws after this point are rotated.
        CanvasWorkG.Transform = Matrix1

        ' The flame flickers only while Py lies between 120 and Field_Height-120.
        If (ch_Teki1_1_Py(ti1_1) >= 120 And ch_Teki1_1_Py(ti1_1) <= Field_Height - 120) Then
            Dim r As System.Random = New System.Random
            ' Next(12) returns 0 to 11, so the flame moves up by as much as 11 pixels on each
            ' call.
            CanvasWorkG.DrawImage(PicZak4_1.Image, ch_Teki1_1_Px(ti1_1) - 5, ch_Teki1_1_Py(ti1_1) - 5 + 26 - r.Next(12), 40, 80)
        Else
            CanvasWorkG.DrawImage(PicZak4_1.Image, ch_Teki1_1_Px(ti1_1) - 5, ch_Teki1_1_Py(ti1_1) - 5 + 26, 40, 80)
        End If

        CanvasWorkG.DrawImage(PicZak1_1.Image, ch_Teki1_1_Px(ti1_1) - 5, ch_Teki1_1_Py(ti1_1) - 5, 40, 40)

        ' The side parts move apart by 0.7 per unit of Rt1_2; with 10, the left part is at Px-42
        ' and the right at Px+22.
        CanvasWorkG.DrawImage(PicZak2_1_Bkf01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 12), ch_Teki1_1_Py(ti1_1) - 15 + 17 - 8 * ch_Teki1_1_BkfCnt1_1(ti1_1), 26, 8 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        CanvasWorkG.DrawImage(PicZak2_1.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15, 50, 60)
        CanvasWorkG.DrawImage(PicZak2_1_Bkf01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 12), ch_Teki1_1_Py(ti1_1) - 15 + 17 - 8 * ch_Teki1_1_BkfCnt1_1(ti1_1), 26, 8 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        CanvasWorkG.DrawImage(PicZak2_1.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 15, 50, 60)
        CanvasWorkG.Dispose()

        ' The matrix is disposed only after its last use as the Transform.
        Matrix1.Dispose()
    End Sub

End Class
