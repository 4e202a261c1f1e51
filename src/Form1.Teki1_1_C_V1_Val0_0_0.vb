' Spawns, schedules and moves a pool of projectiles held in parallel two-dimensional arrays,
' indexed by an origin index Kazu0 and a slot index Kazu1. SetTeki1_1_C_V1_Val0_0_0 advances a
' counter for one origin and, through the two SetPtn helpers, calls PutTeki1_1_C_V1_Val0_0_0 for
' each slot whose turn matches the count. Put reads the origin position from ch_Teki1_1_Px/Py and
' writes start position, speed and heading for the current m_Back_No stage and origin range, then
' marks the slot active. MoveTeki1_1_C_V1_Val0_0_0 steps every active slot along its heading,
' parks and frees slots that leave the field, and sets ch_Jiki1_1_BonBon when one enters the box
' around ch_Jiki1_1_Px/Py. Put acts only on inactive slots, so a slot is reused only once its
' active flag is back to 0, which Move does when the projectile leaves the field.
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Media
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Imaging

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Initialises slot (Kazu0, Kazu1) from a per-stage table. Within one stage the origin ranges
    ''' do not overlap, so at most one branch writes the slot. Headings in dr are radians, and pi/2
    ''' points toward increasing y. If no branch matches the stage and origin, the slot is still
    ''' activated below, keeping whatever position, speed and heading it held before.
    ''' </summary>
    Public Sub PutTeki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Calling Put on a slot that is already active changes nothing. A projectile still in
        ' flight therefore keeps its slot from being respawned on the next counter cycle.
        If ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            'Stage1
            If m_Back_No = 1 Then
                '追加コマンド0
                If Kazu0 >= 0 And Kazu0 <= 8 Then
                    ' The start point lies on a 15-pixel circle around (Px+15, Py+15), at the
                    ' origin's angle ch_Teki1_1_Mr1_1 given in degrees. For example, an angle of
                    ' 90 gives x = Px+15, plus the tiny remainder of cos, and y = Py+30.
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 15 * Math.Cos(ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 15 * Math.Sin(ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    ' In a single-line If, both statements joined by the colon are conditional, so
                    ' dx and dy are set together or not at all. The x and y writes above have no
                    ' such check, so Kazu1 must already be within the arrays' bounds.
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    ' The heading equals the spawn angle, so the projectile moves straight out
                    ' from the circle centre. With an angle of 0, each Move adds 9 to x and
                    ' nothing to y.
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180
                End If
                If Kazu0 >= 19 And Kazu0 <= 22 Then
                    '画面重心●1
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 50 * Math.Cos(Math.PI / 2)
                    ' cos(pi/2) is practically 0 and sin(pi/2) is 1, so this reduces to x = Px+15
                    ' and y = Py-10+31+50 = Py+71. The projectile then travels along +y at 9 per
                    ' Move.
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 31 + 50 * Math.Sin(Math.PI / 2)
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                'パーツ作成0
                '中央●0
                If Kazu0 = 56 Then
                    ' A fixed offset with no angle term: x = Px+15 and, on the next line, y =
                    ' Py+76, launched along +y at 12 per Move.
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 11 + 80
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 12 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If

            'Stage2
            If m_Back_No = 2 Then
                '追加コマンド0
                If Kazu0 >= 0 And Kazu0 <= 5 Then
                    ' The same radial spawn as stage 1, but on a 20-pixel circle and at speed 10.
                    ' For an angle of 0 the start is (Px+35, Py+15).
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 20 * Math.Cos(ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 20 * Math.Sin(ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 10 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180
                End If
                'パーツ作成0
                If Kazu0 >= 37 And Kazu0 <= 44 Then
                    ' The start is x = Px+15 and y = Py+61, launched along +y at 12. Origins 45 to
                    ' 54 below start at y = Py+90, and they are the only ones whose heading Move
                    ' later rotates.
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 16 + 60
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 12 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 >= 45 And Kazu0 <= 54 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 6 + 21
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 31 + 74
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 12 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                '中央
                If Kazu0 = 56 Then
                    ' These offsets sum to x = Px+15 and y = Py+145, with speed 13 along +y.
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 3 + 18
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 41 + 232
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 13 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 13
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If

            'Stage3
            If m_Back_No = 3 Then
                '追加コマンド0
                If Kazu0 >= 0 And Kazu0 <= 5 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 20 * Math.Cos(ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 20 * Math.Sin(ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 10 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180
                End If
                '追加コマンド0
                If Kazu0 >= 6 And Kazu0 <= 8 Then
                    '画面重心●1
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 20 * Math.Cos(Math.PI / 2)
                    ' Reduces to x = Px+15 and y = Py+35, moving straight along +y at 10.
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 20 * Math.Sin(Math.PI / 2)
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 10 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                If Kazu0 >= 50 And Kazu0 <= 54 Then
                    ' The horizontal start shifts by 4.6 pixels per unit of ch_Teki1_1_Rt1_10 for
                    ' this origin. With that value at 2 the start is x = Px+24.2, and y sums to
                    ' Py+297.
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 4.6 * ch_Teki1_1_Rt1_10(Kazu0) + 25
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 60 + 192 + 60
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 10 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                '中央
                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25
                    ' The start is x = Px+15 and y = Py+73, with speed 13 along +y.
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 28 + 60
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 13 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 13
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If

            'Stage4
            If m_Back_No = 4 Then
                '追加コマンド0
                If Kazu0 >= 20 And Kazu0 <= 25 Then
                    '画面重心●1
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 20 * Math.Cos(Math.PI / 2)
                    ' As for stage 3 origins 6 to 8: x = Px+15, y = Py+35, speed 10 along +y.
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 20 * Math.Sin(Math.PI / 2)
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 10 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                '追加コマンド0
                If Kazu0 >= 29 And Kazu0 <= 40 Then
                    '画面重心●1
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 25 * Math.Cos(Math.PI / 2)
                    ' A radius of 25 gives x = Px+15 and y = Py+40. Origins 41 to 43 below use the
                    ' same numbers.
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 25 * Math.Sin(Math.PI / 2)
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 10 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                '追加コマンド0
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    '画面重心●1
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 25 * Math.Cos(Math.PI / 2)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 25 * Math.Sin(Math.PI / 2)
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 10 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                '追加コマンド0
                If Kazu0 >= 53 And Kazu0 <= 55 Then
                    '画面重心●1
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 71 * Math.Cos(Math.PI / 2)
                    ' A radius of 71 puts the start at x = Px+15 and y = Py+86.
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 71 * Math.Sin(Math.PI / 2)
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 10 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
                '中央
                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40
                    ' The start is x = Px+15 and y = Py+65, with speed 10 along +y.
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 + 100
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 10 : ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If
            '追加コマンド1
            ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            '追加コマンド1
            ch_Teki1_1_C_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            'ステージSTF
            ch_Teki1_1_C_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            'バンバン
            ch_Teki1_1_C_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ' The per-slot counters and flags are reset here so a reused slot does not inherit
            ' values from its last flight. drt in particular must be 0, because Move's rotation
            ' phase counts up from it.
            ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Activation comes last and happens whenever the slot was free on entry. From here on,
            ' Move updates the slot on every call.
            ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Pattern 1 spaces the slots four counts apart: slot i fires when the origin's counter equals
    ''' i + 3i = 4i, so slot 3 fires at count 12.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
            PutTeki1_1_C_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Pattern 2 spaces the slots five counts apart: slot i fires at count 5i, so slot 3 fires at
    ''' count 15.
    ''' </summary>
    Public Sub SetPtn2Teki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Handles one origin per call. Its counter is shared by all of that origin's slots, so one
    ''' counter drives the whole volley. The stage ranges here decide which origins fire at all and
    ''' which pattern they use.
    ''' </summary>
    Public Sub SetTeki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer)
        ' The increment comes before the pattern checks, so a counter reset to 0 next reaches 1.
        ' Slot 0 therefore matches only when the counter enters this method at -1. After a reset,
        ' the first match is slot 1 at count 4 under pattern 1, or at count 5 under pattern 2.
        ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) += 1

        'Stage1
        If m_Back_No = 1 Then
            If Kazu0 >= 0 And Kazu0 <= 8 Then
                For i = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    SetPtn1Teki1_1_C_V1_Val0_0_0(Kazu0, i)
                Next
                ' The cycle length is 4 times MAX, the count at which the last slot fires, so that
                ' slot spawns on the same call that resets the counter. If MAX were 5, slots 1 to
                ' 5 would fire at counts 4, 8, 12, 16 and 20, and then the counter would restart.
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= ch_Teki1_1_C_V1_Val0_0_0_MAX + 3 * ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
            ' And binds tighter than Or, so this reads as (19 to 22) or 56.
            If Kazu0 >= 19 And Kazu0 <= 22 Or Kazu0 = 56 Then
                For i = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    SetPtn2Teki1_1_C_V1_Val0_0_0(Kazu0, i)
                Next
                ' The pattern 2 cycle is 5 times MAX. With MAX at 5, slots fire at 5, 10, 15, 20
                ' and 25, and the reset follows slot 5 on the same call.
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 5 * ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        'Stage2
        If m_Back_No = 2 Then
            ' Each And pair binds before the Or, so this matches the four origin groups that Put
            ' handles for stage 2, all using pattern 1.
            If Kazu0 >= 0 And Kazu0 <= 5 Or Kazu0 >= 37 And Kazu0 <= 44 Or Kazu0 >= 45 And Kazu0 <= 54 Or Kazu0 = 56 Then
                For i = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    SetPtn1Teki1_1_C_V1_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= ch_Teki1_1_C_V1_Val0_0_0_MAX + 3 * ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        'Stage3
        If m_Back_No = 3 Then
            If Kazu0 >= 0 And Kazu0 <= 8 Then
                For i = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    SetPtn1Teki1_1_C_V1_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= ch_Teki1_1_C_V1_Val0_0_0_MAX + 3 * ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
            ' The groups in the two stage 3 blocks are disjoint and share the same pattern and
            ' cycle. Each origin's counter is therefore advanced once and checked by only one
            ' block.
            If Kazu0 >= 50 And Kazu0 <= 54 Or Kazu0 = 56 Then
                For i = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    SetPtn1Teki1_1_C_V1_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= ch_Teki1_1_C_V1_Val0_0_0_MAX + 3 * ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        'Stage4
        If m_Back_No = 4 Then
            ' The same precedence applies: this matches the five origin groups Put handles for
            ' stage 4, all using pattern 1 with a cycle of 4 times MAX.
            If Kazu0 >= 20 And Kazu0 <= 25 Or Kazu0 >= 29 And Kazu0 <= 40 Or Kazu0 >= 41 And Kazu0 <= 43 Or Kazu0 >= 53 And Kazu0 <= 55 Or Kazu0 = 56 Then
                For i = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    SetPtn1Teki1_1_C_V1_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= ch_Teki1_1_C_V1_Val0_0_0_MAX + 3 * ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Visits every origin from 0 to ch_Teki1_1_MAX and every slot. For each active slot the order
    ''' is heading change, position step, bounds check, then hit test, so the hit test sees the
    ''' already moved or parked position.
    ''' </summary>
    Public Sub MoveTeki1_1_C_V1_Val0_0_0()
        For Kazu0 As Integer = 0 To ch_Teki1_1_MAX
            For Kazu1 As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                If ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                    '追加コマンド1
                    If m_Back_No = 2 Then
                        If Kazu0 >= 45 And Kazu0 <= 54 Then
                            ' drt counts Move calls since spawn and drives a repeating rotation
                            ' phase. Only stage 2 origins 45 to 54 use it.
                            ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) += 1
                            If Kazu1 >= 0 And Kazu1 <= 9 Then
                                ' While drt is between 1 and 300, the heading turns by 2π/300 (1.2
                                ' degrees) per call, so 300 calls make one full turn. Starting at
                                ' pi/2, the +y heading swings toward -x for slots 0 to 9.
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) <= 300 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) += 2 * Math.PI / 300
                                End If
                                ' At 301 the timer wraps to 0 without turning on that call, so
                                ' each cycle lasts 301 calls with 300 turning steps.
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) >= 301 Then ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
                            End If
                            ' Slots 10 to MAX turn by the same amount in the opposite direction,
                            ' from +y toward +x, mirroring slots 0 to 9.
                            If Kazu1 >= 10 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) <= 300 Then
                                    ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) -= 2 * Math.PI / 300
                                End If
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) >= 301 Then ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
                            End If
                        End If
                    End If

                    '追加コマンド2
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) + ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1))
                    ' dx and dy are equal for every spawn, so each step is a fixed speed along dr.
                    ' For dr = pi/2 and speed 12, x stays put and y grows by 12.
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) + ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1))

                    '追加コマンド3
                    If ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) <= -130 + WG _
                    Or ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) >= Field_Width + WG + 130 _
                    Or ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) <= -60 _
                    Or ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) >= Field_Height + 60 Then
                        ' A slot outside the margin is parked at x = Field_Width+2550 at
                        ' mid-height with zero speed, and then freed so Put can reuse it. The
                        ' margin is 130 beyond either side of the WG-shifted width, or 60 above or
                        ' below the height.
                        ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = Field_Width + 2550
                        ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = (Field_Height - 10) / 2
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 0
                    End If

                    '追加コマンド4
                    'バンバン判定
                    If ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        ' The test runs when the player is active and not yet hit.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then

                            '●1
                            If ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
                                ' The hit box spans x from Px+20 to Px+50 and y from Py+30 to
                                ' Py+70, both inclusive. For example, with ch_Jiki1_1 at (100,
                                ' 200), a point at (150, 270) hits and one at (151, 270) misses.
                                If ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the flag is set; the projectile stays active and keeps
                                    ' moving. Because BonBon is now 1, no later slot in this or
                                    ' any following call sets it again until something else clears
                                    ' it.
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
