' Draws, resets, places and schedules enemy shots, each kept in per-enemy arrays of 40 slots
' indexed by (enemy, slot), where slots 0 to 19 are the left column and 20 to 39 the right. The
' draw routine reads the Val2 arrays; the init, put and set routines work on the Val3 arrays.
' m_Back_No selects the stage, and each stage uses its own enemy index ranges, offsets and
' sprites. SetTeki1_1_C_V2_Val3_0_0 is meant to be called once per tick for an enemy: it advances
' that enemy's counter, and the pattern helpers call PutTeki1_1_C_V2_Val3_0_0 whenever the counter
' reaches a multiple of 5. Put fills a slot only if its active flag is 0, and it sets the flag to
' 1 after writing position, speed and direction.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stamps every shot whose active flag is 1 and whose bonbon is 0 onto CanvasWork. Each sprite
    ''' is rotated about its own centre by its direction. Each stage walks its own fixed enemy
    ''' ranges with a separate sprite and size, and any m_Back_No other than 1 to 4 draws nothing.
    ''' The blocks within a stage run in order, so a later range is painted over an earlier one
    ''' where they overlap.
    ''' </summary>
    Public Sub DrawTeki1_1_C_V2_Val2_0_0(CanvasWork As Bitmap)

        ' Shot
        If m_Back_No = 1 Then

            ' Stage 1 draws shots only for enemies 19 through 22, inclusive.
            For Teki1_1_C_V2_i As Integer = 19 To 22

                ' 20 * 2 - 1 = 39, so all 40 slots are visited: the left column 0 to 19 and the
                ' right column 20 to 39.
                For Teki1_1_C_V2_j As Integer = 0 To 20 * 2 - 1

                    If ch_Teki1_1_C_V2_Val2_0_0_active(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 1 Then
                        ' A shot with a non-zero bonbon is skipped here even while it is still
                        ' active.
                        If ch_Teki1_1_C_V2_Val2_0_0_bonbon(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0 Then

                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            ' dr is in radians. It becomes degrees minus 90, so a shot heading at
                            ' π/2 (90°) is drawn unrotated. For dr = 1.0, -90 + 57.30 = -32.70,
                            ' which CInt rounds to -33, so fractional degrees are dropped. The
                            ' pivot is the shot's rounded (x, y).
                            myMatrix.RotateAt(CInt((-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(Teki1_1_C_V2_i, Teki1_1_C_V2_j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j)), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j))))

                            ' A fresh Graphics per shot keeps one shot's rotation from carrying
                            ' over to the next shot drawn.
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)

                            g.Transform = myMatrix
                            ' The destination rectangle is centred on (x, y) so the rotation pivot
                            ' sits in the middle of the sprite. For a 16x38 sprite at x = 100.0
                            ' and y = 50.0, the top-left is (92, 31). The source rectangle has the
                            ' same size, so the sprite is copied at 1:1 without scaling.
                            g.DrawImage(PicSt1_Tg0_2_Val01.Image,
                                        New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 16 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 38 / 2)), New Size(16, 38)),
                                        New Rectangle(New Point(0, 0), New Size(16, 38)),
                                        GraphicsUnit.Pixel)
                            ' Both objects are disposed every iteration, because this loop can
                            ' create up to 160 of each per call in stage 1.
                            g.Dispose()
                            myMatrix.Dispose()

                            ' A stf of exactly 10 is cleared to 0 once the shot has been drawn;
                            ' every other value is left as it is.
                            If ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 10 Then
                                ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                            End If

                        End If
                    End If

                Next

            Next

        End If

        ' Shot
        If m_Back_No = 2 Then

            ' Stage 2, first range: enemies 37 to 40, using a 24x24 sprite centred with a 12-pixel
            ' offset on each axis.
            For Teki1_1_C_V2_i As Integer = 37 To 40

                For Teki1_1_C_V2_j As Integer = 0 To 20 * 2 - 1

                    If ch_Teki1_1_C_V2_Val2_0_0_active(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 1 Then
                        If ch_Teki1_1_C_V2_Val2_0_0_bonbon(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0 Then

                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            myMatrix.RotateAt(CInt((-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(Teki1_1_C_V2_i, Teki1_1_C_V2_j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j)), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j))))

                            Dim g As Graphics = Graphics.FromImage(CanvasWork)

                            g.Transform = myMatrix
                            g.DrawImage(PicSt2_Tg0_2_Val02.Image,
                                        New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 24 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 24 / 2)), New Size(24, 24)),
                                        New Rectangle(New Point(0, 0), New Size(24, 24)),
                                        GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 10 Then
                                ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                            End If

                        End If
                    End If

                Next

            Next

            ' Stage 2, second range: enemies 41 to 44, using a different 28x40 sprite, so the
            ' centring offsets become 14 and 20.
            For Teki1_1_C_V2_i As Integer = 41 To 44

                For Teki1_1_C_V2_j As Integer = 0 To 20 * 2 - 1

                    If ch_Teki1_1_C_V2_Val2_0_0_active(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 1 Then
                        If ch_Teki1_1_C_V2_Val2_0_0_bonbon(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0 Then

                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            myMatrix.RotateAt(CInt((-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(Teki1_1_C_V2_i, Teki1_1_C_V2_j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j)), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j))))

                            Dim g As Graphics = Graphics.FromImage(CanvasWork)

                            g.Transform = myMatrix
                            g.DrawImage(PicSt2_Tg1_2_Val01.Image,
                                        New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 28 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 40 / 2)), New Size(28, 40)),
                                        New Rectangle(New Point(0, 0), New Size(28, 40)),
                                        GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 10 Then
                                ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                            End If

                        End If
                    End If

                Next

            Next

        End If

        ' Shot
        If m_Back_No = 3 Then

            ' Stage 3: enemies 50 to 54 use a 40x44 sprite. Enemy 55 is in neither stage 3 range,
            ' so its shots are not drawn in this stage.
            For Teki1_1_C_V2_i As Integer = 50 To 54

                For Teki1_1_C_V2_j As Integer = 0 To 20 * 2 - 1

                    If ch_Teki1_1_C_V2_Val2_0_0_active(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 1 Then
                        If ch_Teki1_1_C_V2_Val2_0_0_bonbon(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0 Then

                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            myMatrix.RotateAt(CInt((-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(Teki1_1_C_V2_i, Teki1_1_C_V2_j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j)), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j))))

                            Dim g As Graphics = Graphics.FromImage(CanvasWork)

                            g.Transform = myMatrix
                            g.DrawImage(PicSt3_Tg0_2_Val01.Image,
                                        New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 40 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 44 / 2)), New Size(40, 44)),
                                        New Rectangle(New Point(0, 0), New Size(40, 44)),
                                        GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 10 Then
                                ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                            End If

                        End If
                    End If

                Next

            Next

            ' 56 To 56 + 0 runs once, for enemy 56 alone, with a 26x42 sprite.
            For Teki1_1_C_V2_i As Integer = 56 To 56 + 0

                For Teki1_1_C_V2_j As Integer = 0 To 20 * 2 - 1

                    If ch_Teki1_1_C_V2_Val2_0_0_active(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 1 Then
                        If ch_Teki1_1_C_V2_Val2_0_0_bonbon(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0 Then

                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            myMatrix.RotateAt(CInt((-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(Teki1_1_C_V2_i, Teki1_1_C_V2_j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j)), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j))))

                            Dim g As Graphics = Graphics.FromImage(CanvasWork)

                            g.Transform = myMatrix
                            g.DrawImage(PicSt3_Fbs2_7_Val00.Image,
                                        New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 26 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 42 / 2)), New Size(26, 42)),
                                        New Rectangle(New Point(0, 0), New Size(26, 42)),
                                        GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 10 Then
                                ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                            End If

                        End If
                    End If

                Next

            Next

        End If

        ' Shot
        If m_Back_No = 4 Then

            ' Stage 4 has three ranges: 41 to 43, 53 to 55 and 56, each with its own sprite size.
            For Teki1_1_C_V2_i As Integer = 41 To 43

                For Teki1_1_C_V2_j As Integer = 0 To 20 * 2 - 1

                    If ch_Teki1_1_C_V2_Val2_0_0_active(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 1 Then
                        If ch_Teki1_1_C_V2_Val2_0_0_bonbon(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0 Then

                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            myMatrix.RotateAt(CInt((-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(Teki1_1_C_V2_i, Teki1_1_C_V2_j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j)), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j))))

                            Dim g As Graphics = Graphics.FromImage(CanvasWork)

                            g.Transform = myMatrix
                            g.DrawImage(PicSt4_Tg1_4_Val00.Image,
                                        New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 14 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 34 / 2)), New Size(14, 34)),
                                        New Rectangle(New Point(0, 0), New Size(14, 34)),
                                        GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 10 Then
                                ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                            End If

                        End If
                    End If

                Next

            Next

            ' 55 + 0 is 55, so this covers enemies 53, 54 and 55.
            For Teki1_1_C_V2_i As Integer = 53 To 55 + 0

                For Teki1_1_C_V2_j As Integer = 0 To 20 * 2 - 1

                    If ch_Teki1_1_C_V2_Val2_0_0_active(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 1 Then
                        If ch_Teki1_1_C_V2_Val2_0_0_bonbon(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0 Then

                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            myMatrix.RotateAt(CInt((-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(Teki1_1_C_V2_i, Teki1_1_C_V2_j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j)), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j))))

                            Dim g As Graphics = Graphics.FromImage(CanvasWork)

                            g.Transform = myMatrix
                            g.DrawImage(PicSt4_Hou0_3_Val03.Image,
                                        New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 18 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 36 / 2)), New Size(18, 36)),
                                        New Rectangle(New Point(0, 0), New Size(18, 36)),
                                        GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 10 Then
                                ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                            End If

                        End If
                    End If

                Next

            Next

            ' Enemy 56 alone, with a 30x46 sprite centred by 15 and 23.
            For Teki1_1_C_V2_i As Integer = 56 To 56 + 0

                For Teki1_1_C_V2_j As Integer = 0 To 20 * 2 - 1

                    If ch_Teki1_1_C_V2_Val2_0_0_active(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 1 Then
                        If ch_Teki1_1_C_V2_Val2_0_0_bonbon(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0 Then

                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            myMatrix.RotateAt(CInt((-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(Teki1_1_C_V2_i, Teki1_1_C_V2_j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j)), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j))))

                            Dim g As Graphics = Graphics.FromImage(CanvasWork)

                            g.Transform = myMatrix
                            g.DrawImage(PicSt4_Fbs3_5_Val00.Image,
                                        New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 30 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j) - 46 / 2)), New Size(30, 46)),
                                        New Rectangle(New Point(0, 0), New Size(30, 46)),
                                        GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 10 Then
                                ch_Teki1_1_C_V2_Val2_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                            End If

                        End If
                    End If

                Next

            Next

        End If

    End Sub

    ''' <summary>
    ''' Clears every Val3 shot slot and every enemy's shot counter. This must run before the first
    ''' Set or Put, because Put only fills slots whose active flag reads 0.
    ''' </summary>
    Public Sub InitTeki1_1_C_V2_Val3_0_0()
        ' The upper bound is inclusive, so each Val3 array needs a first dimension of at least
        ' ch_Teki1_1_MAX + 1 and a second of at least 40.
        For Teki1_1_C_V2_i As Integer = 0 To ch_Teki1_1_MAX
            For Teki1_1_C_V2_j As Integer = 0 To 20 * 2 - 1
                ' Every slot starts at one shared point. x is Field_Width + 2550, and y is (Field_Height - 10) /
                ' 2 kept as a Double, so for example Field_Height = 480 gives 235. odd values keep the .5.
                ch_Teki1_1_C_V2_Val3_0_0_x(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = (Field_Width + 2550)
                ch_Teki1_1_C_V2_Val3_0_0_y(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = (Field_Height - 10) / 2
                ch_Teki1_1_C_V2_Val3_0_0_dx(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                ch_Teki1_1_C_V2_Val3_0_0_dy(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                ch_Teki1_1_C_V2_Val3_0_0_dr(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                ch_Teki1_1_C_V2_Val3_0_0_drt(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                ch_Teki1_1_C_V2_Val3_0_0_acnt(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                ch_Teki1_1_C_V2_Val3_0_0_stf(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                ch_Teki1_1_C_V2_Val3_0_0_bonbon(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                ch_Teki1_1_C_V2_Val3_0_0_bonbon_cnt(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
                ch_Teki1_1_C_V2_Val3_0_0_active(Teki1_1_C_V2_i, Teki1_1_C_V2_j) = 0
            Next Teki1_1_C_V2_j
            ' The per-enemy counter restarts at 0, so the first Set call after init sees 1.
            ch_Teki1_1_C_V2_Val3_0_0_cnt(Teki1_1_C_V2_i) = 0
        Next Teki1_1_C_V2_i
    End Sub

    ''' <summary>
    ''' Arms one shot slot (Kazu1) for enemy Kazu0. The starting point comes from the enemy's
    ''' position (ch_Teki1_1_Px, ch_Teki1_1_Py) plus offsets that grow with its Rt1_n values. Left
    ''' slots are pushed left and right slots are mirrored to the right.
    ''' </summary>
    Public Sub PutTeki1_1_C_V2_Val3_0_0(Kazu0 As Integer, Kazu1 As Integer)
        ' A slot that is already active is left untouched, so a repeat call cannot restart a shot
        ' still in flight.
        If ch_Teki1_1_C_V2_Val3_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                ' Stage 1 places shots only for enemies 19 to 22. Left slots run up to 19,
                ' and right slots run 20 to 39.
                If Kazu0 >= 19 And Kazu0 <= 22 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' With Rt1_2 = 0, the left x is Px - 15 and the right x is Px + 45,
                        ' symmetric about Px + 15. Each unit of Rt1_2 widens the gap by 0.4 on
                        ' each side. y is Py - 20 for both columns.
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 15 - 15 * 2) - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 10 - 34 - 86 + 110)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 15 + 15 * 2) + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 10 - 34 - 86 + 110)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Both speed components get the same value, 12 here and 13 in the other
                        ' stages.
                        ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' π/2 radians, which is 90°, is the same for both columns in stages 1 to
                        ' 3.
                        ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * 90
                    End If
                End If
            End If
            If m_Back_No = 2 Then
                ' Stage 2 places shots only for enemies 41 to 44.
                If Kazu0 >= 41 And Kazu0 <= 44 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' With Rt1_2 = Rt1_3 = 0, the left x is Px - 49 and the right x is Px +
                        ' 79, again centred on Px + 15. y works out to Py + 21.
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 25 - 20 * 2) - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 40 - 12 * 2
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 110)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 25 + 20 * 2) + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 40 + 12 * 2
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 110)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 13
                        ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * 90
                    End If
                End If
            End If
            If m_Back_No = 3 Then

                ' Stages 3 and 4 place shots only for enemy 56.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' With every Rt1 term 0, the left x is Px - 35 and the right is Px + 65,
                        ' centred on Px + 15. The y chain sums to Py - 23.
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 35 - 25 * 2) - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) - 0.6 * ch_Teki1_1_Rt1_3(Kazu0) - 2.9 * ch_Teki1_1_Rt1_4(Kazu0) + 50
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 28 - 16 - 103 + 30 - 91 + 200)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 35 + 25 * 2) + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 0.6 * ch_Teki1_1_Rt1_3(Kazu0) + 2.9 * ch_Teki1_1_Rt1_4(Kazu0) + 50
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 28 - 16 - 103 + 30 - 91 + 200)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 13
                        ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * 90
                    End If

                End If

            End If

            If m_Back_No = 4 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' With zero Rt1 terms, the left x is Px - 75 and the right is Px + 105,
                        ' centred on Px + 15. y sums to Py - 19. The large 3.2 and 11.3 factors
                        ' spread the columns quickly as those values grow.
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 30 - 45) - 3.2 * ch_Teki1_1_Rt1_2(Kazu0) - 11.3 * ch_Teki1_1_Rt1_3(Kazu0) + 45 - 45
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 48 + 100 + 75)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 30 + 45) + 3.2 * ch_Teki1_1_Rt1_2(Kazu0) + 11.3 * ch_Teki1_1_Rt1_3(Kazu0) + 45 + 45
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 48 + 100 + 75)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 13
                        ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' 122° and 58° are mirror images about 90°, so the two columns fan out 32°
                        ' each side. After the -90° offset used when drawing, they tilt by +32°
                        ' and -32°.
                        ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = 122 * (Math.PI / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = 58 * (Math.PI / 180)
                    End If
                End If

            End If

            ' This reset runs for any free slot, even when the stage or enemy index matched no
            ' branch above. In that case the slot keeps whatever x, y, dx, dy and dr it already
            ' held.
            ch_Teki1_1_C_V2_Val3_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val3_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val3_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V2_Val3_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val3_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' The active flag is written last, after every other field of the slot has been set.
            ch_Teki1_1_C_V2_Val3_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Arms only slot i, and only on the tick when the enemy's counter equals 5 * i. For example,
    ''' slot 3 fires at count 15.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V2_Val3_0_0(Kazu0 As Integer, i As Integer) 'パターン０・３列 単発
        If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 5 * (i) Then
            PutTeki1_1_C_V2_Val3_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Same timing as SetPtn1, but it arms the mirrored pair i and 20 + i together. For example, at
    ''' count 10 it arms slots 2 and 22.
    ''' </summary>
    Public Sub SetPtn2Teki1_1_C_V2_Val3_0_0(Kazu0 As Integer, i As Integer) 'パターン０・３列 挟み
        If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 5 * (i) Then
            PutTeki1_1_C_V2_Val3_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val3_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Per-tick driver for one enemy's shots. It bumps the counter, offers every pair index 0 to 19
    ''' to SetPtn2, then wraps the counter at a stage-specific limit. As a result, one volley of
    ''' pairs is spread out at 5-tick intervals.
    ''' </summary>
    Public Sub SetTeki1_1_C_V2_Val3_0_0(Kazu0 As Integer)
        ' The counter is raised before any check, so count 0 is never seen by SetPtn2. Pair 0
        ' (slots 0 and 20) is never armed through this routine.
        ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            ' Stage 1 accepts enemies 15 to 22. Put sets position, speed and direction only for 19
            ' to 22.
            If (Kazu0 >= 15 And Kazu0 <= 18) Or (Kazu0 >= 19 And Kazu0 <= 22) Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_C_V2_Val3_0_0(Kazu0, i)
                Next i
                ' Counts run 1 to 73 and then wrap. The multiples of 5 reached are 5 to 70, so
                ' pairs 1 to 14 fire and pairs 15 to 19 never do.
                If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) >= 73 Then ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 0
            End If
        End If

        If m_Back_No = 2 Then
            If Kazu0 >= 41 And Kazu0 <= 44 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_C_V2_Val3_0_0(Kazu0, i)
                Next i
                ' Counts run 1 to 95. Count 95 arms pair 19 just before the wrap, so pairs 1 to 19
                ' all fire once per 95-tick cycle.
                If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 0
            End If
        End If
        If m_Back_No = 3 Then
            ' Stage 3 runs the same 95-tick cycle, but for enemy 56 only.
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_C_V2_Val3_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 0
            End If
        End If
        If m_Back_No = 4 Then
            ' Stage 4 runs the same 95-tick cycle for enemy 56. Its pairs get the 122° and 58°
            ' directions set in Put.
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_C_V2_Val3_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 0
            End If
        End If
    End Sub

End Class
