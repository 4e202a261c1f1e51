' Advances one family of enemy bullets by a single step per call, keeping each bullet's state in
' parallel two-dimensional arrays indexed by row c and column c2. For the rows that m_Back_No
' picks, a per-bullet counter drt drives a repeating heading schedule in dr: a start angle, a fast
' turn, then a slow turn until the counter wraps. Columns 0 to 19 and 20 to 39 follow mirrored
' schedules. Every active bullet then moves by dx times the cosine and dy times the sine of dr,
' and is parked and switched off once it leaves a margin around the field. While its x is
' positive, it is tested against a box offset from ch_Jiki1_1_Px and ch_Jiki1_1_Py, and a hit sets
' ch_Jiki1_1_BonBon to 1; steering runs before movement, so a heading change takes effect in the
' same call.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    '=== Teki1_1 2016================================================================

    Public Sub MoveTeki1_1_YW_V2_Val0_0_0()
        ' Each call is one step for all bullets and returns nothing; results are written back into
        ' the shared arrays and ch_Jiki1_1_BonBon. Both loops use inclusive upper bounds, so the
        ' arrays need at least ch_Teki1_1_MAX + 1 rows and ch_Teki1_1_YW_V2_Val0_0_0_MAX + 1
        ' columns.
        Dim c As Integer
        Dim c2 As Integer
        For c = 0 To ch_Teki1_1_MAX
            For c2 = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX
                ' Only slots whose active flag is exactly 1 are touched; a parked slot with flag 0
                ' keeps its position, counter and heading frozen until something sets the flag
                ' back to 1.
                If ch_Teki1_1_YW_V2_Val0_0_0_active(c, c2) = 1 Then
                    'BOSS??U?G1/Back1
                    If m_Back_No = 1 Then
                        ' With m_Back_No equal to 1, only row 56 steers; every other row keeps its
                        ' current dr and flies straight. The row-56 schedule is repeated in the
                        ' branches for values 2, 3 and 4, and any other m_Back_No value leaves all
                        ' rows unsteered.
                        If c = 56 Then
                            ' drt is incremented before it is tested, so after a wrap to 0 the
                            ' next step reads 1 and re-enters the start-angle phase. The counter
                            ' also advances for columns outside 0 to 39, whose dr this code never
                            ' changes.
                            ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) + 1
                            ' Columns 0 to 19 turn one way and columns
                            ' 20 to 39 turn the other.
                            If c2 >= 0 And c2 <= 19 Then
                                ' Steps 1 to 3 pin the heading to π, overwriting whatever angle
                                ' the bullet had, so with heading π the bullet moves by −dx along
                                ' x and almost nothing along y.
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = Math.PI
                                End If
                                ' Steps 4 to 13 are ten steps of π/20, a total of π/2, so the
                                ' heading goes from π down to π/2 by step 13. The right half
                                ' reaches the same π/2 from 0, so both halves briefly share one
                                ' heading and move purely along y.
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - Math.PI / 20
                                End If
                                ' Steps 14 to 300 are 287 slow steps: 287 × 0.024434609527920613 ≈
                                ' 7.013 radians, more than a full circle, so the bullet keeps
                                ' curling the same way. dr is never wrapped into 0 to 2π and
                                ' simply keeps falling.
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - 0.024434609527920613
                                End If
                                ' At 301 no heading rule matches, so dr is unchanged on that step
                                ' and the counter resets; one cycle spans counts 1 through 301.
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                            ' The right half starts at 0 and adds the amounts the left half
                            ' subtracts. While both share a drt value their headings sum to π, and
                            ' since cos(π − a) = −cos a and sin(π − a) = sin a, the paths are
                            ' left-right mirror images for equal dx and dy.
                            If c2 >= 20 And c2 <= 39 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = 0
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + Math.PI / 20
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + 0.024434609527920613
                                End If
                                ' Same wrap as the left half. Each slot keeps its own counter, so
                                ' two bullets stay in phase only if their counters match.
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                        End If
                    End If
                    'BOSS??U?G2/Back2
                    If m_Back_No = 2 Then
                        ' With m_Back_No equal to 2, rows 41 to 44 run the row-56 schedule with
                        ' the same start angles, rates and step boundaries. Row 56 has its own
                        ' block below, and the two row tests never overlap, so each slot's counter
                        ' advances once per step.
                        If c >= 41 And c <= 44 Then
                            ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) + 1
                            If c2 >= 0 And c2 <= 19 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = Math.PI
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - Math.PI / 20
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - 0.024434609527920613
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                            If c2 >= 20 And c2 <= 39 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = 0
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + Math.PI / 20
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + 0.024434609527920613
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                        End If
                        ' Row 56 again, identical to the m_Back_No = 1 block, so changing the
                        ' row-56 pattern means editing it in every m_Back_No branch.
                        If c = 56 Then
                            ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) + 1
                            If c2 >= 0 And c2 <= 19 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = Math.PI
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - Math.PI / 20
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - 0.024434609527920613
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                            If c2 >= 20 And c2 <= 39 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = 0
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + Math.PI / 20
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + 0.024434609527920613
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                        End If
                    End If
                    'BOSS??U?G3/Back3
                    If m_Back_No = 3 Then
                        ' m_Back_No equal to 3 steers only row 56, exactly as the branch for value
                        ' 1 does.
                        If c = 56 Then
                            ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) + 1
                            If c2 >= 0 And c2 <= 19 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = Math.PI
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - Math.PI / 20
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - 0.024434609527920613
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                            If c2 >= 20 And c2 <= 39 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = 0
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + Math.PI / 20
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + 0.024434609527920613
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                        End If
                    End If
                    'BOSS??U?G4/Back4
                    If m_Back_No = 4 Then
                        ' With m_Back_No equal to 4, rows 26 to 28 use the same step boundaries
                        ' and turn rates as row 56 but different start angles.
                        If c >= 26 And c <= 28 Then
                            ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) + 1
                            If c2 >= 0 And c2 <= 19 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ' This start plus the right half's 6.108652381980153 sums to
                                    ' about 9.42478, which is 3π. Since cos(3π − a) = −cos a and
                                    ' sin(3π − a) = sin a, the halves still move as left-right
                                    ' mirror images while their counters match.
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = 3.3161255787892263
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 13 Then
                                    ' Ten steps of −π/20 take the heading from about 3.316 down by
                                    ' π/2 to about 1.745.
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - Math.PI / 20
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - 0.024434609527920613
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                            If c2 >= 20 And c2 <= 39 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = 6.108652381980153
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 13 Then
                                    ' Ten steps of +π/20 take the heading from about 6.109 to
                                    ' about 7.679. Values above 2π are left as they are; the
                                    ' cosine and sine below give the same result as the wrapped
                                    ' angle.
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + Math.PI / 20
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + 0.024434609527920613
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                        End If
                        ' VB gives And higher precedence than Or, so this reads as (29 to 40) or
                        ' (41 to 43), which covers every row from 29 to 43. These rows share the
                        ' 26-to-28 start angles, but their fast phase runs one step longer.
                        If c >= 29 And c <= 40 Or c >= 41 And c <= 43 Then
                            ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) + 1
                            If c2 >= 0 And c2 <= 19 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = 3.3161255787892263
                                End If
                                ' Steps 4 to 14 are eleven steps of π/20, a total of 11π/20 ≈
                                ' 1.728, so the left heading ends near 3.316 − 1.728 ≈ 1.588
                                ' instead of 1.745.
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 14 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - Math.PI / 20
                                End If
                                ' The slow phase here starts at 15 and covers 286 steps, one fewer
                                ' than in rows 26 to 28, for about 286 × 0.02443 ≈ 6.988 radians
                                ' of slow turn.
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 15 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - 0.024434609527920613
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                            If c2 >= 20 And c2 <= 39 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = 6.108652381980153
                                End If
                                ' Eleven steps of +π/20 take the right heading from about 6.109 to
                                ' about 7.837, keeping the 3π sum with the left half.
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 14 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + Math.PI / 20
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 15 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + 0.024434609527920613
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                        End If
                        ' Rows 53 to 55 keep the eleven-step fast phase but turn faster at π/18
                        ' per step and slower afterwards at π/360 per step. Their start angles
                        ' 3.490658503988659 and 5.934119456780721 again sum to 3π, so the halves
                        ' stay mirrored.
                        If c >= 53 And c <= 55 Then
                            ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) + 1
                            If c2 >= 0 And c2 <= 19 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = 3.490658503988659
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 14 Then
                                    ' 11 × π/18 ≈ 1.920, taking the left heading from about 3.491
                                    ' to about 1.571. The right half reaches about 7.854, which is
                                    ' the same direction one full turn later.
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - Math.PI / 18
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 15 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ' 286 × π/360 ≈ 2.496 radians over the slow phase, far less
                                    ' turn than the other rows' slow phase of about 7 radians.
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - Math.PI / 360
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                            If c2 >= 20 And c2 <= 39 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = 5.934119456780721
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 14 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + Math.PI / 18
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 15 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + Math.PI / 360
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                        End If
                        ' Row 56 under m_Back_No = 4 uses the standard row-56 schedule. None of
                        ' the row ranges above include 56, so this is its only update in this
                        ' branch.
                        If c = 56 Then
                            ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) + 1
                            If c2 >= 0 And c2 <= 19 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = Math.PI
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - Math.PI / 20
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) - 0.024434609527920613
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                            If c2 >= 20 And c2 <= 39 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = 0
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + Math.PI / 20
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) <= 300 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2) + 0.024434609527920613
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) >= 301 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(c, c2) = 0
                                End If
                            End If
                        End If
                    End If

                    ' Movement runs for every active slot, steered or not. dx scales the cosine
                    ' and dy the sine separately, so unequal values stretch the path: with dr = π
                    ' and dx = 4, x falls by 4 while y changes by dy × sin π ≈ 0.
                    ch_Teki1_1_YW_V2_Val0_0_0_x(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_x(c, c2) + ch_Teki1_1_YW_V2_Val0_0_0_dx(c, c2) * Math.Cos(ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2))
                    ch_Teki1_1_YW_V2_Val0_0_0_y(c, c2) = ch_Teki1_1_YW_V2_Val0_0_0_y(c, c2) + ch_Teki1_1_YW_V2_Val0_0_0_dy(c, c2) * Math.Sin(ch_Teki1_1_YW_V2_Val0_0_0_dr(c, c2))

                    ' Touching a bound counts as leaving: x must stay strictly between −330 + WG
                    ' and Field_Width + WG + 330, and y strictly between −60 and Field_Height +
                    ' 60. WG shifts both side limits by the same amount.
                    If ch_Teki1_1_YW_V2_Val0_0_0_x(c, c2) <= 0 - 330 + WG Or ch_Teki1_1_YW_V2_Val0_0_0_x(c, c2) >= Field_Width + WG + 330 Or ch_Teki1_1_YW_V2_Val0_0_0_y(c, c2) <= 0 - 60 Or ch_Teki1_1_YW_V2_Val0_0_0_y(c, c2) >= Field_Height + 60 Then
                        ' A dropped bullet is parked here with zero speed and marked inactive. "/"
                        ' is floating division, so the parked y keeps a .5 when Field_Height - 10 is odd.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(c, c2) = Field_Width + 2550
                        ch_Teki1_1_YW_V2_Val0_0_0_y(c, c2) = (Field_Height - 10) / 2
                        ' Speeds are zeroed along with the flag, so a slot reactivated without new
                        ' dx and dy would stay still. drt and dr are left as they were.
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(c, c2) = 0
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(c, c2) = 0
                        ch_Teki1_1_YW_V2_Val0_0_0_active(c, c2) = 0
                    End If

                    ' The hit test runs only while x is above 0, so bullets in the left margin
                    ' between −330 + WG and 0 never hit. It also runs on the step a bullet is
                    ' parked, using the parked coordinates.
                    If ch_Teki1_1_YW_V2_Val0_0_0_x(c, c2) > 0 Then

                        ' The player can be hit only while ch_Jiki1_1_Active is 1 and
                        ' ch_Jiki1_1_BonBon is 0. Once one bullet sets BonBon, every later bullet
                        ' in the same pass skips the test.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is inclusive, x from Px + 20 to Px + 50 and y from Py +
                            ' 30 to Py + 70, a 30 by 40 area. For example, with ch_Jiki1_1_Px =
                            ' 100, a bullet at x = 120 or 150 can hit but one at 151 cannot.
                            If ch_Teki1_1_YW_V2_Val0_0_0_x(c, c2) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_YW_V2_Val0_0_0_x(c, c2) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_y(c, c2) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_YW_V2_Val0_0_0_y(c, c2) <= ch_Jiki1_1_Py + 70 Then

                                    ' Only the flag is set; the bullet is not deactivated and
                                    ' keeps its position, speed and heading for the next step.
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
