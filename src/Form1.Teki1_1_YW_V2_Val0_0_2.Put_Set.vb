' Spawns pairs of objects on a fixed timer for the enemy at index Kazu0, mirrored to the left and
' right of that enemy. SetTeki1_1_YW_V2_Val0_0_2 raises a per-enemy counter on each call. Through
' SetPtn2 it then calls PutTeki1_1_YW_V2_Val0_0_2 for slots i and 20 + i whenever the counter
' reaches 5 * i. PutTeki fills a free slot of the shared (Kazu0, Kazu1) arrays with a start
' position taken from ch_Teki1_1_Px, ch_Teki1_1_Py and the ch_Teki1_1_Rt1_* values, fixed dx, dy
' and dr, and cleared counters, then marks the slot active. Which enemies spawn, and the offsets
' they use, depend on m_Back_No, which has branches for 1 through 4.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'ch_Teki1...V1.val0_0...Valの_0は色番号
    'ch_Teki1...V1.val0_0...Valの_0は数番号

    '敵ここから************************************************************************************************************************************************************************************************
    'タートルオショップ
    'ここをマックスを大きくして、下に付け加える

    'YW_V2

    '***************************************************************************************
    Public Sub PutTeki1_1_YW_V2_Val0_0_2(Kazu0 As Integer, Kazu1 As Integer)

        ' Only a slot whose active flag is 0 is filled. A slot that is still active when its turn
        ' comes is skipped until the counter comes round again, and repeated calls after
        ' activation do nothing.
        If Me.ch_Teki1_1_YW_V2_Val0_0_2_active(Kazu0, Kazu1) = 0 Then

            'グリーンK
            If m_Back_No = 1 Then

                '1
                If Kazu0 = 56 Then
                    ' Slots 0 to 19 form the left-hand bullet and 20 to 39 the right-hand one.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The left x is Px minus 185 minus a weighted sum S of the Rt1 values. The
                        ' right x is Px plus 215 plus the same S, so the pair is mirrored about Px
                        ' + 15. For example, with Rt1_2 = 10 and the other Rt1 values at 0, S = 9
                        ' and the pair lands at Px - 194 and Px + 224.
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0) - 2 * ch_Teki1_1_Rt1_5(Kazu0)
                        ' Both halves share this y, which nets Py - 69.
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27 + 40
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' The constants net +215, mirroring the left half's -185, so raising any
                        ' Rt1 value pushes the two halves apart by equal amounts.
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 2 * ch_Teki1_1_Rt1_5(Kazu0) + 200
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27 + 40
                    End If

                    '絶対共通
                    If Kazu1 >= 0 And Kazu1 <= 39 Then 'V
                        ' Every slot from 0 to 39 gets the same dx and dy of 14 in every branch of
                        ' this method, whatever the stage or enemy.
                        ch_Teki1_1_YW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_YW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 14
                    End If

                    '絶対共通
                    If Kazu1 >= 0 And Kazu1 <= 39 Then 'R
                        ' dr is three quarters of 2π, about 4.712, and is likewise the same in
                        ' every branch.
                        ch_Teki1_1_YW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 2 * Math.PI * 0.75
                    End If

                End If

            End If

            '闇火山
            If m_Back_No = 2 Then

                '1
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Here the constants net -65 on the left and +95 on the right, still
                        ' centred on Px + 15. The weights are 2.5, 3.7 and 4.9, and there is no
                        ' Rt1_5 term.
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 2.5 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) - 4.9 * ch_Teki1_1_Rt1_4(Kazu0)
                        ' This y offset nets -66.
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 35 - 19 + 35
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 2.5 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 4.9 * ch_Teki1_1_Rt1_4(Kazu0) + 80
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 35 - 19 + 35
                    End If

                    '絶対共通
                    If Kazu1 >= 0 And Kazu1 <= 39 Then 'V
                        ch_Teki1_1_YW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_YW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 14
                    End If
                    '絶対共通
                    If Kazu1 >= 0 And Kazu1 <= 39 Then 'R
                        ch_Teki1_1_YW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 2 * Math.PI * 0.75
                    End If
                End If

            End If

            'ドラゴン城
            If m_Back_No = 3 Then

                '1
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Uses the same -185 and +215 constants as m_Back_No 1, but with smaller
                        ' weights and an extra Rt1_6 term in S.
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) - 0.8 * ch_Teki1_1_Rt1_3(Kazu0) - 3.1 * ch_Teki1_1_Rt1_4(Kazu0) - 2.8 * ch_Teki1_1_Rt1_5(Kazu0) - 2.6 * ch_Teki1_1_Rt1_6(Kazu0)
                        ' This y offset nets Py - 42.
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 16 - 28 + 45
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 0.8 * ch_Teki1_1_Rt1_3(Kazu0) + 3.1 * ch_Teki1_1_Rt1_4(Kazu0) + 2.8 * ch_Teki1_1_Rt1_5(Kazu0) + 2.6 * ch_Teki1_1_Rt1_6(Kazu0) + 200
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 16 - 28 + 45
                    End If

                    '絶対共通
                    If Kazu1 >= 0 And Kazu1 <= 39 Then 'V
                        ch_Teki1_1_YW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_YW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 14
                    End If
                    '絶対共通
                    If Kazu1 >= 0 And Kazu1 <= 39 Then 'R
                        ch_Teki1_1_YW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 2 * Math.PI * 0.75
                    End If
                End If

            End If


            'エウシディア
            If m_Back_No = 4 Then

                '26,27,28
                If Kazu0 >= 26 And Kazu0 <= 28 Then
                    ' For m_Back_No 4, three enemy groups spawn around Px + 15, each with its own
                    ' spread before the Rt1 terms: ±80 for 26 to 28, ±150 for 41 to 43 and ±200
                    ' for 56.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 2.9 * ch_Teki1_1_Rt1_3(Kazu0) - 2.1 * ch_Teki1_1_Rt1_4(Kazu0)
                        ' This y offset nets Py - 8.
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 17 - 20 + 14 + 20
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 2.9 * ch_Teki1_1_Rt1_3(Kazu0) + 2.1 * ch_Teki1_1_Rt1_4(Kazu0) + 80
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 17 - 20 + 14 + 20
                    End If

                    '絶対共通
                    If Kazu1 >= 0 And Kazu1 <= 39 Then 'V
                        ch_Teki1_1_YW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_YW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 14
                    End If
                    '絶対共通
                    If Kazu1 >= 0 And Kazu1 <= 39 Then 'R
                        ch_Teki1_1_YW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 2 * Math.PI * 0.75
                    End If
                End If

                '41,42,43
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The constants give -135 here and +165 in the right half, which is 150
                        ' either side of Px + 15.
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) - 2.1 * ch_Teki1_1_Rt1_4(Kazu0)
                        ' This y offset nets Py - 41.
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 + 25
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 2.1 * ch_Teki1_1_Rt1_4(Kazu0) + 150
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 + 25
                    End If

                    '絶対共通
                    If Kazu1 >= 0 And Kazu1 <= 39 Then 'V
                        ch_Teki1_1_YW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_YW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 14
                    End If
                    '絶対共通
                    If Kazu1 >= 0 And Kazu1 <= 39 Then 'R
                        ch_Teki1_1_YW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 2 * Math.PI * 0.75
                    End If
                End If

                '56
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' S here has only the Rt1_2 term, with a weight of 1.2.
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0)
                        ' This y offset nets Py - 238, the largest offset in the method.
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 85 - 39 + 45 - 13
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 200
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 85 - 39 + 45 - 13
                    End If

                    '絶対共通
                    If Kazu1 >= 0 And Kazu1 <= 39 Then 'V
                        ch_Teki1_1_YW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_YW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 14
                    End If
                    '絶対共通
                    If Kazu1 >= 0 And Kazu1 <= 39 Then 'R
                        ch_Teki1_1_YW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 2 * Math.PI * 0.75
                    End If
                End If

            End If

            '絶対クリア
            ch_Teki1_1_YW_V2_Val0_0_2_drt(Kazu0, Kazu1) = 0
            ' The counters are cleared and the slot is activated for every inactive slot. x, y,
            ' dx, dy and dr are written only for the stage and enemy combinations matched above.
            ch_Teki1_1_YW_V2_Val0_0_2_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_2_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_YW_V2_Val0_0_2_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_2_bonbon_cnt(Kazu0, Kazu1) = 0
            ' The active flag is set last, after all other fields, and it is the value the check
            ' at the top of the method reads.
            ch_Teki1_1_YW_V2_Val0_0_2_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    '*************************************************************************************
    Public Sub SetPtn1Teki1_1_YW_V2_Val0_0_2(Kazu0 As Integer, i As Integer)

        ' Places a single slot i when the counter equals 5 * i, without the right-hand partner
        ' that SetPtn2 adds.
        If Me.ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_YW_V2_Val0_0_2(Kazu0, i)
        End If

    End Sub

    '*************************************************************************************
    Public Sub SetPtn2Teki1_1_YW_V2_Val0_0_2(Kazu0 As Integer, i As Integer)

        ' With the counter at 35, only i = 7 matches, so slots 7 and 27 are placed on that call.
        If Me.ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) = 5 * i Then

            PutTeki1_1_YW_V2_Val0_0_2(Kazu0, i)
            ' 20 + i is the matching slot in the 20 to 39 range, which PutTeki gives the mirrored
            ' right-hand position.
            PutTeki1_1_YW_V2_Val0_0_2(Kazu0, 20 + i)

        End If

    End Sub
    '*************************************************************************************
    Public Sub SetTeki1_1_YW_V2_Val0_0_2(Kazu0 As Integer)

        ' The counter is raised before the checks, so the values tested within a cycle run from 1
        ' to 95.
        Me.ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) += 1
        'グリーンK
        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                ' All 20 values of i are scanned, but at most one can equal the counter divided by
                ' 5. Calls whose counter is not a multiple of 5 place nothing.
                For i = 0 To 19
                    SetPtn2Teki1_1_YW_V2_Val0_0_2(Kazu0, i)
                Next
                ' At 95 the i = 19 pair has just been placed, and the counter then returns to 0,
                ' so the pattern repeats every 95 calls.
                If Me.ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) >= 95 Then
                    Me.ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) = 0
                End If
            End If
        End If

        '闇火山
        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn2Teki1_1_YW_V2_Val0_0_2(Kazu0, i)
                Next
                If Me.ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) >= 95 Then
                    Me.ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) = 0
                End If
            End If
        End If

        'ドラゴン城
        If m_Back_No = 3 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn2Teki1_1_YW_V2_Val0_0_2(Kazu0, i)
                Next
                If Me.ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) >= 95 Then
                    Me.ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) = 0
                End If
            End If
        End If

        'ｴｳｼﾃﾞｨｱ
        If m_Back_No = 4 Then
            ' These enemy indexes match the ones handled in the m_Back_No 4 branch of PutTeki. An
            ' index listed here but not there would be activated there without a position.
            If (Kazu0 >= 26 And Kazu0 <= 28) Or (Kazu0 >= 41 And Kazu0 <= 43) Or (Kazu0 = 56) Then
                For i = 0 To 19
                    SetPtn2Teki1_1_YW_V2_Val0_0_2(Kazu0, i)
                Next
                ' The same 95-call cycle applies as on the other stages.
                If Me.ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) >= 95 Then
                    Me.ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub


End Class
