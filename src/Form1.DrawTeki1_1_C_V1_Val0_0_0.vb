Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "描画関数22-6"
    Public Sub DrawTeki1_1_C_V1_Val0_0_0(ByVal CanvasWork As Bitmap)
        ' Each stage has its own If block. m_Back_No is not changed inside this method, so only
        ' one block runs per call.
        If m_Back_No = 1 Then
            ' In stage 1, slots 0 to 8 use the 20x36 sprite.
            For I = 0 To 8
                ' For in Visual Basic includes its upper bound, so J takes MAX + 1 values, from 0
                ' through ch_Teki1_1_C_V1_Val0_0_0_MAX. Every per-slot array read here needs a
                ' second dimension at least that long. If MAX is below 0, the loop body never
                ' runs.
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    ' Only an exact 1 in active and an exact 0 in bonbon lead to a draw. Any other
                    ' value skips the slot without touching stf.
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'Zak1_1_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            ' dr is in radians and is turned into degrees, then shifted by -90 so
                            ' the sprite art lines up with the travel direction. For example, dr =
                            ' PI gives -90 + 180 = 90 degrees, and dr = PI/2 gives 0, meaning no
                            ' rotation. CInt rounds to whole degrees. The pivot is the enemy's own
                            ' (x, y), so the sprite turns in place around its centre.
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            ' A fresh Graphics is made for each sprite, so the rotation set here
                            ' never carries over to the next enemy.
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            ' The transform has to be assigned before DrawImage; a draw done first
                            ' would come out unrotated.
                            gr.Transform = mtx
                            ' The destination is centred on (x, y) by subtracting half the size:
                            ' 20x36 starts at x-10, y-18. The source is the same size taken from
                            ' (0, 0), so only the top-left 20x36 of the image is used, with no
                            ' scaling.
                            gr.DrawImage(PicZak1_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 10, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 18), New Size(20, 36)), New Rectangle(New Point(0, 0), New Size(20, 36)), GraphicsUnit.Pixel)
                            ' Each Graphics from FromImage wraps a GDI+ object tied to CanvasWork,
                            ' so it is released as soon as its one sprite is drawn. Leaving it to
                            ' the garbage collector would keep one open for every drawn instance
                            ' on every call.
                            gr.Dispose()
                            ' The matrix is released only after the Graphics that used it, once
                            ' DrawImage has finished with the transform.
                            mtx.Dispose()
                            ' Only the value 10 is cleared back to 0, and only for slots that were
                            ' just drawn. Other stf values are left as they are.
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ' A slot keeps an stf of 10 on any call where it is skipped, for
                                ' example when its slot index is outside the current stage's
                                ' ranges or when bonbon is not 0. It is cleared on the first call
                                ' that actually draws it.
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
            ' Stage 1 draws only slots 0 to 8, 19 to 22 and 56. Slots 9 to 18 and 23 to 55 are
            ' passed over whatever their active value.
            For I = 19 To 22
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St1_Tg0_1_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            ' With dr = 0 the angle is -90 + 0 = -90 degrees, a half turn away
                            ' from the dr = PI case. CInt rounds halves to even, so a computed
                            ' 12.5 becomes 12 and 13.5 becomes 14. The sprite's angle therefore
                            ' moves only in whole-degree steps. Because the y axis of a bitmap
                            ' points down, a positive angle in RotateAt turns the sprite clockwise
                            ' on screen.
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            ' The destination rectangle is given in unrotated coordinates, and the
                            ' whole rectangle is then turned about (x, y). Because the offsets are
                            ' half the size, that pivot is the rectangle's middle. At x = 100, y =
                            ' 200 the 16x32 box spans 92 to 108 and 184 to 216, centred on (100,
                            ' 200), so turning it does not shift the sprite.
                            gr.Transform = mtx
                            ' 16x32 sprite, centred with offsets 8 and 16.
                            gr.DrawImage(PicSt1_Tg0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 8, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 16), New Size(16, 32)), New Rectangle(New Point(0, 0), New Size(16, 32)), GraphicsUnit.Pixel)
                            ' Same per-sprite cleanup as the slot 0 to 8 group: every iteration
                            ' that draws creates and releases its own Graphics and Matrix pair.
                            gr.Dispose()
                            mtx.Dispose()
                            ' The reset is per instance. In slot 20, instance 3 can be drawn and
                            ' reset while an inactive instance 4 keeps its 10.
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
            ' Slot 56 is drawn alone and last in every stage, so it sits on top of all other
            ' enemies from this method.
            For I = 56 To 56
                ' Slot 56 has the same J range as every other slot, so up to MAX + 1 instances of
                ' it can be drawn here, each over the one before.
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St1_Fbs0_1_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            ' The pivot uses CInt of x and y, while the destination point below
                            ' uses x and y with the offsets subtracted, so both describe the same
                            ' centre.
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            ' 22x46 sprite, centred with offsets 11 and 23.
                            gr.DrawImage(PicSt1_Fbs0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 11, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 23), New Size(22, 46)), New Rectangle(New Point(0, 0), New Size(22, 46)), GraphicsUnit.Pixel)
                            ' Disposal again follows the draw and comes before the stf check, so
                            ' the stf reset does not depend on the drawing objects.
                            gr.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
        End If
        ' In stage 2, slots 6 to 36 and slot 55 are not drawn by this method.
        If m_Back_No = 2 Then
            ' Stage 2 draws slots 0 to 5 with its own 26x36 image, three fewer slots than the 0 to
            ' 8 range used in stages 1 and 3.
            For I = 0 To 5
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St2_Zak1_0_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            ' Same angle rule as every block. For dr = PI/4 the angle is -90 + 45
                            ' = -45 degrees, an eighth turn counterclockwise from unrotated.
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            ' Since gr is new for this sprite, this transform replaces the
                            ' identity it starts with, not one left behind by an earlier draw.
                            gr.Transform = mtx
                            ' 26x36 sprite. The x offset of 13 is half of 26, and the y offset of
                            ' 18 is half of 36.
                            gr.DrawImage(PicSt2_Zak1_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 13, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 18), New Size(26, 36)), New Rectangle(New Point(0, 0), New Size(26, 36)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mtx.Dispose()
                            ' Slots 0 to 5 are cleared here only in stage 2. Slots 6 to 8, which
                            ' stages 1 and 3 draw and clear, keep an stf of 10 for as long as
                            ' stage 2 is running.
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
            ' Slots 37 to 40 and 41 to 44 use two different images of the same 16x32 size and
            ' offsets.
            For I = 37 To 40
                ' Every block repeats the same active, bonbon, draw and stf steps; only the image,
                ' the size and the two offsets differ. A change to how sprites are drawn has to be
                ' copied into each For block that should share it.
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St2_Tg0_1_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            ' At x = 60, y = 90 this 16x32 box covers 52 to 68 across and 74 to
                            ' 106 down, with its middle on the pivot (60, 90).
                            gr.DrawImage(PicSt2_Tg0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 8, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 16), New Size(16, 32)), New Rectangle(New Point(0, 0), New Size(16, 32)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
            ' Slots 41 to 44 follow straight after 37 to 40 with the same 16x32 rectangle, so
            ' these two groups differ only in which image is copied.
            For I = 41 To 44
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St2_Tg1_1_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            ' Only the top-left 16x32 of this image is read, so a larger picture
                            ' in the control shows no more than that corner.
                            gr.DrawImage(PicSt2_Tg1_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 8, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 16), New Size(16, 32)), New Rectangle(New Point(0, 0), New Size(16, 32)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
            ' Slots 45 to 54 use the largest sprite in this method, 42x60, centred with offsets 21
            ' and 30.
            For I = 45 To 54
                ' Ten slots, 45 through 54 inclusive, share this image.
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St2_Hou1_1_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            ' At (x, y) = (200, 100) the 42x60 box runs from (179, 70) to (221,
                            ' 130). A 90 degree turn about (200, 100) makes it reach 30 pixels
                            ' either side horizontally and 21 vertically.
                            gr.DrawImage(PicSt2_Hou1_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 21, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 30), New Size(42, 60)), New Rectangle(New Point(0, 0), New Size(42, 60)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
            ' Stage 2 draws slot 56 with a different image and size from stage 1. The same slot
            ' index therefore shows a different sprite depending on m_Back_No.
            For I = 56 To 56
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St2_Fbs1_2_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            ' For dr = -PI/2 the angle is -90 - 90 = -180 degrees, which shows the
                            ' same orientation as +180.
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            ' 26x42 sprite, centred with offsets 13 and 21.
                            gr.DrawImage(PicSt2_Fbs1_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 13, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 21), New Size(26, 42)), New Rectangle(New Point(0, 0), New Size(26, 42)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
        End If
        ' In stage 3, slots 9 to 49 and slot 55 are not drawn by this method.
        If m_Back_No = 3 Then
            ' Stage 3 returns to the 0 to 8 range of stage 1, but with a 24x50 image.
            For I = 0 To 8
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St3_Zak1_0_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            ' Rotation and destination both depend only on this instance's x, y
                            ' and dr, so drawing order changes overlap but never positions.
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            ' 24x50 sprite, centred with offsets 12 and 25. Slots 50 to 54 below
                            ' use the same size with a different image.
                            gr.DrawImage(PicSt3_Zak1_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 12, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 25), New Size(24, 50)), New Rectangle(New Point(0, 0), New Size(24, 50)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mtx.Dispose()
                            ' As in the other stages, stf is compared with the exact value 10. A
                            ' value such as 9 or 11 is left alone even when the sprite is drawn.
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
            ' Five slots, 50 through 54, drawn after the 0 to 8 group and so on top of it where
            ' they overlap.
            For I = 50 To 54
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St3_Tg0_0_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            ' At (120, 40) this box spans 108 to 132 across and 15 to 65 down.
                            ' Part of it lies above the bitmap's top edge, and DrawImage simply
                            ' clips whatever falls outside CanvasWork.
                            gr.DrawImage(PicSt3_Tg0_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 12, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 25), New Size(24, 50)), New Rectangle(New Point(0, 0), New Size(24, 50)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
            ' Stage 3 slot 56 uses the 16x30 image, smaller than the slot 56 sprites of stages 1
            ' and 2.
            For I = 56 To 56
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St3_Fbs2_1_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            ' 16x30 sprite, centred with offsets 8 and 15.
                            gr.DrawImage(PicSt3_Fbs2_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 8, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 15), New Size(16, 30)), New Rectangle(New Point(0, 0), New Size(16, 30)), GraphicsUnit.Pixel)
                            ' Disposal happens before the stf test, so every drawn instance, reset
                            ' or not, releases its objects.
                            gr.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
        End If
        ' Stage 4 draws nothing for slots 0 to 19, 26 to 28 or 44 to 52.
        If m_Back_No = 4 Then
            ' Stage 4 has no group starting at slot 0; its first drawn slot is 20.
            For I = 20 To 25
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St4_Zak1_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            ' 18x20 sprite, centred with offsets 9 and 10.
                            gr.DrawImage(PicSt4_Zak1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 9, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 10), New Size(18, 20)), New Rectangle(New Point(0, 0), New Size(18, 20)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
            ' Twelve slots, 29 through 40, share the 22x28 image.
            For I = 29 To 40
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St4_Zak2_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            ' 22x28 sprite, centred with offsets 11 and 14.
                            gr.DrawImage(PicSt4_Zak2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 11, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 14), New Size(22, 28)), New Rectangle(New Point(0, 0), New Size(22, 28)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
            ' Three slots, 41 through 43, use the 8x24 image.
            For I = 41 To 43
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St4_Tg1_0_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            ' A rotation of 0 degrees, reached at dr = PI/2, leaves the 8x24 box
                            ' upright: 4 pixels either side of x and 12 above and below y.
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            ' The narrowest sprite here, 8x24, centred with offsets 4 and 12.
                            gr.DrawImage(PicSt4_Tg1_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 4, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 12), New Size(8, 24)), New Rectangle(New Point(0, 0), New Size(8, 24)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
            ' Slots 53 to 55 use the image named with Val02, not Val00 like the other groups.
            For I = 53 To 55
                ' Stage 4 is the only stage that draws slot 55; stages 1, 2 and 3 never reach it.
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St4_Hou0_1_Val02.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            ' 24x42 sprite, centred with offsets 12 and 21.
                            gr.DrawImage(PicSt4_Hou0_1_Val02.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 12, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 21), New Size(24, 42)), New Rectangle(New Point(0, 0), New Size(24, 42)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
            ' Slot 56 is drawn last here as well, with the 10x34 image offset by 5 and 17 so its
            ' middle is on (x, y).
            For I = 56 To 56
                For J = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(I, J) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_0_bonbon(I, J) = 0 Then
                            'Tekiの種類:1-1-Cのとき
                            'St4_Fbs3_0_Val00.Image()をCanvasWork.に描画
                            Dim mtx As New System.Drawing.Drawing2D.Matrix
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(I, J) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(I, J)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(I, J))))
                            Dim gr As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            gr.Transform = mtx
                            ' 10x34 sprite, centred with offsets 5 and 17.
                            gr.DrawImage(PicSt4_Fbs3_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(I, J) - 5, ch_Teki1_1_C_V1_Val0_0_0_y(I, J) - 17), New Size(10, 34)), New Rectangle(New Point(0, 0), New Size(10, 34)), GraphicsUnit.Pixel)
                            ' This is the last disposal of the method; nothing after the stage
                            ' blocks keeps a drawing object.
                            gr.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 10 Then
                                ' After this the method returns. Any stf reset in a stage block
                                ' applies only to the slots that block drew, so slots outside its
                                ' ranges keep their values into the next call.
                                ch_Teki1_1_C_V1_Val0_0_0_stf(I, J) = 0
                            End If
                        End If
                    End If
                Next J
            Next I
        End If
    End Sub
#End Region
End Class
