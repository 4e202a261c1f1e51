' Drives per-enemy oscillating counters. Each call makes one step for the enemy slot ti1_1 in
' form-level arrays. Each routine advances a phase counter only while that enemy's Py lies in a
' band, and the phase picks which secondary counter is nudged. When the phase passes the end of
' its cycle it resets to 0, so the next call starts again at 1. Every cycle adds and subtracts the
' same total on each secondary counter, so it returns to its starting value. The Kaihei2_*
' routines all use Rt1_1 as their phase, so calling two of them for one index in the same tick
' advances that phase twice.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Sweeps Rt1_2 and then Rt1_3 out and back. Traced from a phase of 0: calls 1-10 add 10 to
    ''' Rt1_2, calls 11-20 change nothing, 21-30 add 10 to Rt1_3, 41-50 take that back off, 61-70
    ''' return Rt1_2, and call 81 resets the phase, giving an 81-call cycle with a ten-call pause
    ''' after each window.
    ''' </summary>
    Sub Teki1_1_Kaihei2_3(ti1_1 As Integer)
        ' The band test comes before the increment, so while Py is outside 60..860 the phase and
        ' the offsets stay where they are, and they resume from the same point once Py re-enters.
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
            '回頭
            ch_Teki1_1_Rt1_1(ti1_1) += 1
            ' Windows are tested on the already-incremented value, so a phase reset to 0 puts the
            ' next call on 1, the first call of this window.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            ' Uses >= rather than =, so a phase that is already past 81 still resets instead of
            ' counting on with no window matching.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 Then
                ch_Teki1_1_Rt1_1(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Extends the same pattern to three counters. Rt1_2, Rt1_3 and Rt1_4 each gain 10 in turn,
    ''' then lose 10 in reverse order, so the last counter raised is the first one lowered.
    ''' </summary>
    Sub Teki1_1_Kaihei2_4(ti1_1 As Integer)
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
            '回頭
            ch_Teki1_1_Rt1_1(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_4(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_4(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            ' Six windows of 20 calls cover 120 calls, so call 121 ends the cycle. Moving this
            ' bound without moving the windows would cut a return window short and leave a counter
            ' offset.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 Then
                ch_Teki1_1_Rt1_1(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses four counters, Rt1_2 to Rt1_5, in eight windows, and the cycle resets on call 161.
    ''' Rt1_5 is the turn-around: it rises during 61-70 and falls right back during 81-90.
    ''' </summary>
    Sub Teki1_1_Kaihei2_5(ti1_1 As Integer)
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
            '回頭
            ch_Teki1_1_Rt1_1(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_4(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_5(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rt1_5(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
                ch_Teki1_1_Rt1_4(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 161 Then
                ch_Teki1_1_Rt1_1(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses five counters, Rt1_2 to Rt1_6. Rt1_6 rises during 81-90 and falls during 101-110, and
    ''' the cycle resets on call 201.
    ''' </summary>
    Sub Teki1_1_Kaihei2_6(ti1_1 As Integer)
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
            '回頭
            ch_Teki1_1_Rt1_1(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_4(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_5(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rt1_6(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
                ch_Teki1_1_Rt1_6(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then
                ch_Teki1_1_Rt1_5(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then
                ch_Teki1_1_Rt1_4(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 161 And ch_Teki1_1_Rt1_1(ti1_1) <= 170 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 181 And ch_Teki1_1_Rt1_1(ti1_1) <= 190 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 201 Then
                ch_Teki1_1_Rt1_1(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Has its own phase counter Rt1_9, so it can run alongside a Kaihei2_* routine without
    ''' touching Rt1_1. Rt1_10 moves 2 per call with no pauses: +20 over calls 1-10, -40 over 11-30
    ''' and +20 over 31-40. It swings from its start to +20, down to -20 and back to the start.
    ''' </summary>
    Sub Teki1_1_Kaihei9_10(ti1_1 As Integer)
        ' The band here starts at 40 rather than 60, so this motion also runs for Py 40..59.
        If ch_Teki1_1_Py(ti1_1) >= 40 And ch_Teki1_1_Py(ti1_1) <= 860 Then
            '回頭
            ch_Teki1_1_Rt1_9(ti1_1) += 1
            If ch_Teki1_1_Rt1_9(ti1_1) >= 1 And ch_Teki1_1_Rt1_9(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_10(ti1_1) += 2
            End If
            ' Windows 11-20 and 21-30 together make 20 straight calls of -2, carrying Rt1_10 from
            ' +20 through its start value to -20.
            If ch_Teki1_1_Rt1_9(ti1_1) >= 11 And ch_Teki1_1_Rt1_9(ti1_1) <= 20 Then
                ch_Teki1_1_Rt1_10(ti1_1) -= 2
            End If
            If ch_Teki1_1_Rt1_9(ti1_1) >= 21 And ch_Teki1_1_Rt1_9(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_10(ti1_1) -= 2
            End If
            If ch_Teki1_1_Rt1_9(ti1_1) >= 31 And ch_Teki1_1_Rt1_9(ti1_1) <= 40 Then
                ch_Teki1_1_Rt1_10(ti1_1) += 2
            End If
            ' Call 41 only resets the phase and leaves Rt1_10 alone, so each cycle is 41 calls
            ' with one still call.
            If ch_Teki1_1_Rt1_9(ti1_1) >= 41 Then
                ch_Teki1_1_Rt1_9(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses seven counters, Rt1_2 to Rt1_8. Fourteen windows of 20 calls each come to 280 calls.
    ''' Rt1_8 is the turn-around, rising during 121-130 and falling during 141-150.
    ''' </summary>
    Sub Teki1_1_Kaihei2_8(ti1_1 As Integer)
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
            '回頭
            ch_Teki1_1_Rt1_1(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_4(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_5(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rt1_6(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
                ch_Teki1_1_Rt1_7(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then
                ch_Teki1_1_Rt1_8(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then
                ch_Teki1_1_Rt1_8(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 161 And ch_Teki1_1_Rt1_1(ti1_1) <= 170 Then
                ch_Teki1_1_Rt1_7(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 181 And ch_Teki1_1_Rt1_1(ti1_1) <= 190 Then
                ch_Teki1_1_Rt1_6(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 201 And ch_Teki1_1_Rt1_1(ti1_1) <= 210 Then
                ch_Teki1_1_Rt1_5(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 221 And ch_Teki1_1_Rt1_1(ti1_1) <= 230 Then
                ch_Teki1_1_Rt1_4(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 241 And ch_Teki1_1_Rt1_1(ti1_1) <= 250 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 261 And ch_Teki1_1_Rt1_1(ti1_1) <= 270 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            ' Call 281 falls in no window, so it resets the phase without moving any counter.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 281 Then
                ch_Teki1_1_Rt1_1(ti1_1) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Steps Rot1_2 by one per call in a triangle wave: +90 over calls 1-90, -180 over 91-270 and
    ''' +90 over 271-360. It runs from its start to +90, down to -90 and back to the start.
    ''' </summary>
    Sub Tama1_1_KakuDo2(ti1_1 As Integer)
        ' The upper bound follows Field_Height rather than a fixed 860. Outside the band both Rot1
        ' counters hold their values.
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= Field_Height + 60 Then
            '角度
            ch_Teki1_1_Rot1_1(ti1_1) += 1
            If ch_Teki1_1_Rot1_1(ti1_1) >= 1 And ch_Teki1_1_Rot1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rot1_2(ti1_1) += 1
            End If
            ' This window and the next both subtract. At call 180 Rot1_2 is back at its start
            ' value, and it goes on down to -90 by call 270.
            If ch_Teki1_1_Rot1_1(ti1_1) >= 91 And ch_Teki1_1_Rot1_1(ti1_1) <= 180 Then
                ch_Teki1_1_Rot1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rot1_1(ti1_1) >= 181 And ch_Teki1_1_Rot1_1(ti1_1) <= 270 Then
                ch_Teki1_1_Rot1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rot1_1(ti1_1) >= 271 And ch_Teki1_1_Rot1_1(ti1_1) <= 360 Then
                ch_Teki1_1_Rot1_2(ti1_1) += 1
            End If
            ' Call 361 changes nothing and resets, so the next call lands on 1 and the cycle is
            ' 361 calls long.
            If ch_Teki1_1_Rot1_1(ti1_1) >= 361 Then
                ch_Teki1_1_Rot1_1(ti1_1) = 0
            End If
        End If
    End Sub
End Class
