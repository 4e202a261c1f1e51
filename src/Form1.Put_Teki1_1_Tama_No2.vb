' On each call, and only while m_Back_No is 2, this routine scans fixed index ranges of the
' ch_Teki1_1_Px/ch_Teki1_1_Py enemy position arrays and passes each qualifying index N to one or
' more SetTeki1_1_* routines. An index qualifies when m_GameTime is in a window, either 200 to
' 3200 or 200 to 5200, and the enemy's position is inside a band built from WG, Field_Width and
' Field_Height. Sections are grouped by the suffix of the routine they call. Each section's Set
' calls come before that family's MoveTeki1_1_* calls, and the Move calls run regardless of
' whether any Set call happened. Later sections reach the V36 family only when m_Game_Level is 5
' or more; all other sections need level 1.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The whole body is one straight sequence of sections, and none of them depends on another's
    ''' result. Reordering sections between different families changes only the call order, but each
    ''' family's Set calls must stay ahead of its Move calls.
    ''' </summary>
    Public Sub Put_Teki1_1_Tama_No2()
        ' Any other background number returns before every Move call, so nothing launched by this
        ' routine is advanced during that call.
        If m_Back_No <> 2 Then Exit Sub
        '-------------------------------------------------□
        If m_Game_Level >= 1 Then
            'A1-4 G2
            For N As Integer = 37 To 40 'クリックパターン[37-40]=(初回９・大型　守→攻)
                ' Nothing here limits the rate; while the test holds, N is passed again on every
                ' call. Example band: with WG = 10, Field_Width = 300 and Field_Height = 600, X must be 90 to 230
                ' and Y 60 to 430. If Field_Width is below 160 or Field_Height below 230, the band is empty and
                ' nothing spawns.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    ' For each qualifying N, _0_0 is passed N before _0_1 is.
                    SetTeki1_1_CLR_V3_Val0_0_0(N) '斜め六連射
                    SetTeki1_1_CLR_V3_Val0_0_1(N) '斜め六連射
                End If
            Next
        End If
        'A1-3 G2
        If m_Game_Level >= 1 Then
            ' A range of 56 To 56 runs once, with N = 56; the same form recurs for index 56
            ' throughout.
            For N As Integer = 56 To 56 'クリックパターン[49]=(3面中ボス後　奴クロス小　守様子)
                ' Index 56 uses the same time window and X/Y band as enemies 37 to 40 above, so
                ' with the same positions both groups qualify together.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_CLR_V3_Val0_0_0(N) '斜め六連射
                    SetTeki1_1_CLR_V3_Val0_0_1(N) '斜め六連射
                End If
            Next
        End If
        ' The two CLR moves run after every CLR set call in this routine and are not gated by
        ' level, time or position.
        MoveTeki1_1_CLR_V3_Val0_0_0()
        MoveTeki1_1_CLR_V3_Val0_0_1()
        'A1-4 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 56 To 56 'クリックパターン[37-40]=(初回９・大型　守→攻)
                ' The same test as above, but this one feeds the LRS Val0 family instead of CLR.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_LRS_V3_Val0_0_0(N) '斜め六連射
                    SetTeki1_1_LRS_V3_Val0_0_1(N) '斜め六連射
                End If
            Next
        End If
        ' These moves run unconditionally, after the only LRS Val0 set calls in this routine.
        MoveTeki1_1_LRS_V3_Val0_0_0()
        MoveTeki1_1_LRS_V3_Val0_0_1()
        'A1-4 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 56 To 56 'クリックパターン[37-40]=(初回９・大型　守→攻)
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    ' Index 56 is also passed to the LRS Val1 pair under an identical test, so
                    ' when it qualifies it reaches CLR, LRS Val0 and LRS Val1 in the same call.
                    SetTeki1_1_LRS_V3_Val1_0_0(N) '斜め六連射
                    SetTeki1_1_LRS_V3_Val1_0_1(N) '斜め六連射
                End If
            Next
        End If
        ' These moves advance the LRS Val1 family after its only set calls.
        MoveTeki1_1_LRS_V3_Val1_0_0()
        MoveTeki1_1_LRS_V3_Val1_0_1()
        '-----------------------------
        If m_Game_Level >= 1 Then
            For N As Integer = 0 To 8 'クリックパターン[0-8]=(1面での3面への道)
                ' Only Y is tested here, in a band from 100 to Field_Height - 100, and the window ends at
                ' 3200.
                If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(N) >= 100 And ch_Teki1_1_Py(N) <= Field_Height - 100 Then
                    ' This group feeds C_V1 with no X test at all.
                    SetTeki1_1_C_V1_Val0_0_0(N) '斜めクロス1点マルチ
                End If
            Next
        End If
        'B1-1 G2
        If m_Game_Level >= 1 Then
            ' Here the window runs to 5200 instead of 3200. Example: at m_GameTime = 4000, indexes
            ' 0 to 8 are no longer tested, but 37 to 54 still are.
            For N As Integer = 37 To 54 'クリックパターン[37-53]=(4面中ボス序盤　２方向・たまビーム)
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(N) >= 100 And ch_Teki1_1_Py(N) <= Field_Height - 100 Then
                    SetTeki1_1_C_V1_Val0_0_0(N) '斜めクロス1点マルチ
                End If
            Next
        End If
        'A1-3 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 56 To 56 'クリックパターン[55]=(3面中ボス後　奴クロス大　攻様子)
                ' Index 56 shares the Y-only band of 100 to Field_Height - 100 used by the two
                ' groups above.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(N) >= 100 And ch_Teki1_1_Py(N) <= Field_Height - 100 Then
                    SetTeki1_1_C_V1_Val0_0_0(N) '斜めクロス1点マルチ
                End If
            Next
        End If
        ' This single move call serves all three C_V1 groups above.
        MoveTeki1_1_C_V1_Val0_0_0()
        '------------------------------------
        If m_Game_Level >= 1 Then
            For N As Integer = 0 To 5 'クリックパターン[0-11]=(1面での3面への道)
                ' Sections 0-5 and 6-11 use identical tests, so together they act as one range, 0
                ' to 11.
                If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_C_V2_Val0_0_0(N) '斜めクロス2点マルチ(十字＋XB)
                End If
            Next
        End If
        If m_Game_Level >= 1 Then
            For N As Integer = 6 To 11 'クリックパターン[6-11]=(1面での3面への道)
                If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_C_V2_Val0_0_0(N) '斜めクロス2点マルチ(十字＋XB)
                End If
            Next
        End If
        If m_Game_Level >= 1 Then
            For N As Integer = 12 To 14 'クリックパターン[12-14]=(1面中ボス　外２重〇)
                ' Indexes 12 to 14 have the same test as the groups before them, so splitting the
                ' ranges changes nothing in the result.
                If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_C_V2_Val0_0_0(N) '斜めクロス2点マルチ(十字＋XB)
                End If
            Next
        End If
        If m_Game_Level >= 1 Then
            For N As Integer = 15 To 24 'クリックパターン[15-24]=(3面中ボス序盤　１方向・小型反射でバラけ)
                ' The X margin is 10 here instead of 80. Example: with WG = 10 and Field_Width =
                ' 300, X may be 20 to 300, where other groups need 90 to 230.
                If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(N) >= WG + 10 And ch_Teki1_1_Px(N) <= WG + Field_Width - 10 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_C_V2_Val0_0_0(N) '斜めクロス2点マルチ(十字＋XB)
                End If
            Next
        End If
        If m_Game_Level >= 1 Then
            For N As Integer = 25 To 36 'クリックパターン[25-36]=(3面中ボス序盤　１方向・小型反射でバラけ)
                If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_C_V2_Val0_0_0(N) '斜めクロス2点マルチ(十字＋XB)
                End If
            Next
        End If
        'A1-3 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 37 To 44 'クリックパターン[47-53]=(4面中ボス序盤　２方向・たまビーム)
                ' Index 44 is in this range and in the next one. When m_GameTime is 200 to 3200
                ' and Y is at most Field_Height - 170, both tests can pass, and N = 44 is passed
                ' to C_V2 Val0 twice in one call.
                If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_C_V2_Val0_0_0(N) '斜めクロス2点マルチ(十字＋XB)
                End If
            Next
        End If
        'A1-3 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 44 To 54 'クリックパターン[49]=(1面での3面への道)
                ' The lower limit here is Field_Height - 70, not Field_Height - 170, so these enemies keep firing
                ' 100 further down than the group above.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 70 Then
                    ' Compared with the group above, this one has a longer window, to 5200, and a
                    ' lower Y limit 100 further down.
                    SetTeki1_1_C_V2_Val0_0_0(N) '斜めクロス2点マルチ(十字＋XB)
                End If
            Next
        End If
        '--------- A1-3 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 56 To 56 'クリックパターン[13]=(3面中ボス後　奴クロス大　攻様子)
                ' Index 56 gets the same extended limits as 44 to 54: a window to 5200 and Y down
                ' to Field_Height - 70.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 70 Then
                    SetTeki1_1_C_V2_Val0_0_0(N) '斜めクロス2点マルチ(十字＋XB)
                End If
            Next
        End If
        ' All seven C_V2 Val0 groups above are advanced by this one call.
        MoveTeki1_1_C_V2_Val0_0_0()
        If m_Game_Level >= 1 Then
            ' The Val1 groups cover 6-11, 37-44, 48-54 and 56; indexes 0-5, 12-36 and 45-47 never
            ' reach Val1 from here.
            For N As Integer = 6 To 11 'クリックパターン[6-11]=(1面での3面への道)
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_C_V2_Val1_0_0(N) '斜めクロス2点マルチ(十字＋XB)
                End If
            Next
        End If
        If m_Game_Level >= 1 Then
            For N As Integer = 37 To 44 'クリックパターン[37-44]=(3面での３方向ショットの排除戦　キャ弓タイプ)
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    ' Indexes 37 to 44 are also tested for Val0 above with a window ending at
                    ' 3200. After that point only Val1 and the later families can still be passed
                    ' their indexes.
                    SetTeki1_1_C_V2_Val1_0_0(N) '斜めクロス2点マルチ(十字＋XB)
                End If
            Next
        End If
        If m_Game_Level >= 1 Then
            For N As Integer = 48 To 54 'クリックパターン[48-53]=(3面から４面への道)
                ' The test for 48 to 54 matches the other Val1 groups, with a Y limit of
                ' Field_Height - 170.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_C_V2_Val1_0_0(N) '斜めクロス2点マルチ(十字＋XB)
                End If
            Next
        End If
        'A1-3 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 56 To 56 'クリックパターン[55]=(3面中ボス後　奴クロス大　攻様子)
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_C_V2_Val1_0_0(N) '斜めクロス2点マルチ(十字＋XB)
                End If
            Next
        End If
        ' This moves the Val1 family after all four of its groups have been scanned.
        MoveTeki1_1_C_V2_Val1_0_0()
        If m_Game_Level >= 1 Then
            For N As Integer = 37 To 44 'クリックパターン[37-44]=(3面での３方向ショットの排除戦　キャ弓タイプ)
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    ' The Val2 family is fed only by 37 to 44.
                    SetTeki1_1_C_V2_Val2_0_0(N) '斜めクロス2点マルチ(十字＋XB)
                End If
            Next
        End If
        ' The Val2 move comes right after its single set section.
        MoveTeki1_1_C_V2_Val2_0_0()
        If m_Game_Level >= 1 Then
            For N As Integer = 41 To 44 'クリックパターン[41-44]=(3面での３方向ショットの排除戦　キャ弓タイプ)
                ' Indexes 41 to 44 also appear in the Val2 range just above, so a qualifying index
                ' among them is passed to both Val2 and Val3 in the same call.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_C_V2_Val3_0_0(N) '斜めクロス2点マルチ(十字＋XB)
                End If
            Next
        End If
        ' The Val3 move runs whether or not any of 41 to 44 qualified.
        MoveTeki1_1_C_V2_Val3_0_0()
        If m_Game_Level >= 1 Then
            For N As Integer = 41 To 44 'クリックパターン[37-40]=(3面中ボス後　攻撃特殊)
                ' The A_V5 window for 41 to 44 ends at 3200, but index 56 below keeps its window
                ' to 5200. After 3200, only 56 can still call this pair.
                If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_A_V5_Val0_0_0(N) '攻撃力の高い敵を扇型にばら撒く
                    SetTeki1_1_A_V5_Val0_0_1(N) '攻撃力の高い敵を扇型にばら撒く
                End If
            Next
        End If
        'A1-3 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 56 To 56 'クリックパターン[49]=(3面中ボス後　奴クロス小　守様子)
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    ' The order is _0_0 then _0_1, the same as for 41 to 44.
                    SetTeki1_1_A_V5_Val0_0_0(N) '攻撃力の高い敵を扇型にばら撒く
                    SetTeki1_1_A_V5_Val0_0_1(N) '攻撃力の高い敵を扇型にばら撒く
                End If
            Next
        End If
        ' These two moves close out the A_V5 family.
        MoveTeki1_1_A_V5_Val0_0_0()
        MoveTeki1_1_A_V5_Val0_0_1()
        '--------- A1-3 G2
        If m_Game_Level >= 5 Then
            For N As Integer = 0 To 5 'クリックパターン[0-5]=(1面での3面への道)
                ' Only Y is tested in the V36 sections. The upper bound is 60 and the lower bound
                ' is Field_Height - 100.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 100 Then
                    SetTeki1_1_V36_Val0_0_0(N) '前方の敵を攻撃c_BWAry3()と同じ動き
                End If
            Next
        End If
        If m_Game_Level >= 5 Then
            For N As Integer = 37 To 40 'クリックパターン[37-40]=(初回９・大型　守→攻)
                ' Indexes 37 to 40 need Y of at least 160, which is 100 lower than the other V36
                ' groups.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(N) >= 160 And ch_Teki1_1_Py(N) <= Field_Height - 100 Then
                    SetTeki1_1_V36_Val0_0_0(N) '前方の敵を攻撃c_BWAry3()と同じ動き
                End If
            Next
        End If
        If m_Game_Level >= 5 Then
            For N As Integer = 41 To 44 'クリックパターン[41-44]=(3面中ボス序盤　２方向・たまビーム)
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 100 Then
                    ' The groups 0-5, 37-40, 41-44, 45-54 and 56 do not overlap, so each index is
                    ' passed to V36 at most once per call.
                    SetTeki1_1_V36_Val0_0_0(N) '前方の敵を攻撃c_BWAry3()と同じ動き
                End If
            Next
        End If
        If m_Game_Level >= 5 Then
            For N As Integer = 45 To 54 'クリックパターン[41-44]=(3面での３方向ショットの排除戦　キャ弓タイプ)
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 100 Then
                    SetTeki1_1_V36_Val0_0_0(N) '前方の敵を攻撃c_BWAry3()と同じ動き
                End If
            Next
        End If
        If m_Game_Level >= 5 Then
            For N As Integer = 56 To 56 'クリックパターン[49-50]=(3面中ボス後　奴クロス小　守様子)
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(N) >= 60 And ch_Teki1_1_Py(N) <= Field_Height - 100 Then
                    SetTeki1_1_V36_Val0_0_0(N) '前方の敵を攻撃c_BWAry3()と同じ動き
                End If
            Next
        End If
        ' Both V36 move routines run on every call, though the only V36 set routine called from
        ' this method is _0_0.
        MoveTeki1_1_V36_Val0_0_0()
        MoveTeki1_1_V36_Val0_0_1()
        '--------- A1-3 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 41 To 44 'クリックパターン[41-44]=(3面での３方向ショットの排除戦　キャ弓タイプ)
                ' Y must be at least 160 here, while index 56 below is allowed from Y = 120.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 160 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_YW_V2_Val0_0_0(N) '2方向に分かれて移動
                End If
            Next
        End If
        'A1-3 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 56 To 56 'クリックパターン[49]=(3面中ボス後　奴クロス小　守様子)
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 120 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    ' Index 56 alone gets all three YW set calls, in the order _0_0, _0_1, _0_2.
                    SetTeki1_1_YW_V2_Val0_0_0(N) '2方向に分かれて移動
                    SetTeki1_1_YW_V2_Val0_0_1(N) '2方向に分かれて移動
                    SetTeki1_1_YW_V2_Val0_0_2(N) '2方向に分かれて移動
                End If
            Next
        End If
        ' These three moves follow the YW set calls in matching order.
        MoveTeki1_1_YW_V2_Val0_0_0()
        MoveTeki1_1_YW_V2_Val0_0_1()
        MoveTeki1_1_YW_V2_Val0_0_2()
        '--------- A1-3 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 0 To 5 'クリックパターン[0-5]=(3面での３方向ショットの排除戦　キャ弓タイプ)
                ' The upper Y limit here is 30, which is looser than the 60 used by most sections.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 30 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_BW_V2_Val0_0_0(N) '2方向に分かれて移動
                End If
            Next
        End If
        'A1-3 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 37 To 40 'クリックパターン[37-40]=(3面での３方向ショットの排除戦　キャ弓タイプ)
                ' A lower limit of -150 lets indexes 37 to 40 qualify even when their Py is
                ' negative. Example: Py = -100 passes here, but would fail every other band in
                ' this routine.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= -150 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_BW_V2_Val0_0_0(N) '2方向に分かれて移動
                End If
            Next
        End If
        'A1-3 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 41 To 44 'クリックパターン[41-44]=(3面での３方向ショットの排除戦　キャ弓タイプ)
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 120 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    ' Only 41 to 44 get all four BW set calls, and they are made in suffix order.
                    SetTeki1_1_BW_V2_Val0_0_0(N) '2方向に分かれて移動
                    SetTeki1_1_BW_V2_Val0_0_1(N) '2方向に分かれて移動
                    SetTeki1_1_BW_V2_Val0_0_2(N) '2方向に分かれて移動
                    SetTeki1_1_BW_V2_Val0_0_3(N) '2方向に分かれて移動
                End If
            Next
        End If
        'A1-3 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 45 To 54 'クリックパターン[45-53]=(3面中ボス後　守→攻)
                ' Indexes 45 to 54 qualify from Y = 20 and get only _0_0 from this section.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 20 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    SetTeki1_1_BW_V2_Val0_0_0(N) '2方向に分かれて移動
                End If
            Next
        End If
        'A1-3 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 48 To 54 'クリックパターン[48-53]=(3面中ボス後　守→攻)
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 20 And ch_Teki1_1_Py(N) <= Field_Height - 170 Then
                    ' Indexes 48 to 54 pass the same test as the section above, so a qualifying
                    ' index there is passed to both _0_0 and _0_1, while 45 to 47 get only _0_0.
                    SetTeki1_1_BW_V2_Val0_0_1(N) '2方向に分かれて移動
                End If
            Next
        End If
        'A1-3 G2
        If m_Game_Level >= 1 Then
            For N As Integer = 56 To 56 'クリックパターン[49]=(ボス後　攻撃小　守様子)
                ' The band is Y 460 to Field_Height - 70, which is empty unless Field_Height is at least 530.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(N) >= WG + 80 And ch_Teki1_1_Px(N) <= WG + Field_Width - 80 And ch_Teki1_1_Py(N) >= 460 And ch_Teki1_1_Py(N) <= Field_Height - 70 Then
                    ' Index 56 gets _0_0 and _0_2 but not _0_1 or _0_3.
                    SetTeki1_1_BW_V2_Val0_0_0(N) '2方向に分かれて移動
                    SetTeki1_1_BW_V2_Val0_0_2(N) '2方向に分かれて移動
                End If
            Next
        End If
        ' All four BW moves run in suffix order, after every BW set section, including _0_3, whose
        ' only set calls come from indexes 41 to 44.
        MoveTeki1_1_BW_V2_Val0_0_0()
        MoveTeki1_1_BW_V2_Val0_0_1()
        MoveTeki1_1_BW_V2_Val0_0_2()
        MoveTeki1_1_BW_V2_Val0_0_3()
        '-------------------------------------------------□
    End Sub
End Class
