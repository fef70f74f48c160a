''' <summary>Job 7: lives and game over.</summary>
Public Class LivesTests
    ''' <summary>
    ''' The JikiSuu1 item cuts the lives to 1 before the ram. Active turning 2 marks game over, with
    ''' the lives at 0. When Active returns to 1, play has gone on with the lives reset to 10.
    ''' </summary>
    <Fact>
    Public Sub LosingTheLastLifeShowsGameOverAndPlayGoesOnWithTenLives()
        Using game As New Game()
            Dim enemy = game.FirstEnemy()
            game.Menu("JikiSuu1ToolStripMenuItem")
            Assert.Equal(1, game.Int("m_Jiki_Suu"))
            game.Ram(enemy)
            game.TickUntil(Function() game.Int("ch_Jiki1_1_Active") = 2, 40)
            Assert.Equal(0, game.Int("m_Jiki_Suu"))
            game.TickUntil(Function() game.Int("ch_Jiki1_1_Active") = 1, 200)
            Assert.Equal(10, game.Int("m_Jiki_Suu"))
        End Using
    End Sub
End Class
