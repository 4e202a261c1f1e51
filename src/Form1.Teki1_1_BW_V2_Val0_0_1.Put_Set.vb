' Places pairs of objects into a 40-slot bank for each index Kazu0, timed by a per-index counter.
' SetTeki1_1_BW_V2_Val0_0_1 advances the counter once per call and, for the Kazu0 ranges listed
' for the current m_Back_No, hands each slot number i to SetPtn2. On the call where the counter
' equals 5·i, SetPtn2 asks PutTeki1_1_BW_V2_Val0_0_1 to fill slot i and its partner 20 + i. Put
' positions each inactive slot relative to Px/Py of entry Kazu0, gives it a fixed step and
' heading, resets its per-slot counters and marks it active. All state sits in Form-level arrays
' indexed by (Kazu0) or (Kazu0, slot).
Option Strict On
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only when the slot's active flag is 0, so calling it again for a live slot changes
    ''' nothing. Slots 0 to 19 take the left formula and slots 20 to 39 the right. In every branch
    ''' the two formulas fold to mirror images about Px + 15, and the same weighted Rt1 sum T widens
    ''' the gap between them.
    ''' </summary>
    Public Sub PutTeki1_1_BW_V2_Val0_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_BW_V2_Val0_0_1_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The constants fold to Px - 30 - T, where T = 0.9·Rt1_2 + 3.1·Rt1_3 +
                        ' 4·Rt1_4 + 2·Rt1_5. The right slot below is Px + 60 + T, so with T = 0
                        ' the pair sits 90 apart around Px + 15. The row is Py - 109.
                        ch_Teki1_1_BW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0) - 2 * ch_Teki1_1_Rt1_5(Kazu0) + 180 - 25
                        ch_Teki1_1_BW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 2 * ch_Teki1_1_Rt1_5(Kazu0) + 20 + 25
                        ch_Teki1_1_BW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' dx and dy are 14 in every branch, so the branches differ only in
                        ' position.
                        ch_Teki1_1_BW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 14 'Tekibw_ab,rdra_ptnxw
                        ch_Teki1_1_BW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 14 'Tekibw_ab,rdra_ptnyw
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' 3π/2 radians, which is 270 degrees, is the heading in all four m_Back_No
                        ' cases.
                        ch_Teki1_1_BW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 3 * Math.PI / 2
                    End If

                End If
            End If

            If m_Back_No = 2 Then
                If Kazu0 >= 41 And Kazu0 <= 44 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' This folds to Px - 65 - T, and the right slot is Px + 95 + T, with T =
                        ' 0.5·Rt1_2 + 2.8·Rt1_3 + 3.3·Rt1_4. The row is Py - 21.
                        ch_Teki1_1_BW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 - 90 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) - 3.3 * ch_Teki1_1_Rt1_4(Kazu0) + 120 - 20
                        ch_Teki1_1_BW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 68
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 3.3 * ch_Teki1_1_Rt1_4(Kazu0) + 60 + 20
                        ch_Teki1_1_BW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 68
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 14 'Tekibw_ab,rdra_ptnxw
                        ch_Teki1_1_BW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 14 'Tekibw_ab,rdra_ptnyw
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 3 * Math.PI / 2
                    End If

                End If
                If Kazu0 >= 48 And Kazu0 <= 54 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Only Rt1_2 feeds this pair. With Rt1_2 = 10 the left slot lands at Px -
                        ' 3 and the right slot below at Px + 33.
                        ch_Teki1_1_BW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 15
                        ' The row is Py - 147.
                        ch_Teki1_1_BW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 113
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 15
                        ch_Teki1_1_BW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 113
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 14 'Tekibw_ab,rdra_ptnxw
                        ch_Teki1_1_BW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 14 'Tekibw_ab,rdra_ptnyw
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 3 * Math.PI / 2
                    End If

                End If

            End If

            If m_Back_No = 3 Then
                ' This folds to Px - 20 - T, and the right slot is Px + 50 + T, with T = 0.8·Rt1_2
                ' + 3.2·Rt1_3. The row is Py - 90.
                If (Kazu0 >= 9 And Kazu0 <= 11) Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 35
                        ch_Teki1_1_BW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 39 - 41
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 35
                        ch_Teki1_1_BW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 39 - 41
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 14 'Tekibw_ab,rdra_ptnxw
                        ch_Teki1_1_BW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 14 'Tekibw_ab,rdra_ptnyw
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 3 * Math.PI / 2
                    End If


                End If
                ' This folds to Px - 61 - T, and the right slot is Px + 91 + T, with T = 0.7·Rt1_2
                ' + 0.4·Rt1_3. The row is Py - 67.
                If (Kazu0 >= 50 And Kazu0 <= 54) Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 0.4 * ch_Teki1_1_Rt1_3(Kazu0) + 60 - 16
                        ch_Teki1_1_BW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 22 - 30
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 0.4 * ch_Teki1_1_Rt1_3(Kazu0) + 60 + 16
                        ch_Teki1_1_BW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 22 - 30
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 14 'Tekibw_ab,rdra_ptnxw
                        ch_Teki1_1_BW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 14 'Tekibw_ab,rdra_ptnyw
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 3 * Math.PI / 2
                    End If

                End If
            End If

            If m_Back_No = 4 Then
                ' This folds to Px - 5 - T, and the right slot is Px + 35 + T, with T = 1.2·Rt1_2
                ' + 2.9·Rt1_3. The row is Py - 42.
                If (Kazu0 >= 26 And Kazu0 <= 28) Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 2.9 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ch_Teki1_1_BW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 17 - 20
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 2.9 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ch_Teki1_1_BW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 17 - 20
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 14 'Tekibw_ab,rdra_ptnxw
                        ch_Teki1_1_BW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 14 'Tekibw_ab,rdra_ptnyw
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 3 * Math.PI / 2
                    End If

                End If
                If (Kazu0 >= 41 And Kazu0 <= 43) Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The left formula has no trailing constant, so the +86 on the right
                        ' formula keeps the mirror about Px + 15. The result is left Px - 71 - T
                        ' and right Px + 101 + T, and the row is Py - 106.
                        ch_Teki1_1_BW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 28 - 43 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.5 * ch_Teki1_1_Rt1_3(Kazu0) - 2.1 * ch_Teki1_1_Rt1_4(Kazu0) - 0.8 * ch_Teki1_1_Rt1_5(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 - 40
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 28 + 43 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.5 * ch_Teki1_1_Rt1_3(Kazu0) + 2.1 * ch_Teki1_1_Rt1_4(Kazu0) + 0.8 * ch_Teki1_1_Rt1_5(Kazu0) + 86
                        ch_Teki1_1_BW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 - 40
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 14 'Tekibw_ab,rdra_ptnxw
                        ch_Teki1_1_BW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 14 'Tekibw_ab,rdra_ptnyw
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 3 * Math.PI / 2
                    End If

                End If

            End If

            ' The resets and activation run for any inactive slot, after whichever position branch
            ' applied. active is written last, so the slot is flagged live only after its other
            ' fields are set.
            ch_Teki1_1_BW_V2_Val0_0_1_drt(Kazu0, Kazu1) = 0 '（Rt）
            ch_Teki1_1_BW_V2_Val0_0_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val0_0_1_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_V2_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val0_0_1_active(Kazu0, Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Puts only slot i, on the call where the counter equals 5·i. It fills one slot per match,
    ''' where SetPtn2 fills two.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_BW_V2_Val0_0_1(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_BW_V2_Val0_0_1_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_V2_Val0_0_1(Kazu0, i)
        End If

    End Sub

    '２方向並行配置発射
    Public Sub SetPtn2Teki1_1_BW_V2_Val0_0_1(ByVal Kazu0 As Integer, ByVal i As Integer)

        ' When the counter reaches 5·i, slot i and its mirror 20 + i are placed on the same call.
        ' For example, a counter of 35 puts slots 7 and 27.
        If ch_Teki1_1_BW_V2_Val0_0_1_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_V2_Val0_0_1(Kazu0, i)
            PutTeki1_1_BW_V2_Val0_0_1(Kazu0, 20 + i)
        End If

    End Sub

    ''' <summary>
    ''' The counter is incremented before any test, so within one cycle the loop sees values 1 to
    ''' 95. The Kazu0 ranges checked here match the ones Put has position formulas for under each
    ''' m_Back_No.
    ''' </summary>
    Public Sub SetTeki1_1_BW_V2_Val0_0_1(ByVal Kazu0 As Integer)

        ch_Teki1_1_BW_V2_Val0_0_1_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19 Step 1
                    SetPtn2Teki1_1_BW_V2_Val0_0_1(Kazu0, i)
                Next

                ' The reset comes after the loop, so a counter of 95 still triggers i = 19 (slots
                ' 19 and 39) first. The next call starts again at 1, which gives a 95-call cycle
                ' with a pair on every fifth call.
                If ch_Teki1_1_BW_V2_Val0_0_1_cnt(Kazu0) >= 95 Then ch_Teki1_1_BW_V2_Val0_0_1_cnt(Kazu0) = 0

            End If

        End If

        If m_Back_No = 2 Then
            ' Two separate Kazu0 ranges share one timing pattern here, and Put picks the offset
            ' formula for each range.
            If ((Kazu0 >= 41 And Kazu0 <= 44) Or (Kazu0 >= 48 And Kazu0 <= 54)) Then

                For i As Integer = 0 To 19 Step 1
                    SetPtn2Teki1_1_BW_V2_Val0_0_1(Kazu0, i)
                Next

                If ch_Teki1_1_BW_V2_Val0_0_1_cnt(Kazu0) >= 95 Then ch_Teki1_1_BW_V2_Val0_0_1_cnt(Kazu0) = 0

            End If

        End If

        If m_Back_No = 3 Then
            If ((Kazu0 >= 9 And Kazu0 <= 11) Or (Kazu0 >= 50 And Kazu0 <= 54)) Then

                For i As Integer = 0 To 19 Step 1
                    SetPtn2Teki1_1_BW_V2_Val0_0_1(Kazu0, i)
                Next

                If ch_Teki1_1_BW_V2_Val0_0_1_cnt(Kazu0) >= 95 Then ch_Teki1_1_BW_V2_Val0_0_1_cnt(Kazu0) = 0

            End If

        End If

        ' As in the other stages, a Kazu0 outside the listed ranges still has its counter
        ' advanced, but nothing is placed and the counter is never reset here.
        If m_Back_No = 4 Then
            If ((Kazu0 >= 26 And Kazu0 <= 28) Or (Kazu0 >= 41 And Kazu0 <= 43)) Then

                For i As Integer = 0 To 19 Step 1
                    SetPtn2Teki1_1_BW_V2_Val0_0_1(Kazu0, i)
                Next

                If ch_Teki1_1_BW_V2_Val0_0_1_cnt(Kazu0) >= 95 Then ch_Teki1_1_BW_V2_Val0_0_1_cnt(Kazu0) = 0

            End If
        End If

    End Sub

End Class
