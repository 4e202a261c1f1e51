' Fires, moves, hit-tests and draws enemy shots held in parallel 2-D form arrays, indexed by a
' shooter number (Kazu0, the first index of ch_Teki1_1_Px/Py) and a slot number. Init parks every
' slot, clears its fields and zeroes the shooter's counter. The Set routines bump that counter
' and, on multiples of 5, call Put for slots i, 20+i and 40+i; Put activates only idle slots at an
' offset from the shooter's position. Move fixes each active slot's heading from its slot band,
' advances it, parks it once it leaves the field and raises ch_Jiki1_1_BonBon on contact. Draw
' renders the x, y and dr that Move wrote, as a sprite rotated to the heading, and spawning and
' drawing act only when m_Back_No is 2.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the Val0_0_0 shot set, reading only the x, y and dr values other code has set; it
    ''' advances nothing, so positions change only when its moving code runs between frames.
    ''' </summary>
    Public Sub DrawTeki1_1_CLR_V3_Val0_0_0(CanvasWork As Bitmap)
        ' Spawning in this file is limited to m_Back_No 2, and this guard keeps drawing to the
        ' same condition.
        If m_Back_No <> 2 Then Exit Sub

        Dim i As Integer
        Dim j As Integer

        ' Only shooters 37 to 40 and 56 are drawn, each group with its own sprite, so slots under
        ' other shooter numbers stay invisible even when active.
        For i = 37 To 40
            For j = 0 To ch_Teki1_1_CLR_V3_Val0_0_0_MAX
                With Me
                    If ch_Teki1_1_CLR_V3_Val0_0_0_active(i, j) = 1 Then
                        ' A slot whose bonbon flag is nonzero is skipped, though it remains
                        ' active.
                        If ch_Teki1_1_CLR_V3_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim m1 As New Drawing2D.Matrix()
                            ' The heading in radians becomes degrees minus 90, so a shot with dr =
                            ' PI/2 gets a rotation of 0 and is drawn upright; CInt rounds the
                            ' angle to whole degrees, and the pivot is the shot's own rounded
                            ' position.
                            m1.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V3_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New Point(CInt(ch_Teki1_1_CLR_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_CLR_V3_Val0_0_0_y(i, j))))
                            ' A fresh Graphics is made for each shot so that its rotation is not
                            ' carried to the next one; both it and the matrix are disposed right
                            ' after the single draw.
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = m1
                            ' The 16x36 destination starts at (x-8, y-18), which centers the
                            ' sprite on the shot's coordinates before the rotation about that same
                            ' point is applied.
                            g1.DrawImage(Me.PicSt2_Tg0_1_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V3_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_CLR_V3_Val0_0_0_y(i, j) - 18)), New Size(16, 36)), New Rectangle(New Point(0, 0), New Size(16, 36)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            m1.Dispose()
                            ' A stf value of exactly 10 is cleared to 0 once the shot has been
                            ' drawn; any other value is left as it is.
                            If ch_Teki1_1_CLR_V3_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_CLR_V3_Val0_0_0_stf(i, j) = 0
                        End If
                    End If
                End With
            Next
        Next

        For i = 56 To 56
            For j = 0 To ch_Teki1_1_CLR_V3_Val0_0_0_MAX
                With Me
                    If ch_Teki1_1_CLR_V3_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V3_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim m1 As New Drawing2D.Matrix()
                            m1.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V3_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New Point(CInt(ch_Teki1_1_CLR_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_CLR_V3_Val0_0_0_y(i, j))))
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = m1
                            ' Shooter 56 uses a larger 34x50 sprite, centered through the offsets
                            ' (x-17, y-25).
                            g1.DrawImage(Me.PicSt2_Fbs1_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V3_Val0_0_0_x(i, j) - 17), CInt(ch_Teki1_1_CLR_V3_Val0_0_0_y(i, j) - 25)), New Size(34, 50)), New Rectangle(New Point(0, 0), New Size(34, 50)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            m1.Dispose()
                            If ch_Teki1_1_CLR_V3_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_CLR_V3_Val0_0_0_stf(i, j) = 0
                        End If
                    End If
                End With
            Next
        Next
    End Sub

    ''' <summary>
    ''' Resets the Val0_0_1 set for every shooter and slot, so it must run before any Put; otherwise
    ''' stale active flags would block new shots.
    ''' </summary>
    Public Sub InitTeki1_1_CLR_V3_Val0_0_1()
        Dim i As Integer
        Dim j As Integer
        'Teki1_1
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_CLR_V3_Val0_0_1_MAX
                With Me
                    ' Parked slots sit at Field_Width + 2550, far right of the field, at half of
                    ' (Field_Height - 10); the same values are restored in Move when a shot leaves
                    ' the field.
                    ch_Teki1_1_CLR_V3_Val0_0_1_x(i, j) = Field_Width + 2550
                    ch_Teki1_1_CLR_V3_Val0_0_1_y(i, j) = (Field_Height - 10) / 2

                    ch_Teki1_1_CLR_V3_Val0_0_1_dx(i, j) = 0
                    ch_Teki1_1_CLR_V3_Val0_0_1_dy(i, j) = 0
                    ch_Teki1_1_CLR_V3_Val0_0_1_dr(i, j) = 0
                    ch_Teki1_1_CLR_V3_Val0_0_1_drt(i, j) = 0
                    ch_Teki1_1_CLR_V3_Val0_0_1_acnt(i, j) = 0
                    ch_Teki1_1_CLR_V3_Val0_0_1_stf(i, j) = 0
                    ch_Teki1_1_CLR_V3_Val0_0_1_bonbon(i, j) = 0
                    ch_Teki1_1_CLR_V3_Val0_0_1_bonbon_cnt(i, j) = 0
                    ch_Teki1_1_CLR_V3_Val0_0_1_active(i, j) = 0
                End With
            Next
            ' The per-shooter counter is reset here too, so the firing cycle restarts from its
            ' beginning after Init.
            ch_Teki1_1_CLR_V3_Val0_0_1_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Starts one shot in slot Kazu1 for shooter Kazu0, setting its position, speed and heading,
    ''' then marking it active.
    ''' </summary>
    Public Sub PutTeki1_1_CLR_V3_Val0_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A slot that is already flying is left alone, so a repeated Put on a live slot does not
        ' restart or move it.
        If ch_Teki1_1_CLR_V3_Val0_0_1_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 2 Then
                If Kazu0 >= 37 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The spawn point is the shooter's position plus fixed offsets: the terms
                        ' sum to Px + 40 + 0.5 * Rt1_2 and Py + 90.
                        ch_Teki1_1_CLR_V3_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_CLR_V3_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 16 + 29 + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' With dx = dy = 14, each Move step covers about 14 units along the
                        ' heading dr.
                        ch_Teki1_1_CLR_V3_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V3_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ' The starting heading is straight toward larger y; Move replaces it on every
                    ' step according to the slot band.
                    ch_Teki1_1_CLR_V3_Val0_0_1_dr(Kazu0, Kazu1) = (System.Math.PI / 2)
                End If

                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' Shooter 56 spawns from Px + 55 + 0.4 * Rt1_2 + 2 * Rt1_3 and Py + 104,
                        ' further out and lower than shooters 37 to 40.
                        ch_Teki1_1_CLR_V3_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_CLR_V3_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 28 - 9 + 100
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_CLR_V3_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V3_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ch_Teki1_1_CLR_V3_Val0_0_1_dr(Kazu0, Kazu1) = (System.Math.PI / 2)
                End If
            End If
            ' These resets and the activation run for any idle slot, even when m_Back_No or Kazu0
            ' matched no branch above; such a slot then keeps its old position and speed, which is
            ' dx = dy = 0 for a slot Init or Move has parked.
            ch_Teki1_1_CLR_V3_Val0_0_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V3_Val0_0_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V3_Val0_0_1_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_CLR_V3_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V3_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V3_Val0_0_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    Public Sub SetPtn1Teki1_1_CLR_V3_Val0_0_1(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Fires a single slot i once the shooter's counter equals 5 * i, which spaces consecutive
        ' slots 5 counter ticks apart.
        If ch_Teki1_1_CLR_V3_Val0_0_1_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_CLR_V3_Val0_0_1(Kazu0, i)
        End If
    End Sub

    Public Sub SetPtn2Teki1_1_CLR_V3_Val0_0_1(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Fires three slots for the same tick, one from each 20-slot band; Move gives each band
        ' its own heading, so the three shots spread out into a fan. For example, counter 35 fires
        ' slots 7, 27 and 47.
        If ch_Teki1_1_CLR_V3_Val0_0_1_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_CLR_V3_Val0_0_1(Kazu0, i)
            PutTeki1_1_CLR_V3_Val0_0_1(Kazu0, (20) + i)
            PutTeki1_1_CLR_V3_Val0_0_1(Kazu0, (40) + i)
        End If
    End Sub

    ''' <summary>
    ''' Call once per tick for a shooter; this is the only place shown where its counter advances.
    ''' </summary>
    Public Sub SetTeki1_1_CLR_V3_Val0_0_1(ByVal Kazu0 As Integer)
        Dim i As Integer
        ' The increment comes before the volley checks, so the value the checks see is at least 1
        ' after the counter has been reset.
        ch_Teki1_1_CLR_V3_Val0_0_1_cnt(Kazu0) += 1

        If m_Back_No = 2 Then
            If (Kazu0 >= 37 And Kazu0 <= 40) Or Kazu0 = 56 Then
                ' Each pass fires slots i, 20+i and 40+i.
                For i = 0 To 19
                    SetPtn2Teki1_1_CLR_V3_Val0_0_1(Kazu0, i)
                Next
                ' After reaching 73 the counter goes back to 0, so the firing pattern repeats
                ' every 73 calls and only volleys whose 5 * i lies within that range come up.
                If ch_Teki1_1_CLR_V3_Val0_0_1_cnt(Kazu0) >= 73 Then ch_Teki1_1_CLR_V3_Val0_0_1_cnt(Kazu0) = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Steps every active Val0_0_1 shot across all shooters and slots; deactivation here frees a
    ''' slot for a later Put.
    ''' </summary>
    Public Sub MoveTeki1_1_CLR_V3_Val0_0_1()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_CLR_V3_Val0_0_1_MAX
                With Me
                    If ch_Teki1_1_CLR_V3_Val0_0_1_active(i, j) = 1 Then
                        If m_Back_No = 2 Then
                            If (i >= 37 And i <= 40) Or i = 56 Then
                                ' Headings are set again on every step, so a heading set elsewhere
                                ' lasts only until the next Move; the band is chosen by slot
                                ' number, the same split SetPtn2 uses.
                                If j >= 0 And j <= 19 Then ch_Teki1_1_CLR_V3_Val0_0_1_dr(i, j) = (System.Math.PI / 2)
                                ' This heading is slightly below PI/2, so cos is small and
                                ' positive: each step moves about +1.95 in x and +13.86 in y with
                                ' speed 14.
                                If j >= 20 And j <= 39 Then ch_Teki1_1_CLR_V3_Val0_0_1_dr(i, j) = 1.43116998663535
                                ' Slots 40 to 59 are tilted further, to about +5.7 in x and +12.8
                                ' in y per step.
                                If j >= 40 And j <= 59 Then ch_Teki1_1_CLR_V3_Val0_0_1_dr(i, j) = 1.2915436464758039
                            End If
                        End If

                        ' x and y each take their own speed factor, dx with cos and dy with sin.
                        ch_Teki1_1_CLR_V3_Val0_0_1_x(i, j) += ch_Teki1_1_CLR_V3_Val0_0_1_dx(i, j) * System.Math.Cos(ch_Teki1_1_CLR_V3_Val0_0_1_dr(i, j))
                        ch_Teki1_1_CLR_V3_Val0_0_1_y(i, j) += ch_Teki1_1_CLR_V3_Val0_0_1_dy(i, j) * System.Math.Sin(ch_Teki1_1_CLR_V3_Val0_0_1_dr(i, j))
                        ' The exit box extends 130 beyond the WG-shifted horizontal edges and 60
                        ' beyond the vertical ones; touching a limit counts as out.
                        If ch_Teki1_1_CLR_V3_Val0_0_1_x(i, j) <= -130 + WG Or ch_Teki1_1_CLR_V3_Val0_0_1_x(i, j) >= Field_Width + WG + 130 Or ch_Teki1_1_CLR_V3_Val0_0_1_y(i, j) <= -60 Or ch_Teki1_1_CLR_V3_Val0_0_1_y(i, j) >= Field_Height + 60 Then
                            ' An exiting shot is parked like in Init and its speed is zeroed, so
                            ' it cannot drift if it is later activated without a new speed.
                            ch_Teki1_1_CLR_V3_Val0_0_1_x(i, j) = Field_Width + 2550
                            ch_Teki1_1_CLR_V3_Val0_0_1_y(i, j) = (Field_Height - 10) / 2
                            ch_Teki1_1_CLR_V3_Val0_0_1_dx(i, j) = 0
                            ch_Teki1_1_CLR_V3_Val0_0_1_dy(i, j) = 0
                            ch_Teki1_1_CLR_V3_Val0_0_1_active(i, j) = 0
                        End If
                        ' Shots with x at or below 0 skip the hit test entirely.
                        If ch_Teki1_1_CLR_V3_Val0_0_1_x(i, j) > 0 Then
                            ' The test runs when the ship is active and has not yet been
                            ' hit.
                            If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                                ' The hit box is 30 wide and 40 tall, from Px + 20 to Px + 50 and
                                ' from Py + 30 to Py + 70, with inclusive edges; the shot's center
                                ' point alone is tested.
                                If ch_Teki1_1_CLR_V3_Val0_0_1_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_CLR_V3_Val0_0_1_x(i, j) <= ch_Jiki1_1_Px + 30 + 20 Then
                                    If ch_Teki1_1_CLR_V3_Val0_0_1_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_CLR_V3_Val0_0_1_y(i, j) <= ch_Jiki1_1_Py + 30 + 40 Then
                                        ' Only the ship's hit flag is raised; the shot stays
                                        ' active and keeps moving. Once the flag is 1, later shots
                                        ' skip this test.
                                        ch_Jiki1_1_BonBon = 1
                                    End If
                                End If
                            End If
                        End If

                    End If
                End With
            Next
        Next
    End Sub

    ''' <summary>
    ''' Mirrors the Val0_0_0 drawing for the Val0_0_1 arrays, with the same sprites, sizes and
    ''' shooter groups.
    ''' </summary>
    Public Sub DrawTeki1_1_CLR_V3_Val0_0_1(CanvasWork As Bitmap)
        If m_Back_No <> 2 Then Exit Sub
        Dim i As Integer
        Dim j As Integer

        For i = 37 To 40
            For j = 0 To ch_Teki1_1_CLR_V3_Val0_0_1_MAX
                With Me
                    If ch_Teki1_1_CLR_V3_Val0_0_1_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V3_Val0_0_1_bonbon(i, j) = 0 Then
                            Dim m1 As New Drawing2D.Matrix()
                            m1.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V3_Val0_0_1_dr(i, j) * 180 / System.Math.PI), New Point(CInt(ch_Teki1_1_CLR_V3_Val0_0_1_x(i, j)), CInt(ch_Teki1_1_CLR_V3_Val0_0_1_y(i, j))))
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = m1
                            g1.DrawImage(Me.PicSt2_Tg0_1_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V3_Val0_0_1_x(i, j) - 8), CInt(ch_Teki1_1_CLR_V3_Val0_0_1_y(i, j) - 18)), New Size(16, 36)), New Rectangle(New Point(0, 0), New Size(16, 36)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            m1.Dispose()
                            If ch_Teki1_1_CLR_V3_Val0_0_1_stf(i, j) = 10 Then ch_Teki1_1_CLR_V3_Val0_0_1_stf(i, j) = 0
                        End If
                    End If
                End With
            Next
        Next

        For i = 56 To 56
            For j = 0 To ch_Teki1_1_CLR_V3_Val0_0_1_MAX
                With Me
                    If ch_Teki1_1_CLR_V3_Val0_0_1_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V3_Val0_0_1_bonbon(i, j) = 0 Then
                            Dim m1 As New Drawing2D.Matrix()
                            m1.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V3_Val0_0_1_dr(i, j) * 180 / System.Math.PI), New Point(CInt(ch_Teki1_1_CLR_V3_Val0_0_1_x(i, j)), CInt(ch_Teki1_1_CLR_V3_Val0_0_1_y(i, j))))
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = m1
                            g1.DrawImage(Me.PicSt2_Fbs1_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V3_Val0_0_1_x(i, j) - 17), CInt(ch_Teki1_1_CLR_V3_Val0_0_1_y(i, j) - 25)), New Size(34, 50)), New Rectangle(New Point(0, 0), New Size(34, 50)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            m1.Dispose()
                            If ch_Teki1_1_CLR_V3_Val0_0_1_stf(i, j) = 10 Then ch_Teki1_1_CLR_V3_Val0_0_1_stf(i, j) = 0
                        End If
                    End If
                End With
            Next
        Next
    End Sub

    ''' <summary>
    ''' Resets the LRS_V3_Val0_0_0 set in the same way as the other Init; its slot range is set by
    ''' its own MAX.
    ''' </summary>
    Public Sub InitTeki1_1_LRS_V3_Val0_0_0()
        Dim i As Integer
        Dim j As Integer
        'Teki1_1
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_LRS_V3_Val0_0_0_MAX
                With Me
                    ch_Teki1_1_LRS_V3_Val0_0_0_x(i, j) = Field_Width + 2550
                    ch_Teki1_1_LRS_V3_Val0_0_0_y(i, j) = (Field_Height - 10) / 2

                    ch_Teki1_1_LRS_V3_Val0_0_0_dx(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_0_dy(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_0_dr(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_0_drt(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_0_acnt(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_0_stf(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_0_bonbon(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_0_bonbon_cnt(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_0_active(i, j) = 0
                End With
            Next
            ch_Teki1_1_LRS_V3_Val0_0_0_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Only shooter 56 gets a spawn position and speed for this set; other shooters are activated
    ''' with whatever values their slots hold.
    ''' </summary>
    Public Sub PutTeki1_1_LRS_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_LRS_V3_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The spawn sits left of the shooter: Px - 33 minus weighted Rt1_2, Rt1_3
                        ' and Rt1_4 terms. The LRS_V3_Val0_0_1 Put adds the same terms on the
                        ' right side.
                        ch_Teki1_1_LRS_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 2.5 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) - 4.9 * ch_Teki1_1_Rt1_4(Kazu0) + 32
                        ' The offsets sum to Py - 1.
                        ch_Teki1_1_LRS_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 35 - 19 + 100
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_LRS_V3_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_LRS_V3_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    ch_Teki1_1_LRS_V3_Val0_0_0_dr(Kazu0, Kazu1) = (System.Math.PI / 2)
                End If
            End If
            ch_Teki1_1_LRS_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_LRS_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    Public Sub SetPtn1Teki1_1_LRS_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_LRS_V3_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_LRS_V3_Val0_0_0(Kazu0, i)
        End If
    End Sub

    Public Sub SetPtn2Teki1_1_LRS_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_LRS_V3_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_LRS_V3_Val0_0_0(Kazu0, i)
            PutTeki1_1_LRS_V3_Val0_0_0(Kazu0, (20) + i)
            PutTeki1_1_LRS_V3_Val0_0_0(Kazu0, (40) + i)
        End If
    End Sub

    ''' <summary>
    ''' Same tick-and-volley scheme as the Val0_0_1 Set, but limited to shooter 56 and wrapping at
    ''' 95, so the pattern repeats every 95 calls.
    ''' </summary>
    Public Sub SetTeki1_1_LRS_V3_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer
        ch_Teki1_1_LRS_V3_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn2Teki1_1_LRS_V3_Val0_0_0(Kazu0, i)
                Next
                ' This reset runs after the volley loop, so a volley matching cnt on this call
                ' still fires. Because 95 is a multiple of 5, i = 19 fires just
                ' before the reset.
                If ch_Teki1_1_LRS_V3_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_LRS_V3_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same step, exit and hit logic as the Val0_0_1 Move, applied to the LRS_V3_Val0_0_0 arrays
    ''' with its own headings.
    ''' </summary>
    Public Sub MoveTeki1_1_LRS_V3_Val0_0_0()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_LRS_V3_Val0_0_0_MAX
                With Me
                    If ch_Teki1_1_LRS_V3_Val0_0_0_active(i, j) = 1 Then
                        If m_Back_No = 2 Then
                            If i = 56 Then
                                ' These headings are all above PI/2, so cos is negative and every
                                ' band drifts toward smaller x, unlike the other set's bands;
                                ' slots 40 to 59 move about -5.7 in x and +12.8 in y per step.
                                If j >= 0 And j <= 19 Then ch_Teki1_1_LRS_V3_Val0_0_0_dr(i, j) = 1.710422666954443
                                If j >= 20 And j <= 39 Then ch_Teki1_1_LRS_V3_Val0_0_0_dr(i, j) = 1.8500490071139892
                                If j >= 40 And j <= 59 Then ch_Teki1_1_LRS_V3_Val0_0_0_dr(i, j) = 1.9896753472735356
                            End If
                        End If

                        ch_Teki1_1_LRS_V3_Val0_0_0_x(i, j) += ch_Teki1_1_LRS_V3_Val0_0_0_dx(i, j) * System.Math.Cos(ch_Teki1_1_LRS_V3_Val0_0_0_dr(i, j))
                        ch_Teki1_1_LRS_V3_Val0_0_0_y(i, j) += ch_Teki1_1_LRS_V3_Val0_0_0_dy(i, j) * System.Math.Sin(ch_Teki1_1_LRS_V3_Val0_0_0_dr(i, j))
                        If ch_Teki1_1_LRS_V3_Val0_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_LRS_V3_Val0_0_0_x(i, j) >= Field_Width + WG + 130 Or ch_Teki1_1_LRS_V3_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_LRS_V3_Val0_0_0_y(i, j) >= Field_Height + 60 Then
                            ch_Teki1_1_LRS_V3_Val0_0_0_x(i, j) = Field_Width + 2550
                            ch_Teki1_1_LRS_V3_Val0_0_0_y(i, j) = (Field_Height - 10) / 2
                            ch_Teki1_1_LRS_V3_Val0_0_0_dx(i, j) = 0
                            ch_Teki1_1_LRS_V3_Val0_0_0_dy(i, j) = 0
                            ch_Teki1_1_LRS_V3_Val0_0_0_active(i, j) = 0
                        End If
                        If ch_Teki1_1_LRS_V3_Val0_0_0_x(i, j) > 0 Then
                            If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                                If ch_Teki1_1_LRS_V3_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_LRS_V3_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 30 + 20 Then
                                    If ch_Teki1_1_LRS_V3_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_LRS_V3_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 30 + 40 Then
                                        ch_Jiki1_1_BonBon = 1
                                    End If
                                End If
                            End If
                        End If

                    End If
                End With
            Next
        Next
    End Sub

    ''' <summary>
    ''' Draws only shooter 56's slots for this set, using the same rotation about each shot's
    ''' position as the other Draw routines.
    ''' </summary>
    Public Sub DrawTeki1_1_LRS_V3_Val0_0_0(CanvasWork As Bitmap)
        If m_Back_No <> 2 Then Exit Sub
        Dim i As Integer
        Dim j As Integer

        For i = 56 To 56
            For j = 0 To ch_Teki1_1_LRS_V3_Val0_0_0_MAX
                With Me
                    If ch_Teki1_1_LRS_V3_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_LRS_V3_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim m1 As New Drawing2D.Matrix()
                            m1.RotateAt(CInt(-90 + ch_Teki1_1_LRS_V3_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New Point(CInt(ch_Teki1_1_LRS_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_LRS_V3_Val0_0_0_y(i, j))))
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = m1
                            ' The 18x48 sprite is centered through the offsets (x-9, y-24).
                            g1.DrawImage(Me.PicSt2_Fbs1_1_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_LRS_V3_Val0_0_0_x(i, j) - 9), CInt(ch_Teki1_1_LRS_V3_Val0_0_0_y(i, j) - 24)), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            m1.Dispose()
                            If ch_Teki1_1_LRS_V3_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_LRS_V3_Val0_0_0_stf(i, j) = 0
                        End If
                    End If
                End With
            Next
        Next
    End Sub

    ''' <summary>
    ''' Clears the LRS_V3_Val0_0_1 set, parking all slots and zeroing each shooter's counter, like
    ''' the other Init routines.
    ''' </summary>
    Public Sub InitTeki1_1_LRS_V3_Val0_0_1()
        Dim i As Integer
        Dim j As Integer
        'Teki1_1
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_LRS_V3_Val0_0_1_MAX
                With Me
                    ch_Teki1_1_LRS_V3_Val0_0_1_x(i, j) = Field_Width + 2550
                    ch_Teki1_1_LRS_V3_Val0_0_1_y(i, j) = (Field_Height - 10) / 2

                    ch_Teki1_1_LRS_V3_Val0_0_1_dx(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_1_dy(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_1_dr(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_1_drt(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_1_acnt(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_1_stf(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_1_bonbon(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_1_bonbon_cnt(i, j) = 0
                    ch_Teki1_1_LRS_V3_Val0_0_1_active(i, j) = 0
                End With
            Next
            ch_Teki1_1_LRS_V3_Val0_0_1_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Activates one idle LRS_V3_Val0_0_1 slot; as with the other sets, only shooter 56 with
    ''' m_Back_No 2 gets a fresh position and speed.
    ''' </summary>
    Public Sub PutTeki1_1_LRS_V3_Val0_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_LRS_V3_Val0_0_1_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The terms sum to Px + 63 plus the weighted Rt terms, to the right of the
                        ' shooter, while y is Py - 1, the same as the left-side set.
                        ch_Teki1_1_LRS_V3_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 2.5 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 4.9 * ch_Teki1_1_Rt1_4(Kazu0) + 80 - 32
                        ch_Teki1_1_LRS_V3_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 35 - 19 + 100
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_LRS_V3_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_LRS_V3_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ch_Teki1_1_LRS_V3_Val0_0_1_dr(Kazu0, Kazu1) = (System.Math.PI / 2)
                End If
            End If
            ch_Teki1_1_LRS_V3_Val0_0_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val0_0_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val0_0_1_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_LRS_V3_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_LRS_V3_Val0_0_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Fires slot i alone when this set's counter for Kazu0 equals 5 * i; that counter only changes
    ''' where other code updates it.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_LRS_V3_Val0_0_1(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_LRS_V3_Val0_0_1_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_LRS_V3_Val0_0_1(Kazu0, i)
        End If
    End Sub

End Class
