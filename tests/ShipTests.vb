''' <summary>Jobs 2, 3 and 14: choosing, moving and steering the ship.</summary>
Public Class ShipTests
    ''' <summary>
    ''' At tick 150, inside the choice window, Right gives ship 2, Up gives 3, and Left after 3
    ''' gives 1. At tick 250 Right no longer changes the choice.
    ''' </summary>
    <Fact>
    Public Sub ArrowsChooseTheShipOnlyDuringTheChoiceWindow()
        Using game As New Game()
            game.SetField("m_GameTime", 150)
            game.KeyDown(Keys.Right)
            Assert.Equal(2, game.Int("m_Jiki_No"))
            game.KeyDown(Keys.Up)
            Assert.Equal(3, game.Int("m_Jiki_No"))
            game.KeyDown(Keys.Left)
            Assert.Equal(1, game.Int("m_Jiki_No"))
            game.SetField("m_GameTime", 250)
            game.KeyDown(Keys.Right)
            Assert.Equal(1, game.Int("m_Jiki_No"))
        End Using
    End Sub

    ''' <summary>
    ''' The time is never set here, so these keys and the menu item work while the title runs from
    ''' its load value.
    ''' </summary>
    <Fact>
    Public Sub LettersAndTheJikiMenuChooseTheShipAtAnyTime()
        Using game As New Game()
            game.KeyDown(Keys.X)
            Assert.Equal(2, game.Int("m_Jiki_No"))
            game.KeyDown(Keys.C)
            Assert.Equal(3, game.Int("m_Jiki_No"))
            game.KeyDown(Keys.Z)
            Assert.Equal(1, game.Int("m_Jiki_No"))
            game.Menu("JikiType3ToolStripMenuItem")
            Assert.Equal(3, game.Int("m_Jiki_No"))
        End Using
    End Sub

    ''' <summary>
    ''' At tick 50, four clicks give ships 1, 2, 3 and then 1 again. At tick 300 a click leaves the
    ''' choice at 1.
    ''' </summary>
    <Fact>
    Public Sub ClicksCycleTheShipInTicksOneToTwoHundred()
        Using game As New Game()
            game.SetField("m_GameTime", 50)
            Dim chosen As New List(Of Integer)
            For i = 1 To 4
                game.Click()
                chosen.Add(game.Int("m_Jiki_No"))
            Next
            Assert.Equal({1, 2, 3, 1}, chosen)
            game.SetField("m_GameTime", 300)
            game.Click()
            Assert.Equal(1, game.Int("m_Jiki_No"))
        End Using
    End Sub

    ''' <summary>
    ''' Each tick with an arrow held moves the ship 8 pixels. After KeyUp the next tick adds
    ''' nothing. Two ticks of Up lower Py by 16.
    ''' </summary>
    <Fact>
    Public Sub ArrowsMoveTheShipAndReleaseStopsIt()
        Using game As New Game()
            game.StartStage("Stage1ToolStripMenuItem")
            Dim x = game.Int("ch_Jiki1_1_Px")
            game.KeyDown(Keys.Right)
            game.Tick()
            Assert.Equal(x + 8, game.Int("ch_Jiki1_1_Px"))
            game.KeyUp(Keys.Right)
            game.Tick()
            Assert.Equal(x + 8, game.Int("ch_Jiki1_1_Px"))
            Dim y = game.Int("ch_Jiki1_1_Py")
            game.KeyDown(Keys.Up)
            game.Tick(2)
            Assert.Equal(y - 16, game.Int("ch_Jiki1_1_Py"))
        End Using
    End Sub

    ''' <summary>
    ''' In key mode a MouseMove leaves Px unchanged. In mouse mode the ship goes to the pointer
    ''' offset by -15 and -70, plus half the gap between the form and 1280 by 720, less 20 for each
    ''' step of igs1_1 above 1. For example, a 1280 by 720 form with igs1_1 at 1 puts the ship at
    ''' (385, 230).
    ''' </summary>
    <Fact>
    Public Sub TheMouseSteersOnlyInMouseInput()
        Using game As New Game()
            game.StartStage("Stage1ToolStripMenuItem")
            Dim x = game.Int("ch_Jiki1_1_Px")
            game.Menu("KeyToolStripMenuItem")
            game.MouseMove(400, 300)
            Assert.Equal(x, game.Int("ch_Jiki1_1_Px"))
            game.Menu("MouseToolStripMenuItem")
            game.MouseMove(400, 300)
            Assert.Equal(CInt(400 - 15 + (1280 - game.Form.Width) / 2), game.Int("ch_Jiki1_1_Px"))
            Assert.Equal(CInt(300 - 70 + (720 - game.Form.Height) / 2 - 20 * (game.Int("igs1_1") - 1)), game.Int("ch_Jiki1_1_Py"))
        End Using
    End Sub
End Class
