' Draws the Jiki sprite and its two Bkf strips, runs the BonBon countdown that decrements
' m_Jiki_Suu, and manages two fixed pools of slots: Bakuhatuen particles and Shot1_1 shots. All
' state lives in Form1 fields shared with the rest of the class. Display_Jiki1_1 advances
' ch_Jiki1_1_BonBon_Cnt, and MoveJiki1_1_Bakuhatuen1_1_0 reads that counter to spawn particles
' only while it is between 10 and 40. The Init routines must run before the Move, Draw and Set
' routines, because they park every slot off-screen and clear its active flag. Shots flow from
' SetJiki1_1Shot1_1 through Set_Ptn1_Jiki_No_1_Shot1_1 into PutJiki1_1Shot1_1, which claims a slot
' only when it is free.
Imports System.Math 'M_PI, Cos(MM * DegToRad)
Imports System.Runtime.InteropServices.ComTypes
Imports System.Reflection.Emit
Imports System.Linq.Expressions
Imports System.Runtime.ExceptionServices
Imports System.Windows

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Paints onto CanvasWork, then runs the BonBon counter. It is called once per frame, so the
    ''' counter advances one step per call. The sprite sheets, offsets and strip widths for ship 1
    ''' are 15×54, for ship 2 they are 18×62, and for ship 3 they are 11×52. Apart from those
    ''' values, the three m_Jiki_No blocks are the same.
    ''' </summary>
    Public Sub Display_Jiki1_1(ByVal CanvasWork As System.Drawing.Bitmap)
        ' Only one of the three m_Jiki_No blocks can match. Any other value draws nothing, but the
        ' BonBon logic at the end still runs.
        If m_Jiki_No = 1 Then
            ' When D2_1D is 1, the sprite is drawn as separately stretched left and right halves.
            ' Otherwise a fixed 50×60 frame is copied unscaled.
            If D2_1D = 1 Then
                ' Each draw opens its own Graphics on the canvas and disposes it afterwards. Draw
                ' order is paint order, so the Bkf strips drawn first sit underneath the body
                ' halves drawn later.
                Dim g6 As Graphics = Graphics.FromImage(CanvasWork)
                ' This draws the left column (source x 0..14) of the Bkf sheet. Its height is 8 +
                ' Sy1_1 + 6 × BkfCnt, so with Sy1_1 = 0 and BkfCnt = 3 it is 26 px tall, squeezed
                ' from the 54-px source. Its width grows by half of Sx1_1.
                g6.DrawImage(PicJiki1_Bkf1_1.Image,
                    New Rectangle(
                    New Point(ch_Jiki1_1_Px - (ch_Jiki1_1_Sx1_1 / 2) + 5 + 2, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_1 / 4) + 50),
                    New Size(15 + (ch_Jiki1_1_Sx1_1 / 2), 8 + ch_Jiki1_1_Sy1_1 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                    New Rectangle(New Point(0, 0),
                    New Size(15, 54)), GraphicsUnit.Pixel)
                Dim g7 As Graphics = Graphics.FromImage(CanvasWork)
                ' This draws the right Bkf column (source x 15..29), placed from Px + 28 and sized
                ' from the right half's Sx1_2 and Sy1_2, so each strip follows its own half's
                ' stretch.
                g7.DrawImage(PicJiki1_Bkf1_1.Image,
                    New Rectangle(
                    New Point(ch_Jiki1_1_Px + 25 + 5 - 2, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_2 / 4) + 50),
                    New Size(15 + (ch_Jiki1_1_Sx1_2 / 2), 8 + ch_Jiki1_1_Sy1_2 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                    New Rectangle(New Point(15, 0),
                    New Size(15, 54)), GraphicsUnit.Pixel)

                ' The left body half copies a 25×60 cell from PicJiki1t. The row is chosen by 60 ×
                ' ch_Jiki1_1_Acn, so Acn = 2 reads source y 120..179.
                Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                ' The destination's right edge is fixed at Px + 25 while its left edge moves to Px
                ' − Sx1_1, so the half widens leftwards. For example, Sx1_1 = 10 gives a 35-px
                ' span from Px − 10. The height of 60 + Sy1_1, started Sy1_1/2 above Py − 5, grows
                ' evenly up and down.
                g4.DrawImage(PicJiki1t.Image,
                                    New Rectangle(
                                        New Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_1 / 2) - 5),
                                        New Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)),
                                    New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn),
                                        New Size(25, 60)),
                                    GraphicsUnit.Pixel)

                ' The right half starts at Px + 25 and widens rightwards by Sx1_2, mirroring the
                ' left half about the sprite's centre line.
                Dim g5 As Graphics = Graphics.FromImage(CanvasWork)
                g5.DrawImage(PicJiki1t.Image,
                        New Rectangle(
                            New Point(ch_Jiki1_1_Px + 25, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_2 / 2) - 5),
                            New Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)),
                        New Rectangle(New Point(25, 60 * ch_Jiki1_1_Acn),
                            New Size(25, 60)),
                        GraphicsUnit.Pixel)
                ' All four Graphics objects are disposed only after every draw has finished. An
                ' exception in any earlier draw would therefore skip these calls.
                g6.Dispose()
                g7.Dispose()
                g4.Dispose()
                g5.Dispose()
            Else
                ' In the unscaled branch both Bkf strips are a fixed 15 px wide. Only their
                ' height, 8 + 6 × BkfCnt, changes; BkfCnt = 0 gives 8 px.
                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                g1.DrawImage(PicJiki1_Bkf1_1.Image,
                    New Rectangle(New Point(ch_Jiki1_1_Px + 5 + 2, ch_Jiki1_1_Py + 46),
                    New Size(15, 8 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                    New Rectangle(New Point(0, 0),
                    New Size(15, 54)), GraphicsUnit.Pixel)
                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                ' This strip uses the right source column and is placed at Px + 3, while the first
                ' strip is at Px + 7.
                g2.DrawImage(PicJiki1_Bkf1_1.Image,
                    New Rectangle(New Point(ch_Jiki1_1_Px + 5 - 2, ch_Jiki1_1_Py + 46),
                    New Size(15, 8 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                    New Rectangle(New Point(15, 0),
                    New Size(15, 54)), GraphicsUnit.Pixel)
                Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                ' The whole 50-px-wide frame is copied 1:1 from row 60 × Acn, with its top 5 px
                ' above Py.
                g3.DrawImage(PicJiki1.Image,
                    New Rectangle(New Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py - 5),
                    New Size(50, 60)),
                    New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn),
                    New Size(50, 60)),
                    GraphicsUnit.Pixel)
                g1.Dispose()
                g2.Dispose()
                g3.Dispose()
            End If
        End If

        If m_Jiki_No = 2 Then
            If D2_1D = 1 Then
                Dim g6 As Graphics = Graphics.FromImage(CanvasWork)
                ' VB's / operator gives a Double, and the 3.5 offsets make the point fractional.
                ' The conversion to the Point's Integer uses banker's rounding: Px = 100 gives
                ' 105.5, which becomes 106, and Px = 101 gives 106.5, which also becomes 106.
                g6.DrawImage(PicJiki2_Bkf1_1.Image,
                    New Rectangle(
                    New Point(ch_Jiki1_1_Px - (ch_Jiki1_1_Sx1_1 / 2) + 3.5 + 2, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_1 / 4) + 50),
                    New Size(18 + (ch_Jiki1_1_Sx1_1 / 2), 8 + ch_Jiki1_1_Sy1_1 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                    New Rectangle(New Point(0, 0),
                    New Size(18, 62)), GraphicsUnit.Pixel)
                Dim g7 As Graphics = Graphics.FromImage(CanvasWork)
                g7.DrawImage(PicJiki2_Bkf1_1.Image,
                    New Rectangle(
                    New Point(ch_Jiki1_1_Px + 25 + 3.5 - 2, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_2 / 4) + 50),
                    New Size(18 + (ch_Jiki1_1_Sx1_2 / 2), 8 + ch_Jiki1_1_Sy1_2 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                    New Rectangle(New Point(18, 0),
                    New Size(18, 62)), GraphicsUnit.Pixel)

                Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                g4.DrawImage(PicJiki2t.Image,
                                    New Rectangle(
                                        New Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_1 / 2) - 5),
                                        New Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)),
                                    New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn),
                                        New Size(25, 60)),
                                    GraphicsUnit.Pixel)

                Dim g5 As Graphics = Graphics.FromImage(CanvasWork)
                g5.DrawImage(PicJiki2t.Image,
                        New Rectangle(
                            New Point(ch_Jiki1_1_Px + 25, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_2 / 2) - 5),
                            New Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)),
                        New Rectangle(New Point(25, 60 * ch_Jiki1_1_Acn),
                            New Size(25, 60)),
                        GraphicsUnit.Pixel)
                g6.Dispose()
                g7.Dispose()
                g4.Dispose()
                g5.Dispose()
            Else
                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                ' Ship 2's Bkf strips are 18 px wide, and their source columns start at 0 and 18
                ' of a 36-px-wide sheet.
                g1.DrawImage(PicJiki2_Bkf1_1.Image,
                    New Rectangle(New Point(ch_Jiki1_1_Px + 3.5 + 2, ch_Jiki1_1_Py + 46),
                    New Size(18, 8 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                    New Rectangle(New Point(0, 0),
                    New Size(18, 62)), GraphicsUnit.Pixel)
                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                g2.DrawImage(PicJiki2_Bkf1_1.Image,
                    New Rectangle(New Point(ch_Jiki1_1_Px + 3.5 - 2, ch_Jiki1_1_Py + 46),
                    New Size(18, 8 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                    New Rectangle(New Point(18, 0),
                    New Size(18, 62)), GraphicsUnit.Pixel)
                Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                g3.DrawImage(PicJiki2.Image,
                    New Rectangle(New Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py - 5),
                    New Size(50, 60)),
                    New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn),
                    New Size(50, 60)),
                    GraphicsUnit.Pixel)
                g1.Dispose()
                g2.Dispose()
                g3.Dispose()
            End If
        End If

        If m_Jiki_No = 3 Then
            If D2_1D = 1 Then
                Dim g6 As Graphics = Graphics.FromImage(CanvasWork)
                ' For ship 3 the strip offsets +7+7 and +7−7 place the two 11-px columns at Px +
                ' 14 and Px + 25 in scaled mode.
                g6.DrawImage(PicJiki3_Bkf1_1.Image,
                    New Rectangle(
                    New Point(ch_Jiki1_1_Px - (ch_Jiki1_1_Sx1_1 / 2) + 7 + 7, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_1 / 4) + 50),
                    New Size(11 + (ch_Jiki1_1_Sx1_1 / 2), 8 + ch_Jiki1_1_Sy1_1 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                    New Rectangle(New Point(0, 0),
                    New Size(11, 52)), GraphicsUnit.Pixel)
                Dim g7 As Graphics = Graphics.FromImage(CanvasWork)
                g7.DrawImage(PicJiki3_Bkf1_1.Image,
                    New Rectangle(
                    New Point(ch_Jiki1_1_Px + 25 + 7 - 7, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_2 / 4) + 50),
                    New Size(11 + (ch_Jiki1_1_Sx1_2 / 2), 8 + ch_Jiki1_1_Sy1_2 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                    New Rectangle(New Point(11, 0),
                    New Size(11, 52)), GraphicsUnit.Pixel)

                Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                g4.DrawImage(PicJiki3t.Image,
                                    New Rectangle(
                                        New Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_1 / 2) - 5),
                                        New Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)),
                                    New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn),
                                        New Size(25, 60)),
                                    GraphicsUnit.Pixel)

                Dim g5 As Graphics = Graphics.FromImage(CanvasWork)
                g5.DrawImage(PicJiki3t.Image,
                        New Rectangle(
                            New Point(ch_Jiki1_1_Px + 25, ch_Jiki1_1_Py - (ch_Jiki1_1_Sy1_2 / 2) - 5),
                            New Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)),
                        New Rectangle(New Point(25, 60 * ch_Jiki1_1_Acn),
                            New Size(25, 60)),
                        GraphicsUnit.Pixel)
                g6.Dispose()
                g7.Dispose()
                g4.Dispose()
                g5.Dispose()
            Else
                Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                ' In the unscaled branch ship 3's strips land at Px + 14 and Px + 0.
                g1.DrawImage(PicJiki3_Bkf1_1.Image,
                    New Rectangle(New Point(ch_Jiki1_1_Px + 7 + 7, ch_Jiki1_1_Py + 46),
                    New Size(11, 8 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                    New Rectangle(New Point(0, 0),
                    New Size(11, 52)), GraphicsUnit.Pixel)
                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                g2.DrawImage(PicJiki3_Bkf1_1.Image,
                    New Rectangle(New Point(ch_Jiki1_1_Px + 7 - 7, ch_Jiki1_1_Py + 46),
                    New Size(11, 8 + 6 * ch_Jiki1_1_BkfCnt1_1)),
                    New Rectangle(New Point(11, 0),
                    New Size(11, 52)), GraphicsUnit.Pixel)
                Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                g3.DrawImage(PicJiki3.Image,
                    New Rectangle(New Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py - 5),
                    New Size(50, 60)),
                    New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn),
                    New Size(50, 60)),
                    GraphicsUnit.Pixel)
                g1.Dispose()
                g2.Dispose()
                g3.Dispose()
            End If
        End If


        ' The BonBon countdown runs only when m_Muteki_Mode is 0. Otherwise ch_Jiki1_1_BonBon_Cnt
        ' stays frozen at its current value.
        If m_Muteki_Mode = 0 Then
            ' A positive BonBon starts the sequence. This routine then drives the counter from 0
            ' upwards, one step per call.
            If ch_Jiki1_1_BonBon > 0 Then
                ' The counter is stepped only while it is in 0..101. A negative value is never
                ' incremented here and stays put.
                If ch_Jiki1_1_BonBon_Cnt >= 0 And ch_Jiki1_1_BonBon_Cnt <= 101 Then
                    ch_Jiki1_1_BonBon_Cnt += 1
                End If
                ' Reaching exactly 21 takes one from m_Jiki_Suu, which happens once per sequence
                ' because the counter only rises. If the count hits zero, the sequence is cut
                ' short by clearing BonBon and the counter, and Active becomes 2.
                If ch_Jiki1_1_BonBon_Cnt = 21 Then
                    ' m_Jiki_Suu is compared only for equality with 0. A value already at 0 or
                    ' below would go further negative without triggering the branch.
                    m_Jiki_Suu -= 1 : If m_Jiki_Suu = 0 Then
                        ch_Jiki1_1_BonBon_Cnt = 0 : ch_Jiki1_1_BonBon = 0
                        ch_Jiki1_1_Active = 2 : ch_GameOver_Scnt = 0
                    End If
                End If
                ' The counter reaches 101 after 101 steps and is immediately reset together with
                ' BonBon, ending the sequence. The >= also catches any larger value set elsewhere.
                If ch_Jiki1_1_BonBon_Cnt >= 101 Then
                    ch_Jiki1_1_BonBon_Cnt = 0 : ch_Jiki1_1_BonBon = 0 : End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Parks every Bakuhatuen slot far off-screen at (−2550, −3550) with zero velocity and clears
    ''' its active flag. The loop includes ch_Jiki1_1_Bakuhatuen1_1_0_MAX, so every array needs MAX
    ''' + 1 elements.
    ''' </summary>
    Public Sub InitJiki1_1_Bakuhatuen1_1_0()
        For i As Integer = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = -2550
            ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = -3550
            ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0
        Next
        ch_Jiki1_1_Bakuhatuen1_1_0_cnt = 0
    End Sub

    ''' <summary>
    ''' Spawns particles at the sprite centre during the BonBon window, then moves every active
    ''' particle one step and retires those that leave the field.
    ''' </summary>
    Public Sub MoveJiki1_1_Bakuhatuen1_1_0()
        ' A new Random is created on every call, and all spawn velocities and jitter for this
        ' frame come from it.
        Dim RN As System.Random = New System.Random()
        For i As Integer = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            ' Spawning is open only while BonBon_Cnt is between 10 and 40. Display_Jiki1_1
            ' advances that counter, so the window lasts up to 31 frames.
            If ch_Jiki1_1_BonBon_Cnt >= 10 And ch_Jiki1_1_BonBon_Cnt <= 40 Then
                ' Every free slot is refilled on each frame of the window, but only when
                ' ch_Jiki1_1_Active is at least 2. A particle that exits the field during the
                ' window is reused straight away.
                If ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0 And ch_Jiki1_1_Active >= 2 Then
                    ' The spawn point is offset (+25, +30) from Px and Py, which is the middle of
                    ' the 50×60 sprite.
                    ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = ch_Jiki1_1_Px + 25
                    ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = ch_Jiki1_1_Py + 30
                    ' RN.Next(64) returns 0..63, so each velocity component lies in −64..62 and is
                    ' biased one step negative. For example, 10 − 40 − 1 gives −31.
                    ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = RN.Next(64) - RN.Next(64) - 1
                    ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = RN.Next(64) - RN.Next(64) - 1
                    ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 1
                End If
            End If

            If ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 1 Then
                ' Each step adds the stored velocity plus a fresh jitter of RN.Next(20) −
                ' RN.Next(20), which lies in −19..19.
                ch_Jiki1_1_Bakuhatuen1_1_0_x(i) += ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) + RN.Next(20) - RN.Next(20)
                ch_Jiki1_1_Bakuhatuen1_1_0_y(i) += ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) + RN.Next(20) - RN.Next(20)
                ' A zero velocity component is replaced only after this frame's move, so it first
                ' takes effect next frame. This keeps a particle from relying on jitter alone.
                If ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = 0 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = -10
                End If
                If ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = 0 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = -20
                End If
                ' A particle is retired once it is 100 px or more beyond the field edge. The
                ' horizontal bounds are shifted by WG and the vertical bounds are not. A retired
                ' particle is parked and freed for reuse.
                If ch_Jiki1_1_Bakuhatuen1_1_0_x(i) <= -100 + WG Or ch_Jiki1_1_Bakuhatuen1_1_0_x(i) >= Field_Width + 100 + WG Or ch_Jiki1_1_Bakuhatuen1_1_0_y(i) <= -100 Or ch_Jiki1_1_Bakuhatuen1_1_0_y(i) >= Field_Height + 100 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = -2550
                    ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = -3550
                    ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0

                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Draws each active particle whose bonbon flag is 0, but only when m_Back_No is at least 1.
    ''' The slot index alone selects the sprite size and the source cell.
    ''' </summary>
    Public Sub DrawJiki1_1_Bakuhatuen1_1_0(ByVal CanvasWork As System.Drawing.Bitmap)
        For i As Integer = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            If ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 1 Then
                ' This reads a per-slot ch_Jiki1_1_Bakuhatuen1_1_0_bonbon array, which none of the
                ' routines here set.
                If ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(i) = 0 Then
                    If m_Back_No >= 1 Then
                        ' Each 80×80 source cell is scaled down and centred on (x, y), because the
                        ' offset is half the drawn size. Slot 5 at (300, 200) is drawn 20×20 from
                        ' (290, 190).
                        If i >= 0 And i <= 15 Then
                            Dim g7 As Graphics = Graphics.FromImage(CanvasWork)
                            g7.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 10, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 10), New Size(20, 20)), New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g7.Dispose()
                        End If
                        If i >= 16 And i <= 31 Then
                            Dim g7 As Graphics = Graphics.FromImage(CanvasWork)
                            g7.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 20, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 20), New Size(40, 40)), New Rectangle(New Point(160, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g7.Dispose()
                        End If
                        If i >= 32 And i <= 47 Then
                            Dim g7 As Graphics = Graphics.FromImage(CanvasWork)
                            g7.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 30, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 30), New Size(60, 60)), New Rectangle(New Point(240, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g7.Dispose()
                        End If
                        ' The fourth band draws at full 80×80 from source x 400, which skips the
                        ' cell at x 320.
                        If i >= 48 And i <= 64 Then
                            Dim g7 As Graphics = Graphics.FromImage(CanvasWork)
                            g7.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 40, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 40), New Size(80, 80)), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g7.Dispose()
                        End If
                        ' From slot 65 the pattern repeats (20, 40, 60, 80 px), but the bands are
                        ' 15, 17 and 13 slots wide instead of 16 each.
                        If i >= 65 And i <= 79 Then
                            Dim g7 As Graphics = Graphics.FromImage(CanvasWork)
                            g7.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 10, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 10), New Size(20, 20)), New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g7.Dispose()
                        End If
                        If i >= 80 And i <= 96 Then
                            Dim g7 As Graphics = Graphics.FromImage(CanvasWork)
                            g7.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 20, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 20), New Size(40, 40)), New Rectangle(New Point(160, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g7.Dispose()
                        End If
                        If i >= 97 And i <= 109 Then
                            Dim g7 As Graphics = Graphics.FromImage(CanvasWork)
                            g7.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 30, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 30), New Size(60, 60)), New Rectangle(New Point(240, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g7.Dispose()
                        End If
                        ' The last band runs up to MAX, so any slots added by raising MAX are
                        ' drawn at 80×80.
                        If i >= 110 And i <= ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
                            Dim g7 As Graphics = Graphics.FromImage(CanvasWork)
                            g7.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 40, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 40), New Size(80, 80)), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            g7.Dispose()
                        End If
                    End If
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Parks every shot slot at (−5550, −5550) with zero velocity and angles, and clears its
    ''' active, counter and flag fields. It also resets the firing counters Py_Ft and Py_St.
    ''' </summary>
    Public Sub InitJiki1_1Shot1_1()
        For i As Integer = 0 To ch_Jiki1_1_Shot1_1_MAX
            ch_Jiki1_1_Shot1_1_Px(i) = -5550
            ch_Jiki1_1_Shot1_1_Py(i) = -5550
            ch_Jiki1_1_Shot1_1_Dx(i) = 0
            ch_Jiki1_1_Shot1_1_Dy(i) = 0
            ch_Jiki1_1_Shot1_1_Drt(i) = 0
            ch_Jiki1_1_Shot1_1_Dr(i) = 0
            ch_Jiki1_1_Shot1_1_Drt2(i) = 0
            ch_Jiki1_1_Shot1_1_Dr2(i) = 0
            ch_Jiki1_1_Shot1_1_Active(i) = 0
            ch_Jiki1_1_Shot1_1_Acnt(i) = 0
            ch_Jiki1_1_Shot1_1_Stf(i) = 0
            ' The Stb grid holds one entry per shot and per Teki slot, so it must be sized at
            ' least (ch_Jiki1_1_Shot1_1_MAX, ch_Teki1_1_MAX). Every entry is cleared here.
            For j As Integer = 0 To ch_Teki1_1_MAX
                ch_Jiki1_1_Shot1_1_Stb(i, j) = 0
            Next
        Next
        ' Clearing Py_St restarts the 60-step firing cycle in SetJiki1_1Shot1_1 from the
        ' beginning.
        ch_Jiki1_1_Shot1_1_Py_Ft = 0 : ch_Jiki1_1_Shot1_1_Py_St = 0
    End Sub

    ''' <summary>
    ''' Claims shot slot m_Suu if it is free. The slot's band chooses the horizontal offset from the
    ''' sprite centre, and the shot starts 20 px above Py.
    ''' </summary>
    Private Sub PutJiki1_1Shot1_1(ByVal m_Suu As Integer)
        ' A slot still in flight is left untouched, so a request for a busy slot is silently
        ' dropped rather than queued.
        If ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0 Then
            ' The first band places the centre shot. Slots 20-39 and 60-79 start 16 px left of
            ' centre, and 40-59 and 80-99 start 16 px right.
            If m_Suu >= 0 And m_Suu <= 19 Then
                ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25
                ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 20
            End If
            If m_Suu >= 20 And m_Suu <= 39 Then
                ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 20
            End If
            If m_Suu >= 40 And m_Suu <= 59 Then
                ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 20
            End If
            If m_Suu >= 60 And m_Suu <= 79 Then
                ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 20
            End If
            If m_Suu >= 80 And m_Suu <= 99 Then
                ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 20
            End If

            ' Velocities, turn values and the counter are all zeroed on reuse, so nothing from the
            ' slot's previous flight carries over.
            ch_Jiki1_1_Shot1_1_Dx(m_Suu) = 0
            ch_Jiki1_1_Shot1_1_Dy(m_Suu) = 0
            ch_Jiki1_1_Shot1_1_Drt(m_Suu) = 0
            ' The angle is set to 270°, the same for every band. Only the start position differs
            ' between the bands.
            ch_Jiki1_1_Shot1_1_Dr(m_Suu) = 4.71238898038469 '270 * DegToRad
            ch_Jiki1_1_Shot1_1_Drt2(m_Suu) = 0
            ch_Jiki1_1_Shot1_1_Dr2(m_Suu) = 0
            ' Stf is set to 1 and the slot is marked active last, after all of its fields are in
            ' place.
            ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1
            ch_Jiki1_1_Shot1_1_Acnt(m_Suu) = 0
            ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1
        End If
    End Sub

    ''' <summary>
    ''' Fires group Jst001 when the cycle step Py_St equals 1 + 3 × Jst001. It requests one slot in
    ''' each of the five bands: Jst001, +20, +40, +60 and +80. For example, group 4 fires at step 13
    ''' and uses slots 4, 24, 44, 64 and 84.
    ''' </summary>
    Public Sub Set_Ptn1_Jiki_No_1_Shot1_1(ByVal Jst001 As Integer)
        If ch_Jiki1_1_Shot1_1_Py_St = 1 + Jst001 * 3 Then : PutJiki1_1Shot1_1(Jst001)
            PutJiki1_1Shot1_1(Jst001 + 20) : PutJiki1_1Shot1_1(Jst001 + 40) : PutJiki1_1Shot1_1(Jst001 + 60) : PutJiki1_1Shot1_1(Jst001 + 80)
        End If
    End Sub


    ''' <summary>
    ''' Advances the firing cycle by one step while Py_Ft is 1 and ch_Jiki1_1_Shot1_1_No is in
    ''' 1..12, and lets whichever group matches fire. The three m_Jiki_No blocks are identical, and
    ''' at most one runs per call.
    ''' </summary>
    Public Sub SetJiki1_1Shot1_1()
        If m_Jiki_No = 1 Then
            If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
                If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 12 Then
                    ' Py_St is advanced before the groups are tested. After Init it therefore
                    ' reaches 1 first, and group 0 fires on the first active call.
                    ch_Jiki1_1_Shot1_1_Py_St += 1
                    ' Groups 0..19 fire on steps 1, 4, …, 58, so groups are three calls apart.
                    ' Steps 59 and 60 fire nothing and act as a short gap before the cycle
                    ' repeats.
                    For i As Integer = 0 To 19
                        Call Set_Ptn1_Jiki_No_1_Shot1_1(i)
                    Next
                    ' When the step reaches 60 it goes back to 0, giving a 60-call cycle. If Py_Ft
                    ' is not 1 the step is not advanced, so firing pauses at its current phase and
                    ' resumes from there.
                    If ch_Jiki1_1_Shot1_1_Py_St >= 20 * 3 Then : ch_Jiki1_1_Shot1_1_Py_St = 0 : End If
                End If
            End If
        End If
        If m_Jiki_No = 2 Then
            If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
                If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 12 Then
                    ch_Jiki1_1_Shot1_1_Py_St += 1
                    For i As Integer = 0 To 19
                        Call Set_Ptn1_Jiki_No_1_Shot1_1(i)
                    Next
                    If ch_Jiki1_1_Shot1_1_Py_St >= 20 * 3 Then : ch_Jiki1_1_Shot1_1_Py_St = 0 : End If
                End If
            End If
        End If

        If m_Jiki_No = 3 Then
            If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
                If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 12 Then
                    ch_Jiki1_1_Shot1_1_Py_St += 1
                    For i As Integer = 0 To 19
                        Call Set_Ptn1_Jiki_No_1_Shot1_1(i)
                    Next
                    If ch_Jiki1_1_Shot1_1_Py_St >= 20 * 3 Then : ch_Jiki1_1_Shot1_1_Py_St = 0 : End If
                End If
            End If
        End If

    End Sub

End Class
