''' <summary>Jobs 8 and 9: scores, the ranking and the staff roll.</summary>
Public Class ScoreTests
    ''' <summary>
    ''' With ship 2 chosen, a score of 500 reaches m_HiScore_p2 after one tick. The Stage1 item is
    ''' then clicked twice. The 201 ticks from the 0 it sets carry play past tick 200, after which
    ''' the score is 0 and the high score still 500.
    ''' </summary>
    <Fact>
    Public Sub HighScoreFollowsTheScoreAndOutlivesANewGame()
        Using game As New Game()
            game.KeyDown(Keys.X)
            game.StartStage("Stage1ToolStripMenuItem")
            game.SetField("m_Score_p2", 500)
            game.Tick()
            Assert.Equal(500, game.Int("m_HiScore_p2"))
            game.Menu("Stage1ToolStripMenuItem")
            game.Menu("Stage1ToolStripMenuItem")
            game.Tick(201)
            Assert.Equal(0, game.Int("m_Score_p2"))
            Assert.Equal(500, game.Int("m_HiScore_p2"))
        End Using
    End Sub

    ''' <summary>
    ''' Ship 3 is chosen and both ship 1 and ship 3 have scores. After StageEnd and 201 ticks,
    ''' m_Score must equal the ship 3 figure, 5000, not ship 1's 100.
    ''' </summary>
    <Fact>
    Public Sub TheRankingTakesTheChosenShipsScore()
        Using game As New Game()
            game.KeyDown(Keys.C)
            game.SetField("m_Score_p1", 100)
            game.SetField("m_Score_p3", 5000)
            game.Menu("StageEndToolStripMenuItem")
            game.Tick(201)
            Assert.Equal(5000, game.Int("m_Score"))
        End Using
    End Sub

    ''' <summary>
    ''' With the time set to 2098, one tick puts the roll at 720 plus 100. The next 100 ticks lift
    ''' it by 4 per tick, to 820 minus 400, which is 420.
    ''' </summary>
    <Fact>
    Public Sub TheStaffRollRisesInTheShipsColour()
        Using game As New Game()
            game.KeyDown(Keys.C)
            game.Menu("StageEndToolStripMenuItem")
            game.SetField("m_GameTime", 2098)
            game.Tick()
            Assert.Equal(720 + 100, game.Int("ch_StaffRoll1_1_Py"))
            game.Tick(100)
            Assert.Equal(820 - 4 * 100, game.Int("ch_StaffRoll1_1_Py"))
            ' The block x 380 to 700, y 400 to 460 covers the risen roll. It must show cyan for
            ' ship 3 and no yellow anywhere.
            Dim colours As New HashSet(Of Integer)
            For x = 380 To 700
                For y = 400 To 460
                    colours.Add(game.Pixel(x, y))
                Next
            Next
            Assert.Contains(Color.Cyan.ToArgb(), colours)
            Assert.DoesNotContain(Color.Yellow.ToArgb(), colours)
            ' The tick that reaches 3100 still lifts the roll by 4, and the tick after it leaves
            ' the roll where it is.
            game.SetField("m_GameTime", 3099)
            Dim rollY = game.Int("ch_StaffRoll1_1_Py")
            game.Tick()
            Assert.Equal(rollY - 4, game.Int("ch_StaffRoll1_1_Py"))
            game.Tick()
            Assert.Equal(rollY - 4, game.Int("ch_StaffRoll1_1_Py"))
        End Using
    End Sub
End Class
