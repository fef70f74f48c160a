''' <summary>Job 5: a stage spawns and moves its enemies, shots destroy them, hits cost lives.</summary>
Public Class PlayTests
    <Fact>
    Public Sub FiringThroughStageOneKillsEnemiesAndScoresForTheShipInUse()
        Using game As New Game()
            ' X picks ship 2 before the stage starts. Setting the time to 600 jumps to where
            ' enemies come on. Once the kill count m_Gekituisuu rises, only the score kept for
            ' ship 2 may have grown.
            game.KeyDown(Keys.X)
            game.StartStage("Stage1ToolStripMenuItem")
            game.SetField("m_GameTime", 600)
            game.KeyDown(Keys.Space)
            game.TickUntil(Function() game.Int("m_Gekituisuu") > 0, 400)
            Assert.True(game.Int("m_Score_p2") > 0)
            Assert.Equal(0, game.Int("m_Score_p1"))
            Assert.Equal(0, game.Int("m_Score_p3"))
        End Using
    End Sub

    ''' <summary>
    ''' The ram sets BonBon to 1 on its own tick even with invincibility on from I. Thirty ticks
    ''' later the lives are still 10. No second ram follows U, yet within the next 30 ticks the
    ''' count drops from 10 to 9.
    ''' </summary>
    <Fact>
    Public Sub AHitCostsALifeOnlyOutsideInvincibleMode()
        Using game As New Game()
            Dim enemy = game.FirstEnemy()
            game.KeyDown(Keys.I)
            game.Ram(enemy)
            Assert.Equal(1, game.Int("ch_Jiki1_1_BonBon"))
            game.Tick(30)
            Assert.Equal(10, game.Int("m_Jiki_Suu"))
            game.KeyDown(Keys.U)
            game.Tick(30)
            Assert.Equal(9, game.Int("m_Jiki_Suu"))
        End Using
    End Sub

    <Fact>
    Public Sub AHitBlowsTheShipUp()
        Using game As New Game()
            ' Within 20 ticks of the ram, at least one slot of the ship's explosion array must
            ' hold 1.
            game.Ram(game.FirstEnemy())
            game.Tick(20)
            Assert.Contains(1, game.Arr("ch_Jiki1_1_Bakuhatuen1_1_0_active").Cast(Of Integer)())
        End Using
    End Sub

    <Fact>
    Public Sub AShotFlaggedOnTheUpperHalfOfAnEnemyHitsIt()
        Using game As New Game()
            game.StartStage("Stage1ToolStripMenuItem")
            ' Enemy slot 60 is placed at (500, 100), with shot 0 ten pixels below it at y 110. The
            ' two-dimensional Stb flag for that shot and enemy is set by hand. The shot positions
            ' are written as Doubles, 500.0 and 110.0, not Integers.
            Const shot = 0, enemy = 60
            game.Arr("ch_Teki1_1_Px").SetValue(500, enemy)
            game.Arr("ch_Teki1_1_Py").SetValue(100, enemy)
            game.Arr("ch_Jiki1_1_Shot1_1_Active").SetValue(1, shot)
            game.Arr("ch_Jiki1_1_Shot1_1_Px").SetValue(500.0, shot)
            game.Arr("ch_Jiki1_1_Shot1_1_Py").SetValue(110.0, shot)
            game.Arr("ch_Jiki1_1_Shot1_1_Stb").SetValue(1, shot, enemy)
            ' One tick must both retire the shot and clear its flag for that enemy.
            game.Tick()
            Assert.Equal(0, game.Arr("ch_Jiki1_1_Shot1_1_Active").GetValue(shot))
            Assert.Equal(0, game.Arr("ch_Jiki1_1_Shot1_1_Stb").GetValue(shot, enemy))
        End Using
    End Sub

    ''' <summary>
    ''' Time 3420 in stage 2 brings enemy 56 on, and the test waits up to 400 ticks for its bullet
    ''' slot 1. Reading drt before each of three ticks gives 1, 2 and 3. So the value grows by
    ''' exactly one per tick from 1 when the bullet is first seen active.
    ''' </summary>
    <Fact>
    Public Sub EnemyFiftySixSteersItsStageTwoBulletsOnceAFrame()
        Using game As New Game()
            game.StartStage("Stage2ToolStripMenuItem")
            game.SetField("m_GameTime", 3420)
            Dim active = Function() game.Arr("ch_Teki1_1_BW_V2_Val2_0_0_active")
            game.TickUntil(Function() CInt(active().GetValue(56, 1)) = 1, 400)
            Dim steps As New List(Of Integer)
            For i = 1 To 3
                steps.Add(CInt(game.Arr("ch_Teki1_1_BW_V2_Val2_0_0_drt").GetValue(56, 1)))
                game.Tick()
            Next
            Assert.Equal({1, 2, 3}, steps)
        End Using
    End Sub

    ''' <summary>
    ''' The test waits for bullet 21, then takes the midpoint of bullets 1 and 21 in x. The pod's x
    ''' is Px minus 10 plus 4.6 times Rt1_10. For example, Px 500 with Rt1_10 0 gives a pod at 490,
    ''' so the midpoint must be 515 to three decimal places.
    ''' </summary>
    <Fact>
    Public Sub EnemyFiftySixsStageTwoPodBulletsLeaveThePodSymmetrically()
        Using game As New Game()
            game.StartStage("Stage2ToolStripMenuItem")
            game.SetField("m_GameTime", 3420)
            Dim active = Function() game.Arr("ch_Teki1_1_BW_V2_Val3_0_0_active")
            game.TickUntil(Function() CInt(active().GetValue(56, 21)) = 1, 600)
            Dim x = game.Arr("ch_Teki1_1_BW_V2_Val3_0_0_x")
            Dim middle = (CDbl(x.GetValue(56, 1)) + CDbl(x.GetValue(56, 21))) / 2
            Dim pod = CInt(game.Arr("ch_Teki1_1_Px").GetValue(56)) - 10 + 4.6 * CInt(game.Arr("ch_Teki1_1_Rt1_10").GetValue(56))
            Assert.Equal(pod + 25, middle, 3)
        End Using
    End Sub
End Class
