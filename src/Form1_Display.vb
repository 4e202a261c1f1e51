' Draws the game's overlays onto a work bitmap that the caller passes in. There are two
' tick-driven banners, a stage-number banner and a game-start banner, a gauge panel, and a
' remaining-ship counter. Every routine reads shared Form state (m_GameTime, m_Back_No, m_Jiki_No,
' WG, Field_Width, Field_Height and the various counters) and adds WG to every x coordinate, so WG
' shifts the whole overlay sideways. Each routine opens its own Graphics on CanvasWork, draws, and
' disposes it, so the order the caller uses decides which overlay ends up on top.
' Display_Gage1_1_1 delegates its dial panel to Display_Ptn_Gage1_1_1, and DisplayJikiSuu1_1_1
' delegates its text form to Display_Ptn_JikiSuu1_1_1.
Imports System.Drawing.Graphics
Imports System.Drawing.Imaging
Imports Microsoft.Win32
Imports System.Runtime.InteropServices


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '「Form1(全体管理)」部 Form1 上で使う変数の定義

    '
    '

    '

    'ステージ番号(1)表示(1)（ステージ前半）
    Public Sub DisplayStageNo1_1_1(ByVal CanvasWork As Bitmap)
        ' m_Back_No picks the 80-pixel row of the source strip at y = 80*(m_Back_No-1). For
        ' example, m_Back_No 3 reads rows 160 to 239. For any value outside 1 to 4, nothing is
        ' drawn.
        If m_Back_No >= 1 And m_Back_No <= 4 Then   'ステージ番号１～４
            ' The banner runs in three phases. Ticks 461-500 grow it around the fixed point
            ' (320+WG, 360), 501-570 hold it centred on Field_Width×Field_Height, and 571-610 shrink it. At tick
            ' 481 the grow phase draws 120×40 with its top-left at (260+WG, 340).
            If m_GameTime >= 461 And m_GameTime <= 500 Then
                ' The tick windows do not overlap, so at most one phase draws per call, and each
                ' phase creates and releases its own Graphics.
                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                'ビットマップの一部を描画
                g.DrawImage(PicStageNo1_1.Image, _
                New Rectangle(New Point(320 + WG - 3 * (m_GameTime - 461), 360 - (m_GameTime - 461)), New Size(3 * 2 * (m_GameTime - 461), 2 * (m_GameTime - 461))), _
                New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
                g.Dispose()
            End If
            ' The hold phase draws the cell 1:1 with its centre at (Field_Width/2+WG,
            ' Field_Height/2). The grow phase's fixed point (320+WG, 360) matches that centre when
            ' Field_Width is 640 and Field_Height is 720. CInt rounds a .5 half-pixel to the even
            ' integer.
            If m_GameTime >= 501 And m_GameTime <= 570 Then
                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                'ビットマップの一部を描画
                g.DrawImage(PicStageNo1_1.Image, _
                New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG), CInt((Field_Height - 80) / 2)), New Size(240, 80)), _
                New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
                g.Dispose()
            End If
            ' Each tick moves the top-left 3 right and 1 down while width drops by 6 and height by
            ' 2, so the banner shrinks about its centre. At tick 610 it is 6×2 and has not quite
            ' vanished.
            If m_GameTime >= 571 And m_GameTime <= 610 Then
                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                'ビットマップの一部を描画
                g.DrawImage(PicStageNo1_1.Image, _
                New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG + 3 * (m_GameTime - 571)), CInt((Field_Height - 80) / 2 + (m_GameTime - 571))), New Size(240 - 3 * 2 * (m_GameTime - 571), 80 - 2 * (m_GameTime - 571))), _
                New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
                g.Dispose()
            End If
        End If
    End Sub

    'ゲームスタート1_1(1)表示1（ステージ前半）
    Public Sub DisplayGameStart1_1_1(ByVal CanvasWork As Bitmap)
        ' Always draws the same 240×80 cell at (0,0), whatever the stage number, but only for
        ' m_Back_No 1 to 4. The phases are grow 210-249, hold 250-299, spin 300-359, hold 360-399
        ' and shrink 400-439. All of these end before the stage-number banner starts at tick 461.
        If m_Back_No >= 1 And m_Back_No <= 4 Then   'ゲームスタート1_1(1)～4
            ' The grow anchor is (Field_Width/2+WG, Field_Height/2), which is exactly the hold
            ' centre, so growth ends where the hold begins. At tick 249 the size is 234×78.
            If m_GameTime >= 210 And m_GameTime <= 249 Then
                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                'ビットマップの一部を描画
                g.DrawImage(PicGameStart1_1.Image, _
                New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG + 120 - 3 * (m_GameTime - 210)), CInt((Field_Height - 80) / 2 + 40 - (m_GameTime - 210))), New Size(3 * 2 * (m_GameTime - 210), 2 * (m_GameTime - 210))), _
                New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
                g.Dispose()
            End If
            If m_GameTime >= 250 And m_GameTime <= 299 Then
                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                'ビットマップの一部を描画
                g.DrawImage(PicGameStart1_1.Image, _
                New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG), CInt((Field_Height - 80) / 2)), New Size(240, 80)), _
                New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
                g.Dispose()
            End If
            ' Spins 6 degrees per tick over 60 ticks, from 0 to 354 degrees, so the banner is
            ' almost upright again when the plain hold resumes at tick 360.
            If m_GameTime >= 300 And m_GameTime <= 359 Then
                Dim g As Graphics
                'ビットマップの一部を描画
                Dim matrix As New System.Drawing.Drawing2D.Matrix
                ' The pivot is the canvas centre, which is also the banner centre, so the banner
                ' turns in place rather than orbiting.
                matrix.RotateAt(6 * (m_GameTime - 300), New Point(CInt(Field_Width / 2 + WG), CInt(Field_Height / 2)))
                g = Graphics.FromImage(CanvasWork)
                ' The transform must be set before DrawImage so that the unrotated destination
                ' rectangle is rotated as it is drawn. Drawing first would leave the banner flat.
                g.Transform = matrix
                g.DrawImage(PicGameStart1_1.Image, _
                New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG), CInt((Field_Height - 80) / 2)), New Size(240, 80)), _
                New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
                matrix.Dispose()
                g.Dispose()
            End If
            ' Draws the same as the 250-299 hold. It is a separate window so that the spin phase
            ' sits between the two holds.
            If m_GameTime >= 360 And m_GameTime <= 399 Then
                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                'ビットマップの一部を描画
                g.DrawImage(PicGameStart1_1.Image, _
                New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG), CInt((Field_Height - 80) / 2)), New Size(240, 80)), _
                New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
                g.Dispose()
            End If
            ' Mirrors the grow phase by shrinking 6×2 per tick about the centre. At tick 439 the
            ' size is 6×2.
            If m_GameTime >= 400 And m_GameTime <= 439 Then
                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                'ビットマップの一部を描画
                g.DrawImage(PicGameStart1_1.Image, _
                New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG + 3 * (m_GameTime - 400)), CInt((Field_Height - 80) / 2 + (m_GameTime - 400))), New Size(240 - 3 * 2 * (m_GameTime - 400), 80 - 2 * (m_GameTime - 400))), _
                New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
                g.Dispose()
            End If
        End If
    End Sub

    '自機ゲージ表示(1) 1つ該当タイプ
    Public Sub Display_Ptn_Gage1_1_1(ByVal CanvasWork As Bitmap, ByVal Cl1 As Color)
        ' Draws the dial, life bar and game-time bar in colour Cl1. Pos_Y pushes the whole panel
        ' 20 pixels down.
        Using g As Graphics = Graphics.FromImage(CanvasWork)
        '////////////////////////////////////////////////////////////////////////////
        Dim Pos_Y As Integer = 20
        '
        Dim g1 As Pen = New Pen(Cl1, 2)
        ' The 110 and 100 thin rings and the 80 thick ring all share the centre (70+WG, 80+Pos_Y).
        ' For example, 15+110/2 = 70 and 25+110/2 = 80.
        g.DrawEllipse(g1, 15 + WG, 25 + Pos_Y, 110, 110)
        g.DrawEllipse(g1, 20 + WG, 30 + Pos_Y, 100, 100)
        Dim g2 As Pen = New Pen(Cl1, 10)
        g.DrawEllipse(g2, 30 + WG, 40 + Pos_Y, 80, 80)
        ' The needle is 50 long and starts at angle 1.5π, which points up because screen y grows
        ' downward. It turns clockwise 3.6 degrees per ch_Jiki1_1_BonBon_Cnt, so a count of 25
        ' points it right and 100 brings it back to the top.
        g.DrawLine(g1, 70 + WG, 80 + Pos_Y, CInt(70 + WG + 50 * Math.Cos(1.5 * Math.PI + 3.6 * ch_Jiki1_1_BonBon_Cnt * Math.PI / 180)), CInt(80 + Pos_Y + 50 * Math.Sin(1.5 * Math.PI + 3.6 * ch_Jiki1_1_BonBon_Cnt * Math.PI / 180)))
        '
        'JIKI LIFE
        Dim f11 As New Font("Geneva", 12, FontStyle.Bold)
        Dim sb11 As New SolidBrush(Cl1)
        Dim pt11 As New Point(130 + WG, 50 + Pos_Y)
        g.DrawString("JIKI LIFE", f11, sb11, pt11)
        'JIKI LIFE
        Dim g0 As Pen = New Pen(Color.DarkOrange, 16)
        ' The orange track is 120 long. The coloured overlay ends at 250+WG-1.2*count, so it
        ' shrinks as the count rises: count 20 gives 96 px and count 100 gives zero length.
        g.DrawLine(g0, 130 + WG, 80 + Pos_Y, 130 + WG + 120, 80 + Pos_Y)
        Dim g01 As Pen = New Pen(Cl1, 16)
        g.DrawLine(g01, 130 + WG, 80 + Pos_Y, CInt(130 + WG + 120 - 1.2 * ch_Jiki1_1_BonBon_Cnt), 80 + Pos_Y)
        'GAME TIME
        Dim f13 As New Font("Geneva", 12, FontStyle.Bold)
        Dim sb13 As New SolidBrush(Cl1)
        Dim pt13 As New Point(330 + WG, 50 + Pos_Y)
        g.DrawString("GAME TIME", f13, sb13, pt13)
        'GAME TIME
        Dim g00 As Pen = New Pen(Color.DarkOrange, 12)
        ' The orange track runs from 320+WG to 550+WG, starting 10 px left of where the progress
        ' line starts.
        g.DrawLine(g00, 320 + WG, 80 + Pos_Y, 330 + WG + 220, 80 + Pos_Y)
        Dim g001 As Pen = New Pen(Cl1, 4)
        ' Progress grows 0.03 px per tick, so tick 1000 gives 30 px. CInt rounds the end point.
        g.DrawLine(g001, 330 + WG, 80 + Pos_Y, CInt(330 + WG + 0.03 * m_GameTime), 80 + Pos_Y)
        'PROCESS
        Dim f14 As New Font("Geneva", 10, FontStyle.Bold)
        Dim sb14 As New SolidBrush(Cl1)
        Dim pt14 As New Point(330 + WG, 90 + Pos_Y)
        g.DrawString("PROCESS", f14, sb14, pt14)
        ' The Using block only releases g, so every pen, font and brush is disposed by hand here.
        g1.Dispose() : g2.Dispose() : g0.Dispose() : g01.Dispose() : g00.Dispose() : g001.Dispose()
        f11.Dispose() : sb11.Dispose() : f13.Dispose() : sb13.Dispose() : f14.Dispose() : sb14.Dispose()
        End Using
    End Sub

    '自機ゲージ表示(1)
    Public Sub Display_Gage1_1_1(ByVal CanvasWork As Bitmap)
        '////////////////////////////////////////////////////////////////////////////
        If m_GameTime < 201 Then Exit Sub
        ' Nothing is drawn before tick 201 or unless m_Gage_On is 1. The Exit Sub above returns
        ' before any Graphics is opened.
        Using g As Graphics = Graphics.FromImage(CanvasWork)
        '
        If m_Gage_On = 1 Then
            ' Ship numbers 1, 2 and 3 give yellow, orange-red and cyan panels. Any other value
            ' skips the dial panel, but the lower bars below are still drawn. The helper opens its
            ' own Graphics on the same bitmap while g is still open.
            If m_Jiki_No = 1 Then Display_Ptn_Gage1_1_1(CanvasWork, Color.Yellow)
            If m_Jiki_No = 2 Then Display_Ptn_Gage1_1_1(CanvasWork, Color.OrangeRed)
            If m_Jiki_No = 3 Then Display_Ptn_Gage1_1_1(CanvasWork, Color.Cyan)
            'SHOT
            Dim f1 As New Font("Geneva", 10, FontStyle.Bold)
            Dim sb1 As New SolidBrush(Color.Yellow)
            Dim pt1 As New Point(20 + WG, Field_Height - 70)
            ' Str puts a leading space before a non-negative number, so the label reads with two
            ' spaces after the colon.
            g.DrawString("SHOT : " & Str(ch_Jiki1_1_Shot1_1_Py_St), f1, sb1, pt1)
            'SHOT
            Dim g1 As Pen = New Pen(Color.Red, 16)
            g.DrawLine(g1, 20 + WG, Field_Height - 40, 20 + WG + 180, Field_Height - 40)
            Dim g11 As Pen = New Pen(Color.Yellow, 16)
            ' The red track is 180 px and the yellow overlay is 3 px per unit, so a value of 60
            ' fills it. For example, 20 gives 60 px.
            g.DrawLine(g11, 20 + WG, Field_Height - 40, 20 + WG + 3 * ch_Jiki1_1_Shot1_1_Py_St, Field_Height - 40)
            'BladeCircle
            Dim f2 As New Font("Geneva", 10, FontStyle.Bold)
            Dim sb2 As New SolidBrush(Color.Yellow)
            Dim pt2 As New Point(240 + WG, Field_Height - 70)
            g.DrawString("BladeCircle : " & Str(ch_Jiki1_1_BonBon_Cnt), f2, sb2, pt2)
            'BladeCircle
            Dim g2 As Pen = New Pen(Color.Magenta, 16)
            g.DrawLine(g2, 240 + WG, Field_Height - 40, 240 + WG + 120, Field_Height - 40)
            Dim g21 As Pen = New Pen(Color.Yellow, 16)
            ' A count of 0 to 10 grows the bar 12 px per step up to 120. A count of 11 to 20
            ' shrinks it from 120 at 11 down to 12 at 20, so 15 gives 120-48 = 72 px. Outside 0 to
            ' 20, only the magenta track shows.
            If ch_Jiki1_1_BonBon_Cnt >= 0 And ch_Jiki1_1_BonBon_Cnt <= 10 Then
                g.DrawLine(g21, 240 + WG, Field_Height - 40, 240 + WG + 12 * ch_Jiki1_1_BonBon_Cnt, Field_Height - 40)
            End If
            If ch_Jiki1_1_BonBon_Cnt >= 11 And ch_Jiki1_1_BonBon_Cnt <= 20 Then
                g.DrawLine(g21, 240 + WG, Field_Height - 40, 240 + WG + 120 - 12 * (ch_Jiki1_1_BonBon_Cnt - 11), Field_Height - 40)
            End If

            'BAKUHATSU
            Dim f3 As New Font("Geneva", 12, FontStyle.Bold)
            Dim sb3 As New SolidBrush(Color.Yellow)
            Dim pt3 As New Point(410 + WG, Field_Height - 70)
            'BAKUHATSU
            Dim g3 As Pen = New Pen(Color.Red, 24)
            ' The 200 px red track runs from 410 to 610. The magenta bars start at 420 and reach
            ' at most 18*10 = 180 px, ending at 600, so they stay 10 px inside the track.
            g.DrawLine(g3, 410 + WG, Field_Height - 40, 410 + WG + 200, Field_Height - 40)
            Dim g4 As Pen = New Pen(Color.Magenta, 16)
            ' The loop covers every index from 0 through ch_Teki1_1_MAX inclusive. Every enemy's
            ' bar starts at the same origin, so the visible length is the longest one. The label
            ' is redrawn at the same point on each pass. If ch_Teki1_1_MAX is negative, neither
            ' the label nor any bar is drawn.
            For i As Integer = 0 To ch_Teki1_1_MAX
                g.DrawString("BAKUHATU", f3, sb3, pt3)
                ' Same rise-then-fall shape as the BladeCircle bar but 18 px per step. For
                ' example, a count of 13 gives 180-36 = 144 px.
                If ch_Teki1_1_BonBon_Cnt(i) >= 0 And ch_Teki1_1_BonBon_Cnt(i) <= 10 Then
                    g.DrawLine(g4, 420 + WG, Field_Height - 40, 420 + WG + 18 * ch_Teki1_1_BonBon_Cnt(i), Field_Height - 40)
                End If
                If ch_Teki1_1_BonBon_Cnt(i) >= 11 And ch_Teki1_1_BonBon_Cnt(i) <= 20 Then
                    g.DrawLine(g4, 420 + WG, Field_Height - 40, 420 + WG + 180 - 18 * (ch_Teki1_1_BonBon_Cnt(i) - 11), Field_Height - 40)
                End If
            Next i
            ' Only g is covered by the Using block, so these pens, fonts and brushes are released
            ' by hand.
            f1.Dispose() : sb1.Dispose() : g1.Dispose() : g11.Dispose() : f2.Dispose() : sb2.Dispose()
            g2.Dispose() : g21.Dispose() : f3.Dispose() : sb3.Dispose() : g3.Dispose() : g4.Dispose()
        End If
        End Using
    End Sub

    '自機数表示(1)　_1
    Public Sub Display_Ptn_JikiSuu1_1_1(ByVal CanvasWork As Bitmap)
        ' Text form of the remaining-ship count, in a size-6 font tinted by m_Jiki_No. For any
        ' value other than 1, 2 or 3 it draws nothing.
        Using g As Graphics = Graphics.FromImage(CanvasWork)
        If m_Jiki_No = 1 Then '
            Dim f6 As New Font("Geneva", 6, FontStyle.Bold)
            Dim sb6 As New SolidBrush(Color.Yellow)
            Dim pt6 As New Point(52 + WG, 24)
            ' For m_Jiki_Suu 12, Str gives " 12", so the text reads "JIKI SUU : ▲ *  12".
            g.DrawString("JIKI SUU : ▲ * " & Str(m_Jiki_Suu), f6, sb6, pt6)
            f6.Dispose() : sb6.Dispose()
        End If
        If m_Jiki_No = 2 Then '
            Dim f6 As New Font("Geneva", 6, FontStyle.Bold)
            Dim sb6 As New SolidBrush(Color.OrangeRed)
            Dim pt6 As New Point(52 + WG, 24)
            g.DrawString("JIKI SUU : ▲ * " & Str(m_Jiki_Suu), f6, sb6, pt6)
            f6.Dispose() : sb6.Dispose()
        End If
        If m_Jiki_No = 3 Then '
            Dim f6 As New Font("Geneva", 6, FontStyle.Bold)
            Dim sb6 As New SolidBrush(Color.Cyan)
            Dim pt6 As New Point(52 + WG, 24)
            g.DrawString("JIKI SUU : ▲ * " & Str(m_Jiki_Suu), f6, sb6, pt6)
            f6.Dispose() : sb6.Dispose()
        End If
        End Using
    End Sub

    '自機数表示(1) 
    Public Sub DisplayJikiSuu1_1_1(ByVal CanvasWork As Bitmap)
        ' Draws only when m_Jiki_Suu_Gage_On is 1, m_Back_No is 1 to 5 (one stage more than the
        ' banners allow) and the tick is at least 201. The Using block still releases g when the
        ' early Exit Sub fires.
        Using g As Graphics = Graphics.FromImage(CanvasWork)
        If m_Jiki_Suu_Gage_On = 1 Then  '0 表示しない  1 表示する
            If m_Back_No >= 1 And m_Back_No <= 5 Then
                If m_GameTime < 201 Then Exit Sub
                ' Counts from 7 to 200 switch to text from the helper, counts from 1 to 6 draw
                ' that many icons, and 0 shows only the label. Counts above 200 or below 0 draw
                ' nothing.
                If m_Jiki_Suu >= 7 And m_Jiki_Suu <= 200 Then
                    Display_Ptn_JikiSuu1_1_1(CanvasWork)
                End If
                ' Each icon is the 16×16 cell at x = 16*(m_Jiki_No-1) of PicJikiSuu123, so it
                ' matches the selected ship. Icons are placed 20 px apart from 100+WG along y =
                ' 20, so six icons end at 200+WG.
                If m_Jiki_Suu = 6 Then '
                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g1.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(100 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g2.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(120 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g3.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(140 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g4.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(160 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g5 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g5.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(180 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g6 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g6.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(200 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    ' Each icon used its own Graphics on the canvas, so each one is released here.
                    g1.Dispose()
                    g2.Dispose()
                    g3.Dispose()
                    g4.Dispose()
                    g5.Dispose()
                    g6.Dispose()
                End If
                ' Same layout with five icons ending at 180+WG. Each lower count drops the
                ' rightmost icon, leaving the rest in place.
                If m_Jiki_Suu = 5 Then '
                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g1.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(100 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g2.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(120 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g3.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(140 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g4.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(160 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g5 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g5.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(180 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    g1.Dispose()
                    g2.Dispose()
                    g3.Dispose()
                    g4.Dispose()
                    g5.Dispose()
                End If
                ' Four icons ending at 160+WG.
                If m_Jiki_Suu = 4 Then '
                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g1.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(100 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g2.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(120 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g3.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(140 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g4 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g4.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(160 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    g1.Dispose()
                    g2.Dispose()
                    g3.Dispose()
                    g4.Dispose()
                End If
                ' Three icons ending at 140+WG.
                If m_Jiki_Suu = 3 Then '
                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g1.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(100 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g2.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(120 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g3 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g3.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(140 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    g1.Dispose()
                    g2.Dispose()
                    g3.Dispose()
                End If
                ' Two icons at 100+WG and 120+WG.
                If m_Jiki_Suu = 2 Then '
                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g1.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(100 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    '
                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g2.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(120 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    g1.Dispose()
                    g2.Dispose()
                End If
                ' A single icon at 100+WG.
                If m_Jiki_Suu = 1 Then '
                    Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                    'ビットマップの一部を描画
                    g1.DrawImage(PicJikiSuu123.Image, _
                    New Rectangle(New Point(100 + WG, 20), New Size(16, 16)), _
                    New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    g1.Dispose()
                End If
                ' The label has no number for 0 to 6, because the icons stand in for the count.
                ' For 7 to 200 the helper already drew a label with the count, so the two labels
                ' are never drawn together.
                If m_Jiki_No = 1 Then '
                    Dim f6 As New Font("Geneva", 6, FontStyle.Bold)
                    Dim sb6 As New SolidBrush(Color.Yellow)
                    Dim pt6 As New Point(52 + WG, 24)
                    ' A count of 0 still shows the bare label, with an empty space where the icons
                    ' would be.
                    If m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6 Then
                        g.DrawString("JIKI SUU : ", f6, sb6, pt6)
                    End If
                    f6.Dispose() : sb6.Dispose()
                End If
                ' Same label as above in orange-red for ship 2.
                If m_Jiki_No = 2 Then '
                    Dim f6 As New Font("Geneva", 6, FontStyle.Bold)
                    Dim sb6 As New SolidBrush(Color.OrangeRed)
                    Dim pt6 As New Point(52 + WG, 24)
                    If m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6 Then
                        g.DrawString("JIKI SUU : ", f6, sb6, pt6)
                    End If
                    f6.Dispose() : sb6.Dispose()
                End If
                ' Same label in cyan for ship 3. For any other m_Jiki_No no label is drawn,
                ' although the icon cell offset is still computed from it.
                If m_Jiki_No = 3 Then '
                    Dim f6 As New Font("Geneva", 6, FontStyle.Bold)
                    Dim sb6 As New SolidBrush(Color.Cyan)
                    Dim pt6 As New Point(52 + WG, 24)
                    If m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6 Then
                        g.DrawString("JIKI SUU : ", f6, sb6, pt6)
                    End If
                    f6.Dispose() : sb6.Dispose()
                End If
            End If
        End If
        End Using
    End Sub


End Class
