' Draws timed banner, score-ranking and game-over overlays straight onto the work bitmap
' CanvasWork, with each routine choosing what to draw from the shared frame counter m_GameTime, or
' from ch_GameOver_Scnt for game over. Most banners follow one pattern: grow from the centre,
' hold, spin or slide, hold, then shrink over fixed frame windows. DrawScoreRanking1_1_1 lays out
' twelve score rows, then calls DisplayPtnLayerImage1_1_1 for a sliding picture picked by
' m_Jiki_No and Draw_Text_2dCg1_1_1 for a run of rotating text images at staggered start frames.
' DisplayGameOver1_1_1 advances its own counter on each call while ch_Jiki1_1_Active is at least
' 2. The drawing routine it calls resets that counter and the related state at frame 181. Every
' horizontal position is offset by WG, and later calls paint over earlier ones on the same bitmap.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Slides a 360x800 region (the top-left of Img) horizontally over frames 201 to 1600, and
    ''' draws nothing outside that range. Call the hold x position H = (Field_Width - 360) / 2 + WG
    ''' + 200. The image enters from the right, holds at H, then leaves to the left. The y position
    ''' stays fixed at 200 below vertical centre.
    ''' </summary>
    Sub DisplayPtnLayerImage1_1_1(ByVal CanvasWork As Bitmap, ByVal Img As Image) 'ペラップ矢印No5_06
        Using g As Graphics = Graphics.FromImage(CanvasWork)

        ' Slide in at 2 px per frame. At frame 201 x is H + 400, at frame 300 it is H + 202, and
        ' at frame 400 it is H + 2, so the next window picks up with no visible jump.
        If (m_GameTime >= 201 And m_GameTime <= 400) Then
            g _
               .DrawImage(Img, New Rectangle(New Point(CInt((Field_Width - 360) / 2 + WG + 200 + 400 - 2 * (m_GameTime - 201)), CInt((Field_Height - 800) / 2 + 200)), New Size(360, 800)), New Rectangle(New Point(0, 0), New Size(360, 800)), GraphicsUnit.Pixel)
        End If

        ' Hold at H for 800 frames.
        If (m_GameTime >= 401 And m_GameTime <= 1200) Then
            g _
               .DrawImage(Img, New Rectangle(New Point(CInt((Field_Width - 360) / 2 + WG + 200), CInt((Field_Height - 800) / 2 + 200)), New Size(360, 800)), New Rectangle(New Point(0, 0), New Size(360, 800)), GraphicsUnit.Pixel)
        End If

        ' Slide out at 2 px per frame from H. At frame 1600 x is H - 798.
        If (m_GameTime >= 1201 And m_GameTime <= 1600) Then
            g _
               .DrawImage(Img, New Rectangle(New Point(CInt((Field_Width - 360) / 2 + WG + 200 - 2 * (m_GameTime - 1201)), CInt((Field_Height - 800) / 2 + 200)), New Size(360, 800)), New Rectangle(New Point(0, 0), New Size(360, 800)), GraphicsUnit.Pixel)
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Draws the score-ranking page only when m_Back_No is 5 and m_GameTime is within 200..5800.
    ''' Each element has its own visible window. Every window start adds ScR_TimeLag, and every
    ''' window end also subtracts ScR_Time.
    ''' </summary>
    Sub DrawScoreRanking1_1_1(ByVal CanvasWork As Bitmap)
        Using g As Graphics = Graphics.FromImage(CanvasWork)

        If (m_Back_No = 5) Then

            If (m_GameTime >= 200 And m_GameTime <= 5800) Then


                Dim ScR_Time As Integer

                ' Each row's end frame is reduced by this value. With 400 the title is shown from
                ' frame 221 to 720. A larger value hides every row sooner and a smaller one keeps
                ' them longer. Start frames do not depend on it.
                ScR_Time = 400 'スコアランキング表示期間調整用　400で下限の素の期間に


                Dim ScR_TimeLag As Integer
                ' Added to every start and end frame, so changing it shifts the whole ranking page
                ' in time without changing how long any row stays up.
                ScR_TimeLag = 0

                Dim ScR_XPos_A As Integer
                ScR_XPos_A = 100 + WG
                Dim ScR_YPos_A As Integer
                ScR_YPos_A = 60

                Dim myBrush120 As System.Drawing.SolidBrush
                Dim my_Font120 As New Font("Geneva", 10, FontStyle.Bold)
                myBrush120 = New System.Drawing.SolidBrush(Color.Yellow)
                Dim myPoint120 As System.Drawing.Point
                ' The title sits 95 px right of the row origin (WG + 195, 60).
                myPoint120 = New Point(ScR_XPos_A + 110 - 15, ScR_YPos_A)

                If (m_GameTime >= 211 + ScR_TimeLag And m_GameTime <= 220 + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 221 + ScR_TimeLag And m_GameTime <= 1120 - ScR_Time + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 1121 + ScR_TimeLag - ScR_Time And m_GameTime <= 1130 - ScR_Time + ScR_TimeLag) Then
                End If

                ' With ScR_Time 400 and ScR_TimeLag 0, the title is visible from frame 221 to 720.
                If (m_GameTime >= 221 + ScR_TimeLag And m_GameTime <= 1120 - ScR_Time + ScR_TimeLag) Then
                    g _
                    .DrawString("SCORE RANKING", my_Font120, myBrush120, myPoint120)
                End If

                Dim myBrush146 As System.Drawing.SolidBrush
                Dim my_Font146 As New Font("Geneva", 8, FontStyle.Bold)
                Dim my_Font147 As New Font("Geneva", 20, FontStyle.Bold)
                myBrush146 = New System.Drawing.SolidBrush(Color.Cyan)
                Dim myPoint146 As System.Drawing.Point
                Dim myPoint147 As System.Drawing.Point
                Dim myPoint148 As System.Drawing.Point
                Dim myPoint149 As System.Drawing.Point
                Dim myPoint150 As System.Drawing.Point
                Dim myPoint151 As System.Drawing.Point
                Dim myPoint152 As System.Drawing.Point
                Dim myPoint153 As System.Drawing.Point
                Dim myPoint154 As System.Drawing.Point
                Dim myPoint155 As System.Drawing.Point
                Dim myPoint156 As System.Drawing.Point
                Dim myPoint157 As System.Drawing.Point


                ' Row k is placed at (WG + 120 + 5k, 60 + 50k), giving a slight diagonal. Row 1 is
                ' at (WG + 125, 110) and row 12 at (WG + 180, 660).
                myPoint146 = New Point(ScR_XPos_A + 20 + (1 * 5), ScR_YPos_A + (1 * 50)) 'S1 
                myPoint147 = New Point(ScR_XPos_A + 20 + (2 * 5), ScR_YPos_A + (2 * 50))
                myPoint148 = New Point(ScR_XPos_A + 20 + (3 * 5), ScR_YPos_A + (3 * 50))
                myPoint149 = New Point(ScR_XPos_A + 20 + (4 * 5), ScR_YPos_A + (4 * 50))
                myPoint150 = New Point(ScR_XPos_A + 20 + (5 * 5), ScR_YPos_A + (5 * 50))
                myPoint151 = New Point(ScR_XPos_A + 20 + (6 * 5), ScR_YPos_A + (6 * 50))
                myPoint152 = New Point(ScR_XPos_A + 20 + (7 * 5), ScR_YPos_A + (7 * 50))
                myPoint153 = New Point(ScR_XPos_A + 20 + (8 * 5), ScR_YPos_A + (8 * 50))
                myPoint154 = New Point(ScR_XPos_A + 20 + (9 * 5), ScR_YPos_A + (9 * 50))
                myPoint155 = New Point(ScR_XPos_A + 20 + (10 * 5), ScR_YPos_A + (10 * 50))
                myPoint156 = New Point(ScR_XPos_A + 20 + (11 * 5), ScR_YPos_A + (11 * 50))
                myPoint157 = New Point(ScR_XPos_A + 20 + (12 * 5), ScR_YPos_A + (12 * 50))

                If (m_GameTime >= 231 + ScR_TimeLag And m_GameTime <= 240 + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 241 + ScR_TimeLag And m_GameTime <= 1110 - ScR_Time + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 1111 - ScR_Time + ScR_TimeLag And m_GameTime <= 1120 - ScR_Time + ScR_TimeLag) Then
                End If

                ' Row 1 shows m_Score itself for frames 241..710. Str puts a leading space before
                ' non-negative numbers and a minus sign before negative ones.
                If (m_GameTime >= 241 + ScR_TimeLag And m_GameTime <= 1110 - ScR_Time + ScR_TimeLag) Then
                    g _
               .DrawString("SC_NO_01 : " + Str(m_Score), my_Font146, myBrush146, myPoint146)
                End If


                If (m_GameTime >= 251 + ScR_TimeLag And m_GameTime <= 260 + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 261 + ScR_TimeLag And m_GameTime <= 1100 - ScR_Time + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 1101 - ScR_Time + ScR_TimeLag And m_GameTime <= 1110 - ScR_Time + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 261 + ScR_TimeLag And m_GameTime <= 1100 - ScR_Time + ScR_TimeLag) Then
                    ' Row k shows m_Score - 322 × (k - 1), where 64 * 5 + 2 = 322. For example,
                    ' with m_Score 5000, row 2 shows 4678 and row 12 shows 1458. If m_Score is
                    ' below 322 × (k - 1), the row prints a negative number.
                    g _
               .DrawString("SC_NO_02 : " + Str(m_Score - (64 * 5 + 2)), my_Font146, myBrush146, myPoint147)
                End If

                If (m_GameTime >= 271 + ScR_TimeLag And m_GameTime <= 280 + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 281 + ScR_TimeLag And m_GameTime <= 1090 - ScR_Time + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 1091 - ScR_Time + ScR_TimeLag And m_GameTime <= 1100 - ScR_Time + ScR_TimeLag) Then
                End If

                ' Row start frames step by 20 (241, 261, 281, …) and end frames step back by 10
                ' (710, 700, 690, …). Rows therefore appear top to bottom and vanish bottom to
                ' top.
                If (m_GameTime >= 281 + ScR_TimeLag And m_GameTime <= 1090 - ScR_Time + ScR_TimeLag) Then
                    g _
               .DrawString("SC_NO_03 : " + Str(m_Score - (64 * 5 + 2) * 2), my_Font146, myBrush146, myPoint148)
                End If

                If (m_GameTime >= 291 + ScR_TimeLag And m_GameTime <= 300 + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 301 + ScR_TimeLag And m_GameTime <= 1080 - ScR_Time + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 1081 - ScR_Time + ScR_TimeLag And m_GameTime <= 1090 - ScR_Time + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 301 + ScR_TimeLag And m_GameTime <= 1080 - ScR_Time + ScR_TimeLag) Then
                    g _
               .DrawString("SC_NO_04 : " + Str(m_Score - (64 * 5 + 2) * 3), my_Font146, myBrush146, myPoint149)
                End If

                If (m_GameTime >= 311 + ScR_TimeLag And m_GameTime <= 320 + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 321 + ScR_TimeLag And m_GameTime <= 1070 - ScR_Time + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 1071 - ScR_Time + ScR_TimeLag And m_GameTime <= 1080 - ScR_Time + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 321 + ScR_TimeLag And m_GameTime <= 1070 - ScR_Time + ScR_TimeLag) Then
                    g _
               .DrawString("SC_NO_05 : " + Str(m_Score - (64 * 5 + 2) * 4), my_Font146, myBrush146, myPoint150)
                End If

                If (m_GameTime >= 331 + ScR_TimeLag And m_GameTime <= 340 + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 341 + ScR_TimeLag And m_GameTime <= 1060 - ScR_Time + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 1061 - ScR_Time + ScR_TimeLag And m_GameTime <= 1070 - ScR_Time + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 341 + ScR_TimeLag And m_GameTime <= 1060 - ScR_Time + ScR_TimeLag) Then
                    g _
               .DrawString("SC_NO_06 : " + Str(m_Score - (64 * 5 + 2) * 5), my_Font146, myBrush146, myPoint151)
                End If

                If (m_GameTime >= 351 + ScR_TimeLag And m_GameTime <= 360 + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 361 + ScR_TimeLag And m_GameTime <= 1050 - ScR_Time + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 1051 - ScR_Time + ScR_TimeLag And m_GameTime <= 1060 - ScR_Time + ScR_TimeLag) Then
                End If

                If (m_GameTime >= 361 + ScR_TimeLag And m_GameTime <= 1050 - ScR_Time + ScR_TimeLag) Then
                    g _
               .DrawString("SC_NO_07 : " + Str(m_Score - (64 * 5 + 2) * 6), my_Font146, myBrush146, myPoint152)
                End If

                ' Rows 8 to 12 keep the same 20-frame stagger: they start at 381, 401, 421, 441
                ' and 461.
                If (m_GameTime >= 381 + ScR_TimeLag And m_GameTime <= 1040 - ScR_Time + ScR_TimeLag) Then
                    g _
               .DrawString("SC_NO_08 : " + Str(m_Score - (64 * 5 + 2) * 7), my_Font146, myBrush146, myPoint153)
                End If

                If (m_GameTime >= 401 + ScR_TimeLag And m_GameTime <= 1030 - ScR_Time + ScR_TimeLag) Then
                    g _
               .DrawString("SC_NO_09 : " + Str(m_Score - (64 * 5 + 2) * 8), my_Font146, myBrush146, myPoint154)
                End If

                If (m_GameTime >= 421 + ScR_TimeLag And m_GameTime <= 1020 - ScR_Time + ScR_TimeLag) Then
                    g _
               .DrawString("SC_NO_10 : " + Str(m_Score - (64 * 5 + 2) * 9), my_Font146, myBrush146, myPoint155)
                End If


                If (m_GameTime >= 441 + ScR_TimeLag And m_GameTime <= 1010 - ScR_Time + ScR_TimeLag) Then
                    g _
               .DrawString("SC_NO_11 : " + Str(m_Score - (64 * 5 + 2) * 10), my_Font146, myBrush146, myPoint156)
                End If

                ' The last row is visible from 461 to 600, the shortest window on the page.
                If (m_GameTime >= 461 + ScR_TimeLag And m_GameTime <= 1000 - ScR_Time + ScR_TimeLag) Then
                    g _
                     .DrawString("SC_NO_12 : " + Str(m_Score - (64 * 5 + 2) * 11), my_Font146, myBrush146, myPoint157)
                End If
                ' Fonts and brushes are released here because everything below draws images only.
                my_Font120.Dispose() : myBrush120.Dispose() : my_Font146.Dispose() : my_Font147.Dispose() : myBrush146.Dispose()


                ' Only m_Jiki_No values 1, 2 and 3 select a sliding picture. Any other value draws
                ' none, while the rest of the page still runs.
                If (m_Jiki_No = 1) Then

                    Call DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14.Image)

                End If

                If (m_Jiki_No = 2) Then

                    Call DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14_02.Image)
                End If

                If (m_Jiki_No = 3) Then
                    Call DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14_03.Image)
                End If

                ' Each call owns frames offset + 1 through offset + 200. So 900 gives 901..1100
                ' and 1200 gives 1201..1400. The first six calls are spaced 300 apart, leaving a
                ' 100-frame blank between text images. The 3400 and 5300 calls fall inside the
                ' outer 200..5800 guard.
                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_AllClear_1_1.Image, 900)

                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_GoodShooter_1_1.Image, 1200)

                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_ThankYou_1_1.Image, 1500)

                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_SRSG_1_1.Image, 1800)

                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_LanraNor_1_1.Image, 2100)

                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_EnemyRoll_1_1.Image, 2400)

                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_FinalEnemy_1_1.Image, 3400)


                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_EndEnemyRoll_1_1.Image, 5300)

            End If

        End If

        End Using
    End Sub

    ''' <summary>
    ''' Scales a 400x200 game-over image about the field centre (Field_Width / 2 + WG, Field_Height
    ''' / 2), driven by ch_GameOver_Scnt. Counts 1 to 40 draw nothing.
    ''' </summary>
    Sub DisplayGameOverCG_Ptn1_1_1(ByVal CanvasWork As Bitmap, ByVal Img As Image)
        Using g As Graphics = Graphics.FromImage(CanvasWork)
        ' Grow phase with n = count - 41. The size is 10n × 5n and the top-left is the centre
        ' minus half that size. At count 80 (n = 39) the image is 390x195, one step short of full
        ' size.
        If (ch_GameOver_Scnt >= 41 And ch_GameOver_Scnt <= 80) Then 'じょじょに大
            g _
               .DrawImage(Img, New Rectangle(New Point(CInt((Field_Width - 400) / 2 + WG + 200 - (5 * (ch_GameOver_Scnt - 41))), CInt((Field_Height - 200) / 2 + 100 - (2.5 * (ch_GameOver_Scnt - 41)))), New Size(10 * (ch_GameOver_Scnt - 41), 5 * (ch_GameOver_Scnt - 41))), New Rectangle(New Point(0, 0), New Size(400, 200)), GraphicsUnit.Pixel)
        End If
        ' Full 400x200 hold for 60 counts.
        If (ch_GameOver_Scnt >= 81 And ch_GameOver_Scnt <= 140) Then
            g _
               .DrawImage(Img, New Rectangle(New Point(CInt((Field_Width - 400) / 2 + WG), CInt((Field_Height - 200) / 2)), New Size(400, 200)), New Rectangle(New Point(0, 0), New Size(400, 200)), GraphicsUnit.Pixel)
        End If

        ' Shrink phase with n = count - 141. The size is 400 - 10n by 200 - 5n, still centred. At
        ' count 180 the image is 10x5.
        If (ch_GameOver_Scnt >= 141 And ch_GameOver_Scnt <= 180) Then 'じょじょに小
            g _
               .DrawImage(Img, New Rectangle(New Point(CInt((Field_Width - 400) / 2 + WG + (5 * (ch_GameOver_Scnt - 141))), CInt((Field_Height - 200) / 2 + (2.5 * (ch_GameOver_Scnt - 141)))), New Size(400 - (10 * (ch_GameOver_Scnt - 141)), 200 - 5 * (ch_GameOver_Scnt - 141))), New Rectangle(New Point(0, 0), New Size(400, 200)), GraphicsUnit.Pixel)
        End If
        ' The frame on which the count reaches 181 draws nothing. It sets the counter back to 0,
        ' sets ch_Jiki1_1_Active to 1 and sets m_Jiki_Suu to 10. Because DisplayGameOver1_1_1 only
        ' counts while ch_Jiki1_1_Active is at least 2, this stops the sequence.
        If (ch_GameOver_Scnt >= 181) Then
            ch_GameOver_Scnt = 0
            ch_Jiki1_1_Active = 1
            m_Jiki_Suu = 10
        End If

        End Using
    End Sub


    ''' <summary>
    ''' Increments the counter before drawing, so a sequence that starts from 0 first draws with
    ''' count 1. The reset lives in DisplayGameOverCG_Ptn1_1_1, so it only happens when m_Jiki_No is
    ''' 1, 2 or 3.
    ''' </summary>
    Sub DisplayGameOver1_1_1(ByVal CanvasWork As Bitmap)
        If (ch_Jiki1_1_Active >= 2) Then
            ch_GameOver_Scnt += 1

            If (m_Jiki_No = 1) Then
                Call DisplayGameOverCG_Ptn1_1_1(CanvasWork, PicGameOver_J01.Image)

            End If

            If (m_Jiki_No = 2) Then
                Call DisplayGameOverCG_Ptn1_1_1(CanvasWork, PicGameOver_J02.Image)
            End If


            If (m_Jiki_No = 3) Then

                Call DisplayGameOverCG_Ptn1_1_1(CanvasWork, PicGameOver_J03.Image)


            End If

        End If

    End Sub
    ''' <summary>
    ''' Animates one text image over 200 frames beginning at Suu200 + 1. The image spins in while
    ''' growing, stays still, then spins back out while shrinking, always centred on (320 + WG,
    ''' 360). That centre is fixed rather than taken from Field_Width.
    ''' </summary>
    Sub Draw_Text_2dCg1_1_1(ByVal CanvasWork As Bitmap, ByVal ImageCg As Image, ByVal Suu200 As Integer)
        'タイトルペラップをゆっくり回転する
        If (m_GameTime >= 1 + (Suu200) And m_GameTime <= 36 + Suu200) Then


            ' This Graphics gets a rotation transform, so it is created separately and disposed by
            ' hand rather than shared with the unrotated drawing.
            Dim Matrix22 As New System.Drawing.Drawing2D.Matrix
            ' Rotates 10 degrees per frame with n = m_GameTime - (Suu200 + 1), running n = 0..35.
            ' At n = 35 the angle is 350 degrees.
            Matrix22.RotateAt(10 * (m_GameTime - (1 + Suu200)), New Point(320 + WG, 360))
            Dim Graphic22 As Graphics = Graphics.FromImage(CanvasWork)
            Graphic22.Transform = Matrix22
            ' The size is 6.6n × 2.2n and the top-left is shifted back by half of that, so the
            ' image grows about the rotation centre. At n = 35 it is 231x77, just under the 240x80
            ' hold size.
            Graphic22.DrawImage(ImageCg, CInt(320 + WG - (3.3 * (m_GameTime - (1 + Suu200)))), CInt((360 - (1.1 * (m_GameTime - (1 + Suu200))))), CInt(6.6 * (m_GameTime - (1 + Suu200))), CInt(2.2 * (m_GameTime - (1 + Suu200))))

            Matrix22.Dispose()
            Graphic22.Dispose()
        End If

        If (m_GameTime >= 37 + Suu200 And m_GameTime <= 163 + Suu200) Then


            ' Frames 37..163 draw at 240x80 with top-left (200 + WG, 320), which is centred on the
            ' same point used by the rotation.
            Using g As Graphics = Graphics.FromImage(CanvasWork)
            g _
                   .DrawImage(ImageCg, 200 + WG, 320, 240, 80)

            End Using
        End If

        If (m_GameTime >= 164 + Suu200 And m_GameTime <= 200 + Suu200) Then

            Dim Matrix22 As New System.Drawing.Drawing2D.Matrix
            ' Rotates backwards 10 degrees per frame for n = 0..36. At n = 36 the angle is -360
            ' degrees, back to upright.
            Matrix22.RotateAt(-10 * (m_GameTime - (164 + Suu200)), New Point(320 + WG, 360))
            Dim Graphic22 As Graphics = Graphics.FromImage(CanvasWork)
            Graphic22.Transform = Matrix22
            ' Shrinks about the same centre. At n = 36 the width is CInt(2.4) = 2 and the height
            ' is CInt(0.8) = 1.
            Graphic22.DrawImage(ImageCg, CInt(200 + WG + (3.3 * (m_GameTime - (164 + Suu200)))), CInt((320 + (1.1 * (m_GameTime - (164 + Suu200))))), CInt(240 - (6.6 * (m_GameTime - (164 + Suu200)))), CInt(80 - (2.2 * (m_GameTime - (164 + Suu200)))))

            Matrix22.Dispose()
            Graphic22.Dispose()
        End If


    End Sub

    ''' <summary>
    ''' Shows the 240x80 next-stage banner for m_Back_No 1 to 3 over frames 5410..5639, centred on
    ''' (Field_Width / 2 + WG, Field_Height / 2).
    ''' </summary>
    Sub DisplayNextStage1_1_1(ByVal CanvasWork As Bitmap)
        Using g As Graphics = Graphics.FromImage(CanvasWork)

        'NextStage
        If (m_Back_No >= 1 And m_Back_No <= 3) Then

            ' With t = time - 5410, size is 6t x 2t, centred on (Field_Width/2 + WG, Field_Height/2). At t = 39
            ' it is 234x78.
            If (m_GameTime >= 5410 And m_GameTime <= 5449) Then 'じょじょに大
                g _
                   .DrawImage(PicNextStage1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG + (120) - (3 * (m_GameTime - 5410))), CInt((Field_Height - 80) / 2 + (40) - ((m_GameTime - 5410)))), New Size((6 * (m_GameTime - 5410)), (2 * (m_GameTime - 5410)))), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
            End If

            ' Full-size hold for 50 frames.
            If (m_GameTime >= 5450 And m_GameTime <= 5499) Then
                g _
                   .DrawImage(PicNextStage1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG), CInt((Field_Height - 80) / 2)), New Size(240, 80)), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
            End If

            ' Spins 6 degrees per frame about the field centre. Over 5500..5559 the angle runs
            ' from 0 to 354 degrees. Frame 5560 shows the banner unrotated again.
            If (m_GameTime >= 5500 And m_GameTime <= 5559) Then

                ' The rotated draw needs its own Graphics so the transform does not affect the
                ' unrotated Graphics opened at the top of the method.
                Dim Matrix15 As New System.Drawing.Drawing2D.Matrix
                Matrix15.RotateAt((6 * (m_GameTime - 5500)), New Point(CInt(Field_Width / 2 + WG), CInt(Field_Height / 2)))
                Dim Graphic15 As Graphics = Graphics.FromImage(CanvasWork)
                Graphic15.Transform = Matrix15

                Graphic15.DrawImage(PicNextStage1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG), CInt((Field_Height - 80) / 2)), New Size(240, 80)), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)


                Matrix15.Dispose()
                Graphic15.Dispose()
            End If


            ' Second unrotated hold, lasting 40 frames.
            If (m_GameTime >= 5560 And m_GameTime <= 5599) Then
                g _
                   .DrawImage(PicNextStage1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG), CInt((Field_Height - 80) / 2)), New Size(240, 80)), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
            End If


            ' Shrinks by 6x2 per frame about the centre. At frame 5639 (n = 39) the banner is 6x2.
            If (m_GameTime >= 5600 And m_GameTime <= 5639) Then
                g _
                   .DrawImage(PicNextStage1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG + (3 * (m_GameTime - 5600))), CInt((Field_Height - 80) / 2 + (1 * (m_GameTime - 5600)))), New Size(240 - (6 * (m_GameTime - 5600)), 80 - (2 * (m_GameTime - 5600)))), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
            End If

        End If

        End Using
    End Sub



    ''' <summary>
    ''' Same grow, hold, spin, hold and shrink timeline as the next-stage banner, but 400 frames
    ''' earlier (5010..5239), so the two never overlap for m_Back_No 1 to 3.
    ''' </summary>
    Sub DisplayGameClear1_1_1(ByVal CanvasWork As Bitmap)
        Using g As Graphics = Graphics.FromImage(CanvasWork)

        'GameClear
        If (m_Back_No >= 1 And m_Back_No <= 3) Then

            ' With n = m_GameTime - 5010, the size is 6n × 2n, centred. At frame 5030 the banner
            ' is 120x40.
            If (m_GameTime >= 5010 And m_GameTime <= 5049) Then 'じょじょに大
                g _
                   .DrawImage(PicGameClear1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG + (120) - (3 * (m_GameTime - 5010))), CInt((Field_Height - 80) / 2 + (40) - ((m_GameTime - 5010)))), New Size((6 * (m_GameTime - 5010)), (2 * (m_GameTime - 5010)))), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
            End If

            ' Full 240x80 hold from 5050 to 5099.
            If (m_GameTime >= 5050 And m_GameTime <= 5099) Then
                g _
                   .DrawImage(PicGameClear1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG), CInt((Field_Height - 80) / 2)), New Size(240, 80)), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
            End If

            ' Spins 6 degrees per frame from 5100 to 5159, reaching 354 degrees.
            If (m_GameTime >= 5100 And m_GameTime <= 5159) Then

                Dim Matrix15 As New System.Drawing.Drawing2D.Matrix
                Matrix15.RotateAt((6 * (m_GameTime - 5100)), New Point(CInt(Field_Width / 2 + WG), CInt(Field_Height / 2)))
                Dim Graphic15 As Graphics = Graphics.FromImage(CanvasWork)
                Graphic15.Transform = Matrix15

                Graphic15.DrawImage(PicGameClear1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG), CInt((Field_Height - 80) / 2)), New Size(240, 80)), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)


                Matrix15.Dispose()
                Graphic15.Dispose()
            End If


            If (m_GameTime >= 5160 And m_GameTime <= 5199) Then
                g _
                   .DrawImage(PicGameClear1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG), CInt((Field_Height - 80) / 2)), New Size(240, 80)), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
            End If


            ' Shrink phase. At frame 5239 the banner is 6x2.
            If (m_GameTime >= 5200 And m_GameTime <= 5239) Then
                g _
                   .DrawImage(PicGameClear1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG + (3 * (m_GameTime - 5200))), CInt((Field_Height - 80) / 2 + (1 * (m_GameTime - 5200)))), New Size(240 - (6 * (m_GameTime - 5200)), 80 - (2 * (m_GameTime - 5200)))), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)

            End If

        End If


        End Using
    End Sub

    ''' <summary>
    ''' Same banner timeline for the warning image, applied to m_Back_No 1 through 4 over frames
    ''' 3010..3239.
    ''' </summary>
    Sub DisplayWarning1_1_1(ByVal CanvasWork As Bitmap)
        Using g As Graphics = Graphics.FromImage(CanvasWork)

        If (m_Back_No >= 1 And m_Back_No <= 4) Then

            ' Grow phase. At frame 3049 (n = 39) the size is 234x78.
            If (m_GameTime >= 3010 And m_GameTime <= 3049) Then 'じょじょに大
                g _
                       .DrawImage(PicWarning1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG + (120) - (3 * (m_GameTime - 3010))), CInt((Field_Height - 80) / 2 + (40) - ((m_GameTime - 3010)))), New Size((6 * (m_GameTime - 3010)), (2 * (m_GameTime - 3010)))), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
            End If

            If (m_GameTime >= 3050 And m_GameTime <= 3099) Then
                g _
                   .DrawImage(PicWarning1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG), CInt((Field_Height - 80) / 2)), New Size(240, 80)), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
            End If

            ' Spins 6 degrees per frame about the field centre. Frame 3160 returns to the
            ' unrotated full-size image.
            If (m_GameTime >= 3100 And m_GameTime <= 3159) Then

                Dim Matrix15 As New System.Drawing.Drawing2D.Matrix
                Matrix15.RotateAt((6 * (m_GameTime - 3100)), New Point(CInt(Field_Width / 2 + WG), CInt(Field_Height / 2)))
                Dim Graphic15 As Graphics = Graphics.FromImage(CanvasWork)
                Graphic15.Transform = Matrix15

                Graphic15.DrawImage(PicWarning1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG), CInt((Field_Height - 80) / 2)), New Size(240, 80)), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)

                Matrix15.Dispose()
                Graphic15.Dispose()
            End If


            If (m_GameTime >= 3160 And m_GameTime <= 3199) Then
                g _
                   .DrawImage(PicWarning1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG), CInt((Field_Height - 80) / 2)), New Size(240, 80)), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)
            End If

            ' Shrink phase. At frame 3220 (n = 20) the size is 120x40, centred.
            If (m_GameTime >= 3200 And m_GameTime <= 3239) Then
                g _
                   .DrawImage(PicWarning1_1.Image, New Rectangle(New Point(CInt((Field_Width - 240) / 2 + WG + (3 * (m_GameTime - 3200))), CInt((Field_Height - 80) / 2 + (1 * (m_GameTime - 3200)))), New Size(240 - (6 * (m_GameTime - 3200)), 80 - (2 * (m_GameTime - 3200)))), New Rectangle(New Point(0, 0), New Size(240, 80)), GraphicsUnit.Pixel)

            End If

        End If


        End Using
    End Sub
End Class
