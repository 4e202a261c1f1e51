' Spawns, moves, draws and collision-tests two families of bullets kept in parallel 2D arrays,
' indexed (i, j) with i the emitting enemy, up to ch_Teki1_1_MAX, and j a bullet slot. Spawning
' runs SetTeki1_1_A_V5_Val0_0_1 to SetPtn2Teki1_1_A_V5_Val0_0_1 to PutTeki1_1_A_V5_Val0_0_1: a
' per-enemy frame counter picks when a five-slot volley fires, and Put fills only slots that are
' inactive. Each Move call recomputes a slot's heading from its group of 20 slots and
' ch_Teki1_1_Rt1_5, steps x and y by dx·cos and dy·sin of it, and retires slots that leave the
' padded field. A retired slot is parked at x = Field_Width + 2550 with zero speed. m_Back_No
' chooses which enemy indices are spawned and drawn and which sprite is used.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances each active Val0_0_0 bullet by one step, then tests it against the player ship. The
    ''' heading dr is overwritten on every call, so only the formulas below decide direction.
    ''' Whatever dr was set at spawn is kept only for stage 3 enemies outside 50 to 54.
    ''' </summary>
    Public Sub MoveTeki1_1_A_V5_Val0_0_0()
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Teki1_1_A_V5_Val0_0_0_MAX
                If ch_Teki1_1_A_V5_Val0_0_0_active(i, j) = 1 Then
                    ' Stages 1, 2 and 4 fan the 100 slots into five groups of 20: 90°, 100°
                    ' (π/1.8), 80° (π/2.25), 110° and 70°. All five turn together by 3·Rt1_5(i)
                    ' degrees. Example: Rt1_5 = 10 adds 30°, so slot 5 heads 120° and slot 85
                    ' heads 100°.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 4 Then
                        'ellipse
                        If j >= 0 And j <= 19 Then ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) = Math.PI / 2.0 + (3 * ch_Teki1_1_Rt1_5(i)) * Math.PI / 180.0
                        If j >= 20 And j <= 39 Then ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) = Math.PI / 1.8 + (3 * ch_Teki1_1_Rt1_5(i)) * Math.PI / 180.0
                        If j >= 40 And j <= 59 Then ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) = Math.PI / 2.25 + (3 * ch_Teki1_1_Rt1_5(i)) * Math.PI / 180.0
                        If j >= 60 And j <= 79 Then ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) = Math.PI * 110.0 / 180.0 + (3 * ch_Teki1_1_Rt1_5(i)) * Math.PI / 180.0
                        If j >= 80 And j <= 99 Then ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) = Math.PI * 70.0 / 180.0 + (3 * ch_Teki1_1_Rt1_5(i)) * Math.PI / 180.0
                    End If
                    ' Stage 3 gives enemies 50 to 54 fixed headings with no rotation term: 270°,
                    ' 276°, 264°, 282° and 258° for the five slot groups. That is a fan centred on
                    ' 270°, where sin is −1 and y decreases.
                    If m_Back_No = 3 Then
                        'ellipse
                        If i >= 50 And i <= 54 Then
                            If j >= 0 And j <= 19 Then ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) = Math.PI * 1.5
                            If j >= 20 And j <= 39 Then ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) = Math.PI * 276.0 / 180.0
                            If j >= 40 And j <= 59 Then ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) = Math.PI * 264.0 / 180.0
                            If j >= 60 And j <= 79 Then ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) = Math.PI * 282.0 / 180.0
                            If j >= 80 And j <= 99 Then ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) = Math.PI * 258.0 / 180.0
                        End If
                    End If
                    ' x and y take separate speeds, so unequal dx and dy stretch the path.
                    ' Example: dx = dy = 14 at dr = 100° moves x by about −2.43 and y by about
                    ' +13.79 per call.
                    ch_Teki1_1_A_V5_Val0_0_0_x(i, j) += ch_Teki1_1_A_V5_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_A_V5_Val0_0_0_dr(i, j))
                    ch_Teki1_1_A_V5_Val0_0_0_y(i, j) += ch_Teki1_1_A_V5_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_A_V5_Val0_0_0_dr(i, j))
                    ' The inclusive bounds keep a margin of 130 beyond each side of the WG-shifted
                    ' width and 60 beyond the top and bottom. The test runs after the step, so a
                    ' bullet is retired on the frame it crosses the margin.
                    If ch_Teki1_1_A_V5_Val0_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_A_V5_Val0_0_0_x(i, j) >= Field_Width + WG + 130 Or ch_Teki1_1_A_V5_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_A_V5_Val0_0_0_y(i, j) >= Field_Height + 60 Then
                        ' Parking values match InitTeki1_1_A_V5_Val0_0_1, so a retired slot looks
                        ' just like a freshly initialised one when Put reuses it.
                        ch_Teki1_1_A_V5_Val0_0_0_x(i, j) = Field_Width + 2550
                        ch_Teki1_1_A_V5_Val0_0_0_y(i, j) = (Field_Height - 10) / 2.0
                        ch_Teki1_1_A_V5_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_A_V5_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_A_V5_Val0_0_0_active(i, j) = 0
                    End If
                    'Conflict jiki
                    If ch_Teki1_1_A_V5_Val0_0_0_x(i, j) > 0 Then
                        ' Both conditions are needed for the test. The ship's hit box spans Px + 20 to
                        ' Px + 50 and Py + 30 to Py + 70, a 30 by 40 box. This code only sets
                        ' BonBon to 1, so several hits in one frame count once.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_A_V5_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_A_V5_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_A_V5_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_A_V5_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Draws only slots that are both active and have bonbon = 0, and only for the enemy indices
    ''' tied to the current m_Back_No. Each bullet gets its own Graphics and Matrix on CanvasWork,
    ''' both disposed right after the single DrawImage.
    ''' </summary>
    Public Sub DrawTeki1_1_A_V5_Val0_0_0(ByVal CanvasWork As Bitmap)
        If m_Back_No = 1 Then
            For i As Integer = 19 To 22
                For j As Integer = 0 To ch_Teki1_1_A_V5_Val0_0_0_MAX
                    If ch_Teki1_1_A_V5_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_A_V5_Val0_0_0_bonbon(i, j) = 0 Then
                            'GraStage
                            Dim ParkingGra As Graphics
                            Dim myMatrix As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                            ' RotateAt works in degrees about the bullet's own point. Subtracting
                            ' 90 leaves a bullet heading 90° (+y) unrotated. Example: dr = 100°
                            ' gives a 10° turn, and CInt rounds to whole degrees.
                            myMatrix.RotateAt(CInt(ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) * 180.0 / Math.PI - 90), New Point(ch_Teki1_1_A_V5_Val0_0_0_x(i, j), ch_Teki1_1_A_V5_Val0_0_0_y(i, j)))
                            ParkingGra = Graphics.FromImage(CanvasWork)
                            ParkingGra.Transform = myMatrix
                            ' The destination rectangle is offset by half its size (−12, −18 for
                            ' 24 × 36), which centres the sprite on (x, y) and so on the rotation
                            ' pivot. The source rectangle is the top-left 24 × 36 of the image.
                            ParkingGra.DrawImage(PicSt1_Tg0_7_Val00.Image, New Rectangle(New Point(ch_Teki1_1_A_V5_Val0_0_0_x(i, j) - 12, ch_Teki1_1_A_V5_Val0_0_0_y(i, j) - 18), New Size(24, 36)), New Rectangle(New Point(0, 0), New Size(24, 36)), GraphicsUnit.Pixel)
                            ParkingGra.Dispose()
                            myMatrix.Dispose()
                            ' Only a stf value of exactly 10 is cleared to 0 once the sprite is
                            ' drawn. Other values pass through unchanged.
                            If ch_Teki1_1_A_V5_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_A_V5_Val0_0_0_stf(i, j) = 0
                        End If
                    End If
                Next
            Next
        End If
        ' Stage 2 draws enemies 41 to 44 with a 26 × 38 sprite centred at (−13, −19).
        If m_Back_No = 2 Then
            For i As Integer = 41 To 44
                For j As Integer = 0 To ch_Teki1_1_A_V5_Val0_0_0_MAX
                    If ch_Teki1_1_A_V5_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_A_V5_Val0_0_0_bonbon(i, j) = 0 Then
                            'GraStage
                            Dim ParkingGra As Graphics
                            Dim myMatrix As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                            myMatrix.RotateAt(CInt(ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) * 180.0 / Math.PI - 90), New Point(ch_Teki1_1_A_V5_Val0_0_0_x(i, j), ch_Teki1_1_A_V5_Val0_0_0_y(i, j)))
                            ParkingGra = Graphics.FromImage(CanvasWork)
                            ParkingGra.Transform = myMatrix
                            ParkingGra.DrawImage(PicSt2_Tg1_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_A_V5_Val0_0_0_x(i, j) - 13, ch_Teki1_1_A_V5_Val0_0_0_y(i, j) - 19), New Size(26, 38)), New Rectangle(New Point(0, 0), New Size(26, 38)), GraphicsUnit.Pixel)
                            If ch_Teki1_1_A_V5_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_A_V5_Val0_0_0_stf(i, j) = 0
                            myMatrix.Dispose()
                            ParkingGra.Dispose()
                        End If
                    End If
                Next
            Next
            ' Enemy 56 alone gets a larger 42 × 58 sprite, centred by the −21, −29 offset.
            For i As Integer = 56 To 56
                For j As Integer = 0 To ch_Teki1_1_A_V5_Val0_0_0_MAX
                    If ch_Teki1_1_A_V5_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_A_V5_Val0_0_0_bonbon(i, j) = 0 Then
                            'GraStage
                            Dim ParkingGra As Graphics
                            Dim myMatrix As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                            myMatrix.RotateAt(CInt(ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) * 180.0 / Math.PI - 90), New Point(ch_Teki1_1_A_V5_Val0_0_0_x(i, j), ch_Teki1_1_A_V5_Val0_0_0_y(i, j)))
                            ParkingGra = Graphics.FromImage(CanvasWork)
                            ParkingGra.Transform = myMatrix
                            ParkingGra.DrawImage(PicSt2_Fbs1_8_Val00.Image, New Rectangle(New Point(ch_Teki1_1_A_V5_Val0_0_0_x(i, j) - 21, ch_Teki1_1_A_V5_Val0_0_0_y(i, j) - 29), New Size(42, 58)), New Rectangle(New Point(0, 0), New Size(42, 58)), GraphicsUnit.Pixel)
                            If ch_Teki1_1_A_V5_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_A_V5_Val0_0_0_stf(i, j) = 0
                            myMatrix.Dispose()
                            ParkingGra.Dispose()
                        End If
                    End If
                Next
            Next
        End If
        ' Stage 3 draws enemies 50 to 54, the same range that Move gives fixed headings near 270°.
        ' The sprite is 22 × 46, centred at (−11, −23).
        If m_Back_No = 3 Then
            For i As Integer = 50 To 54
                For j As Integer = 0 To ch_Teki1_1_A_V5_Val0_0_0_MAX
                    If ch_Teki1_1_A_V5_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_A_V5_Val0_0_0_bonbon(i, j) = 0 Then
                            'GraStage
                            Dim ParkingGra As Graphics
                            Dim myMatrix As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                            myMatrix.RotateAt(CInt(ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) * 180.0 / Math.PI - 90), New Point(ch_Teki1_1_A_V5_Val0_0_0_x(i, j), ch_Teki1_1_A_V5_Val0_0_0_y(i, j)))
                            ParkingGra = Graphics.FromImage(CanvasWork)
                            ParkingGra.Transform = myMatrix
                            ParkingGra.DrawImage(PicSt3_Tg0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_A_V5_Val0_0_0_x(i, j) - 11, ch_Teki1_1_A_V5_Val0_0_0_y(i, j) - 23), New Size(22, 46)), New Rectangle(New Point(0, 0), New Size(22, 46)), GraphicsUnit.Pixel)
                            If ch_Teki1_1_A_V5_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_A_V5_Val0_0_0_stf(i, j) = 0
                            myMatrix.Dispose()
                            ParkingGra.Dispose()
                        End If
                    End If
                Next
            Next
        End If
        ' Stage 4 draws enemies 41 to 43 with an 18 × 36 sprite, then enemy 56 separately with a
        ' 16 × 42 sprite.
        If m_Back_No = 4 Then
            For i As Integer = 41 To 43
                For j As Integer = 0 To ch_Teki1_1_A_V5_Val0_0_0_MAX
                    If ch_Teki1_1_A_V5_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_A_V5_Val0_0_0_bonbon(i, j) = 0 Then
                            'GraStage
                            Dim ParkingGra As Graphics
                            Dim myMatrix As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                            myMatrix.RotateAt(CInt(ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) * 180.0 / Math.PI - 90), New Point(ch_Teki1_1_A_V5_Val0_0_0_x(i, j), ch_Teki1_1_A_V5_Val0_0_0_y(i, j)))
                            ParkingGra = Graphics.FromImage(CanvasWork)
                            ParkingGra.Transform = myMatrix
                            ParkingGra.DrawImage(PicSt4_Tg1_5_Val02.Image, New Rectangle(New Point(ch_Teki1_1_A_V5_Val0_0_0_x(i, j) - 9, ch_Teki1_1_A_V5_Val0_0_0_y(i, j) - 18), New Size(18, 36)), New Rectangle(New Point(0, 0), New Size(18, 36)), GraphicsUnit.Pixel)
                            If ch_Teki1_1_A_V5_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_A_V5_Val0_0_0_stf(i, j) = 0
                            myMatrix.Dispose()
                            ParkingGra.Dispose()
                        End If
                    End If
                Next
            Next
            For i As Integer = 56 To 56
                For j As Integer = 0 To ch_Teki1_1_A_V5_Val0_0_0_MAX
                    If ch_Teki1_1_A_V5_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_A_V5_Val0_0_0_bonbon(i, j) = 0 Then
                            'GraStage
                            Dim ParkingGra As Graphics
                            Dim myMatrix As System.Drawing.Drawing2D.Matrix = New System.Drawing.Drawing2D.Matrix()
                            myMatrix.RotateAt(CInt(ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) * 180.0 / Math.PI - 90), New Point(ch_Teki1_1_A_V5_Val0_0_0_x(i, j), ch_Teki1_1_A_V5_Val0_0_0_y(i, j)))
                            ParkingGra = Graphics.FromImage(CanvasWork)
                            ParkingGra.Transform = myMatrix
                            ParkingGra.DrawImage(PicSt4_Fbs3_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_A_V5_Val0_0_0_x(i, j) - 8, ch_Teki1_1_A_V5_Val0_0_0_y(i, j) - 21), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                            If ch_Teki1_1_A_V5_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_A_V5_Val0_0_0_stf(i, j) = 0
                            myMatrix.Dispose()
                            ParkingGra.Dispose()
                        End If
                    End If
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' Puts every Val0_0_1 slot of every enemy into the parked, inactive state with all counters
    ''' zero. The arrays must already be sized to ch_Teki1_1_MAX and ch_Teki1_1_A_V5_Val0_0_1_MAX.
    ''' </summary>
    Public Sub InitTeki1_1_A_V5_Val0_0_1()
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Teki1_1_A_V5_Val0_0_1_MAX
                ch_Teki1_1_A_V5_Val0_0_1_x(i, j) = Field_Width + 2550
                ch_Teki1_1_A_V5_Val0_0_1_y(i, j) = (Field_Height - 10) / 2.0
                ch_Teki1_1_A_V5_Val0_0_1_dx(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_1_dy(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_1_dr(i, j) = 0.0
                ch_Teki1_1_A_V5_Val0_0_1_drt(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_1_acnt(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_1_stf(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_1_bonbon(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_1_bonbon_cnt(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_1_active(i, j) = 0
            Next
            ' The per-enemy volley counter sits outside the slot loop because there is one counter
            ' per enemy, not per bullet.
            ch_Teki1_1_A_V5_Val0_0_1_cnt(i) = 0
        Next
    End Sub
    ''' <summary>
    ''' Arms one slot (Kazu0, Kazu1) only if it is inactive, so firing into a live slot does
    ''' nothing. Position and speed are set only for the stage and enemy combinations listed. The
    ''' flag and counter resets at the end still run for any inactive slot, whatever the stage or
    ''' enemy.
    ''' </summary>
    Public Sub PutTeki1_1_A_V5_Val0_0_1(ByVal Kazu0 As Integer, Kazu1 As Integer)
        If ch_Teki1_1_A_V5_Val0_0_1_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 >= 19 And Kazu0 <= 22 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ' The constants sum to Px + 45, and the two Rt1_3 terms add up to
                        ' 9.8·Rt1_3. The cosine has no radius, so it shifts x by at most 1.
                        ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 6.3 * ch_Teki1_1_Rt1_3(Kazu0) + 3.5 * ch_Teki1_1_Rt1_3(Kazu0) + 18 + 12 + Math.Cos(-3 * ch_Teki1_1_Rt1_5(Kazu0) * Math.PI / 180.0)
                        ' The constants sum to Py + 231, swung by a 174-pixel sine of −3·Rt1_5
                        ' degrees. Example: Rt1_5 = 10 gives sin(−30°) = −0.5, so y = Py + 231 −
                        ' 87 = Py + 144.
                        ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 34 + 29 - 24 + 96 + 174 + 174 * Math.Sin(-3 * ch_Teki1_1_Rt1_5(Kazu0) * Math.PI / 180.0)
                    End If
                    ' Slots outside 0 to 99 skip position and speed but still receive the dr
                    ' below.
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_A_V5_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_A_V5_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ' For slots 0 to 99, the next Move call overwrites this heading.
                    ch_Teki1_1_A_V5_Val0_0_1_dr(Kazu0, Kazu1) = Math.PI / 2.0
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 41 And Kazu0 <= 44 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ' The constants reduce to x = Px + 105 plus the weighted Rt1_2, Rt1_3 and
                        ' Rt1_4 terms, and y = Py + 49.
                        ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 3.3 * ch_Teki1_1_Rt1_4(Kazu0) + 90
                        ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 68 + 70
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_A_V5_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_A_V5_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ch_Teki1_1_A_V5_Val0_0_1_dr(Kazu0, Kazu1) = Math.PI / 2.0
                End If
                ' In stage 2, enemy 56 spawns at Px + 40 plus its Rt terms and at Py + 149.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 2.5 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 4.1 * ch_Teki1_1_Rt1_4(Kazu0) + 25
                        ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 35 - 29 + 260
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_A_V5_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_A_V5_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ch_Teki1_1_A_V5_Val0_0_1_dr(Kazu0, Kazu1) = Math.PI / 2.0
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ' The constants reduce to x = Px + 120 plus the Rt terms, and y = Py − 16.
                        ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 2.1 * ch_Teki1_1_Rt1_4(Kazu0) + 75 + 30
                        ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 + 50
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_A_V5_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_A_V5_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ch_Teki1_1_A_V5_Val0_0_1_dr(Kazu0, Kazu1) = Math.PI / 2.0
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ' The constants reduce to x = Px + 125 plus the Rt1_2 to Rt1_5 terms, and
                        ' y = Py + 215 + 4·Rt1_2.
                        ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 40 + 55 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 2.1 * ch_Teki1_1_Rt1_4(Kazu0) + 1.9 * ch_Teki1_1_Rt1_5(Kazu0) + 110
                        ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 + 49 - 43 + 45 + 67 - 40 + 4 * ch_Teki1_1_Rt1_2(Kazu0) + 172
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_A_V5_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_A_V5_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ' Starts at π/3 (60°) rather than the π/2 used elsewhere. For slots 0 to 99,
                    ' Move replaces it on its next call anyway.
                    ch_Teki1_1_A_V5_Val0_0_1_dr(Kazu0, Kazu1) = Math.PI / 3.0
                End If
            End If
            ch_Teki1_1_A_V5_Val0_0_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_A_V5_Val0_0_1_acnt(Kazu0, Kazu1) = 0
            ' stf starts at 1 and bonbon at 0 on every spawn, and active is set last so the slot
            ' counts as live only once its other fields are reset.
            ch_Teki1_1_A_V5_Val0_0_1_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_A_V5_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_A_V5_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_A_V5_Val0_0_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Fires a single slot i on the frame when the enemy's counter equals 5·i, so slot i fires at
    ''' count 5·i.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_A_V5_Val0_0_1(ByVal Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_A_V5_Val0_0_1_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_A_V5_Val0_0_1(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Fires the five slots i, 20 + i, 40 + i, 60 + i and 80 + i, one from each heading group in
    ''' Move, as one fan. Example: count 15 gives i = 3 and fills slots 3, 23, 43, 63 and 83.
    ''' </summary>
    Public Sub SetPtn2Teki1_1_A_V5_Val0_0_1(ByVal Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_A_V5_Val0_0_1_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_A_V5_Val0_0_1(Kazu0, i) : PutTeki1_1_A_V5_Val0_0_1(Kazu0, 20 + i) : PutTeki1_1_A_V5_Val0_0_1(Kazu0, 40 + i) : PutTeki1_1_A_V5_Val0_0_1(Kazu0, 60 + i) : PutTeki1_1_A_V5_Val0_0_1(Kazu0, 80 + i)
        End If
    End Sub
    ''' <summary>
    ''' Call once per frame per enemy. The counter is incremented before the checks, so after a
    ''' reset to 0 the next call sees 1. For m_Back_No 3, or an enemy outside the listed ranges,
    ''' only the counter advances.
    ''' </summary>
    Public Sub SetTeki1_1_A_V5_Val0_0_1(ByVal Kazu0 As Integer)
        ch_Teki1_1_A_V5_Val0_0_1_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If Kazu0 >= 19 And Kazu0 <= 22 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_A_V5_Val0_0_1(Kazu0, i)
                Next
                ' Wrapping at 73 makes stage 1 cycle every 73 calls. Within a cycle the counter
                ' passes the multiples of 5 up to 70.
                If ch_Teki1_1_A_V5_Val0_0_1_cnt(Kazu0) >= 73 Then ch_Teki1_1_A_V5_Val0_0_1_cnt(Kazu0) = 0
            End If
        End If
        If m_Back_No = 2 Then
            ' And binds tighter than Or, so this reads (41 to 44) or 56.
            If Kazu0 >= 41 And Kazu0 <= 44 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_A_V5_Val0_0_1(Kazu0, i)
                Next
                ' Wrapping at 95 lets the count reach 95 = 5·19 before the reset, so groups 1 to
                ' 19 fire within a cycle.
                If ch_Teki1_1_A_V5_Val0_0_1_cnt(Kazu0) >= 95 Then ch_Teki1_1_A_V5_Val0_0_1_cnt(Kazu0) = 0
            End If
        End If
        If m_Back_No = 4 Then
            If Kazu0 >= 41 And Kazu0 <= 43 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_A_V5_Val0_0_1(Kazu0, i)
                Next
                If ch_Teki1_1_A_V5_Val0_0_1_cnt(Kazu0) >= 95 Then ch_Teki1_1_A_V5_Val0_0_1_cnt(Kazu0) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same stepping, retirement and ship test as the Val0_0_0 move, with no per-stage branch. Here
    ''' the fan turns the other way: 3·Rt1_5 degrees is subtracted. Example: Rt1_5 = 10 gives slot 0
    ''' a 60° heading.
    ''' </summary>
    Public Sub MoveTeki1_1_A_V5_Val0_0_1()
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Teki1_1_A_V5_Val0_0_1_MAX
                If ch_Teki1_1_A_V5_Val0_0_1_active(i, j) = 1 Then
                    'ellipse
                    If j >= 0 And j <= 19 Then ch_Teki1_1_A_V5_Val0_0_1_dr(i, j) = Math.PI / 2.0 - (3 * ch_Teki1_1_Rt1_5(i)) * Math.PI / 180.0
                    If j >= 20 And j <= 39 Then ch_Teki1_1_A_V5_Val0_0_1_dr(i, j) = Math.PI / 1.8 - (3 * ch_Teki1_1_Rt1_5(i)) * Math.PI / 180.0
                    If j >= 40 And j <= 59 Then ch_Teki1_1_A_V5_Val0_0_1_dr(i, j) = Math.PI / 2.25 - (3 * ch_Teki1_1_Rt1_5(i)) * Math.PI / 180.0
                    If j >= 60 And j <= 79 Then ch_Teki1_1_A_V5_Val0_0_1_dr(i, j) = Math.PI * 110.0 / 180.0 - (3 * ch_Teki1_1_Rt1_5(i)) * Math.PI / 180.0
                    If j >= 80 And j <= 99 Then ch_Teki1_1_A_V5_Val0_0_1_dr(i, j) = Math.PI * 70.0 / 180.0 - (3 * ch_Teki1_1_Rt1_5(i)) * Math.PI / 180.0
                    ch_Teki1_1_A_V5_Val0_0_1_x(i, j) += ch_Teki1_1_A_V5_Val0_0_1_dx(i, j) * Math.Cos(ch_Teki1_1_A_V5_Val0_0_1_dr(i, j))
                    ch_Teki1_1_A_V5_Val0_0_1_y(i, j) += ch_Teki1_1_A_V5_Val0_0_1_dy(i, j) * Math.Sin(ch_Teki1_1_A_V5_Val0_0_1_dr(i, j))
                    ' Retires into the same parking spot as Init, so Put can reuse the slot.
                    If ch_Teki1_1_A_V5_Val0_0_1_x(i, j) <= -130 + WG Or ch_Teki1_1_A_V5_Val0_0_1_x(i, j) >= Field_Width + WG + 130 Or ch_Teki1_1_A_V5_Val0_0_1_y(i, j) <= -60 Or ch_Teki1_1_A_V5_Val0_0_1_y(i, j) >= Field_Height + 60 Then
                        ch_Teki1_1_A_V5_Val0_0_1_x(i, j) = Field_Width + 2550
                        ch_Teki1_1_A_V5_Val0_0_1_y(i, j) = (Field_Height - 10) / 2.0
                        ch_Teki1_1_A_V5_Val0_0_1_dx(i, j) = 0
                        ch_Teki1_1_A_V5_Val0_0_1_dy(i, j) = 0
                        ch_Teki1_1_A_V5_Val0_0_1_active(i, j) = 0
                    End If
                    'Conflict jiki
                    If ch_Teki1_1_A_V5_Val0_0_1_x(i, j) > 0 Then
                        ' The ship test matches the Val0_0_0 one: a bullet inside the 30 × 40 box
                        ' at Px + 20 to 50 and Py + 30 to 70 sets ch_Jiki1_1_BonBon to 1, and
                        ' later hits in the same frame change nothing.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_A_V5_Val0_0_1_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_A_V5_Val0_0_1_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_A_V5_Val0_0_1_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_A_V5_Val0_0_1_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

End Class
