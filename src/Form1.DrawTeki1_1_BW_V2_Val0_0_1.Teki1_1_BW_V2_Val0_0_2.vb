' Draws the live shots of the _0_0_1 set onto a canvas bitmap, and spawns and schedules the shots
' of the _0_0_2 set, all held in two-dimensional arrays indexed by enemy row (k0, Kazu0) and shot
' slot (k1, Kazu1). Init clears every _0_0_2 slot and row counter. On each call, SetTeki advances
' a row's counter and calls SetPtn2, which calls Put to fill a left slot and its right partner 20
' slots higher. Put places each shot relative to the row's Px and Py and marks it active. The
' stage number m_Back_No picks the rows, offsets and sprite images used in every method.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'キャンバスアニメーション描画
    Public Sub DrawTeki1_1_BW_V2_Val0_0_1(ByVal CanvasWork As Bitmap)

        ' A fresh matrix is built for each sprite, because every rotation pivots on that sprite's
        ' own position.
        Dim myMatrix As System.Drawing.Drawing2D.Matrix

        ' A new Graphics is opened and disposed per sprite, so one sprite's transform never
        ' carries over to the next.
        Dim g As Graphics

        'キャンバスアニメーション描画
        If m_Back_No = 1 Then

            ' Stage 1 draws only row 56; the single-value loop keeps the same shape as the
            ' multi-row stages.
            For k0 = 56 To 56

                ' The upper bound is inclusive, so slot MAX is drawn too.
                For k1 = 0 To ch_Teki1_1_BW_V2_Val0_0_1_MAX

                    ' Only slots that are active and not flagged as exploding are drawn; slots
                    ' with a nonzero bonbon are skipped here.
                    If ch_Teki1_1_BW_V2_Val0_0_1_active(k0, k1) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_1_bonbon(k0, k1) = 0 Then

                            'CanvasWork回転
                            myMatrix = New System.Drawing.Drawing2D.Matrix()

                            '原点を移動する
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_1_dr(k0, k1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_1_x(k0, k1)), CInt(ch_Teki1_1_BW_V2_Val0_0_1_y(k0, k1))))

                            ' The Graphics wraps CanvasWork directly, so drawing changes the
                            ' caller's bitmap in place.
                            g = Graphics.FromImage(CanvasWork)

                            ' The matrix turns by -90 plus dr converted from radians to degrees,
                            ' rounded by CInt, about (x, y); for example, dr = 3π/2 gives -90 +
                            ' 270 = 180 degrees, so the sprite is drawn upside down.
                            g.Transform = myMatrix

                            ' The 18x50 destination rectangle runs from x-9 to x+9 and from y-25
                            ' to y+25, so it is centred on the rotation pivot. The source is the
                            ' same size from the image's top-left corner, so there is no scaling.
                            g.DrawImage(PicSt1_Fbs0_5_Val00.Image, New System.Drawing.Rectangle(New Point((ch_Teki1_1_BW_V2_Val0_0_1_x(k0, k1) - 9), (ch_Teki1_1_BW_V2_Val0_0_1_y(k0, k1) - 25)), New System.Drawing.Size(18, 50)), New System.Drawing.Rectangle(New Point(0, 0), New Size(18, 50)), GraphicsUnit.Pixel)
                            ' Disposing right after the draw frees the GDI handle before the next
                            ' sprite.
                            g.Dispose()
                            myMatrix.Dispose()

                            '移動制御
                            If ch_Teki1_1_BW_V2_Val0_0_1_stf(k0, k1) = 10 Then
                                ' A state of 10 is cleared to 0 once the sprite has been drawn;
                                ' other state values pass through unchanged.
                                ch_Teki1_1_BW_V2_Val0_0_1_stf(k0, k1) = 0
                            End If

                        End If
                    End If

                Next k1

            Next k0

        End If

        'キャンバスアニメーション描画
        If m_Back_No = 2 Then

            ' Stage 2 draws two row groups with different sprites: rows 41 to 44 first, then rows
            ' 48 to 54.
            For k0 = 41 To 44

                For k1 = 0 To ch_Teki1_1_BW_V2_Val0_0_1_MAX

                    If ch_Teki1_1_BW_V2_Val0_0_1_active(k0, k1) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_1_bonbon(k0, k1) = 0 Then

                            'CanvasWork回転
                            myMatrix = New System.Drawing.Drawing2D.Matrix()

                            '原点を移動する
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_1_dr(k0, k1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_1_x(k0, k1)), CInt(ch_Teki1_1_BW_V2_Val0_0_1_y(k0, k1))))

                            g = Graphics.FromImage(CanvasWork)

                            g.Transform = myMatrix

                            ' The 16x40 sprite is centred with offsets of 8 and 20, which are half
                            ' its width and height.
                            g.DrawImage(PicSt2_Tg1_3_Val02.Image, New System.Drawing.Rectangle(New Point((ch_Teki1_1_BW_V2_Val0_0_1_x(k0, k1) - 8), (ch_Teki1_1_BW_V2_Val0_0_1_y(k0, k1) - 20)), New System.Drawing.Size(16, 40)), New System.Drawing.Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()

                            '移動制御
                            If ch_Teki1_1_BW_V2_Val0_0_1_stf(k0, k1) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_1_stf(k0, k1) = 0
                            End If

                        End If
                    End If

                Next k1

            Next k0

            ' Rows 48 to 54 repeat the same steps with a 22x38 image.
            For k0 = 48 To 54

                For k1 = 0 To ch_Teki1_1_BW_V2_Val0_0_1_MAX

                    If ch_Teki1_1_BW_V2_Val0_0_1_active(k0, k1) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_1_bonbon(k0, k1) = 0 Then

                            'CanvasWork回転
                            myMatrix = New System.Drawing.Drawing2D.Matrix()

                            '原点を移動する
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_1_dr(k0, k1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_1_x(k0, k1)), CInt(ch_Teki1_1_BW_V2_Val0_0_1_y(k0, k1))))

                            g = Graphics.FromImage(CanvasWork)

                            g.Transform = myMatrix

                            ' The offsets 11 and 19 are half of 22 and 38, which keeps this sprite
                            ' centred on (x, y).
                            g.DrawImage(PicSt2_Hou1_3_Val00.Image, New System.Drawing.Rectangle(New Point((ch_Teki1_1_BW_V2_Val0_0_1_x(k0, k1) - 11), (ch_Teki1_1_BW_V2_Val0_0_1_y(k0, k1) - 19)), New System.Drawing.Size(22, 38)), New System.Drawing.Rectangle(New Point(0, 0), New Size(22, 38)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()

                            '移動制御
                            If ch_Teki1_1_BW_V2_Val0_0_1_stf(k0, k1) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_1_stf(k0, k1) = 0
                            End If

                        End If
                    End If

                Next k1

            Next k0

        End If

        'キャンバスアニメーション描画
        If m_Back_No = 3 Then

            ' Stage 3 draws rows 9 to 11, then rows 50 to 54.
            For k0 = 9 To 11

                For k1 = 0 To ch_Teki1_1_BW_V2_Val0_0_1_MAX

                    If ch_Teki1_1_BW_V2_Val0_0_1_active(k0, k1) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_1_bonbon(k0, k1) = 0 Then

                            'CanvasWork回転
                            myMatrix = New System.Drawing.Drawing2D.Matrix()

                            '原点を移動する
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_1_dr(k0, k1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_1_x(k0, k1)), CInt(ch_Teki1_1_BW_V2_Val0_0_1_y(k0, k1))))

                            g = Graphics.FromImage(CanvasWork)

                            g.Transform = myMatrix

                            ' The 36x42 image is centred with offsets of 18 and 21.
                            g.DrawImage(PicSt3_Tg1_5_Val02.Image, New System.Drawing.Rectangle(New Point((ch_Teki1_1_BW_V2_Val0_0_1_x(k0, k1) - 18), (ch_Teki1_1_BW_V2_Val0_0_1_y(k0, k1) - 21)), New System.Drawing.Size(36, 42)), New System.Drawing.Rectangle(New Point(0, 0), New Size(36, 42)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()

                            '移動制御
                            If ch_Teki1_1_BW_V2_Val0_0_1_stf(k0, k1) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_1_stf(k0, k1) = 0
                            End If

                        End If
                    End If

                Next k1

            Next k0

            ' The second stage 3 group uses a 22x40 image centred with offsets of 11 and 20.
            For k0 = 50 To 54

                For k1 = 0 To ch_Teki1_1_BW_V2_Val0_0_1_MAX

                    If ch_Teki1_1_BW_V2_Val0_0_1_active(k0, k1) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_1_bonbon(k0, k1) = 0 Then

                            'CanvasWork回転
                            myMatrix = New System.Drawing.Drawing2D.Matrix()

                            '原点を移動する
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_1_dr(k0, k1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_1_x(k0, k1)), CInt(ch_Teki1_1_BW_V2_Val0_0_1_y(k0, k1))))

                            g = Graphics.FromImage(CanvasWork)

                            g.Transform = myMatrix

                            g.DrawImage(PicSt3_Tg0_2_Val02.Image, New System.Drawing.Rectangle(New Point((ch_Teki1_1_BW_V2_Val0_0_1_x(k0, k1) - 11), (ch_Teki1_1_BW_V2_Val0_0_1_y(k0, k1) - 20)), New System.Drawing.Size(22, 40)), New System.Drawing.Rectangle(New Point(0, 0), New Size(22, 40)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()

                            '移動制御
                            If ch_Teki1_1_BW_V2_Val0_0_1_stf(k0, k1) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_1_stf(k0, k1) = 0
                            End If

                        End If
                    End If

                Next k1

            Next k0

        End If

        'キャンバスアニメーション描画
        If m_Back_No = 4 Then

            ' Stage 4 draws rows 26 to 28, then rows 41 to 43.
            For k0 = 26 To 28

                For k1 = 0 To ch_Teki1_1_BW_V2_Val0_0_1_MAX

                    If ch_Teki1_1_BW_V2_Val0_0_1_active(k0, k1) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_1_bonbon(k0, k1) = 0 Then

                            'CanvasWork回転
                            myMatrix = New System.Drawing.Drawing2D.Matrix()

                            '原点を移動する
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_1_dr(k0, k1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_1_x(k0, k1)), CInt(ch_Teki1_1_BW_V2_Val0_0_1_y(k0, k1))))

                            g = Graphics.FromImage(CanvasWork)

                            g.Transform = myMatrix

                            ' This is the smallest sprite, 8x26, centred with offsets of 4 and 13.
                            g.DrawImage(PicSt4_Tg0_3_Val01.Image, New System.Drawing.Rectangle(New Point((ch_Teki1_1_BW_V2_Val0_0_1_x(k0, k1) - 4), (ch_Teki1_1_BW_V2_Val0_0_1_y(k0, k1) - 13)), New System.Drawing.Size(8, 26)), New System.Drawing.Rectangle(New Point(0, 0), New Size(8, 26)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()

                            '移動制御
                            If ch_Teki1_1_BW_V2_Val0_0_1_stf(k0, k1) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_1_stf(k0, k1) = 0
                            End If

                        End If
                    End If

                Next k1

            Next k0

            ' The second stage 4 group uses a 16x44 image centred with offsets of 8 and 22.
            For k0 = 41 To 43

                For k1 = 0 To ch_Teki1_1_BW_V2_Val0_0_1_MAX

                    If ch_Teki1_1_BW_V2_Val0_0_1_active(k0, k1) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_1_bonbon(k0, k1) = 0 Then

                            'CanvasWork回転
                            myMatrix = New System.Drawing.Drawing2D.Matrix()

                            '原点を移動する
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_1_dr(k0, k1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_1_x(k0, k1)), CInt(ch_Teki1_1_BW_V2_Val0_0_1_y(k0, k1))))

                            g = Graphics.FromImage(CanvasWork)

                            g.Transform = myMatrix

                            g.DrawImage(PicSt4_Tg1_7_Val00.Image, New System.Drawing.Rectangle(New Point((ch_Teki1_1_BW_V2_Val0_0_1_x(k0, k1) - 8), (ch_Teki1_1_BW_V2_Val0_0_1_y(k0, k1) - 22)), New System.Drawing.Size(16, 44)), New System.Drawing.Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()

                            '移動制御
                            If ch_Teki1_1_BW_V2_Val0_0_1_stf(k0, k1) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_1_stf(k0, k1) = 0
                            End If

                        End If
                    End If

                Next k1

            Next k0

        End If

    End Sub

	
	'指定されたただろIDを消去する(初期化)
    Public Sub InitTeki1_1_BW_V2_Val0_0_2()


        ' Rows run from 0 to ch_Teki1_1_MAX inclusive, and every slot up to the _0_0_2 MAX is
        ' reset.
        For k0 = 0 To ch_Teki1_1_MAX

            For k1 = 0 To ch_Teki1_1_BW_V2_Val0_0_2_MAX
                ' A free slot is parked 2550 pixels past the right edge of the field.
                ch_Teki1_1_BW_V2_Val0_0_2_x(k0, k1) = Field_Width + 2550
                ' The parked y is the vertical middle of the field less 10; for example, a height
                ' of 480 gives 235.
                ch_Teki1_1_BW_V2_Val0_0_2_y(k0, k1) = (Field_Height - 10) / 2
                ch_Teki1_1_BW_V2_Val0_0_2_dx(k0, k1) = 0
                ch_Teki1_1_BW_V2_Val0_0_2_dy(k0, k1) = 0
                ch_Teki1_1_BW_V2_Val0_0_2_dr(k0, k1) = 0
                ch_Teki1_1_BW_V2_Val0_0_2_drt(k0, k1) = 0
                ch_Teki1_1_BW_V2_Val0_0_2_acnt(k0, k1) = 0
                ch_Teki1_1_BW_V2_Val0_0_2_stf(k0, k1) = 0 '状態 0:初期状態,1:上昇中,2:降下中
                ch_Teki1_1_BW_V2_Val0_0_2_bonbon(k0, k1) = 0 '爆発フラグ
                ch_Teki1_1_BW_V2_Val0_0_2_bonbon_cnt(k0, k1) = 0 '爆発カウンタ
                ' Setting active to 0 is what lets Put reuse the slot.
                ch_Teki1_1_BW_V2_Val0_0_2_active(k0, k1) = 0
            Next k1


            ' The per-row spawn counter restarts, so the SetTeki schedule begins again from its
            ' first step.
            ch_Teki1_1_BW_V2_Val0_0_2_cnt(k0) = 0

        Next k0

    End Sub

    '未使用のログ室を一つ確保する
    Public Sub PutTeki1_1_BW_V2_Val0_0_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' Put only fills a free slot. If the slot is still active, the call does nothing and that
        ' shot is skipped for the cycle.
        If ch_Teki1_1_BW_V2_Val0_0_2_active(Kazu0, Kazu1) = 0 Then

            ' Each stage branch sets x, y, dx, dy and dr only for its own rows. Slots 0 to 19 are
            ' placed on the left and slots 20 to 39 on the right.
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' With all Rt1 terms at 0, this gives x = Px - 55, and larger Rt1 values
                        ' push the shot further left.
                        ch_Teki1_1_BW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0) - 2 * ch_Teki1_1_Rt1_5(Kazu0) + 180 - 50
                        ' y = Py - 109 for both sides of row 56 in stage 1.
                        ch_Teki1_1_BW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27
                    End If

                    ' Slots 20 to 39 are the right-hand shot of each pair, with offsets mirrored
                    ' from the left.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' With all Rt1 terms at 0, the right shot lands at Px + 85, so the pair
                        ' sits 140 pixels apart and the same Rt1 multiples move each side outward.
                        ch_Teki1_1_BW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 2 * ch_Teki1_1_Rt1_5(Kazu0) + 20 + 50
                        ch_Teki1_1_BW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27
                    End If

                    ' Both step values are set to 14 for slots 0 to 39; slots above 39 keep
                    ' whatever values they held before.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 14
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' 270 degrees in radians is 3π/2, about 4.712.
                        ch_Teki1_1_BW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
                    End If
                End If
            End If


            If m_Back_No = 2 Then

                ' Stage 2 places rows 41 to 44 with their own offsets, and row 56 in the separate
                ' block below.
                If Kazu0 >= 41 And Kazu0 <= 44 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' With all Rt1 terms at 0, left x = Px - 85.
                        ch_Teki1_1_BW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 - 90 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) - 3.3 * ch_Teki1_1_Rt1_4(Kazu0) + 120 - 40
                        ' The constants reduce to y = Py - 21.
                        ch_Teki1_1_BW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 68
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' With all Rt1 terms at 0, right x = Px + 115, which is 200 pixels from
                        ' the left shot.
                        ch_Teki1_1_BW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 3.3 * ch_Teki1_1_Rt1_4(Kazu0) + 60 + 40
                        ch_Teki1_1_BW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 68
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 14
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
                    End If
                End If


                ' Row 56 in stage 2 starts 351 pixels above Py, far higher than the other rows.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 2.5 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) - 4.9 * ch_Teki1_1_Rt1_4(Kazu0) + 15 + 25
                        ' y = Py - 351. With Rt1
                        ' terms 0: left x = Px - 25, right x = Px + 55.
                        ch_Teki1_1_BW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 35 - 19 - 250
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 2.5 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 4.9 * ch_Teki1_1_Rt1_4(Kazu0) + 15 + 25
                        ch_Teki1_1_BW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 35 - 19 - 250
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 14
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
                    End If
                End If
            End If


            If m_Back_No = 3 Then
                ' Stage 3 places only rows 50 to 54, although its draw loop also covers rows 9 to
                ' 11.
                If Kazu0 >= 50 And Kazu0 <= 54 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' With both Rt1 terms at 0, left x = Px - 84.
                        ch_Teki1_1_BW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 0.4 * ch_Teki1_1_Rt1_3(Kazu0) + 60 - 39
                        ' The constants reduce to y = Py - 59.
                        ch_Teki1_1_BW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 22 - 30 + 8
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' With both Rt1 terms at 0, right x = Px + 114.
                        ch_Teki1_1_BW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 0.4 * ch_Teki1_1_Rt1_3(Kazu0) + 60 + 39
                        ch_Teki1_1_BW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 22 - 30 + 8
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 14
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
                    End If
                End If
            End If

            If m_Back_No = 4 Then

                ' Stage 4 places rows 26 to 28 here and rows 41 to 43 below.
                If Kazu0 >= 26 And Kazu0 <= 28 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' With both Rt1 terms at 0, left x = Px - 5.
                        ch_Teki1_1_BW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 2.9 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ' y = Py - 42 for both sides.
                        ch_Teki1_1_BW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 17 - 20
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' With both Rt1 terms at 0, right x = Px + 35, so the pair is 40 pixels
                        ' apart.
                        ch_Teki1_1_BW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 2.9 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ch_Teki1_1_BW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 17 - 20
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 14
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
                    End If
                End If


                ' Rows 41 to 43 use four Rt1 terms, each mirrored with the opposite sign on the
                ' right side.
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' With all Rt1 terms at 0, left x = Px - 71.
                        ch_Teki1_1_BW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 28 - 43 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.5 * ch_Teki1_1_Rt1_3(Kazu0) - 2.1 * ch_Teki1_1_Rt1_4(Kazu0) - 0.8 * ch_Teki1_1_Rt1_5(Kazu0)
                        ' The constants reduce to y = Py - 106.
                        ch_Teki1_1_BW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 - 40
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' With all Rt1 terms at 0, right x = Px + 101, which is 172 pixels from
                        ' the left shot.
                        ch_Teki1_1_BW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 28 + 43 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.5 * ch_Teki1_1_Rt1_3(Kazu0) + 2.1 * ch_Teki1_1_Rt1_4(Kazu0) + 0.8 * ch_Teki1_1_Rt1_5(Kazu0) + 86
                        ch_Teki1_1_BW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 - 40
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 14
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
                    End If
                End If

            End If


            ' This tail runs for every free slot, whether or not a stage branch above set its
            ' position.
            ch_Teki1_1_BW_V2_Val0_0_2_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val0_0_2_acnt(Kazu0, Kazu1) = 0
            ' A state of 1 marks a freshly placed shot; Init leaves new slots at 0.
            ch_Teki1_1_BW_V2_Val0_0_2_stf(Kazu0, Kazu1) = 1

            ch_Teki1_1_BW_V2_Val0_0_2_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val0_0_2_bonbon_cnt(Kazu0, Kazu1) = 0

            ' Activation comes last, so the draw and move code only see a slot once all of its
            ' fields are set.
            ch_Teki1_1_BW_V2_Val0_0_2_active(Kazu0, Kazu1) = 1

        End If
    End Sub

    ''' <summary>
    ''' This spawns only slot i, when the row counter reaches 5 * i; for example, i = 3 fires at a
    ''' count of 15.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_BW_V2_Val0_0_2(ByVal Kazu0 As Integer, ByVal i As Integer)
        '未使用のオブジェクト室を一つ確保する。

        If ch_Teki1_1_BW_V2_Val0_0_2_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_V2_Val0_0_2(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' This spawns a left and right pair at the same counter step of 5 * i.
    ''' </summary>
    Public Sub SetPtn2Teki1_1_BW_V2_Val0_0_2(ByVal Kazu0 As Integer, ByVal i As Integer)
        '未使用のオブジェクト室を一つ確保する。

        If ch_Teki1_1_BW_V2_Val0_0_2_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_V2_Val0_0_2(Kazu0, i)
            ' Its partner is slot 20 + i, so i must be between 0 and 19 to land in the right-side
            ' range 20 to 39 that Put handles.
            PutTeki1_1_BW_V2_Val0_0_2(Kazu0, 20 + i)
        End If
    End Sub

    'ただろ出現時期管理

    Public Sub SetTeki1_1_BW_V2_Val0_0_2(ByVal Kazu0 As Integer)

        ' The loop index k selects both the spawn time (5 * k) and the slot pair (k and 20 + k).
        Dim k As Integer

        ' The counter is incremented before testing, so it runs from 1 to 95 between resets, and
        ' pairs fire at 5, 10, and so on up to 95.
        ch_Teki1_1_BW_V2_Val0_0_2_cnt(Kazu0) += 1


        ' Stage 1 schedules only row 56; calls for other rows just advance their counters.
        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                ' Each k spawns the pair k and 20 + k when the counter equals 5 * k.
                For k = 0 To 19
                    SetPtn2Teki1_1_BW_V2_Val0_0_2(Kazu0, k)
                Next k

                ' The reset comes after the loop, so the count of 95 first fires pair 19 and 39
                ' and then starts the cycle again.
                If ch_Teki1_1_BW_V2_Val0_0_2_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_BW_V2_Val0_0_2_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            ' And binds tighter than Or, so this reads as rows 41 to 44, or row 56.
            If Kazu0 >= 41 And Kazu0 <= 44 Or Kazu0 = 56 Then
                For k = 0 To 19
                    SetPtn2Teki1_1_BW_V2_Val0_0_2(Kazu0, k)
                Next k

                If ch_Teki1_1_BW_V2_Val0_0_2_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_BW_V2_Val0_0_2_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 3 Then
            ' Stage 3 schedules rows 50 to 54, the same rows that Put places for this stage.
            If Kazu0 >= 50 And Kazu0 <= 54 Then
                For k = 0 To 19
                    SetPtn2Teki1_1_BW_V2_Val0_0_2(Kazu0, k)
                Next k

                If ch_Teki1_1_BW_V2_Val0_0_2_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_BW_V2_Val0_0_2_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 4 Then
            ' Because of that same precedence, this matches rows 26 to 28 or rows 41 to 43.
            If Kazu0 >= 26 And Kazu0 <= 28 Or Kazu0 >= 41 And Kazu0 <= 43 Then
                For k = 0 To 19
                    SetPtn2Teki1_1_BW_V2_Val0_0_2(Kazu0, k)
                Next k

                ' Every stage uses the same 95-step cycle, so each row's pattern repeats about
                ' every 95 calls.
                If ch_Teki1_1_BW_V2_Val0_0_2_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_BW_V2_Val0_0_2_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub
	
	'2009.5.28 Add End

End Class
