Option Explicit On


Partial Public Class Form1
        Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This fills one bullet slot with a start position, size and angle for the current stage, then
    ''' marks it active. Kazu0 selects the enemy; Kazu1 from 0 to 19 is the left bullet of a pair
    ''' and 20 to 39 is the right one.
    ''' </summary>
    Public Sub PutTeki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A slot that is already active is left untouched, so a repeated call on the same count
        ' does not restart a bullet in flight. Indices outside the array bounds throw here, before
        ' anything is written.
        If ch_Teki1_1_BW_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Stage 1 covers enemies 19 to 22, 23 to 29 and 56. In every stage branch of this
            ' method, the left and right x values mirror each other around Px + 15 and share one
            ' y. An edit to one side's constant therefore needs the matching edit on the other
            ' side to keep the pair centred. A stage number other than 1 to 4 takes no branch at
            ' all.
            If m_Back_No = 1 Then
                ' Left x folds to Px - 55 - 0.4 * Rt1_2 and right x to Px + 85 + 0.4 * Rt1_2,
                ' which is Px + 15 minus and plus (70 + 0.4 * Rt1_2). With Px = 200 and Rt1_2 =
                ' 10, the left bullet starts at 141 and the right at 289, both at Py - 12.
                If Kazu0 >= 19 And Kazu0 <= 22 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 10
                        ' This folds to Py - 12, the same for both bullets of the pair.
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 34 - 86 + 110 + 8
                    End If
                    ' The right formula keeps the same Rt1_2 term with its sign flipped, so a
                    ' larger Rt1_2 widens the pair evenly on both sides rather than shifting it.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 70
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 34 - 86 + 110 + 8
                    End If
                    ' The size block and the angle block test the same 0 to 39 span that the two
                    ' position tests cover between them, so both halves of the pair get a 15 by 15
                    ' box. A Kazu1 outside that span gets no position, size or angle written here.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    ' The angle is in radians, and 0.5 * Math.PI is a quarter turn. Every branch
                    ' in this method uses either 0.5 * Math.PI or 1.5 * Math.PI, two directions
                    ' half a turn apart.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Enemies 23 to 29 use no Rt terms, so the spacing is fixed. Left x is Px - 45 and
                ' right x is Px + 75, 120 apart around Px + 15, and y folds to Py - 9 for both.
                If Kazu0 >= 23 And Kazu0 <= 29 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 60
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 24
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 60
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 24
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Enemy 56 in stage 1 spreads its pair by four Rt terms. Writing S for 0.9 * Rt1_2
                ' + 3.1 * Rt1_3 + 4 * Rt1_4 + 2 * Rt1_5, left x folds to Px - 5 - S and right x to
                ' Px + 35 + S. With all four Rt values at zero, the bullets start 40 apart, at Px
                ' - 5 and Px + 35.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0) - 2 * ch_Teki1_1_Rt1_5(Kazu0) + 180
                        ' This folds to Py - 109.
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 2 * ch_Teki1_1_Rt1_5(Kazu0) + 20
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    ' Unlike the two stage 1 groups above, this group starts at 1.5 * Math.PI.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI
                    End If
                End If
            End If
            ' Each stage lists its own enemy ranges, and they do not overlap within a stage, so at
            ' most one block runs per call. Enemy 56 is placed differently here than in stage 1.
            If m_Back_No = 2 Then
                ' Enemies 0 to 5 take the fixed form Px + 15 - 26 and Px + 15 + 26, so with Px =
                ' 100 the pair starts at 89 and 141, at Py - 10. The 11 by 11 box is the smallest
                ' size set in this method.
                If Kazu0 >= 0 And Kazu0 <= 5 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 26
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 25
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 26
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 25
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Writing T for 0.5 * Rt1_2 + 2.8 * Rt1_3, left x folds to Px - 65 - T and right x
                ' to Px + 95 + T. The trailing + 80 on the right is what brings the pair's centre
                ' back to Px + 15. Both bullets start at Py - 89, and this group alone uses a 12
                ' by 12 box.
                If Kazu0 >= 37 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.8 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 80
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Range 41 to 44 begins right after 37 to 40 ends, so enemy 40 and enemy 41 follow
                ' different placement rules. With U = 0.5 * Rt1_2 + 2.8 * Rt1_3 + 3.3 * Rt1_4,
                ' left x folds to Px - 45 - U, right x to Px + 75 + U, and y to Py - 21.
                If Kazu0 >= 41 And Kazu0 <= 44 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 - 90 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) - 3.3 * ch_Teki1_1_Rt1_4(Kazu0) + 120
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 68
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 3.3 * ch_Teki1_1_Rt1_4(Kazu0) + 60
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 68
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI
                    End If
                End If
                ' Left x folds to Px - 43 - 0.6 * Rt1_2 and right x to Px + 73 + 0.6 * Rt1_2. With
                ' Rt1_2 = 5, that gives Px - 46 and Px + 76, 122 apart.
                If Kazu0 >= 45 And Kazu0 <= 54 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 20 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 13
                        ' This folds to Py - 28.
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 + 6
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 20 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 50 + 13
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 + 6
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI
                    End If
                End If
                ' The - 25 and + 25 cancel on the left, leaving left x at Px - 10 - 0.5 * Rt1_2
                ' and right x at Px + 40 + 0.5 * Rt1_2, so with Rt1_2 = 0 the pair is 50 apart.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ' This folds to Py - 296, the largest y offset in this method.
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 37 - 212
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 37 - 212
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI
                    End If
                End If
            End If
            If m_Back_No = 3 Then
                ' Left x folds to Px - 10 - 0.2 * Rt1_2 and right x to Px + 40 + 0.2 * Rt1_2. This
                ' has the same shape as enemy 56 in stage 2 but a smaller Rt1_2 factor. The y sum
                ' folds to Py - 147.
                If Kazu0 >= 9 And Kazu0 <= 11 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.2 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 39 - 98
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.2 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 39 - 98
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Enemies 6 to 8 repeat the stage 2 rule for enemies 0 to 5 exactly: Px + 15 minus
                ' and plus 26, Py - 10, an 11 by 11 box and a 0.5 * Math.PI angle.
                If Kazu0 >= 6 And Kazu0 <= 8 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 26
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 25
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 26
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 25
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Range 50 to 54 also lies inside the stage 2 range 45 to 54, but the two never
                ' meet, because m_Back_No selects a single stage per call. With V = 0.7 * Rt1_2 +
                ' 0.4 * Rt1_3 + 1.5 * Rt1_4, left x folds to Px - 10 - V and right x to Px + 40 +
                ' V. The y value folds to Py - 147, the same as the 9 to 11 group.
                If Kazu0 >= 50 And Kazu0 <= 54 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 0.4 * ch_Teki1_1_Rt1_3(Kazu0) - 1.5 * ch_Teki1_1_Rt1_4(Kazu0) + 25
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 22 - 30 - 80
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 0.4 * ch_Teki1_1_Rt1_3(Kazu0) + 1.5 * ch_Teki1_1_Rt1_4(Kazu0) + 25
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 22 - 30 - 80
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI
                    End If
                End If
            End If
            ' Stage 4 has five groups: 26 to 28, 29 to 40, 41 to 43, 53 and 54, and 55.
            If m_Back_No = 4 Then
                ' With W = 1.2 * Rt1_2 + 2.9 * Rt1_3, left x folds to Px - 5 - W and right x to Px
                ' + 35 + W, and y folds to Py - 42.
                If Kazu0 >= 26 And Kazu0 <= 28 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 2.9 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 17 - 20
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 2.9 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 17 - 20
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' Left x is Px - 3 and right x is Px + 33, a fixed 36 apart and the narrowest
                ' fixed pair here, both at Py - 11.
                If Kazu0 >= 29 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 18
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 26
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 18
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 26
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * Math.PI
                    End If
                End If
                ' With X for the four weighted Rt terms, left x folds to Px - 71 - X and right x
                ' to Px + 101 + X. The + 86 on the right is what restores the mirror around Px +
                ' 15. The y sum folds to Py - 106.
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 28 - 43 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.5 * ch_Teki1_1_Rt1_3(Kazu0) - 2.1 * ch_Teki1_1_Rt1_4(Kazu0) - 0.8 * ch_Teki1_1_Rt1_5(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 - 40
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 28 + 43 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.5 * ch_Teki1_1_Rt1_3(Kazu0) + 2.1 * ch_Teki1_1_Rt1_4(Kazu0) + 0.8 * ch_Teki1_1_Rt1_5(Kazu0) + 86
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 - 40
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI
                    End If
                End If
                ' The Or test matches only 53 and 54. Left x folds to Px - 46 - 0.4 * Rt1_2 and
                ' right x to Px + 76 + 0.4 * Rt1_2, so with Rt1_2 = 0 the pair is 122 apart at Py
                ' - 95.
                If Kazu0 = 53 Or Kazu0 = 54 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 35 - 26
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 85
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 35 + 26
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 85
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI
                    End If
                End If
                ' Left x folds to Px - 72 - 0.7 * Rt1_2 and right x to Px + 102 + 0.7 * Rt1_2, at
                ' Py - 62. Enemy 56 has no stage 3 or stage 4 branch, so in those stages it only
                ' gets the counter reset and activation below.
                If Kazu0 = 55 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 50 - 37
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 52
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '初期位置座標の指定(回転除外) 
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 50 + 37
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 52
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        'アクテイブ画像(透過付き) の大きさ 
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        '回転角度の設定 
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI
                    End If
                End If
            End If
            'システム側(重複設定) 
            ch_Teki1_1_BW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ' These, together with drt above, reset the per-shot counters, so a reused slot does
            ' not carry values over from its last shot. They and the activation below run for
            ' every free slot even when no stage branch above matched. In that case x, y, dx, dy
            ' and dr keep whatever the slot held before.
            ch_Teki1_1_BW_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            'アクテイブ(発生中) にする 
            ch_Teki1_1_BW_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' This releases only the left slot i, at count 5 * i: slot 3 goes when cnt(Kazu0) is 15, and
    ''' slot 0 at 0. The test is an exact match, so a count that jumps past a multiple of 5 never
    ''' releases that slot.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer,
                                  ByVal i As Integer)
        ' cnt is only read here, never advanced. For i from 0 to 19, the release counts run 0, 5,
        ' 10 and so on up to 95.
        If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            ' If the count stays at 5 * i over several calls, the later calls find the slot
            ' already active and change nothing. That way one bullet starts per match, not one per
            ' call.
            PutTeki1_1_BW_V2_Val0_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' This uses the same schedule as pattern 1 but releases slot i and its mirror 20 + i on the
    ''' same count, so both sides start together. For i from 0 to 19 the pair lands in the left and
    ''' right position branches; 20 + i above 39 matches no position branch.
    ''' </summary>
    Public Sub SetPtn2Teki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer,
                                  ByVal i As Integer)
        ' Both Put calls share this one count test, so through this method the left and right
        ' bullets of a pair never start on different counts.
        If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_V2_Val0_0_0(Kazu0, i)
            ' Each Put checks only its own slot, so if slot 20 + i is still active, the left
            ' bullet still starts alone, and the reverse holds too. Neither call writes Px, Py or
            ' the Rt arrays, so calling the right side before the left would give the same
            ' positions.
            PutTeki1_1_BW_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub

End Class
