' Runs the per-call step of several numbered pattern routines for the ch_Teki1_1 entries while
' m_Back_No is 3. For each pattern, loops over fixed index groups. An index passes when m_GameTime
' is between 200 and 5200 and its ch_Teki1_1_Px/ch_Teki1_1_Py position lies inside that pattern's
' window, and the routine then calls the pattern's Set routine with that index. After all of a
' pattern's Set loops, its Move routine or routines run once. The Set loops need m_Game_Level of
' at least 1, 3 or 5, but the Move calls sit outside those checks. Positions, the clock, WG,
' Field_Width and Field_Height are only read here.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Takes no arguments and works only from Form1 fields. When m_Back_No is not 3 it returns
    ''' before any Set or Move call, so no pattern advances on that call.
    ''' </summary>
    Public Sub Put_Teki1_1_Tama_No3()
        ' Highest index handled here. Each For I = TEKI1_1_MAX To TEKI1_1_MAX loop runs exactly
        ' once, for index 56 alone.
        Const TEKI1_1_MAX As Integer = 56
        If m_Back_No <> 3 Then
            Exit Sub
        End If
        If m_Game_Level >= 1 Then
            Dim I As Integer
            ' All bounds are inclusive. m_GameTime of 200 or 5200 still fires, while 199 or 5201
            ' stops every setter in the routine. The Move calls still run in that case.
            For I = 50 To 54
                ' VB And does not short-circuit. Both arrays are indexed even when the clock is
                ' outside 200 to 5200, so the time test never skips the array access. The x window
                ' is shifted by WG and is always Field_Width - 160 wide.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 90 And ch_Teki1_1_Py(I) <= Field_Height - 70 - 100 Then
                    SetTeki1_1_A_V5_Val0_0_0(I)
                End If
            Next I
        End If
        ' A_V5's Move follows its Set loop, so an index set in this call is also advanced in this
        ' call. It runs whatever the level.
        MoveTeki1_1_A_V5_Val0_0_0()
        If m_Game_Level >= 1 Then
            Dim I As Integer
            ' C_V1 takes indices 0 to 8 and 50 to 54 with the same window, x from 80 + WG and y
            ' from 60 to Field_Height - 70, and then index 56 alone below.
            For I = 0 To 8
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 70 Then
                    SetTeki1_1_C_V1_Val0_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = 50 To 54
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 70 Then
                    SetTeki1_1_C_V1_Val0_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = TEKI1_1_MAX To TEKI1_1_MAX
                ' Index 56 is tested on y only here, from 100 to Field_Height - 100, so it fires this
                ' pattern at any x.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= Field_Height - 100 Then
                    SetTeki1_1_C_V1_Val0_0_0(I)
                End If
            Next I
        End If
        ' C_V1 is advanced only after all three of its Set groups, so every index set in this call
        ' moves together.
        MoveTeki1_1_C_V1_Val0_0_0()
        If m_Game_Level >= 1 Then
            Dim I As Integer
            ' C_V2 draws on 6 to 8, 9 to 11, 12 to 14, 25 to 36, 40 to 54 and 56. Indices 6 to 8
            ' were also tested for C_V1 above, so one index can call both setters in one call.
            For I = 6 To 8
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 70 Then
                    SetTeki1_1_C_V2_Val0_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = 9 To 11
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 70 Then
                    SetTeki1_1_C_V2_Val0_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = 12 To 14
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 70 Then
                    SetTeki1_1_C_V2_Val0_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = 25 To 36
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 70 Then
                    SetTeki1_1_C_V2_Val0_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = 40 To 49
                ' The y limit here is Field_Height - 170, which is 100 less than the Field_Height - 70 used for
                ' indices 0 to 36 in this pattern. Indices 40 to 54 therefore stop firing it at a
                ' smaller y.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 70 - 100 Then
                    SetTeki1_1_C_V2_Val0_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = 50 To 54
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 70 - 100 Then
                    SetTeki1_1_C_V2_Val0_0_0(I)
                End If
            Next I
        End If
        ' Index 56 uses the full y limit Field_Height - 70 here, while 50 to 54 just above stop at
        ' Field_Height - 170. With Field_Height = 480, that is 410 against 310.
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = TEKI1_1_MAX To TEKI1_1_MAX
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 70 Then
                    SetTeki1_1_C_V2_Val0_0_0(I)
                End If
            Next I
        End If
        ' Runs once after every C_V2 group, whatever the level.
        MoveTeki1_1_C_V2_Val0_0_0()
        ' C_V2 Val1 uses only 9 to 11 and 50 to 54, both with the lower y limit Field_Height -
        ' 170.
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = 9 To 11
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 70 - 100 Then
                    SetTeki1_1_C_V2_Val1_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = 50 To 54
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 70 - 100 Then
                    SetTeki1_1_C_V2_Val1_0_0(I)
                End If
            Next I
        End If
        MoveTeki1_1_C_V2_Val1_0_0()
        ' Val2 uses 50 to 54 and 56 with the full limit Field_Height - 70. Val3 below uses only
        ' 56, with the lower limit.
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = 50 To 54
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 70 Then
                    SetTeki1_1_C_V2_Val2_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = TEKI1_1_MAX To TEKI1_1_MAX
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 70 Then
                    SetTeki1_1_C_V2_Val2_0_0(I)
                End If
            Next I
        End If
        ' Each Val variant has its own Set and Move pair, kept in Set-then-Move order like the
        ' patterns above.
        MoveTeki1_1_C_V2_Val2_0_0()
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = TEKI1_1_MAX To TEKI1_1_MAX
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 70 - 100 Then
                    SetTeki1_1_C_V2_Val3_0_0(I)
                End If
            Next I
        End If
        MoveTeki1_1_C_V2_Val3_0_0()
        ' Level 3 gate. These loops test y only, from 180 to Field_Height - 100, so x has no
        ' effect. Indices 9 to 11 and 56 call both V18_108 setters, while 25 to 36 call only the
        ' first.
        If m_Game_Level >= 3 Then
            Dim I As Integer
            For I = 9 To 11
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 180 And ch_Teki1_1_Py(I) <= Field_Height - 100 Then
                    SetTeki1_1_V18_108_En_Val0_0_0(I)
                    SetTeki1_1_V18_108_En_Val0_0_1(I)
                End If
            Next I
        End If
        If m_Game_Level >= 3 Then
            Dim I As Integer
            For I = 25 To 36
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 180 And ch_Teki1_1_Py(I) <= Field_Height - 100 Then
                    SetTeki1_1_V18_108_En_Val0_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 3 Then
            Dim I As Integer
            For I = TEKI1_1_MAX To TEKI1_1_MAX
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 180 And ch_Teki1_1_Py(I) <= Field_Height - 100 Then
                    SetTeki1_1_V18_108_En_Val0_0_0(I)
                    SetTeki1_1_V18_108_En_Val0_0_1(I)
                End If
            Next I
        End If
        ' Both V18_108 Move routines run on every call, even when the level is below 3 and no
        ' setter above was reached.
        MoveTeki1_1_V18_108_En_Val0_0_0()
        MoveTeki1_1_V18_108_En_Val0_0_1()
        ' Level 5 gate, y only. The lower y bound is 50 for 9 to 14, 25 to 36 and 50 to 54, and 60
        ' for index 56. The upper bound is Field_Height - 100 for all of them.
        If m_Game_Level >= 5 Then
            Dim I As Integer
            For I = 9 To 11
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 50 And ch_Teki1_1_Py(I) <= Field_Height - 100 Then
                    SetTeki1_1_V36_Val0_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 5 Then
            Dim I As Integer
            For I = 12 To 14
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 50 And ch_Teki1_1_Py(I) <= Field_Height - 100 Then
                    SetTeki1_1_V36_Val0_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 5 Then
            Dim I As Integer
            For I = 25 To 36
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 50 And ch_Teki1_1_Py(I) <= Field_Height - 100 Then
                    SetTeki1_1_V36_Val0_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 5 Then
            Dim I As Integer
            For I = 50 To 54
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 50 And ch_Teki1_1_Py(I) <= Field_Height - 100 Then
                    SetTeki1_1_V36_Val0_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 5 Then
            Dim I As Integer
            For I = TEKI1_1_MAX To TEKI1_1_MAX
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= Field_Height - 100 Then
                    SetTeki1_1_V36_Val0_0_0(I)
                End If
            Next I
        End If
        ' Both V36 Move routines run on every call, whatever the level.
        MoveTeki1_1_V36_Val0_0_0()
        MoveTeki1_1_V36_Val0_0_1()
        ' YW uses only index 56. When that index is in the window, three setters are called in one
        ' pass.
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = TEKI1_1_MAX To TEKI1_1_MAX
                ' The y band runs from 120 to Field_Height - 170, so it is Field_Height - 290 tall. That is the
                ' narrowest band in this routine.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 120 And ch_Teki1_1_Py(I) <= Field_Height - 170 Then
                    SetTeki1_1_YW_V2_Val0_0_0(I)
                    SetTeki1_1_YW_V2_Val0_0_1(I)
                    SetTeki1_1_YW_V2_Val0_0_2(I)
                End If
            Next I
        End If
        ' The three YW Move routines run in the same order as their setters.
        MoveTeki1_1_YW_V2_Val0_0_0()
        MoveTeki1_1_YW_V2_Val0_0_1()
        MoveTeki1_1_YW_V2_Val0_0_2()
        ' BW uses y from 100 to Field_Height - 70 with the usual x window. Indices 9 to 11 call
        ' two BW setters, 6 to 8 call one, and 50 to 54 call all three.
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = 9 To 11
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= Field_Height - 70 Then
                    SetTeki1_1_BW_V2_Val0_0_0(I)
                    SetTeki1_1_BW_V2_Val0_0_1(I)
                End If
            Next I
        End If
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = 6 To 8
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= Field_Height - 70 Then
                    SetTeki1_1_BW_V2_Val0_0_0(I)
                End If
            Next I
        End If
        If m_Game_Level >= 1 Then
            Dim I As Integer
            For I = 50 To 54
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= Field_Width - 80 + WG And ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= Field_Height - 70 Then
                    SetTeki1_1_BW_V2_Val0_0_0(I)
                    SetTeki1_1_BW_V2_Val0_0_1(I)
                    SetTeki1_1_BW_V2_Val0_0_2(I)
                End If
            Next I
        End If
        ' These Move calls close the routine. Keeping each pattern's Move after all of its Set
        ' loops keeps indices set in this call moving in the same call.
        MoveTeki1_1_BW_V2_Val0_0_0()
        MoveTeki1_1_BW_V2_Val0_0_1()
        MoveTeki1_1_BW_V2_Val0_0_2()
    End Sub
End Class
