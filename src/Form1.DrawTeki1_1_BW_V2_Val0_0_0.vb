' Draws rotated sprites for one group of slot arrays and resets a second group. State lives in
' two-dimensional arrays indexed by row i and slot j. The draw routine reads the _0_0_0 arrays.
' For the stage in m_Back_No it walks fixed row ranges, each with its own sprite image and size.
' It draws every slot that is active with bonbon 0 centred on its x, y and turned by its dr angle,
' then clears a stf of 10 to 0. The init routine writes only the _0_1 arrays: every slot gets the
' same start position, zero motion and active 0, and each row's cnt is zeroed.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Paints into CanvasWork in place and returns nothing. It changes no array except stf, and
    ''' only for slots it actually draws. Row indices up to 56 are used, so every _0_0_0 array needs
    ''' at least 57 rows and MAX + 1 slots per row. An m_Back_No outside 1 to 4 matches no block, so
    ''' nothing is drawn and no stf is touched. Groups are drawn in the order written, so where
    ''' sprites overlap on the canvas, a later group's sprite covers an earlier one's.
    ''' </summary>
    Public Sub DrawTeki1_1_BW_V2_Val0_0_0(ByVal CanvasWork As Bitmap)


        ' Stage 1 draws only rows 19 to 22, 23 to 29 and 56. An active slot in any other row is
        ' not drawn here, and its stf is left as it is.
        If m_Back_No = 1 Then

            Dim i As Integer
            Dim j As Integer
            Dim g As Graphics
            Dim pointRotation As Drawing2D.Matrix

            ' Rows 19 to 22 use a 28 by 38 sprite and are painted first, so the other two groups
            ' of this stage land on top of them.
            For i = 19 To 22
                ' The bound is inclusive. A MAX of 9 visits slots 0 through 9, which is ten slots
                ' per row.
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    ' Only an exact 1 counts as active. Any other value skips the slot entirely,
                    ' including the stf reset below.
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        ' A slot with a nonzero bonbon is not drawn, even when active.
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            ' dr is in radians and is turned into degrees, less 90. For example,
                            ' dr = 0 gives -90, dr = π/2 gives 0 (no turn) and dr = π gives 90.
                            ' CInt then rounds to a whole degree, so dr = 0.1 (about 5.73 degrees)
                            ' becomes -84.27 and then -84. The pivot is the slot's own x, y, which
                            ' is also the centre of the destination rectangle, so the sprite spins
                            ' in place.
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            ' A new Graphics is made for each sprite, so the rotation set on it
                            ' applies to this one draw only and never builds up across slots.
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            ' The destination rectangle is centred on x, y. With x = 100 and y =
                            ' 200, the 28 by 38 sprite starts at (86, 181). The halves are
                            ' Doubles, but every size in this method is even, so they are whole
                            ' numbers and nothing is lost when they become Point coordinates. The
                            ' source rectangle is the image's top-left 28 by 38 pixels, the same
                            ' size as the destination, so the sprite is drawn unscaled.
                            g.DrawImage(PicSt1_Tg0_5_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (28 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (38 / 2)), New Size(28, 38)), New Rectangle(New Point(0, 0), New Size(28, 38)), GraphicsUnit.Pixel)
                            ' The Graphics and the matrix are disposed on every pass, because each
                            ' sprite creates new ones.
                            g.Dispose()
                            pointRotation.Dispose()

                            ' Only a stf of exactly 10 is changed, and only after the slot has
                            ' been drawn. Any other value passes through unchanged, and a skipped
                            ' slot keeps its 10.
                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

            ' Rows 23 to 29 use a 30 by 36 sprite, so the offsets from the centre are 15 and 18.
            For i = 23 To 29
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            g.DrawImage(PicZak2_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (30 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (36 / 2)), New Size(30, 36)), New Rectangle(New Point(0, 0), New Size(30, 36)), GraphicsUnit.Pixel)
                            g.Dispose()
                            pointRotation.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

            ' Row 56 alone uses a tall 18 by 50 sprite. With y = 200, its top edge sits at 175.
            For i = 56 To 56
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            g.DrawImage(PicSt1_Fbs0_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (18 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (50 / 2)), New Size(18, 50)), New Rectangle(New Point(0, 0), New Size(18, 50)), GraphicsUnit.Pixel)
                            g.Dispose()
                            pointRotation.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

        End If

        ' Stage 2 draws five groups: rows 0 to 5, 37 to 40, 41 to 44, 45 to 54 and 56. Rows 6 to
        ' 36 and row 55 are not drawn in this stage.
        If m_Back_No = 2 Then

            Dim i As Integer
            Dim j As Integer
            Dim g As Graphics
            Dim pointRotation As Drawing2D.Matrix

            ' Rows 0 to 5 use a 16 by 32 sprite and are painted first in this stage.
            For i = 0 To 5
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            g.DrawImage(PicSt2_Zak1_0_Val03.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (16 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (32 / 2)), New Size(16, 32)), New Rectangle(New Point(0, 0), New Size(16, 32)), GraphicsUnit.Pixel)
                            g.Dispose()
                            pointRotation.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

            ' Rows 37 to 40 use a 36 by 42 sprite. With x = 100, its left edge is at 82.
            For i = 37 To 40
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            g.DrawImage(PicSt2_Tg0_2_Val03.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (36 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (42 / 2)), New Size(36, 42)), New Rectangle(New Point(0, 0), New Size(36, 42)), GraphicsUnit.Pixel)
                            g.Dispose()
                            pointRotation.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

            ' Rows 41 to 44 follow straight on from the previous group, with a different 16 by 40
            ' sprite.
            For i = 41 To 44
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            g.DrawImage(PicSt2_Tg1_3_Val02.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (16 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (40 / 2)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                            g.Dispose()
                            pointRotation.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

            ' Rows 45 to 54 form this stage's largest group, ten rows each, drawn with a 22 by 30
            ' sprite.
            For i = 45 To 54
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            g.DrawImage(PicSt2_Hou1_0_Val02.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (22 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (30 / 2)), New Size(22, 30)), New Rectangle(New Point(0, 0), New Size(22, 30)), GraphicsUnit.Pixel)
                            g.Dispose()
                            pointRotation.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

            ' Row 56 again forms its own group, here with a 36 by 52 sprite, and it is painted
            ' last, so it covers the rest of this stage.
            For i = 56 To 56
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            g.DrawImage(PicSt2_Fbs1_10_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (36 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (52 / 2)), New Size(36, 52)), New Rectangle(New Point(0, 0), New Size(36, 52)), GraphicsUnit.Pixel)
                            g.Dispose()
                            pointRotation.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

        End If

        ' Stage 3 paints rows 9 to 11 before rows 6 to 8, so the order is not numeric. Where they
        ' overlap, rows 6 to 8 end up on top. Rows 50 to 54 come last.
        If m_Back_No = 3 Then

            Dim i As Integer
            Dim j As Integer
            Dim g As Graphics
            Dim pointRotation As Drawing2D.Matrix

            ' Rows 9 to 11 use a 34 by 54 sprite, with offsets 17 and 27 from the centre.
            For i = 9 To 11
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            g.DrawImage(PicSt3_Tg1_7_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (34 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (54 / 2)), New Size(34, 54)), New Rectangle(New Point(0, 0), New Size(34, 54)), GraphicsUnit.Pixel)
                            g.Dispose()
                            pointRotation.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

            ' Rows 6 to 8 use an 18 by 32 sprite.
            For i = 6 To 8
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            g.DrawImage(PicSt3_Zak1_0_Val02.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (18 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (32 / 2)), New Size(18, 32)), New Rectangle(New Point(0, 0), New Size(18, 32)), GraphicsUnit.Pixel)
                            g.Dispose()
                            pointRotation.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

            ' Rows 50 to 54 use a 24 by 40 sprite, so a slot at (100, 200) covers x 88 to 111 and
            ' y 180 to 219.
            For i = 50 To 54
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            g.DrawImage(PicSt3_Tg0_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (24 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (40 / 2)), New Size(24, 40)), New Rectangle(New Point(0, 0), New Size(24, 40)), GraphicsUnit.Pixel)
                            g.Dispose()
                            pointRotation.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

        End If

        ' Stage 4 draws rows 26 to 28, 29 to 40, 41 to 43 and 53 to 55. The ranges do not overlap,
        ' so no slot is drawn twice in a frame.
        If m_Back_No = 4 Then

            Dim i As Integer
            Dim j As Integer
            Dim g As Graphics
            Dim pointRotation As Drawing2D.Matrix

            ' Rows 26 to 28 use the narrowest sprite, 8 by 26. Its half-width of 4 puts a slot at
            ' x = 100 on columns 96 to 103.
            For i = 26 To 28
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            g.DrawImage(PicSt4_Tg0_3_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (8 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (26 / 2)), New Size(8, 26)), New Rectangle(New Point(0, 0), New Size(8, 26)), GraphicsUnit.Pixel)
                            g.Dispose()
                            pointRotation.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

            ' Rows 29 to 40 are the widest range in this method, twelve rows drawn with a 12 by 30
            ' sprite.
            For i = 29 To 40
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            g.DrawImage(PicSt4_Zak2_Val04.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (12 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (30 / 2)), New Size(12, 30)), New Rectangle(New Point(0, 0), New Size(12, 30)), GraphicsUnit.Pixel)
                            g.Dispose()
                            pointRotation.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

            ' Rows 41 to 43 use a 16 by 44 sprite.
            For i = 41 To 43
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            g.DrawImage(PicSt4_Tg1_7_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (16 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (44 / 2)), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                            g.Dispose()
                            pointRotation.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

            ' Rows 53 to 55 use a 14 by 44 sprite and are painted last in this stage.
            For i = 53 To 55
                For j = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then
                            pointRotation = New Drawing2D.Matrix()
                            pointRotation.RotateAt(CInt(-90.0 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180.0) / Math.PI), New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = pointRotation
                            g.DrawImage(PicSt4_Hou0_3_Val05.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - (14 / 2), ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - (44 / 2)), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
                            g.Dispose()
                            pointRotation.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If

                        End If

                    End If

                Next
            Next

        End If

    End Sub


    ''' <summary>
    ''' Resets every slot of the _0_1 arrays and each row's cnt. It takes no input other than
    ''' Field_Width and Field_Height. Calling it again gives the same result, because every value it
    ''' writes is computed fresh or is a constant.
    ''' </summary>
    Public Sub InitTeki1_1_BW_V2_Val0_0_1()

        Dim i As Integer
        Dim j As Integer

        ' The row bound comes from ch_Teki1_1_MAX and the slot bound from the array group's own
        ' MAX, both inclusive. Each _0_1 array therefore needs ch_Teki1_1_MAX + 1 rows.
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_BW_V2_Val0_0_1_MAX
                ' Every enemy starts at the same x, 2550 past Field_Width, until it is placed again.
                ch_Teki1_1_BW_V2_Val0_0_1_x(i, j) = Field_Width + (10 * 255)
                ' y starts at the midpoint of Field_Height - 10. For example, Field_Height = 110 gives 50. The
                ' division is floating-point, so an odd Field_Height gives a half value before it is
                ' stored.
                ch_Teki1_1_BW_V2_Val0_0_1_y(i, j) = (Field_Height - 10) / 2.0
                ' Speed, direction and the counters below are all zeroed, so no slot keeps
                ' movement or timing from before the reset.
                ch_Teki1_1_BW_V2_Val0_0_1_dx(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_1_dy(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_1_dr(i, j) = 0.0
                ch_Teki1_1_BW_V2_Val0_0_1_drt(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_1_acnt(i, j) = 0
                ' stf starts at 0 here, the same value the draw routine sets when it sees 10.
                ch_Teki1_1_BW_V2_Val0_0_1_stf(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_1_bonbon(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_1_bonbon_cnt(i, j) = 0
                ' active = 0 leaves every slot off after the reset. Any code that checks for an
                ' exact 1, as the draw routine does, will skip these slots.
                ch_Teki1_1_BW_V2_Val0_0_1_active(i, j) = 0
            Next
            ' cnt is reset once per row, after that row's slots are done, so it has one entry per
            ' row rather than per slot.
            ch_Teki1_1_BW_V2_Val0_0_1_cnt(i) = 0
        Next

    End Sub

End Class
