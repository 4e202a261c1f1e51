' Drives one game frame per Timer1 tick and turns key presses into the shared fields that the
' frame reads. Timer1_Tick first advances m_GameTime and then draws every layer back to front onto
' a fresh 1280-wide bitmap, which becomes the form's background. After that it moves the player,
' shots and enemies, steps the stage sequence held in m_Back_No and starts the matching music.
' m_GameTime acts as a timeline: values from -1200 to -1000 are the title, 1 to 200 the
' player-select screen, and 201 upward the play of the current stage. Form1_KeyDown only writes
' fields such as velocities, shot number, m_Jiki_No, flags and the timer's Enabled state, so its
' effects appear on the next tick.
Option Strict On

Partial Public Class Form1
    Inherits Form

    'Form1からのゲーム再開第6の変数宣言

    '自機変数を更新 前宣言

    '敵（ショット）変数を更新　前宣言

    'スコア表示
    Public Sub DisplayScore1_1_1(ByVal CanvasWork As Bitmap)
        ' The Graphics draws into the bitmap passed in by Timer1_Tick and is disposed at End
        ' Using; the bitmap itself stays owned by the caller.
        Using g As Graphics = Graphics.FromImage(CanvasWork)
        ' Text is drawn only when m_Score_On is 1, a stage from 1 to 5 is active and m_GameTime
        ' has passed 200. The title (m_Back_No 0) and the select screen therefore show no score.
        If m_Score_On = 1 Then
            If m_Back_No >= 1 And m_Back_No <= 5 Then
                If m_GameTime >= 201 Then
                    ' The source rectangle picks a 48×28 cell from a strip by m_Jiki_No, e.g.
                    ' m_Jiki_No 2 gives source x = 48, and draws it unscaled at (2 + WG, 2), just
                    ' inside the left margin.
                    g.DrawImage(PicScoreLineCg123.Image, New Rectangle(New Point(2 + WG, 2), New Size(48, 28)), New Rectangle(New Point(48 * (m_Jiki_No - 1), 0), New Size(48, 28)), GraphicsUnit.Pixel)

                    ' The three branches differ only in the "nP" label and the brush colour
                    ' (Yellow, OrangeRed, Cyan); a m_Jiki_No outside 1 to 3 draws the icon but no
                    ' text.
                    If m_Jiki_No = 1 Then
                        Dim ScoreFont As New Font("Geneva", 6, FontStyle.Bold)
                        Dim ScoreBrush As New SolidBrush(Color.Yellow)
                        Dim ScorePoint As New Point(52 + WG, 13)
                        ' Str gives non-negative numbers a leading space, so a score of 1200
                        ' appears as "1P SCORE :  1200" with two spaces.
                        g.DrawString("1P SCORE : " & Str(m_Score), ScoreFont, ScoreBrush, ScorePoint)
                        Dim HiScoreBrush As New SolidBrush(Color.Yellow)
                        Dim HiScorePoint As New Point(185 + WG, 13)
                        g.DrawString("HISCORE : " & Str(m_HiScore), ScoreFont, HiScoreBrush, HiScorePoint)
                        ' Font and brushes are built and disposed on every call because this runs
                        ' once per tick; disposing them after both DrawString calls keeps GDI
                        ' objects from piling up.
                        ScoreFont.Dispose() : ScoreBrush.Dispose() : HiScoreBrush.Dispose()
                    End If

                    If m_Jiki_No = 2 Then
                        Dim ScoreFont As New Font("Geneva", 6, FontStyle.Bold)
                        Dim ScoreBrush As New SolidBrush(Color.OrangeRed)
                        Dim ScorePoint As New Point(52 + WG, 13)
                        g.DrawString("2P SCORE : " & Str(m_Score), ScoreFont, ScoreBrush, ScorePoint)
                        Dim HiScoreBrush As New SolidBrush(Color.OrangeRed)
                        Dim HiScorePoint As New Point(185 + WG, 13)
                        g.DrawString("HISCORE : " & Str(m_HiScore), ScoreFont, HiScoreBrush, HiScorePoint)
                        ScoreFont.Dispose() : ScoreBrush.Dispose() : HiScoreBrush.Dispose()
                    End If

                    If m_Jiki_No = 3 Then
                        Dim ScoreFont As New Font("Geneva", 6, FontStyle.Bold)
                        Dim ScoreBrush As New SolidBrush(Color.Cyan)
                        Dim ScorePoint As New Point(52 + WG, 13)
                        g.DrawString("3P SCORE : " & Str(m_Score), ScoreFont, ScoreBrush, ScorePoint)
                        Dim HiScoreBrush As New SolidBrush(Color.Cyan)
                        Dim HiScorePoint As New Point(185 + WG, 13)
                        g.DrawString("HISCORE : " & Str(m_HiScore), ScoreFont, HiScoreBrush, HiScorePoint)
                        ScoreFont.Dispose() : ScoreBrush.Dispose() : HiScoreBrush.Dispose()
                    End If
                End If
            End If
        End If
        End Using
    End Sub

    '自機選択表示
    'game122
    Public Sub DisplayJikiSelect1_1_1(ByVal CanvasWork As Bitmap)
        Using g As Graphics = Graphics.FromImage(CanvasWork)

        ' The select screen shows while m_GameTime is 1 to 200, which only happens after the title
        ' jumps the clock to 1. Stage changes reset the clock to 200, and it is already 201 when
        ' this runs, so the screen does not reappear between stages.
        If m_GameTime >= 1 And m_GameTime <= 200 Then

            If m_Jiki_No = 1 Then
                ' Each picture is stretched to Field_Width by Field_Height at x = WG, covering the
                ' play field between the side margins; m_Jiki_No is changed by the arrow keys
                ' inside 101 to 200 or by Z, X and C at any time.
                g.DrawImage(PicJikiSelect01.Image, WG, 0, Field_Width, Field_Height)
            End If

            If m_Jiki_No = 2 Then
                g.DrawImage(PicJikiSelect02.Image, WG, 0, Field_Width, Field_Height)
            End If

            If m_Jiki_No = 3 Then
                g.DrawImage(PicJikiSelect03.Image, WG, 0, Field_Width, Field_Height)
            End If

            '                                          ↓数値
            Draw_Text_2dCg1_1_1(CanvasWork, PicGoodLuck_1_1.Image, 1)
        End If

        End Using
    End Sub

    'タイトル表示（2枚）
    'game134
    Sub DisplayTitle1_1(ByVal CanvasWork As Bitmap, ByVal Img00 As Image, ByVal Img02 As Image)
        ' The title uses the 201 ticks from -1200 to -1000: the upper half spins in, the lower
        ' half stays fixed, and the clock then jumps to 1.
        Using g As Graphics = Graphics.FromImage(CanvasWork)
        '640*480→640*360にサイズ変更
        'タイトル文字は、1枚の画像ファイルを２つに分ける
        If m_GameTime >= -1200 And m_GameTime <= -1000 Then
            'タイトル文字の背景を描画
            g.FillRectangle(Brushes.Black, 0, 0, 1280, Field_Height)
        End If

        'タイトル文字の上半分が内側から出現
        '                                           ↓数値
        If m_GameTime >= -1200 And m_GameTime <= -1164 Then
            ' With t = m_GameTime + 1200 (0 to 36), the image rotates 10·t degrees about (640,
            ' 360), so at t = 36 it has turned a full 360 and lies level again. It also grows from
            ' the centre to 17.7·t by 20·t: at t = 36 that is left CInt(321.4) = 321, top 0, size
            ' 637×720, which meets the fixed placement at (320, 0) used from -1163.
            Dim m As New Drawing2D.Matrix
            m.RotateAt(10 * (m_GameTime + 1200), New Point(640, 360)) 'カットされる部分を軸にして時計回りに回転
            Dim gr As Graphics
            ' A second Graphics is used so the rotation transform applies only to this draw and
            ' leaves g untouched; it and the matrix are disposed right after.
            gr = Graphics.FromImage(CanvasWork)
            gr.Transform = m

            'タイトル名（上）
            '                                                      ↓数値
            gr.DrawImage(Img00, CInt(640 - 17.7 / 2 * (m_GameTime + 1200)), CInt(360 - 10 * (m_GameTime + 1200)), CInt(17.7 * (m_GameTime + 1200)), 20 * (m_GameTime + 1200))
            m.Dispose()
            gr.Dispose()
        End If
        '                          ↓数値
        If m_GameTime >= -1163 And m_GameTime <= -1000 Then
            '                                          ↓数値
            g.DrawImage(Img00, 320, 0, Field_Width, Field_Height)
        End If

        'タイトル文字の下半分が内側から出現
        '                               ↓数値
        If m_GameTime >= -1200 And m_GameTime <= -1000 Then
            '                                          ↓数値
            g.DrawImage(Img02, 320, 200, Field_Width, 320)
        End If
        '                        ↓数値
        If m_GameTime = -1000 Then
            ' Jumping to 1 ends the title. On the next tick Timer1_Tick sees 1, runs InitData1_1
            ' and then increments to 2, so the select screen starts from a fresh state.
            m_GameTime = 1
        End If

        End Using
    End Sub

    '壁紙表示
    'game135
    Public Sub DisplayTitle00_Kabegami00(ByVal CanvasWork As Bitmap, ByVal Img00 As Image)
        Using g As Graphics = Graphics.FromImage(CanvasWork)
        ' The source and destination rectangles are the same, so the wallpaper is drawn unscaled
        ' and only its left WG columns show. The next line shows the right strip starting at WG +
        ' Field_Width.
        g.DrawImage(Img00, New Rectangle(New Point(0, 0), New Size(WG, Field_Height)), New Rectangle(New Point(0, 0), New Size(WG, Field_Height)), GraphicsUnit.Pixel)
        g.DrawImage(Img00, New Rectangle(New Point(WG + Field_Width, 0), New Size(WG, Field_Height)), New Rectangle(New Point(WG + Field_Width, 0), New Size(WG, Field_Height)), GraphicsUnit.Pixel)

        End Using
    End Sub

    'Bgm再生 1-1
    'game148
    Public Sub Play_Sound_Bgm_1_1_1()
        ' Each track starts on exactly one tick, and Stop comes first so that only one loop plays
        ' at a time. The title music starts at -1198 with m_Back_No 0, and stage music starts at
        ' 201 for m_Back_No 1 to 5.
        If m_Back_No = 0 And m_GameTime = -1198 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm00.wav", AudioPlayMode.BackgroundLoop)
        End If
        '                     ↓数値
        If m_Back_No = 1 And m_GameTime = 201 Then
            ' Every stage change sets m_GameTime to 200, so the following tick reaches 201 with
            ' the new m_Back_No and its track replaces the old one.
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm01.wav", AudioPlayMode.BackgroundLoop)
        End If
        '                     ↓数値
        If m_Back_No = 2 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm02.wav", AudioPlayMode.BackgroundLoop)
        End If
        '                     ↓数値
        If m_Back_No = 3 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm03.wav", AudioPlayMode.BackgroundLoop)
        End If
        '                     ↓数値
        If m_Back_No = 4 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm04.wav", AudioPlayMode.BackgroundLoop)
        End If
        '                     ↓数値
        If m_Back_No = 5 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm05.wav", AudioPlayMode.BackgroundLoop)
        End If

    End Sub

    'タイマー
    Private Sub Timer1_Tick(sender As System.Object, e As EventArgs) Handles Timer1.Tick
        ' A new canvas is built each tick at a fixed 1280 width, with Field_Height as its height;
        ' it is disposed later as the old background when the next tick replaces it.
        Dim CanvasWork As New Bitmap(1280, Field_Height)

        'クロックタイム（Game Time）描画（タイマー処理）
        '                       ↓数値                    ↓数値
        If m_GameTime = 1 Or m_GameTime = 200 Then InitData1_1()
        ' Incrementing before drawing means every draw and the stage logic below see the new
        ' value, e.g. 200 becomes 201 on the first play tick of a stage.
        m_GameTime += 1

        '                   ↓数値                           ↓数値
        If m_Back_No = 1 And m_GameTime = 201 Then
            ' Score and counters are cleared only when entering stage 1, so they carry over
            ' through stages 2 to 5 and the high score comparison sees the running total.
            m_Score = 0
            m_Gekituisuu = 0
            m_Itemusuu = 0
            m_CoinItemusuu = 0
            m_Totalsuu = 0
        End If

        '一番後ろに描画
        '背景描画
        'game150
        DisplayBack1_1(CanvasWork)

        '敵（内ループ）描画
        'game151
        DisplayTeki_0_56_St1(CanvasWork) '←No.0=星星 逆No.8=射撃隊
        ' The four inner enemy groups are drawn before the explosion effects, so explosions show
        ' on top of them.
        DisplayTeki_0_56_St2(CanvasWork) '←No.1=
        DisplayTeki_0_56_St3(CanvasWork) '←No.2=
        DisplayTeki_0_56_St4(CanvasWork) '←No.3=

        '敵（爆発エフェクト）描画
        'game152
        DisplayTeki1_1_Bakuhatuen1_1_0(CanvasWork)

        'game153
        '敵描画（V3以外）
        DrawTeki1_1_CLR_V3_Val0_0_0(CanvasWork)                                       'No.4 
        DrawTeki1_1_CLR_V3_Val0_0_1(CanvasWork)                                       'No.5
        DrawTeki1_1_LRS_V3_Val0_0_0(CanvasWork)                                       'No.6
        DrawTeki1_1_LRS_V3_Val0_0_1(CanvasWork)                                       'No.7
        'game154
        DrawTeki1_1_LRS_V3_Val1_0_0(CanvasWork)                                       'No.8
        DrawTeki1_1_LRS_V3_Val1_0_1(CanvasWork)                                       'No.9
        DrawTeki1_1_CLR_V4_Val0_0_0(CanvasWork)                                       'No.10
        DrawTeki1_1_CLR_V4_Val0_0_1(CanvasWork)                                       'No.11
        DrawTeki1_1_C_V1_Val0_0_0(CanvasWork)                                         'No.12
        'game155
        DrawTeki1_1_C_V2_Val0_0_0(CanvasWork)                                         'No.13
        DrawTeki1_1_C_V2_Val1_0_0(CanvasWork)                                         'No.14
        DrawTeki1_1_C_V2_Val2_0_0(CanvasWork)                                         'No.15
        DrawTeki1_1_C_V2_Val3_0_0(CanvasWork)                                         'No.16
        DrawTeki1_1_A_V5_Val0_0_0(CanvasWork)                                         'No.17
        DrawTeki1_1_A_V5_Val0_0_1(CanvasWork)                                         'No.18
        DrawTeki1_1_V18_108_En_Val0_0_0(CanvasWork)                                   'No.19
        'game156
        DrawTeki1_1_V18_108_En_Val0_0_1(CanvasWork)                                   'No.20
        DrawTeki1_1_V36_Val0_0_0(CanvasWork)                                          'No.21
        DrawTeki1_1_V36_Val0_0_1(CanvasWork)                                          'No.22
        DrawTeki1_1_YW_V2_Val0_0_0(CanvasWork)                                        'No.23
        DrawTeki1_1_YW_V2_Val0_0_1(CanvasWork)                                        'No.24
        DrawTeki1_1_YW_V2_Val0_0_2(CanvasWork)                                        'No.25
        'game157
        DrawTeki1_1_YW_V2_Val0_0_3(CanvasWork)                                        'No.26
        DrawTeki1_1_BW_V2_Val0_0_0(CanvasWork)                                        'No.27
        DrawTeki1_1_BW_V2_Val0_0_1(CanvasWork)                                        'No.28
        DrawTeki1_1_BW_V2_Val0_0_2(CanvasWork)                                        'No.29
        DrawTeki1_1_BW_V2_Val0_0_3(CanvasWork)                                        'No.30

        '自機ショットマズルフラッシュ描画
        'game316
        DisplayJiki1_1Shot1_1(CanvasWork)

        '自機ショットヒット火花描画
        'game317
        Display_Jiki1_1_Stb1_1_Shot1_1(CanvasWork)

        '自機描画
        'game318
        Display_Jiki1_1(CanvasWork)

        '自機爆発描画
        'game319
        DrawJiki1_1_Bakuhatuen1_1_0(CanvasWork)

        '後ろに描画
        '背景描画（枠）
        'game320
        DisplayBack1_2(CanvasWork)

        '敵（外）描画
        'game329
        DisplayTeki_0_56_St5(CanvasWork)

        '画面描画 game over 1-1 1。
        'ゲームオーバー表示
        'game340
        DisplayGameOver1_1_1(CanvasWork)

        'スタッフロール表示1-1
        'game347
        DrawStaffRoll1_1_1(CanvasWork)

        'ランキング表示
        'game352
        DrawScoreRanking1_1_1(CanvasWork)

        'game353
        'ネクストステージ表示
        DisplayNextStage1_1_1(CanvasWork)

        'ゲームクリア表示
        'game357
        DisplayGameClear1_1_1(CanvasWork)

        '      キャラクターCG描画
        'game369
        '1-1
        'ver1.0068 : 4 / 33
        If m_Back_No = 4 Then
            ' Only stage 4 draws these three picture overlays; the numeric arguments are passed
            ' straight to Draw_Text_2dCg1_1_1.
            Draw_Text_2dCg1_1_1(CanvasWork, PicFinalWarning1_1.Image, 3320)

            Draw_Text_2dCg1_1_1(CanvasWork, PicText_CGCA_1_1.Image, 5300)
            Draw_Text_2dCg1_1_1(CanvasWork, PicText_CGOA_1_1.Image, 5520)
        End If
        'game370
        '画面描画 warning表示 キャラクターCG描画後に、DrawBitmap戻す(Bitmap:DisplayWaring1_1)
        'game371
        DisplayWarning1_1_1(CanvasWork)

        '画面描画 ステージ番号
        'game372
        DisplayStageNo1_1_1(CanvasWork)

        '画面描画 Gameスタートテキストボックス表示（Bitmap:DisplayGameStart
        'game373
        DisplayGameStart1_1_1(CanvasWork)

        'ゲージ描画
        'game374
        Display_Gage1_1_1(CanvasWork)

        '画面描画 自機数
        'game378
        DisplayJikiSuu1_1_1(CanvasWork)

        'スコア表示
        'game390
        DisplayScore1_1_1(CanvasWork)

        '自機選択表示
        'game391
        DisplayJikiSelect1_1_1(CanvasWork)

        'タイトル表示
        DisplayTitle1_1(CanvasWork, PicTitle00_Ptn01.Image, PicTitle02_Ptn01.Image)

        '一番先に描画 背景面の描画　数値(黒)
        If m_Kabegami00_On = 1 Then
            ' When m_Kabegami00_On is 1 the side margins come from the wallpaper image instead of
            ' black; the GoTo lands on the label right after End If, where the If would end
            ' anyway.
            DisplayTitle00_Kabegami00(CanvasWork, PicTitle00_Kabegami00.Image)
            GoTo GL_Exit
        Else
            ' The black bars use the fixed values 320 and 960 rather than WG and Field_Width, so they
            ' line up with the play area only when WG is 320 and Field_Width is 640.
            Using g As Graphics = Graphics.FromImage(CanvasWork)
            g.FillRectangle(Brushes.Black, 0, 0, 320, Field_Height)
            g.FillRectangle(Brushes.Black, 960, 0, 320, Field_Height)
            End Using
        End If

GL_Exit:

        'CanvasWorkをフォームのイメージに設定
        Dim OldCanvas As Image = Me.BackgroundImage
        ' The new canvas is assigned before the old one is disposed, so the form never holds a
        ' disposed image as its background.
        Me.BackgroundImage = CanvasWork
        If OldCanvas IsNot Nothing Then OldCanvas.Dispose()
        ' Stretch scales the 1280-wide canvas to the form's client area, so resizing the form or
        ' toggling the border with F9 or F10 rescales the whole frame.
        Me.BackgroundImageLayout = ImageLayout.Stretch
        'Canvas表示
        Me.Refresh()

        'タイマー処理(移動処理)
        Call MoveBack0_0_0()
        '自機を移動
        Call MoveJiki1_1()

        '自機の弾を設定
        Call SetJiki1_1Shot1_1()
        '自機の弾を移動
        Call MoveJiki1_1Shot1_1()
        '自機ヒット火花を移動
        Call MoveJiki1_1_Stb1_1_Shot1_1()

        '自機爆発オブジェクト移動
        Call MoveJiki1_1_Bakuhatuen1_1_0()

        '
        Call Put_GameNo01()
        ' The five Put_GameNo calls run every tick in this fixed order, after player movement and
        ' before the stage logic.
        Call Put_GameNo02()
        Call Put_GameNo03()
        Call Put_GameNo04()
        Call Put_GameNo05()

        'teigi127
        'ver1.00663 : 28 / 33 , 29 / 33 , 30 / 33

        '                         ↓Main Game終了してゲームクリアーを表示し終わった状態　↓数値ここから
        If m_Version_No = 1 Then
            ' Stage sequencing happens only when m_Version_No is 1, and the high score follows the
            ' score on every tick of every stage. The end thresholds are 200 for stage 0, 5650 for
            ' stages 1 to 3, 5750 for stage 4 and 5800 for stage 5. After stage 5 the clock goes
            ' to -1200 and m_Back_No to 0, so the next tick draws title frame -1199.
            If m_Back_No = 0 Then
                If m_Score > m_HiScore Then
                    m_HiScore = m_Score
                End If
                ' During m_Back_No 0 the clock runs through the title, jumps to 1 and counts to
                ' 200; reaching 200 moves to stage 1 and holds the clock at 200 for InitData1_1 on
                ' the next tick.
                If m_GameTime >= 200 Then
                    m_Back_No += 1
                    m_GameTime = 200
                End If
            End If
            If m_Back_No >= 1 And m_Back_No <= 3 Then
                If m_Score > m_HiScore Then
                    m_HiScore = m_Score
                End If
                If m_GameTime >= 5650 Then
                    m_Back_No += 1
                    m_GameTime = 200
                End If
            End If
            If m_Back_No = 4 Then
                If m_Score > m_HiScore Then
                    m_HiScore = m_Score
                End If
                If m_GameTime >= 5750 Then
                    m_Back_No += 1
                    m_GameTime = 200
                End If
            End If
            If m_Back_No = 5 Then
                If m_Score > m_HiScore Then
                    m_HiScore = m_Score
                End If
                If m_GameTime >= 5800 Then
                    m_GameTime = -1200
                    m_Back_No = 0
                End If
            End If
        End If
        'ver1.00663 : 28 / 33 , 29 / 33 , 30 / 33
        'teigi127

        '敵の移動
        'End teigi127

        'ver1.0071 : 16 / 34
        Call MoveTeki1_1(0)
        ' MoveTeki1_1 is called for every index from 0 to 56 in ascending order on every tick,
        ' after the stage logic has possibly reset the clock.
        Call MoveTeki1_1(1)
        Call MoveTeki1_1(2)
        Call MoveTeki1_1(3)
        'ver1.0071 : 1 / 34
        Call MoveTeki1_1(4)
        'ver1.0071 : 1 / 34

        'ver1.0071 : 30 / 34
        Call MoveTeki1_1(5)
        Call MoveTeki1_1(6)
        'ver1.0071 : 2 / 34
        Call MoveTeki1_1(7)
        Call MoveTeki1_1(8)
        Call MoveTeki1_1(9)
        'ver1.0071 : 3 / 34
        Call MoveTeki1_1(10)

        'ver1.0071 : 31 / 34
        Call MoveTeki1_1(11)

        Call MoveTeki1_1(12)
        Call MoveTeki1_1(13)
        Call MoveTeki1_1(14)
        Call MoveTeki1_1(15)
        'ver1.0071 : 4 / 34
        Call MoveTeki1_1(16)

        'ver1.0071 : 32 / 34
        Call MoveTeki1_1(17)
        Call MoveTeki1_1(18)
        Call MoveTeki1_1(19)
        Call MoveTeki1_1(20)
        Call MoveTeki1_1(21)
        'ver1.0071 : 32 / 34

        Call MoveTeki1_1(22)
        Call MoveTeki1_1(23)
        Call MoveTeki1_1(24)
        Call MoveTeki1_1(25)

        'start ver1.0068 : 8 / 33

        'ver1.0071 : 5 / 34
        Call MoveTeki1_1(26)

        'ver1.0071 : 33 / 34
        Call MoveTeki1_1(27)
        Call MoveTeki1_1(28)
        Call MoveTeki1_1(29)
        Call MoveTeki1_1(30)
        'ver1.0071 : 33 / 34

        Call MoveTeki1_1(31)
        Call MoveTeki1_1(32)
        Call MoveTeki1_1(33)
        Call MoveTeki1_1(34)
        Call MoveTeki1_1(35)
        Call MoveTeki1_1(36)
        Call MoveTeki1_1(37)
        Call MoveTeki1_1(38)
        'ver1.0071 : 6 / 34
        Call MoveTeki1_1(39)

        Call MoveTeki1_1(40)

        Call MoveTeki1_1(41)
        Call MoveTeki1_1(42)
        Call MoveTeki1_1(43)
        Call MoveTeki1_1(44)
        'ver1.0071 : 7 / 34
        Call MoveTeki1_1(45)
        'ver1.0071 : 35 / 34
        Call MoveTeki1_1(46)
        Call MoveTeki1_1(47)
        Call MoveTeki1_1(48)
        'ver1.0071 : 36 / 34
        Call MoveTeki1_1(49)
        'ver1.0071 : 8 / 34
        Call MoveTeki1_1(50)
        'End ver1.0068 : 8 / 33

        'ver1.0071 : 41 / 33
        Call MoveTeki1_1(51)
        Call MoveTeki1_1(52)
        Call MoveTeki1_1(53)
        Call MoveTeki1_1(54)
        Call MoveTeki1_1(55)
        Call MoveTeki1_1(56)
        'End ver1.0072 : 131 / 39
        'End ver1.0071 : 41 / 33

        '敵爆発オブジェクト移動
        Call MoveTeki1_1_Bakuhatuen1_1_0()
        '敵の弾も順次追加

        Call Put_Teki1_1_Tama_No1()
        Call Put_Teki1_1_Tama_No2()
        Call Put_Teki1_1_Tama_No3()
        Call Put_Teki1_1_Tama_No4()

        '音の再生　（ステージ関連）処理
        '音の再生①
        Call Play_Sound_Bgm_1_1_1()
    End Sub

    'キーダウン処理
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Each key only writes shared fields; nothing is drawn or moved here. Arrow keys act on
        ' the player only when m_GameTime is 201 or more, and choose a player only while it is 101
        ' to 200.
        Select Case e.KeyCode 'キーコード取得
            ' Speed is 8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level, e.g. 8 + 2 + 1 = 11.
            ' When igs1_1 is 200, Up writes that speed negated into Dx instead of Dy, which swaps
            ' the axes. Sx1_2 grows by 2 and Sy1_2 by 4 only while each is 0 to 20, so from 0 they
            ' stop at 22 and 24.
            Case Keys.Up '上矢印キー
                '自機を移動
                'ver1.0071 : 17 / 34
                If m_GameTime >= 201 Then
                    '自機の停止処理
                    If igs1_1 = 200 Then
                        '自機を傾ける テレビの13インチのサイズの場合はコメントアウトした数値のまま　前は1280×980(36インチ) WG=卍
                        '08:09 2023/05/16
                        '上キー
                        ch_Jiki1_1_Dx = -1 * (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level) '←Form1から

                        '上キーと右キーで回転 前はfalseはですが、コメントアウトした数値にしました　綺麗に回転するようになりました。

                        'End ver1.0025 : 8 / 28
                        '                                                  ↓数値
                        If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 20 Then
                            '                            ↓数値
                            ch_Jiki1_1_Sx1_2 = CInt(ch_Jiki1_1_Sx1_2 + 2)
                        End If
                        'End ver1.0025 : 8 / 28

                        'ver1.0072 : 51 / 39
                        '                                                  ↓数値
                        If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 20 Then
                            '                            ↓数値
                            ch_Jiki1_1_Sy1_2 = CInt(ch_Jiki1_1_Sy1_2 + 4)
                        End If
                        'ver1.0072 : 51 / 39
                    Else
                        '01:57 2023/05/16
                        ch_Jiki1_1_Dy = -1 * (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level) '←Form1から
                    End If
                End If

                '自機選択
                '                        ↓数値
                If m_GameTime >= 101 And m_GameTime <= 200 Then

                    '                     ↓数値
                    m_Jiki_No = 3
                End If

                '09/29/2023
                'ver1.0071 : 18 / 34
            Case Keys.Down '下矢印キー
                ' Down mirrors Up with positive speeds. It grows the other pair of counters, Sx1_1
                ' and Sy1_1, and it also picks player 3 on the select screen.
                If m_GameTime >= 201 Then

                    '自機の停止処理
                    If igs1_1 = 200 Then

                        '自機を傾ける テレビの13インチのサイズの場合はコメントアウトした数値のまま　前は1280×980(36インチ) WG=卍
                        '08:09 2023/05/16
                        '下キー
                        ch_Jiki1_1_Dx = 8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level '←Form1から
                        '下キーと左キーで回転　前はfalseはですが、コメントアウトした数値にしました　綺麗に回転するようになりました。

                        'End ver1.0025 : 9 / 28
                        '                                                  ↓数値
                        If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 20 Then
                            '                            ↓数値
                            ch_Jiki1_1_Sx1_1 = CInt(ch_Jiki1_1_Sx1_1 + 2)
                        End If
                        'End ver1.0025 : 9 / 28

                        'ver1.0072 : 52 / 39
                        '                                                  ↓数値
                        If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 20 Then
                            '                            ↓数値
                            ch_Jiki1_1_Sy1_1 = CInt(ch_Jiki1_1_Sy1_1 + 4)
                        End If
                        'ver1.0072 : 52 / 39
                    Else
                        '01:57 2023/05/16
                        ch_Jiki1_1_Dy = 8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level  '←Form1から

                    End If
                End If

                '自機選択
                '                        ↓数値
                If m_GameTime >= 101 And m_GameTime <= 200 Then

                    '                     ↓数値
                    m_Jiki_No = 3
                End If

            ' When igs1_1 is 200 Left becomes positive Dy. Otherwise it is negative Dx and grows
            ' the same Sx1_2 and Sy1_2 counters as Up, with the same caps of 22 and 24.
            Case Keys.Left '左矢印キー
                '自機を移動
                '                         ↓数値
                If m_GameTime >= 201 Then

                    '自機の停止処理
                    '                             ↓真ん中を数値にする 上キーでコントロール逆転(08:36 05/16/2023)
                    If igs1_1 = 200 Then

                        '自機を傾ける テレビの13インチのサイズの場合はコメントアウトした数値のまま　前は1280×980(36インチ) WG=卍
                        '08:09 2023/05/16
                        '左キー
                        ch_Jiki1_1_Dy = 8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level  '←Form1から
                    Else
                        '01:57 2023/05/16
                        '左キー
                        ch_Jiki1_1_Dx = -1 * (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)

                        '左キーと上キーで回転 前はfalseはですが、コメントアウトした数値にしました　綺麗に回転するようになりました。
                        'ver1.0071 : 19 / 34

                        'End ver1.0025 : 10 / 28
                        '                                                  ↓数値
                        If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 20 Then
                            '                            ↓数値
                            ch_Jiki1_1_Sx1_2 = CInt(ch_Jiki1_1_Sx1_2 + 2)
                        End If
                        'End ver1.0025 : 10 / 28

                        'ver1.0072 : 53 / 39
                        '                                                  ↓数値
                        If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 20 Then
                            '                            ↓数値
                            ch_Jiki1_1_Sy1_2 = CInt(ch_Jiki1_1_Sy1_2 + 4)
                        End If
                        'ver1.0072 : 53 / 39
                    End If
                End If

                '自機選択
                '                        ↓数値
                If m_GameTime >= 101 And m_GameTime <= 200 Then
                    '                     ↓数値
                    m_Jiki_No = 1
                End If

            ' When igs1_1 is 200 Right becomes negative Dy. Otherwise it is positive Dx and grows
            ' Sx1_1 and Sy1_1 like Down. On the select screen Right picks player 2 and Left picks
            ' player 1.
            Case Keys.Right '右矢印キー
                '自機を移動
                '                         ↓数値
                If m_GameTime >= 201 Then

                    '自機の停止処理
                    '                             ↓真ん中を数値にする 上キーでコントロール逆転(08:36 05/16/2023)
                    If igs1_1 = 200 Then

                        '自機を傾ける テレビの13インチのサイズの場合はコメントアウトした数値のまま　前は1280×980(36インチ) WG=卍
                        '08:09 2023/05/16
                        '右キー 
                        ch_Jiki1_1_Dy = -1 * (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    Else
                        'ver1.0072 : 34 / 39
                        '右キー
                        ch_Jiki1_1_Dx = 8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level  '←Form1から

                        '右キーと下キーで回転　前はfalseはですが、コメントアウトした数値にしました　綺麗に回転するようになりました。

                        'End ver1.0025 : 11 / 28
                        '                                                  ↓数値
                        If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 20 Then
                            '                            ↓数値
                            ch_Jiki1_1_Sx1_1 = CInt(ch_Jiki1_1_Sx1_1 + 2)
                        End If
                        'End ver1.0025 : 11 / 28

                        'ver1.0072 : 54 / 39
                        '                                                  ↓数値
                        If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 20 Then
                            '                            ↓数値
                            ch_Jiki1_1_Sy1_1 = CInt(ch_Jiki1_1_Sy1_1 + 4)
                        End If
                        'ver1.0072 : 54 / 39
                    End If
                End If

                '自機選択
                '                        ↓数値
                If m_GameTime >= 101 And m_GameTime <= 200 Then
                    '                     ↓数値
                    m_Jiki_No = 2
                End If

            Case Keys.Space 'スペースキー
                ' Twelve keys, Space, V, B, N, M, D, F, G, H, J, K and L, each raise the same fire
                ' flag and set a shot number from 1 to 12; the last key pressed decides which
                ' number the shot code reads.
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                '自機ショットNo.1
                '                        ↓数値
                ch_Jiki1_1_Shot1_1_No = 1

            Case Keys.V 'Ｖキー
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                '自機ショットNo.2
                '                        ↓数値
                ch_Jiki1_1_Shot1_1_No = 2

            Case Keys.B 'Ｂキー
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                '自機ショットNo.3
                '                        ↓数値
                ch_Jiki1_1_Shot1_1_No = 3

            Case Keys.N 'Ｎキー
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                '自機ショットNo.4
                '                        ↓数値
                ch_Jiki1_1_Shot1_1_No = 4

            Case Keys.M 'Ｍキー
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                '自機ショットNo.5
                '                        ↓数値
                ch_Jiki1_1_Shot1_1_No = 5

            Case Keys.D 'Dキー
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                '自機ショットNo.6
                '                        ↓数値
                ch_Jiki1_1_Shot1_1_No = 6

            Case Keys.F 'Ｆキー
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                '自機ショットNo.7
                '                        ↓数値
                ch_Jiki1_1_Shot1_1_No = 7

            Case Keys.G 'Ｇキー
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                '自機ショットNo.8
                '                        ↓数値
                ch_Jiki1_1_Shot1_1_No = 8

            Case Keys.H 'Ｈキー
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                '自機ショットNo.9
                '                        ↓数値
                ch_Jiki1_1_Shot1_1_No = 9

            Case Keys.J 'Ｊキー
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                '自機ショットNo.10
                '                      　↓数値
                ch_Jiki1_1_Shot1_1_No = 10

            Case Keys.K 'Ｋキー
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                '自機ショットNo.11
                '                      　↓数値
                ch_Jiki1_1_Shot1_1_No = 11

            Case Keys.L 'Ｌキー
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                '自機ショットNo.12
                '                      　↓数値
                ch_Jiki1_1_Shot1_1_No = 12

            Case Keys.Z 'Ｚキー
                ' Z, X and C set m_Jiki_No at any point in the timeline, unlike the arrow keys,
                ' which change it only between 101 and 200.
                m_Jiki_No = 1 '自機変更
            Case Keys.X 'Ｘキー
                m_Jiki_No = 2 '自機変更
            Case Keys.C 'Ｃキー
                m_Jiki_No = 3 '自機変更

            ' Q and W write 1 and 0 to m_Back_On.
            Case Keys.Q 'Ｑキー
                '背景影描画ON
                m_Back_On = 1

            Case Keys.W 'Ｗキー
                '背景影描画OFF
                m_Back_On = 0

            ' Turning Timer1 off freezes drawing, movement, stage progress and music changes. Key
            ' events still arrive, so A can turn it back on, and arrow keys pressed while paused
            ' still set velocities that take effect on resume.
            Case Keys.S 'Ｓキー
                '一時停止
                If Timer1.Enabled = True Then
                    Timer1.Enabled = False
                End If

            Case Keys.A 'Ａキー
                '一時停止解除
                If Timer1.Enabled = False Then
                    Timer1.Enabled = True
                End If

            Case Keys.E 'Ｅキー
                'ロックオン
                '                    ↓数値
                m_Lock_On = 0

            Case Keys.R 'Ｒキー
                'ロックオフ
                '                    ↓数値
                m_Lock_On = 0

            Case Keys.T 'Ｔキー
                'レーザーショットオン
                '                      ↓数値
                m_Laser_On = 0

            Case Keys.Y 'Ｙキー
                'レーザーショットオフ
                '                      ↓数値
                m_Laser_On = 0

            Case Keys.U 'Ｕキー
                '無敵モードオン
                '                          ↓数値
                m_Muteki_Mode = 0

            Case Keys.I 'Ｉキー
                '無敵モードオフ
                '                          ↓数値
                m_Muteki_Mode = 1

            ' O and P write 0 and 1 to m_SpeedUp_On.
            Case Keys.O 'Ｏキー
                'スピードアップオフ
                '                          ↓数値
                m_SpeedUp_On = 0

            Case Keys.P 'Ｐキー
                'スピードアップオン
                '                          ↓数値
                m_SpeedUp_On = 1

            ' F1 and F2 write 0 and 1 to m_Gage_On; F3 and F4 set m_Gage_Y to 0 or 450.
            Case Keys.F1 'Ｆ1キー
                'ゲージ描画OFF（Def.View1)
                '                         ↓数値
                m_Gage_On = 0

            Case Keys.F2 'Ｆ2キー
                'ゲージ描画ON（Def.View1)
                '                         ↓数値
                m_Gage_On = 1

            Case Keys.F3 'Ｆ3キー
                'ゲージ描画Y座標=0.（Def.View1)
                '                          ↓数値
                m_Gage_Y = 0

            Case Keys.F4 'Ｆ4キー
                'ゲージ描画Y座標=450.（Def.View1)
                '                          ↓数値
                m_Gage_Y = 450

            ' F7 and F8 write 0 and 1 to m_Jiki_Tenmetu.
            Case Keys.F7 'Ｆ7キー
                '自機テンメツOFF
                '                            ↓数値
                m_Jiki_Tenmetu = 0

            Case Keys.F8 'Ｆ8キー
                '自機テンメツON
                '                            ↓数値
                m_Jiki_Tenmetu = 1
            Case Keys.F9 'F9キー
                ' F9 and F10 switch between a resizable border and no border; the stretched
                ' background rescales to the new client area.
                Me.FormBorderStyle = FormBorderStyle.Sizable
            Case Keys.F10 'F10キー
                Me.FormBorderStyle = FormBorderStyle.None
            ' Closing the form ends the game and stops further ticks.
            Case Keys.Escape
                'ESC　終了
                Me.Close()

            ' The keys from here to the end have empty cases, so pressing them changes no state.
            Case Keys.PageUp 'Pageup (PgUp)

            Case Keys.PageDown 'Pagedown (PgDn)

            Case Keys.End 'End

            Case Keys.Home 'Home

            Case Keys.Select '選択 (Select)

            Case Keys.Print '印刷 (Print)

            Case Keys.Execute '実行

            Case Keys.Snapshot '印刷スクリーン (PrintScreen)

            Case Keys.Insert '挿入 (Insert)

            Case Keys.Delete '削除 (Delete)

            Case Keys.Help 'ヘルプ (Help)

            Case Keys.D0 '0 )キー

            Case Keys.D1 '1 !キー

            Case Keys.D2 '2 @キー

            Case Keys.D3 '3 #キー

            Case Keys.D4 '4 $キー

            Case Keys.D5 '5 %キー

            Case Keys.D6 '6 ^キー

            Case Keys.D7

            Case Keys.D8

            Case Keys.D9

            ' Key codes 58 to 64 are matched by number and, like the named keys around them, do
            ' nothing.
            Case CType(58, Keys)

            Case CType(59, Keys)

            Case CType(60, Keys)

            Case CType(61, Keys)

            Case CType(62, Keys)

            Case CType(63, Keys)

            Case CType(64, Keys)

            Case Keys.F5 'F5キー

            Case Keys.F6 'F6キー
        End Select

    End Sub
End Class
