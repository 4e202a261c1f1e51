' Spawns and advances enemy shots for the ch_Teki1_1 enemy group while background 1 is active.
' Each shot pattern has a spawn step and a move step. The spawn step walks fixed index ranges of
' enemies and calls the pattern's Set routine with the index of each enemy that is inside a
' game-time window and a screen region. The pattern's Move routine or routines then run once.
' Patterns run in a fixed order, so all spawns of a pattern in one pass happen before its move.
' The method changes no shared fields directly; every state change happens in the Set and Move
' routines.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index ranges overlap between patterns. Enemies 19 to 22 feed eight different spawn patterns,
    ''' and enemy 56 feeds seven. Enemies 0 to 8 feed only V1, and 9 to 14 feed only V2 Val0.
    ''' </summary>
    Sub Put_Teki1_1_Tama_No1()

        ' Any other background number returns before the Move calls as well, so this group's shots
        ' are neither spawned nor advanced outside background 1.
        If m_Back_No <> 1 Then Exit Sub

        Dim i As Integer

        ' Every block tests m_Game_Level >= 1 except the three V36 blocks, which need 5. At level
        ' 0 nothing is spawned, but the Move calls below still run.
        If m_Game_Level >= 1 Then
            For i = 0 To 8
                ' The window includes both ends: m_GameTime values of 200 and 3200 pass, while 199
                ' and 3201 do not. VB's And evaluates both sides, so both comparisons run each
                ' time.
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    ' Only the vertical position counts for V1. With Field_Height = 480, an enemy
                    ' whose Py is 100 to 380 qualifies whatever its Px.
                    If ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= Field_Height - 100 Then
                        SetTeki1_1_C_V1_Val0_0_0(i)
                    End If
                End If
            Next i
        End If

        If m_Game_Level >= 1 Then
            For i = 19 To 22
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= Field_Height - 100 Then
                        SetTeki1_1_C_V1_Val0_0_0(i)
                    End If
                End If
            Next i
        End If

        If m_Game_Level >= 1 Then
            For i = 56 To 56
                ' Enemy 56 keeps firing until 5200, as do enemies 30 to 49 further down. The
                ' remaining ranges stop after 3200.
                If m_GameTime >= 200 And m_GameTime <= 5200 Then
                    If ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= Field_Height - 100 Then
                        SetTeki1_1_C_V1_Val0_0_0(i)
                    End If
                End If
            Next i
        End If

        ' Runs once after all V1 spawns, whether or not any Set call fired in this pass, so shots
        ' already in flight keep moving.
        MoveTeki1_1_C_V1_Val0_0_0()

        If m_Game_Level >= 1 Then
            For i = 9 To 14
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    ' The enemy must lie inside a horizontal band shifted by WG, from 80 + WG to
                    ' Field_Width - 80 + WG. For example, Field_Width = 270 and WG = 10 give 90 to 200. It must
                    ' also lie in rows 60 to Field_Height - 170.
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_C_V2_Val0_0_0(i)
                    End If
                End If
            Next i
        End If

        If m_Game_Level >= 1 Then
            For i = 15 To 18
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_C_V2_Val0_0_0(i)
                    End If
                End If
            Next i
        End If

        If m_Game_Level >= 1 Then
            For i = 19 To 22
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_C_V2_Val0_0_0(i)
                    End If
                End If
            Next i
        End If

        If m_Game_Level >= 1 Then
            For i = 23 To 29 ' 30 - 1
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_C_V2_Val0_0_0(i)
                    End If
                End If
            Next i
        End If

        If m_Game_Level >= 1 Then
            ' Enemies 30 to 49 use only this V2 Val0 pattern, and they get the longer 5200 window.
            For i = 30 To 39
                If m_GameTime >= 200 And m_GameTime <= 5200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_C_V2_Val0_0_0(i)
                    End If
                End If
            Next i
        End If

        If m_Game_Level >= 1 Then
            For i = 40 To 49 ' 50 - 1
                If m_GameTime >= 200 And m_GameTime <= 5200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_C_V2_Val0_0_0(i)
                    End If
                End If
            Next i
        End If

        If m_Game_Level >= 1 Then
            For i = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_C_V2_Val0_0_0(i)
                    End If
                End If
            Next i
        End If

        ' Called after all seven V2 Val0 spawn blocks, so shots created in this pass are moved in
        ' the same pass.
        MoveTeki1_1_C_V2_Val0_0_0()

        ' Uses the same region test as V2 Val0, but only enemies 15 to 29 and 56 spawn V2 Val1.
        ' Enemies 9 to 14 and 30 to 49 are left out.
        If m_Game_Level >= 1 Then
            For i = 15 To 18
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_C_V2_Val1_0_0(i)
                    End If
                End If
            Next i
        End If

        If m_Game_Level >= 1 Then
            For i = 19 To 22
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_C_V2_Val1_0_0(i)
                    End If
                End If
            Next i
        End If

        If m_Game_Level >= 1 Then
            For i = 23 To 29
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_C_V2_Val1_0_0(i)
                    End If
                End If
            Next i
        End If

        If m_Game_Level >= 1 Then
            For i = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_C_V2_Val1_0_0(i)
                    End If
                End If
            Next i
        End If

        MoveTeki1_1_C_V2_Val1_0_0()

        ' Only enemies 19 to 22 spawn the Val2 and Val3 variants, each followed by its own Move
        ' call.
        If m_Game_Level >= 1 Then
            For i = 19 To 22
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_C_V2_Val2_0_0(i)
                    End If
                End If
            Next i
        End If

        MoveTeki1_1_C_V2_Val2_0_0()

        If m_Game_Level >= 1 Then
            For i = 19 To 22
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_C_V2_Val3_0_0(i)
                    End If
                End If
            Next i
        End If

        MoveTeki1_1_C_V2_Val3_0_0()

        If m_Game_Level >= 1 Then
            For i = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        ' One qualifying enemy starts both CLR variants in the same pass, and each
                        ' variant has its own Move call below.
                        SetTeki1_1_CLR_V4_Val0_0_0(i)
                        SetTeki1_1_CLR_V4_Val0_0_1(i)
                    End If
                End If
            Next i
        End If

        ' The two movers run in the same order as their setters.
        MoveTeki1_1_CLR_V4_Val0_0_0()
        MoveTeki1_1_CLR_V4_Val0_0_1()

        If m_Game_Level >= 1 Then
            For i = 19 To 22
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        ' Same paired spawn as CLR, but for enemies 19 to 22 under the 3200
                        ' window.
                        SetTeki1_1_A_V5_Val0_0_0(i)
                        SetTeki1_1_A_V5_Val0_0_1(i)
                    End If
                End If
            Next i
        End If

        ' Runs after both A_V5 setters, so the two variants advance together.
        MoveTeki1_1_A_V5_Val0_0_0()
        MoveTeki1_1_A_V5_Val0_0_1()

        ' This pattern is the only one gated at level 5 or above. It checks rows only (60 to Field_Height
        ' - 100) and ignores the horizontal position.
        If m_Game_Level >= 5 Then
            For i = 19 To 22
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 100 Then
                        SetTeki1_1_V36_Val0_0_0(i)
                    End If
                End If
            Next i
        End If


        ' Enemies 23 to 29 also spawn V36 under the same level 5 gate and the same vertical-only
        ' test.
        If m_Game_Level >= 5 Then
            For i = 23 To 29
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 100 Then
                        SetTeki1_1_V36_Val0_0_0(i)
                    End If
                End If
            Next i
        End If


        If m_Game_Level >= 5 Then
            For i = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 Then
                    If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 100 Then
                        SetTeki1_1_V36_Val0_0_0(i)
                    End If
                End If
            Next i
        End If


        ' Both V36 movers run even when the level gate above blocked every spawn, so existing V36
        ' shots still advance.
        MoveTeki1_1_V36_Val0_0_0()
        MoveTeki1_1_V36_Val0_0_1()

        If m_Game_Level >= 1 Then
            For i = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 Then
                    ' Enemy 56 raises the lower row bound from 60 to 130 for YW. With Field_Height
                    ' = 480 the band is 130 to 310, and a qualifying pass starts all four YW
                    ' variants.
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 130 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_YW_V2_Val0_0_0(i)
                        SetTeki1_1_YW_V2_Val0_0_1(i)
                        SetTeki1_1_YW_V2_Val0_0_2(i)
                        SetTeki1_1_YW_V2_Val0_0_3(i)
                    End If
                End If
            Next i
        End If

        ' One mover per YW variant, in the same order as the setters.
        MoveTeki1_1_YW_V2_Val0_0_0()
        MoveTeki1_1_YW_V2_Val0_0_1()
        MoveTeki1_1_YW_V2_Val0_0_2()
        MoveTeki1_1_YW_V2_Val0_0_3()

        If m_Game_Level >= 1 Then
            For i = 19 To 22
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        ' BW Val0_0_0 is shared by enemies 19 to 29 and enemy 56, so shots from
                        ' all of them advance through one mover.
                        SetTeki1_1_BW_V2_Val0_0_0(i)
                    End If
                End If
            Next i
        End If

        If m_Game_Level >= 1 Then
            For i = 23 To 29
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        SetTeki1_1_BW_V2_Val0_0_0(i)
                    End If
                End If
            Next i
        End If

        If m_Game_Level >= 1 Then
            For i = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 Then
                    ' Enemy 56 needs Py of at least 200 here. With Field_Height = 480 the band is
                    ' 200 to 310, and on a field shorter than 370 rows the band is empty, so this
                    ' block never fires.
                    If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= Field_Width - 80 + WG And ch_Teki1_1_Py(i) >= 200 And ch_Teki1_1_Py(i) <= Field_Height - 170 Then
                        ' Only enemy 56 calls the Val0_0_1 to Val0_0_3 setters. Enemies 19 to 29
                        ' start just the first BW variant.
                        SetTeki1_1_BW_V2_Val0_0_0(i)
                        SetTeki1_1_BW_V2_Val0_0_1(i)
                        SetTeki1_1_BW_V2_Val0_0_2(i)
                        SetTeki1_1_BW_V2_Val0_0_3(i)
                    End If
                End If
            Next i
        End If

        ' All four BW movers run every pass that gets past the background check, regardless of
        ' which setters fired.
        MoveTeki1_1_BW_V2_Val0_0_0()
        MoveTeki1_1_BW_V2_Val0_0_1()
        MoveTeki1_1_BW_V2_Val0_0_2()
        MoveTeki1_1_BW_V2_Val0_0_3()

    End Sub

End Class
