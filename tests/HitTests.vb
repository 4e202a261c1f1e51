''' <summary>
''' Checks what collisions do by writing an enemy or an enemy ring shot into Form1's arrays next to
''' the ship and then ticking the timer. Each test enters a stage with Play and runs one tick before
''' placing its objects. It then reads the score, kills, lives or the drawn frame.
''' </summary>
Public Class HitTests

    ''' <summary>Puts enemy 0 in the ship's line of fire, standing still.</summary>
    Private Shared Sub EnemyAhead(g As Game)
        g("ch_Teki1_1_Active")(0) = 1
        g("ch_Teki1_1_BonBon")(0) = 0
        g("ch_Teki1_1_BonBon_Cnt")(0) = 0
        ' An offset of 15 from the ship's x and zero speed keep the enemy where the ship's shots
        ' reach it.
        g("ch_Teki1_1_Px")(0) = g("ch_Jiki1_1_Px") + 15
        g("ch_Teki1_1_Py")(0) = 400
        g("ch_Teki1_1_Dx")(0) = 0
        g("ch_Teki1_1_Dy")(0) = 0
    End Sub

    ''' <summary>Puts one of enemy 19's ring shots on the ship, standing still.</summary>
    Private Shared Sub ShotOnShip(g As Game)
        g("ch_Teki1_1_V36_Val0_0_0_active")(19, 0) = 1
        ' Offsets (25, 50) from the ship put the shot on it, and one tick later the ship is hit.
        g("ch_Teki1_1_V36_Val0_0_0_x")(19, 0) = g("ch_Jiki1_1_Px") + 25
        g("ch_Teki1_1_V36_Val0_0_0_y")(19, 0) = g("ch_Jiki1_1_Py") + 50
        g("ch_Teki1_1_V36_Val0_0_0_dx")(19, 0) = 0
        g("ch_Teki1_1_V36_Val0_0_0_dy")(19, 0) = 0
    End Sub

    <Fact>
    Public Sub PlayerShotsDestroyEnemiesForPointsAndTheHighScoreFollows()
        Using g As New Game()
            g.Play(1)
            g.Tick()
            EnemyAhead(g)
            g.KeyDown(Keys.Space)
            Dim ticks = 0
            ' The 60-tick cap turns a miss into a failed assert instead of an endless loop.
            While g("ch_Teki1_1_Active")(0) = 1 And ticks < 60
                g.Tick()
                ticks += 1
            End While
            Assert.Equal(0, g("ch_Teki1_1_Active")(0))
            ' One stage-1 kill with ship 1 is worth 36, and the high score matches the new score.
            Assert.Equal(36, g("m_Score"))
            Assert.Equal(1, g("m_Gekituisuu"))
            Assert.Equal(36, g("m_HiScore"))
        End Using
    End Sub

    <Fact>
    Public Sub PointsGrowWithTheShipAndTheStage()
        Using g As New Game()
            g.Play(2)
            g.KeyDown(Keys.X)
            g.Tick()
            EnemyAhead(g)
            g.KeyDown(Keys.Space)
            g.Tick(40)
            ' 36 × 2 × 2 = 144: ship 2, picked with X, and stage 2 each double the stage-1 value.
            Assert.Equal(36 * 2 * 2, g("m_Score"))
        End Using
    End Sub

    <Fact>
    Public Sub RingShotsAreDrawnWhereTheyAre()
        Using g As New Game()
            g.Play(1)
            g.Tick()
            Dim red As New Bitmap(22, 40)
            Graphics.FromImage(red).Clear(Color.Red)
            ' A solid red 22×40 sprite replaces the ring-shot image. The frame is red at the
            ' shot's (x, y) but not 40 pixels to the right, beyond the sprite's width, so the shot
            ' is drawn at its own coordinates.
            g("PicSt1_Tg0_3_Val00").Image = red
            ShotOnShip(g)
            g.Tick()
            Dim frame = CType(g.Form.BackgroundImage, Bitmap)
            Dim x As Integer = g("ch_Teki1_1_V36_Val0_0_0_x")(19, 0), y As Integer = g("ch_Teki1_1_V36_Val0_0_0_y")(19, 0)
            Assert.Equal(Color.Red.ToArgb(), frame.GetPixel(x, y).ToArgb())
            Assert.NotEqual(Color.Red.ToArgb(), frame.GetPixel(x + 40, y).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub AnEnemyShotCostsOneLife()
        Using g As New Game()
            g.Play(1)
            g.Tick()
            ShotOnShip(g)
            g.Tick()
            Assert.Equal(1, g("ch_Jiki1_1_BonBon"))
            g.Tick(20)
            ' One hit costs one life: 10 drops to 9 and is still 9 forty ticks later.
            Assert.Equal(9, g("m_Jiki_Suu"))
            g.Tick(40)
            Assert.Equal(9, g("m_Jiki_Suu"))
        End Using
    End Sub

    <Fact>
    Public Sub TheLastLifeLostShowsGameOverThenRestoresTenLives()
        Using g As New Game()
            g.Play(1)
            g.Tick()
            g("m_Jiki_Suu") = 1
            ShotOnShip(g)
            g.Tick(20)
            Assert.Equal(0, g("m_Jiki_Suu"))
            ' Active 2 is the game-over state.
            Assert.Equal(2, g("ch_Jiki1_1_Active"))
            ' The shot still lies on the ship, but the game-over ship can't be hit.
            g.Tick(30)
            Assert.Equal(0, g("ch_Jiki1_1_BonBon"))
            Assert.Equal(0, g("m_Jiki_Suu"))
            g.Tick(151)
            Assert.Equal(1, g("ch_Jiki1_1_Active"))
            Assert.Equal(10, g("m_Jiki_Suu"))
        End Using
    End Sub

    <Fact>
    Public Sub InvincibleModeKeepsEveryLife()
        Using g As New Game()
            g.Play(1)
            g.KeyDown(Keys.I)
            g.Tick()
            ShotOnShip(g)
            g.Tick(40)
            Assert.Equal(10, g("m_Jiki_Suu"))
        End Using
    End Sub

End Class
