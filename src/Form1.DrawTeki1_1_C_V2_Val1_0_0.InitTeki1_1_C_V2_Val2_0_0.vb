' Draws the enemy sprites for the current background onto a work bitmap, then separately resets a
' second set of enemy arrays. DrawTeki1_1_C_V2_Val1_0_0 uses m_Back_No to choose a fixed list of
' row ranges, each with its own image and size. For every slot in those rows that is active and
' has a _bonbon of 0, it reads the shared _x, _y and _dr arrays and draws one sprite rotated about
' its own position. The only state it writes back is _stf, changing 10 to 0 for each slot it
' draws. InitTeki1_1_C_V2_Val2_0_0 writes only the Val2 arrays, giving every slot the same start
' position and zeroing its motion, state and count fields. It reads Field_Width and Field_Height
' when called, so those must be set first.
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------
    '敵定義　//敵/1général/タイプ毎 (*,) 値=1 Field_Width
    '敵定義　//敵/1général/タイプ毎 (1,) Val1(敵歩兵Ａ1) 値=0 B330B270

    '敵定義　//敵/1général/タイプ毎 (1,)攻撃実体 (1,) Val2(攻撃実体)

    Public Sub DrawTeki1_1_C_V2_Val1_0_0(ByVal CanvasWork As Bitmap)
        ' A new Graphics is made from CanvasWork for each sprite and disposed right after its one
        ' DrawImage, so the rotation set on it never carries over to the next sprite or to other
        ' drawing on the same bitmap.
        Dim g1 As Graphics
        ' Rebuilt for each sprite as well, because a fresh Matrix starts as the identity and
        ' RotateAt then applies only this sprite's angle instead of adding it to the previous one.
        Dim g1_matrix As System.Drawing.Drawing2D.Matrix
        ' First array index, the row; the ranges chosen under each m_Back_No decide which rows are
        ' drawn and with which image, and rows outside them are never drawn here.
        Dim ch_idx As Integer
        ' Second array index, a slot within the row, run from 0 through
        ' ch_Teki1_1_C_V2_Val1_0_0_MAX inclusive.
        Dim ch_jdx As Integer
        '-------------------------------------------------------------------------------
        If (m_Back_No = 1) Then

            '敵定義　//敵/1général/タイプ毎　ch_Teki1_1_C_V1_Val0_0_0 (0)
            For ch_idx = 15 To 18
                ' The upper bound is inclusive, so each array's second dimension needs at least
                ' ch_Teki1_1_C_V2_Val1_0_0_MAX + 1 entries; the whole slot range is scanned in
                ' every row, whether or not any slot is in use.
                For ch_jdx = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    ' Only the exact value 1 counts as in use; 0 or any other value skips the slot
                    ' entirely, with no drawing and no change to its _stf.
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(ch_idx, ch_jdx) = 1) Then
                        'Stufe1(雑兵) Stufe2(味方) Stufe3(逃げるImg) Stufe4(倒されるImg) Stufe5(ダミー) Stufe6(攻撃用) Stufe7(射撃準備) Stufe8(射撃)
                        If (ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_idx, ch_jdx) = 0) Then 'Bonbon(爆弾) //タイプ毎/0=無効 1～=倒された場合に敵は爆発  Is not handled ボンボンカウント
                            ' Created only after both checks pass, so skipped slots cost no GDI+
                            ' objects.
                            g1_matrix = New System.Drawing.Drawing2D.Matrix()
                            ' _dr is in radians; multiplying by 180/PI (PI comes unqualified from
                            ' the System.Math import) gives degrees, and then 90 is subtracted.
                            ' CInt rounds to whole degrees, half to even. For example, _dr = 0
                            ' gives -90, _dr = PI/2 gives 0 and draws the image upright, and _dr =
                            ' 1 gives 57.30 - 90 = -32.70, which becomes -33. The pivot is the
                            ' sprite's own position, so it turns in place.
                            g1_matrix.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(ch_idx, ch_jdx) * 180.0# / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx), ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx)))
                            g1 = Graphics.FromImage(CanvasWork)
                            ' The transform must be set before DrawImage; drawing first would
                            ' place the sprite unrotated.
                            g1.Transform = g1_matrix
                            ' The 30 by 36 destination is placed so its centre falls on (_x, _y),
                            ' the same pivot as the rotation, by subtracting half the width and
                            ' half the height. These sums are Double and are narrowed to Integer
                            ' for Point with rounding, not truncation: _x = 100.5 gives 85.5,
                            ' which rounds half to even to 86. The source rectangle takes the
                            ' top-left 30 by 36 pixels of the image, so the sprite is drawn at its
                            ' own scale.
                            g1.DrawImage(PicZak2_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx) - 15.0#, ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx) - 18.0#), New Size(30, 36)), New Rectangle(New Point(0, 0), New Size(30, 36)), GraphicsUnit.Pixel)
                            ' Both objects are released on every pass, so a frame with many active
                            ' slots does not leave native GDI+ objects waiting for garbage
                            ' collection.
                            g1.Dispose()
                            g1_matrix.Dispose()
                            ' _stf is cleared from 10 to 0 only after the slot has actually been
                            ' drawn. A slot skipped for being inactive or for a nonzero _bonbon
                            ' keeps its 10 until a later call draws it.
                            If (ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 10) Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 0
                            End If
                        End If
                    End If
                Next
            Next
            ' Rows 19 to 22 use a different image at 24 by 32, centred with offsets 12 and 16,
            ' half of each size.
            For ch_idx = 19 To 22
                For ch_jdx = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(ch_idx, ch_jdx) = 1) Then
                        'Stufe1(雑兵) Stufe2(味方) Stufe3(逃げるImg) Stufe4(倒されるImg) Stufe5(ダミー) Stufe6(攻撃用) Stufe7(射撃準備) Stufe8(射撃)
                        If (ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_idx, ch_jdx) = 0) Then 'Bonbon(爆弾) //タイプ毎/0=無効 1～=倒された場合に敵は爆発  Is not handled ボンボンカウント
                            g1_matrix = New System.Drawing.Drawing2D.Matrix()
                            g1_matrix.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(ch_idx, ch_jdx) * 180.0# / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx), ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx)))
                            g1 = Graphics.FromImage(CanvasWork)
                            g1.Transform = g1_matrix
                            g1.DrawImage(PicSt1_Tg0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx) - 12.0#, ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx) - 16.0#), New Size(24, 32)), New Rectangle(New Point(0, 0), New Size(24, 32)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            g1_matrix.Dispose()
                            If (ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 10) Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 0
                            End If
                        End If
                    End If
                Next
            Next
            ' Rows 23 to 29 use the same image, size and offsets as rows 15 to 18; they need their
            ' own loop only because rows 19 to 22, which lie between them, use another image.
            For ch_idx = 23 To 29
                For ch_jdx = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(ch_idx, ch_jdx) = 1) Then
                        'Stufe1(雑兵) Stufe2(味方) Stufe3(逃げるImg) Stufe4(倒されるImg) Stufe5(ダミー) Stufe6(攻撃用) Stufe7(射撃準備) Stufe8(射撃)
                        If (ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_idx, ch_jdx) = 0) Then 'Bonbon(爆弾) //タイプ毎/0=無効 1～=倒された場合に敵は爆発  Is not handled ボンボンカウント
                            g1_matrix = New System.Drawing.Drawing2D.Matrix()
                            g1_matrix.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(ch_idx, ch_jdx) * 180.0# / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx), ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx)))
                            g1 = Graphics.FromImage(CanvasWork)
                            g1.Transform = g1_matrix
                            g1.DrawImage(PicZak2_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx) - 15.0#, ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx) - 18.0#), New Size(30, 36)), New Rectangle(New Point(0, 0), New Size(30, 36)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            g1_matrix.Dispose()
                            If (ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 10) Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 0
                            End If
                        End If
                    End If
                Next
            Next
            ' The range holds one value, so this loop runs once, for row 56 only. It uses this
            ' background's largest sprite, 40 by 48, with offsets 20 and 24.
            For ch_idx = 56 To 56
                For ch_jdx = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(ch_idx, ch_jdx) = 1) Then
                        'Stufe1(雑兵) Stufe2(味方) Stufe3(逃げるImg) Stufe4(倒されるImg) Stufe5(ダミー) Stufe6(攻撃用) Stufe7(射撃準備) Stufe8(射撃)
                        If (ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_idx, ch_jdx) = 0) Then 'Bonbon(爆弾) //タイプ毎/0=無効 1～=倒された場合に敵は爆発  Is not handled ボンボンカウント
                            g1_matrix = New System.Drawing.Drawing2D.Matrix()
                            g1_matrix.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(ch_idx, ch_jdx) * 180.0# / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx), ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx)))
                            g1 = Graphics.FromImage(CanvasWork)
                            g1.Transform = g1_matrix
                            g1.DrawImage(PicSt1_Fbs0_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx) - 20.0#, ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx) - 24.0#), New Size(40, 48)), New Rectangle(New Point(0, 0), New Size(40, 48)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            g1_matrix.Dispose()
                            If (ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 10) Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 0
                            End If
                        End If
                    End If
                Next
            Next

        End If
        ' Each background check is a separate If on one value, so at most one block runs per call.
        ' Values of m_Back_No other than 1 to 4 draw nothing and leave every _stf unchanged. Rows
        ' can repeat across backgrounds with a different image each time: row 56 appears under 1,
        ' 2 and 4, and rows 41 to 43 under 2 and 4.
        If (m_Back_No = 2) Then
            ' Under background 2, rows 6 to 11 draw a 26 by 34 image, centred with offsets 13 and
            ' 17.
            For ch_idx = 6 To 11
                For ch_jdx = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(ch_idx, ch_jdx) = 1) Then
                        'Stufe1(雑兵) Stufe2(味方) Stufe3(逃げるImg) Stufe4(倒されるImg) Stufe5(ダミー) Stufe6(攻撃用) Stufe7(射撃準備) Stufe8(射撃)
                        If (ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_idx, ch_jdx) = 0) Then 'Bonbon(爆弾) //タイプ毎/0=無効 1～=倒された場合に敵は爆発  Is not handled ボンボンカウント
                            g1_matrix = New System.Drawing.Drawing2D.Matrix()
                            g1_matrix.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(ch_idx, ch_jdx) * 180.0# / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx), ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx)))
                            g1 = Graphics.FromImage(CanvasWork)
                            g1.Transform = g1_matrix
                            g1.DrawImage(PicZak4_1_Val02.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx) - 13.0#, ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx) - 17.0#), New Size(26, 34)), New Rectangle(New Point(0, 0), New Size(26, 34)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            g1_matrix.Dispose()
                            If (ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 10) Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 0
                            End If
                        End If
                    End If
                Next
            Next
            ' Rows 37 to 40 draw at 30 by 40 with offsets 15 and 20.
            For ch_idx = 37 To 40
                For ch_jdx = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(ch_idx, ch_jdx) = 1) Then
                        'Stufe1(雑兵) Stufe2(味方) Stufe3(逃げるImg) Stufe4(倒されるImg) Stufe5(ダミー) Stufe6(攻撃用) Stufe7(射撃準備) Stufe8(射撃)
                        If (ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_idx, ch_jdx) = 0) Then 'Bonbon(爆弾) //タイプ毎/0=無効 1～=倒された場合に敵は爆発  Is not handled ボンボンカウント
                            g1_matrix = New System.Drawing.Drawing2D.Matrix()
                            g1_matrix.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(ch_idx, ch_jdx) * 180.0# / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx), ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx)))
                            g1 = Graphics.FromImage(CanvasWork)
                            g1.Transform = g1_matrix
                            g1.DrawImage(PicSt2_Tg0_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx) - 15.0#, ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx) - 20.0#), New Size(30, 40)), New Rectangle(New Point(0, 0), New Size(30, 40)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            g1_matrix.Dispose()
                            If (ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 10) Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 0
                            End If
                        End If
                    End If
                Next
            Next
            ' Rows 41 to 44 draw at 24 by 34 with offsets 12 and 17. Under background 4 only rows
            ' 41 to 43 are drawn, with another image, so row 44 is drawn here and nowhere else.
            For ch_idx = 41 To 44
                For ch_jdx = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(ch_idx, ch_jdx) = 1) Then
                        'Stufe1(雑兵) Stufe2(味方) Stufe3(逃げるImg) Stufe4(倒されるImg) Stufe5(ダミー) Stufe6(攻撃用) Stufe7(射撃準備) Stufe8(射撃)
                        If (ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_idx, ch_jdx) = 0) Then 'Bonbon(爆弾) //タイプ毎/0=無効 1～=倒された場合に敵は爆発  Is not handled ボンボンカウント
                            g1_matrix = New System.Drawing.Drawing2D.Matrix()
                            g1_matrix.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(ch_idx, ch_jdx) * 180.0# / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx), ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx)))
                            g1 = Graphics.FromImage(CanvasWork)
                            g1.Transform = g1_matrix
                            g1.DrawImage(PicSt2_Tg1_1_Val02.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx) - 12.0#, ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx) - 17.0#), New Size(24, 34)), New Rectangle(New Point(0, 0), New Size(24, 34)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            g1_matrix.Dispose()
                            If (ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 10) Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 0
                            End If
                        End If
                    End If
                Next
            Next
            ' Rows 48 to 54 draw the narrowest sprite of this background, 20 by 36, with offsets
            ' 10 and 18. Rows 45 to 47 and 55 are skipped under background 2.
            For ch_idx = 48 To 54
                For ch_jdx = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(ch_idx, ch_jdx) = 1) Then
                        'Stufe1(雑兵) Stufe2(味方) Stufe3(逃げるImg) Stufe4(倒されるImg) Stufe5(ダミー) Stufe6(攻撃用) Stufe7(射撃準備) Stufe8(射撃)
                        If (ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_idx, ch_jdx) = 0) Then 'Bonbon(爆弾) //タイプ毎/0=無効 1～=倒された場合に敵は爆発  Is not handled ボンボンカウント
                            g1_matrix = New System.Drawing.Drawing2D.Matrix()
                            g1_matrix.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(ch_idx, ch_jdx) * 180.0# / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx), ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx)))
                            g1 = Graphics.FromImage(CanvasWork)
                            g1.Transform = g1_matrix
                            g1.DrawImage(PicSt2_Hou1_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx) - 10.0#, ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx) - 18.0#), New Size(20, 36)), New Rectangle(New Point(0, 0), New Size(20, 36)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            g1_matrix.Dispose()
                            If (ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 10) Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 0
                            End If
                        End If
                    End If
                Next
            Next
            ' Row 56 again, this time with the background 2 image at 26 by 44 and offsets 13 and
            ' 22.
            For ch_idx = 56 To 56
                For ch_jdx = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(ch_idx, ch_jdx) = 1) Then
                        'Stufe1(雑兵) Stufe2(味方) Stufe3(逃げるImg) Stufe4(倒されるImg) Stufe5(ダミー) Stufe6(攻撃用) Stufe7(射撃準備) Stufe8(射撃)
                        If (ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_idx, ch_jdx) = 0) Then 'Bonbon(爆弾) //タイプ毎/0=無効 1～=倒された場合に敵は爆発  Is not handled ボンボンカウント
                            g1_matrix = New System.Drawing.Drawing2D.Matrix()
                            g1_matrix.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(ch_idx, ch_jdx) * 180.0# / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx), ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx)))
                            g1 = Graphics.FromImage(CanvasWork)
                            g1.Transform = g1_matrix
                            g1.DrawImage(PicSt2_Fbs1_9_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx) - 13.0#, ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx) - 22.0#), New Size(26, 44)), New Rectangle(New Point(0, 0), New Size(26, 44)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            g1_matrix.Dispose()
                            If (ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 10) Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 0
                            End If
                        End If
                    End If
                Next
            Next

        End If
        ' Background 3 draws only two row ranges and has no row 56 entry. Active slots in any
        ' other row stay undrawn here, and their _stf is never reset by this method.
        If (m_Back_No = 3) Then
            ' Rows 9 to 11 use the tallest sprite in this method, 26 by 46, with offsets 13 and
            ' 23.
            For ch_idx = 9 To 11
                For ch_jdx = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(ch_idx, ch_jdx) = 1) Then
                        'Stufe1(雑兵) Stufe2(味方) Stufe3(逃げるImg) Stufe4(倒されるImg) Stufe5(ダミー) Stufe6(攻撃用) Stufe7(射撃準備) Stufe8(射撃)
                        If (ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_idx, ch_jdx) = 0) Then 'Bonbon(爆弾) //タイプ毎/0=無効 1～=倒された場合に敵は爆発  Is not handled ボンボンカウント
                            g1_matrix = New System.Drawing.Drawing2D.Matrix()
                            g1_matrix.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(ch_idx, ch_jdx) * 180.0# / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx), ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx)))
                            g1 = Graphics.FromImage(CanvasWork)
                            g1.Transform = g1_matrix
                            g1.DrawImage(PicSt3_Tg1_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx) - 13.0#, ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx) - 23.0#), New Size(26, 46)), New Rectangle(New Point(0, 0), New Size(26, 46)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            g1_matrix.Dispose()
                            If (ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 10) Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 0
                            End If
                        End If
                    End If
                Next
            Next
            ' Rows 50 to 54 draw at 22 by 32 with offsets 11 and 16.
            For ch_idx = 50 To 54
                For ch_jdx = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(ch_idx, ch_jdx) = 1) Then
                        'Stufe1(雑兵) Stufe2(味方) Stufe3(逃げるImg) Stufe4(倒されるImg) Stufe5(ダミー) Stufe6(攻撃用) Stufe7(射撃準備) Stufe8(射撃)
                        If (ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_idx, ch_jdx) = 0) Then 'Bonbon(爆弾) //タイプ毎/0=無効 1～=倒された場合に敵は爆発  Is not handled ボンボンカウント
                            g1_matrix = New System.Drawing.Drawing2D.Matrix()
                            g1_matrix.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(ch_idx, ch_jdx) * 180.0# / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx), ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx)))
                            g1 = Graphics.FromImage(CanvasWork)
                            g1.Transform = g1_matrix
                            g1.DrawImage(PicSt3_Tg0_0_Val02.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx) - 11.0#, ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx) - 16.0#), New Size(22, 32)), New Rectangle(New Point(0, 0), New Size(22, 32)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            g1_matrix.Dispose()
                            If (ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 10) Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 0
                            End If
                        End If
                    End If
                Next
            Next

        End If
        ' Background 4 draws three ranges: rows 41 to 43, rows 53 to 55 and row 56.
        If (m_Back_No = 4) Then
            ' Rows 41 to 43 use the narrowest sprite in this method, 8 by 26, with offsets 4 and
            ' 13. A slot at (200, 150) fills the rectangle from (196, 137) to (204, 163) before it
            ' is rotated about (200, 150).
            For ch_idx = 41 To 43
                For ch_jdx = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(ch_idx, ch_jdx) = 1) Then
                        'Stufe1(雑兵) Stufe2(味方) Stufe3(逃げるImg) Stufe4(倒されるImg) Stufe5(ダミー) Stufe6(攻撃用) Stufe7(射撃準備) Stufe8(射撃)
                        If (ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_idx, ch_jdx) = 0) Then 'Bonbon(爆弾) //タイプ毎/0=無効 1～=倒された場合に敵は爆発  Is not handled ボンボンカウント
                            g1_matrix = New System.Drawing.Drawing2D.Matrix()
                            g1_matrix.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(ch_idx, ch_jdx) * 180.0# / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx), ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx)))
                            g1 = Graphics.FromImage(CanvasWork)
                            g1.Transform = g1_matrix
                            g1.DrawImage(PicSt4_Tg1_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx) - 4.0#, ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx) - 13.0#), New Size(8, 26)), New Rectangle(New Point(0, 0), New Size(8, 26)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            g1_matrix.Dispose()
                            If (ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 10) Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 0
                            End If
                        End If
                    End If
                Next
            Next
            ' Rows 53 to 55 draw at 14 by 42 with offsets 7 and 21, so each sprite's centre again
            ' sits on its position.
            For ch_idx = 53 To 55
                For ch_jdx = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(ch_idx, ch_jdx) = 1) Then
                        'Stufe1(雑兵) Stufe2(味方) Stufe3(逃げるImg) Stufe4(倒されるImg) Stufe5(ダミー) Stufe6(攻撃用) Stufe7(射撃準備) Stufe8(射撃)
                        If (ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_idx, ch_jdx) = 0) Then 'Bonbon(爆弾) //タイプ毎/0=無効 1～=倒された場合に敵は爆発  Is not handled ボンボンカウント
                            g1_matrix = New System.Drawing.Drawing2D.Matrix()
                            g1_matrix.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(ch_idx, ch_jdx) * 180.0# / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx), ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx)))
                            g1 = Graphics.FromImage(CanvasWork)
                            g1.Transform = g1_matrix
                            g1.DrawImage(PicSt4_Hou0_3_Val02.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx) - 7.0#, ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx) - 21.0#), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            g1_matrix.Dispose()
                            If (ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 10) Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 0
                            End If
                        End If
                    End If
                Next
            Next
            ' Row 56 under background 4 uses a 16 by 38 image with offsets 8 and 19.
            For ch_idx = 56 To 56
                For ch_jdx = 0 To ch_Teki1_1_C_V2_Val1_0_0_MAX
                    If (ch_Teki1_1_C_V2_Val1_0_0_active(ch_idx, ch_jdx) = 1) Then
                        'Stufe1(雑兵) Stufe2(味方) Stufe3(逃げるImg) Stufe4(倒されるImg) Stufe5(ダミー) Stufe6(攻撃用) Stufe7(射撃準備) Stufe8(射撃)
                        If (ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_idx, ch_jdx) = 0) Then 'Bonbon(爆弾) //タイプ毎/0=無効 1～=倒された場合に敵は爆発  Is not handled ボンボンカウント
                            g1_matrix = New System.Drawing.Drawing2D.Matrix()
                            g1_matrix.RotateAt(CInt(-90.0# + ch_Teki1_1_C_V2_Val1_0_0_dr(ch_idx, ch_jdx) * 180.0# / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx), ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx)))
                            g1 = Graphics.FromImage(CanvasWork)
                            g1.Transform = g1_matrix
                            g1.DrawImage(PicSt4_Fbs3_11_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ch_idx, ch_jdx) - 8.0#, ch_Teki1_1_C_V2_Val1_0_0_y(ch_idx, ch_jdx) - 19.0#), New Size(16, 38)), New Rectangle(New Point(0, 0), New Size(16, 38)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            g1_matrix.Dispose()
                            If (ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 10) Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(ch_idx, ch_jdx) = 0
                            End If
                        End If
                    End If
                Next
            Next

        End If
    End Sub
    ''' <summary>
    ''' Resets every slot of the separate Val2 arrays, rows 0 through ch_Teki1_1_MAX and slots 0
    ''' through ch_Teki1_1_C_V2_Val2_0_0_MAX, both inclusive. It reads nothing but Field_Width and
    ''' Field_Height, and it leaves the Val1 arrays read by the drawing method unchanged. Each array
    ''' must be at least (ch_Teki1_1_MAX + 1) by (ch_Teki1_1_C_V2_Val2_0_0_MAX + 1), or the loop
    ''' fails when it reaches an index past the end.
    ''' </summary>
    Public Sub InitTeki1_1_C_V2_Val2_0_0()
        ' Row index, matching the first dimension of every Val2 array.
        Dim ch_idx As Integer
        ' Slot index within a row, matching the second dimension.
        Dim ch_jdx As Integer
        '敵定義　//敵/1général/タイプ毎　ch_Teki1_1_C_V1_Val0_0_0 (0)
        For ch_idx = 0 To ch_Teki1_1_MAX
            '敵定義　//敵/1général/タイプ毎 (0)攻撃実体 (1) Val2(攻撃実体)
            For ch_jdx = 0 To ch_Teki1_1_C_V2_Val2_0_0_MAX
                ' Field_Width and Field_Height are read at the time of this call, so they must be set first. If
                ' both are still 0, every entry starts at x = 2550 and y = -5.
                ch_Teki1_1_C_V2_Val2_0_0_x(ch_idx, ch_jdx) = Field_Width + 2550
                ' The "/" operator here divides as floating point and the target is a Double, so
                ' an odd value keeps the half. For example, Field_Height = 480 gives 235, and Field_Height = 481
                ' gives 235.5.
                ch_Teki1_1_C_V2_Val2_0_0_y(ch_idx, ch_jdx) = (Field_Height - 10) / 2 '解像度は1/2倍
                ' Both step components are set to 0, so values from an earlier use of the slot
                ' never carry over into the next one.
                ch_Teki1_1_C_V2_Val2_0_0_dx(ch_idx, ch_jdx) = 0
                ch_Teki1_1_C_V2_Val2_0_0_dy(ch_idx, ch_jdx) = 0
                ' _dr and its companion _drt are cleared together, so the slot restarts with a
                ' zero angle value.
                ch_Teki1_1_C_V2_Val2_0_0_dr(ch_idx, ch_jdx) = 0
                ch_Teki1_1_C_V2_Val2_0_0_drt(ch_idx, ch_jdx) = 0
                ' _acnt and _stf start at 0 in every slot, whatever values were left there before
                ' the call.
                ch_Teki1_1_C_V2_Val2_0_0_acnt(ch_idx, ch_jdx) = 0
                ch_Teki1_1_C_V2_Val2_0_0_stf(ch_idx, ch_jdx) = 0
                ' _bonbon and its counter are both cleared, so no slot keeps a nonzero _bonbon
                ' after a reset.
                ch_Teki1_1_C_V2_Val2_0_0_bonbon(ch_idx, ch_jdx) = 0
                ch_Teki1_1_C_V2_Val2_0_0_bonbon_cnt(ch_idx, ch_jdx) = 0
                ' _active is set to 0 for every slot, so once the call returns no slot is in use
                ' and nothing is left from before the reset.
                ch_Teki1_1_C_V2_Val2_0_0_active(ch_idx, ch_jdx) = 0
            Next
            ' The per-row count is a one-dimensional array indexed by row, so it is cleared once
            ' per row after that row's slot loop. It needs at least ch_Teki1_1_MAX + 1 entries.
            ch_Teki1_1_C_V2_Val2_0_0_cnt(ch_idx) = 0
        Next
    End Sub

End Class
