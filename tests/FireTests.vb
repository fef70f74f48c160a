''' <summary>Job 4: firing and the shot types.</summary>
Public Class FireTests
    ''' <summary>
    ''' Counts only the slots holding exactly 1; a slot with any other value is not in flight.
    ''' </summary>
    Private Shared Function ShotsInFlight(game As Game) As Integer
        Return game.Arr("ch_Jiki1_1_Shot1_1_Active").Cast(Of Integer)().Count(Function(a) a = 1)
    End Function

    ''' <summary>
    ''' StartStage ticks to 291, when the ship can move, and no shot exists yet. With Space held, 60
    ''' ticks launch some shots. After release, 60 ticks are enough for every shot to leave the
    ''' board.
    ''' </summary>
    <Fact>
    Public Sub HoldingSpaceFiresAndReleasingStopsNewShots()
        Using game As New Game()
            game.StartStage("Stage1ToolStripMenuItem")
            Assert.Equal(0, ShotsInFlight(game))
            game.KeyDown(Keys.Space)
            game.Tick(60)
            Assert.True(ShotsInFlight(game) > 0)
            game.KeyUp(Keys.Space)
            game.Tick(60)
            Assert.Equal(0, ShotsInFlight(game))
        End Using
    End Sub

    <Fact>
    Public Sub ShotKeysAndClicksChooseTheShotType()
        Using game As New Game()
            Dim shotKeys = {Keys.V, Keys.B, Keys.N, Keys.M, Keys.D, Keys.F, Keys.G}
            For i = 0 To shotKeys.Length - 1
                game.KeyDown(shotKeys(i))
                ' Shot keys map in order to types 2 to 8, so V gives 2 and G gives 8. Each key
                ' also sets Py_Ft to 1.
                Assert.Equal(i + 2, game.Int("ch_Jiki1_1_Shot1_1_No"))
                Assert.Equal(1, game.Int("ch_Jiki1_1_Shot1_1_Py_Ft"))
            Next
            ' At tick 300 a click is outside the 1 to 200 ship-choice window, so it steps the shot
            ' type instead. From the 8 left by G, the first click gives 1 and the next gives 2.
            game.SetField("m_GameTime", 300)
            game.Click()
            Assert.Equal(1, game.Int("ch_Jiki1_1_Shot1_1_No"))
            game.Click()
            Assert.Equal(2, game.Int("ch_Jiki1_1_Shot1_1_No"))
        End Using
    End Sub
End Class
