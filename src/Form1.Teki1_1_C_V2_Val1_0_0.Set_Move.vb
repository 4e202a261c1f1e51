' Spawns and steers a family of enemy shots held in two-dimensional arrays, indexed by launcher
' group m and shot slot i, across four stages chosen by m_Back_No. SetTeki1_1_C_V2_Val1_0_0 takes
' one group number and steps that group's cycle counter. When the group belongs to the current
' stage, it also calls SetPtn2Teki1_1_C_V2_Val1_0_0 for slots 0 to 19. MoveTeki1_1_C_V2_Val1_0_0
' walks every group and slot, and for each active shot it turns the heading dr during a 300-frame
' window timed by drt, advances x and y along that heading, parks and deactivates shots that leave
' the field margin, and tests for a hit on the player's ship. All of this state lives in Form1
' arrays shared with the rest of the form, and the hit flag ch_Jiki1_1_BonBon is only ever set to
' 1 here.
Partial Public Class Form1
    Inherits Form


#Region "機体定義"

    '------------------------------------------------------
    ' 共有変数
    '------------------------------------------------------

    '--------------------------------------------
    '機体の定義
    '--------------------------------------------
    ' 機体の敵共通変数

    'EVENT 発生位置
    'EVENT 座標移動量
    '移動角度
    'EVENT 時間track角度

    'EVENT アクティブ
    'EVENT カウンター


    Public Sub SetTeki1_1_C_V2_Val1_0_0(Kazu0 As Integer)

        '-------------------------------------------------
        '赤敵機
        '--------------------------------------------
        ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) += 1

        ' The counter was stepped above for every group, but it is wrapped only for the groups the
        ' current stage lists. An unlisted group's counter keeps growing by one per call. Stage 1
        ' lists 15 to 18, 19 to 22, 23 to 29 and 56, which together cover 15 through 29 plus 56.
        If (m_Back_No = 1) Then
            '1面区間
            If (Kazu0 >= 15 And Kazu0 <= 18) Or (Kazu0 >= 19 And Kazu0 <= 22) Or (Kazu0 >= 23 And Kazu0 <= 29) Or (Kazu0 = 56) Then
                ' Slots 0 to 19 of the group go to the pattern setter one at a time, twenty calls
                ' per invocation, whatever the counter's value.
                For i As Integer = 0 To 19
                    ' The setter gets the group and slot; the counter has already been stepped, so
                    ' anything it reads from the counter sees the new value.
                    Call SetPtn2Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next i
                ' The wrap check comes after the setter loop, so the last call of a cycle still
                ' runs with the top value. Starting from 0, the counter reads 1 after the first
                ' call and 73 on the seventy-third, then drops to 0, so a stage 1 cycle spans 73
                ' calls.
                If (ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 73) Then
                    ' Clearing to 0 rather than 1 is what makes the next call's increment land on
                    ' 1, so 0 never appears during a setter call once the cycle is running.
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        ' Stage 2 runs the same steps for groups 6 to 11, 37 to 44, 48 to 54 and 56, with a longer
        ' wrap.
        If (m_Back_No = 2) Then
            '2面区間
            If (Kazu0 >= 6 And Kazu0 <= 11) Or (Kazu0 >= 37 And Kazu0 <= 44) Or (Kazu0 >= 48 And Kazu0 <= 54) Or (Kazu0 = 56) Then
                ' As in stage 1, only slots 0 to 19 are handed to the setter here, even though the
                ' movement code below also turns slots 20 to 39.
                For i As Integer = 0 To 19
                    Call SetPtn2Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next i
                ' With the limit at 95, a cycle spans 95 calls: the counter climbs 1, 2 and so on
                ' up to 95, is cleared on that call, and the next call makes it 1.
                If (ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 95) Then
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        ' Stage 3 has no group 56 entry; only groups 9 to 11 and 50 to 54 are set here.
        If (m_Back_No = 3) Then
            '3面区間
            If (Kazu0 >= 9 And Kazu0 <= 11) Or (Kazu0 >= 50 And Kazu0 <= 54) Then
                For i As Integer = 0 To 19
                    Call SetPtn2Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next i
                ' Same 95-call wrap as stage 2.
                If (ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 95) Then
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        ' Stage 4 covers groups 41 to 43, 53 to 55 and 56, with the same 95-call wrap as stages 2
        ' and 3.
        If (m_Back_No = 4) Then
            '4面区間
            If (Kazu0 >= 41 And Kazu0 <= 43) Or (Kazu0 >= 53 And Kazu0 <= 55) Or (Kazu0 = 56) Then
                For i As Integer = 0 To 19
                    Call SetPtn2Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next i
                If (ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 95) Then
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

#End Region


#Region "機体の移動"

    '--------------------------------------------
    '機体の移動
    '--------------------------------------------
    Public Sub MoveTeki1_1_C_V2_Val1_0_0()
        ' Each call moves every active shot once. Turning depends on the stage and group: a group
        ' that no block below lists for the current stage keeps its drt and dr unchanged and flies
        ' straight at its current heading. Stage 1 groups 15 to 18 behave this way, since they are
        ' set above but not turned here.
        Dim m, i As Integer
        ' Both loops include their upper bounds, so ch_Teki1_1_MAX and
        ' ch_Teki1_1_C_V2_Val1_0_0_MAX are the last valid indices, not counts.
        For m = 0 To ch_Teki1_1_MAX
            For i = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                ' Any slot whose active value is not 1 is skipped entirely, including the boundary
                ' and hit tests.
                If (ch_Teki1_1_C_V2_Val1_0_0_active(m, i) = 1) Then
                    ' Every turning block follows one recipe. First drt rises by 1. While drt is
                    ' in 1 to 300, the heading dr changes by Math.PI / 360 times a factor. Once
                    ' drt reaches 301, it is cleared. The step is factor / 2 degrees per frame;
                    ' factor 1 gives 0.5 degrees, so the 300-frame window turns the shot 150
                    ' degrees.
                    If (m_Back_No = 1) Then
                        '赤敵機
                        If (m >= 19 And m <= 22) Or (m >= 23 And m <= 29) Then
                            '1面区間
                            ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) += 1
                            ' Slots 0 to 19 turn one way and slots 20 to 39 the other at the same
                            ' rate. A slot above 39 still has its drt advanced but matches no
                            ' range and keeps its heading.
                            If (i >= 0 And i <= 19) Then
                                ' The lower bound of 1 matters only if drt starts below 1; after a
                                ' reset the increment above always brings it back to 1 before this
                                ' test.
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 1
                                End If
                                ' The reset comes after the turn test, so on the frame drt reaches
                                ' 301 the shot goes straight. On the next frame drt becomes 1
                                ' again, so a full cycle is 301 frames, 300 of them turning.
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 20 And i <= 39) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 1
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                        End If

                        ' Group 56 uses factor 3.6, which is 1.8 degrees per frame and adds up to
                        ' 540 degrees, one and a half turns, over the 300-frame window.
                        If (m = 56) Then
                            '1面区間
                            ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) += 1
                            If (i >= 0 And i <= 19) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 20 And i <= 39) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                        End If

                    End If

                    ' Stage 2 gives its groups several turning patterns that differ in rate and in
                    ' how the slots are split between the two turning senses.
                    If (m_Back_No = 2) Then
                        '赤敵機
                        If (m >= 6 And m <= 11) Then
                            '2面区間
                            ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) += 1
                            ' Groups 6 to 11 add 1.8 degrees per frame on slots 0 to 19 and
                            ' subtract it on 20 to 39.
                            If (i >= 0 And i <= 19) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 20 And i <= 39) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                        End If

                        ' Groups 37 to 40 repeat the pattern of groups 6 to 11 exactly.
                        If (m >= 37 And m <= 40) Then
                            '2面区間
                            ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) += 1
                            If (i >= 0 And i <= 19) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 20 And i <= 39) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                        End If

                        ' Groups 41 to 44 split the slots into quarters. Slots 0 to 9 and 20 to 29
                        ' subtract, while 10 to 19 and 30 to 39 add, so each half of the slot
                        ' range holds one quarter turning each way.
                        If (m >= 41 And m <= 44) Then
                            '2面区間
                            ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) += 1
                            If (i >= 0 And i <= 9) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 20 And i <= 29) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            ' The quarter checks are not written in slot order, but the four
                            ' ranges do not overlap, so each slot is turned at most once per
                            ' frame.
                            If (i >= 10 And i <= 19) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 30 And i <= 39) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                        End If


                        ' Groups 48 to 54 use factor 4.8, which is 2.4 degrees per frame and
                        ' reaches 720 degrees, two full turns, over the window. Here slots 0 to 9
                        ' and 30 to 39 add while 10 to 19 and 20 to 29 subtract, a different
                        ' quarter split from groups 41 to 44.
                        If (m >= 48 And m <= 54) Then
                            '2面区間
                            ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) += 1
                            If (i >= 0 And i <= 9) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 4.8
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 20 And i <= 29) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 4.8
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 10 And i <= 19) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 4.8
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 30 And i <= 39) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 4.8
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                        End If


                        ' The stage 2 group 56 block matches the stage 1 one: 1.8 degrees per
                        ' frame, adding on slots 0 to 19.
                        If (m = 56) Then
                            '2面区間
                            ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) += 1
                            If (i >= 0 And i <= 19) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 20 And i <= 39) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                        End If
                    End If

                    ' Stage 3 reuses both stage 2 rates. Groups 9 to 11 get the 1.8-degree half
                    ' split. Groups 50 to 54 get the 2.4-degree quarter split with the same sign
                    ' order as stage 2 groups 48 to 54.
                    If (m_Back_No = 3) Then
                        If (m >= 9 And m <= 11) Then
                            '3面区間
                            ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) += 1
                            If (i >= 0 And i <= 19) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 20 And i <= 39) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                        End If

                        ' A slot turns 2.4 degrees per frame, so two full revolutions complete in
                        ' each 300-frame window.
                        If (m >= 50 And m <= 54) Then
                            '3面区間
                            ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) += 1
                            If (i >= 0 And i <= 9) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 4.8
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 20 And i <= 29) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 4.8
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 10 And i <= 19) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 4.8
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 30 And i <= 39) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 4.8
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                        End If
                    End If

                    ' Stage 4 mixes three rates and flips the turning sense for some groups.
                    If (m_Back_No = 4) Then
                        '赤敵機
                        If (m >= 41 And m <= 43) Then
                            '4面区間
                            ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) += 1
                            If (i >= 0 And i <= 19) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 20 And i <= 39) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                        End If

                        ' Groups 53 and 54 reverse that: slots 0 to 19 subtract and 20 to 39 add.
                        If (m = 53 Or m = 54) Then
                            '4面区間
                            ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) += 1
                            If (i >= 0 And i <= 19) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 20 And i <= 39) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If

                        End If

                        ' Group 55 turns more slowly. Factor 2.2 gives 1.1 degrees per frame and
                        ' 330 degrees across the window, with slots 0 to 19 subtracting.
                        If (m = 55) Then
                            '4面区間
                            ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) += 1
                            If (i >= 0 And i <= 19) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 2.2
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 20 And i <= 39) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 2.2
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If

                        End If

                        ' Group 56 again uses the same 1.8-degree split as in stages 1 and 2.
                        If (m = 56) Then
                            '4面区間
                            ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) += 1
                            If (i >= 0 And i <= 19) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) += Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If
                            If (i >= 20 And i <= 39) Then
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) <= 300) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_dr(m, i) -= Math.PI / 360 * 3.6
                                End If
                                If (ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) >= 301) Then
                                    ch_Teki1_1_C_V2_Val1_0_0_drt(m, i) = 0
                                End If
                            End If

                        End If
                    End If

                    ' Position advances along the heading, but x and y have their own speeds dx
                    ' and dy. Equal speeds give a plain heading; unequal ones stretch the path
                    ' along one axis. For example, dr = 0 with dx = 4 moves 4 in x and nothing in
                    ' y, while dr = Math.PI / 2 moves dy in y and, up to rounding, nothing in x.
                    ' dr is never reduced to one turn here; Cos and Sin accept any angle.
                    ch_Teki1_1_C_V2_Val1_0_0_x(m, i) += ch_Teki1_1_C_V2_Val1_0_0_dx(m, i) * Math.Cos(ch_Teki1_1_C_V2_Val1_0_0_dr(m, i))
                    ch_Teki1_1_C_V2_Val1_0_0_y(m, i) += ch_Teki1_1_C_V2_Val1_0_0_dy(m, i) * Math.Sin(ch_Teki1_1_C_V2_Val1_0_0_dr(m, i))

                    ' The margin extends 130 past the left and right edges, both shifted by WG,
                    ' and 60 past the top and bottom. Reaching a bound already counts as leaving,
                    ' since the tests use <= and >=.
                    If ch_Teki1_1_C_V2_Val1_0_0_x(m, i) <= (-130 + WG) Or
                        ch_Teki1_1_C_V2_Val1_0_0_x(m, i) >= (Field_Width + WG + 130) Or
                        ch_Teki1_1_C_V2_Val1_0_0_y(m, i) <= (-60) Or
                        ch_Teki1_1_C_V2_Val1_0_0_y(m, i) >= (Field_Height + 60) Then
                        ' A dropped shot is parked at Field_Width + 2550, at mid-height, with zero speed.
                        ' The "/" is floating division, so with Field_Height at 480 the y is 235, and an
                        ' odd Field_Height gives a half pixel.
                        ch_Teki1_1_C_V2_Val1_0_0_x(m, i) = (Field_Width + 2550)
                        ch_Teki1_1_C_V2_Val1_0_0_y(m, i) = ((Field_Height - 10) / 2)
                        ' Zeroing both speeds leaves the parked shot still even if its slot were
                        ' moved again before being set up anew.
                        ch_Teki1_1_C_V2_Val1_0_0_dx(m, i) = 0
                        ch_Teki1_1_C_V2_Val1_0_0_dy(m, i) = 0
                        ' Clearing active makes the loop skip this slot from the next call on.
                        ch_Teki1_1_C_V2_Val1_0_0_active(m, i) = 0
                    End If

                    ' This test follows on the same pass, so a shot parked just above is tested at
                    ' its parked coordinates. Only shots with x above 0 are tested at all.
                    If ch_Teki1_1_C_V2_Val1_0_0_x(m, i) > 0 Then
                        ' The test runs only when the ship is active and not yet hit.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is fixed offsets from the ship's Px and Py, with
                            ' inclusive bounds: x from Px + 20 to Px + 50, y from Py + 30 to Py +
                            ' 70, a 30 by 40 area. With Px = 100 and Py = 200, a shot at (130,
                            ' 250) hits and one at (151, 250) misses.
                            If ch_Teki1_1_C_V2_Val1_0_0_x(m, i) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V2_Val1_0_0_x(m, i) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V2_Val1_0_0_y(m, i) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V2_Val1_0_0_y(m, i) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the flag is set; the shot stays active and keeps
                                    ' flying. While BonBon stays 1, the check above stops any
                                    ' further shot from registering a hit.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If

                        End If
                    End If
                End If
            Next i
        Next m

    End Sub
#End Region


End Class
