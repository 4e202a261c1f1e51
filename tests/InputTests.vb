''' <summary>
''' Checks Form1's key, click and mouse handlers by calling them through Game and reading the fields
''' they set, mostly without ticking. What an input does depends on the clock m_GameTime, which the
''' tests set directly. Arrows pick the ship from 101 to 200 and steer it from 201 on. Clicks fire
''' and the mouse steers from 291 to 5400.
''' </summary>
Public Class InputTests

    <Fact>
    Public Sub ArrowsPickTheShipOnlyFromClock101To200AndZXCAtAnyTime()
        Using g As New Game()
            ' At clock 100 arrows don't change the ship number from 1.
            g("m_GameTime") = 100
            g.KeyDown(Keys.Right)
            Assert.Equal(1, g("m_Jiki_No"))
            ' From 101 to 200 the arrows step the ship number: 1→2 (Right), 2→3 (Up), 3→1 (Left),
            ' 1→3 (Down), wrapping within 1 to 3.
            g("m_GameTime") = 150
            g.KeyDown(Keys.Right)
            Assert.Equal(2, g("m_Jiki_No"))
            g.KeyDown(Keys.Up)
            Assert.Equal(3, g("m_Jiki_No"))
            g.KeyDown(Keys.Left)
            Assert.Equal(1, g("m_Jiki_No"))
            g.KeyDown(Keys.Down)
            Assert.Equal(3, g("m_Jiki_No"))
            ' Outside that window arrows leave the ship alone, while Z, X and C set 1, 2 and 3
            ' directly.
            g("m_GameTime") = 3000
            g.KeyDown(Keys.Left)
            Assert.Equal(3, g("m_Jiki_No"))
            g.KeyDown(Keys.Z)
            Assert.Equal(1, g("m_Jiki_No"))
            g.KeyDown(Keys.X)
            Assert.Equal(2, g("m_Jiki_No"))
            g.KeyDown(Keys.C)
            Assert.Equal(3, g("m_Jiki_No"))
        End Using
    End Sub

    <Fact>
    Public Sub ArrowsMoveTheShipUntilReleasedAndIgs200SwapsTheAxes()
        Using g As New Game()
            g.Play(1)
            g.Tick()
            Dim px As Integer = g("ch_Jiki1_1_Px"), py As Integer = g("ch_Jiki1_1_Py")
            g.KeyDown(Keys.Right)
            ' KeyDown only sets the speed, 8 per tick, and Px changes on the next tick.
            Assert.Equal(8, g("ch_Jiki1_1_Dx"))
            g.Tick()
            Assert.Equal(px + 8, g("ch_Jiki1_1_Px"))
            ' Releasing Right zeroes Dx, so Px holds while Up moves the ship 8 toward smaller y.
            g.KeyUp(Keys.Right)
            g.KeyDown(Keys.Up)
            g.Tick()
            Assert.Equal(px + 8, g("ch_Jiki1_1_Px"))
            Assert.Equal(py - 8, g("ch_Jiki1_1_Py"))
            g.KeyUp(Keys.Up)
            Assert.Equal(0, g("ch_Jiki1_1_Dy"))

            ' With igs1_1 at 200 the axes swap: Up drives Dx to -8 and Left drives Dy to +8. Each
            ' release clears the axis its key drove.
            g("igs1_1") = 200
            g.KeyDown(Keys.Up)
            Assert.Equal(-8, g("ch_Jiki1_1_Dx"))
            Assert.Equal(0, g("ch_Jiki1_1_Dy"))
            g.KeyDown(Keys.Left)
            Assert.Equal(8, g("ch_Jiki1_1_Dy"))
            g.KeyUp(Keys.Up)
            Assert.Equal(0, g("ch_Jiki1_1_Dx"))
            g.KeyUp(Keys.Left)
            Assert.Equal(0, g("ch_Jiki1_1_Dy"))
        End Using
    End Sub

    <Fact>
    Public Sub ArrowsDoNotMoveTheShipBeforeClock201()
        Using g As New Game()
            g("m_GameTime") = 150
            g.KeyDown(Keys.Right)
            g.KeyDown(Keys.Up)
            Assert.Equal(0, g("ch_Jiki1_1_Dx"))
            Assert.Equal(0, g("ch_Jiki1_1_Dy"))
        End Using
    End Sub

    <Fact>
    Public Sub ShotKeysChooseTypesOneToTwelveAndShotsFlyUntilTheKeyIsReleased()
        ' Entry n - 1 fires shot type n. KeyDown raises the flag Py_Ft and KeyUp lowers it.
        Dim fire() As Keys = {Keys.Space, Keys.V, Keys.B, Keys.N, Keys.M, Keys.D, Keys.F, Keys.G, Keys.H, Keys.J, Keys.K, Keys.L}
        Using g As New Game()
            g.Play(1)
            For n = 1 To 12
                g.KeyDown(fire(n - 1))
                Assert.Equal(n, g("ch_Jiki1_1_Shot1_1_No"))
                Assert.Equal(1, g("ch_Jiki1_1_Shot1_1_Py_Ft"))
                g.KeyUp(fire(n - 1))
                Assert.Equal(0, g("ch_Jiki1_1_Shot1_1_Py_Ft"))
            Next
            ' Keys pressed and released with no tick in between leave shot slot 0 idle.
            Assert.Equal(0, g("ch_Jiki1_1_Shot1_1_Active")(0))

            ' With Space held, two ticks bring slot 0 into play, and each further tick lowers its
            ' y.
            g.KeyDown(Keys.Space)
            g.Tick(2)
            Assert.Equal(1, g("ch_Jiki1_1_Shot1_1_Active")(0))
            Dim y As Double = g("ch_Jiki1_1_Shot1_1_Py")(0)
            g.Tick()
            Assert.True(g("ch_Jiki1_1_Shot1_1_Py")(0) < y)

            ' Once the key is up, Py_St stays put over five ticks.
            g.KeyUp(Keys.Space)
            Dim volley As Integer = g("ch_Jiki1_1_Shot1_1_Py_St")
            g.Tick(5)
            Assert.Equal(volley, g("ch_Jiki1_1_Shot1_1_Py_St"))
        End Using
    End Sub

    <Fact>
    Public Sub SPausesTheTimerAndAResumesIt()
        Using g As New Game()
            g.KeyDown(Keys.S)
            Assert.False(g("Timer1").Enabled)
            g.KeyDown(Keys.A)
            Assert.True(g("Timer1").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OptionKeysSetTheirSwitchesAndEscCloses()
        Using g As New Game()
            g.KeyDown(Keys.W) : Assert.Equal(0, g("m_Back_On"))
            g.KeyDown(Keys.Q) : Assert.Equal(1, g("m_Back_On"))
            g.KeyDown(Keys.I) : Assert.Equal(1, g("m_Muteki_Mode"))
            g.KeyDown(Keys.U) : Assert.Equal(0, g("m_Muteki_Mode"))
            g.KeyDown(Keys.F2) : Assert.Equal(1, g("m_Gage_On"))
            g.KeyDown(Keys.F1) : Assert.Equal(0, g("m_Gage_On"))
            ' F4 and F3 set the gauge y to 450 or 0. F10 and F9 switch between a borderless and a
            ' sizable window, and Escape disposes the form.
            g.KeyDown(Keys.F4) : Assert.Equal(450, g("m_Gage_Y"))
            g.KeyDown(Keys.F3) : Assert.Equal(0, g("m_Gage_Y"))
            g.KeyDown(Keys.F8) : Assert.Equal(1, g("m_Jiki_Tenmetu"))
            g.KeyDown(Keys.F7) : Assert.Equal(0, g("m_Jiki_Tenmetu"))
            g.KeyDown(Keys.F10) : Assert.Equal(FormBorderStyle.None, g.Form.FormBorderStyle)
            g.KeyDown(Keys.F9) : Assert.Equal(FormBorderStyle.Sizable, g.Form.FormBorderStyle)
            g.KeyDown(Keys.Escape)
            Assert.True(g.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub ClicksCycleTheShipInSelectAndTheShotTypeInPlay()
        Using g As New Game()
            ' During selection, clicks give ships 1, 2 and 3 in turn and leave Click_Shot_No at 0.
            g("m_GameTime") = 150
            g.Click() : Assert.Equal(1, g("m_Jiki_No"))
            g.Click() : Assert.Equal(2, g("m_Jiki_No"))
            g.Click() : Assert.Equal(3, g("m_Jiki_No"))
            Assert.Equal(0, g("Click_Shot_No"))

            ' From 291 each click steps the shot type and raises the fire flag, leaving the ship
            ' as picked.
            g("m_GameTime") = 291
            g.Click() : Assert.Equal(1, g("ch_Jiki1_1_Shot1_1_No"))
            g.Click() : Assert.Equal(2, g("ch_Jiki1_1_Shot1_1_No"))
            Assert.Equal(1, g("ch_Jiki1_1_Shot1_1_Py_Ft"))
            Assert.Equal(3, g("m_Jiki_No"))
            ' With the counter at 12, the click wraps to type 1 and resets the counter to 0.
            g("Click_Shot_No") = 12
            g.Click() : Assert.Equal(1, g("ch_Jiki1_1_Shot1_1_No"))
            Assert.Equal(0, g("Click_Shot_No"))

            ' After 5400 a click leaves the counter at 0.
            g("m_GameTime") = 5401
            g.Click() : Assert.Equal(0, g("Click_Shot_No"))
        End Using
    End Sub

    <Fact>
    Public Sub TheShipFollowsTheMouseFromClock291To5400()
        Using g As New Game()
            g("m_GameTime") = 291
            ' The ship moves by the mouse's change: going from (400, 300) to (500, 350) shifts it
            ' by (100, 50). After 5400 mouse moves are ignored.
            g.MouseMove(400, 300)
            Dim px As Integer = g("ch_Jiki1_1_Px"), py As Integer = g("ch_Jiki1_1_Py")
            g.MouseMove(500, 350)
            Assert.Equal(px + 100, g("ch_Jiki1_1_Px"))
            Assert.Equal(py + 50, g("ch_Jiki1_1_Py"))
            g("m_GameTime") = 5401
            g.MouseMove(100, 100)
            Assert.Equal(px + 100, g("ch_Jiki1_1_Px"))
        End Using
    End Sub

End Class
