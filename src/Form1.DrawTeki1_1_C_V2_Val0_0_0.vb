' Paints rotated sprites onto the bitmap it is given. Each slot's state is read from the form's
' ch_Teki1_1_C_V2_Val0_0_0_ arrays, indexed by a group k1 and a slot k2 that runs from 0 to
' ch_Teki1_1_C_V2_Val0_0_0_MAX. The value of m_Back_No (1 to 4) picks a fixed table of k1 ranges,
' and each range is tied to one picture box image or a small stack of them; any other m_Back_No
' value draws nothing. A slot is drawn only when its active flag is 1 and its bonbon flag is 0.
' Each drawn slot gets its own Matrix and Graphics, has its sprite centred on its x,y with
' rotation about that point, and clears an stf value of 10 to 0, so the method changes shared
' state as well as pixels. Ranges are painted in ascending k1 order, so where sprites overlap,
' later groups end up on top.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CanvasWork is painted over in place and is not cleared here, so whatever the caller already
    ''' drew stays underneath the sprites. It must be a bitmap that Graphics.FromImage accepts,
    ''' which rules out indexed pixel formats. Every array below is read at (k1, k2) with k1 up to
    ''' 56, so each ch_Teki1_1_C_V2_Val0_0_0_ array needs a first dimension reaching 56 and a second
    ''' reaching ch_Teki1_1_C_V2_Val0_0_0_MAX.
    ''' </summary>
    Public Sub DrawTeki1_1_C_V2_Val0_0_0(CanvasWork As Bitmap)
        '----------------------
        'in m_Back_No==1‚Ì‚Ý
        '‚Ü‚½‚Í
        'Pic ‚ðŽg‚Á‚Ä
        '‚à’Ž‚èAm_Back_No==4‚ÅÏŒ_‚ÌÛ‚Ì‹ÛÃ•îÆ·“ÁŽê‘ŠŽè
        '----------------------

        '1‰ñ‚¾‚¯Žg‚¤‚â‚Â
        '16x18x18
        '3x3x1‚É‚·‚é

        If m_Back_No = 1 Then

            '------------------
            'Ù°À½
            '------------------

            'ÌßžÛ°Þ
            For k1 = 9 To 11
                ' The upper bound ch_Teki1_1_C_V2_Val0_0_0_MAX is inclusive and is read once, when
                ' each inner loop starts. If it is negative, the body never runs and the group
                ' draws nothing. Every group in every stage walks this same slot range.
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        ' A slot must pass two gates: active exactly 1 and bonbon exactly 0. Any
                        ' other value in either array, for example active = 2 or bonbon = 1, skips
                        ' the slot completely, and that includes the stf reset at the end of the
                        ' block.
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            ' A new Matrix starts as the identity, so no rotation carries over
                            ' from the previous slot. It is released at the end of this block.
                            Dim mCv As New Drawing2D.Matrix
                            ' dr is read as radians, turned into degrees, shifted by -90, and then
                            ' rounded by CInt to whole degrees, with ties going to the even
                            ' number. For example, dr = Math.PI / 2 gives 90 - 90 = 0 and the
                            ' sprite stays upright; dr = 0 gives -90; dr = Math.PI gives 90. A dr
                            ' so large that the degree value leaves the Integer range makes CInt
                            ' throw an OverflowException. RotateAt pivots on the slot's own x,y,
                            ' which is also the centre of the rectangles below, so the sprite
                            ' turns in place.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            ' A new Graphics is opened on the shared bitmap for every slot and
                            ' closed right after drawing. Because of this, the Transform set next
                            ' applies only to this slot's DrawImage calls.
                            gc = Graphics.FromImage(CanvasWork)
                            ' The destination rectangles below are written in unrotated
                            ' coordinates, and this transform maps them onto the bitmap. If it
                            ' were assigned after the draws, nothing would appear rotated.
                            gc.Transform = mCv
                            '•`ƒIƒvƒVƒ‡ƒ“ÝŒv .DrawImage(ˆø”1, ˆø”2, ˆø”3, ˆø”4, ŒµŽ®•ÏŠ·—L–³)
                            '                            ˆø”1 : •`‰æ‚·‚éImage
                            '                            ˆø”2 : •`‰æêŠ(Image‚ª‚Ç‚Ì‚Ù‚Ç•ª)
                            '                            ˆø”3 : ˆø”2‚Ì‚¤‚ÇAImageã‚Ì•`‰æ—Ìæ(ŒºŽŸ‘¤‚©)
                            '                            ˆø”4 : •`‰æ‚·‚é’P‰Ê
                            'Õ±Ú°ÄÞ
                            gc.DrawImage(PicZak2_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18), New Size(30, 36)), New Rectangle(New Point(0, 0), New Size(30, 36)), GraphicsUnit.Pixel)

                            '²ÌÏ°ÄÞ
                            gc.DrawImage(PicZak2_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15 - 30, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18 - 15), New Size(30, 36)), New Rectangle(New Point(0, 0), New Size(30, 36)), GraphicsUnit.Pixel)
                            ' This is the right-hand copy of PicZak2_1_Val01; the line above draws
                            ' the left one. The body was drawn first, 30x36 from x-15, y-18. Both
                            ' side copies are also 30x36, with left edges at x-45 and x+15, which
                            ' puts their centres at x-30 and x+30, and with tops at y-33, 15 px
                            ' above the body. They are drawn after the body and through the same
                            ' matrix, so they cover it where they overlap and rotate with it as
                            ' one shape.
                            gc.DrawImage(PicZak2_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15 + 30, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18 - 15), New Size(30, 36)), New Rectangle(New Point(0, 0), New Size(30, 36)), GraphicsUnit.Pixel)

                            ' Releasing the Graphics and the Matrix inside the slot loop keeps at
                            ' most one of each alive at a time, however many slots are active.
                            gc.Dispose()
                            ' The Matrix is disposed after the Graphics that used it as its
                            ' Transform, so no draw call can run against a released matrix.
                            mCv.Dispose()
                            ' Only slots that were just drawn have an stf of 10 cleared to 0; any
                            ' other stf value is left as it is, and skipped slots keep theirs. For
                            ' example, a slot with stf = 10 reads 0 after the first call in which
                            ' it passes both gates.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            ' Groups 12 to 14 repeat the three-image layout of groups 9 to 11 exactly: the same
            ' body, the same two side copies, the same offsets and the same rotation.
            For k1 = 12 To 14
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        ' This is the same gate as the loop above. A slot whose bonbon is nonzero
                        ' stays hidden even when active is 1.
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' The rotation matches groups 9 to 11. For example, dr = Math.PI / 4
                            ' gives CInt(45 - 90) = -45 degrees about x,y.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv
                            '•`ƒIƒvƒVƒ‡ƒ“ÝŒv .DrawImage(ˆø”1, ˆø”2, ˆø”3, ˆø”4, ŒµŽ®•ÏŠ·—L–³)
                            '                            ˆø”1 : •`‰æ‚·‚éImage
                            '                            ˆø”2 : •`‰æêŠ(Image‚ª‚Ç‚Ì‚Ù‚Ç•ª)
                            '                            ˆø”3 : ˆø”2‚Ì‚¤‚ÇAImageã‚Ì•`‰æ—Ìæ(ŒºŽŸ‘¤‚©)
                            '                            ˆø”4 : •`‰æ‚·‚é’P‰Ê
                            'Õ±Ú°ÄÞ
                            gc.DrawImage(PicZak2_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18), New Size(30, 36)), New Rectangle(New Point(0, 0), New Size(30, 36)), GraphicsUnit.Pixel)

                            'Fƒƒbƒh‚ÌÛÁ°ÄÞ
                            gc.DrawImage(PicZak2_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15 - 30, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18 - 15), New Size(30, 36)), New Rectangle(New Point(0, 0), New Size(30, 36)), GraphicsUnit.Pixel)
                            ' Right-hand side copy at left edge x+15, mirroring the left copy at
                            ' x-45 around x. Both end at y+3 because they start at y-33 and are 36
                            ' px tall.
                            gc.DrawImage(PicZak2_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15 + 30, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18 - 15), New Size(30, 36)), New Rectangle(New Point(0, 0), New Size(30, 36)), GraphicsUnit.Pixel)

                            ' Here the reset comes before Dispose, while in other blocks it comes
                            ' after. The order has no effect, because neither the Graphics nor the
                            ' Matrix reads stf.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                            gc.Dispose()
                            mCv.Dispose()
                        End If

                    End If
                Next
            Next

            ' Groups 15 to 18 draw a single narrow PicZak3_1_Val00 sprite with no side pieces, so
            ' there is only one DrawImage per slot.
            For k1 = 15 To 18
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' The pivot is x,y, and the 16x36 rectangle below starts at x-8, y-18,
                            ' so its midpoint is exactly x,y and the sprite spins about its
                            ' middle.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            ' The draw that follows uses a source rectangle at 0,0 with the same
                            ' size as the destination. The image is therefore copied pixel for
                            ' pixel with no scaling, and if the picture is larger than 16x36 only
                            ' its top-left corner appears. Every DrawImage in this method follows
                            ' that same pattern.
                            gc.Transform = mCv

                            'º”jÃŒ_
                            gc.DrawImage(PicZak3_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18), New Size(16, 36)), New Rectangle(New Point(0, 0), New Size(16, 36)), GraphicsUnit.Pixel)

                            ' stf is cleared only for slots drawn here. A slot held back by bonbon
                            ' keeps stf at 10 until a later call draws it.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                            gc.Dispose()
                            ' Each slot's Matrix is released here, so the next slot's RotateAt
                            ' starts again from the identity.
                            mCv.Dispose()
                        End If

                    End If
                Next
            Next
            ' Groups 19 to 22 use PicSt1_Tg0_1_Val01 at 32x38. The offsets x-16 and y-19 are half
            ' that size, which keeps the rotation pivot at the sprite's centre.
            For k1 = 19 To 22
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' For example, dr = 3 * Math.PI / 2 gives 270 - 90 = 180 degrees, so
                            ' the sprite is drawn upside down around x,y.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'º“¯Žq
                            gc.DrawImage(PicSt1_Tg0_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 16, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 19), New Size(32, 38)), New Rectangle(New Point(0, 0), New Size(32, 38)), GraphicsUnit.Pixel)
                            ' Both disposals happen before the stf check, so the check below only
                            ' touches the array.
                            gc.Dispose()
                            mCv.Dispose()
                            ' Same reset rule: a drawn slot with stf = 10 becomes 0, and any other
                            ' value passes through.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next

            ' Groups 23 to 29 draw the same 16x36 PicZak3_1_Val00 sprite as groups 15 to 18, with
            ' identical offsets and rotation. A change to that sprite's size has to be made in
            ' both loops.
            For k1 = 23 To 29
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' The usual dr-based angle; for example, dr = Math.PI gives 180 - 90 =
                            ' 90 degrees.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv
                            'Fºñ×è
                            gc.DrawImage(PicZak3_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18), New Size(16, 36)), New Rectangle(New Point(0, 0), New Size(16, 36)), GraphicsUnit.Pixel)
                            ' A slot reset here stays at 0 in later calls unless other code writes
                            ' 10 again.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                            gc.Dispose()
                            mCv.Dispose()
                        End If

                    End If
                Next
            Next

            ' Groups 30 to 39 are the only ones whose angle does not come from dr. It is built
            ' from four values indexed by k1 alone, so every slot in one group turns by the same
            ' amount.
            For k1 = 30 To 39
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' The angle is 6 * ch_Teki1_1_Rt1_2 - 6 * ch_Teki1_1_Rt1_3 - 6 *
                            ' ch_Teki1_1_Rt1_4 + 6 * ch_Teki1_1_Rt1_5, taken directly as degrees
                            ' with no -90 shift and no radian conversion. For example, 3, 2, 0 and
                            ' 1 give 18 - 12 - 0 + 6 = 12 degrees. The pivot is still each slot's
                            ' own x,y, so slots at different positions each spin in place by that
                            ' shared angle.
                            mCv.RotateAt(CInt(2 * 3 * ch_Teki1_1_Rt1_2(k1) - 2 * 3 * ch_Teki1_1_Rt1_3(k1) - 2 * 3 * ch_Teki1_1_Rt1_4(k1) + 2 * 3 * ch_Teki1_1_Rt1_5(k1)), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            ' The PicZak4_1_Val00 sprite drawn next is 30x48, placed from x-15,
                            ' y-24 so that it is centred on x,y.
                            gc.Transform = mCv
                            ''Fƒ„‚ë—t”õ’†ŽvA‚·Cua
                            gc.DrawImage(PicZak4_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 24), New Size(30, 48)), New Rectangle(New Point(0, 0), New Size(30, 48)), GraphicsUnit.Pixel)

                            ' The reset works as in the dr-rotated groups; the different angle
                            ' source has no effect on it.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                            gc.Dispose()
                            mCv.Dispose()
                        End If

                    End If
                Next
            Next

            ' Groups 40 to 49 draw two copies of PicZak2_1_Val00 side by side instead of one
            ' sprite.
            For k1 = 40 To 49
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' Both copies below share this one matrix, so the pair rotates as a
                            ' unit about x,y rather than each copy about its own centre.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            '8x18x3

                            'Õ±ÆÃ×Ž©H¥O
                            gc.DrawImage(PicZak2_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15 - 15, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18), New Size(30, 36)), New Rectangle(New Point(0, 0), New Size(30, 36)), GraphicsUnit.Pixel)
                            ' This is the second copy, running from x to x+30; the first ran from
                            ' x-30 to x. The two 30x36 copies therefore meet at x with no gap, and
                            ' their shared edge is the rotation pivot. Both tops are at y-18,
                            ' which centres the pair vertically on y.
                            gc.DrawImage(PicZak2_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15 + 15, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18), New Size(30, 36)), New Rectangle(New Point(0, 0), New Size(30, 36)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()
                            ' The reset comes after the objects are released, so it runs only
                            ' after both copies have been drawn.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            '·“ÁŽê‘ŠŽè
            For k1 = 56 To 56

                ' Group 56 is drawn in every stage, each stage with its own picture. In stage 1,
                ' groups 0 to 8 and 50 to 55 get no drawing from this method.
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    '·“ÁŽê‘ŠŽè
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        '·ÂÌ×°¼®   0
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' The usual dr-based angle about the slot's x,y, the same as the
                            ' regular groups.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv
                            ' PicSt1_Fbs0_1_Val01 is drawn 22x38 from x-11, y-19, centred on x,y.
                            gc.DrawImage(PicSt1_Fbs0_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 11, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 19), New Size(22, 38)), New Rectangle(New Point(0, 0), New Size(22, 38)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()
                            ' Last reset for stage 1; after this, every stage-1 slot drawn on this
                            ' call has its stf at something other than 10.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If
                    End If
                Next
            Next
        End If

        ' Stage 2 covers groups 0 to 54 without gaps, plus group 56. Group 55 is not drawn in this
        ' stage.
        If m_Back_No = 2 Then
            ' Groups 0 to 5 use the narrow 12x30 PicSt2_Zak1_0_Val00 sprite, placed from x-6,
            ' y-15.
            For k1 = 0 To 5
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' For example, dr = Math.PI / 3 is 60 degrees, so the matrix turns by
                            ' 60 - 90 = -30 degrees about x,y.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            ' The transform must be set before the draw that follows, or the
                            ' sprite is drawn unrotated.
                            gc.Transform = mCv

                            'Fƒ…ÜÃ×°¼®
                            gc.DrawImage(PicSt2_Zak1_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 6, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 15), New Size(12, 30)), New Rectangle(New Point(0, 0), New Size(12, 30)), GraphicsUnit.Pixel)
                            ' Released per slot, as in stage 1, so each slot's rotation stays
                            ' separate.
                            gc.Dispose()
                            mCv.Dispose()

                            ' Drawn slots with stf = 10 go back to 0, as in every other group.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            ' Groups 6 to 11 draw a two-image stack: a 30x48 PicZak4_1_Val00 body and a 16x40
            ' PicZak4_1_Val01 piece above it. The same pair is repeated for groups 12 to 14, 15 to
            ' 19, 20 to 24 and 25 to 36, so groups 6 to 36 all look the same in this stage.
            For k1 = 6 To 11
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' One matrix for both images keeps the upper piece attached to the
                            ' body at every angle.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv


                            'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý

                            'Õ±ÆÃ×Ž©H¥‘ÌºÞÌ×
                            '¥ÌÛ+Ì×°¼®
                            'a
                            gc.DrawImage(PicZak4_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 24), New Size(30, 48)), New Rectangle(New Point(0, 0), New Size(30, 48)), GraphicsUnit.Pixel)
                            ' The upper piece spans x-8 to x+8 and y-44 to y-4, while the body
                            ' spans y-24 to y+24. The two overlap by 20 px between y-24 and y-4,
                            ' and the piece, drawn second, covers the body there. Its position is
                            ' fixed in the sprite's own frame, so it turns with the body around
                            ' x,y.
                            gc.DrawImage(PicZak4_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 20 - 24), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            ' Both objects are released before the reset, so this slot's drawing
                            ' is finished.
                            mCv.Dispose()

                            ' Reset rule unchanged: only 10 becomes 0.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            ' Same stacked pair as groups 6 to 11. It is kept as a separate loop, so editing one
            ' range does not change the others.
            For k1 = 12 To 14
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' The usual dr-based rotation. For example, dr = Math.PI / 2 leaves
                            ' the stack upright, with the upper piece directly above the body.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv


                            'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý

                            'Õ±ÆÃ×Ž©H¥‘ÌºÞÌ×
                            '¥ÌÛ+Ì×°¼®
                            'a
                            gc.DrawImage(PicZak4_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 24), New Size(30, 48)), New Rectangle(New Point(0, 0), New Size(30, 48)), GraphicsUnit.Pixel)
                            ' Upper piece with the same offsets as in the groups 6 to 11 loop:
                            ' left edge x-8, top y-20-24 = y-44.
                            gc.DrawImage(PicZak4_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 20 - 24), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)

                            ' stf is reset before the objects are released; the order does not
                            ' affect the result.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                            gc.Dispose()
                            mCv.Dispose()
                        End If

                    End If
                Next
            Next

            ' Groups 15 to 19 draw the same body-and-upper-piece pair.
            For k1 = 15 To 19
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' Same rotation about x,y; for example, dr = 0 turns the stack by -90
                            ' degrees.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv


                            'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý

                            'Õ±ÆÃ×Ž©H¥‘ÌºÞÌ×
                            '¥ÌÛ+Ì×°¼®
                            'a
                            gc.DrawImage(PicZak4_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 24), New Size(30, 48)), New Rectangle(New Point(0, 0), New Size(30, 48)), GraphicsUnit.Pixel)
                            ' Upper piece drawn second so that it covers the body's top 20 px.
                            gc.DrawImage(PicZak4_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 20 - 24), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)

                            ' Same reset: stf 10 becomes 0 for drawn slots only.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                            gc.Dispose()
                            mCv.Dispose()
                        End If

                    End If
                Next
            Next
            ' Groups 20 to 24 draw the same pair again.
            For k1 = 20 To 24
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý

                            'Õ±ÆÃ×Ž©H¥‘ÌºÞÌ×
                            '¥ÌÛ+Ì×°¼®
                            'a
                            gc.DrawImage(PicZak4_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 24), New Size(30, 48)), New Rectangle(New Point(0, 0), New Size(30, 48)), GraphicsUnit.Pixel)
                            ' Upper piece at x-8, y-44, 16x40; the body under it is 30x48 from
                            ' x-15, y-24.
                            gc.DrawImage(PicZak4_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 20 - 24), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)

                            ' Drawn slots with stf = 10 are cleared to 0.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                            gc.Dispose()
                            mCv.Dispose()
                        End If

                    End If
                Next
            Next

            ' Groups 25 to 36 are the last range with the pair. Stage 3 also uses groups 25 to 36
            ' but draws a different picture there.
            For k1 = 25 To 36
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý

                            'Õ±ÆÃ×Ž©H¥‘ÌºÞÌ×
                            '¥ÌÛ+Ì×°¼®
                            'a
                            gc.DrawImage(PicZak4_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 24), New Size(30, 48)), New Rectangle(New Point(0, 0), New Size(30, 48)), GraphicsUnit.Pixel)
                            ' Upper piece as in the other stacked ranges; a change to its offsets
                            ' has to be copied into all five loops.
                            gc.DrawImage(PicZak4_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 20 - 24), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)

                            ' Same reset rule as the earlier stacked ranges.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                            gc.Dispose()
                            mCv.Dispose()
                        End If

                    End If
                Next
            Next
            ' Groups 37 to 40 switch to a single PicSt2_Tg0_0_Val00 sprite, 24x36, centred from
            ' x-12, y-18.
            For k1 = 37 To 40
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' The usual dr-based angle about x,y.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý

                            'µÛ³ºþÀ
                            gc.DrawImage(PicSt2_Tg0_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 12, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18), New Size(24, 36)), New Rectangle(New Point(0, 0), New Size(24, 36)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Drawn slots reset stf from 10 to 0.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            ' Groups 41 to 44 use PicSt2_Tg1_1_Val01 at 34x42. The offsets x-17 and y-21 are its
            ' half-size, so the pivot and the centre coincide.
            For k1 = 41 To 44
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'ºº°¼®
                            gc.DrawImage(PicSt2_Tg1_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 17, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 21), New Size(34, 42)), New Rectangle(New Point(0, 0), New Size(34, 42)), GraphicsUnit.Pixel)
                            ' Released right after the single draw, so each slot owns its own
                            ' Graphics.
                            gc.Dispose()
                            mCv.Dispose()
                            ' Same stf reset.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next

            ' Groups 45 to 54 use PicSt2_Hou1_0_Val00, 28x38, placed from x-14, y-19.
            For k1 = 45 To 54

                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' The usual dr-based rotation about the slot's x,y.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý

                            'ºÊqŠÛ°ÄÞ
                            gc.DrawImage(PicSt2_Hou1_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 14, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 19), New Size(28, 38)), New Rectangle(New Point(0, 0), New Size(28, 38)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Reset applies only to slots drawn here.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next

            '·“ÁŽê‘ŠŽè
            For k1 = 56 To 56

                ' Stage 2's group 56 uses the tallest single sprite in this method,
                ' PicSt2_Fbs1_2_Val01 at 28x64. It is placed from x-14, y-32, so its height is
                ' split evenly above and below y.
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    '·“ÁŽê‘ŠŽè
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        '·ÂÌ×°¼®   0
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'Õ±ÆÃ×Ž©H¥
                            gc.DrawImage(PicSt2_Fbs1_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 14, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 32), New Size(28, 64)), New Rectangle(New Point(0, 0), New Size(28, 64)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Last reset for stage 2.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If
                    End If
                Next
            Next
        End If

        ' Stage 3 draws groups 6 to 14, 25 to 36, 40 to 54 and 56. Groups 0 to 5, 15 to 24, 37 to
        ' 39 and 55 get no drawing in this stage, so slots left active there do not appear.
        If m_Back_No = 3 Then

            ' Groups 6 to 8 draw PicSt3_Zak1_0_Val01, 16x30 from x-8, y-15.
            For k1 = 6 To 8
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' Even with dr = 0 the sprite turns -90 degrees. Only dr values within
                            ' half a degree of Math.PI / 2 (plus whole turns) leave it unrotated,
                            ' because CInt rounds the angle to 0.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'º—xÀ
                            gc.DrawImage(PicSt3_Zak1_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 15), New Size(16, 30)), New Rectangle(New Point(0, 0), New Size(16, 30)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Drawn slots reset stf from 10 to 0.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            ' Groups 9 to 11 draw PicSt3_Tg1_1_Val00, 20x48, placed from x-10, y-24.
            For k1 = 9 To 11
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' The usual rotation about x,y; for example, dr = Math.PI gives 90
                            ' degrees.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'ºžÂÏ°ÄÞ
                            gc.DrawImage(PicSt3_Tg1_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 10, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 24), New Size(20, 48)), New Rectangle(New Point(0, 0), New Size(20, 48)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Same stf reset.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            ' Groups 12 to 14 and groups 25 to 36 both draw PicSt3_Hou1_1_Val00 at 20x42 from
            ' x-10, y-21.
            For k1 = 12 To 14
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv


                            'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                            'ºÊqŠÛ°ÄÞ
                            gc.DrawImage(PicSt3_Hou1_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 10, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 21), New Size(20, 42)), New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)


                            ' Here the reset comes before the objects are released; the order has
                            ' no effect.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                            gc.Dispose()
                            mCv.Dispose()
                        End If

                    End If
                Next
            Next

            ' Same picture and offsets as groups 12 to 14.
            For k1 = 25 To 36
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                            'ºÊqŠÛ°ÄÞ
                            gc.DrawImage(PicSt3_Hou1_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 10, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 21), New Size(20, 42)), New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)


                            ' Same reset rule.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                            gc.Dispose()
                            mCv.Dispose()
                        End If

                    End If
                Next
            Next

            ' Groups 40 to 49 draw two PicZak2_1_Val02 copies instead of one sprite.
            For k1 = 40 To 49
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' One matrix for both copies, so the pair rotates together about x,y.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                            gc.DrawImage(PicZak2_1_Val02.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 12 - 15, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 16), New Size(24, 32)), New Rectangle(New Point(0, 0), New Size(24, 32)), GraphicsUnit.Pixel)
                            ' The second copy starts at x+3 and the first at x-27; each is 24
                            ' wide. They span x-27 to x-3 and x+3 to x+27, leaving a 6 px gap
                            ' centred on x. Stage 1 draws a similar pair from PicZak2_1_Val00 with
                            ' no gap.
                            gc.DrawImage(PicZak2_1_Val02.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 12 + 15, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 16), New Size(24, 32)), New Rectangle(New Point(0, 0), New Size(24, 32)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Reset after both copies are drawn.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next

            ' Groups 50 to 54 draw PicSt3_Tg0_0_Val01, 16x36, from x-8, y-18.
            For k1 = 50 To 54
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'Ã×½Þ
                            gc.DrawImage(PicSt3_Tg0_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18), New Size(16, 36)), New Rectangle(New Point(0, 0), New Size(16, 36)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Drawn slots reset stf from 10 to 0.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next

            '·“ÁŽê‘ŠŽè
            For k1 = 56 To 56

                ' Stage 3's group 56 uses PicSt3_Fbs2_2_Val00 at 26x40. Its half-size offsets of
                ' 13 and 20 centre it on x,y.
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    '·“ÁŽê‘ŠŽè
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        '·ÂÌ×°¼®   0
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                            gc.DrawImage(PicSt3_Fbs2_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 13, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 20), New Size(26, 40)), New Rectangle(New Point(0, 0), New Size(26, 40)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Last reset for stage 3.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If
                    End If
                Next
            Next


        End If

        ' Stage 4 starts with groups 0 to 19, then fixed ranges from
        ' group 20 onward.
        If m_Back_No = 4 Then

            ' These 20 groups share PicSt4_Hou0_1_Val01, 18x32, placed from x-9, y-16. Together
            ' the stage-4 ranges cover every group from 0 to 56 without gaps.
            For k1 = 0 To 19
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' The usual dr-based angle; for example, dr = Math.PI / 6 gives
                            ' CInt(30 - 90) = -60 degrees.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                            gc.DrawImage(PicSt4_Hou0_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 9, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 16), New Size(18, 32)), New Rectangle(New Point(0, 0), New Size(18, 32)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Same stf reset as in the other stages.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            ' Groups 20 to 25 use the narrowest sprite in this method, PicSt4_Zak1_Val01 at 8x28,
            ' offset by x-4, y-14.
            For k1 = 20 To 25
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'Fº—xÀ
                            gc.DrawImage(PicSt4_Zak1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 4, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 14), New Size(8, 28)), New Rectangle(New Point(0, 0), New Size(8, 28)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Drawn slots reset stf from 10 to 0.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            ' Groups 26 to 28 draw PicSt4_Tg0_3_Val00, 22x26, from x-11, y-13.
            For k1 = 26 To 28
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv


                            'µÛ³ºþÀ
                            gc.DrawImage(PicSt4_Tg0_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 11, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 13), New Size(22, 26)), New Rectangle(New Point(0, 0), New Size(22, 26)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Same reset rule.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            ' Groups 29 to 40 draw PicSt4_Zak2_Val01, 10x28, from x-5, y-14.
            For k1 = 29 To 40
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'Fº‚Ì×°¼®
                            gc.DrawImage(PicSt4_Zak2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 5, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 14), New Size(10, 28)), New Rectangle(New Point(0, 0), New Size(10, 28)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Same reset rule.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            ' Groups 41 to 43 draw PicSt4_Tg1_1_Val00, 12x26, from x-6, y-13.
            For k1 = 41 To 43
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'ºÄÞž°¼®
                            gc.DrawImage(PicSt4_Tg1_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 6, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 13), New Size(12, 26)), New Rectangle(New Point(0, 0), New Size(12, 26)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Same reset rule.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            ' Groups 44 to 49 build the widest shape in this method from four images: two
            ' PicZak2_1_Val02 copies near the centre and two PicZak2_1_Val01 copies farther out
            ' and higher.
            For k1 = 44 To 49
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' All four images below share this matrix, so the whole 150 px shape
                            ' turns as one piece about x,y.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý

                            'Õ±ÆÃ×Ž©H¥
                            '¥ÌÛ+Ì×°¼®
                            'a
                            gc.DrawImage(PicZak2_1_Val02.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 12 - 32, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 16), New Size(24, 32)), New Rectangle(New Point(0, 0), New Size(24, 32)), GraphicsUnit.Pixel)
                            ' Inner pair: left edges at x-44 and x+20, each 24 wide. They span
                            ' x-44 to x-20 and x+20 to x+44, leaving 40 px empty around x, and
                            ' both are centred vertically on y.
                            gc.DrawImage(PicZak2_1_Val02.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 12 + 32, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 16), New Size(24, 32)), New Rectangle(New Point(0, 0), New Size(24, 32)), GraphicsUnit.Pixel)

                            ' Outer pair, 30x36 each, with left edges at x-75 and x+45 and raised
                            ' 15 px to a top of y-33. With the inner pair, the whole shape spans
                            ' x-75 to x+75.
                            gc.DrawImage(PicZak2_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15 - 60, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18 - 15), New Size(30, 36)), New Rectangle(New Point(0, 0), New Size(30, 36)), GraphicsUnit.Pixel)
                            ' Right outer piece, from x+45 to x+75, mirroring the left one about
                            ' x.
                            gc.DrawImage(PicZak2_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 15 + 60, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18 - 15), New Size(30, 36)), New Rectangle(New Point(0, 0), New Size(30, 36)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Reset after all four images are drawn.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            ' Groups 50 to 52 draw PicSt4_Hou0_1_Val00 at 20x38. Groups 0 to 19 use the Val01
            ' picture with the same prefix, at 18x32.
            For k1 = 50 To 52
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'ºÊqŠÛ°ÄÞ
                            gc.DrawImage(PicSt4_Hou0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 10, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 19), New Size(20, 38)), New Rectangle(New Point(0, 0), New Size(20, 38)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Same reset rule.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            ' Groups 53 to 55 draw PicSt4_Hou0_3_Val01, 24x54, from x-12, y-27.
            For k1 = 53 To 55
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    'Õ±ÆÃ×‚Ì•\Ž¦‚Í“Á’è‚Ì‚Ý
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv


                            'ºÊqŠÛ°ÄÞ
                            gc.DrawImage(PicSt4_Hou0_3_Val01.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 12, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 27), New Size(24, 54)), New Rectangle(New Point(0, 0), New Size(24, 54)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Same reset rule.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If

                    End If
                Next
            Next
            '·“ÁŽê‘ŠŽè
            For k1 = 56 To 56

                ' Stage 4's group 56 draws PicSt4_Fbs3_8_Val00, 16x36, from x-8, y-18, through the
                ' usual gate and dr-based rotation.
                For k2 = 0 To ch_Teki1_1_C_V2_Val0_0_0_MAX

                    '·“ÁŽê‘ŠŽè
                    If ch_Teki1_1_C_V2_Val0_0_0_active(k1, k2) = 1 Then

                        '·ÂÌ×°¼®   0
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(k1, k2) = 0 Then

                            Dim mCv As New Drawing2D.Matrix
                            ' Pivot and angle are the same as for the regular groups.
                            mCv.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(k1, k2) * 180 / Math.PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2), ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2)))

                            '»³ÌÒ°Ê‚Íˆê“xŽg‚Á‚½‚ç‚à‚Ç‚·
                            Dim gc As Graphics
                            gc = Graphics.FromImage(CanvasWork)
                            gc.Transform = mCv

                            'Õ±ÆÃ×Ž©H¥
                            gc.DrawImage(PicSt4_Fbs3_8_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(k1, k2) - 8, ch_Teki1_1_C_V2_Val0_0_0_y(k1, k2) - 18), New Size(16, 36)), New Rectangle(New Point(0, 0), New Size(16, 36)), GraphicsUnit.Pixel)
                            gc.Dispose()
                            mCv.Dispose()

                            ' Last reset for stage 4. When the method returns, each slot drawn on
                            ' this call has stf at something other than 10, while slots in groups
                            ' the current stage does not draw keep whatever stf they had.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 10 Then ch_Teki1_1_C_V2_Val0_0_0_stf(k1, k2) = 0
                        End If
                    End If
                Next
            Next
        End If

    End Sub
End Class
