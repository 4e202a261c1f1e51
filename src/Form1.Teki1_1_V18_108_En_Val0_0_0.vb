' Draws one family of rotated shot sprites and runs a second family of "entry" shots that fire in
' aimed rings of 18. Each shot is a slot in parallel arrays indexed by (row, slot), and m_Back_No
' picks which rows and formulas apply. InitTeki1_1_V18_108_En_Val0_0_0 clears every slot and row
' counter, so it must run before the others. SetTeki1_1_V18_108_En_Val0_0_0 counts calls per row
' and calls PutTeki1_1_V18_108_En_Val0_0_0 to launch rings from the row's Px/Py position.
' MoveTeki1_1_V18_108_En_Val0_0_0 advances active slots, frees those that leave the field and sets
' ch_Jiki1_1_BonBon when one overlaps the player.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "フィールド定義"
    ' 自機データ
    ' 敵のデータ
    ' 敵A_弾1_1のデータ
    ' 敵エントリー_1のデータ

#End Region

#Region "メソッド定義"
    ''' <summary>
    ''' Draws shots from the A_V5 arrays that have active = 1 and bonbon = 0, with one sprite per
    ''' stage. Stage 1 uses rows 19 to 22, stage 2 uses rows 41 to 44 and 56, and
    ''' stage 4 uses rows 41 to 43 and 56. Only slots 0 to 99 are read.
    ''' </summary>
    Public Sub DrawTeki1_1_A_V5_Val0_0_1(ByVal CanvasWork As Bitmap)
        ' 敵弾のタイプ0 のサブルーチン
        If m_Back_No = 1 Then
            ' 敵A_弾5_1_画像を表示する
            For Kazu0 As Integer = 19 To 19 + 3
                For Kazu1 As Integer = 0 To ch_Teki1_1_A_V5_Val0_0_1_MAX
                    If ch_Teki1_1_A_V5_Val0_0_1_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_A_V5_Val0_0_1_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim g As Graphics
                            Dim m As New System.Drawing.Drawing2D.Matrix
                            ' The direction dr is in radians and is turned into whole degrees,
                            ' minus 90. For example, dr = π/2 gives 0° and draws the sprite
                            ' upright, while dr = 0 gives -90°. RotateAt pivots about the shot's
                            ' own (x, y), so the rotation does not move the shot.
                            m.RotateAt(CInt(-90 + (ch_Teki1_1_A_V5_Val0_0_1_dr(Kazu0, Kazu1) * 180) / Math.PI), New Point(ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1)))
                            ' Each shot gets its own Graphics, so the rotation set on it affects
                            ' only this one DrawImage call. Both the Graphics and the Matrix are
                            ' disposed right after drawing.
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            ' The destination is offset by half the sprite size (12, 18 for
                            ' 24×36), which centres the sprite on the pivot. The source rectangle
                            ' has the same size, so the image is drawn 1:1 with no scaling.
                            g.DrawImage(PicSt1_Tg0_7_Val00.Image,
                                        New Rectangle(New Point(ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1) - 12, ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1) - 18), New Size(24, 36)),
                                        New Rectangle(New Point(0, 0), New Size(24, 36)),
                                        GraphicsUnit.Pixel)
                            g.Dispose()
                            m.Dispose()
                            ' Once a shot with stf = 10 has been drawn, its stf is set back to 0.
                            ' Shots with any other stf value keep it.
                            If ch_Teki1_1_A_V5_Val0_0_1_stf(Kazu0, Kazu1) = 10 Then
                                ch_Teki1_1_A_V5_Val0_0_1_stf(Kazu0, Kazu1) = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
        ' Stage 2 draws rows 41 to 44 and row 56 in the same way as stage 1, each with its own
        ' sprite.
        If m_Back_No = 2 Then
            ' 敵B_弾3_1_画像を表示する
            For Kazu0 As Integer = 41 To 44
                For Kazu1 As Integer = 0 To ch_Teki1_1_A_V5_Val0_0_1_MAX
                    If ch_Teki1_1_A_V5_Val0_0_1_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_A_V5_Val0_0_1_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim m As New System.Drawing.Drawing2D.Matrix
                            m.RotateAt(CInt(-90 + (ch_Teki1_1_A_V5_Val0_0_1_dr(Kazu0, Kazu1) * 180) / Math.PI), New Point(ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            ' The 26×38 sprite is offset by (13, 19), which is half its size, so
                            ' it is centred on the shot position.
                            g.DrawImage(PicSt2_Tg1_3_Val00.Image,
                                        New Rectangle(New Point(ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1) - 13, ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1) - 19), New Size(26, 38)),
                                        New Rectangle(New Point(0, 0), New Size(26, 38)),
                                        GraphicsUnit.Pixel)
                            g.Dispose()
                            m.Dispose()
                            If ch_Teki1_1_A_V5_Val0_0_1_stf(Kazu0, Kazu1) = 10 Then
                                ch_Teki1_1_A_V5_Val0_0_1_stf(Kazu0, Kazu1) = 0
                            End If
                        End If
                    End If
                Next
            Next
            ' Row 56 uses a larger 42×58 sprite, centred with the (21, 29) offset.
            For Kazu0 As Integer = 56 To 56
                For Kazu1 As Integer = 0 To ch_Teki1_1_A_V5_Val0_0_1_MAX
                    If ch_Teki1_1_A_V5_Val0_0_1_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_A_V5_Val0_0_1_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim g As Graphics
                            Dim m As New System.Drawing.Drawing2D.Matrix
                            m.RotateAt(CInt(-90 + (ch_Teki1_1_A_V5_Val0_0_1_dr(Kazu0, Kazu1) * 180) / Math.PI), New Point(ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            g.DrawImage(PicSt2_Fbs1_8_Val00.Image,
                                        New Rectangle(New Point(ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1) - 21, ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1) - 29), New Size(42, 58)),
                                        New Rectangle(New Point(0, 0), New Size(42, 58)),
                                        GraphicsUnit.Pixel)
                            g.Dispose()
                            m.Dispose()
                            If ch_Teki1_1_A_V5_Val0_0_1_stf(Kazu0, Kazu1) = 10 Then
                                ch_Teki1_1_A_V5_Val0_0_1_stf(Kazu0, Kazu1) = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
        ' Stage 4 repeats the pattern for rows 41 to 43 and row 56.
        If m_Back_No = 4 Then
            ' 敵D_弾5_1_画像を表示する
            For Kazu0 As Integer = 41 To 43
                For Kazu1 As Integer = 0 To ch_Teki1_1_A_V5_Val0_0_1_MAX
                    If ch_Teki1_1_A_V5_Val0_0_1_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_A_V5_Val0_0_1_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim m As New System.Drawing.Drawing2D.Matrix
                            m.RotateAt(CInt(-90 + (ch_Teki1_1_A_V5_Val0_0_1_dr(Kazu0, Kazu1) * 180) / Math.PI), New Point(ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            ' The 18×36 sprite is centred by offsetting it (9, 18).
                            g.DrawImage(PicSt4_Tg1_5_Val02.Image,
                                        New Rectangle(New Point(ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1) - 9, ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1) - 18), New Size(18, 36)),
                                        New Rectangle(New Point(0, 0), New Size(18, 36)),
                                        GraphicsUnit.Pixel)
                            g.Dispose()
                            m.Dispose()
                            If ch_Teki1_1_A_V5_Val0_0_1_stf(Kazu0, Kazu1) = 10 Then
                                ch_Teki1_1_A_V5_Val0_0_1_stf(Kazu0, Kazu1) = 0
                            End If
                        End If
                    End If
                Next
            Next
            For Kazu0 As Integer = 56 To 56
                For Kazu1 As Integer = 0 To ch_Teki1_1_A_V5_Val0_0_1_MAX
                    If ch_Teki1_1_A_V5_Val0_0_1_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_A_V5_Val0_0_1_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim g As Graphics
                            Dim m As New System.Drawing.Drawing2D.Matrix
                            m.RotateAt(CInt(-90 + (ch_Teki1_1_A_V5_Val0_0_1_dr(Kazu0, Kazu1) * 180) / Math.PI), New Point(ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            ' The 16×42 sprite is centred by offsetting it (8, 21).
                            g.DrawImage(PicSt4_Fbs3_6_Val00.Image,
                                        New Rectangle(New Point(ch_Teki1_1_A_V5_Val0_0_1_x(Kazu0, Kazu1) - 8, ch_Teki1_1_A_V5_Val0_0_1_y(Kazu0, Kazu1) - 21), New Size(16, 42)),
                                        New Rectangle(New Point(0, 0), New Size(16, 42)),
                                        GraphicsUnit.Pixel)
                            g.Dispose()
                            m.Dispose()
                            If ch_Teki1_1_A_V5_Val0_0_1_stf(Kazu0, Kazu1) = 10 Then
                                ch_Teki1_1_A_V5_Val0_0_1_stf(Kazu0, Kazu1) = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' Resets every entry shot in rows 0 to 64, shots 0 to 107, and every row counter.
    ''' The arrays must already be at least that size, since nothing here resizes them.
    ''' </summary>
    Public Sub InitTeki1_1_V18_108_En_Val0_0_0()
        ' 敵エントリー_1のタイプ0 の初期化
        For Kazu0 As Integer = 0 To ch_Teki1_1_MAX
            ' Both loop bounds come from the MAX constants, so every slot of every row returns to
            ' the same idle state.
            For Kazu1 As Integer = 0 To ch_Teki1_1_V18_108_En_Val0_0_0_MAX
                ' Inactive shots are parked at x = Field_Width + 2550, y = (Field_Height - 10) / 2, the same spot
                ' Move uses when it clears a shot.
                ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = Field_Width + 2550
                ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = (Field_Height - 10) / 2
                ' Speed and direction are zero, so Move would not shift the shot even if it were
                ' active.
                ch_Teki1_1_V18_108_En_Val0_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ' active = 0 marks the slot as free, which Put requires before it will launch it.
                ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 0
            Next
            ' Clearing the row counter restarts Set's firing schedule from its first step.
            ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 0
        Next
    End Sub
    ''' <summary>
    ''' Launches one slot of one row. If the slot is still active it does nothing, so a shot already
    ''' in flight is never overwritten.
    ''' </summary>
    Public Sub PutTeki1_1_V18_108_En_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' 敵エントリー_1のタイプ0 のＰｕｔを行う
        If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 3 Then
                If Kazu0 >= 9 And Kazu0 <= 11 Then
                    ' The constants reduce to x = Px - 55 - 0.8·Rt1_2 - 3.2·Rt1_3 and y = Py - 20.
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 35 - 35
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 39 - 41 + 70
                End If
                If Kazu0 >= 25 And Kazu0 <= 36 Then
                    ' Rows 25 to 36 on stage 3 spawn 15 px right of and 15 px below the row's
                    ' Px/Py.
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                End If
                If Kazu0 = 56 Then
                    ' This reduces to x = Px - 85 minus the weighted Rt1_2 to Rt1_6 terms, and y =
                    ' Py - 42.
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) - 0.8 * ch_Teki1_1_Rt1_3(Kazu0) - 3.1 * ch_Teki1_1_Rt1_4(Kazu0) - 2.8 * ch_Teki1_1_Rt1_5(Kazu0) - 2.6 * ch_Teki1_1_Rt1_6(Kazu0) + 100
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 16 - 28 + 45
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    ' This reduces to x = Px - 60 - 1.2·Rt1_2 - 4.5·Rt1_3 - 2.1·Rt1_4 and y = Py -
                    ' 41.
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) - 2.1 * ch_Teki1_1_Rt1_4(Kazu0) + 75
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 + 25
                End If
                If Kazu0 = 56 Then
                    ' This reduces to x = Px - 30 - 3.2·Rt1_2 - 11.3·Rt1_3 and y = Py - 94.
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 3.2 * ch_Teki1_1_Rt1_2(Kazu0) - 11.3 * ch_Teki1_1_Rt1_3(Kazu0) + 45
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 48 + 100
                End If
            End If
            If Kazu1 >= 0 And Kazu1 <= 107 Then
                ' With dx = dy = 16, Move shifts the shot 16 px per call along its direction dr.
                ch_Teki1_1_V18_108_En_Val0_0_0_dx(Kazu0, Kazu1) = 16
                ch_Teki1_1_V18_108_En_Val0_0_0_dy(Kazu0, Kazu1) = 16
            End If
            ' The 108 slots form six groups of 18. Atan2 of (shot + 5) minus (player + 30) points
            ' from the player to the shot, and adding π reverses it so that it aims at the player.
            ' Each slot then adds 20° times its index within the group, and 18 × 20° = 360° closes
            ' a full ring. Here the group's first slot flies straight at the player.
            If Kazu1 >= 0 And Kazu1 <= 17 Then ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 0) * Math.PI) / 180 + Math.PI + Math.Atan2(((ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30)))
            ' For example, slot 20 is index 2 in this group, so it flies 40° (about 0.698 rad) off
            ' the aimed line.
            If Kazu1 >= 18 And Kazu1 <= 35 Then ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 18) * Math.PI) / 180 + Math.PI + Math.Atan2(((ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30)))
            If Kazu1 >= 36 And Kazu1 <= 53 Then ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 36) * Math.PI) / 180 + Math.PI + Math.Atan2(((ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30)))
            If Kazu1 >= 54 And Kazu1 <= 71 Then ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 54) * Math.PI) / 180 + Math.PI + Math.Atan2(((ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30)))
            If Kazu1 >= 72 And Kazu1 <= 89 Then ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 72) * Math.PI) / 180 + Math.PI + Math.Atan2(((ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30)))
            If Kazu1 >= 90 And Kazu1 <= 107 Then ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 90) * Math.PI) / 180 + Math.PI + Math.Atan2(((ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30)))
            ' The remaining per-shot fields are reset before the slot is marked active. This way a
            ' relaunched slot keeps nothing from its previous flight.
            ch_Teki1_1_V18_108_En_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' From here on Move advances this slot, and Put ignores it until Move frees it.
            ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Each call advances one row's counter and may launch rings. Only rows 9–11, 25–36 and 56 on
    ''' stage 3, and rows 41–43 and 56 on stage 4, are counted.
    ''' </summary>
    Public Sub SetTeki1_1_V18_108_En_Val0_0_0(ByVal Kazu0 As Integer)
        If m_Back_No = 3 Then
            If (Kazu0 >= 9 And Kazu0 <= 11) Or (Kazu0 >= 25 And Kazu0 <= 36) Or Kazu0 = 56 Then
                ' 敵エントリー_1のタイプ0 のカウンタを加算する
                ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) += 1
                ' Rings are launched when the counter reaches 10, 15, 30, 35, 50 and 55. That
                ' gives three pairs of bursts 5 calls apart, each burst using its own block of 18
                ' slots.
                If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 10 Then
                    ' Each Put call aims at the player's position at that moment. A slot that is
                    ' still flying from the previous cycle is skipped, which leaves a gap in the
                    ' new ring.
                    For i As Integer = 0 To 17
                        ' 敵エントリー_1のタイプ0
                        Call PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, i)
                    Next
                End If
                If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 15 Then
                    For i As Integer = 18 To 35
                        ' 敵エントリー_1のタイプ0
                        Call PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, i)
                    Next
                End If
                If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 30 Then
                    For i As Integer = 36 To 53
                        ' 敵エントリー_1のタイプ0
                        Call PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, i)
                    Next
                End If
                If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 35 Then
                    For i As Integer = 54 To 71
                        ' 敵エントリー_1のタイプ0
                        Call PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, i)
                    Next
                End If
                If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 50 Then
                    For i As Integer = 72 To 89
                        ' 敵エントリー_1のタイプ0
                        Call PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, i)
                    Next
                End If
                If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 55 Then
                    For i As Integer = 90 To 107
                        ' 敵エントリー_1のタイプ0
                        Call PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, i)
                    Next
                End If
                If Kazu0 = 54 Or Kazu0 = 55 Then
                    If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) >= 200 Then
                        ' 敵エントリー_1のタイプ0 のカウンタ値を初期化する
                        ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 0
                    End If
                Else
                    ' When the counter reaches 200 it goes back to 0, so the same six bursts
                    ' repeat every 200 calls.
                    If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) >= 200 Then
                        ' 敵エントリー_1のタイプ0 のカウンタ値を初期化する
                        ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 0
                    End If
                End If
            End If
        End If
        If m_Back_No = 4 Then
            ' Stage 4 follows exactly the stage 3 schedule and reset, but only for rows 41 to 43
            ' and 56.
            If (Kazu0 >= 41 And Kazu0 <= 43) Or Kazu0 = 56 Then
                ' 敵エントリー_1のタイプ0 のカウンタを加算する
                ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) += 1
                If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 10 Then
                    For i As Integer = 0 To 17
                        ' 敵エントリー_1のタイプ0
                        Call PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, i)
                    Next
                End If
                If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 15 Then
                    For i As Integer = 18 To 35
                        ' 敵エントリー_1のタイプ0
                        Call PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, i)
                    Next
                End If
                If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 30 Then
                    For i As Integer = 36 To 53
                        ' 敵エントリー_1のタイプ0
                        Call PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, i)
                    Next
                End If
                If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 35 Then
                    For i As Integer = 54 To 71
                        ' 敵エントリー_1のタイプ0
                        Call PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, i)
                    Next
                End If
                If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 50 Then
                    For i As Integer = 72 To 89
                        ' 敵エントリー_1のタイプ0
                        Call PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, i)
                    Next
                End If
                If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 55 Then
                    For i As Integer = 90 To 107
                        ' 敵エントリー_1のタイプ0
                        Call PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, i)
                    Next
                End If
                If Kazu0 = 54 Or Kazu0 = 55 Then
                    If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) >= 200 Then
                        ' 敵エントリー_1のタイプ0 のカウンタ値を初期化する
                        ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 0
                    End If
                Else
                    If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) >= 200 Then
                        ' 敵エントリー_1のタイプ0 のカウンタ値を初期化する
                        ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 0
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs through rows 9 to 64 and every slot, moving active shots, freeing those that leave the
    ''' field and testing each one against the player.
    ''' </summary>
    Public Sub MoveTeki1_1_V18_108_En_Val0_0_0()
        ' 敵エントリー_1のタイプ0 を移動する
        For Kazu0 As Integer = 9 To 19 + 45
            For Kazu1 As Integer = 0 To ch_Teki1_1_V18_108_En_Val0_0_0_MAX
                ' Inactive slots are skipped, so parked shots neither move nor hit.
                If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                    ' エントリー移動
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) += (ch_Teki1_1_V18_108_En_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1)))
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) += (ch_Teki1_1_V18_108_En_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1)))
                    ' 枠を超えているか？
                    If (ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) <= -60 + WG) _
                    Or (ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) >= Field_Width + 60 + WG) _
                    Or (ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) <= -60) _
                    Or (ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) >= Field_Height + 60) Then
                        ' 項目を初期化する
                        ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = Field_Width + 2550
                        ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = (Field_Height - 10) / 2
                        ' A shot is cleared once it is 60 px past an edge: x at or below WG - 60,
                        ' x at or above Field_Width + WG + 60, y at or below -60, or y at or above Field_Height +
                        ' 60. Zero speed and active = 0 free the slot for the next Put.
                        ch_Teki1_1_V18_108_En_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 0
                    End If
                    ' 敵の移動した座標と自機の位置が重なる？
                    If ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        ' A hit is tested when the player is active and BonBon is still 0.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The shot's test point (x+5, y+5) must fall inside a 30×40 box on the
                            ' player, from Px+20 to Px+50 and from Py+30 to Py+70.
                            If (ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px + 20) And (ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py + 30) And (ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 70) Then
                                    ' Only the flag is raised here; the shot stays active and
                                    ' keeps moving. Because the test needs BonBon = 0, further
                                    ' overlaps do nothing until something clears the flag.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
#End Region
End Class
