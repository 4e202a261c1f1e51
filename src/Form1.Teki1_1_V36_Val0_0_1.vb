' Spawns and moves a ring of enemy shots. Each enemy index Kazu0 owns a row of shot slots Kazu1,
' held in parallel two-dimensional arrays for position, speed, heading and state.
' PutTeki1_1_V36_Val0_0_1 fills one free slot. It places the shot at an offset from enemy Kazu0's
' Px/Py, picked by m_Back_No and the enemy's index range, and turns it 10 degrees further for each
' step of Kazu1. MoveTeki1_1_V36_Val0_0_1 advances every active slot along its heading, retires
' slots that leave the margin around the field, and flags the player ship as hit through
' ch_Jiki1_1_BonBon. The active flag is the handshake between the two: Put only touches slots
' whose flag is 0, and Move only touches slots whose flag is 1.
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    '------<<画面共通>>---------------------------------

    '------<<ch_Jiki1_1_X>>----------------------------------------

    '------<<ch_Teki1_1_X>>----------------------------------------

    Sub PutTeki1_1_V36_Val0_0_1(Kazu0 As Integer, Kazu1 As Integer)
        ' Only a free slot is set up, so calling this again for a shot still in flight changes
        ' nothing; everything below runs once per launch.
        If ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 0 Then            'ゲーム表示(0=表示しない 1=表示する)
            ' Each m_Back_No block places the shot relative to enemy Kazu0's Px/Py; for example,
            ' on background 1 an enemy at Px = 100, Py = 50 with Kazu0 = 20 gives x = 178, y = 44.
            ' If m_Back_No is not 1 to 4, or Kazu0 fits none of its ranges, x, y, dx and dy keep
            ' their previous values, yet the slot is still activated below.
            If m_Back_No = 1 Then
                ' VB's And binds tighter than Or, so this reads as 19 to 22, or exactly 56.
                If Kazu0 >= 19 And Kazu0 <= 22 Or Kazu0 = 56 Then                   'ビル小、アンテナ
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10.0 + 68.0
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10.0 - 16.0
                    ' The 0 to 35 guard matches the 36 headings set further down; a Kazu1 outside
                    ' it leaves dx and dy as they were.
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                ' Same x offset as the block above but 7 px further down: Py + 1 instead of Py -
                ' 6.
                If Kazu0 >= 23 And Kazu0 <= 29 Then                                                             'ビル隙間
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10.0 + 68.0
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10.0 - 9.0
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 0 And Kazu0 <= 5 Then                                                               'Tuki2中
                    ' The constants fold to Px + 43, Py + 24, the same offset used for 12 to 14
                    ' and 25 to 36 on background 3 and for 29 to 40 on background 4.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 28
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 9
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 >= 37 And Kazu0 <= 40 Then                                                             'Tukiリング下
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 110
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 32
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                ' Kazu0 = 44 also falls in the next range; that block runs later and overwrites x
                ' and y with Px + 77, Py + 4, so this offset only holds for 41 to 43.
                If Kazu0 >= 41 And Kazu0 <= 44 Then                                                             'Tukiリング上
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 120
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 9
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 >= 44 And Kazu0 <= 54 Then                                                             'アンテナ大
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 62
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 11
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 = 56 Then                                                                              'tokken
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 96
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 18
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 >= 9 And Kazu0 <= 11 Then                                                              'ファイア
                    ' Folds to x = Px + 85 + 0.8 * Rt1_2 + 3.2 * Rt1_3 of the same enemy, so the
                    ' launch point shifts with those per-enemy values; y folds to Py - 20.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 35 + 35
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 39 - 41 + 70
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 >= 12 And Kazu0 <= 14 Or Kazu0 >= 25 And Kazu0 <= 36 Then                               'メーター上中下,Tuki2(25,26)下
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 28
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 9
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 >= 50 And Kazu0 <= 54 Then                                                             'アルファ
                    ' Folds to x = Px + 135 + 0.7 * Rt1_2 + 0.4 * Rt1_3 and y = Py - 37.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 0.4 * ch_Teki1_1_Rt1_3(Kazu0) + 120
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 22 - 30 + 30
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                ' Same y as the background-2 case for 56, but 30 px further right: Px + 141, Py -
                ' 3.
                If Kazu0 = 56 Then                                                                              'tokken
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 126
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 18
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 >= 29 And Kazu0 <= 40 Then                                                             'Tuki1(28,31)下左右
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 28
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 9
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 >= 41 And Kazu0 <= 43 Then                                                             'ボルケーノ
                    ' Folds to x = Px + 90 plus the weighted Rt1_2, Rt1_3 and Rt1_4 terms, and y =
                    ' Py - 16.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 2.1 * ch_Teki1_1_Rt1_4(Kazu0) + 75
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 + 50
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 = 53 Or Kazu0 = 54 Then                                                                'miniboss,ボルケーノ
                    ' Folds to x = Px + 78 + 0.4 * Rt1_2 and y = Py - 14.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 35 + 28
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 85 + 81
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 = 55 Then                                                                              'ボルケーノ
                    ' Folds to x = Px + 108 + 0.7 * Rt1_2 and y = Py + 23.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 50 + 43
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 52 + 85
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
                If Kazu0 = 56 Then                                                                              'ボルケーノ
                    ' Folds to x = Px + 52 + 3.2 * Rt1_2 + 11.3 * Rt1_3; the y terms on the next
                    ' line sum to -14, giving Py - 14.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 3.2 * ch_Teki1_1_Rt1_2(Kazu0) + 11.3 * ch_Teki1_1_Rt1_3(Kazu0) + 45 - 8
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 48 + 100 + 80
                    If Kazu1 >= 0 And Kazu1 <= 35 Then                                                          '14
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                End If
            End If
            ' 4.71238898038469 is 3π/2 radians (270 degrees), and each step of Kazu1 adds 10
            ' degrees. Kazu1 = 0 gives cos 0 and sin -1, so each Move call shifts the shot 14
            ' toward smaller y. Kazu1 = 9 reaches 360 degrees and moves it toward larger x, and
            ' Kazu1 = 18 reaches 450 degrees, toward larger y. The values 0 to 35 cover the full
            ' circle.
            If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 4.71238898038469 + 10 * Kazu1 * 3.141592653589793 / 180
            ' These fields are cleared so that a reused slot carries nothing over from its
            ' previous flight.
            ch_Teki1_1_V36_Val0_0_1_drt(Kazu0, Kazu1) = 0   '角度
            ch_Teki1_1_V36_Val0_0_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting the flag hands the slot to MoveTeki1_1_V36_Val0_0_1 and blocks further Put
            ' calls for it until Move retires it.
            ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1    'ゲーム表示(0=表示しない 1=表示する)
        End If
    End Sub

    ''' <summary>
    ''' Advances every shot slot of every enemy by one step and tests each one against the player
    ''' ship. Shots only travel while this is called repeatedly, and a slot only becomes free again
    ''' once it leaves the field margin.
    ''' </summary>
    Sub MoveTeki1_1_V36_Val0_0_1()
        For Kazu0 As Integer = 0 To ch_Teki1_1_MAX                                                                          '検　討：敵機1(2)人型:65機まで
            ' Put sets dx, dy and dr only for Kazu1 0 to 35, so any slot above that moves with
            ' whatever values it already holds.
            For Kazu1 As Integer = 0 To ch_Teki1_1_V36_Val0_0_1_MAX
                If ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1 Then                                        'ゲーム表示(0=表示しない 1=表示する)
                    ' dx and dy scale each axis separately; with both at 14 the shot moves 14 px
                    ' along dr. Example: Kazu1 = 3 gives dr = 300 degrees, so x grows by 7 and y
                    ' shrinks by about 12.1 per call.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) += ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1))  'X座標の再計算
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) += ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1))  'Y座標の再計算
                    ' Retires a shot once it is more than 60 px past the play field. Horizontally
                    ' the field spans WG to WG + Field_Width, and vertically it spans 0 to Field_Height.
                    If ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) <= -60 + WG Or ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) >= Field_Width + WG + 60 Or ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) >= Field_Height + 60 Then
                        ' Parks the retired shot far to the right and at mid-height. With Field_Width =
                        ' 270 and Field_Height = 480 this gives x = 2820 and y = 235; the "/" here is
                        ' floating division.
                        ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = Field_Width + 2550
                        ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = (Field_Height - 10) / 2
                        ' With the speeds zeroed, a later Put that matches no offset block for
                        ' this slot leaves it standing still.
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 0
                        ' Clearing the flag frees the slot for PutTeki1_1_V36_Val0_0_1; the hit
                        ' test below still runs in this pass, using the parked x and y.
                        ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 0
                    End If
                    If ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) > 0 Then
                        ' The hit test runs when the ship is controllable and has not been
                        ' hit yet.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is 10 px wide and 40 px tall, offset from the ship's
                            ' Px/Py: with Px = 100 and Py = 200 a shot counts when x is 120 to 130
                            ' and y is 230 to 270.
                            If ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 30 Then
                                If ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the ship's flag changes: the shot stays active and
                                    ' keeps flying, and since BonBon is now 1, no later shot in
                                    ' this loop can register a hit.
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
