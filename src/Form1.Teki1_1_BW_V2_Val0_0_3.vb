' Keeps a pool of 40 projectile slots for each ch_Teki1_1 entry in parallel two-dimensional arrays
' indexed by entry and slot, and launches, steers, hit-tests and draws them. Init parks every slot
' off the field. Set advances one entry's counter and launches slot pairs through SetPtn2 and Put.
' Move turns and advances each active slot, retires slots that leave the field and tests them
' against the ch_Jiki1_1 box, and Draw paints the active slots rotated onto a bitmap. Launch
' geometry, turning and drawing exist only for entry 56 when m_Back_No is 1 and for entries 41 to
' 44 when m_Back_No is 2, with slots 0 to 19 starting left of the entry's anchor and slots 20 to
' 39 mirroring them on the right.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------------
    '----------------------------------------------
    '----------------------------------------------
    '----------------------------------------------
    '----------------------------------------------
    '----------------------------------------------
    '----------------------------------------------

    Sub InitTeki1_1_BW_V2_Val0_0_3()
        ' Every slot of entries 0 to ch_Teki1_1_MAX is reset; the x of Field_Width + 2550 parks it
        ' far right of the field, and the cleared active flag keeps Move and Draw away from it
        ' until Put launches it.
        Dim j, i As Integer
        For j = 0 To ch_Teki1_1_MAX
            For i = 0 To 40 - 1
                ch_Teki1_1_BW_V2_Val0_0_3_x(j, i) = Field_Width + 2550
                ch_Teki1_1_BW_V2_Val0_0_3_y(j, i) = (Field_Height - 10) / 2
                ch_Teki1_1_BW_V2_Val0_0_3_dx(j, i) = 0
                ch_Teki1_1_BW_V2_Val0_0_3_dy(j, i) = 0
                ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) = 0.0
                ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) = 0
                ch_Teki1_1_BW_V2_Val0_0_3_acnt(j, i) = 0
                ch_Teki1_1_BW_V2_Val0_0_3_stf(j, i) = 0
                ch_Teki1_1_BW_V2_Val0_0_3_bonbon(j, i) = 0
                ch_Teki1_1_BW_V2_Val0_0_3_bonbon_cnt(j, i) = 0
                ch_Teki1_1_BW_V2_Val0_0_3_active(j, i) = 0
            Next
            ' Clearing the per-entry counter makes Set start its launch cycle from the beginning.
            ch_Teki1_1_BW_V2_Val0_0_3_cnt(j) = 0
        Next
    End Sub
    '------------------------------------------------------------
    '------------------------------------------------------------
    '------------------------------------------------------------
    Sub PutTeki1_1_BW_V2_Val0_0_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Only an idle slot is launched, so repeated calls for a slot that is still in flight
        ' change nothing.
        If ch_Teki1_1_BW_V2_Val0_0_3_active(Kazu0, Kazu1) = 0 Then
            ' Launch geometry exists only for entry 56 under m_Back_No 1 and entries 41 to 44
            ' under m_Back_No 2; for any other pair the slot keeps its current position and speed
            ' but is still marked active below.
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    If (Kazu1 >= 0) And (Kazu1 <= 19) Then
                        ' The fixed terms sum to -80, so with all four Rt1 values at 0 a left-half
                        ' slot starts at Px - 80, and every positive Rt1 value pushes it further
                        ' left.
                        ch_Teki1_1_BW_V2_Val0_0_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0) - 2 * ch_Teki1_1_Rt1_5(Kazu0) + 180 - 75
                        ' The fixed terms sum to -109, so every slot of this entry starts 109
                        ' above the anchor Py.
                        ch_Teki1_1_BW_V2_Val0_0_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27
                    End If
                    If (Kazu1 >= 20) And (Kazu1 <= 39) Then
                        ' The Rt1 terms are mirrored to the right and the fixed terms sum to +110;
                        ' for example Px = 400 with zero Rt1 values gives x = 510.
                        ch_Teki1_1_BW_V2_Val0_0_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 2 * ch_Teki1_1_Rt1_5(Kazu0) + 20 + 75
                        ch_Teki1_1_BW_V2_Val0_0_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27
                    End If
                    If (Kazu1 >= 0) And (Kazu1 <= 39) Then
                        ' Move multiplies these by the cosine and sine of dr, so 14 is the step
                        ' length per Move call along the heading.
                        ch_Teki1_1_BW_V2_Val0_0_3_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_3_dy(Kazu0, Kazu1) = 14
                    End If
                    If (Kazu1 >= 0) And (Kazu1 <= 39) Then
                        ' A heading of 3π/2 has sine -1 and cosine 0, so the first steps go
                        ' straight up the screen with y decreasing.
                        ch_Teki1_1_BW_V2_Val0_0_3_dr(Kazu0, Kazu1) = 3 / 2 * Math.PI
                    End If
                End If
            End If

            If m_Back_No = 2 Then
                If (Kazu0 >= 41) And Kazu0 <= 44 Then
                    If (Kazu1 >= 0) And (Kazu1 <= 19) Then
                        ' Here the fixed terms sum to -105 and only three Rt1 terms are used, so
                        ' zero Rt1 values place the slot 105 left of Px.
                        ch_Teki1_1_BW_V2_Val0_0_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 - 90 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.8 * ch_Teki1_1_Rt1_3(Kazu0) - 3.3 * ch_Teki1_1_Rt1_4(Kazu0) + 120 - 60
                        ' The fixed terms sum to -21, so these slots start 21 above Py.
                        ch_Teki1_1_BW_V2_Val0_0_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 68
                    End If
                    If (Kazu1 >= 20) And (Kazu1 <= 39) Then
                        ' The fixed terms sum to +135, mirroring the left-half formula to the
                        ' right of Px.
                        ch_Teki1_1_BW_V2_Val0_0_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.8 * ch_Teki1_1_Rt1_3(Kazu0) + 3.3 * ch_Teki1_1_Rt1_4(Kazu0) + 60 + 60
                        ch_Teki1_1_BW_V2_Val0_0_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 68
                    End If
                    If (Kazu1 >= 0) And (Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val0_0_3_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_BW_V2_Val0_0_3_dy(Kazu0, Kazu1) = 14
                    End If
                    If (Kazu1 >= 0) And (Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val0_0_3_dr(Kazu0, Kazu1) = 3 / 2 * Math.PI
                    End If
                End If
            End If

            ' Zeroing drt restarts the turning schedule in Move, and bonbon at 0 lets Draw show
            ' the slot.
            ch_Teki1_1_BW_V2_Val0_0_3_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val0_0_3_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val0_0_3_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_V2_Val0_0_3_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val0_0_3_bonbon_cnt(Kazu0, Kazu1) = 0
            ' From here Move and Draw process the slot on every call until it leaves the field.
            ch_Teki1_1_BW_V2_Val0_0_3_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Launches slot i alone once the entry's counter equals 5 * i, spacing slots five calls apart;
    ''' Set uses the paired variant below instead.
    ''' </summary>
    Sub SetPtn1Teki1_1_BW_V2_Val0_0_3(ByVal Kazu0 As Integer, ByVal i As Integer)
        '処理単位のパーツの展開位置を決める関数
        If ch_Teki1_1_BW_V2_Val0_0_3_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_V2_Val0_0_3(Kazu0, i)
        End If
    End Sub

    Sub SetPtn2Teki1_1_BW_V2_Val0_0_3(ByVal Kazu0 As Integer, ByVal i As Integer)
        '処理単位のパーツの展開位置を決める関数
        If ch_Teki1_1_BW_V2_Val0_0_3_cnt(Kazu0) = 5 * i Then
            ' Slot i and its mirror 20 + i are launched at the same count, so left and right
            ' projectiles leave in symmetric pairs.
            PutTeki1_1_BW_V2_Val0_0_3(Kazu0, i)
            PutTeki1_1_BW_V2_Val0_0_3(Kazu0, 20 + i)
        End If
    End Sub

    Sub SetTeki1_1_BW_V2_Val0_0_3(ByVal Kazu0 As Integer)
        Dim i As Integer

        ' The counter is incremented before the checks, so after a reset it reads 1. The loop
        ' launches the pair (i, 20 + i) when the counter equals 5i: count 5 launches slots 1 and
        ' 21, count 10 launches slots 2 and 22, up to count 95 with slots 19 and 39.
        ch_Teki1_1_BW_V2_Val0_0_3_cnt(Kazu0) = ch_Teki1_1_BW_V2_Val0_0_3_cnt(Kazu0) + 1

        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                For i = 0 To 19 ' Max
                    SetPtn2Teki1_1_BW_V2_Val0_0_3(Kazu0, i)  '展開位置を決める関数
                Next
                ' At 95 the last pair has just been launched and the counter wraps to 0, so one
                ' cycle spans 95 calls; slots still flying from the previous cycle are skipped by
                ' Put's idle check.
                If ch_Teki1_1_BW_V2_Val0_0_3_cnt(Kazu0) >= 5 * 19 Then
                    ch_Teki1_1_BW_V2_Val0_0_3_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            If (Kazu0 >= 41) And (Kazu0 <= 44) Then
                For i = 0 To 19 ' Max
                    SetPtn2Teki1_1_BW_V2_Val0_0_3(Kazu0, i)  '展開位置を決める関数
                Next
                If ch_Teki1_1_BW_V2_Val0_0_3_cnt(Kazu0) >= 5 * 19 Then
                    ch_Teki1_1_BW_V2_Val0_0_3_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub
    '------------------------------------------------------------
    '------------------------------------------------------------
    '------------------------------------------------------------
    Sub MoveTeki1_1_BW_V2_Val0_0_3()
        Dim j, i As Integer
        For j = 0 To ch_Teki1_1_MAX
            For i = 0 To 40 - 1
                ' Parked slots are neither moved, turned nor hit-tested.
                If ch_Teki1_1_BW_V2_Val0_0_3_active(j, i) = 1 Then
                    If m_Back_No = 1 Then
                        If j = 56 Then
                            ' drt counts Move calls since launch or since the last wrap and drives
                            ' a three-phase heading schedule.
                            ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) = ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) + 1
                            If (i >= 0) And (i <= 19) Then
                                If (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 1) And (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) <= 3) Then
                                    ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) = 3 / 2 * Math.PI
                                End If
                                If (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 4) And (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) <= 23) Then
                                    ' Twenty steps of π/20 subtract π in total, so the heading
                                    ' swings from straight up through left (π at drt 13) to
                                    ' straight down (π/2 at drt 23).
                                    ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) -= Math.PI / 20
                                End If
                                If (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 24) And (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) <= 300) Then
                                    ' 277 further steps of π/300 turn another 277π/300, just under
                                    ' half a turn, so the path keeps curling slowly.
                                    ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) -= Math.PI / 300
                                End If
                                ' After the wrap to 0 the next increment lands in phase one,
                                ' snapping the heading back to straight up and restarting the
                                ' curve while the slot is still on the field.
                                If ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) = 0
                                End If
                            End If
                            If (i >= 20) And (i <= 39) Then
                                If (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 1) And (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) <= 3) Then
                                    ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) = 3 / 2 * Math.PI
                                End If
                                If (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 4) And (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) <= 23) Then
                                    ' Adding instead of subtracting mirrors the left-half curve:
                                    ' up, then right (2π at drt 13), then down (5π/2 at drt 23).
                                    ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) += Math.PI / 20
                                End If
                                If (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 24) And (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) <= 300) Then
                                    ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) += Math.PI / 300
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) = 0
                                End If
                            End If
                        End If
                    End If

                    If m_Back_No = 2 Then
                        If (j >= 41) And (j <= 44) Then
                            ' The same three-phase schedule as in the m_Back_No 1 branch, applied
                            ' to entries 41 to 44.
                            ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) = ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) + 1
                            If (i >= 0) And (i <= 19) Then
                                If (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 1) And (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) <= 3) Then
                                    ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) = 3 / 2 * Math.PI
                                End If
                                If (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 4) And (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) <= 23) Then
                                    ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) -= Math.PI / 20
                                End If
                                If (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 24) And (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) <= 300) Then
                                    ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) -= Math.PI / 300
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) = 0
                                End If
                            End If
                            If (i >= 20) And (i <= 39) Then
                                If (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 1) And (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) <= 3) Then
                                    ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) = 3 / 2 * Math.PI
                                End If
                                If (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 4) And (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) <= 23) Then
                                    ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) += Math.PI / 20
                                End If
                                If (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 24) And (ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) <= 300) Then
                                    ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) += Math.PI / 300
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_3_drt(j, i) = 0
                                End If
                            End If
                        End If
                    End If

                    ' With dx = dy = 14 this moves the slot 14 pixels along its heading; a slot
                    ' whose pair has no schedule keeps its heading and moves in a straight line.
                    ch_Teki1_1_BW_V2_Val0_0_3_x(j, i) = ch_Teki1_1_BW_V2_Val0_0_3_x(j, i) + ch_Teki1_1_BW_V2_Val0_0_3_dx(j, i) * Math.Cos(ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i))
                    ch_Teki1_1_BW_V2_Val0_0_3_y(j, i) = ch_Teki1_1_BW_V2_Val0_0_3_y(j, i) + ch_Teki1_1_BW_V2_Val0_0_3_dy(j, i) * Math.Sin(ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i))
                    ' A slot past the margin (330 beyond either side horizontally, shifted by WG,
                    ' or 60 above or below the field) is parked and deactivated so that Put can
                    ' launch it again.
                    If (ch_Teki1_1_BW_V2_Val0_0_3_x(j, i) <= -330 + WG) Or (ch_Teki1_1_BW_V2_Val0_0_3_x(j, i) >= Field_Width + WG + 330) Or (ch_Teki1_1_BW_V2_Val0_0_3_y(j, i) <= -1 * 60) Or (ch_Teki1_1_BW_V2_Val0_0_3_y(j, i) >= Field_Height + 60) Then
                        ch_Teki1_1_BW_V2_Val0_0_3_x(j, i) = Field_Width + 2550
                        ch_Teki1_1_BW_V2_Val0_0_3_y(j, i) = (Field_Height - 10) / 2
                        ch_Teki1_1_BW_V2_Val0_0_3_dx(j, i) = 0
                        ch_Teki1_1_BW_V2_Val0_0_3_dy(j, i) = 0
                        ch_Teki1_1_BW_V2_Val0_0_3_active(j, i) = 0
                    End If
                    ' Only the projectile's centre point is tested against a 30 by 40 box from (Px
                    ' + 20, Py + 30) to (Px + 50, Py + 70); the flag is set once while it is 0,
                    ' and the projectile stays active after a hit.
                    If ch_Teki1_1_BW_V2_Val0_0_3_x(j, i) > 0 Then
                        If (ch_Jiki1_1_Active = 1) And (ch_Jiki1_1_BonBon = 0) Then
                            If (ch_Teki1_1_BW_V2_Val0_0_3_x(j, i) >= ch_Jiki1_1_Px + 20) And (ch_Teki1_1_BW_V2_Val0_0_3_x(j, i) <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_BW_V2_Val0_0_3_y(j, i) >= ch_Jiki1_1_Py + 30) And (ch_Teki1_1_BW_V2_Val0_0_3_y(j, i) <= ch_Jiki1_1_Py + 70) Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
    '------------------------------------------------------------
    '------------------------------------------------------------
    '------------------------------------------------------------
    Sub DrawTeki1_1_BW_V2_Val0_0_3(CanvasWork As Bitmap)
        If m_Back_No = 1 Then
            ' Drawing covers the same entries that Move turns, which is only entry 56 under
            ' m_Back_No 1.
            Dim j As Integer = 56
            Dim i As Integer
            For i = 0 To 40 - 1
                If ch_Teki1_1_BW_V2_Val0_0_3_active(j, i) = 1 Then
                    ' A slot with bonbon set is skipped; Put clears it on launch.
                    If ch_Teki1_1_BW_V2_Val0_0_3_bonbon(j, i) = 0 Then
                        Dim gra As System.Drawing.Graphics
                        ' The rotation angle is the heading in degrees minus 90, taken about the
                        ' projectile centre; heading π/2 (down) draws the sprite unrotated and
                        ' heading 3π/2 (up) turns it 180 degrees. CInt rounds the angle to whole
                        ' degrees.
                        Dim mt As New System.Drawing.Drawing2D.Matrix()
                        '回転の中心を指定して回転
                        mt.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_3_x(j, i)), CInt(ch_Teki1_1_BW_V2_Val0_0_3_y(j, i))))
                        ' Each projectile gets its own Graphics and Matrix so that its rotation
                        ' does not carry over to the next one, and both are disposed right after
                        ' drawing.
                        gra = Graphics.FromImage(CanvasWork)
                        gra.Transform = mt


                        ' The 18 by 50 source region is drawn at the same size, with the offsets
                        ' -9 and -25 centring it on (x, y) so that the rotation pivots on the
                        ' sprite's middle.
                        gra.DrawImage(PicSt1_Fbs0_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_3_x(j, i) - 9), CInt(ch_Teki1_1_BW_V2_Val0_0_3_y(j, i) - 25)), New Size(18, 50)), New Rectangle(New Point(0, 0), New Size(18, 50)), GraphicsUnit.Pixel)
                        gra.Dispose()
                        mt.Dispose()
                        If ch_Teki1_1_BW_V2_Val0_0_3_stf(j, i) = 10 Then
                            ch_Teki1_1_BW_V2_Val0_0_3_stf(j, i) = 0
                        End If
                    End If
                End If
            Next

        End If

        If m_Back_No = 2 Then
            ' Under m_Back_No 2 the entries 41 to 44 are drawn in turn with a 16 by 40 sprite,
            ' centred by the offsets -8 and -20.
            Dim j As Integer = 41
            Dim i As Integer
            While j <= 44
                For i = 0 To 40 - 1
                    If ch_Teki1_1_BW_V2_Val0_0_3_active(j, i) = 1 Then
                        If ch_Teki1_1_BW_V2_Val0_0_3_bonbon(j, i) = 0 Then
                            Dim gra As System.Drawing.Graphics
                            Dim mt As New System.Drawing.Drawing2D.Matrix()
                            '回転の中心を指定して回転
                            mt.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val0_0_3_dr(j, i) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_3_x(j, i)), CInt(ch_Teki1_1_BW_V2_Val0_0_3_y(j, i))))
                            gra = Graphics.FromImage(CanvasWork)
                            gra.Transform = mt

                            gra.DrawImage(PicSt2_Tg1_3_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_3_x(j, i) - 8), CInt(ch_Teki1_1_BW_V2_Val0_0_3_y(j, i) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                            gra.Dispose()
                            mt.Dispose()
                            If ch_Teki1_1_BW_V2_Val0_0_3_stf(j, i) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_3_stf(j, i) = 0
                            End If
                        End If
                    End If
                Next
                j += 1
            End While
        End If
    End Sub
    '------------------------------------------------------------
    '------------------------------------------------------------
    '------------------------------------------------------------
    '----------------------------------------------
    '----------------------------------------------
    '----------------------------------------------
End Class
