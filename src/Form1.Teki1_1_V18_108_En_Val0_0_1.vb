' Manages ring-shaped volleys of shots fired from selected enemy slots on backgrounds 3 and 4. The
' shots live in parallel two-dimensional arrays indexed by emitter (Kazu0) and shot slot (Kazu1).
' Init parks and clears every slot. Each call to Set advances one emitter's counter and, at fixed
' counts, calls Put to launch an 18-shot ring. Move advances every active shot, retires those that
' leave the field and sets ch_Jiki1_1_BonBon on overlap; slots are reused only after Move clears
' their active flag, because Put ignores active ones. The drawing routine renders rotated sprites
' from the parallel ..._0_0_0 arrays, choosing the image and size by m_Back_No and emitter range.
Option Explicit On

Imports System.Math


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws each active slot whose bonbon flag is 0 onto CanvasWork. The sprite and its size come
    ''' from m_Back_No and the emitter index range. Any other background, and emitter indexes
    ''' outside the listed ranges, draw nothing.
    ''' </summary>
    Public Sub DrawTeki1_1_V18_108_En_Val0_0_0(ByVal CanvasWork As Bitmap)


        If m_Back_No = 3 Then   '***** Back_No

            For Kazu0 As Integer = 9 To 11

                For Kazu1 As Integer = 0 To ch_Teki1_1_V18_108_En_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim mtx As New Drawing2D.Matrix
                            ' dr is in radians. It is converted to degrees, shifted by -90,
                            ' rounded by CInt to whole degrees, and the rotation pivots on the
                            ' shot's own position. Example: dr = PI/2 gives 90 - 90 = 0, so no
                            ' rotation; dr = PI gives a 90-degree rotation.
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) * 180 / PI), New Point(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1))))

                            Dim DrawArea As Graphics
                            ' A fresh Graphics is made for each shot so each one gets its own
                            ' transform. The Graphics and the matrix are both disposed before the
                            ' next slot is drawn.
                            DrawArea = Graphics.FromImage(CanvasWork)
                            DrawArea.Transform = mtx

                            ' The destination rectangle is moved back by half its size (8 and 15),
                            ' which centers the 16x30 image on (x, y), the same point the rotation
                            ' pivots on. The source rectangle takes the full 16x30 from the
                            ' image's top-left corner.
                            DrawArea.DrawImage(PicSt3_Tg1_5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) - 8), CInt(ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) - 15)), New Size(16, 30)), New Rectangle(New Point(0, 0), New Size(16, 30)), GraphicsUnit.Pixel)
                            DrawArea.Dispose()
                            mtx.Dispose()

                        End If
                    End If
                Next
            Next Kazu0


            For Kazu0 As Integer = 25 To 36

                For Kazu1 As Integer = 0 To ch_Teki1_1_V18_108_En_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim mtx As New Drawing2D.Matrix
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) * 180 / PI), New Point(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1))))

                            Dim DrawArea As Graphics
                            DrawArea = Graphics.FromImage(CanvasWork)
                            DrawArea.Transform = mtx

                            ' Same centering as above, with a different 16x30 sprite for emitters
                            ' 25 to 36.
                            DrawArea.DrawImage(PicSt3_Hou1_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) - 8), CInt(ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) - 15)), New Size(16, 30)), New Rectangle(New Point(0, 0), New Size(16, 30)), GraphicsUnit.Pixel)

                            mtx.Dispose()
                            DrawArea.Dispose()
                        End If
                    End If
                Next
            Next Kazu0


            For Kazu0 As Integer = 56 To 56

                For Kazu1 As Integer = 0 To ch_Teki1_1_V18_108_En_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim mtx As New Drawing2D.Matrix
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) * 180 / PI), New Point(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1))))

                            Dim DrawArea As Graphics
                            DrawArea = Graphics.FromImage(CanvasWork)
                            DrawArea.Transform = mtx

                            ' The larger 20x42 sprite is centered with offsets of 10 and 21.
                            DrawArea.DrawImage(PicSt3_Fbs2_5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) - 10), CInt(ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) - 21)), New Size(20, 42)), New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)

                            mtx.Dispose()
                            DrawArea.Dispose()
                        End If
                    End If
                Next
            Next Kazu0

        End If

        If m_Back_No = 4 Then   '***** Back_No

            For Kazu0 As Integer = 41 To 43

                For Kazu1 As Integer = 0 To ch_Teki1_1_V18_108_En_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim mtx As New Drawing2D.Matrix
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) * 180 / PI), New Point(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1))))

                            Dim DrawArea As Graphics
                            DrawArea = Graphics.FromImage(CanvasWork)
                            DrawArea.Transform = mtx

                            ' A narrow 8x30 sprite, centered with offsets of 4 and 15.
                            DrawArea.DrawImage(PicSt4_Tg1_5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) - 4), CInt(ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) - 15)), New Size(8, 30)), New Rectangle(New Point(0, 0), New Size(8, 30)), GraphicsUnit.Pixel)

                            mtx.Dispose()
                            DrawArea.Dispose()
                        End If
                    End If
                Next
            Next Kazu0


            For Kazu0 As Integer = 56 To 56

                For Kazu1 As Integer = 0 To ch_Teki1_1_V18_108_En_Val0_0_0_MAX
                    If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim mtx As New Drawing2D.Matrix
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) * 180 / PI), New Point(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1))))

                            Dim DrawArea As Graphics
                            DrawArea = Graphics.FromImage(CanvasWork)
                            DrawArea.Transform = mtx

                            ' A 16x40 sprite, centered with offsets of 8 and 20.
                            DrawArea.DrawImage(PicSt4_Fbs3_11_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) - 8), CInt(ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)

                            mtx.Dispose()
                            DrawArea.Dispose()
                        End If
                    End If
                Next
            Next Kazu0

        End If


    End Sub

    'Teki1_1_V18_108_En_Val0_0_1
    Public Sub InitTeki1_1_V18_108_En_Val0_0_1()

        ' Resets every emitter from 0 to ch_Teki1_1_MAX and every slot to the parked, inactive
        ' state with zero motion. It also zeroes each emitter's volley counter, so Set's schedule
        ' restarts at its first ring.
        For Kazu0 As Integer = 0 To ch_Teki1_1_MAX
            For Kazu1 As Integer = 0 To ch_Teki1_1_V18_108_En_Val0_0_1_MAX
                ' The parked position lies 2550 past Field_Width, beyond the right edge used by the
                ' off-screen test in the move routine.
                ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = Field_Width + 2550
                ' The parked y is the vertical middle of the field less 5; for example,
                ' Field_Height 480 gives (480 - 10) / 2 = 235.
                ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = (Field_Height - 10) / 2
                ch_Teki1_1_V18_108_En_Val0_0_1_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 0
            Next Kazu1
            ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 0
        Next Kazu0

    End Sub

    ''' <summary>
    ''' Launches one shot slot and does nothing if that slot is already active. A ring fired while
    ''' earlier shots in the same slots are still flying therefore fills only the free slots.
    ''' </summary>
    Public Sub PutTeki1_1_V18_108_En_Val0_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 3 Then   '***** Back_No
                ' The spawn point is the emitter's Px/Py plus fixed offsets and weighted Rt1_n
                ' terms, with one formula per background and emitter range. For any other
                ' combination, x and y keep their previous values, which after Init or Move is the
                ' parked position.
                If Kazu0 >= 9 And Kazu0 <= 11 Then
                    ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 35 + 35
                    ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 39 - 41 + 70
                End If

                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 0.8 * ch_Teki1_1_Rt1_3(Kazu0) + 3.1 * ch_Teki1_1_Rt1_4(Kazu0) + 2.8 * ch_Teki1_1_Rt1_5(Kazu0) + 2.6 * ch_Teki1_1_Rt1_6(Kazu0) + 100
                    ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 16 - 28 + 45
                End If
            End If

            If m_Back_No = 4 Then   '***** Back_No
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 2.1 * ch_Teki1_1_Rt1_4(Kazu0) + 75
                    ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 + 25
                End If

                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 3.2 * ch_Teki1_1_Rt1_2(Kazu0) + 11.3 * ch_Teki1_1_Rt1_3(Kazu0) + 45
                    ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 48 + 100
                End If
            End If

            ' Every slot from 0 to 107 gets speed 16 on both axes. Slots above 107 keep whatever
            ' dx, dy and dr they already had.
            If Kazu1 >= 0 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_Val0_0_1_dx(Kazu0, Kazu1) = 16
                ch_Teki1_1_V18_108_En_Val0_0_1_dy(Kazu0, Kazu1) = 16
            End If

            If Kazu1 >= 0 And Kazu1 <= 17 Then
                ' Atan2 of the vector from the ship's reference point (Px + 30, Py + 30) to the
                ' shot's center (x + 5, y + 5) gives the ship-to-shot angle. Adding PI turns it so
                ' it points from the shot toward the ship. Each block of 18 slots adds 20-degree
                ' steps, so 18 x 20 = 360 degrees closes one full ring, with the block's first
                ' slot aimed at the ship.
                ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 0) * PI / 180 + PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            ' The other five blocks repeat the same ring, each subtracting its own first index so
            ' it restarts at 0 degrees. For example, slot 20 is (20 - 18) x 20 = 40 degrees off
            ' the aimed line. The aim uses the ship's position at launch only, because Move never
            ' changes dr.
            If Kazu1 >= 18 And Kazu1 <= 35 Then
                ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 18) * PI / 180 + PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 36 And Kazu1 <= 53 Then
                ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 36) * PI / 180 + PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 54 And Kazu1 <= 71 Then
                ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 54) * PI / 180 + PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 72 And Kazu1 <= 89 Then
                ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 72) * PI / 180 + PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 90 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 90) * PI / 180 + PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If

            ch_Teki1_1_V18_108_En_Val0_0_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val0_0_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val0_0_1_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ' active is set last, once position, speed and heading are ready. Move advances only
            ' slots with active = 1, and Put will not touch the slot again until Move clears the
            ' flag.
            ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Adds one to the emitter's counter on each call and fires the six 18-slot rings at counts 10,
    ''' 15, 30, 35, 50 and 55, which is three pairs of rings five calls apart. Only emitters 9 to 11
    ''' and 56 on background 3, and 41 to 43 and 56 on background 4, are counted; calls for any
    ''' other emitter leave all state unchanged.
    ''' </summary>
    Public Sub SetTeki1_1_V18_108_En_Val0_0_1(ByVal Kazu0 As Integer)

        If m_Back_No = 3 Then   '***** Back_No
            ' And binds tighter than Or, so this reads as (Kazu0 from 9 to 11) Or Kazu0 = 56.
            If Kazu0 >= 9 And Kazu0 <= 11 Or Kazu0 = 56 Then

                ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) += 1

                ' Each count is tested separately after the increment, so one call fires at most
                ' one ring. A count skipped by an outside change to the counter loses that ring
                ' for the cycle.
                If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 10 Then
                    For Kazu1 As Integer = 0 To 17
                        PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                    Next Kazu1
                End If

                If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 15 Then
                    For Kazu1 As Integer = 18 To 35
                        PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                    Next Kazu1
                End If

                If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 30 Then
                    For Kazu1 As Integer = 36 To 53
                        PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                    Next Kazu1
                End If

                If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 35 Then
                    For Kazu1 As Integer = 54 To 71
                        PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                    Next Kazu1
                End If

                If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 50 Then
                    For Kazu1 As Integer = 72 To 89
                        PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                    Next Kazu1
                End If

                If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 55 Then
                    For Kazu1 As Integer = 90 To 107
                        PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                    Next Kazu1
                End If

                ' Both branches wrap the counter at 200, so a cycle lasts 200 calls. The call that
                ' reaches 200 resets it to 0, the next call counts 1, and the first ring fires
                ' again ten calls later.
                If Kazu0 = 54 Or Kazu0 = 55 Then

                    If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) >= 200 Then
                        ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 0
                    End If

                Else

                    If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) >= 200 Then
                        ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 0
                    End If

                End If
            End If
        End If

        If m_Back_No = 4 Then   '***** Back_No
            If Kazu0 >= 41 And Kazu0 <= 43 Or Kazu0 = 56 Then

                ' Same schedule as on background 3, here for emitters 41 to 43 and 56.
                ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) += 1

                If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 10 Then
                    For Kazu1 As Integer = 0 To 17
                        PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                    Next Kazu1
                End If

                If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 15 Then
                    For Kazu1 As Integer = 18 To 35
                        PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                    Next Kazu1
                End If

                If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 30 Then
                    For Kazu1 As Integer = 36 To 53
                        PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                    Next Kazu1
                End If

                If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 35 Then
                    For Kazu1 As Integer = 54 To 71
                        PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                    Next Kazu1
                End If

                If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 50 Then
                    For Kazu1 As Integer = 72 To 89
                        PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                    Next Kazu1
                End If

                If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 55 Then
                    For Kazu1 As Integer = 90 To 107
                        PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                    Next Kazu1
                End If

                If Kazu0 = 54 Or Kazu0 = 55 Then

                    If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) >= 200 Then
                        ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 0
                    End If

                Else

                    If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) >= 200 Then
                        ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 0
                    End If

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Advances every active shot of emitters 9 to ch_Teki1_1_MAX; emitters below 9 are never
    ''' visited here. It retires shots that leave the field and tests each remaining shot against
    ''' the ship.
    ''' </summary>
    Public Sub MoveTeki1_1_V18_108_En_Val0_0_1()

        For Kazu0 As Integer = 9 To ch_Teki1_1_MAX
            For Kazu1 As Integer = 0 To ch_Teki1_1_V18_108_En_Val0_0_1_MAX
                If ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 1 Then
                    ' dx and dy act as speeds along the fixed heading dr. With both set to 16, dr
                    ' = PI moves the shot 16 toward smaller x, and dr = PI/2 moves it 16 toward
                    ' larger y.
                    ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_Val0_0_1_dx(Kazu0, Kazu1) * Cos(ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1))
                    ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_Val0_0_1_dy(Kazu0, Kazu1) * Sin(ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1))

                    ' A shot more than 60 beyond any field edge is parked and deactivated. The
                    ' horizontal limits are shifted by WG and the vertical ones are not. Example:
                    ' with WG = 0 and Field_Width 640, the shot is retired at x <= -60 or x >=
                    ' 700.
                    If ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) <= -60 + WG Or ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) >= Field_Width + 60 + WG Or ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) >= Field_Height + 60 Then
                        ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = Field_Width + 2550
                        ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = (Field_Height - 10) / 2
                        ch_Teki1_1_V18_108_En_Val0_0_1_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_Val0_0_1_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 0
                    End If

                    ' A shot retired just above still reaches this test in the same pass, but it
                    ' is checked at its parked position of Field_Width + 2550.
                    If ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) > 0 Then 'Not <= 0
                        ' Hits are tested while the ship is both active and not yet
                        ' flagged.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The shot's center (x + 5, y + 5) must fall inside a 30-by-40 box
                            ' from Px + 20 to Px + 50 and from Py + 30 to Py + 70. With Px = 100
                            ' and Py = 200, that means x from 115 to 145 and y from 225 to 265.
                            If ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 70 Then
                                    ' A hit only sets the ship's flag. The shot stays active and
                                    ' keeps moving until it leaves the field.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next Kazu1
        Next Kazu0

    End Sub


End Class
