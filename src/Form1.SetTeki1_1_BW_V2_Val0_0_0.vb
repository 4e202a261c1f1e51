' Steps a per-enemy counter and, when enemy number Kazu0 is in the set listed for the current
' background m_Back_No, passes slots 0 to 19 to SetPtn2Teki1_1_BW_V2_Val0_0_0. The counter is
' raised before drawing and wraps to zero only after a drawn call reaches 95.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '敵の貼り付け　地上
    Public Sub SetTeki1_1_BW_V2_Val0_0_0(Kazu0 As Integer)
        Dim i As Integer

        ' Counted on every call, so an enemy outside the current set keeps counting past 95 until
        ' it is drawn again.
        ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) += 1

        ' Combined, background 1 covers 19 to 29 and 56; an m_Back_No outside 1 to 4 draws
        ' nothing.
        If m_Back_No = 1 Then
            If (Kazu0 >= 19 And Kazu0 <= 22) _
            Or (Kazu0 >= 23 And Kazu0 <= 29) _
            Or Kazu0 = 56 Then

                For i = 0 To 19
                    Call SetPtn2Teki1_1_BW_V2_Val0_0_0(Kazu0, i) 'パターン貼り付け 敵地上
                Next

                ' Example: at 94 the increment gives 95, this call draws with 95, then resets so
                ' the next call sees 1.
                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            If (Kazu0 >= 0 And Kazu0 <= 5) _
            Or (Kazu0 >= 37 And Kazu0 <= 44) _
            Or (Kazu0 >= 45 And Kazu0 <= 54) _
            Or Kazu0 = 56 Then
                For i = 0 To 19
                    Call SetPtn2Teki1_1_BW_V2_Val0_0_0(Kazu0, i) 'パターン貼り付け 敵地上
                Next

                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 3 Then
            If (Kazu0 >= 6 And Kazu0 <= 8) _
            Or (Kazu0 >= 9 And Kazu0 <= 11) _
            Or (Kazu0 >= 50 And Kazu0 <= 54) Then
                For i = 0 To 19
                    Call SetPtn2Teki1_1_BW_V2_Val0_0_0(Kazu0, i) 'パターン貼り付け 敵地上
                Next

                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 4 Then
            ' Combined, background 4 covers 26 to 43 and 53 to 55.
            If (Kazu0 >= 26 And Kazu0 <= 28) _
            Or (Kazu0 >= 29 And Kazu0 <= 40) _
            Or (Kazu0 >= 41 And Kazu0 <= 43) _
            Or (Kazu0 >= 53 And Kazu0 <= 55) Then
                For i = 0 To 19
                    Call SetPtn2Teki1_1_BW_V2_Val0_0_0(Kazu0, i) 'パターン貼り付け 敵地上
                Next

                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

End Class
