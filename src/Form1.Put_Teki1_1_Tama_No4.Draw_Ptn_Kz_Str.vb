' Runs the bullet patterns of background 4 and draws the staff-roll image columns.
' Put_Teki1_1_Tama_No4 works through a fixed sequence of patterns. For each pattern it tests every
' slot of fixed groups against game level, game time and a band on that slot's X and Y, and calls
' the pattern's Set routine for each slot that passes. It then calls the pattern's Move routine
' once, whether or not any slot passed. All of its inputs are shared Form1 fields: m_Back_No,
' m_Game_Level, m_GameTime, WG, Field_Width, Field_Height and the arrays ch_Teki1_1_Px and
' ch_Teki1_1_Py. The three Draw_Ptn_Kz_Str routines act only while m_Kz_Stfr_On is 1, and paint 13
' copies of one image in a column at 160-pixel steps, placed from ch_StaffRoll1_1_Px and
' ch_StaffRoll1_1_Py.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    '敵キャラクタ１−１（Ｖ１固定型）

    'スタッフロール１−１のX座標・Y座標

    Public Sub Put_Teki1_1_Tama_No4()
        ' zz is reused as the loop variable by every block below, and each For sets it afresh, so
        ' no value carries from one block to the next.
        Dim zz As Integer
        ' On any background other than 4, the method returns here, so none of the Set or Move
        ' routines below is called on this pass.
        If m_Back_No <> 4 Then Exit Sub

        'zz：スロットの敵キャラクタ番号
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 20 To 25
                ' And does not short-circuit in VB, so both coordinate arrays are indexed for
                ' every zz even when the time test fails; they must hold at least 57 elements
                ' here, because slot 56 is used. A slot starts bullets only while game time is 200
                ' to 5200 inclusive and the slot is inside the band: X from 80 + WG to Field_Width - 80 +
                ' WG, and Y from 60 to Field_Height - 70. For example, with Field_Width = 300, WG = 10 and Field_Height =
                ' 500, X must be 90 to 230 and Y 60 to 430.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン１
                    SetTeki1_1_C_V1_Val0_0_0(zz)
                End If
            Next zz
        End If
        ' Slots 26 to 28 get no block for pattern one, so pattern one is only ever started for
        ' slots 20 to 25, 29 to 43 and 53 to 56; slots 0 to 19 and 44 to 52 never start it.
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 29 To 40
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン１
                    SetTeki1_1_C_V1_Val0_0_0(zz)
                End If
            Next zz
        End If
        ' Slots 41 to 43 appear in every Set group of patterns one to four and the ground pattern,
        ' so one slot inside the band can start all of them in the same pass.
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 41 To 43
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン１
                    SetTeki1_1_C_V1_Val0_0_0(zz)
                End If
            Next zz
        End If
        ' Slots 44 to 52 are skipped here; the next group for pattern one starts at 53.
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 53 To 55
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン１
                    SetTeki1_1_C_V1_Val0_0_0(zz)
                End If
            Next zz
        End If
        ' A loop from 56 to 56 runs its body exactly once, for slot 56 alone.
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン１
                    SetTeki1_1_C_V1_Val0_0_0(zz)
                End If
            Next zz
        End If

        'パターン１
        MoveTeki1_1_C_V1_Val0_0_0()

        ' The level test sits outside each loop. With m_Game_Level below 1, every Set call guarded
        ' by level 1 is skipped, but the Move calls between the blocks still run on each pass.
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 0 To 19
                ' This block covers slots
                ' 0 to 19. Together with the blocks below it, pattern two is started for every
                ' slot from 0 to 56.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン２
                    SetTeki1_1_C_V2_Val0_0_0(zz)
                End If
            Next zz
        End If
        ' Same test and Set routine as the block above, now for slots 20 to 25; splitting the
        ' range 0 to 56 into blocks does not change which slots are tested.
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 20 To 25
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン２
                    SetTeki1_1_C_V2_Val0_0_0(zz)
                End If
            Next zz
        End If
        ' Slots 26 to 28 start pattern two even though they never start pattern one.
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 26 To 28
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン２
                    SetTeki1_1_C_V2_Val0_0_0(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 29 To 40
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン２
                    SetTeki1_1_C_V2_Val0_0_0(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 41 To 43
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン２
                    SetTeki1_1_C_V2_Val0_0_0(zz)
                End If
            Next zz
        End If
        ' Slots 44 to 49 appear only in pattern two and never in any other pattern of this method.
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 44 To 49
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン２
                    SetTeki1_1_C_V2_Val0_0_0(zz)
                End If
            Next zz
        End If
        ' Slots 50 to 52, like 44 to 49, start only pattern two.
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 50 To 52
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン２
                    SetTeki1_1_C_V2_Val0_0_0(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 53 To 55
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン２
                    SetTeki1_1_C_V2_Val0_0_0(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン２
                    SetTeki1_1_C_V2_Val0_0_0(zz)
                End If
            Next zz
        End If

        'パターン２
        MoveTeki1_1_C_V2_Val0_0_0()

        ' Pattern three uses the same wide band and time window as patterns one and two, but only
        ' slots 41 to 43 and 53 to 56 can start it.
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 41 To 43
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン３
                    SetTeki1_1_C_V2_Val1_0_0(zz)
                End If
            Next zz
        End If
        ' Slots 53 to 55 start patterns one to four here, but not the ground pattern or the tank
        ' shots further down.
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 53 To 55
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン３
                    SetTeki1_1_C_V2_Val1_0_0(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン３
                    SetTeki1_1_C_V2_Val1_0_0(zz)
                End If
            Next zz
        End If

        'パターン３
        MoveTeki1_1_C_V2_Val1_0_0()

        ' Pattern four repeats the slot groups of pattern three: 41 to 43, 53 to 55 and 56.
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 41 To 43
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン４
                    SetTeki1_1_C_V2_Val2_0_0(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 53 To 55
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン４
                    SetTeki1_1_C_V2_Val2_0_0(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン４
                    SetTeki1_1_C_V2_Val2_0_0(zz)
                End If
            Next zz
        End If

        'パターン４
        MoveTeki1_1_C_V2_Val2_0_0()

        ' Pattern five has a single Set group, so slot 56 is the only slot that can ever start it.
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 60 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'パターン５
                    SetTeki1_1_C_V2_Val3_0_0(zz)
                End If
            Next zz
        End If

        'パターン５
        MoveTeki1_1_C_V2_Val3_0_0()


        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 41 To 43
                ' For slots 41 to 43 the time limit is 3200 rather than 5200. The Y band is
                ' narrower, 100 to Field_Height - 170 (100 to 330 with Field_Height = 500). Slot 56 below keeps
                ' the 5200 limit with the same narrow band.
                If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 100 And ch_Teki1_1_Py(zz) <= Field_Height - 170 Then
                    'パターン１－２　（地表）
                    SetTeki1_1_A_V5_Val0_0_0(zz)
                    ' Both ground-pattern Set routines get the same slot back to back, so whenever
                    ' the test passes both parts start on the same pass.
                    SetTeki1_1_A_V5_Val0_0_1(zz)
                End If
            Next zz
        End If
        ' Slots 53 to 55 get no block for the ground pattern; only 41 to 43 and 56 can start it.
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 100 And ch_Teki1_1_Py(zz) <= Field_Height - 170 Then
                    'パターン１－２　（地表）
                    SetTeki1_1_A_V5_Val0_0_0(zz)
                    SetTeki1_1_A_V5_Val0_0_1(zz)
                End If
            Next zz
        End If

        'パターン１－２　（地表）
        MoveTeki1_1_A_V5_Val0_0_0()
        ' Both ground-pattern Move routines run after all Set calls for that pattern, in the order
        ' _0 then _1.
        MoveTeki1_1_A_V5_Val0_0_1()

        ' Below level 3 both tank Set blocks are skipped, but the two Move calls after them still
        ' run each pass. Example with Field_Height = 500: Y must be 180 to 400.
        If m_Game_Level >= 3 Then
            '戦車（地形無視）のレベル毎
            For zz = 41 To 43
                ' Tank shots need level 3 or higher and test only Y, from 180 to Field_Height - 100. There
                ' is no X band, so a slot can fire them anywhere across the width.
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(zz) >= 180 And ch_Teki1_1_Py(zz) <= Field_Height - 100) Then
                    ' The pair of tank Set routines takes the same slot in a fixed order, _0 then
                    ' _1.
                    SetTeki1_1_V18_108_En_Val0_0_0(zz)
                    SetTeki1_1_V18_108_En_Val0_0_1(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 3 Then
            '戦車（地形無視）のレベル毎
            For zz = 56 To 56
                ' Slot 56 uses the same Y-only test as slots 41 to 43, so its X position does not
                ' matter for tank shots either.
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(zz) >= 180 And ch_Teki1_1_Py(zz) <= Field_Height - 100) Then
                    SetTeki1_1_V18_108_En_Val0_0_0(zz)
                    SetTeki1_1_V18_108_En_Val0_0_1(zz)
                End If
            Next zz
        End If
        ' Called once per pass, after all tank Set calls, whatever the level.
        MoveTeki1_1_V18_108_En_Val0_0_0()
        MoveTeki1_1_V18_108_En_Val0_0_1()

        ' Level 5 or higher only. Y runs from 50 to Field_Height - 100 with no X check, for slots 29 to 43
        ' and 53 to 56.
        If m_Game_Level >= 5 Then
            ' Example with Field_Height = 500: a slot from 29 to 40 starts this pattern when its Y
            ' is 50 to 400, wherever its X lies.
            For zz = 29 To 40
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(zz) >= 50 And ch_Teki1_1_Py(zz) <= Field_Height - 100) Then
                    SetTeki1_1_V36_Val0_0_0(zz)
                End If
            Next zz
        End If
        ' Same Y-only test for slots 41 to 43.
        If m_Game_Level >= 5 Then
            'レベル毎
            For zz = 41 To 43
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(zz) >= 50 And ch_Teki1_1_Py(zz) <= Field_Height - 100) Then
                    SetTeki1_1_V36_Val0_0_0(zz)
                End If
            Next zz
        End If
        ' Slots 53 to 55 start this pattern at level 5 or higher, although they never start the
        ' tank shots above.
        If m_Game_Level >= 5 Then
            'レベル毎
            For zz = 53 To 55
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(zz) >= 50 And ch_Teki1_1_Py(zz) <= Field_Height - 100) Then
                    SetTeki1_1_V36_Val0_0_0(zz)
                End If
            Next zz
        End If
        ' Slot 56 closes the level-5 groups. Only the _0_0_0 Set routine is called in any of these
        ' four blocks.
        If m_Game_Level >= 5 Then
            'レベル毎
            For zz = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And (ch_Teki1_1_Py(zz) >= 50 And ch_Teki1_1_Py(zz) <= Field_Height - 100) Then
                    SetTeki1_1_V36_Val0_0_0(zz)
                End If
            Next zz
        End If
        '戦車（３６）
        MoveTeki1_1_V36_Val0_0_0()

        ' Both level-5 Move routines are called once per pass, even when the level is below 5.
        MoveTeki1_1_V36_Val0_0_1()

        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 26 To 28
                ' YW cluster uses the narrow Y band, 100 to Field_Height - 170. Slots 26 to 28 start three
                ' parts, slots 41 to 43 and 56 start all four, and slots 29 to 40 and 53 to 55
                ' start only the first.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 100 And ch_Teki1_1_Py(zz) <= Field_Height - 170 Then
                    'クラスタ「ＹＷ－白い砲弾型の基本形」
                    SetTeki1_1_YW_V2_Val0_0_0(zz)
                    ' Each part of the YW cluster gets the same slot, one after another in a fixed
                    ' order, so the parts a slot starts all start on the same pass.
                    SetTeki1_1_YW_V2_Val0_0_1(zz)
                    SetTeki1_1_YW_V2_Val0_0_2(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 29 To 40
                ' Example with Field_Width = 300, WG = 10 and Field_Height = 500: X must be 90 to
                ' 230 and Y 100 to 330.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 100 And ch_Teki1_1_Py(zz) <= Field_Height - 170 Then
                    'クラスタ「ＹＷ－白い砲弾型の基本形」
                    SetTeki1_1_YW_V2_Val0_0_0(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 41 To 43
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 100 And ch_Teki1_1_Py(zz) <= Field_Height - 170 Then
                    'クラスタ「ＹＷ－白い砲弾型の基本形」
                    SetTeki1_1_YW_V2_Val0_0_0(zz)
                    SetTeki1_1_YW_V2_Val0_0_1(zz)
                    SetTeki1_1_YW_V2_Val0_0_2(zz)
                    ' The fourth YW part, _0_0_3, is started only by slots 41 to 43 and 56.
                    SetTeki1_1_YW_V2_Val0_0_3(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 53 To 55
                ' Slots 53 to 55 start only the first YW part, like slots 29 to 40.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 100 And ch_Teki1_1_Py(zz) <= Field_Height - 170 Then
                    'クラスタ「ＹＷ－白い砲弾型の基本形」
                    SetTeki1_1_YW_V2_Val0_0_0(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 100 And ch_Teki1_1_Py(zz) <= Field_Height - 170 Then
                    'クラスタ「ＹＷ－白い砲弾型の基本形」
                    SetTeki1_1_YW_V2_Val0_0_0(zz)
                    SetTeki1_1_YW_V2_Val0_0_1(zz)
                    SetTeki1_1_YW_V2_Val0_0_2(zz)
                    SetTeki1_1_YW_V2_Val0_0_3(zz)
                End If
            Next zz
        End If
        'クラスタ「ＹＷ－白い砲弾型の基本形」
        MoveTeki1_1_YW_V2_Val0_0_0()
        ' The four YW Move routines run once each per pass, in order, after every YW Set call.
        MoveTeki1_1_YW_V2_Val0_0_1()
        MoveTeki1_1_YW_V2_Val0_0_2()
        MoveTeki1_1_YW_V2_Val0_0_3()

        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 26 To 28
                ' BW cluster lets Y go down to Field_Height - 70, unlike YW. Slots 26 to 28 and 41 to 43
                ' start three parts, slots 29 to 40 and 53 to 55 start only the first, and slot 56
                ' starts none.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 100 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'クラスタ「ＢＷ　＝　白い砲弾型の基本形」
                    SetTeki1_1_BW_V2_Val0_0_0(zz)
                    ' Same ordered Set calls as the YW cluster, but the BW cluster has only three
                    ' parts, _0 to _2.
                    SetTeki1_1_BW_V2_Val0_0_1(zz)
                    SetTeki1_1_BW_V2_Val0_0_2(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 29 To 40
                ' Example with Field_Height = 500: Y must be 100 to 430, which is 100 more at the
                ' bottom than the YW band of 100 to 330.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 100 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'クラスタ「ＢＷ　＝　白い砲弾型の基本形」
                    SetTeki1_1_BW_V2_Val0_0_0(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 41 To 43
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 100 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'クラスタ「ＢＷ　＝　白い砲弾型の基本形」
                    SetTeki1_1_BW_V2_Val0_0_0(zz)
                    SetTeki1_1_BW_V2_Val0_0_1(zz)
                    SetTeki1_1_BW_V2_Val0_0_2(zz)
                End If
            Next zz
        End If
        If m_Game_Level >= 1 Then
            'レベル毎
            For zz = 53 To 55
                ' Slots 53 to 55 start only the first BW part.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(zz) >= 80 + WG And ch_Teki1_1_Px(zz) <= Field_Width - 80 + WG And ch_Teki1_1_Py(zz) >= 100 And ch_Teki1_1_Py(zz) <= Field_Height - 70 Then
                    'クラスタ「ＢＷ　＝　白い砲弾型の基本形」
                    SetTeki1_1_BW_V2_Val0_0_0(zz)
                End If
            Next zz
        End If
        'クラスタ「ＢＷ　＝　白い砲弾型の基本形」
        MoveTeki1_1_BW_V2_Val0_0_0()
        ' The three BW Move routines close the method; they run once each per pass.
        MoveTeki1_1_BW_V2_Val0_0_1()
        MoveTeki1_1_BW_V2_Val0_0_2()

    End Sub

    ''' <summary>
    ''' Draws Img01 in place onto CanvasWork. Example with ch_StaffRoll1_1_Px = 200 and
    ''' ch_StaffRoll1_1_Py = 0: every copy sits at x 144, the first at y -50 and the last at 160 *
    ''' 12 - 50 = 1870, each scaled to 180 by 120.
    ''' </summary>
    Public Sub Draw_Ptn_Kz_Str_J1_0(ByVal CanvasWork As Bitmap, ByVal Img01 As Image)
        Dim x As Integer
        ' The whole column is drawn only when m_Kz_Stfr_On is exactly 1; any other value draws
        ' nothing.
        If m_Kz_Stfr_On <> 1 Then Exit Sub


        '160   120
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
            ' x from 0 to 12 inclusive gives 13 copies. A 160-pixel step with 120-pixel height
            ' leaves a 40-pixel gap between copies.
            For x = 0 To 12
                ' DrawImage with a position, width and height scales Img01 to 180 by 120, whatever
                ' its own size.
                g.DrawImage(Img01,
                ch_StaffRoll1_1_Px - 56, ch_StaffRoll1_1_Py + 160 * x - 50, 180, 120)
            Next x
        End Using
    End Sub
    ''' <summary>
    ''' Same column as J1_0, but each copy is 240 wide and starts 106 left of ch_StaffRoll1_1_Px.
    ''' Example: Px = 200 gives copies spanning x 94 to 334.
    ''' </summary>
    Public Sub Draw_Ptn_Kz_Str_J2_0(ByVal CanvasWork As Bitmap, ByVal Img01 As Image)
        Dim x As Integer
        ' Draws nothing unless m_Kz_Stfr_On is 1, like J1_0.
        If m_Kz_Stfr_On <> 1 Then Exit Sub


        '160   120
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
            ' 13 copies, with y rising by 160 for each x. With Py = 0, y runs -50, 110, 270 and on
            ' up to 1870.
            For x = 0 To 12
                g.DrawImage(Img01,
                ch_StaffRoll1_1_Px - 106, ch_StaffRoll1_1_Py + 160 * x - 50, 240, 120)
            Next x
        End Using
    End Sub

    ''' <summary>
    ''' Copies are 160 by 150 and start 108 left and 65 above the staff-roll point. With Px = 200
    ''' and Py = 0, they sit at x 92, and y runs from -65 to 160 * 12 - 65 = 1855.
    ''' </summary>
    Public Sub Draw_Ptn_Kz_Str_J3_0(ByVal CanvasWork As Bitmap, ByVal Img01 As Image)
        Dim x As Integer
        If m_Kz_Stfr_On <> 1 Then Exit Sub


        ' The Using block disposes the Graphics created on CanvasWork when the loop ends, also if
        ' DrawImage throws.
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
            ' The 150-pixel height against the 160-pixel step leaves only a 10-pixel gap between
            ' copies.
            For x = 0 To 12
                g.DrawImage(Img01,
                ch_StaffRoll1_1_Px - 108, ch_StaffRoll1_1_Py + 160 * x - 65, 160, 150)
            Next x
        End Using
    End Sub

End Class
