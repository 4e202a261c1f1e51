''' <summary>
''' Checks the clock-driven stage changes: EndOf sets a stage two ticks before its end. The tests
''' then check the next stage number, the restart clock, the carried score and high score, and the
''' rising staff roll in stage 5.
''' </summary>
Public Class StageTests

    Private Shared Sub EndOf(g As Game, stage As Integer, clock As Integer)
        g("m_Back_No") = stage
        ' Starting at clock - 2 means the first Tick stays in the stage and the second reaches the
        ' end, e.g. stage 1 with 5650 goes 5648, 5649, 5650.
        g("m_GameTime") = clock - 2
        g.Tick()
        Assert.Equal(stage, g("m_Back_No"))
        g.Tick()
    End Sub

    <Fact>
    Public Sub StagesEndAt5650Then5750Then5800AndTheLastReturnsToTheTitle()
        Using g As New Game()
            For stage = 1 To 3
                EndOf(g, stage, 5650)
                Assert.Equal(stage + 1, g("m_Back_No"))
                Assert.Equal(200, g("m_GameTime"))
            Next
            EndOf(g, 4, 5750)
            Assert.Equal(5, g("m_Back_No"))
            ' This extra tick from 200 to 201 shows stage 5 keeps running its clock after the
            ' switch.
            g.Tick()
            Assert.Equal(201, g("m_GameTime"))
            EndOf(g, 5, 5800)
            Assert.Equal(0, g("m_Back_No"))
            Assert.Equal(-1200, g("m_GameTime"))
        End Using
    End Sub

    <Fact>
    Public Sub TheScoreCarriesIntoTheNextStage()
        Using g As New Game()
            g("m_Score") = 700
            EndOf(g, 2, 5650)
            ' One tick into stage 3 is the point where stage 1 clears the score, so 700 remaining
            ' here shows only stage 1 does that.
            g.Tick()
            Assert.Equal(201, g("m_GameTime"))
            Assert.Equal(700, g("m_Score"))
            Assert.Equal(700, g("m_HiScore"))
        End Using
    End Sub

    <Fact>
    Public Sub TheStaffRollRisesInStageFive()
        Using g As New Game()
            g.Play(5, 2098)
            g.Tick()
            Dim start As Integer = g("ch_StaffRoll1_1_Py")
            g.Tick(10)
            Assert.True(g("ch_StaffRoll1_1_Py") < start)
        End Using
    End Sub

End Class
