' Paces calls to PutTeki1_1_C_V2_Val0_0_0 for each index Kazu0: every call to
' SetTeki1_1_C_V2_Val0_0_0 adds one tick to that index's count in ch_Teki1_1_C_V2_Val0_0_0_cnt,
' and a step is placed each time the count reaches a multiple of 5. m_Back_No and the range Kazu0
' falls in decide between the single pattern (SetPtn1) and the paired pattern (SetPtn2). The count
' array keeps each index's progress between calls, and each branch clears it at a cap so the
' sequence repeats.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Places one step when the count equals 5 * i, so the caller's loop over i from 0 to 19 maps
    ''' counts 0, 5, ..., 95 to steps 0 to 19.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Matches the same way as SetPtn1 but places twice, at i and at 20 + i; count 35 places steps
    ''' 7 and 27.
    ''' </summary>
    Public Sub SetPtn2Teki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub
    Public Sub SetTeki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer)
        ' The count rises before any check, even when m_Back_No or Kazu0 matches no branch below,
        ' and such counts are not cleared here.
        ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If Kazu0 >= 9 And Kazu0 <= 11 Or Kazu0 >= 12 And Kazu0 <= 14 Then
                For i As Integer = 0 To 19
                    SetPtn1Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next i
                ' 73 is not a multiple of 5, so the last step placed before the clear is 14, at
                ' count 70.
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 15 * 5 - 2 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
            ' These ranges cover 15 to 49 without a gap.
            If Kazu0 >= 15 And Kazu0 <= 18 Or Kazu0 >= 19 And Kazu0 <= 22 Or Kazu0 >= 23 And Kazu0 <= 29 Or Kazu0 >= 30 And Kazu0 <= 39 Or Kazu0 >= 40 And Kazu0 <= 49 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 15 * 5 - 2 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 2 Then
            ' Here 0-5, 37-54 and 56 take the paired pattern and 6-36 the single one, so each of 0
            ' to 54 and 56 falls in exactly one branch.
            If Kazu0 >= 0 And Kazu0 <= 5 Or Kazu0 >= 37 And Kazu0 <= 44 Or Kazu0 >= 45 And Kazu0 <= 54 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next i
                ' The loop runs before this check, so at count 95 step 19 is placed first and only
                ' then is the count cleared.
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 19 * 5 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
            If Kazu0 >= 6 And Kazu0 <= 11 Or Kazu0 >= 12 And Kazu0 <= 14 Or Kazu0 >= 15 And Kazu0 <= 24 Or Kazu0 >= 25 And Kazu0 <= 36 Then
                For i As Integer = 0 To 19
                    SetPtn1Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 19 * 5 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            ' Neither branch here matches 0-5, 15-24, 37-39 or 55, so those counts only grow.
            If Kazu0 >= 6 And Kazu0 <= 8 Or Kazu0 >= 9 And Kazu0 <= 11 Or Kazu0 >= 40 And Kazu0 <= 49 Or Kazu0 >= 50 And Kazu0 <= 54 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 19 * 5 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
            If Kazu0 >= 12 And Kazu0 <= 14 Or Kazu0 >= 25 And Kazu0 <= 36 Then
                For i As Integer = 0 To 19
                    SetPtn1Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 19 * 5 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 4 Then
            ' Together these ranges cover 0 to 56.
            If Kazu0 >= 0 And Kazu0 <= 19 Or Kazu0 >= 20 And Kazu0 <= 25 Or Kazu0 >= 26 And Kazu0 <= 28 Or Kazu0 >= 29 And Kazu0 <= 40 Or Kazu0 >= 41 And Kazu0 <= 43 Or Kazu0 >= 44 And Kazu0 <= 49 Or Kazu0 >= 50 And Kazu0 <= 52 Or Kazu0 >= 53 And Kazu0 <= 55 Or Kazu0 = 56 Then
                ' Every index goes through the paired pattern, so each placement cycle places
                ' steps 0-19 and 20-39.
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 19 * 5 Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

End Class
