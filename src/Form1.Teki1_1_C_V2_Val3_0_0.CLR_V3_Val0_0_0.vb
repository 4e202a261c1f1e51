' Moves, draws and spawns two groups of enemy bullets. Each group is held in parallel
' two-dimensional arrays indexed by emitter i and slot j, and m_Back_No picks which emitters act
' and how. In the curving _C_V2 group, MoveTeki1_1_C_V2_Val3_0_0 turns each bullet's heading on a
' repeating frame timer, steps it along that heading, parks it once it leaves the field, and flags
' the player on contact; DrawTeki1_1_C_V2_Val3_0_0 paints the drawn emitters rotated to their
' heading onto the bitmap it is given. In the _CLR_V3 group, Init parks and clears every slot, and
' SetTeki1_1_CLR_V3_Val0_0_0 advances a per-emitter counter that makes Put activate slots in
' triples every 5 calls; MoveTeki1_1_CLR_V3_Val0_0_0 then sets each triple to a fixed three-way
' fan before moving, culling and hit-testing it. Put only fills a slot whose active flag is 0, and
' in these methods a slot goes back to 0 only through Init or when a Move routine parks it.
' Contact with the player only writes ch_Jiki1_1_BonBon.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '今のページ

    '----------------------------------------------------------------
    'ジキ１
    '----------------------------------------------------------------
    '----------------------------------------------------------------
    'キャラテキ
    '----------------------------------------------------------------

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 4

    Public Sub MoveTeki1_1_C_V2_Val3_0_0()
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_C_V2_Val3_0_0_MAX
                ' Every emitter and slot is visited on each call, but only slots whose active flag
                ' is 1 are touched; inactive slots keep their parked values.
                If ch_Teki1_1_C_V2_Val3_0_0_active(i, j) = 1 Then
                    '---------------------------------------------------16,17,18,19,20,21,22
                    If m_Back_No = 1 Then
                        ' On m_Back_No 1 only emitters 19 to 22 curve; active bullets of other
                        ' emitters keep their heading and fly straight through the movement step
                        ' below.
                        If i >= 19 And i <= 22 Then
                            ' drt counts frames for the turn cycle. It is advanced before the
                            ' range checks, so the first frame after a reset sees 1 and already
                            ' turns.
                            ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) += 1
                            '---------------------------------------------------
                            If j >= 0 And j <= 19 Then
                                ' Frames 1 to 300 each add one degree (π/180 ≈ 0.01745 rad), so
                                ' slots 0 to 19 turn 300° per cycle in one direction while slots
                                ' 20 to 39 below mirror them.
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += (Math.PI / 180) * 1
                                End If
                                ' Reaching 301 skips the turn for that frame and restarts the
                                ' count at 0, giving a repeating 300-frame turn with a one-frame
                                ' pause. A slot outside both j bands never reaches this reset, so
                                ' its drt just keeps counting.
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If


                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= (Math.PI / 180) * 1
                                End If
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If


                    '-----------------------------------------------36 41,42,43,44
                    If m_Back_No = 2 Then
                        ' On m_Back_No 2 emitters 41 to 44 curve, with slots split into four bands
                        ' of ten that alternate direction: 0–9 and 20–29 turn negative, 10–19 and
                        ' 30–39 positive.
                        If i >= 41 And i <= 44 Then
                            ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) += 1
                            '---------------------------------------------------
                            If j >= 0 And j <= 9 Then
                                ' Each band runs the same 300-frame turn and one-frame pause as
                                ' m_Back_No 1; only the sign differs.
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= (Math.PI / 180) * 1
                                End If
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If


                            If j >= 20 And j <= 29 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= (Math.PI / 180) * 1
                                End If
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If


                            If j >= 10 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += (Math.PI / 180) * 1
                                End If
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If


                            If j >= 30 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += (Math.PI / 180) * 1
                                End If
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If


                        End If
                    End If
                    '-----------------------------------------------36
                    If m_Back_No = 3 Then
                        ' m_Back_No 3 uses the same four-band pattern as m_Back_No 2, but only for
                        ' emitter 56.
                        If i = 56 Then
                            ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) += 1
                            '---------------------------------------------------
                            If j >= 0 And j <= 9 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= (Math.PI / 180) * 1
                                End If
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If


                            If j >= 20 And j <= 29 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= (Math.PI / 180) * 1
                                End If
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If


                            If j >= 10 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += (Math.PI / 180) * 1
                                End If
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If


                            If j >= 30 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += (Math.PI / 180) * 1
                                End If
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If


                        End If
                    End If
                    '-----------------------------------------------36
                    If m_Back_No = 4 Then
                        ' m_Back_No 4 also drives only emitter 56, in two bands of twenty, and
                        ' turns twice as fast.
                        If i = 56 Then
                            ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) += 1
                            '---------------------------------------------------
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300 Then
                                    ' Two degrees per frame over 300 frames is 600°, so each
                                    ' bullet turns more than one and a half full circles per
                                    ' cycle.
                                    ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= (Math.PI / 180) * 2
                                End If
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If


                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += (Math.PI / 180) * 2
                                End If
                                If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If

                    ' Each axis has its own speed factor but both use the same heading; with dx =
                    ' dy = s the bullet moves s pixels along dr. A heading of 90° gives cos ≈ 0
                    ' and sin = 1, so the bullet moves straight down, as screen y grows downward.
                    ch_Teki1_1_C_V2_Val3_0_0_x(i, j) = ch_Teki1_1_C_V2_Val3_0_0_x(i, j) +
                        ch_Teki1_1_C_V2_Val3_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_C_V2_Val3_0_0_dr(i, j))
                    ch_Teki1_1_C_V2_Val3_0_0_y(i, j) = ch_Teki1_1_C_V2_Val3_0_0_y(i, j) +
                        ch_Teki1_1_C_V2_Val3_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_C_V2_Val3_0_0_dr(i, j))

                    ' A bullet at or past any edge is parked at Field_Width + 2550, (Field_Height - 10) / 2 with
                    ' zero speed and freed. The / is floating division, so the parked y keeps any
                    ' .5.
                    If ch_Teki1_1_C_V2_Val3_0_0_x(i, j) <= -100 + WG Or ch_Teki1_1_C_V2_Val3_0_0_x(i, j) >= Field_Width + WG + 100 Or ch_Teki1_1_C_V2_Val3_0_0_y(i, j) <= -60 Or ch_Teki1_1_C_V2_Val3_0_0_y(i, j) >= Field_Height + 60 Then
                        ' Horizontal edges are shifted by WG and allow a 100-pixel margin,
                        ' vertical edges a 60-pixel margin. Clearing active drops the slot from
                        ' every later pass of Move and Draw.
                        ch_Teki1_1_C_V2_Val3_0_0_x(i, j) = Field_Width + 2550
                        ch_Teki1_1_C_V2_Val3_0_0_y(i, j) = (Field_Height - 10) / 2
                        ch_Teki1_1_C_V2_Val3_0_0_dx(i, j) = 0
                        ch_Teki1_1_C_V2_Val3_0_0_dy(i, j) = 0
                        ch_Teki1_1_C_V2_Val3_0_0_active(i, j) = 0
                    End If
                    'ジキ-------------------------
                    If ch_Teki1_1_C_V2_Val3_0_0_x(i, j) > 0 Then
                        ' The player is hittable only while both conditions hold.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then '本体がアクティブか
                            ' The bullet's centre point is tested against a 30×40 box offset from
                            ' the player's position: x from Px+20 to Px+50 and y from Py+30 to
                            ' Py+70, both ends inclusive. Example: with Px = 100 and Py = 200, a
                            ' bullet at (120, 270) hits and one at (119, 270) misses.
                            If ch_Teki1_1_C_V2_Val3_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And
                             ch_Teki1_1_C_V2_Val3_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V2_Val3_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And
                                 ch_Teki1_1_C_V2_Val3_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the player flag is set; the bullet stays active and
                                    ' keeps flying. While BonBon stays 1, the gate above stops any
                                    ' further hit test.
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
    ''' Each m_Back_No branch draws only the emitters that the matching branch of
    ''' MoveTeki1_1_C_V2_Val3_0_0 curves, each with its own sprite and size; other emitters of this
    ''' group are not painted here.
    ''' </summary>
    Public Sub DrawTeki1_1_C_V2_Val3_0_0(ByVal CanvasWork As Bitmap)

        '-----------------------------------------------------
        '-----------------------------------------------------15,16,17,18,19,20,21,22
        If m_Back_No = 1 Then
            For i = 19 To 22
                For j = 0 To ch_Teki1_1_C_V2_Val3_0_0_MAX
                    If ch_Teki1_1_C_V2_Val3_0_0_active(i, j) = 1 Then
                        ' A slot is drawn only if it is active and its bonbon flag is 0; the Move
                        ' routines never read bonbon, so the flag only affects drawing here.
                        If ch_Teki1_1_C_V2_Val3_0_0_bonbon(i, j) = 0 Then
                            Dim g As Graphics
                            Dim rotationMatrix As New Drawing2D.Matrix()
                            ' The sprite is rotated about the bullet's centre by its heading minus
                            ' 90°, so the unrotated image faces down: dr = π/2 gives 0°. CType to
                            ' Integer rounds to the nearest whole degree (halves to even), so the
                            ' drawn angle moves in whole-degree steps even though dr changes
                            ' smoothly.
                            rotationMatrix.RotateAt(CType(-90 + ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) * 180 / Math.PI, Integer),
                                                    New Point(CType(ch_Teki1_1_C_V2_Val3_0_0_x(i, j), Integer),
                                                    CType(ch_Teki1_1_C_V2_Val3_0_0_y(i, j), Integer)))
                            ' A new Graphics is made for each bullet, so the rotation applies to
                            ' this bullet alone. It and the matrix are disposed right after the
                            ' draw.
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = rotationMatrix
                            ' The destination rectangle is centred on (x, y) and has the same
                            ' 24×40 size as the source, so the image is not scaled. 24 / 2 is
                            ' floating division, and the corner is rounded after the subtraction.
                            ' Example: x = 100.6 gives a left edge of CType(88.6) = 89.
                            g.DrawImage(PicSt1_Tg0_5_Val00.Image, New Rectangle(New Point(CType(ch_Teki1_1_C_V2_Val3_0_0_x(i, j) - (24 / 2), Integer),
                                CType(ch_Teki1_1_C_V2_Val3_0_0_y(i, j) - (40 / 2), Integer)),
                                New Size(24, 40)),
                               New Rectangle(New Point(0, 0), New Size(24, 40)), GraphicsUnit.Pixel)
                            g.Dispose()
                            rotationMatrix.Dispose()
                            ' A stf value of 10 is reset to 0 after the draw; any other value is
                            ' left alone.
                            If ch_Teki1_1_C_V2_Val3_0_0_stf(i, j) = 10 Then ch_Teki1_1_C_V2_Val3_0_0_stf(i, j) = 0
                        End If
                    End If
                Next
            Next
        End If


        '-----------------------------------------------36
        If m_Back_No = 2 Then
            ' m_Back_No 2 draws emitters 41 to 44 with a 24×24 sprite, centred and rotated the
            ' same way.
            For i = 41 To 44
                For j = 0 To ch_Teki1_1_C_V2_Val3_0_0_MAX
                    If ch_Teki1_1_C_V2_Val3_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val3_0_0_bonbon(i, j) = 0 Then
                            Dim g As Graphics
                            Dim rotationMatrix As New Drawing2D.Matrix()
                            rotationMatrix.RotateAt(CType(-90 + ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) * 180 / Math.PI, Integer),
                                                    New Point(CType(ch_Teki1_1_C_V2_Val3_0_0_x(i, j), Integer),
                                                    CType(ch_Teki1_1_C_V2_Val3_0_0_y(i, j), Integer)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = rotationMatrix
                            g.DrawImage(PicSt2_Tg1_2_Val02.Image, New Rectangle(New Point(CType(ch_Teki1_1_C_V2_Val3_0_0_x(i, j) - (24 / 2), Integer),
                                CType(ch_Teki1_1_C_V2_Val3_0_0_y(i, j) - (24 / 2), Integer)),
                                New Size(24, 24)),
                               New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                            g.Dispose()
                            rotationMatrix.Dispose()
                            If ch_Teki1_1_C_V2_Val3_0_0_stf(i, j) = 10 Then ch_Teki1_1_C_V2_Val3_0_0_stf(i, j) = 0
                        End If
                    End If
                Next
            Next
        End If

        '-----------------------------------------------36
        If m_Back_No = 3 Then
            ' m_Back_No 3 draws only emitter 56, the same emitter Move curves on that stage, using
            ' a 36×52 sprite.
            For i = 56 To 56
                For j = 0 To ch_Teki1_1_C_V2_Val3_0_0_MAX
                    If ch_Teki1_1_C_V2_Val3_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val3_0_0_bonbon(i, j) = 0 Then
                            Dim g As Graphics
                            Dim rotationMatrix As New Drawing2D.Matrix()
                            rotationMatrix.RotateAt(CType(-90 + ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) * 180 / Math.PI, Integer),
                                                    New Point(CType(ch_Teki1_1_C_V2_Val3_0_0_x(i, j), Integer),
                                                    CType(ch_Teki1_1_C_V2_Val3_0_0_y(i, j), Integer)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = rotationMatrix
                            g.DrawImage(PicSt3_Fbs2_8_Val00.Image, New Rectangle(New Point(CType(ch_Teki1_1_C_V2_Val3_0_0_x(i, j) - (36 / 2), Integer),
                                CType(ch_Teki1_1_C_V2_Val3_0_0_y(i, j) - (52 / 2), Integer)),
                                New Size(36, 52)),
                               New Rectangle(New Point(0, 0), New Size(36, 52)), GraphicsUnit.Pixel)
                            g.Dispose()
                            rotationMatrix.Dispose()
                            If ch_Teki1_1_C_V2_Val3_0_0_stf(i, j) = 10 Then ch_Teki1_1_C_V2_Val3_0_0_stf(i, j) = 0
                        End If
                    End If
                Next
            Next
        End If

        '-----------------------------------------------36
        If m_Back_No = 4 Then
            ' m_Back_No 4 also draws only emitter 56, here with a narrow 10×34 sprite.
            For i = 56 To 56
                For j = 0 To ch_Teki1_1_C_V2_Val3_0_0_MAX
                    If ch_Teki1_1_C_V2_Val3_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val3_0_0_bonbon(i, j) = 0 Then
                            Dim g As Graphics
                            Dim rotationMatrix As New Drawing2D.Matrix()
                            rotationMatrix.RotateAt(CType(-90 + ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) * 180 / Math.PI, Integer),
                                                    New Point(CType(ch_Teki1_1_C_V2_Val3_0_0_x(i, j), Integer),
                                                    CType(ch_Teki1_1_C_V2_Val3_0_0_y(i, j), Integer)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = rotationMatrix
                            g.DrawImage(PicSt4_Fbs3_11_Val04.Image, New Rectangle(New Point(CType(ch_Teki1_1_C_V2_Val3_0_0_x(i, j) - (10 / 2), Integer),
                                CType(ch_Teki1_1_C_V2_Val3_0_0_y(i, j) - (34 / 2), Integer)),
                                New Size(10, 34)),
                               New Rectangle(New Point(0, 0), New Size(10, 34)), GraphicsUnit.Pixel)
                            g.Dispose()
                            rotationMatrix.Dispose()
                            If ch_Teki1_1_C_V2_Val3_0_0_stf(i, j) = 10 Then ch_Teki1_1_C_V2_Val3_0_0_stf(i, j) = 0
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Parks every slot of every emitter at (Field_Width + 2550, (Field_Height - 10) / 2) with zero
    ''' speed, heading and timers, and clears all flags, leaving each slot inactive so Put can fill
    ''' it.
    ''' </summary>
    Public Sub InitTeki1_1_CLR_V3_Val0_0_0()
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_CLR_V3_Val0_0_0_MAX
                ch_Teki1_1_CLR_V3_Val0_0_0_x(i, j) = Field_Width + 2550
                ch_Teki1_1_CLR_V3_Val0_0_0_y(i, j) = (Field_Height - 10) / 2
                ch_Teki1_1_CLR_V3_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_CLR_V3_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_CLR_V3_Val0_0_0_dr(i, j) = 0

                ch_Teki1_1_CLR_V3_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_CLR_V3_Val0_0_0_acnt(i, j) = 0

                ch_Teki1_1_CLR_V3_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_CLR_V3_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_CLR_V3_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_CLR_V3_Val0_0_0_active(i, j) = 0
            Next
            ' The per-emitter counter restarts, so SetTeki1_1_CLR_V3_Val0_0_0 begins its spawn
            ' cycle from its first call.
            ch_Teki1_1_CLR_V3_Val0_0_0_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Activates slot Kazu1 of emitter Kazu0, but only if that slot is inactive. A request for a
    ''' busy slot is ignored, so a triple can come out with fewer than three bullets if some are
    ''' still in flight.
    ''' </summary>
    Public Sub PutTeki1_1_CLR_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_CLR_V3_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            '------------------------------------36,37,38,39,40,41,42,43,44,45,45,46,46,47,47,48,48,49,49,50,50
            If m_Back_No = 2 Then
                ' On m_Back_No 2, emitters 37 to 40 spawn below their emitter. The -25 and +25
                ' cancel, so x = Px - 10 - 0.5·Rt1_2 and y = Py + 90. Example: Px = 300 and Rt1_2
                ' = 40 give x = 270.
                If Kazu0 >= 37 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_CLR_V3_Val0_0_0_x(Kazu0, Kazu1) =
                                ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_CLR_V3_Val0_0_0_y(Kazu0, Kazu1) =
                                ch_Teki1_1_Py(Kazu0) - 15 + 16 + 29 + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' A speed of 14 on both axes moves the bullet 14 pixels per frame along
                        ' its heading. The 90° heading set below points straight down until Move
                        ' overrides it by band.
                        ch_Teki1_1_CLR_V3_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V3_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    ch_Teki1_1_CLR_V3_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 180 * 90
                End If
                ' Emitter 56 uses its own offsets: x = Px - 25 - 0.4·Rt1_2 - 2·Rt1_3 and y = Py +
                ' 104. Example: Px = 300, Rt1_2 = 50 and Rt1_3 = 10 give x = 300 - 25 - 20 - 20 =
                ' 235.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_CLR_V3_Val0_0_0_x(Kazu0, Kazu1) =
                            ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_CLR_V3_Val0_0_0_y(Kazu0, Kazu1) =
                            ch_Teki1_1_Py(Kazu0) - 15 + 28 - 9 + 100
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_CLR_V3_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V3_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    ch_Teki1_1_CLR_V3_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 180 * 90
                End If
            End If
            '---------------------------------------
            ch_Teki1_1_CLR_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ' These resets run for every accepted request, whatever m_Back_No or emitter. Outside
            ' the branches above, position, speed and heading stay as they were, such as the
            ' parked values with zero speed left by Init.
            ch_Teki1_1_CLR_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_CLR_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ' Active is set last and marks the slot as taken, so a second Put for it before it is
            ' parked does nothing.
            ch_Teki1_1_CLR_V3_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If
    End Sub


    ''' <summary>
    ''' Fires slot i once the emitter's counter equals 5·i; for example slot 3 fires on count 15.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_CLR_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_CLR_V3_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_CLR_V3_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Fires slots i, 20 + i and 40 + i on the same count 5·i. Each lands in a different heading
    ''' band of MoveTeki1_1_CLR_V3_Val0_0_0, so the three leave at 90°, 98° and 106° as a fan.
    ''' </summary>
    Public Sub SetPtn2Teki1_1_CLR_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_CLR_V3_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_CLR_V3_Val0_0_0(Kazu0, i)
            PutTeki1_1_CLR_V3_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_CLR_V3_Val0_0_0(Kazu0, 40 + i)
        End If
    End Sub

    ''' <summary>
    ''' Advances emitter Kazu0's counter once per call. On m_Back_No 2, for the listed emitters, it
    ''' fires any triple whose count has come up.
    ''' </summary>
    Public Sub SetTeki1_1_CLR_V3_Val0_0_0(ByVal Kazu0 As Integer)

        ' The counter rises on every call, for any stage and any emitter, though only the branch
        ' below reads it.
        ch_Teki1_1_CLR_V3_Val0_0_0_cnt(Kazu0) += 1
        '-----------------------------------------------36
        If m_Back_No = 2 Then
            ' And binds tighter than Or, so this reads (37 ≤ Kazu0 ≤ 40) Or Kazu0 = 56.
            If Kazu0 >= 37 And Kazu0 <= 40 Or
                   Kazu0 = 56 Then
                ' At most one i matches a given count, since 5·i differs for each i. With counts 1
                ' to 73 the matches are 5, 10, …, 70, which is i = 1 to 14: one triple every 5
                ' calls.
                For i = 0 To 19
                    SetPtn2Teki1_1_CLR_V3_Val0_0_0(Kazu0, i)
                Next
                ' Wrapping at 73 makes a cycle 73 calls long: the call that reaches 73 resets the
                ' counter to 0, and the next call counts 1.
                If ch_Teki1_1_CLR_V3_Val0_0_0_cnt(Kazu0) >= 73 Then
                    ch_Teki1_1_CLR_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves every active slot of the fan group. Each slot's heading is fixed by its band before
    ''' the step, and the slot is then culled and hit-tested like the curving group.
    ''' </summary>
    Public Sub MoveTeki1_1_CLR_V3_Val0_0_0()
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_CLR_V3_Val0_0_0_MAX
                If ch_Teki1_1_CLR_V3_Val0_0_0_active(i, j) = 1 Then
                    If m_Back_No = 2 Then
                        '------------------------------32
                        If i >= 37 And i <= 40 Or i = 56 Then
                            ' The heading is overwritten every frame rather than added to, so
                            ' these bullets fly straight. At speed 14, 98° gives about −1.95 px in
                            ' x and 13.86 in y per frame, and 106° about −3.86 and 13.46, so the
                            ' fan leans toward smaller x.
                            If j >= 0 And j <= 19 Then ch_Teki1_1_CLR_V3_Val0_0_0_dr(i, j) = Math.PI / 180 * 90
                            If j >= 20 And j <= 39 Then ch_Teki1_1_CLR_V3_Val0_0_0_dr(i, j) = Math.PI / 180 * 98
                            If j >= 40 And j <= 59 Then ch_Teki1_1_CLR_V3_Val0_0_0_dr(i, j) = Math.PI / 180 * 106
                        End If
                    End If

                    ch_Teki1_1_CLR_V3_Val0_0_0_x(i, j) = ch_Teki1_1_CLR_V3_Val0_0_0_x(i, j) +
                        ch_Teki1_1_CLR_V3_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_CLR_V3_Val0_0_0_dr(i, j))
                    ch_Teki1_1_CLR_V3_Val0_0_0_y(i, j) = ch_Teki1_1_CLR_V3_Val0_0_0_y(i, j) +
                        ch_Teki1_1_CLR_V3_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_CLR_V3_Val0_0_0_dr(i, j))

                    ' The horizontal margin here is 130 pixels instead of 100. Out-of-field
                    ' bullets are parked and freed as in the curving group, which lets Put reuse
                    ' the slot.
                    If ch_Teki1_1_CLR_V3_Val0_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_CLR_V3_Val0_0_0_x(i, j) >= Field_Width + WG + 130 Or ch_Teki1_1_CLR_V3_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_CLR_V3_Val0_0_0_y(i, j) >= Field_Height + 60 Then
                        ch_Teki1_1_CLR_V3_Val0_0_0_x(i, j) = Field_Width + 2550
                        ch_Teki1_1_CLR_V3_Val0_0_0_y(i, j) = (Field_Height - 10) / 2
                        ch_Teki1_1_CLR_V3_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_CLR_V3_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_CLR_V3_Val0_0_0_active(i, j) = 0
                    End If
                    'ジキ-------------------------
                    If ch_Teki1_1_CLR_V3_Val0_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then '本体がアクティブか
                            ' The same inclusive 30×40 box around the player applies: x from Px+20
                            ' to Px+50 and y from Py+30 to Py+70. It is only checked while the
                            ' player is active and not already flagged.
                            If ch_Teki1_1_CLR_V3_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And
                             ch_Teki1_1_CLR_V3_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_CLR_V3_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And
                                ch_Teki1_1_CLR_V3_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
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
