''' <summary>Jobs 6 and 15: the stage order, the stage menu, and each stage's music.</summary>
Public Class StageFlowTests
    ''' <summary>
    ''' One tick from -1001 lands on 1, not -1000. Each entry in ends is the tick at which a stage
    ''' hands over. Setting the time to one less and ticking once moves m_Back_No to the next stage
    ''' and restarts the time at 200. After the last stage, tick 5800 returns to stage 0 at -1200.
    ''' </summary>
    <Fact>
    Public Sub StagesFollowEachOtherAtTheirEndTicks()
        Using game As New Game()
            game.SetField("m_GameTime", -1001)
            game.Tick()
            Assert.Equal(1, game.Int("m_GameTime"))
            Dim ends = {200, 5050, 4750, 4750, 5050}
            For stage = 0 To 4
                game.SetField("m_GameTime", ends(stage) - 1)
                game.Tick()
                Assert.Equal(stage + 1, game.Int("m_Back_No"))
                Assert.Equal(200, game.Int("m_GameTime"))
            Next
            game.SetField("m_GameTime", 5799)
            game.Tick()
            Assert.Equal(0, game.Int("m_Back_No"))
            Assert.Equal(-1200, game.Int("m_GameTime"))
        End Using
    End Sub

    <Fact>
    Public Sub TheFileMenuJumpsToEachStage()
        Using game As New Game()
            ' Each File item jumps straight to its stage with the time at 0. StageAll is the one
            ' exception: it returns to stage 0 at -1200. After the run, Stage1 is left unchecked.
            Dim items = {"Stage1", "Stage2", "Stage3", "StageFinal", "StageEnd", "StageAll"}
            Dim stages = {1, 2, 3, 4, 5, 0}
            For i = 0 To items.Length - 1
                game.Menu(items(i) & "ToolStripMenuItem")
                Assert.Equal(stages(i), game.Int("m_Back_No"))
                Assert.Equal(If(stages(i) = 0, -1200, 0), game.Int("m_GameTime"))
                game.Tick()
            Next
            Assert.False(CType(game.Field("Stage1ToolStripMenuItem"), ToolStripMenuItem).Checked)
        End Using
    End Sub

    ''' <summary>
    ''' The music is checked only as wav files found relative to the working directory. SoundBgm00
    ''' is checked after the title's first ticks, and SoundBgm01 to 05 after each stage item and 201
    ''' ticks.
    ''' </summary>
    <Fact>
    Public Sub EachStagePlaysItsMusic()
        Using game As New Game()
            game.Tick(2)
            Assert.True(IO.File.Exists("sound/SoundBgm00.wav"))
            Dim items = {"Stage1", "Stage2", "Stage3", "StageFinal", "StageEnd"}
            For i = 0 To items.Length - 1
                game.Menu(items(i) & "ToolStripMenuItem")
                game.Tick(201)
                Assert.True(IO.File.Exists("sound/SoundBgm0" & (i + 1) & ".wav"))
            Next
            Threading.Thread.Sleep(500)
        End Using
    End Sub
End Class
