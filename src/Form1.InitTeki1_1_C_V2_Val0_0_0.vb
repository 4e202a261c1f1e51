' Resets every entry of the ch_Teki1_1_C_V2_Val0_0_0 arrays to one fixed starting state, row by
' row, and clears each row's count.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '=========================================================================
    'Teki1_1_Cの値を共有
    '=========================================================================
    '=========================================================================
    '各敵パターンの初期化(InitTeki1_1_C_)
    '=========================================================================
    Public Sub InitTeki1_1_C_V2_Val0_0_0()
        ' Both bounds are inclusive, so every index from 0 through each MAX is reset.
        For b As Integer = 0 To ch_Teki1_1_MAX
            For e As Integer = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX
                ' X is set 2550 past Field_Width, so Field_Width = 640 gives 3190.
                ch_Teki1_1_C_V2_Val0_0_0_x(b, e) = (Field_Width + 2550)
                ' "/" divides as Double, so an odd difference keeps its half: Field_Height = 481 gives
                ' 235.5.
                ch_Teki1_1_C_V2_Val0_0_0_y(b, e) = (Field_Height - 10) / 2
                ' Motion, counters and flags all start at zero; active is cleared as well.
                ch_Teki1_1_C_V2_Val0_0_0_dx(b, e) = 0
                ch_Teki1_1_C_V2_Val0_0_0_dy(b, e) = 0
                ch_Teki1_1_C_V2_Val0_0_0_dr(b, e) = 0
                ch_Teki1_1_C_V2_Val0_0_0_drt(b, e) = 0
                ch_Teki1_1_C_V2_Val0_0_0_acnt(b, e) = 0
                ch_Teki1_1_C_V2_Val0_0_0_stf(b, e) = 0
                ch_Teki1_1_C_V2_Val0_0_0_bonbon(b, e) = 0
                ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(b, e) = 0
                ch_Teki1_1_C_V2_Val0_0_0_active(b, e) = 0
            Next e
            ' This runs once per row, after all of that row's entries are reset.
            ch_Teki1_1_C_V2_Val0_0_0_cnt(b) = 0
        Next b
    End Sub
End Class
