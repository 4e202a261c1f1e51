' Spawns, moves, hit-tests and draws pooled sprites kept in parallel 2-D arrays indexed by source
' object and slot, in three groups: CLR_V4_Val0_0_0, CLR_V4_Val0_0_1 and A_V5_Val0_0_0. A Set
' method runs once per call for one object and bumps that object's counter; at every fifth count a
' SetPtn method calls Put to fill a row of slots, one per lane, at a point offset from
' ch_Teki1_1_Px/Py. Move then steps each active slot along its angle, parks and frees slots that
' leave the field, and sets ch_Jiki1_1_BonBon when a slot enters a box around ch_Jiki1_1_Px/Py.
' Draw paints the live slots of object 56 as rotated sprites. The stage number m_Back_No decides
' which objects spawn, where they spawn and how long a spawn cycle lasts, and Init must park every
' slot before the first Set.
Imports System.Math
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography
Imports System.Xml.Serialization

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Teki1_1_CLR_V4_Val0_0_0
    Sub SetPtn2Teki1_1_CLR_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Fires only when the counter equals 5*i, so each call of the i loop in Set spawns at most
        ' one row. It fills four slots, one per 20-slot lane, and Move gives each lane its own
        ' angle, so the four leave the same point as a fan. For example, a count of 15 gives i = 3
        ' and slots 3, 23, 43 and 63.
        If ch_Teki1_1_CLR_V4_Val0_0_0_cnt(Kazu0) = 5 * i Then '出現時間順1
            PutTeki1_1_CLR_V4_Val0_0_0(Kazu0, i)
            PutTeki1_1_CLR_V4_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_CLR_V4_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_CLR_V4_Val0_0_0(Kazu0, 60 + i)
        End If
    End Sub

    ''' <summary>
    ''' After the increment the count is at least 1. It is then reset to 0 once it reaches 73, so
    ''' the cycle lasts 73 calls and spawn rows fire at counts 5, 10 and so on up to 70, which is i
    ''' from 1 to 14.
    ''' </summary>
    Sub SetTeki1_1_CLR_V4_Val0_0_0(ByVal Kazu0 As Integer)
        ' The increment runs before the stage and object checks, so every object's counter
        ' advances on every call, even one that never spawns.
        ch_Teki1_1_CLR_V4_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn2Teki1_1_CLR_V4_Val0_0_0(Kazu0, i)
                Next i
                ' A count of 73 is not a multiple of 5, so resetting after the loop never skips a
                ' spawn row.
                If ch_Teki1_1_CLR_V4_Val0_0_0_cnt(Kazu0) < 73 Then
                Else
                    ch_Teki1_1_CLR_V4_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scans every object and every slot, but the lane angles are forced only for object 56 on
    ''' stage 1. Each active slot moves by its speed times cos and sin of its angle. Its
    ''' out-of-bounds test and hit test then run on the new position.
    ''' </summary>
    Sub MoveTeki1_1_CLR_V4_Val0_0_0()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX    'ｵﾌﾞｼﾞｪｸﾄ
            For j = 0 To ch_Teki1_1_CLR_V4_Val0_0_0_MAX 'MAX値
                If ch_Teki1_1_CLR_V4_Val0_0_0_active(i, j) = 1 Then
                    If m_Back_No = 1 Then
                        If i = 56 Then
                            If j >= 0 And j <= 19 Then
                                ' For object 56 on stage 1 the angle is reassigned on every call
                                ' from the slot's lane, so the angle Put stores is replaced on the
                                ' first move.
                                ch_Teki1_1_CLR_V4_Val0_0_0_dr(i, j) = 0.5 * PI
                            End If
                            If j >= 20 And j <= 39 Then
                                ' The four lane angles step by about 0.1396 rad: 1.5708, 1.7104,
                                ' 1.8500 and 1.9897. Each lane past the first turns a further 8
                                ' degrees from straight down toward negative x.
                                ch_Teki1_1_CLR_V4_Val0_0_0_dr(i, j) = 1.710422666954443
                            End If
                            If j >= 40 And j <= 59 Then
                                ch_Teki1_1_CLR_V4_Val0_0_0_dr(i, j) = 1.8500490071139892
                            End If
                            If j >= 60 And j <= 79 Then
                                ch_Teki1_1_CLR_V4_Val0_0_0_dr(i, j) = 1.9896753472735356
                            End If
                        End If
                    End If
                    ' Worked example for the lane at 1.7104 with a speed of 14: cos is about
                    ' -0.139 and sin about 0.990, so the slot moves about -1.95 in x and +13.86 in
                    ' y per call. A slot at 0.5*PI moves straight down, by y alone.
                    ch_Teki1_1_CLR_V4_Val0_0_0_x(i, j) += ch_Teki1_1_CLR_V4_Val0_0_0_dx(i, j) * Cos(ch_Teki1_1_CLR_V4_Val0_0_0_dr(i, j))
                    ch_Teki1_1_CLR_V4_Val0_0_0_y(i, j) += ch_Teki1_1_CLR_V4_Val0_0_0_dy(i, j) * Sin(ch_Teki1_1_CLR_V4_Val0_0_0_dr(i, j))

                    ' Out of bounds means 130 beyond the left edge WG or the right edge Field_Width + WG,
                    ' or 60 beyond 0 or Field_Height vertically. The slot is parked at the same spot Init
                    ' uses and then freed. The hit test below still runs once on the parked
                    ' coordinates.
                    If ch_Teki1_1_CLR_V4_Val0_0_0_x(i, j) <= (-130 + WG) Or ch_Teki1_1_CLR_V4_Val0_0_0_x(i, j) >= (Field_Width + WG + 130) Or ch_Teki1_1_CLR_V4_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_CLR_V4_Val0_0_0_y(i, j) >= (Field_Height + 60) Then
                        ch_Teki1_1_CLR_V4_Val0_0_0_x(i, j) = (Field_Width + 2550)
                        ch_Teki1_1_CLR_V4_Val0_0_0_y(i, j) = (Field_Height - 10) / 2
                        ch_Teki1_1_CLR_V4_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_CLR_V4_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_CLR_V4_Val0_0_0_active(i, j) = 0
                    End If
                    ' Needs x > 0, ch_Jiki1_1_Active = 1 and ch_Jiki1_1_BonBon still 0. The box
                    ' spans x from Px+20 to Px+50 and y from Py+30 to Py+70, with both ends
                    ' included. A hit sets the flag but leaves the slot active, so it keeps
                    ' moving.
                    If ch_Teki1_1_CLR_V4_Val0_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_CLR_V4_Val0_0_0_x(i, j) >= (ch_Jiki1_1_Px + 20) And ch_Teki1_1_CLR_V4_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_CLR_V4_Val0_0_0_y(i, j) >= (ch_Jiki1_1_Py + 30) And ch_Teki1_1_CLR_V4_Val0_0_0_y(i, j) <= (ch_Jiki1_1_Py + 70) Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Draws only on stage 1 and only for object 56, skipping slots whose bonbon flag is nonzero.
    ''' Each slot gets its own Graphics and Matrix, and both are disposed before the next slot.
    ''' </summary>
    Sub DrawTeki1_1_CLR_V4_Val0_0_0(ByVal CanvasWork As Bitmap)
        Dim i As Integer
        Dim j As Integer
        If m_Back_No = 1 Then
            For i = 56 To 56      'ｵﾌﾞｼﾞｪｸﾄ
                For j = 0 To ch_Teki1_1_CLR_V4_Val0_0_0_MAX 'MAX値
                    If ch_Teki1_1_CLR_V4_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V4_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim Gra3 As Graphics
                            Dim myMatrix2 As New Matrix
                            ' The sprite is rotated by the angle in degrees minus 90, rounded by
                            ' CInt, about the slot's own position. An angle of 0.5*PI therefore
                            ' draws it unrotated, and 1.7104 rad (98 degrees) turns it by 8
                            ' degrees.
                            myMatrix2.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V4_Val0_0_0_dr(i, j) * 180 / PI), New Point(ch_Teki1_1_CLR_V4_Val0_0_0_x(i, j), ch_Teki1_1_CLR_V4_Val0_0_0_y(i, j))) '+を追加してあります。
                            Gra3 = Graphics.FromImage(CanvasWork)
                            Gra3.Transform = myMatrix2  'Graphicsオブジェクトに行列を適用 
                            ' The 26x48 source rectangle is drawn centred on the slot, offset by
                            ' half its width (13) and half its height (24), so the rotation pivot
                            ' is the sprite centre.
                            Gra3.DrawImage(PicSt1_Fbs0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_CLR_V4_Val0_0_0_x(i, j) - 13, ch_Teki1_1_CLR_V4_Val0_0_0_y(i, j) - 24), New Size(26, 48)), New Rectangle(New Point(0, 0), New Size(26, 48)), GraphicsUnit.Pixel)
                            Gra3.Dispose()
                            myMatrix2.Dispose()
                            ' stf is cleared here only when it equals 10; this method changes it
                            ' in no other case.
                            If ch_Teki1_1_CLR_V4_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_CLR_V4_Val0_0_0_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next j
            Next i
        End If
    End Sub

    'Teki1_1_CLR_V4_Val0_0_1
    Sub InitTeki1_1_CLR_V4_Val0_0_1()
        ' Parks every slot of every object at x = Field_Width + 2550, halfway down the field, with
        ' zero speed and angle and all flags cleared. Each object's spawn counter is also reset to
        ' 0, so Set's first pattern step starts again from count 1.
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_CLR_V4_Val0_0_1_MAX
                ch_Teki1_1_CLR_V4_Val0_0_1_x(i, j) = (Field_Width + 2550)
                ch_Teki1_1_CLR_V4_Val0_0_1_y(i, j) = (Field_Height - 10) / 2
                ch_Teki1_1_CLR_V4_Val0_0_1_dx(i, j) = 0
                ch_Teki1_1_CLR_V4_Val0_0_1_dy(i, j) = 0
                ch_Teki1_1_CLR_V4_Val0_0_1_dr(i, j) = 0
                ch_Teki1_1_CLR_V4_Val0_0_1_drt(i, j) = 0
                ch_Teki1_1_CLR_V4_Val0_0_1_acnt(i, j) = 0
                ch_Teki1_1_CLR_V4_Val0_0_1_stf(i, j) = 0
                ch_Teki1_1_CLR_V4_Val0_0_1_bonbon(i, j) = 0
                ch_Teki1_1_CLR_V4_Val0_0_1_bonbon_cnt(i, j) = 0
                ch_Teki1_1_CLR_V4_Val0_0_1_active(i, j) = 0
            Next j
            ch_Teki1_1_CLR_V4_Val0_0_1_cnt(i) = 0
        Next i
    End Sub

    ''' <summary>
    ''' Acts only on an inactive slot, so a call for a slot that is still moving leaves it
    ''' untouched. Position, speed and angle are set only for object 56 on stage 1 and slots 0 to
    ''' 79; any other call still runs the bookkeeping below.
    ''' </summary>
    Sub PutTeki1_1_CLR_V4_Val0_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_CLR_V4_Val0_0_1_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 79 Then
                        ' The constants fold to fixed offsets: x = Px + 45 + 0.8*Rt1_2 and y = Py
                        ' + 110. For example, with Px = 100, Py = 50 and Rt1_2 = 10, the slot
                        ' starts at (153, 160).
                        ch_Teki1_1_CLR_V4_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_CLR_V4_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 11 + 34 + 80
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 79 Then
                        ch_Teki1_1_CLR_V4_Val0_0_1_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V4_Val0_0_1_dy(Kazu0, Kazu1) = 14
                    End If
                    ch_Teki1_1_CLR_V4_Val0_0_1_dr(Kazu0, Kazu1) = 0.5 * PI
                End If
            End If
            ' These resets and active = 1 run for every inactive slot reaching here, whatever the
            ' stage or object.
            ch_Teki1_1_CLR_V4_Val0_0_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V4_Val0_0_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V4_Val0_0_1_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_CLR_V4_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V4_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V4_Val0_0_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Single-lane form of the pattern: at count 5*i it fills only slot i.
    ''' </summary>
    Sub SetPtn1Teki1_1_CLR_V4_Val0_0_1(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_CLR_V4_Val0_0_1_cnt(Kazu0) = 5 * i Then '出現時間順1
            PutTeki1_1_CLR_V4_Val0_0_1(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Same timing as the 0_0 group but for this group's arrays. Move's lane angles fan these four
    ''' slots out toward positive x instead.
    ''' </summary>
    Sub SetPtn2Teki1_1_CLR_V4_Val0_0_1(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_CLR_V4_Val0_0_1_cnt(Kazu0) = 5 * i Then '出現時間順1
            PutTeki1_1_CLR_V4_Val0_0_1(Kazu0, i)
            PutTeki1_1_CLR_V4_Val0_0_1(Kazu0, 20 + i)
            PutTeki1_1_CLR_V4_Val0_0_1(Kazu0, 40 + i)
            PutTeki1_1_CLR_V4_Val0_0_1(Kazu0, 60 + i)
        End If
    End Sub

    ''' <summary>
    ''' Cycle trace: counts run from 1 to 73 before resetting to 0. The i loop fires rows for i = 1
    ''' to 14, so slots 15 to 19 of each lane, and every slot 0, are not reached through this
    ''' method.
    ''' </summary>
    Sub SetTeki1_1_CLR_V4_Val0_0_1(ByVal Kazu0 As Integer)
        ch_Teki1_1_CLR_V4_Val0_0_1_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn2Teki1_1_CLR_V4_Val0_0_1(Kazu0, i)
                Next i
                If ch_Teki1_1_CLR_V4_Val0_0_1_cnt(Kazu0) < 73 Then
                Else
                    ch_Teki1_1_CLR_V4_Val0_0_1_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    Sub MoveTeki1_1_CLR_V4_Val0_0_1()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX    'ｵﾌﾞｼﾞｪｸﾄ
            For j = 0 To ch_Teki1_1_CLR_V4_Val0_0_1_MAX 'MAX値
                If ch_Teki1_1_CLR_V4_Val0_0_1_active(i, j) = 1 Then
                    If m_Back_No = 1 Then
                        If i = 56 Then
                            If j >= 0 And j <= 19 Then
                                ch_Teki1_1_CLR_V4_Val0_0_1_dr(i, j) = 0.5 * PI
                            End If
                            If j >= 20 And j <= 39 Then
                                ' These angles mirror the 0_0 group about 0.5*PI, stepping down by
                                ' about 0.1396 rad: 1.4312, 1.2915 and 1.1519.
                                ch_Teki1_1_CLR_V4_Val0_0_1_dr(i, j) = 1.43116998663535
                            End If
                            If j >= 40 And j <= 59 Then
                                ch_Teki1_1_CLR_V4_Val0_0_1_dr(i, j) = 1.2915436464758039
                            End If
                            If j >= 60 And j <= 79 Then
                                ch_Teki1_1_CLR_V4_Val0_0_1_dr(i, j) = 1.1519173063162575
                            End If
                        End If
                    End If
                    ' With the speed of 14 that Put sets, the lane at 1.4312 moves about +1.95 in
                    ' x and +13.86 in y per call.
                    ch_Teki1_1_CLR_V4_Val0_0_1_x(i, j) += ch_Teki1_1_CLR_V4_Val0_0_1_dx(i, j) * Cos(ch_Teki1_1_CLR_V4_Val0_0_1_dr(i, j))
                    ch_Teki1_1_CLR_V4_Val0_0_1_y(i, j) += ch_Teki1_1_CLR_V4_Val0_0_1_dy(i, j) * Sin(ch_Teki1_1_CLR_V4_Val0_0_1_dr(i, j))

                    If ch_Teki1_1_CLR_V4_Val0_0_1_x(i, j) <= (-130 + WG) Or ch_Teki1_1_CLR_V4_Val0_0_1_x(i, j) >= (Field_Width + WG + 130) Or ch_Teki1_1_CLR_V4_Val0_0_1_y(i, j) <= -60 Or ch_Teki1_1_CLR_V4_Val0_0_1_y(i, j) >= (Field_Height + 60) Then
                        ch_Teki1_1_CLR_V4_Val0_0_1_x(i, j) = (Field_Width + 2550)
                        ch_Teki1_1_CLR_V4_Val0_0_1_y(i, j) = (Field_Height - 10) / 2
                        ch_Teki1_1_CLR_V4_Val0_0_1_dx(i, j) = 0
                        ch_Teki1_1_CLR_V4_Val0_0_1_dy(i, j) = 0
                        ch_Teki1_1_CLR_V4_Val0_0_1_active(i, j) = 0
                    End If
                    ' Same hit box and flag rule as the 0_0 group, so a change to one box should
                    ' be matched in the other.
                    If ch_Teki1_1_CLR_V4_Val0_0_1_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_CLR_V4_Val0_0_1_x(i, j) >= (ch_Jiki1_1_Px + 20) And ch_Teki1_1_CLR_V4_Val0_0_1_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_CLR_V4_Val0_0_1_y(i, j) >= (ch_Jiki1_1_Py + 30) And ch_Teki1_1_CLR_V4_Val0_0_1_y(i, j) <= (ch_Jiki1_1_Py + 70) Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Same drawing path as the 0_0 group and the same source image. Mirrored angles below 0.5*PI
    ''' rotate the sprite by a negative number of degrees.
    ''' </summary>
    Sub DrawTeki1_1_CLR_V4_Val0_0_1(ByVal CanvasWork As Bitmap)
        Dim i As Integer
        Dim j As Integer
        If m_Back_No = 1 Then
            For i = 56 To 56      'ｵﾌﾞｼﾞｪｸﾄ
                For j = 0 To ch_Teki1_1_CLR_V4_Val0_0_1_MAX 'MAX値
                    If ch_Teki1_1_CLR_V4_Val0_0_1_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V4_Val0_0_1_bonbon(i, j) = 0 Then
                            Dim Gra3 As Graphics
                            Dim myMatrix2 As New Matrix
                            myMatrix2.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V4_Val0_0_1_dr(i, j) * 180 / PI), New Point(ch_Teki1_1_CLR_V4_Val0_0_1_x(i, j), ch_Teki1_1_CLR_V4_Val0_0_1_y(i, j))) '+を追加してあります。
                            Gra3 = Graphics.FromImage(CanvasWork)
                            Gra3.Transform = myMatrix2  'Graphicsオブジェクトに行列を適用 
                            Gra3.DrawImage(PicSt1_Fbs0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_CLR_V4_Val0_0_1_x(i, j) - 13, ch_Teki1_1_CLR_V4_Val0_0_1_y(i, j) - 24), New Size(26, 48)), New Rectangle(New Point(0, 0), New Size(26, 48)), GraphicsUnit.Pixel)
                            Gra3.Dispose()
                            myMatrix2.Dispose()
                            If ch_Teki1_1_CLR_V4_Val0_0_1_stf(i, j) = 10 Then
                                ch_Teki1_1_CLR_V4_Val0_0_1_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next j
            Next i
        End If
    End Sub

    'Teki1_1_A_V5_Val0_0_0
    Sub InitTeki1_1_A_V5_Val0_0_0()
        ' Same parking and clearing as the other groups, over this group's slot range and
        ' counters.
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_A_V5_Val0_0_0_MAX
                ch_Teki1_1_A_V5_Val0_0_0_x(i, j) = (Field_Width + 2550)
                ch_Teki1_1_A_V5_Val0_0_0_y(i, j) = (Field_Height - 10) / 2
                ch_Teki1_1_A_V5_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_A_V5_Val0_0_0_active(i, j) = 0
            Next j
            ch_Teki1_1_A_V5_Val0_0_0_cnt(i) = 0
        Next i
    End Sub

    ''' <summary>
    ''' Only an inactive slot is filled. Each stage block picks which source objects it serves, and
    ''' slots 0 to 99 get a spawn point and a speed of 14. A stage or object outside these blocks
    ''' still reaches the bookkeeping at the end.
    ''' </summary>
    Sub PutTeki1_1_A_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_A_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                ' On stage 1 this group serves objects from 19 to 22,
                ' the same bounds SetTeki1_1_A_V5_Val0_0_0 uses.
                If Kazu0 >= 19 And Kazu0 <= 22 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ' The constants fold to x = Px - 15 - 1.2*Rt1_2 - 9.8*Rt1_3 + Cos(3*Rt1_5
                        ' degrees) and y = Py + 231 + 174*Sin(3*Rt1_5 degrees). For example, Rt1_5
                        ' = 30 gives a 90 degree argument, so y = Py + 405 and the cos term is 0.
                        ch_Teki1_1_A_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 6.3 * ch_Teki1_1_Rt1_3(Kazu0) - 3.5 * ch_Teki1_1_Rt1_3(Kazu0) + 18 + 12 + Cos(3 * ch_Teki1_1_Rt1_5(Kazu0) * PI / 180)
                        ch_Teki1_1_A_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 34 + 29 - 24 + 96 + 174 + 174 * Sin(3 * ch_Teki1_1_Rt1_5(Kazu0) * PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_A_V5_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_A_V5_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    ch_Teki1_1_A_V5_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * PI
                End If
            End If
            ' On stage 2, objects 41 to 44 spawn at x = Px - 75 - 0.5*Rt1_2 - 2.8*Rt1_3 -
            ' 3.3*Rt1_4 and y = Py + 49.
            If m_Back_No = 2 Then
                If Kazu0 >= 41 And Kazu0 <= 44 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_A_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 - 90 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) - 3.3 * ch_Teki1_1_Rt1_4(Kazu0) + 90
                        ch_Teki1_1_A_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 68 + 70
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_A_V5_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_A_V5_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    ch_Teki1_1_A_V5_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * PI
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ' For object 56 on stage 2 the offsets fold to x = Px - 10 - 2.5*Rt1_2 -
                        ' 3.7*Rt1_3 - 4.1*Rt1_4 and y = Py + 149.
                        ch_Teki1_1_A_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 2.5 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) - 4.1 * ch_Teki1_1_Rt1_4(Kazu0) + 25
                        ch_Teki1_1_A_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 35 - 29 + 260
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_A_V5_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_A_V5_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    ch_Teki1_1_A_V5_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * PI
                End If
            End If
            ' Stage 3 has no object filter here; Set limits it to objects 50 to 54. The spawn
            ' point is (Px + 15, Py - 89) and the angle is 1.5*PI, where sin is -1 and cos is 0.
            If m_Back_No = 3 Then
                If Kazu1 >= 0 And Kazu1 <= 99 Then
                    ch_Teki1_1_A_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 7 + 22
                    ch_Teki1_1_A_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 74
                End If
                If Kazu1 >= 0 And Kazu1 <= 99 Then
                    ch_Teki1_1_A_V5_Val0_0_0_dx(Kazu0, Kazu1) = 14
                    ch_Teki1_1_A_V5_Val0_0_0_dy(Kazu0, Kazu1) = 14
                End If
                ch_Teki1_1_A_V5_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * PI
            End If
            If m_Back_No = 4 Then
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ' On stage 4, objects 41 to 43 spawn at x = Px - 90 - 1.2*Rt1_2 -
                        ' 4.5*Rt1_3 - 2.1*Rt1_4 and y = Py - 16.
                        ch_Teki1_1_A_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) - 2.1 * ch_Teki1_1_Rt1_4(Kazu0) + 75 - 30
                        ch_Teki1_1_A_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 + 50
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_A_V5_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_A_V5_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    ch_Teki1_1_A_V5_Val0_0_0_dr(Kazu0, Kazu1) = 0.5 * PI
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ' The y offsets fold to Py + 215 + 4*Rt1_2, so Rt1_2 = 5 gives Py + 235.
                        ' The x offset also subtracts 1.9*Rt1_5 after the fixed -95.
                        ch_Teki1_1_A_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 40 - 55 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_3(Kazu0) - 2.1 * ch_Teki1_1_Rt1_4(Kazu0) - 1.9 * ch_Teki1_1_Rt1_5(Kazu0)
                        ch_Teki1_1_A_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 + 49 - 43 + 45 + 67 - 40 + 4 * ch_Teki1_1_Rt1_2(Kazu0) + 172
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ch_Teki1_1_A_V5_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_A_V5_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    ' 120 degrees converted to radians, which is 2*PI/3.
                    ch_Teki1_1_A_V5_Val0_0_0_dr(Kazu0, Kazu1) = 120 * PI / 180
                End If
            End If
            ' This bookkeeping runs for every inactive slot, marking it live with stf = 1 and both
            ' hit counters cleared.
            ch_Teki1_1_A_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_A_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_A_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_A_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_A_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_A_V5_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    Sub SetPtn1Teki1_1_A_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_A_V5_Val0_0_0_cnt(Kazu0) = 5 * i Then '出現時間順1
            PutTeki1_1_A_V5_Val0_0_0(Kazu0, i)
        End If
    End Sub

    Sub SetPtn2Teki1_1_A_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Fills five lanes of 20 slots, up to slot 99, matching Put's 0 to 99 range. For example,
        ' a count of 95 gives i = 19 and slots 19, 39, 59, 79 and 99.
        If ch_Teki1_1_A_V5_Val0_0_0_cnt(Kazu0) = 5 * i Then '出現時間順1
            PutTeki1_1_A_V5_Val0_0_0(Kazu0, i)
            PutTeki1_1_A_V5_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_A_V5_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_A_V5_Val0_0_0(Kazu0, 60 + i)
            PutTeki1_1_A_V5_Val0_0_0(Kazu0, 80 + i)
        End If
    End Sub

    ''' <summary>
    ''' Same counter scheme as the other Set methods. Only the object ranges and the cycle length
    ''' change with m_Back_No, and they are the same ranges Put accepts for stages 1, 2 and 4.
    ''' </summary>
    Sub SetTeki1_1_A_V5_Val0_0_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_A_V5_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If Kazu0 >= 19 And Kazu0 <= 22 Then
                For i = 0 To 19
                    SetPtn2Teki1_1_A_V5_Val0_0_0(Kazu0, i)
                Next i
                '+5の20を3にする
                If ch_Teki1_1_A_V5_Val0_0_0_cnt(Kazu0) < 73 Then
                Else
                    ch_Teki1_1_A_V5_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' Stages 2 to 4 use a 95-call cycle instead of 73. Steps can then reach a count of 95,
        ' which allows i up to 19.
        If m_Back_No = 2 Then
            If (Kazu0 >= 41 And Kazu0 <= 44) Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn2Teki1_1_A_V5_Val0_0_0(Kazu0, i)
                Next i
                '+5の20を3にする
                If ch_Teki1_1_A_V5_Val0_0_0_cnt(Kazu0) < 95 Then
                Else
                    ch_Teki1_1_A_V5_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' Stage 3 spawns only for objects 50 to 54, because Put's stage 3 branch applies to any
        ' object.
        If m_Back_No = 3 Then
            If Kazu0 >= 50 And Kazu0 <= 54 Then
                For i = 0 To 19
                    SetPtn2Teki1_1_A_V5_Val0_0_0(Kazu0, i)
                Next i
                '+5の20を3にする
                If ch_Teki1_1_A_V5_Val0_0_0_cnt(Kazu0) < 95 Then
                Else
                    ch_Teki1_1_A_V5_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 4 Then
            ' Stage 4 drops object 44 compared with stage 2, matching the 41 to 43 range in Put.
            If (Kazu0 >= 41 And Kazu0 <= 43) Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn2Teki1_1_A_V5_Val0_0_0(Kazu0, i)
                Next i
                '+5の20を3にする
                If ch_Teki1_1_A_V5_Val0_0_0_cnt(Kazu0) < 95 Then
                Else
                    ch_Teki1_1_A_V5_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

End Class
