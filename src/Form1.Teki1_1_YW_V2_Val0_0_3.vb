' Runs a pool of projectile slots, indexed by group (Kazu0) and slot (Kazu1), whose state lives in
' parallel arrays: position, speed, heading, turn timer and active flag. Slots 0 to 19 form the
' left side and slots 20 to 39 the right. SetTeki1_1_YW_V2_Val0_0_3 advances a per-group counter,
' and every fifth call it spawns a left/right pair through PutTeki1_1_YW_V2_Val0_0_3, which fills
' only inactive slots and places them relative to the group's Px/Py for the current m_Back_No.
' MoveTeki1_1_YW_V2_Val0_0_3 then steers each active slot on a timed heading schedule and steps it
' by speed times Cos/Sin of its heading. It also parks and deactivates slots that leave the field
' and sets ch_Jiki1_1_BonBon on a hit with the player box. DrawTeki1_1_YW_V2_Val0_0_3 renders each
' active slot with bonbon 0, rotated to its heading, while InitTeki1_1_BW_V2_Val0_0_0 resets the
' separate BW arrays to a parked, inactive state.
Partial Public Class Form1

    Inherits System.Windows.Forms.Form
#Region "Some type declarations"
#Region "Size and Location"
#End Region
#End Region
    ''' <summary>
    ''' Spawns slot (Kazu0, Kazu1) only while it is inactive, so a slot still in flight is never
    ''' overwritten. Position, speed and heading are set only for group 56 when m_Back_No = 1, and
    ''' for groups 41 to 43 and 56 when m_Back_No = 4. The reset of timer, counters and flags at the
    ''' end runs for any group, as does the activation.
    ''' </summary>
    Public Sub PutTeki1_1_YW_V2_Val0_0_3(Kazu0 As Integer, Kazu1 As Integer)
        If ch_Teki1_1_YW_V2_Val0_0_3_active(Kazu0, Kazu1) = 0 Then
            '初期配置　（ステージ）
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    '初期配置　S/C1　（ステージ）
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The left slot spawns 185 pixels left of Px and is pushed further out by
                        ' the weighted Rt1_2 to Rt1_5 values. With all four at 0 and Px = 400, x =
                        ' 215.
                        ch_Teki1_1_YW_V2_Val0_0_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0) - 2 * ch_Teki1_1_Rt1_5(Kazu0)
                        ' The offsets sum to Py - 69, shared by both sides so the pair starts
                        ' level. For example, Py = 300 gives y = 231.
                        ch_Teki1_1_YW_V2_Val0_0_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27 + 40
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' Mirror of the left formula about Px - 85, plus 200 more. With the Rt
                        ' values at 0 and Px = 400, x = 400 - 85 + 100 + 200 = 615, so the pair
                        ' starts 400 apart.
                        ch_Teki1_1_YW_V2_Val0_0_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 2 * ch_Teki1_1_Rt1_5(Kazu0) + 200
                        ch_Teki1_1_YW_V2_Val0_0_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27 + 40
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Speed is 14 on both axes. Move multiplies these by Cos and Sin of the
                        ' heading, so the slot travels 14 pixels per tick along its heading.
                        ch_Teki1_1_YW_V2_Val0_0_3_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_YW_V2_Val0_0_3_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Starting heading. While m_Back_No stays 1, the first Move tick raises
                        ' drt to 1 and replaces this with π or 0 before the position step.
                        ch_Teki1_1_YW_V2_Val0_0_3_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    '右足 Right foot
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Foot-group left slot: with Rt1_2 and Rt1_3 at 0, x = Px - 85. Each unit
                        ' of Rt1_2 pushes it 0.3 further out, and each unit of Rt1_3 pushes it 1.5
                        ' further.
                        ch_Teki1_1_YW_V2_Val0_0_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) - 1.5 * ch_Teki1_1_Rt1_3(Kazu0)              '右足
                        ' The offsets sum to Py + 83, a larger y than the group origin, unlike the
                        ' negative offsets used for group 56.
                        ch_Teki1_1_YW_V2_Val0_0_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 33 + 38 + 22
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' Right mirror: with the Rt values at 0, x = Px + 115, so the foot pair
                        ' starts 200 apart.
                        ch_Teki1_1_YW_V2_Val0_0_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 1.5 * ch_Teki1_1_Rt1_3(Kazu0) + 100       '右足 Right foot
                        ch_Teki1_1_YW_V2_Val0_0_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 33 + 38 + 22
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_3_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_YW_V2_Val0_0_3_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' As on stage 1, the first Move tick replaces this heading with π or 0 for
                        ' these groups.
                        ch_Teki1_1_YW_V2_Val0_0_3_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
                '胴体
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Sums to Px - 174 - 1.2·Rt1_2. With Rt1_2 = 0 and Px = 400, x = 226.
                        ch_Teki1_1_YW_V2_Val0_0_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 100 - 89
                        ' The offsets sum to Py - 270, far above the foot group's Py + 83 for the
                        ' same Py value.
                        ch_Teki1_1_YW_V2_Val0_0_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 85 - 39
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' Sums to Px + 204 + 1.2·Rt1_2. With Px = 400 and Rt1_2 = 0, x = 604,
                        ' which is 378 right of its left partner.
                        ch_Teki1_1_YW_V2_Val0_0_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 100 + 89
                        ch_Teki1_1_YW_V2_Val0_0_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 85 - 39
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_3_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_YW_V2_Val0_0_3_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Replaced on the first Move tick by this group's own start headings.
                        ch_Teki1_1_YW_V2_Val0_0_3_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
            End If
            ' Restarting drt at 0 makes Move begin each new slot at step 1 of its heading
            ' schedule.
            ch_Teki1_1_YW_V2_Val0_0_3_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_3_acnt(Kazu0, Kazu1) = 0
            ' stf starts at 1. Draw changes it only when it equals 10, setting it to 0.
            ch_Teki1_1_YW_V2_Val0_0_3_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_YW_V2_Val0_0_3_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_3_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active to 1 is what makes Move and Draw process the slot. It stays 1 until
            ' Move parks the slot outside the field.
            ch_Teki1_1_YW_V2_Val0_0_3_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    Public Sub SetPtn1Teki1_1_YW_V2_Val0_0_3(Kazu0 As Integer, i As Integer)
        ' Spawns only slot i, at count 5·i. For example, i = 3 fires when the group counter equals
        ' 15.
        If ch_Teki1_1_YW_V2_Val0_0_3_cnt(Kazu0) = 5 * i Then
            Call PutTeki1_1_YW_V2_Val0_0_3(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Paired version: at count 5·i the left slot i and its right partner spawn on the same call.
    ''' </summary>
    Public Sub SetPtn2Teki1_1_YW_V2_Val0_0_3(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_YW_V2_Val0_0_3_cnt(Kazu0) = 5 * i Then
            Call PutTeki1_1_YW_V2_Val0_0_3(Kazu0, i)
            ' Right-hand slots are the left index plus 20.
            Call PutTeki1_1_YW_V2_Val0_0_3(Kazu0, 20 + i)
        End If
    End Sub
    ''' <summary>
    ''' Advances the group's counter once per call, then lets each pair index i spawn when the
    ''' counter equals 5·i. Because the increment comes first, the counts checked run from 1 up to
    ''' 95.
    ''' </summary>
    Public Sub SetTeki1_1_YW_V2_Val0_0_3(Kazu0 As Integer)
        '配置カウンタ加算
        ch_Teki1_1_YW_V2_Val0_0_3_cnt(Kazu0) += 1
        '初期配置　（ステージ）
        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                '初期配置　S/C1　（ステージ）
                Dim i As Integer
                For i = 0 To 19
                    Call SetPtn2Teki1_1_YW_V2_Val0_0_3(Kazu0, i)
                Next
                ' The reset follows count 95, which matched i = 19 in the loop above. The next
                ' call increments the counter to 1, so spawns repeat on a 95-call cycle with a new
                ' pair every 5 calls.
                If ch_Teki1_1_YW_V2_Val0_0_3_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_YW_V2_Val0_0_3_cnt(Kazu0) = 0
                End If
            End If
        End If
        '初期配置　（衣装選択画面）
        If m_Back_No = 4 Then
            ' On this screen the foot groups 41 to 43 and group 56 follow the same pair schedule.
            If (Kazu0 >= 41 And Kazu0 <= 43) Or Kazu0 = 56 Then
                Dim i As Integer
                For i = 0 To 19
                    Call SetPtn2Teki1_1_YW_V2_Val0_0_3(Kazu0, i)
                Next
                If ch_Teki1_1_YW_V2_Val0_0_3_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_YW_V2_Val0_0_3_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs one tick for every active slot of every group. It advances the turn timer, adjusts the
    ''' heading by schedule, steps the position, deactivates slots outside the field margins and
    ''' tests each slot against the player's box.
    ''' </summary>
    Public Sub MoveTeki1_1_YW_V2_Val0_0_3()
        Dim i1 As Integer
        Dim i2 As Integer
        ' Scans all groups 0 to ch_Teki1_1_MAX, but only groups 56 (m_Back_No 1) and 41 to 43 and
        ' 56 (m_Back_No 4) get heading updates. Other active slots keep their heading and still
        ' move.
        For i1 = 0 To ch_Teki1_1_MAX
            For i2 = 0 To ch_Teki1_1_YW_V2_Val0_0_3_MAX
                'Active=1:表示
                If ch_Teki1_1_YW_V2_Val0_0_3_active(i1, i2) = 1 Then
                    'ゲーム面
                    If m_Back_No = 1 Then
                        If i1 = 56 Then
                            ' The timer is incremented before the checks, so a freshly spawned
                            ' slot with drt 0 enters the schedule at step 1.
                            ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) += 1
                            If i2 >= 0 And i2 <= 19 Then
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 3 Then
                                    ' Ticks 1 to 3 hold the left slot at heading π, where Cos is
                                    ' -1 and Sin is 0, so it moves 14 pixels per tick straight
                                    ' toward smaller x.
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) = Math.PI
                                End If
                                ' Ticks 4 to 13 turn it by π/20 each, 10 steps in all: π - 10·π/20
                                ' = π/2, which points toward larger y.
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 13 Then
                                    '属性の方向減少する
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) -= Math.PI / 20
                                End If
                                ' From tick 14 to 300 the heading keeps decreasing by this fixed
                                ' step, 287 ticks in all, so the path curves steadily.
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 300 Then
                                    '属性の方向減少する
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) -= 0.04537856055185257
                                End If
                                ' At 301 the timer restarts, so the next tick is 1 again, the
                                ' heading snaps back to π and the schedule repeats.
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) = 0
                                End If
                            End If
                            If i2 >= 20 And i2 <= 39 Then
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 3 Then
                                    ' Right slots mirror the left: heading 0 moves toward larger
                                    ' x, and the +π/20 steps bring it to π/2 at tick 13, the same
                                    ' heading the left slot reaches.
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) = 0 * Math.PI
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 13 Then
                                    '属性の方向増加する
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) += Math.PI / 20
                                End If
                                ' Same step size with the opposite sign, so the right heading
                                ' always equals π minus the left heading. Their x motion is
                                ' therefore opposite and their y motion equal.
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 300 Then
                                    '属性の方向増加する
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) += 0.04537856055185257
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) = 0
                                End If
                            End If
                        End If
                    End If
                    If m_Back_No = 4 Then
                        '右足 Right foot
                        If i1 >= 41 And i1 <= 43 Then
                            ' The foot groups follow the same schedule shape as stage 1 but turn
                            ' more slowly in the long phase.
                            ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) += 1
                            If i2 >= 0 And i2 <= 19 Then
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) = Math.PI
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 13 Then
                                    '属性の方向減少する
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) -= Math.PI / 20
                                End If
                                ' A step of π/112.5 per tick: over the 287 ticks from 14 to 300
                                ' the heading drops by 287/112.5 ≈ 2.55π.
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 300 Then
                                    '属性の方向減少する
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) -= Math.PI / 112.5
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) = 0
                                End If
                            End If
                            If i2 >= 20 And i2 <= 39 Then
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) = 0 * Math.PI
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 13 Then
                                    '属性の方向増加する
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) += Math.PI / 20
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 300 Then
                                    '属性の方向増加する
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) += Math.PI / 112.5
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) = 0
                                End If
                            End If
                        End If
                        '胴体
                        If i1 = 56 Then
                            ' Body group: same timer structure, but with different start headings
                            ' and a turn step of π/18.
                            ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) += 1
                            If i2 >= 0 And i2 <= 19 Then
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 3 Then
                                    ' The left slot's start heading for this group. The 10 turn
                                    ' ticks that follow subtract 10·π/18 = 5π/9 from it.
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) = 3.6651914291880923
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 13 Then
                                    '属性の方向減少する
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) -= Math.PI / (2 * 9)
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 300 Then
                                    '属性の方向減少する
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) -= 0.038397243543875255
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) = 0
                                End If
                            End If
                            If i2 >= 20 And i2 <= 39 Then
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 3 Then
                                    ' The right slot's start heading. The steps below change it by
                                    ' the same amounts as the left slot's, with the opposite sign.
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) = -0.5235987755982988
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 13 Then
                                    '属性の方向増加する
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) += Math.PI / (2 * 9)
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) <= 300 Then
                                    '属性の方向増加する
                                    ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) += 0.038397243543875255
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_3_drt(i1, i2) = 0
                                End If
                            End If
                        End If
                    End If
                    '位置X 属性の方向により加算　（減算）
                    ch_Teki1_1_YW_V2_Val0_0_3_x(i1, i2) += ch_Teki1_1_YW_V2_Val0_0_3_dx(i1, i2) * Math.Cos(ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2))
                    '位置Y 属性の方向により加算　（減算）
                    ch_Teki1_1_YW_V2_Val0_0_3_y(i1, i2) += ch_Teki1_1_YW_V2_Val0_0_3_dy(i1, i2) * Math.Sin(ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2))

                    ' Out-of-field test: a margin of 330 pixels on either side in x (shifted by
                    ' WG) and 60 above and below in y. A slot crossing any limit is parked at the
                    ' Init position with speed 0 and deactivated.
                    If ch_Teki1_1_YW_V2_Val0_0_3_x(i1, i2) <= -330 + WG Or ch_Teki1_1_YW_V2_Val0_0_3_x(i1, i2) >= Field_Width + WG + 330 Or ch_Teki1_1_YW_V2_Val0_0_3_y(i1, i2) <= -60 Or ch_Teki1_1_YW_V2_Val0_0_3_y(i1, i2) >= Field_Height + 60 Then
                        '位置X
                        ch_Teki1_1_YW_V2_Val0_0_3_x(i1, i2) = Field_Width + 2550
                        '位置Y
                        ch_Teki1_1_YW_V2_Val0_0_3_y(i1, i2) = (Field_Height - 10) / 2
                        ch_Teki1_1_YW_V2_Val0_0_3_dx(i1, i2) = 0
                        ch_Teki1_1_YW_V2_Val0_0_3_dy(i1, i2) = 0

                        ' With active at 0 the slot is skipped by Move and Draw, and SetPtn can
                        ' spawn it again at its next matching count.
                        ch_Teki1_1_YW_V2_Val0_0_3_active(i1, i2) = 0
                    End If
                    ' Runs in the same pass even when the slot was just parked above, in which
                    ' case it uses the parked coordinates (x = Field_Width + 2550).
                    If ch_Teki1_1_YW_V2_Val0_0_3_x(i1, i2) > 0 Then
                        ' The test passes only while ch_Jiki1_1_Active = 1 and ch_Jiki1_1_BonBon
                        ' is still 0.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is 30 wide (Px + 20 to Px + 50) and 40 tall (Py + 30 to
                            ' Py + 70), offset from the player's origin. For example, Px = 100
                            ' accepts x from 120 to 150.
                            If ch_Teki1_1_YW_V2_Val0_0_3_x(i1, i2) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_YW_V2_Val0_0_3_x(i1, i2) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_YW_V2_Val0_0_3_y(i1, i2) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_YW_V2_Val0_0_3_y(i1, i2) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the player flag is set here; the slot itself stays
                                    ' active and keeps moving.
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
    ''' Draws each active slot whose bonbon is 0 onto CanvasWork, rotated about its own centre so
    ''' the sprite follows its heading. Which groups are drawn, and with which image, depends on
    ''' m_Back_No.
    ''' </summary>
    Public Sub DrawTeki1_1_YW_V2_Val0_0_3(CanvasWork As Bitmap)
        Dim i1 As Integer
        Dim i2 As Integer
        If m_Back_No = 1 Then
            ' Only group 56 is drawn when m_Back_No = 1.
            For i1 = 56 To 56
                For i2 = 0 To ch_Teki1_1_YW_V2_Val0_0_3_MAX
                    'Active=1:表示
                    If ch_Teki1_1_YW_V2_Val0_0_3_active(i1, i2) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_3_bonbon(i1, i2) = 0 Then

                            Dim g As Graphics
                            ' The rotation angle is the heading in degrees minus 90, rounded by
                            ' CInt. A heading of π/2 gives 0, so the image is drawn as stored, and
                            ' a heading of π gives 90.
                            Dim matrix As New Drawing2D.Matrix
                            '属性の方向に回転
                            matrix.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) * 180 / Math.PI),
                                        New Point(ch_Teki1_1_YW_V2_Val0_0_3_x(i1, i2), ch_Teki1_1_YW_V2_Val0_0_3_y(i1, i2)))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = matrix

                            ' Copies the 20x48 source region centred on (x, y), so the rotation
                            ' pivot is the sprite's centre.
                            g.DrawImage(PicSt1_Fbs0_5_Val01.Image,
                                        New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_3_x(i1, i2) - 10, ch_Teki1_1_YW_V2_Val0_0_3_y(i1, i2) - 24),
                                                      New Size(20, 48)),
                                        New Rectangle(New Point(0, 0), New Size(20, 48)),
                                        GraphicsUnit.Pixel)
                            ' Both objects are disposed here because a new Graphics and Matrix are
                            ' created for every slot on every draw.
                            g.Dispose()
                            matrix.Dispose()

                            ' stf is changed only when it equals 10, and only after the sprite has
                            ' been drawn.
                            If ch_Teki1_1_YW_V2_Val0_0_3_stf(i1, i2) = 10 Then ch_Teki1_1_YW_V2_Val0_0_3_stf(i1, i2) = 0
                        End If
                    End If
                Next
            Next
        End If
        ' On this screen the foot groups 41 to 43 are drawn before group 56, so body sprites cover
        ' foot sprites where they overlap.
        If m_Back_No = 4 Then
            ' ステップ1
            For i1 = 41 To 43
                For i2 = 0 To ch_Teki1_1_YW_V2_Val0_0_3_MAX
                    'Active=1:表示
                    If ch_Teki1_1_YW_V2_Val0_0_3_active(i1, i2) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_3_bonbon(i1, i2) = 0 Then

                            Dim g As Graphics
                            Dim matrix As New Drawing2D.Matrix
                            '属性の方向に回転
                            matrix.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) * 180 / Math.PI),
                                        New Point(ch_Teki1_1_YW_V2_Val0_0_3_x(i1, i2), ch_Teki1_1_YW_V2_Val0_0_3_y(i1, i2)))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = matrix

                            ' A smaller 14x32 sprite, offset by half its size (7, 16) so it stays
                            ' centred on the slot position.
                            g.DrawImage(PicSt4_Tg1_2_Val00.Image,
                                        New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_3_x(i1, i2) - 7, ch_Teki1_1_YW_V2_Val0_0_3_y(i1, i2) - 16),
                                                      New Size(14, 32)),
                                        New Rectangle(New Point(0, 0), New Size(14, 32)),
                                        GraphicsUnit.Pixel)
                            g.Dispose()
                            matrix.Dispose()

                            If ch_Teki1_1_YW_V2_Val0_0_3_stf(i1, i2) = 10 Then ch_Teki1_1_YW_V2_Val0_0_3_stf(i1, i2) = 0
                        End If
                    End If
                Next
            Next
            ' ステップ2
            For i1 = 56 To 56
                For i2 = 0 To ch_Teki1_1_YW_V2_Val0_0_3_MAX
                    'Active=1:表示
                    If ch_Teki1_1_YW_V2_Val0_0_3_active(i1, i2) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_3_bonbon(i1, i2) = 0 Then

                            Dim g As Graphics
                            ' Same per-slot rotate, draw and dispose steps as above, with an 18x44
                            ' sprite offset by (9, 22).
                            Dim matrix As New Drawing2D.Matrix
                            '属性の方向に回転
                            matrix.RotateAt(CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_3_dr(i1, i2) * 180 / Math.PI),
                                        New Point(ch_Teki1_1_YW_V2_Val0_0_3_x(i1, i2), ch_Teki1_1_YW_V2_Val0_0_3_y(i1, i2)))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = matrix

                            '胴体
                            g.DrawImage(PicSt4_Fbs3_10_Val01.Image,
                                        New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_3_x(i1, i2) - 9, ch_Teki1_1_YW_V2_Val0_0_3_y(i1, i2) - 22),
                                                      New Size(18, 44)),
                                        New Rectangle(New Point(0, 0), New Size(18, 44)),
                                        GraphicsUnit.Pixel)
                            g.Dispose()
                            matrix.Dispose()

                            If ch_Teki1_1_YW_V2_Val0_0_3_stf(i1, i2) = 10 Then ch_Teki1_1_YW_V2_Val0_0_3_stf(i1, i2) = 0
                        End If
                    End If
                Next
            Next

        End If
    End Sub
#Region "擬似配列0,"
    ''' <summary>
    ''' Parks every slot off screen with zero speed and marks it inactive. This must run after Field_Width
    ''' and Field_Height are set, because the parked position is derived from them. For example, with Field_Height =
    ''' 480, y = (480 - 10) / 2 = 235.
    ''' </summary>
    Public Sub InitTeki1_1_BW_V2_Val0_0_0()
        '初期化
        Dim i1 As Integer
        Dim i2 As Integer
        ' Both ranges are inclusive, so each dimension covers MAX + 1 entries.
        For i1 = 0 To ch_Teki1_1_MAX
            For i2 = 0 To ch_Teki1_1_BW_V2_Val0_0_0_MAX
                '状態値;位置座標X
                ch_Teki1_1_BW_V2_Val0_0_0_x(i1, i2) = Field_Width + 2550
                '状態値;位置座標Y
                ch_Teki1_1_BW_V2_Val0_0_0_y(i1, i2) = (Field_Height - 10) / 2
                '状態値;位置補正
                ch_Teki1_1_BW_V2_Val0_0_0_dx(i1, i2) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_dy(i1, i2) = 0
                '状態値;属性
                ch_Teki1_1_BW_V2_Val0_0_0_dr(i1, i2) = 0
                ' Timer, counters, status and hit flags are zeroed so a reinitialised slot carries
                ' nothing over from earlier use.
                ch_Teki1_1_BW_V2_Val0_0_0_drt(i1, i2) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_acnt(i1, i2) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_stf(i1, i2) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i1, i2) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(i1, i2) = 0
                '識別値;0(非Active);1(表示);
                ch_Teki1_1_BW_V2_Val0_0_0_active(i1, i2) = 0
            Next
            '状態値;カウンター
            ch_Teki1_1_BW_V2_Val0_0_0_cnt(i1) = 0
        Next
    End Sub
#End Region
#Region " Windows フォーム デザイナで生成されたコード "

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
#End Region
End Class
