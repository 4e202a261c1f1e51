' Fills in one slot of the ch_Teki1_1_C_V2_Val0_0_0 arrays, addressed by Kazu0 (the index also
' used to read ch_Teki1_1_Px, Py, Mr1_1 and the Rt1_* arrays) and Kazu1 (the second index, 0 to
' 39), but only while that slot's active flag is 0. m_Back_No picks one of four blocks, and within
' it the range Kazu0 falls in picks a group of formulas that set the start point x/y from Px/Py,
' the pair dx/dy, and the angle dr in radians. Most groups split Kazu1 into 0 to 19 and 20 to 39
' and give the halves x offsets mirrored about Px + 15. A shared tail then clears the counters,
' sets stf to 1 and marks the slot active. Because active becomes 1 at the end, later calls for
' the same pair do nothing until other code sets that flag back to 0.
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Kazu0 and Kazu1 are used directly as array indices, so they must lie within the bounds of
    ''' the ch_Teki1_1_C_V2_Val0_0_0_* arrays and, for Kazu0, of ch_Teki1_1_Px/Py and the Mr1_1 and
    ''' Rt1_* arrays. Otherwise an IndexOutOfRangeException is thrown before any field is written.
    ''' </summary>
    Public Sub PutTeki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' Guard: the whole method runs only for a slot whose active flag is 0. Calling it again on
        ' a slot that is already live changes nothing, so a running slot's position and angle are
        ' never overwritten midway.
        If ch_Teki1_1_C_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            ' The four m_Back_No blocks are separate If statements, but m_Back_No holds one value,
            ' so at most one block runs. Within each block the Kazu0 ranges do not overlap, so at
            ' most one group writes x, y, dx, dy and dr. For any other m_Back_No, or a Kazu0
            ' outside every range, those five fields keep their previous values, yet the tail
            ' still resets the counters and sets active to 1.
            If m_Back_No = 1 Then
                'ＢＧ１
                If Kazu0 >= 9 And Kazu0 <= 11 Then
                    'ハ・ハ・ハ　左単体砲台用こうげきたま
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Places the point on a circle of radius 47 around (Px + 15, Py + 15) at
                        ' angle -90 + Mr1_1 degrees. For Mr1_1 = 0 the angle is -90°, cos is 0 and
                        ' sin is -1, so x = Px + 15 and y = Py - 32. For Mr1_1 = 90 the angle is
                        ' 0°, giving x = Px + 62 and y = Py + 15.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 47 * Math.Cos((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 47 * Math.Sin((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    End If
                    ' Only Kazu1 0 to 19 get a new x/y in this group. For Kazu1 20 to 39, dx, dy
                    ' and dr are set here but x/y keep whatever the arrays already held.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then  'drに五体式をぶち込む
                        ' The same angle as the position above, -90 + Mr1_1 degrees, converted to
                        ' radians, so the direction in dr matches the side of the circle the point
                        ' starts on. For Mr1_1 = 90 this gives dr = 0.
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = -(Math.PI / 2) + (ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    End If
                End If
                ' Same formulas as the 9 to 11 group, with radius 47 and dx = dy = 10, applied to
                ' Kazu0 12 to 14.
                If Kazu0 >= 12 And Kazu0 <= 14 Then
                    'ハ・ハ・ハ　中単体砲台用こうげきたま
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 47 * Math.Cos((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 47 * Math.Sin((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then  'drに五体式をぶち込む
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = -(Math.PI / 2) + (ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    End If
                End If
                ' VB's And binds tighter than Or, so this reads as (15 to 18) Or (23 to 29). Both
                ' operators evaluate every operand, which is harmless here because they are plain
                ' comparisons.
                If Kazu0 >= 15 And Kazu0 <= 18 Or Kazu0 >= 23 And Kazu0 <= 29 Then
                    '４連装グレネードランチャー用こうげきたま
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The constants reduce to Px + 3, and the Kazu1 20 to 39 branch below
                        ' reduces to Px + 27, so the two halves sit 12 either side of Px + 15.
                        ' Both use y = Py - 5 + 29 + 50 = Py + 74.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 5 - 10 - 2 + 10
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 29 + 50
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 5 + 10 + 2 + 10
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 29 + 50
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' A fixed dr of π/2 radians (90°), independent of Mr1_1, unlike the
                        ' circle-based groups above.
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' The x offset widens with ch_Teki1_1_Rt1_2. Both halves move outward by 0.3 per
                ' unit, in opposite directions.
                If Kazu0 >= 19 And Kazu0 <= 22 Then
                    'ハ・ハ・ハ　レーザー用こうげきたま
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 10 - 0.3·Rt1_2, and the 20 to 39 branch to Px + 40 +
                        ' 0.3·Rt1_2, so the midpoint stays at Px + 15. For Rt1_2 = 10 the halves
                        ' start at Px - 13 and Px + 43. y is Py + 103 for both.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - (0.3 * ch_Teki1_1_Rt1_2(Kazu0)) + 25
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 31 + 32 + 50
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + (0.3 * ch_Teki1_1_Rt1_2(Kazu0)) + 25
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 31 + 32 + 50
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' This group uses 11 for dx and dy. Every group in the method assigns dx
                        ' and dy the same value.
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' Only Kazu1 0 to 19 get a new x/y. Kazu1 20 to 39 receive dx, dy and dr only.
                If Kazu0 >= 30 And Kazu0 <= 39 Then
                    'こうげきたま　ヴルカン
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The angle in degrees is 90 + 6·(Rt1_2 - Rt1_3 - Rt1_4 + Rt1_5) on a
                        ' radius-67 circle around (Px + 15, Py + 15). With all four values 0 the
                        ' angle is 90°, so x = Px + 15 and y = Py + 82. With Rt1_2 = 5 and the
                        ' rest 0 it is 120°, which moves x left of centre.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 67 * Math.Cos((90 + (6 * ch_Teki1_1_Rt1_2(Kazu0)) - (6 * ch_Teki1_1_Rt1_3(Kazu0)) - (6 * ch_Teki1_1_Rt1_4(Kazu0)) + (6 * ch_Teki1_1_Rt1_5(Kazu0))) * Math.PI / 180)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 67 * Math.Sin((90 + (6 * ch_Teki1_1_Rt1_2(Kazu0)) - (6 * ch_Teki1_1_Rt1_3(Kazu0)) - (6 * ch_Teki1_1_Rt1_4(Kazu0)) + (6 * ch_Teki1_1_Rt1_5(Kazu0))) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' 24 is the largest dx/dy value any group sets.
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 24
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 24
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Uses the same degree expression as the position above, converted to
                        ' radians, so the direction always points outward from the centre along
                        ' the spawn radius.
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (90 + (6 * ch_Teki1_1_Rt1_2(Kazu0)) - (6 * ch_Teki1_1_Rt1_3(Kazu0)) - (6 * ch_Teki1_1_Rt1_4(Kazu0)) + (6 * ch_Teki1_1_Rt1_5(Kazu0))) * Math.PI / 180
                    End If
                End If
                ' Same formulas as the 9 to 14 groups, but the radius is 67 instead of 47. Only
                ' Kazu1 0 to 19 get a new x/y.
                If Kazu0 >= 40 And Kazu0 <= 49 Then
                    'ハ・ハ・ハ　ボディー上本体打ち出せ
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' For Mr1_1 = 0 this gives x = Px + 15 and y = Py + 15 - 67 = Py - 52.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 67 * Math.Cos((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 67 * Math.Sin((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then  'drに五体式をぶち込む
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = -(Math.PI / 2) + (ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    End If
                End If
                ' Kazu0 56 is handled in every one of the four blocks, each time with different
                ' offsets.
                If Kazu0 = 56 Then
                    'ハ・ハ・ハ　本体を倒す・たま
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 15 - 0.9·Rt1_2 - 3.1·Rt1_3. The 20 to 39 branch reduces
                        ' to Px + 45 + 0.9·Rt1_2 + 3.1·Rt1_3, so the spread grows with both values
                        ' around the midpoint Px + 15. y = Py + 25 for both halves.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - (0.9 * ch_Teki1_1_Rt1_2(Kazu0)) - (3.1 * ch_Teki1_1_Rt1_3(Kazu0)) + 30
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 + 80
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + (0.9 * ch_Teki1_1_Rt1_2(Kazu0)) + (3.1 * ch_Teki1_1_Rt1_3(Kazu0)) + 30
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 + 80
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 13
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
            End If

            ' Groups in this block mostly use fixed angles (0, π/2 or π), not Mr1_1.
            If m_Back_No = 2 Then
                'ＢＧ２
                If Kazu0 >= 0 And Kazu0 <= 5 Then
                    'ス・ス・ス　小型回転アミ
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to (Px + 2, Py + 24). The 20 to 39 branch gives (Px + 28, Py +
                        ' 24), mirrored about Px + 15 with no dependence on the Rt1_* arrays.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 12
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 34
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 50 - 12
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 34
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 13
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' Grouped by And before Or, so this is 6 to 11, 12 to 14 or 25 to 36, which covers
                ' 6 to 14 and 25 to 36.
                If Kazu0 >= 6 And Kazu0 <= 11 Or Kazu0 >= 12 And Kazu0 <= 14 Or Kazu0 >= 25 And Kazu0 <= 36 Then
                    '４連装レーザー用かみなり
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Angle π/2 on a radius-67 circle, so x is Px + 15 (Math.Cos(π/2) returns
                        ' about 6e-17, not exactly 0) and y = Py + 82. Only Kazu1 0 to 19 get a
                        ' new x/y.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 67 * Math.Cos(Math.PI / 2)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 67 * Math.Sin(Math.PI / 2)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' Only Kazu1 0 to 19 are positioned. The others get dx, dy and dr only.
                If Kazu0 >= 15 And Kazu0 <= 19 Then
                    '４連装ミサイル用かみなり
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Angle 0 gives the point directly right of centre: x = Px + 82, y = Py +
                        ' 15.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 67 * Math.Cos(0)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 67 * Math.Sin(0)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = 0
                    End If
                End If
                ' Only Kazu1 0 to 19 are positioned in this group.
                If Kazu0 >= 20 And Kazu0 <= 24 Then
                    'ス・ス・ス　４連装レーザー用ヘビーかみなり
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Angle π gives the point left of centre: x = Px + 15 - 67 = Px - 52, with
                        ' y = Py + 15 plus a rounding residue from Math.Sin(π).
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 67 * Math.Cos(Math.PI)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 67 * Math.Sin(Math.PI)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' dr = π matches the left-hand start point, just as dr = 0 matched the
                        ' right-hand one in the 15 to 19 group.
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI
                    End If
                End If
                ' The halves spread by 0.5·Rt1_2 each way.
                If Kazu0 >= 37 And Kazu0 <= 40 Then
                    'ス・ス・ス　巨大ドリル
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 10 - 0.5·Rt1_2 and, in the 20 to 39 branch, Px + 40 +
                        ' 0.5·Rt1_2. y = Py + 20 for both.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - (0.5 * ch_Teki1_1_Rt1_2(Kazu0)) + 25
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + (0.5 * ch_Teki1_1_Rt1_2(Kazu0)) + 25
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' Mirrored about Px + 15, with the halves spreading by 0.6·Rt1_2 each way.
                If Kazu0 >= 41 And Kazu0 <= 44 Then
                    'ス・ス・ス　回転カッティングソー
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 5 - 0.6·Rt1_2 and, in the 20 to 39 branch, Px + 35 +
                        ' 0.6·Rt1_2. y = Py + 26.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 20 - (0.6 * ch_Teki1_1_Rt1_2(Kazu0)) + 25
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 20 + (0.6 * ch_Teki1_1_Rt1_2(Kazu0)) + 25
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' The same 0.6 spread and y as the 41 to 44 group, but with a base gap of 50
                ' instead of 40.
                If Kazu0 >= 45 And Kazu0 <= 54 Then
                    '５波打ちRZ
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 10 - 0.6·Rt1_2 and, in the 20 to 39 branch, Px + 40 +
                        ' 0.6·Rt1_2. For Rt1_2 = 5 these are Px - 13 and Px + 43.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - (0.6 * ch_Teki1_1_Rt1_2(Kazu0)) + 25
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + (0.6 * ch_Teki1_1_Rt1_2(Kazu0)) + 25
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' In this block Kazu0 56 starts far below Py.
                If Kazu0 = 56 Then
                    'ス・ス・ス　本体を倒す・たま
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 10 - 0.4·Rt1_2 and, in the 20 to 39 branch, Px + 40 +
                        ' 0.4·Rt1_2. y = Py - 15 + 28 + 52 + 232 = Py + 297.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - (0.4 * ch_Teki1_1_Rt1_2(Kazu0)) + 7 + 18
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 28 + 52 + 232
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + (0.4 * ch_Teki1_1_Rt1_2(Kazu0)) + 7 + 18
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 28 + 52 + 232
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 13
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 2)
                    End If
                End If
            End If

            ' Several groups in this block repeat formulas from the first two blocks with
            ' different Kazu0 ranges.
            If m_Back_No = 3 Then
                'ＢＧ３
                If Kazu0 >= 6 And Kazu0 <= 8 Then
                    '回転アミ用スパーク弾　
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Same offsets as the 0 to 5 group of the m_Back_No = 2 block: (Px + 2, Py
                        ' + 24) and (Px + 28, Py + 24).
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 12
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 34
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 50 - 12
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 34
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 13
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' The fixed pair straddles Px + 15 by 16 on each side.
                If Kazu0 >= 9 And Kazu0 <= 11 Then
                    '回転ミサイル用スパーク弾　
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to (Px - 1, Py + 179). The 20 to 39 branch gives (Px + 31, Py +
                        ' 179).
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 - 16
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 33 + 156
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 16
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 33 + 156
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 13
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' Equivalent to the 12 to 14 and 25 to 36 part of the second group in the
                ' m_Back_No = 2 block: radius 67 at π/2, dx = dy = 14.
                If Kazu0 >= 12 And Kazu0 <= 14 Or Kazu0 >= 25 And Kazu0 <= 36 Then
                    '４連装レーザー用スパーク弾　
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 67 * Math.Cos(Math.PI / 2)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 67 * Math.Sin(Math.PI / 2)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' Identical to the 40 to 49 group of the m_Back_No = 1 block (radius 67, angle -90
                ' + Mr1_1 degrees). Only Kazu1 0 to 19 are positioned.
                If Kazu0 >= 40 And Kazu0 <= 49 Then
                    'ボディー上下回転投げ502nd用ビーム
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 67 * Math.Cos((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 67 * Math.Sin((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then  'drに五体式をぶち込む
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = -(Math.PI / 2) + (ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    End If
                End If
                ' Both halves shift in the same direction with Rt1_10 rather than spreading apart.
                If Kazu0 >= 50 And Kazu0 <= 54 Then
                    'ワイヤーパンチDX用右腕掴み
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px + 3 + 4.6·Rt1_10 and, in the 20 to 39 branch, Px + 27 +
                        ' 4.6·Rt1_10: a fixed 24 gap whose centre moves by 4.6 per unit. y = Py +
                        ' 291.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + (4.6 * ch_Teki1_1_Rt1_10(Kazu0)) + 25 - 12
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 60 + 192 + 54
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + (4.6 * ch_Teki1_1_Rt1_10(Kazu0)) + 25 + 12
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 60 + 192 + 54
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' Mirrored about Px + 15 with a 0.3·Rt1_2 spread.
                If Kazu0 = 56 Then
                    '回転斬り用スパーク弾
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 10 - 0.3·Rt1_2 and, in the 20 to 39 branch, Px + 40 +
                        ' 0.3·Rt1_2. y = Py + 95.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - (0.3 * ch_Teki1_1_Rt1_2(Kazu0)) + 25
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 28 + 22 + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + (0.3 * ch_Teki1_1_Rt1_2(Kazu0)) + 25
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 28 + 22 + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 13
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
            End If

            ' Unlike the other blocks, the radius-72 groups here position all of Kazu1 0 to 39 in
            ' one branch instead of splitting them into halves.
            If m_Back_No = 4 Then
                'ＢＧ４
                If Kazu0 >= 0 And Kazu0 <= 9 Then
                    'ヘビーシュート
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Angle 0 on a radius-72 circle: x = Px + 87, y = Py + 15 for every Kazu1
                        ' from 0 to 39.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 72 * Math.Cos(0)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 72 * Math.Sin(0)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = 0
                    End If
                End If
                ' The mirror of the 0 to 9 group: the start point is on the left and dr is π.
                If Kazu0 >= 10 And Kazu0 <= 19 Then
                    'ヘビーシュート
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' x = Px + 15 - 72 = Px - 57. y is Py + 15 plus the rounding residue of
                        ' Math.Sin(π).
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 72 * Math.Cos(Math.PI)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 72 * Math.Sin(Math.PI)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI
                    End If
                End If
                ' A fixed pair 14 either side of Px + 15.
                If Kazu0 >= 20 And Kazu0 <= 25 Then
                    'ヘビーシュート用スパーク弾
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to (Px + 1, Py + 35). The 20 to 39 branch gives (Px + 29, Py +
                        ' 35).
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 14
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 20
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 14
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 20
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 13
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' The spread depends on two arrays, 1.2·Rt1_2 plus 2.9·Rt1_3, on each side.
                If Kazu0 >= 26 And Kazu0 <= 28 Then
                    'ス・ス・ス　巨大ドリル（ヘビー版）
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 5 - 1.2·Rt1_2 - 2.9·Rt1_3 and, in the 20 to 39 branch,
                        ' Px + 35 + 1.2·Rt1_2 + 2.9·Rt1_3, with midpoint Px + 15. y = Py + 38.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - (1.2 * ch_Teki1_1_Rt1_2(Kazu0)) - (2.9 * ch_Teki1_1_Rt1_3(Kazu0)) + 20
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 17 - 20 + 80
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + (1.2 * ch_Teki1_1_Rt1_2(Kazu0)) + (2.9 * ch_Teki1_1_Rt1_3(Kazu0)) + 20
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 17 - 20 + 80
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 13
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' Same x pair as the 20 to 25 group, but 5 lower.
                If Kazu0 >= 29 And Kazu0 <= 40 Then
                    'ヘビーシュート用スパーク弾
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to (Px + 1, Py + 40). The 20 to 39 branch gives (Px + 29, Py +
                        ' 40).
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 14
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 25
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 14
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 25
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 13
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' The extra ±18 pulls both halves 18 toward the centre compared with the other ±25
                ' groups.
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    'ス・ス・ス　回転カッティングソー（ワンド）
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px + 8 - 0.3·Rt1_2 and, in the 20 to 39 branch, Px + 22 +
                        ' 0.3·Rt1_2. The gap is 14 when Rt1_2 is 0. y = Py + 73.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - (0.3 * ch_Teki1_1_Rt1_2(Kazu0)) + 25 + 18
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 33 + 50
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + (0.3 * ch_Teki1_1_Rt1_2(Kazu0)) + 25 - 18
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 33 + 50
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 13
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' Like the Mr1_1 circle groups of the other blocks, with the radius raised to 92.
                ' Only Kazu1 0 to 19 are positioned.
                If Kazu0 >= 44 And Kazu0 <= 49 Then
                    'ボディー上下回転投げ（属性版）
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' For Mr1_1 = 0 this gives x = Px + 15 and y = Py + 15 - 92 = Py - 77. For
                        ' Mr1_1 = 180 it gives y = Py + 107.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 92 * Math.Cos((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 92 * Math.Sin((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then  'drに五体式をぶち込む
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = -(Math.PI / 2) + (ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    End If
                End If
                ' A third fixed direction for the radius-72 groups in this block: straight down at
                ' π/2, for every Kazu1 from 0 to 39.
                If Kazu0 >= 50 And Kazu0 <= 52 Then
                    'ヘビーシュート
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' x is Px + 15 (Math.Cos(π/2) is only about 6e-17) and y = Py + 87.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 72 * Math.Cos(Math.PI / 2)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 72 * Math.Sin(Math.PI / 2)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' Kazu0 53 and 54 share these formulas. 55 is handled separately with a smaller
                ' spread and a much larger y.
                If Kazu0 = 53 Or Kazu0 = 54 Then
                    'ウィンドカッター
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 20 - 0.4·Rt1_2 and, in the 20 to 39 branch, Px + 50 +
                        ' 0.4·Rt1_2, with midpoint Px + 15. y = Py - 3.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - (0.4 * ch_Teki1_1_Rt1_2(Kazu0)) + 35
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 85 + 92
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + (0.4 * ch_Teki1_1_Rt1_2(Kazu0)) + 35
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 85 + 92
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                If Kazu0 = 55 Then
                    'ウィンドカッター
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 20 - 0.2·Rt1_2 and, in the 20 to 39 branch, Px + 50 +
                        ' 0.2·Rt1_2. y = Py - 10 + 57 + 72 + 200 = Py + 319.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - (0.2 * ch_Teki1_1_Rt1_2(Kazu0)) + 35
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 57 + 72 + 200
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + (0.2 * ch_Teki1_1_Rt1_2(Kazu0)) + 35
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 57 + 72 + 200
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                ' This group has the widest spread in the method, 3.2 per unit of Rt1_2 on each
                ' side.
                If Kazu0 = 56 Then
                    'ス・ス・ス　本体を倒す・たま（ヘビー版）
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Reduces to Px - 55 - 3.2·Rt1_2 and, in the 20 to 39 branch, Px + 85 +
                        ' 3.2·Rt1_2, with midpoint Px + 15. For Rt1_2 = 10 they start at Px - 87
                        ' and Px + 117. y = Py - 56.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - (3.2 * ch_Teki1_1_Rt1_2(Kazu0)) + 70
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 + 90
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + (3.2 * ch_Teki1_1_Rt1_2(Kazu0)) + 70
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 + 90
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 13
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 13
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
            End If

            ' From here on every inactive slot is reset, whichever branch ran above, so a reused
            ' slot never carries drt or acnt from its previous use.
            ch_Teki1_1_C_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ' stf is set to 1 for every new slot, regardless of m_Back_No or Kazu0.
            ch_Teki1_1_C_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
            'ボンバーする設定
            ch_Teki1_1_C_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 'ボンバー
            ' Both bonbon fields start at 0, so each new slot begins with its bonbon state
            ' cleared.
            ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0 'ボンバー用

            ' Set last, after every other field is written. From now on the guard at the top makes
            ' further calls for this Kazu0/Kazu1 pair do nothing until other code sets active back
            ' to 0.
            ch_Teki1_1_C_V2_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

End Class
