' Draws two sets of rotated sprites onto the bitmap passed in, and resets a third set of slots.
' All three sets live in Form1's shared two-dimensional arrays, indexed by row (m or n) and slot
' (i). Both draw routines read the stage number m_Back_No and pick a picture box image and pixel
' size for each row range. They then draw each slot whose active flag is 1 and bonbon flag is 0,
' turned about its own centre by its dr angle. DrawTeki1_1_V36_Val0_0_0 looks the image up in one
' loop over all rows, while DrawTeki1_1_V36_Val0_0_1 writes out one loop per row range.
' InitTeki1_1_YW_V2_Val0_0_0 writes start values into the YW_V2 arrays, which keep them until
' other code changes them.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

#End Region 'Windows フォーム デザイナで生成されたコードの終わり




    ''' <summary>
    ''' Draws the ring shots of the Val0_0_0 set, the left-hand twin of DrawTeki1_1_V36_Val0_0_1.
    ''' Each stage draws the rows that PutTeki1_1_V36_Val0_0_0 spawns from, with the same image
    ''' and size as the twin, except stage 2's rows 0 to 5, which take St2_Zak1_0_Val01.
    ''' </summary>
    Public Sub DrawTeki1_1_V36_Val0_0_0(CanvasWork As Bitmap)

        Dim m As Integer

        ' Walks rows 0 to ch_Teki1_1_MAX. A row with no entry for the current stage leaves img as
        ' Nothing and is skipped whole, so giving a row a sprite needs only one more If line in
        ' its stage block.
        For m = 0 To ch_Teki1_1_MAX

            ' img is reset to Nothing on every pass by its initializer. w and h have no
            ' initializer, so they keep the last pass's values. That only works because every line
            ' that sets img sets w and h on the same line.
            Dim img As Image = Nothing
            Dim w As Integer
            Dim h As Integer

            ' Only stages 1 to 4 have entries, so any other m_Back_No draws nothing from this set.
            If m_Back_No = 1 Then
                ' In a one-line If, every statement after Then joined by colons belongs to the If,
                ' so w and h change only when the range matches. These are plain Ifs, not ElseIf,
                ' so a later match would overwrite an earlier one. The ranges within each stage
                ' don't overlap, so at most one applies. Example: on stage 1, m = 25 picks
                ' PicZak1_1_Val01 at 16 by 34.
                If m >= 19 And m <= 22 Then img = PicSt1_Tg0_3_Val00.Image : w = 22 : h = 40
                If m >= 23 And m <= 29 Then img = PicZak1_1_Val01.Image : w = 16 : h = 34
                If m = 56 Then img = PicSt1_Fbs0_3_Val00.Image : w = 24 : h = 46
            End If
            If m_Back_No = 2 Then
                ' Stage 2 rows 0 to 5 are drawn at 16 by 26, the same size the twin routine uses
                ' for its own image.
                If m >= 0 And m <= 5 Then img = PicSt2_Zak1_0_Val01.Image : w = 16 : h = 26
                If m >= 37 And m <= 40 Then img = PicSt2_Tg0_2_Val00.Image : w = 28 : h = 44
                If m >= 41 And m <= 44 Then img = PicSt2_Tg1_2_Val00.Image : w = 34 : h = 44
                If m >= 45 And m <= 54 Then img = PicSt2_Hou1_0_Val01.Image : w = 26 : h = 38
                If m = 56 Then img = PicSt2_Fbs1_4_Val00.Image : w = 24 : h = 54
            End If
            If m_Back_No = 3 Then
                If m >= 9 And m <= 11 Then img = PicSt3_Tg1_5_Val00.Image : w = 26 : h = 50
                ' And binds tighter than Or in Visual Basic, so this reads as (12 to 14) Or (25 to
                ' 36). Stage 3 rows 15 to 24 get no image.
                If m >= 12 And m <= 14 Or m >= 25 And m <= 36 Then img = PicSt3_Hou1_0_Val00.Image : w = 18 : h = 36
                If m >= 50 And m <= 54 Then img = PicSt3_Tg0_2_Val00.Image : w = 30 : h = 52
                If m = 56 Then img = PicSt3_Fbs2_5_Val00.Image : w = 26 : h = 48
            End If
            If m_Back_No = 4 Then
                ' The smallest sprite in the set, 10 by 10, so its box is offset 5 pixels each way
                ' from the slot's point.
                If m >= 29 And m <= 40 Then img = PicSt4_Zak2_Val02.Image : w = 10 : h = 10
                If m >= 41 And m <= 43 Then img = PicSt4_Tg1_5_Val00.Image : w = 24 : h = 34
                If m >= 53 And m <= 55 Then img = PicSt4_Hou0_3_Val00.Image : w = 14 : h = 42
                If m = 56 Then img = PicSt4_Fbs3_11_Val01.Image : w = 10 : h = 40
            End If

            ' Rows left without an image skip the slot loop entirely, so their flags are never
            ' even read.
            If img IsNot Nothing Then

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_0_MAX

                    ' A slot is drawn only while active is 1 and bonbon is 0. This routine never
                    ' writes either flag. And does not short-circuit, so both arrays are read for
                    ' every slot, which costs nothing here since neither read has side effects.
                    If ch_Teki1_1_V36_Val0_0_0_active(m, i) = 1 And ch_Teki1_1_V36_Val0_0_0_bonbon(m, i) = 0 Then

                        Dim gm As New System.Drawing.Drawing2D.Matrix

                        ' dr is in radians; times 180 / PI turns it into degrees, and the -90
                        ' means dr = PI / 2 draws the sprite unrotated. CInt rounds to a whole
                        ' degree, with halves going to the even number. Example: dr = 1.0 gives
                        ' -90 + 57.2958 = -32.70, rounded to -33. The pivot is the slot's point
                        ' rounded to whole pixels, which is also the centre of the box drawn
                        ' below, so the sprite turns in place.
                        gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_0_dr(m, i) * 180 / PI)), New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_0_y(m, i))))

                        ' A new Graphics is made for every slot and holds only that slot's
                        ' rotation. Once it is disposed, the bitmap keeps the pixels but no
                        ' transform, so each slot's angle cannot leak into the next.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = gm

                        ' The destination is a w by h box whose corner is the point minus half the
                        ' size, which makes x and y the sprite's centre. Example: w = 22, h = 40
                        ' at (100, 200) puts the corner at (89, 180). The source is the image's
                        ' top-left w by h pixels at the same size, so nothing is scaled and a
                        ' larger image is cropped.
                        g.DrawImage(img, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_0_x(m, i) - w / 2), CInt(ch_Teki1_1_V36_Val0_0_0_y(m, i) - h / 2)), New Size(w, h)), New Rectangle(New Point(0, 0), New Size(w, h)), GraphicsUnit.Pixel)

                        ' Both GDI+ objects are released per slot, so no handles build up across a
                        ' frame with many active slots.
                        gm.Dispose()
                        g.Dispose()
                    End If

                Next

            End If

        Next

    End Sub






    ''' <summary>
    ''' Draws the Val0_0_1 set with the same flag test, rotation and centring as
    ''' DrawTeki1_1_V36_Val0_0_0, but with fixed row ranges written as separate loops instead of a
    ''' lookup. Each loop repeats its width and height in the offset and in both rectangles, so a
    ''' size change must touch all of them. Rows outside the listed ranges are never visited,
    ''' whatever ch_Teki1_1_MAX is.
    ''' </summary>
    Public Sub DrawTeki1_1_V36_Val0_0_1(CanvasWork As Bitmap)

        ' One Graphics variable serves every loop; it is reassigned for each slot and disposed
        ' right after that slot's draw.
        Dim g As Graphics


        ' Each stage is a separate If block rather than ElseIf. Only one can match a given
        ' m_Back_No, and any value other than 1 to 4 draws nothing.
        If m_Back_No = 1 Then

            Dim m As Integer

            ' Stage 1 rows 19 to 22 use a 22 by 40 sprite, so the box corner sits 11 left of and
            ' 20 above the slot's point.
            For m = 19 To 22

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    ' The nested Ifs give the same test as the combined one in
                    ' DrawTeki1_1_V36_Val0_0_0: active must be 1, then bonbon must be 0.
                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            ' dr = 0 turns the sprite -90 degrees, a quarter turn
                            ' counter-clockwise on screen, since positive GDI+ angles turn
                            ' clockwise with y pointing down. dr = PI gives +90.
                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New System.Drawing.Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt1_Tg0_3_Val00.Image, New Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 22 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 40 / 2)), New Size(22, 40)), New Rectangle(New System.Drawing.Point(0, 0), New Size(22, 40)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next

            ' Rows 23 to 29 use 16 by 34, giving offsets of 8 and 17 from the slot's point.
            For m = 23 To 29

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New System.Drawing.Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicZak1_1_Val01.Image, New Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 16 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 34 / 2)), New Size(16, 34)), New Rectangle(New System.Drawing.Point(0, 0), New Size(16, 34)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next

            ' A loop from 56 to 56 runs exactly once, keeping this single row in the same shape as
            ' the range loops.
            For m = 56 To 56

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New System.Drawing.Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            ' 24 by 46 at (50, 60) puts the box corner at (38, 37).
                            g.DrawImage(PicSt1_Fbs0_3_Val00.Image, New Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 24 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 46 / 2)), New Size(24, 46)), New Rectangle(New System.Drawing.Point(0, 0), New Size(24, 46)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next


        End If

        If m_Back_No = 2 Then

            Dim m As Integer

            ' Stage 2 rows 0 to 5 use a 16 by 26 sprite, offset 8 and 13 from the slot's point.
            For m = 0 To 5

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New System.Drawing.Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt2_Zak1_0_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 16 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 26 / 2)), New Size(16, 26)), New Rectangle(New Point(0, 0), New Size(16, 26)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next

            ' Rows 37 to 40 are 28 by 44, offset 14 and 22.
            For m = 37 To 40

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt2_Tg0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 28 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 44 / 2)), New Size(28, 44)), New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next

            ' Rows 41 to 44 are 34 by 44; the width offset of 17 comes from 34 / 2.
            For m = 41 To 44

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt2_Tg1_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 34 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 44 / 2)), New Size(34, 44)), New Rectangle(New Point(0, 0), New Size(34, 44)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next

            ' Ten rows, 45 to 54, share one 26 by 38 image.
            For m = 45 To 54

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt2_Hou1_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 26 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 38 / 2)), New Size(26, 38)), New Rectangle(New Point(0, 0), New Size(26, 38)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next

            ' The single row 56 on stage 2 is 24 by 54, offset 12 and 27.
            For m = 56 To 56

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt2_Fbs1_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 24 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 54 / 2)), New Size(24, 54)), New Rectangle(New Point(0, 0), New Size(24, 54)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next


        End If

        If m_Back_No = 3 Then

            Dim m As Integer

            ' Stage 3 rows 9 to 11 use 26 by 50, offset 13 and 25.
            For m = 9 To 11

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt3_Tg1_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 26 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 50 / 2)), New Size(26, 50)), New Rectangle(New Point(0, 0), New Size(26, 50)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next

            ' Rows 12 to 14 and 25 to 36 are two loops with the same image and size. Together they
            ' cover exactly what the Or line in DrawTeki1_1_V36_Val0_0_0 selects, so a change to
            ' one loop must be copied to the other.
            For m = 12 To 14

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt3_Hou1_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 18 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 36 / 2)), New Size(18, 36)), New Rectangle(New Point(0, 0), New Size(18, 36)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next

            For m = 25 To 36

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt3_Hou1_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 18 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 36 / 2)), New Size(18, 36)), New Rectangle(New Point(0, 0), New Size(18, 36)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next


            ' Rows 50 to 54 use 30 by 52, offset 15 and 26.
            For m = 50 To 54

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt3_Tg0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 30 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 52 / 2)), New Size(30, 52)), New Rectangle(New Point(0, 0), New Size(30, 52)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next

            ' Row 56 on stage 3 is 26 by 48, offset 13 and 24.
            For m = 56 To 56

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt3_Fbs2_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 26 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 48 / 2)), New Size(26, 48)), New Rectangle(New Point(0, 0), New Size(26, 48)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next


        End If

        If m_Back_No = 4 Then

            Dim m As Integer

            ' Stage 4 rows 29 to 40, twelve rows, use the 10 by 10 image centred 5 pixels each
            ' way.
            For m = 29 To 40

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt4_Zak2_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 10 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 10 / 2)), New Size(10, 10)), New Rectangle(New Point(0, 0), New Size(10, 10)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next

            ' Rows 41 to 43 use 24 by 34, offset 12 and 17.
            For m = 41 To 43

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt4_Tg1_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 24 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 34 / 2)), New Size(24, 34)), New Rectangle(New Point(0, 0), New Size(24, 34)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next

            ' Rows 53 to 55 use 14 by 42, offset 7 and 21, so the box corner for a slot at (100,
            ' 100) is (93, 79).
            For m = 53 To 55

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt4_Hou0_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 14 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 42 / 2)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next

            ' Row 56 on stage 4 is 10 by 40, offset 5 and 20.
            For m = 56 To 56

                Dim i As Integer

                For i = 0 To ch_Teki1_1_V36_Val0_0_1_MAX

                    If ch_Teki1_1_V36_Val0_0_1_active(m, i) = 1 Then

                        If ch_Teki1_1_V36_Val0_0_1_bonbon(m, i) = 0 Then

                            Dim gm As New System.Drawing.Drawing2D.Matrix

                            gm.RotateAt(CInt(-90 + (ch_Teki1_1_V36_Val0_0_1_dr(m, i) * 180 / PI)), New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i)), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = gm

                            g.DrawImage(PicSt4_Fbs3_11_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V36_Val0_0_1_x(m, i) - 10 / 2), CInt(ch_Teki1_1_V36_Val0_0_1_y(m, i) - 40 / 2)), New Size(10, 40)), New Rectangle(New Point(0, 0), New Size(10, 40)), GraphicsUnit.Pixel)
                            g.Dispose()
                            gm.Dispose()


                        End If

                    End If

                Next

            Next

        End If

    End Sub

    ''' <summary>
    ''' Resets rows 0 to ch_Teki1_1_MAX and slots 0 to ch_Teki1_1_YW_V2_Val0_0_0_MAX of the YW_V2
    ''' set. Each slot goes back to one shared start point with every motion, count and flag value
    ''' zero, and each row's count is cleared. Running it again gives the same state, since it only
    ''' writes fixed values and reads nothing from the arrays.
    ''' </summary>
    Public Sub InitTeki1_1_YW_V2_Val0_0_0()

        Dim n As Integer

        For n = 0 To ch_Teki1_1_MAX

            Dim i As Integer

            For i = 0 To ch_Teki1_1_YW_V2_Val0_0_0_MAX

                ' Every slot starts at the same point, 2550 pixels past Field_Width. With Field_Width = 270 the
                ' start x is 2820.
                ch_Teki1_1_YW_V2_Val0_0_0_x(n, i) = Field_Width + 2550
                ' Under Option Strict Off, / is floating division, so the Double keeps a half.
                ' Field_Height = 480 gives 235, and Field_Height = 481 gives 235.5.
                ch_Teki1_1_YW_V2_Val0_0_0_y(n, i) = (Field_Height - 10) / 2
                ' Every per-slot number after the position starts at 0, active included. A test of
                ' active = 1, like those in the draw routines above, would pass over every slot
                ' until other code sets it.
                ch_Teki1_1_YW_V2_Val0_0_0_dx(n, i) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_dy(n, i) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_dr(n, i) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_drt(n, i) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_acnt(n, i) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_stf(n, i) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_bonbon(n, i) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(n, i) = 0
                ch_Teki1_1_YW_V2_Val0_0_0_active(n, i) = 0

            Next i

            ' cnt is indexed by row only, so it is cleared once per n after that row's slot loop,
            ' not once per slot.
            ch_Teki1_1_YW_V2_Val0_0_0_cnt(n) = 0

        Next n

    End Sub

End Class
