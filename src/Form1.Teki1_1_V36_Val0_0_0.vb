' Spawns, moves, hit-tests and draws enemy bullets, all held in Form1 fields as parallel 2-D
' arrays indexed by enemy number and bullet slot. On each call to SetTeki1_1_V36_Val0_0_0 an
' enemy's counter goes up by one, and Put_Ptn_Teki1_1_V36_Val0_0_0 turns certain counter values
' into calls to PutTeki1_1_V36_Val0_0_0. That method places the slot's bullet relative to the
' enemy's position for the current map (m_Back_No), gives it a speed and an angle, and marks it
' active. MoveTeki1_1_V36_Val0_0_0 then advances every active slot, parks any that leave the field
' and flags the player on contact. The Init methods must run first so every slot starts inactive
' and parked, and DrawTeki1_1_V18_108_En_Val0_0_1 renders a separate bullet family stored in the
' same array layout.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "敵に弾を撃たせる"

    ''' <summary>
    ''' Draws only on maps 3 and 4, and only for a fixed set of enemy numbers per map: 9 to 11 and
    ''' 56 on map 3, 41 to 43 and 56 on map 4. Each map and enemy group uses its own sprite and
    ''' size, so adding a shooter to a map means adding an enemy range and a sprite here as well.
    ''' </summary>
    Public Sub DrawTeki1_1_V18_108_En_Val0_0_1(ByVal CanvasWork As Bitmap)
        'v1
        '近距離直線狙い撃ち
        '敵Val0_長さ
        '敵Val0_発射角
        'static 自機
        'static 直線弾

        '弾を描く
        If m_Back_No = 3 Then
            'マップ１
            Dim cnt0 As Integer

            '弾を描く
            '指定の敵に対して
            For cnt0 = 9 To 11
                '指定の敵の弾すべてを描く
                For cnt1 As Integer = 0 To ch_Teki1_1_V18_108_En_Val0_0_1_MAX
                    ' Inactive slots are skipped, so a parked bullet is never drawn whatever its
                    ' coordinates hold.
                    If ch_Teki1_1_V18_108_En_Val0_0_1_active(cnt0, cnt1) = 1 Then
                        ' Only slots whose bonbon value is 0 are drawn, so setting it to any other
                        ' value hides an active bullet without freeing its slot.
                        If ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(cnt0, cnt1) = 0 Then
                            '敵の弾を回転させる
                            Dim mat As New Drawing2D.Matrix
                            ' The angle dr is in radians and is converted to whole degrees, less
                            ' 90, so the sprite art points down the screen at rest. Example: dr =
                            ' π/2 gives CInt(-90 + 90) = 0 and no rotation, while dr = π gives 90
                            ' degrees. The pivot is the bullet's own (x, y), so the sprite turns
                            ' in place.
                            mat.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_1_dr(cnt0, cnt1) * 180 / Math.PI),
                                    New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(cnt0, cnt1), ch_Teki1_1_V18_108_En_Val0_0_1_y(cnt0, cnt1)))

                            ' A new Graphics is created for each bullet because its Transform
                            ' holds only that bullet's rotation, and a shared one would carry the
                            ' previous angle over to the next bullet.
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mat

                            ' The destination rectangle is centred on (x, y) by subtracting half
                            ' the sprite size: a 16 x 30 sprite at (100, 200) is drawn from (92,
                            ' 185). The source rectangle takes the top-left 16 x 30 pixels of the
                            ' image.
                            g.DrawImage(PicSt3_Tg1_5_Val01.Image,
                                        New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(cnt0, cnt1) - 16 / 2, ch_Teki1_1_V18_108_En_Val0_0_1_y(cnt0, cnt1) - 30 / 2), New Size(16, 30)),
                                        New Rectangle(New Point(0, 0), New Size(16, 30)), GraphicsUnit.Pixel)
                            ' The Graphics is disposed before the Matrix it uses, once per bullet,
                            ' so no GDI+ objects pile up across frames.
                            g.Dispose()
                            mat.Dispose()
                        End If
                    End If
                Next
            Next

            '小物で撃つ
            For cnt0 = 56 To 56
                '指定の敵の弾すべてを描く
                For cnt1 As Integer = 0 To ch_Teki1_1_V18_108_En_Val0_0_1_MAX
                    If ch_Teki1_1_V18_108_En_Val0_0_1_active(cnt0, cnt1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(cnt0, cnt1) = 0 Then
                            '敵の弾を回転させる
                            Dim mat As New Drawing2D.Matrix
                            mat.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_1_dr(cnt0, cnt1) * 180 / Math.PI),
                                    New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(cnt0, cnt1), ch_Teki1_1_V18_108_En_Val0_0_1_y(cnt0, cnt1)))

                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mat

                            ' The enemy-56 sprite is 20 x 42, so its offsets are 10 and 21,
                            ' centring it on (x, y) like the others.
                            g.DrawImage(PicSt3_Fbs2_5_Val01.Image,
                                        New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(cnt0, cnt1) - 20 / 2, ch_Teki1_1_V18_108_En_Val0_0_1_y(cnt0, cnt1) - 42 / 2), New Size(20, 42)),
                                        New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)
                            g.Dispose()
                            mat.Dispose()
                        End If
                    End If
                Next
            Next
        End If

        ' Map 4 repeats the map-3 routine with different enemy numbers and sprites, and both map
        ' checks can be true only for different m_Back_No values, so at most one block runs per
        ' call.
        If m_Back_No = 4 Then
            'マップ２
            Dim cnt0 As Integer

            '弾を描く
            '指定の敵に対して
            For cnt0 = 41 To 43
                '指定の敵の弾すべてを描く
                For cnt1 As Integer = 0 To ch_Teki1_1_V18_108_En_Val0_0_1_MAX
                    If ch_Teki1_1_V18_108_En_Val0_0_1_active(cnt0, cnt1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(cnt0, cnt1) = 0 Then
                            '敵の弾を回転させる
                            Dim mat As New Drawing2D.Matrix
                            mat.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_1_dr(cnt0, cnt1) * 180 / Math.PI),
                                    New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(cnt0, cnt1), ch_Teki1_1_V18_108_En_Val0_0_1_y(cnt0, cnt1)))

                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mat

                            ' This sprite is 8 x 30, so it is shifted by 4 and 15, and the same
                            ' size is used for the source rectangle so the image is not scaled.
                            g.DrawImage(PicSt4_Tg1_5_Val01.Image,
                                        New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(cnt0, cnt1) - 8 / 2, ch_Teki1_1_V18_108_En_Val0_0_1_y(cnt0, cnt1) - 30 / 2), New Size(8, 30)),
                                        New Rectangle(New Point(0, 0), New Size(8, 30)), GraphicsUnit.Pixel)
                            g.Dispose()
                            mat.Dispose()
                        End If
                    End If
                Next
            Next

            '小物で撃つ
            For cnt0 = 56 To 56
                '指定の敵の弾すべてを描く
                For cnt1 As Integer = 0 To ch_Teki1_1_V18_108_En_Val0_0_1_MAX
                    If ch_Teki1_1_V18_108_En_Val0_0_1_active(cnt0, cnt1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(cnt0, cnt1) = 0 Then
                            '敵の弾を回転させる
                            Dim mat As New Drawing2D.Matrix
                            mat.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_1_dr(cnt0, cnt1) * 180 / Math.PI),
                                    New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(cnt0, cnt1), ch_Teki1_1_V18_108_En_Val0_0_1_y(cnt0, cnt1)))

                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mat

                            ' The enemy-56 sprite on map 4 is 16 x 40, centred with offsets 8 and
                            ' 20.
                            g.DrawImage(PicSt4_Fbs3_11_Val02.Image,
                                        New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(cnt0, cnt1) - 16 / 2, ch_Teki1_1_V18_108_En_Val0_0_1_y(cnt0, cnt1) - 40 / 2), New Size(16, 40)),
                                        New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                            g.Dispose()
                            mat.Dispose()
                        End If
                    End If
                Next
            Next
        End If
    End Sub

#End Region

#Region "敵１にやらせる"

    '**********************************敵１**********************************

    '*****************************************************************************
    '敵 1-1 を無効化する
    '*****************************************************************************
    '敵１に含まれる個々の敵を初期化する
    '*****************************************************************************

    ''' <summary>
    ''' Resets all 65 x 36 slots to inactive. Each slot is parked far to the right of the play area
    ''' (x = Field_Width + 2550) at mid height, with zero speed. The arrays must reach (64, 35) and the
    ''' counter array must reach 64.
    ''' </summary>
    Public Sub InitTeki1_1_V36_Val0_0_0()
        ' Clears every bullet slot of every enemy and parks each one far to the right.
        ' MoveTeki1_1_V36_Val0_0_0 and the draw code check only the active flag, so the parked
        ' position just keeps stale slots out of the field.
        Dim a As Integer

        '初期化する
        '指定の敵に対して
        For a = 0 To ch_Teki1_1_MAX
            '指定の敵の弾すべてを初期化する
            Dim b As Integer
            For b = 0 To ch_Teki1_1_V36_Val0_0_0_MAX
                '変数を初期化する
                '敵を消す（T1V36V1無効に出現させない）
                ch_Teki1_1_V36_Val0_0_0_x(a, b) = Field_Width + 2550
                ' (Field_Height - 10) / 2 uses the same parking y as the off-screen reset in
                ' MoveTeki1_1_V36_Val0_0_0, so both routes leave a slot in the same state.
                ch_Teki1_1_V36_Val0_0_0_y(a, b) = (Field_Height - 10) / 2
                ch_Teki1_1_V36_Val0_0_0_dx(a, b) = 0
                ch_Teki1_1_V36_Val0_0_0_dy(a, b) = 0
                ch_Teki1_1_V36_Val0_0_0_dr(a, b) = 0
                ch_Teki1_1_V36_Val0_0_0_drt(a, b) = 0
                ch_Teki1_1_V36_Val0_0_0_acnt(a, b) = 0
                ch_Teki1_1_V36_Val0_0_0_bonbon(a, b) = 0
                ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(a, b) = 0
                ch_Teki1_1_V36_Val0_0_0_active(a, b) = 0
            Next
            ' Resetting the counter makes the next SetTeki1_1_V36_Val0_0_0 call start a new firing
            ' cycle from slot 0.
            ch_Teki1_1_V36_Val0_0_0_cnt(a) = 0
        Next
    End Sub

    '***********************************************************************************
    '敵を出現させる 幅 
    '***********************************************************************************
    '手動発射
    '***********************************************************************************
    Public Sub PutTeki1_1_V36_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Only a free slot is spawned. A bullet still in flight when its slot's turn comes around
        ' is left alone, and that slot simply skips this cycle.
        If ch_Teki1_1_V36_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                'マップ１
                '段幕１
                If Kazu0 >= 19 And Kazu0 <= 22 Or Kazu0 = 56 Then
                    '出現位置
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 - 68
                    ' Map 1, enemies 19 to 22 and 56: spawn at (Px - 58, Py - 6), since +10 - 68 =
                    ' -58 and +10 - 16 = -6.
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 - 16
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 >= 23 And Kazu0 <= 29 Then
                    '出現位置
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 - 68
                    ' Enemies 23 to 29 share the x offset of the group above but spawn at Py + 1
                    ' (+10 - 9).
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 - 9
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
            End If

            If m_Back_No = 2 Then
                'マップ２
                '段幕１
                If Kazu0 >= 0 And Kazu0 <= 5 Then
                    ' Map 2, enemies 0 to 5: spawn at (Px - 13, Py + 24).
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 28
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 9
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 >= 37 And Kazu0 <= 40 Then
                    ' Enemies 37 to 40 spawn at (Px - 95, Py - 17).
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 110
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 32
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 >= 41 And Kazu0 <= 44 Then
                    ' Enemies 41 to 44 spawn at (Px - 105, Py + 24). Enemy 44 also matches the
                    ' next block, which runs later, so its final position comes from that block.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 120
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 9
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                ' Enemies 44 to 54 spawn at (Px - 47, Py + 4). Being later, this block sets enemy
                ' 44's position.
                If Kazu0 >= 44 And Kazu0 <= 54 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 62
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 11
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                ' Enemy 56 on map 2 spawns at (Px - 81, Py - 3).
                If Kazu0 = 56 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 96
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 18
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
            End If

            If m_Back_No = 3 Then
                'マップ１
                '段幕１
                If Kazu0 >= 9 And Kazu0 <= 11 Then
                    '出現位置
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 35 - 35
                    ' Map 3, enemies 9 to 11: the +35 - 35 cancel, giving x = Px - 55 - 0.8·Rt1_2
                    ' - 3.2·Rt1_3, and the y terms sum to Py - 20. With Rt1_2 = 10 and Rt1_3 = 5,
                    ' x = Px - 79.
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 39 - 41 + 70
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                ' Enemies 12 to 14 and 25 to 36 use the same offsets as map 2's enemies 0 to 5:
                ' (Px - 13, Py + 24).
                If Kazu0 >= 12 And Kazu0 <= 14 Or Kazu0 >= 25 And Kazu0 <= 36 Then
                    '出現位置
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 28
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 9
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 >= 50 And Kazu0 <= 54 Then
                    ' Enemies 50 to 54: x = Px - 105 - 0.7·Rt1_2 - 0.4·Rt1_3, and the y terms sum
                    ' to Py - 37.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 0.4 * ch_Teki1_1_Rt1_3(Kazu0)
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 22 - 30 + 30
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If

                '段幕２
                If Kazu0 = 56 Then
                    ' Enemy 56 on map 3 spawns at (Px - 111, Py - 3).
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 126
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 18
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
            End If

            If m_Back_No = 4 Then
                'マップ１
                '段幕１
                If Kazu0 >= 29 And Kazu0 <= 40 Then
                    '出現位置
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 28
                    ' Map 4, enemies 29 to 40: spawn at (Px - 13, Py + 24).
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 9
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    '出現位置
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) - 2.1 * ch_Teki1_1_Rt1_4(Kazu0) + 75
                    ' Enemies 41 to 43: the ±75 cancel, so x = Px - 60 - 1.2·Rt1_2 - 4.5·Rt1_3 -
                    ' 2.1·Rt1_4, and the y terms sum to Py - 16.
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 + 50
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 = 53 Or Kazu0 = 54 Then
                    '出現位置
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 35 - 28
                    ' Enemies 53 and 54: x = Px - 48 - 0.4·Rt1_2, and y = Py - 14.
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 85 + 81
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 = 55 Then
                    '出現位置
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 50 - 43
                    ' Enemy 55: x = Px - 78 - 0.7·Rt1_2, and y = Py + 23.
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 52 + 85
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 = 56 Then
                    '出現位置
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 3.2 * ch_Teki1_1_Rt1_2(Kazu0) - 11.3 * ch_Teki1_1_Rt1_3(Kazu0) + 45 + 8
                    ' Enemy 56 on map 4: x = Px - 22 - 3.2·Rt1_2 - 11.3·Rt1_3, and the y terms sum
                    ' to Py - 14.
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 48 + 100 + 80
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        '速度１
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                End If
            End If

            ' Each slot gets a fixed direction 10 degrees clockwise on screen from the one before,
            ' starting straight up. Slot 0 is 270° (up, since y grows downward), slot 9 is 180°
            ' (left), slot 18 is 90° (down) and slot 27 is 0° (right), so 36 slots make a full
            ' ring. An enemy or map that matches no branch above still becomes active here, but
            ' keeps whatever position and speed the slot already held.
            If Kazu1 >= 0 And Kazu1 <= 35 Then
                '角度
                ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270 * Math.PI / 180 - 10 * Kazu1 * Math.PI / 180
            End If
            '警告してから撃つフラグ初期化
            ch_Teki1_1_V36_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ' These per-slot counters and flags are cleared on every spawn, because the off-screen
            ' reset in MoveTeki1_1_V36_Val0_0_0 leaves them untouched.
            ch_Teki1_1_V36_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            'active
            ch_Teki1_1_V36_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    '***********************************************************************************
    '敵ソースにパターンを入れる
    '***********************************************************************************
    Public Sub Put_Ptn_Teki1_1_V36_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        ' Slot ie1 fires when the counter equals 2 + 2·ie1, which gives one new bullet every
        ' second tick: slot 0 at 2, slot 1 at 4, and slot 35 at 72.
        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 2 + ie1 * 2 Then
            '連続的に撃つ
            Call PutTeki1_1_V36_Val0_0_0(Kazu0, ie1)
            ' The companion family is spawned with the same enemy and slot numbers on the same
            ' tick, so both start together.
            Call PutTeki1_1_V36_Val0_0_1(Kazu0, ie1)
        End If
    End Sub

    '***********************************************************************************
    '敵を動作させる
    '***********************************************************************************
    'マップ０１の段幕１のためのモード指定
    Public Sub SetTeki1_1_V36_Val0_0_0(ByVal Kazu0 As Integer)
        ' Every map from 1 to 4 takes the same path, and any other m_Back_No leaves the counter
        ' unchanged, so nothing fires.
        If m_Back_No = 1 Or
            m_Back_No = 2 Or
            m_Back_No = 3 Or
            m_Back_No = 4 Then
            'マップ１
            ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) += 1
            Dim ie2 As Integer
            ' All slots are offered each tick, but at most one matches the counter, since each
            ' slot has its own trigger value.
            For ie2 = 0 To ch_Teki1_1_V36_Val0_0_0_MAX
                Call Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, ie2)
            Next
            ' The counter is reset after reaching 72 (2 + 35·2), just after slot 35 has fired, so
            ' one full cycle is 72 ticks. Slots numbered above 35 would need a count past 72 and
            ' are never triggered.
            If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 2 + 35 * 2 Then ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
        End If
    End Sub

    ''' <summary>
    ''' For every enemy and slot, an active bullet moves by dx·cos(dr) and dy·sin(dr). With speed 14
    ''' at dr = 180°, x falls by 14 per call. A bullet past the field by more than 60 pixels, with x
    ''' measured from WG, is parked and freed. A bullet with x &gt; 0 is then tested against a box
    ''' relative to the player (Px + 20 to Px + 30 across, Py + 30 to Py + 70 down), and only while
    ''' the player is active and its BonBon is 0. A hit sets the player's BonBon to 1 but leaves the
    ''' bullet active.
    ''' </summary>
    Public Sub MoveTeki1_1_V36_Val0_0_0()
        Dim cnt0 As Integer

        '全データ移動
        '敵に対して
        For cnt0 = 0 To ch_Teki1_1_MAX
            '指定の敵の弾すべてを移動させる
            Dim cnt1 As Integer
            For cnt1 = 0 To ch_Teki1_1_V36_Val0_0_0_MAX
                '用意されている敵の画面状に表示
                If ch_Teki1_1_V36_Val0_0_0_active(cnt0, cnt1) = 1 Then
                    '弾が存在する時

                    '弾の移動
                    ch_Teki1_1_V36_Val0_0_0_x(cnt0, cnt1) += ch_Teki1_1_V36_Val0_0_0_dx(cnt0, cnt1) * Math.Cos(ch_Teki1_1_V36_Val0_0_0_dr(cnt0, cnt1))
                    ' dx and dy are both 14 at spawn, so the step length is 14 pixels in the
                    ' direction dr.
                    ch_Teki1_1_V36_Val0_0_0_y(cnt0, cnt1) += ch_Teki1_1_V36_Val0_0_0_dy(cnt0, cnt1) * Math.Sin(ch_Teki1_1_V36_Val0_0_0_dr(cnt0, cnt1))
                    '画面外にはみ出した場合消す
                    If ch_Teki1_1_V36_Val0_0_0_x(cnt0, cnt1) <= -60 + WG Or
                        ch_Teki1_1_V36_Val0_0_0_x(cnt0, cnt1) >= Field_Width + WG + 60 Or
                        ch_Teki1_1_V36_Val0_0_0_y(cnt0, cnt1) <= -60 Or
                        ch_Teki1_1_V36_Val0_0_0_y(cnt0, cnt1) >= Field_Height + 60 Then
                        '敵を消す（T1V36V1無効に出現させない）
                        ch_Teki1_1_V36_Val0_0_0_x(cnt0, cnt1) = Field_Width + 2550
                        ch_Teki1_1_V36_Val0_0_0_y(cnt0, cnt1) = (Field_Height - 10) / 2
                        ch_Teki1_1_V36_Val0_0_0_dx(cnt0, cnt1) = 0
                        ch_Teki1_1_V36_Val0_0_0_dy(cnt0, cnt1) = 0
                        ' Clearing the active flag frees the slot for PutTeki1_1_V36_Val0_0_0. The
                        ' zeroed speed keeps a slot that is activated again without a matching map
                        ' branch from moving.
                        ch_Teki1_1_V36_Val0_0_0_active(cnt0, cnt1) = 0
                    End If

                    'キャラとの当たり判定
                    If ch_Teki1_1_V36_Val0_0_0_x(cnt0, cnt1) > 0 Then
                        '弾が画面内にある時

                        '自機の存在チェック
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then

                            'キャラとのx座標当たり判定
                            If ch_Teki1_1_V36_Val0_0_0_x(cnt0, cnt1) >= ch_Jiki1_1_Px + 10 * 2 And
                            ch_Teki1_1_V36_Val0_0_0_x(cnt0, cnt1) <= ch_Jiki1_1_Px + 15 * 2 Then

                                'キャラとのy座標当たり判定
                                If ch_Teki1_1_V36_Val0_0_0_y(cnt0, cnt1) >= ch_Jiki1_1_Py + 15 * 2 And
                                ch_Teki1_1_V36_Val0_0_0_y(cnt0, cnt1) <= ch_Jiki1_1_Py + 35 * 2 Then

                                    'あたり
                                    ch_Jiki1_1_BonBon = 1
                                End If

                            End If

                        End If

                    End If

                End If
            Next

        Next

    End Sub

    '*****************************************************************************
    '敵 1-2 を無効化する
    '*****************************************************************************
    '敵１に含まれる個々の敵を初期化する
    '*****************************************************************************

    Public Sub InitTeki1_1_V36_Val0_0_1()
        ' Same reset as InitTeki1_1_V36_Val0_0_0, but for the companion family that
        ' Put_Ptn_Teki1_1_V36_Val0_0_0 spawns alongside it. Both need resetting together, or one
        ' family's counters could be left over from a previous run.
        Dim a As Integer

        '初期化する
        '指定の敵に対して
        For a = 0 To ch_Teki1_1_MAX
            '指定の敵の弾すべてを初期化する
            Dim b As Integer
            For b = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
                '変数を初期化する
                '敵を消す（T1V36V1無効に出現させない）
                ch_Teki1_1_V36_Val0_0_1_x(a, b) = Field_Width + 2550
                ' Uses the same parking spot as the first family, so parked slots of both families
                ' sit at the same point.
                ch_Teki1_1_V36_Val0_0_1_y(a, b) = (Field_Height - 10) / 2
                ch_Teki1_1_V36_Val0_0_1_dx(a, b) = 0
                ch_Teki1_1_V36_Val0_0_1_dy(a, b) = 0
                ch_Teki1_1_V36_Val0_0_1_dr(a, b) = 0
                ch_Teki1_1_V36_Val0_0_1_drt(a, b) = 0
                ch_Teki1_1_V36_Val0_0_1_acnt(a, b) = 0
                ch_Teki1_1_V36_Val0_0_1_bonbon(a, b) = 0
                ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(a, b) = 0
                ch_Teki1_1_V36_Val0_0_1_active(a, b) = 0
            Next
            ' Resets this family's per-enemy counter to zero, as InitTeki1_1_V36_Val0_0_0 does for
            ' its own.
            ch_Teki1_1_V36_Val0_0_1_cnt(a) = 0
        Next
    End Sub

#End Region

End Class
