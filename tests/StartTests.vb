''' <summary>
''' Checks what a new Game sets up at load, then walks from the title through ship select into stage
''' one. It checks that the score is cleared one tick after the stage starts.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub LoadReadsTheArtStartsTheTimerAndAttachesTheMenu()
        Using g As New Game()
            Assert.NotNull(g("PicTitle00_Ptn01").Image)
            Assert.NotNull(g("PicLayerCg14_03").Image)
            Assert.True(g("Timer1").Enabled)
            Assert.Same(g("ContextMenuStrip1"), g.Form.ContextMenuStrip)
        End Using
    End Sub

    <Fact>
    Public Sub TheTitleLeadsThroughShipSelectToStageOneWhichClearsTheScore()
        Using g As New Game()
            Assert.Equal(-1200, g("m_GameTime"))
            g("m_Score") = 500
            Dim ticks = 0
            ' The 2000-tick cap makes a title that never advances fail the next assertion instead
            ' of hanging.
            While g("m_Back_No") = 0 And ticks < 2000
                g.Tick()
                ticks += 1
            End While
            Assert.Equal(1, g("m_Back_No"))
            Assert.Equal(200, g("m_GameTime"))
            ' The score survives the tick that enters stage 1 at clock 200 and is cleared only on
            ' the next tick, at 201.
            Assert.Equal(500, g("m_Score"))
            g.Tick()
            Assert.Equal(201, g("m_GameTime"))
            Assert.Equal(0, g("m_Score"))
            ' Each tick's new frame releases the one it replaces.
            Dim frame = g.Form.BackgroundImage
            g.Tick()
            ' Reading Width on a disposed Image throws ArgumentException, which is how the release
            ' is detected.
            Assert.Throws(Of ArgumentException)(Function() frame.Width)
        End Using
    End Sub

End Class
