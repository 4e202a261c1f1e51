''' <summary>
''' Drives the game's menu items by clicking them through Choose, then checks the stage number,
''' clock, check marks, window border, about box and closing that the real handlers produce. Each
''' test builds its own Game inside Using, so its form is disposed when the test ends.
''' </summary>
Public Class MenuTests

    Private Shared Sub Choose(g As Game, item As String)
        ' PerformClick raises the item's Click event as a user click would, and the cast throws
        ' InvalidCastException if the named lookup is not a ToolStripMenuItem.
        CType(g(item), ToolStripMenuItem).PerformClick()
    End Sub

    <Fact>
    Public Sub AStageItemStartsThatStageAndUnchecksTheOthers()
        Using g As New Game()
            ' Stage 1 is chosen first so that it carries a check mark, which the final assertion
            ' shows the stage 3 choice removes.
            Choose(g, "Stage1ToolStripMenuItem")
            Choose(g, "Stage3ToolStripMenuItem")
            Assert.Equal(3, g("m_Back_No"))
            Assert.Equal(0, g("m_GameTime"))
            Assert.True(g("Stage3ToolStripMenuItem").Checked)
            Assert.False(g("Stage1ToolStripMenuItem").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub StageAllReturnsToTheTitle()
        Using g As New Game()
            ' Playing into stage 2 at clock 3000 leaves the game mid-stage, so the expected -1200,
            ' the same clock a new Game starts with, shows StageAll resets it.
            g.Play(2, 3000)
            Choose(g, "Stage2ToolStripMenuItem")
            Choose(g, "StageAllToolStripMenuItem")
            Assert.Equal(0, g("m_Back_No"))
            Assert.Equal(-1200, g("m_GameTime"))
            Assert.False(g("Stage2ToolStripMenuItem").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub TitleBarItemsSwitchTheBorderAndUncheckEachOther()
        Using g As New Game()
            Choose(g, "TitleBarOffToolStripMenuItem")
            Assert.Equal(FormBorderStyle.None, g.Form.FormBorderStyle)
            Choose(g, "TitleBarOnToolStripMenuItem")
            Assert.Equal(FormBorderStyle.Sizable, g.Form.FormBorderStyle)
            Assert.False(g("TitleBarOffToolStripMenuItem").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheAboutBox()
        Using g As New Game()
            Choose(g, "AboutToolStripMenuItem")
            ' Single throws unless exactly one Form2 is open, so this also checks that only one
            ' about box appeared.
            Dim about = Application.OpenForms.OfType(Of QuaviTo.Form2)().Single()
            Assert.True(about.Visible)
            about.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheGame()
        Using g As New Game()
            Choose(g, "ExitToolStripMenuItem")
            Assert.True(g.Form.IsDisposed)
        End Using
    End Sub

End Class
