' Draws one family of rotated sprites onto a work bitmap and resets a related family of per-entry
' state arrays. The draw routine reads shared Form1 arrays indexed by row k and slot j: position x
' and y, angle dr, and the flags active, bonbon and stf. It chooses which rows to draw and which
' PictureBox image to use from m_Back_No, so only the values 1 to 4 draw anything. Each drawn
' sprite gets its own Graphics and Matrix, rotated about the entry's position, and both are
' disposed before the next entry. The init routine writes start values into the Val0_0_1 arrays
' for every row and slot and zeroes each row's count; it does not touch the Val0_0_0 arrays that
' the draw routine reads.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws each entry with active = 1 and bonbon = 0 within the row ranges that m_Back_No
    ''' selects; inactive entries and entries with any nonzero bonbon are skipped and left
    ''' unchanged. CanvasWork must be a bitmap that Graphics.FromImage accepts, so not an indexed
    ''' pixel format. The blocks run in source order, so within one background the later row ranges
    ''' paint over the earlier ones.
    ''' </summary>
    Public Sub DrawTeki1_1_YW_V2_Val0_0_0(ByVal CanvasWork As Bitmap)

        ' gr and mx are reused as holders only; each drawn sprite creates and disposes its own
        ' instances.
        Dim gr As Graphics

        Dim mx As Drawing2D.Matrix

        ' Background 1 draws only row 56, using a 20x48 image centred on the entry.
        If m_Back_No = 1 Then
            For k = 56 To 56
                ' The slot index runs up to and including ..._MAX, so each row's arrays need at
                ' least MAX + 1 slots.
                For j = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(k, j) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_0_bonbon(k, j) = 0 Then
                            mx = New Drawing2D.Matrix
                            ' dr holds an angle in radians; it is converted to degrees, shifted by
                            ' -90 and rounded by CInt to whole degrees. For example, dr = PI/2
                            ' gives 0 (no turn), dr = 0 gives -90 and dr = PI gives 90. The pivot
                            ' is the entry's rounded (x, y), which is also the centre of the
                            ' sprite.
                            mx.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(k, j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j))))
                            ' A fresh Graphics is made for each sprite so that its transform
                            ' applies only to this draw; disposing it right after releases it
                            ' before the next entry builds its own.
                            gr = Graphics.FromImage(CanvasWork)
                            gr.Transform = mx
                            ' The destination rectangle is offset by half its size so the image is
                            ' centred on (x, y). For example, x = 100 and y = 50 give a 20x48 box
                            ' starting at (90, 26). The source rectangle has the same size, so the
                            ' image's top-left 20x48 pixels are copied without scaling.
                            gr.DrawImage(PicSt1_Fbs0_5_Val01.Image, (New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j) - 10), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j) - 24)), New Size(20, 48))), New Rectangle(New Point(0, 0), New Size(20, 48)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mx.Dispose()
                            ' stf is cleared from 10 back to 0 only after this entry has been
                            ' drawn; other stf values, and entries that were skipped, keep their
                            ' value.
                            If ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If

        ' Background 2 first draws rows 41 to 44 with a 30x42 image, then row 56 with a 20x54
        ' image on top of them.
        If m_Back_No = 2 Then
            For k = 41 To 44
                For j = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(k, j) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_0_bonbon(k, j) = 0 Then
                            mx = New Drawing2D.Matrix
                            mx.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(k, j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j))))
                            gr = Graphics.FromImage(CanvasWork)
                            gr.Transform = mx
                            ' Here the centring offset is (15, 21), half of 30x42, so the rotation
                            ' pivot stays at the middle of the sprite.
                            gr.DrawImage(PicSt2_Tg1_3_Val01.Image, (New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j) - 15), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j) - 21)), New Size(30, 42))), New Rectangle(New Point(0, 0), New Size(30, 42)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mx.Dispose()
                            If ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
            For k = 56 To 56
                For j = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(k, j) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_0_bonbon(k, j) = 0 Then
                            mx = New Drawing2D.Matrix
                            mx.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(k, j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j))))
                            gr = Graphics.FromImage(CanvasWork)
                            gr.Transform = mx
                            ' The 20x54 image is centred by (10, 27), so its box spans y - 27 to y
                            ' + 27 before rotation.
                            gr.DrawImage(PicSt2_Fbs1_1_Val01.Image, (New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j) - 10), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j) - 27)), New Size(20, 54))), New Rectangle(New Point(0, 0), New Size(20, 54)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mx.Dispose()
                            If ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If

        ' Background 3 draws only row 56, with a 36x46 image centred by (18, 23).
        If m_Back_No = 3 Then
            For k = 56 To 56
                For j = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(k, j) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_0_bonbon(k, j) = 0 Then
                            mx = New Drawing2D.Matrix
                            mx.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(k, j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j))))
                            gr = Graphics.FromImage(CanvasWork)
                            gr.Transform = mx
                            gr.DrawImage(PicSt3_Fbs2_5_Val02.Image, (New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j) - 18), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j) - 23)), New Size(36, 46))), New Rectangle(New Point(0, 0), New Size(36, 46)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mx.Dispose()
                            If ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If

        ' Background 4 draws five row ranges, each with its own image and size: 26 to 28 (10x28),
        ' 29 to 40 (10x26), 41 to 43 (16x46), 53 to 55 (12x42) and 56 (66x48). Rows 44 to 52 are
        ' not drawn for this background.
        If m_Back_No = 4 Then
            For k = 26 To 28
                For j = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(k, j) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_0_bonbon(k, j) = 0 Then
                            mx = New Drawing2D.Matrix
                            mx.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(k, j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j))))
                            gr = Graphics.FromImage(CanvasWork)
                            gr.Transform = mx
                            gr.DrawImage(PicSt4_Tg0_4_Val00.Image, (New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j) - 5), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j) - 14)), New Size(10, 28))), New Rectangle(New Point(0, 0), New Size(10, 28)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mx.Dispose()
                            If ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
            For k = 29 To 40
                For j = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(k, j) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_0_bonbon(k, j) = 0 Then
                            mx = New Drawing2D.Matrix
                            mx.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(k, j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j))))
                            gr = Graphics.FromImage(CanvasWork)
                            gr.Transform = mx
                            ' For this 10x26 image the offset (5, 13) keeps the box centred, for
                            ' example x = 200 and y = 80 give a box starting at (195, 67).
                            gr.DrawImage(PicSt4_Zak2_Val03.Image, (New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j) - 5), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j) - 13)), New Size(10, 26))), New Rectangle(New Point(0, 0), New Size(10, 26)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mx.Dispose()
                            If ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
            For k = 41 To 43
                For j = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(k, j) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_0_bonbon(k, j) = 0 Then
                            mx = New Drawing2D.Matrix
                            mx.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(k, j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j))))
                            gr = Graphics.FromImage(CanvasWork)
                            gr.Transform = mx
                            gr.DrawImage(PicSt4_Tg1_5_Val03.Image, (New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j) - 8), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j) - 23)), New Size(16, 46))), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mx.Dispose()
                            If ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
            For k = 53 To 55
                For j = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(k, j) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_0_bonbon(k, j) = 0 Then
                            mx = New Drawing2D.Matrix
                            mx.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(k, j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j))))
                            gr = Graphics.FromImage(CanvasWork)
                            gr.Transform = mx
                            gr.DrawImage(PicSt4_Hou0_3_Val04.Image, (New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j) - 6), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j) - 21)), New Size(12, 42))), New Rectangle(New Point(0, 0), New Size(12, 42)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mx.Dispose()
                            If ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
            For k = 56 To 56
                For j = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(k, j) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_0_bonbon(k, j) = 0 Then
                            mx = New Drawing2D.Matrix
                            mx.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(k, j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j))))
                            gr = Graphics.FromImage(CanvasWork)
                            gr.Transform = mx
                            ' The widest sprite, 66x48, is centred by (33, 24) and drawn last, so
                            ' it covers any overlapping sprite from the earlier ranges of this
                            ' background.
                            gr.DrawImage(PicSt4_Fbs3_11_Val03.Image, (New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(k, j) - 33), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(k, j) - 24)), New Size(66, 48))), New Rectangle(New Point(0, 0), New Size(66, 48)), GraphicsUnit.Pixel)
                            gr.Dispose()
                            mx.Dispose()
                            If ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_stf(k, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Resets every row from 0 to ch_Teki1_1_MAX and every slot from 0 to
    ''' ch_Teki1_1_YW_V2_Val0_0_1_MAX of the Val0_0_1 arrays, so every entry ends up inactive with
    ''' dx, dy, dr, drt and its counters at zero. Field_Width and Field_Height must already be set,
    ''' because the start position is derived from them. The arrays need at least ch_Teki1_1_MAX + 1
    ''' rows.
    ''' </summary>
    Public Sub InitTeki1_1_YW_V2_Val0_0_1()
        For k = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_YW_V2_Val0_0_1_MAX
                ' Every entry starts at the same x, offset 2550 from Field_Width. For example, Field_Width = 100
                ' gives x = 2650.
                ch_Teki1_1_YW_V2_Val0_0_1_x(k, j) = Field_Width + 2550
                ' VB's "/" always yields a Double, so an odd Field_Height is not truncated. For example,
                ' Field_Height = 481 gives y = 235.5, and Field_Height = 480 gives 235.
                ch_Teki1_1_YW_V2_Val0_0_1_y(k, j) = (Field_Height - 10) / 2
                ' dx, dy, dr and drt are all zeroed, so a newly reset entry has no offsets or
                ' angle left over from earlier use.
                ch_Teki1_1_YW_V2_Val0_0_1_dx(k, j) = 0
                ch_Teki1_1_YW_V2_Val0_0_1_dy(k, j) = 0
                ch_Teki1_1_YW_V2_Val0_0_1_dr(k, j) = 0
                ch_Teki1_1_YW_V2_Val0_0_1_drt(k, j) = 0
                ch_Teki1_1_YW_V2_Val0_0_1_acnt(k, j) = 0
                ch_Teki1_1_YW_V2_Val0_0_1_stf(k, j) = 0
                ' bonbon and bonbon_cnt are reset together, so no entry keeps a leftover bonbon
                ' state or count.
                ch_Teki1_1_YW_V2_Val0_0_1_bonbon(k, j) = 0
                ch_Teki1_1_YW_V2_Val0_0_1_bonbon_cnt(k, j) = 0
                ' With active = 0, any code that checks active = 1, as the draw routine does for
                ' its own arrays, skips this entry until something sets it again.
                ch_Teki1_1_YW_V2_Val0_0_1_active(k, j) = 0
            Next
            ' The per-row cnt is zeroed once, after all of that row's slots have been reset.
            ch_Teki1_1_YW_V2_Val0_0_1_cnt(k) = 0
        Next
    End Sub

End Class
