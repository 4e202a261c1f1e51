' Draws every live player shot onto the frame bitmap, plus a one-time muzzle flash per shot and
' small hit sprites where a shot meets an enemy. For each active slot, a rotation matrix about the
' shot's own point turns a second Graphics object so the sprite follows its heading, while the
' flash is drawn through the unrotated Graphics. The ship type in m_Jiki_No picks the sprite
' family and sizes, and the single power value ch_Jiki1_1_Shot1_1_No picks one of nine image sets
' for every shot drawn in this call. After drawing, the shot is tested against each enemy it is
' paired with in the Stb table; a hit draws the hit sprites, retires the shot and clears that
' pair. Position, heading, flash and pairing state all live in Form fields, so the caller must
' have moved the shots for this frame before calling.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CanvasWork is the off-screen frame being built, and it is drawn on in place. Nothing is
    ''' cleared here, so the caller must supply a bitmap that already holds the background for this
    ''' frame.
    ''' </summary>
    Sub DisplayJiki1_1Shot1_1(ByVal CanvasWork As Bitmap)
        ' g has no transform and is used only for the muzzle flashes. Because it is released at
        ' End Using, it stays valid for the whole pass over all slots.
        Using g As Graphics = Graphics.FromImage(CanvasWork)
        ' The bound ch_Jiki1_1_Shot1_1_MAX is inclusive, so a value of 99 visits 100 slots. Slots
        ' above 99 pass the Active test, but no sprite branch matches them, so only their hit test
        ' runs.
        For a = 0 To ch_Jiki1_1_Shot1_1_MAX
            ' Only the value 1 counts as live. Every other value skips both the drawing and the
            ' collision test for that slot.
            If ch_Jiki1_1_Shot1_1_Active(a) = 1 Then
                ' Only ship types 1, 2 and 3 have a branch. With any other value no shot sprite or
                ' flash is drawn, but the hit test after End Select still runs, so shots can still
                ' retire.
                Select Case m_Jiki_No
                    Case 1
                        ' A fresh matrix and Graphics are built for each active shot. Each
                        ' transform is centred on a different point, so one shared object would
                        ' need resetting every time, and g must stay unrotated for the flash.
                        Dim hm As New Matrix
                        ' Dr is a heading in radians, converted to degrees and offset by 90. For
                        ' example, Dr = -π/2 gives 90 - 90 = 0 degrees, so the sprite is drawn
                        ' unrotated, while Dr = 0 gives 90 degrees. GDI+ turns positive angles
                        ' clockwise on screen, because y grows downward.
                        hm.RotateAt(90 + (ch_Jiki1_1_Shot1_1_Dr(a) * 180 / Math.PI), New Point(ch_Jiki1_1_Shot1_1_Px(a), ch_Jiki1_1_Shot1_1_Py(a)))
                        ' cv targets the same bitmap as g, so both kinds of drawing land on one
                        ' canvas. The order of calls decides what ends up on top.
                        Dim cv As Graphics = Graphics.FromImage(CanvasWork)
                        cv.Transform = hm
                        ' The power value is a single field, not a per-slot array, so every active
                        ' shot in this call uses the same image set. Only one of the nine blocks
                        ' can match, because they test distinct values and the last one takes
                        ' everything from 9 up. A value of 0 or less matches none, so nothing is
                        ' drawn and a pending flash flag is left set.
                        If ch_Jiki1_1_Shot1_1_No = 1 Then
                            ' The wide sprite is drawn for slots up to
                            ' 19, and the narrow one for slots 20 to 99.
                            If a >= 0 And a <= 19 Then
                                ' The sprite is 50 by 60 and its top-left corner sits 25 left and
                                ' 30 above the shot point, so its centre is exactly the rotation
                                ' centre. A shot at (200, 300) fills x 175..225 and y 270..330
                                ' before the rotation is applied.
                                cv.DrawImage(PicShot1_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 25), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 50, 60)
                            End If
                            If a >= 20 And a <= 99 Then
                                ' The narrow 10 by 60 sprite is also centred on the shot point: a
                                ' shot at (200, 300) covers x 195..205 and y 270..330 before
                                ' rotation.
                                cv.DrawImage(PicShot1_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 10, 60)
                            End If
                            ' The flash is drawn through g, which has no transform, so it
                            ' is never rotated. It is placed from the ship's position, not the
                            ' shot's. With the ship at (100, 400) it covers x 95..155 and y
                            ' 366..410.
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot1_1_Stf1_1.Image, ch_Jiki1_1_Px - 5, ch_Jiki1_1_Py - 34, 60, 44)
                                ' Clearing the flag right after drawing means the flash shows for
                                ' a single call only. Whatever sets it again must do so when the
                                ' shot is fired.
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        ' Power levels 2 to 8 repeat the level 1 layout exactly, with the same
                        ' offsets and sizes. Only the Image source changes, so a layout change has
                        ' to be copied into all nine blocks of this ship type.
                        If ch_Jiki1_1_Shot1_1_No = 2 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot1_1_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 25), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 50, 60)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot1_2_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 10, 60)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot1_1_2_Stf1_1_2.Image, ch_Jiki1_1_Px - 5, ch_Jiki1_1_Py - 34, 60, 44)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 3 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot1_1_3.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 25), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 50, 60)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot1_2_3.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 10, 60)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot1_1_3_Stf1_1_3.Image, ch_Jiki1_1_Px - 5, ch_Jiki1_1_Py - 34, 60, 44)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 4 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot1_1_4.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 25), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 50, 60)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot1_2_4.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 10, 60)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot1_1_4_Stf1_1_4.Image, ch_Jiki1_1_Px - 5, ch_Jiki1_1_Py - 34, 60, 44)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 5 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot1_1_5.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 25), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 50, 60)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot1_2_5.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 10, 60)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot1_1_5_Stf1_1_5.Image, ch_Jiki1_1_Px - 5, ch_Jiki1_1_Py - 34, 60, 44)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 6 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot1_1_6.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 25), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 50, 60)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot1_2_6.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 10, 60)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot1_1_6_Stf1_1_6.Image, ch_Jiki1_1_Px - 5, ch_Jiki1_1_Py - 34, 60, 44)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 7 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot1_1_7.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 25), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 50, 60)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot1_2_7.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 10, 60)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot1_1_7_Stf1_1_7.Image, ch_Jiki1_1_Px - 5, ch_Jiki1_1_Py - 34, 60, 44)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 8 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot1_1_8.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 25), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 50, 60)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot1_2_8.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 10, 60)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot1_1_8_Stf1_1_8.Image, ch_Jiki1_1_Px - 5, ch_Jiki1_1_Py - 34, 60, 44)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        ' Using >= makes this block catch every power value from 9 up, so levels
                        ' beyond the drawn sets reuse the ninth image set.
                        If ch_Jiki1_1_Shot1_1_No >= 9 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot1_1_9.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 25), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 50, 60)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot1_2_9.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 30), 10, 60)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot1_1_9_Stf1_1_9.Image, ch_Jiki1_1_Px - 5, ch_Jiki1_1_Py - 34, 60, 44)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        ' Both objects are disposed at the end of each branch. A new matrix and
                        ' Graphics are made for every active shot on every call, so leaving these
                        ' out would leak a GDI+ handle per shot per frame.
                        hm.Dispose()
                        cv.Dispose()
                    ' Ship type 2 rotates the same way as type 1 but draws smaller sprites, and
                    ' its flash sits to the right of the ship position.
                    Case 2
                        Dim hm As New Matrix
                        hm.RotateAt(90 + (ch_Jiki1_1_Shot1_1_Dr(a) * 180 / Math.PI), New Point(ch_Jiki1_1_Shot1_1_Px(a), ch_Jiki1_1_Shot1_1_Py(a)))
                        Dim cv As Graphics = Graphics.FromImage(CanvasWork)
                        cv.Transform = hm
                        ' The level-to-image pattern matches ship type 1: one block per level from
                        ' 1 to 8, and a catch-all from 9 up.
                        If ch_Jiki1_1_Shot1_1_No = 1 Then
                            If a >= 0 And a <= 19 Then
                                ' The 22 by 46 sprite is offset by half its size, so it is centred
                                ' on the shot point. A shot at (200, 300) covers x 189..211 and y
                                ' 277..323 before rotation.
                                cv.DrawImage(PicShot2_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 11), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 22, 46)
                            End If
                            If a >= 20 And a <= 99 Then
                                ' The narrow sprite keeps the 46 height of the wide one but is 10
                                ' wide, centred with offsets -5 and -23.
                                cv.DrawImage(PicShot2_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 10, 46)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                ' This flash is 38 by 24 and starts 6 right of the ship x. With
                                ' the ship at (100, 400) it covers x 106..144 and y 376..400, so
                                ' its bottom edge rests on the ship y.
                                g.DrawImage(PicShot2_1_Stf1_1.Image, ch_Jiki1_1_Px + 6, ch_Jiki1_1_Py - 24, 38, 24)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 2 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot2_1_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 11), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 22, 46)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot2_2_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 10, 46)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot2_1_2_Stf1_1_2.Image, ch_Jiki1_1_Px + 6, ch_Jiki1_1_Py - 24, 38, 24)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 3 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot2_1_3.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 11), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 22, 46)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot2_2_3.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 10, 46)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot2_1_3_Stf1_1_3.Image, ch_Jiki1_1_Px + 6, ch_Jiki1_1_Py - 24, 38, 24)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 4 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot2_1_4.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 11), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 22, 46)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot2_2_4.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 10, 46)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot2_1_4_Stf1_1_4.Image, ch_Jiki1_1_Px + 6, ch_Jiki1_1_Py - 24, 38, 24)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 5 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot2_1_5.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 11), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 22, 46)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot2_2_5.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 10, 46)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot2_1_5_Stf1_1_5.Image, ch_Jiki1_1_Px + 6, ch_Jiki1_1_Py - 24, 38, 24)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 6 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot2_1_6.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 11), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 22, 46)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot2_2_6.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 10, 46)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot2_1_6_Stf1_1_6.Image, ch_Jiki1_1_Px + 6, ch_Jiki1_1_Py - 24, 38, 24)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 7 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot2_1_7.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 11), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 22, 46)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot2_2_7.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 10, 46)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot2_1_7_Stf1_1_7.Image, ch_Jiki1_1_Px + 6, ch_Jiki1_1_Py - 24, 38, 24)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 8 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot2_1_8.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 11), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 22, 46)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot2_2_8.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 10, 46)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot2_1_8_Stf1_1_8.Image, ch_Jiki1_1_Px + 6, ch_Jiki1_1_Py - 24, 38, 24)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        ' As with ship type 1, every power value from 9 up falls into this last
                        ' image set.
                        If ch_Jiki1_1_Shot1_1_No >= 9 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot2_1_9.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 11), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 22, 46)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot2_2_9.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 5), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 23), 10, 46)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot2_1_9_Stf1_1_9.Image, ch_Jiki1_1_Px + 6, ch_Jiki1_1_Py - 24, 38, 24)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        ' These two objects are disposed for the same per-shot reason as in the
                        ' first ship branch.
                        hm.Dispose()
                        cv.Dispose()
                    ' Ship type 3 has the smallest shot sprites and the widest flash.
                    Case 3
                        Dim hm As New Matrix
                        hm.RotateAt(90 + (ch_Jiki1_1_Shot1_1_Dr(a) * 180 / Math.PI), New Point(ch_Jiki1_1_Shot1_1_Px(a), ch_Jiki1_1_Shot1_1_Py(a)))
                        Dim cv As Graphics = Graphics.FromImage(CanvasWork)
                        cv.Transform = hm
                        If ch_Jiki1_1_Shot1_1_No = 1 Then
                            If a >= 0 And a <= 19 Then
                                ' The 18 by 40 sprite is centred with offsets -9 and -20. A shot
                                ' at (200, 300) fills x 191..209 and y 280..320 before rotation.
                                cv.DrawImage(PicShot3_1.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 9), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 18, 40)
                            End If
                            If a >= 20 And a <= 99 Then
                                ' The narrow sprite is 8 by 40 with offsets -4 and -20, so it is
                                ' centred as well.
                                cv.DrawImage(PicShot3_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 8, 40)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                ' The 66 by 36 flash starts 8 left of and 36 above the ship. With
                                ' the ship at (100, 400) it covers x 92..158 and y 364..400.
                                g.DrawImage(PicShot3_1_Stf1_1.Image, ch_Jiki1_1_Px - 8, ch_Jiki1_1_Py - 36, 66, 36)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 2 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot3_1_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 9), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 18, 40)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot3_2_2.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 8, 40)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot3_1_2_Stf1_1_2.Image, ch_Jiki1_1_Px - 8, ch_Jiki1_1_Py - 36, 66, 36)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 3 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot3_1_3.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 9), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 18, 40)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot3_2_3.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 8, 40)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot3_1_3_Stf1_1_3.Image, ch_Jiki1_1_Px - 8, ch_Jiki1_1_Py - 36, 66, 36)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 4 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot3_1_4.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 9), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 18, 40)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot3_2_4.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 8, 40)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot3_1_4_Stf1_1_4.Image, ch_Jiki1_1_Px - 8, ch_Jiki1_1_Py - 36, 66, 36)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 5 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot3_1_5.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 9), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 18, 40)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot3_2_5.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 8, 40)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot3_1_5_Stf1_1_5.Image, ch_Jiki1_1_Px - 8, ch_Jiki1_1_Py - 36, 66, 36)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 6 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot3_1_6.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 9), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 18, 40)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot3_2_6.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 8, 40)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot3_1_6_Stf1_1_6.Image, ch_Jiki1_1_Px - 8, ch_Jiki1_1_Py - 36, 66, 36)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 7 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot3_1_7.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 9), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 18, 40)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot3_2_7.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 8, 40)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot3_1_7_Stf1_1_7.Image, ch_Jiki1_1_Px - 8, ch_Jiki1_1_Py - 36, 66, 36)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        If ch_Jiki1_1_Shot1_1_No = 8 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot3_1_8.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 9), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 18, 40)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot3_2_8.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 8, 40)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot3_1_8_Stf1_1_8.Image, ch_Jiki1_1_Px - 8, ch_Jiki1_1_Py - 36, 66, 36)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        ' This catch-all plays the same role as in the other two ship branches.
                        If ch_Jiki1_1_Shot1_1_No >= 9 Then
                            If a >= 0 And a <= 19 Then
                                cv.DrawImage(PicShot3_1_9.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 9), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 18, 40)
                            End If
                            If a >= 20 And a <= 99 Then
                                cv.DrawImage(PicShot3_2_9.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 4), CInt(ch_Jiki1_1_Shot1_1_Py(a) - 20), 8, 40)
                            End If
                            If ch_Jiki1_1_Shot1_1_Stf(a) = 1 Then
                                g.DrawImage(PicShot3_1_9_Stf1_1_9.Image, ch_Jiki1_1_Px - 8, ch_Jiki1_1_Py - 36, 66, 36)
                                ch_Jiki1_1_Shot1_1_Stf(a) = 0
                            End If
                        End If
                        ' These objects are released per shot, the same as in the other branches.
                        hm.Dispose()
                        cv.Dispose()
                End Select
                ' The enemy loop runs after End Select, so the hit test runs for every active slot
                ' whatever the ship type. It is not stopped after a hit, so other enemies still
                ' paired with this slot are tested, and can be hit, in the same pass.
                For b = 0 To ch_Teki1_1_MAX
                    ' Stb is a slot-by-enemy table, and only pairs set to 1 are tested. Clearing a
                    ' pair below means that shot cannot hit that enemy again.
                    If ch_Jiki1_1_Shot1_1_Stb(a, b) = 1 Then
                        ' The enemy must be at y -120 or lower on screen and have BonBon equal to
                        ' 0. The shot x must lie within 30 of the enemy x on either side, and the
                        ' shot y within enemy Py + 30 .. Py + 60. For example, a shot at (100,
                        ' 200) against an enemy at (80, 150) passes: 130 >= 80, 100 <= 110, 170 >=
                        ' 150 and 200 <= 210. The box uses the unrotated shot point and ignores
                        ' the heading.
                        If ch_Teki1_1_Py(b) >= -120 And ch_Teki1_1_BonBon(b) = 0 And ch_Jiki1_1_Shot1_1_Px(a) + 30 >= ch_Teki1_1_Px(b) And ch_Jiki1_1_Shot1_1_Px(a) <= ch_Teki1_1_Px(b) + 30 And ch_Jiki1_1_Shot1_1_Py(a) - 30 >= ch_Teki1_1_Py(b) And ch_Jiki1_1_Shot1_1_Py(a) <= ch_Teki1_1_Py(b) + 60 Then
                            ' The hit sprites use the same rotation about the shot point as the
                            ' shot itself, so their whole pattern turns with the heading.
                            Dim hm As New Matrix
                            hm.RotateAt(90 + (ch_Jiki1_1_Shot1_1_Dr(a) * 180 / Math.PI), New Point(ch_Jiki1_1_Shot1_1_Px(a), ch_Jiki1_1_Shot1_1_Py(a)))
                            Dim cv As Graphics = Graphics.FromImage(CanvasWork)
                            cv.Transform = hm
                            ' This pair is centred 24 left and 24 right of the shot x, at enemy Py
                            ' + 30, each 24 by 38. With the shot x at 100 and enemy Py at 150,
                            ' their left edges are at 64 and 112 and their tops at 180, before
                            ' rotation.
                            cv.DrawImage(PicMyshot1ygy.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 24 - 12), ch_Teki1_1_Py(b) + 30, 24, 38)
                            cv.DrawImage(PicMyshot1ygy.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) + 24 - 12), ch_Teki1_1_Py(b) + 30, 24, 38)
                            ' The inner pair is centred 12 either side of the shot x and sits 10
                            ' higher, at enemy Py + 20. With the same numbers, their left edges
                            ' are at 76 and 100 and their tops at 170.
                            cv.DrawImage(PicMyshot1ygy.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) - 12 - 12), ch_Teki1_1_Py(b) + 20, 24, 38)
                            cv.DrawImage(PicMyshot1ygy.Image, CInt(ch_Jiki1_1_Shot1_1_Px(a) + 12 - 12), ch_Teki1_1_Py(b) + 20, 24, 38)
                            ' The shot is retired here, so no later call draws or tests it until
                            ' something activates the slot again. Nothing in this method moves its
                            ' position or clears its other pairs.
                            ch_Jiki1_1_Shot1_1_Active(a) = 0
                            ch_Jiki1_1_Shot1_1_Stb(a, b) = 0
                            ' These objects are separate from the ones in the drawing branch and
                            ' are disposed straight away, because a new pair is made for each hit.
                            hm.Dispose()
                            cv.Dispose()
                        End If
                    End If
                Next b
            End If
        Next a
        End Using
    End Sub

End Class
