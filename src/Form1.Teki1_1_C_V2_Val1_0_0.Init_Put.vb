Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'新しく宣言したのに！！

    'チャレンジコース用データの定義

    'チャレンジ敵処理用定数配列の定義

    'チャレンジテキ１初期化
    Public Sub InitTeki1_1_C_V2_Val1_0_0()
        ' i and j run over the same two indices, group and slot, that PutTeki1_1_C_V2_Val1_0_0
        ' receives as Kazu0 and Kazu1.
        Dim i As Integer
        Dim j As Integer

        ' These loop bounds need every per-slot array to hold at least 65 by 40 entries and cnt at
        ' least 65. Each slot is parked at x = Field_Width + 2550 and y = (Field_Height - 10) / 2, so Field_Height = 480
        ' gives 235.
        For i = 0 To ch_Teki1_1_MAX
            ' Every slot of group i is reset, including slots that no background table in
            ' PutTeki1_1_C_V2_Val1_0_0 positions, so such slots keep these parked values if they
            ' are later activated.
            For j = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                ' The parked x sits 2550 units past Field_Width, and Put overwrites it only for
                ' the groups and halves listed for the current background.
                ch_Teki1_1_C_V2_Val1_0_0_x(i, j) = Field_Width + 2550
                ch_Teki1_1_C_V2_Val1_0_0_y(i, j) = (Field_Height - 10) / 2
                ' Zero speed keeps a parked slot where it is until Put gives it its group's speed.
                ch_Teki1_1_C_V2_Val1_0_0_dx(i, j) = 0
                ch_Teki1_1_C_V2_Val1_0_0_dy(i, j) = 0
                ' dr is zeroed here, while Put gives every listed slot a heading: π/2 for most
                ' groups, and a mirrored pair of angles for groups 53 to 56 on background 4.
                ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = 0
                ' Put also zeroes drt on every placement, so this value matters only for slots
                ' that are never placed.
                ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
                ch_Teki1_1_C_V2_Val1_0_0_acnt(i, j) = 0 'キャラクタのパターン
                ' Init leaves stf at 0 and Put sets it to 1, so after Init only placed slots carry
                ' the value 1.
                ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 0
                ch_Teki1_1_C_V2_Val1_0_0_bonbon(i, j) = 0 ' ボンバーされた場合の倒される様子を表す
                ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(i, j) = 0 ' ボンバーされた場合の経過時間(速度にも影響)用
                ' Clearing active is what lets PutTeki1_1_C_V2_Val1_0_0 place this slot again,
                ' because its guard refuses any slot whose flag is not 0. Calling Init therefore
                ' re-arms every slot of every group at once.
                ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 0 'アクティブであれば１、それ以外ならば０を入れる
            Next
            ' SetPtn compares this counter with 5 * i, so a stale value would skip or shift
            ' placements for the group.
            ch_Teki1_1_C_V2_Val1_0_0_cnt(i) = 0
        Next
    End Sub

    'チャレンジテキ１設置
    Public Sub PutTeki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' Only an inactive slot is placed, so calling again for a slot that is already active
        ' changes nothing and a repeated count match cannot restart it. Kazu0 and Kazu1 must be
        ' inside the array bounds or this read throws.
        If ch_Teki1_1_C_V2_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            ' The four background checks are separate If blocks, not ElseIf, but m_Back_No is not
            ' changed inside this method, so at most one of them runs per call. In every table
            ' below, the left and right x formulas are symmetric about Px + 15, and both halves
            ' share one y, so a listed group always starts as a mirrored pair.
            If m_Back_No = 1 Then
                ' Groups 15 to 18 share one formula, but Px, Py, Rt1_2 and Rt1_3 are read per
                ' group, so each group in the range starts from its own anchor values.
                If Kazu0 >= 15 And Kazu0 <= 18 Then
                    ' Kazu1 never enters the x or y formula, so all 20 slots of a half get the
                    ' same start point and heading and differ only in when SetPtn places them.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Slots 0 to 19 form the left side and subtract the spread, while slots 20
                        ' to 39 add it. Left x = Px - 10 - 0.7 * Rt1_2 and right x = Px + 40 + 0.7
                        ' * Rt1_2, so with Px = 100 and Rt1_2 = 10 the pair starts at 83 and 147,
                        ' centred on Px + 15.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ' y = Py + 35 - 2.8 * Rt1_3, so Py = 200 and Rt1_3 = 5 give 221, the same
                        ' for both sides.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 100 / 2
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 100 / 2
                    End If

                    ' dx and dy get the same value in every group. A Kazu1 outside 0 to 39 leaves
                    ' speed and heading unchanged.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 10
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 10
                    ' Every listed group on backgrounds 1 to 3 gets π/2, about 1.5708; only groups
                    ' 53 to 56 on background 4 use other headings.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If

                ' Groups 19 to 22 spread wider, with 1.2 * Rt1_2 per side instead of 0.7, and move
                ' faster at 13.
                If Kazu0 >= 19 And Kazu0 <= 22 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' This reduces to Px - 25 - 1.2 * Rt1_2 on the left and Px + 55 + 1.2 *
                        ' Rt1_2 on the right, so Px = 100 and Rt1_2 = 10 give 63 and 167.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ' y = Py + 46 for both halves, with no Rt1_3 term, unlike groups 15 to 18.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 34 + 90
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 34 + 90
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 13
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 13
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                ' Groups 23 to 29 use the 0.7 spread of groups 15 to 18 but with a fixed y offset
                ' and speed 14.
                If Kazu0 >= 23 And Kazu0 <= 29 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left x = Px - 25 - 0.7 * Rt1_2 and right x = Px + 55 + 0.7 * Rt1_2, so
                        ' Px = 100 and Rt1_2 = 10 give 68 and 162.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ' The constants reduce to y = Py - 12 for every slot in this group.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 130 + 160
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 130 + 160
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 14
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 14
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                ' Group 56 is also placed by backgrounds 2 and 4, each with its own offsets and
                ' speed.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' On background 1, group 56 reuses the position formulas of groups 23 to
                        ' 29 exactly; only its speed differs.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 130 + 160
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 130 + 160
                    End If

                    ' Speed 16 here is faster than the 10 to 14 given to the other groups on
                    ' background 1.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If
            ' A background outside 1 to 4, or a group not listed for the current background, sets
            ' no position, speed or heading here.
            If m_Back_No = 2 Then
                ' Groups 6 to 11 use the same x formulas as background 1 groups 15 to 18, but a
                ' fixed y of Py + 35 with no Rt1_3 term.
                If Kazu0 >= 6 And Kazu0 <= 11 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 50
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 50
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 10
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 10
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If

                ' Groups 37 to 40 combine a 0.5 * Rt1_2 spread with the Rt1_3 shift noted below.
                If Kazu0 >= 37 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' For groups 37 to 40 the code also shifts x by 2.8 * Rt1_3, outward on
                        ' each side.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ' Both halves start at y = Py + 31. Left x reduces to Px - 25 - 0.5 *
                        ' Rt1_2 - 2.8 * Rt1_3, so Px = 100, Rt1_2 = 10 and Rt1_3 = 5 give 56 on
                        ' the left and 174 on the right.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 120
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 120
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                ' On this background, groups 41 to 44 use left x = Px - 10 - 0.5 * Rt1_2, right x
                ' = Px + 40 + 0.5 * Rt1_2 and y = Py + 20. Background 4 places groups 41 to 43
                ' with different values.
                If Kazu0 >= 41 And Kazu0 <= 44 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 + 60
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                ' Groups 48 to 54 overlap groups placed on backgrounds 3 and 4, but each
                ' background computes its own position, speed and heading for them.
                If Kazu0 >= 48 And Kazu0 <= 54 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left x reduces to Px - 5 - 0.6 * Rt1_2 - 2.7 * Rt1_3 and right x to Px +
                        ' 35 + 0.6 * Rt1_2 + 2.7 * Rt1_3. With Px = 100, Rt1_2 = 10 and Rt1_3 = 5
                        ' they give 75.5 and 154.5, before any conversion to the arrays' element
                        ' type, which Option Strict Off allows without a cast.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 20 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 10 - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 15
                        ' Py - 15 - 19 - 32 + 120 = Py + 54.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 32 + 120
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 20 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 10 + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 15
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 32 + 120
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If

                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Here 15 * 2 adds 30, so left x = Px - 15 - 0.6 * Rt1_2 and right x = Px
                        ' + 45 + 0.6 * Rt1_2.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 15 * 2
                        ' The constants cancel to y = Py - 34 for both halves.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 37 + 50
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 15 * 2
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 37 + 50
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If

            If m_Back_No = 3 Then
                ' After the constants cancel, left x = Px - 20 - 0.8 * Rt1_2 - 3.2 * Rt1_3 and
                ' right x = Px + 50 + 0.8 * Rt1_2 + 3.2 * Rt1_3.
                If Kazu0 >= 9 And Kazu0 <= 11 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' With Px = 100, Rt1_2 = 10 and Rt1_3 = 5, the left half starts at 56 and
                        ' the right half at 174.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 10 + 12 + 13
                        ' -10 - 39 - 41 + 56 + 29 + 64 sums to 59, so y = Py + 59.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 39 - 41 + 56 + 29 + 64
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 10 + 12 + 13
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 39 - 41 + 56 + 29 + 64
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                ' Groups 50 to 54 reuse the x formulas of background 1 groups 15 to 18, with y =
                ' Py + 23 and speed 16.
                If Kazu0 >= 50 And Kazu0 <= 54 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 22 + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 22 + 60
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If
            If m_Back_No = 4 Then
                ' Groups 41 to 43 use the wider 1.2 spread here: left x = Px - 10 - 1.2 * Rt1_2,
                ' right x = Px + 40 + 1.2 * Rt1_2 and y = Py + 15. Group 44 is not listed on this
                ' background.
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 + 50
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 + 50
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                ' For groups 53 and 54, x reduces to Px - 39 - 0.4 * Rt1_2 on the left and Px + 69
                ' + 0.4 * Rt1_2 on the right, and y reduces to Py - 3.
                If Kazu0 = 53 Or Kazu0 = 54 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' With Px = 100 and Rt1_2 = 10, the left half starts at 57 and the right
                        ' half at 173.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 35 - 19
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 85 + 92
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 35 + 19
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 85 + 92
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    ' The two headings add up to π (1.9199 + 1.2217 ≈ 3.1416), so the left and
                    ' right enemies mirror each other about the π/2 heading the other groups use.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = 1.9198621771937625
                    ' Here dr is chosen per half: the left half is about 0.3491 above π/2 and the
                    ' right half the same amount below it.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = 1.2217304763960306
                End If
                ' Group 55 reduces to x = Px - 62 - 0.7 * Rt1_2 on the left and Px + 92 + 0.7 *
                ' Rt1_2 on the right, with y = Py + 38.
                If Kazu0 = 55 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 50 - 27
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 52 + 100
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 50 + 27
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 52 + 100
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    ' Group 55 uses the same two headings as groups 53 and 54.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = 1.9198621771937625
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = 1.2217304763960306
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' x reduces to Px - 42 - 3.2 * Rt1_2 - 11.3 * Rt1_3 on the left and Px +
                        ' 72 + 3.2 * Rt1_2 + 11.3 * Rt1_3 on the right, with y = Py + 6. Px = 100,
                        ' Rt1_2 = 10 and Rt1_3 = 5 give -30.5 and 260.5, so this spread grows
                        ' faster with Rt1_2 and Rt1_3 than in any other group.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 3.2 * ch_Teki1_1_Rt1_2(Kazu0) - 11.3 * ch_Teki1_1_Rt1_3(Kazu0) + 45 - 12
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 48 + 200
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 3.2 * ch_Teki1_1_Rt1_2(Kazu0) + 11.3 * ch_Teki1_1_Rt1_3(Kazu0) + 45 + 12
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 48 + 200
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    ' This pair also adds up to π and mirrors about π/2, like the pair for groups
                    ' 53 to 55.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = 1.8500490071139892
                    ' Each heading is about 0.2793 from π/2, a narrower fan than the 0.3491 used
                    ' for groups 53 to 55.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = 1.2915436464758039
                End If

            End If

            ' These resets run on every call that finds the slot inactive, even when no background
            ' or group above matched. Such a slot goes active with whatever x, y, dx, dy and dr it
            ' last held (after Init, the parked position and zero speed).
            ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0 'アトン値によるキャラクタの傾き用
            ' acnt starts counting from zero again on each placement.
            ch_Teki1_1_C_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0 'キャラクタのパターン
            ' stf becomes 1 here, while Init leaves it at 0.
            ch_Teki1_1_C_V2_Val1_0_0_stf(Kazu0, Kazu1) = 1 'キャラクタの状態を表す
            ch_Teki1_1_C_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0 ' ボンバーされた場合の倒される様子を表す
            ' Both bomb fields are reset so that a reused slot carries no bomb state from its
            ' previous run.
            ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0 ' ボンバーされた場合の経過時間(速度にも影響)用
            ' active is set last, after every other field. From here on, the guard at the top
            ' refuses this slot until something sets the flag back to 0, as Init does.
            ch_Teki1_1_C_V2_Val1_0_0_active(Kazu0, Kazu1) = 1 'アクティブであれば１、それ以外ならば０を入れる
        End If

    End Sub

    'チャレンジテキ１カウント数指定で設置１
    Public Sub SetPtn1Teki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        ' Slot i appears when this group's counter reaches 5 * i, so slot 3 appears at count 15.
        ' The counter is not advanced here, and a slot that is already active is left alone.
        If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 5 * i Then
            ' Only slot i is placed. Its right-hand partner 20 + i stays parked unless another
            ' call places it, as SetPtn2 does.
            Call PutTeki1_1_C_V2_Val1_0_0(Kazu0, i)
        End If

    End Sub

    'チャレンジテキ１カウント数指定で設置２
    Public Sub SetPtn2Teki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        ' The same timing rule as SetPtn1 applies: i = 0 fires at count 0 and i = 19 at count 95.
        If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 5 * i Then
            ' Each Put call checks its own slot's active flag, so if one side is already active,
            ' the other side is still placed.
            Call PutTeki1_1_C_V2_Val1_0_0(Kazu0, i)
            ' The right-hand partner 20 + i appears on the same count. Keeping i from 0 to 19
            ' keeps the partner within 20 to 39.
            Call PutTeki1_1_C_V2_Val1_0_0(Kazu0, 20 + i)
        End If

    End Sub
End Class
