' Spawns and times pairs of mirrored objects held in the ch_Teki1_1_C_V2_Val2_0_0 arrays, each
' indexed by an owner Kazu0 and a slot Kazu1 from 0 to 39. SetTeki1_1_C_V2_Val2_0_0 is called once
' per tick for an owner. It advances that owner's cnt counter and, through
' SetPtn2Teki1_1_C_V2_Val2_0_0, fires a left slot i and its right partner i + 20 whenever cnt
' equals 5 * i. PutTeki1_1_C_V2_Val2_0_0 then places an inactive slot relative to the owner's
' ch_Teki1_1_Px/Py and Rt1_2/Rt1_3 values, sets its speeds and heading, clears its per-slot
' counters and marks it active. The stage number m_Back_No (1 to 4) decides which owners are
' handled, their offsets and when the counter wraps.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
    '-------------------------------------------------------------------
    '-------------------------------------------------------------------
    '-------------------------------------------------------------------
    Public Sub PutTeki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Only an inactive slot is initialised. A slot still flagged active from an earlier cycle
        ' is left untouched, so its firing in this cycle is skipped rather than restarting it
        ' mid-flight.
        If ch_Teki1_1_C_V2_Val2_0_0_active(Kazu0, Kazu1) = 0 Then
            'ｽﾃｰｼﾞ(1)
            If m_Back_No = 1 Then
                ' Stage 1 positions owners 19 to 22. Slots 0 to 19 form the left half and 20 to 39
                ' the right half. In every branch of this method the two x formulas are mirror
                ' images about Px + 15, and the Rt1_2/Rt1_3 terms push both halves outward by the
                ' same amount.
                If Kazu0 >= 19 And Kazu0 <= 22 Then
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Simplifies to Px - 45 - 1.2 * Rt1_2. For example, Rt1_2 = 10 gives Px -
                        ' 57, while the right half below gives Px + 87; both are 72 from Px + 15.
                        ' The y value nets to Py + 36 for both halves.
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 34 + 80
                    End If
                    '------------------------------
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 80 - 20
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 34 + 80
                    End If
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 12
                    ' Every slot in this stage gets speed components of 12, slower than the 13 or
                    ' 14 used in the later stages.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 12
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI * 90 / 180
                End If
            End If
            'ｽﾃｰｼﾞ(2)
            If m_Back_No = 2 Then

                ' Stage 2 has two owner groups, 37 to 40 and 41 to 44, which differ only in their
                ' constant x offset and their speed.
                If Kazu0 >= 37 And Kazu0 <= 40 Then

                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Simplifies to Px - 49 - 0.5 * Rt1_2 - 2.8 * Rt1_3, mirrored on the right
                        ' as Px + 79 plus the same terms. The y value nets to Py + 21.
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 40 - 24
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 110
                    End If
                    '------------------------------
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 40 + 24
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 110
                    End If
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 13
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 13
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI * 90 / 180
                End If

                ' Same shape as owners 37 to 40 but 24 closer on each side: left is Px - 25 minus
                ' the spread, right is Px + 55 plus it, and the speed is 14.
                If Kazu0 >= 41 And Kazu0 <= 44 Then

                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 110
                    End If
                    '------------------------------
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 110
                    End If
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 14
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 14
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI * 90 / 180
                End If
            End If

            'ｽﾃｰｼﾞ(3)
            If m_Back_No = 3 Then
                ' In stage 3, owners 50 to 54 sit at Px - 45 and Px + 75, plus or minus the 0.7 *
                ' Rt1_2 + 0.4 * Rt1_3 spread. Their y nets to Py - 7.
                If Kazu0 >= 50 And Kazu0 <= 54 Then

                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 0.4 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 22 - 30 + 60
                    End If
                    '------------------------------
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 0.4 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 22 - 30 + 60
                    End If
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 14
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 14
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI * 90 / 180
                    '------------------------------
                End If
                If Kazu0 = 56 Then
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) - 0.6 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ' The y constants net to -12, so these slots start at Py - 12. The x value
                        ' is Px - 15 or Px + 45, widened by 0.3 * Rt1_2 + 0.6 * Rt1_3.
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 16 - 103 + 30 + 120
                    End If
                    '------------------------------
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 0.6 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 16 - 103 + 30 + 120
                    End If
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 14
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 14
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI * 90 / 180
                    '------------------------------
                End If
            End If


            'ｽﾃｰｼﾞ(4)
            If m_Back_No = 4 Then
                ' Stage 4 handles four groups: owners 41 to 43, 53 and 54, 55, and 56, each with
                ' its own offsets. Only 53 to 55 give the two halves different headings.
                If Kazu0 >= 41 And Kazu0 <= 43 Then

                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.5 * ch_Teki1_1_Rt1_3(Kazu0) + 25
                        ' The y value nets to Py + 50. The x value is Px - 10 or Px + 40, widened
                        ' by 1.2 * Rt1_2 + 3.5 * Rt1_3.
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 150
                    End If
                    '------------------------------
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.5 * ch_Teki1_1_Rt1_3(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 150
                    End If
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 14
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 14
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI * 90 / 180
                    '------------------------------
                End If
                If Kazu0 = 53 Or Kazu0 = 54 Then
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 35 - 26
                        ' The x value nets to Px - 46 - 0.4 * Rt1_2 (right half Px + 76 + 0.4 *
                        ' Rt1_2) and y nets to Py - 20. Rt1_3 plays no part for these owners.
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 85 + 46 + 29
                    End If
                    '------------------------------
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 35 + 26
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 85 + 46 + 29
                    End If
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 14
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 14
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI * 130 / 180
                    ' Headings mirror about 90 degrees. The left half leaves at 130 degrees and
                    ' the right at 50, that is 90 ± 40, matching the mirrored x positions.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI * 50 / 180
                    '------------------------------
                End If
                If Kazu0 = 55 Then
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 50 - 35
                        ' The x value nets to Px - 70 - 0.7 * Rt1_2 (right half Px + 100 + 0.7 *
                        ' Rt1_2) and y nets to Py + 19.
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 52 + 50 + 31
                    End If
                    '------------------------------
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 50 + 35
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 52 + 50 + 31
                    End If
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 14
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 14
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI * 120 / 180
                    ' Uses 90 ± 30 degrees, a narrower spread than the 90 ± 40 of owners 53 and
                    ' 54.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI * 60 / 180
                    '------------------------------
                End If
                If Kazu0 = 56 Then
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 0.5 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ' Unlike the other branches, y here also moves with the owner's values.
                        ' The constants net to Py + 135, plus 3 * (Rt1_2 + Rt1_3), so Rt1_2 =
                        ' Rt1_3 = 10 gives Py + 195.
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 + 49 - 43 + 45 + 19 - 60 + 3 * ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 160
                    End If
                    '------------------------------
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 0.5 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 + 49 - 43 + 45 + 19 - 60 + 3 * ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 160
                    End If
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 14
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 14
                    '------------------------------
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI * 90 / 180
                    '------------------------------
                End If
            End If

            ' These counters are cleared so a reused slot starts fresh. They and the active flag
            ' are set for every inactive slot after the stage blocks, independent of which stage
            ' branch, if any, assigned the position.
            ch_Teki1_1_C_V2_Val2_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val2_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            '------------------------------
            ch_Teki1_1_C_V2_Val2_0_0_active(Kazu0, Kazu1) = 1
            '------------------------------
        End If
    End Sub
    '-------------------------------------------------------------------
    Public Sub SetPtn1Teki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Fires slot i on the tick where the owner's counter equals 5 * i, so consecutive slots
        ' start 5 ticks apart. For example, cnt = 15 fires slot 3.
        If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 5 * i Then
            '------------------------------
            PutTeki1_1_C_V2_Val2_0_0(Kazu0, i)
            '------------------------------
        End If
    End Sub
    '-------------------------------------------------------------------
    Public Sub SetPtn2Teki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Same timing as SetPtn1Teki1_1_C_V2_Val2_0_0, but each match places a left/right pair
        ' instead of a single slot.
        If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 5 * i Then
            '------------------------------
            PutTeki1_1_C_V2_Val2_0_0(Kazu0, i)
            ' 4 * 5 + i is i + 20, the mirrored right-half slot, so cnt = 15 fires slots 3 and 23
            ' together.
            PutTeki1_1_C_V2_Val2_0_0(Kazu0, 4 * 5 + i)
            '------------------------------
        End If
    End Sub
    '-------------------------------------------------------------------
    Public Sub SetTeki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer)
        '------------------------------
        ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) + 1
        '------------------------------
        'ｽﾃｰｼﾞ(1)
        If m_Back_No = 1 Then
            ' And binds tighter than Or, so this reads (15 to 18) Or (19 to 22). VB's And/Or
            ' evaluate both sides, which only matters if an operand had side effects.
            If Kazu0 >= 15 And Kazu0 <= 18 Or Kazu0 >= 19 And Kazu0 <= 22 Then
                ' Scanning all 20 values of i matches at most one of them, since cnt equals 5 * i
                ' for a single i at a time.
                For i As Integer = 0 To 19
                    '------------------------------
                    SetPtn2Teki1_1_C_V2_Val2_0_0(Kazu0, i)
                    '------------------------------
                Next
                ' The counter is incremented before the scan, so after this reset the next call
                ' sees 1. With the wrap at 73 the counter runs from 1 to 73, the last pair fired
                ' is i = 14 at cnt = 70, and one cycle lasts 73 calls.
                If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) >= 73 Then
                    '------------------------------
                    ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 0
                    '------------------------------
                End If
                '------------------------------
            End If
        End If
        'ｽﾃｰｼﾞ(2)
        If m_Back_No = 2 Then
            ' Stage 2 uses the same 73-call cycle for owners 37 to 44, matching the two groups
            ' PutTeki1_1_C_V2_Val2_0_0 positions for this stage.
            If Kazu0 >= 37 And Kazu0 <= 44 Then
                For i As Integer = 0 To 19
                    '------------------------------
                    SetPtn2Teki1_1_C_V2_Val2_0_0(Kazu0, i)
                    '------------------------------
                Next
                If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) >= 73 Then
                    '------------------------------
                    ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 0
                    '------------------------------
                End If
                '------------------------------
            End If
        End If


        'ｽﾃｰｼﾞ(3)
        If m_Back_No = 3 Then
            ' Owner 55 is not driven in stage 3. Only 50 to 54 and 56 are, the same owners that
            ' are positioned for this stage.
            If Kazu0 >= 50 And Kazu0 <= 54 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    '------------------------------
                    SetPtn2Teki1_1_C_V2_Val2_0_0(Kazu0, i)
                    '------------------------------
                Next
                ' The scan runs before this reset, so cnt = 95 still fires i = 19 (slots 19 and
                ' 39) before the counter returns to 0. Each cycle is 95 calls and reaches pairs up
                ' to i = 19.
                If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) >= 95 Then
                    '------------------------------
                    ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 0
                    '------------------------------
                End If
                '------------------------------
            End If
        End If

        'ｽﾃｰｼﾞ(4)
        If m_Back_No = 4 Then
            ' Stage 4 drives owners 41 to 43 and 53 to 56, covering all four stage-4 groups
            ' positioned above.
            If Kazu0 >= 41 And Kazu0 <= 43 Or Kazu0 >= 53 And Kazu0 <= 55 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    '------------------------------
                    SetPtn2Teki1_1_C_V2_Val2_0_0(Kazu0, i)
                    '------------------------------
                Next
                ' Uses the same 95-call wrap as stage 3, so every pair up to i = 19 is reached
                ' before the counter restarts.
                If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) >= 95 Then
                    '------------------------------
                    ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 0
                    '------------------------------
                End If
                '------------------------------
            End If
        End If

        '------------------------------
    End Sub
    '-------------------------------------------------------------------
End Class
