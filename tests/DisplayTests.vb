''' <summary>Jobs 10 to 13: the gauge, the display options, pause and game speed.</summary>
Public Class DisplayTests
    ''' <summary>
    ''' Tick(250) leaves the stage well past its start before any key is pressed. Pixel reads the
    ''' frame the last Tick left in BackgroundImage, so each key needs one more Tick before the
    ''' check. Yellow at (500, 110) is the gauge drawn in its top place.
    ''' </summary>
    <Fact>
    Public Sub F2ShowsAndF1HidesTheGauge()
        Using game As New Game()
            game.Menu("Stage1ToolStripMenuItem")
            game.Tick(250)
            game.KeyDown(Keys.F2)
            game.Tick()
            Assert.Equal(Color.Yellow.ToArgb(), game.Pixel(500, 110))
            game.KeyDown(Keys.F1)
            game.Tick()
            Assert.NotEqual(Color.Yellow.ToArgb(), game.Pixel(500, 110))
        End Using
    End Sub

    ''' <summary>
    ''' F2 and F4 are both pressed before a single Tick. That frame must already draw the gauge at y
    ''' 560 and leave (500, 110) empty. So the place F4 chooses applies to the very next frame.
    ''' </summary>
    <Fact>
    Public Sub F4PutsTheRingGaugeLowerAndF3BackAtTheTop()
        Using game As New Game()
            game.Menu("Stage1ToolStripMenuItem")
            game.Tick(250)
            game.KeyDown(Keys.F2)
            game.KeyDown(Keys.F4)
            game.Tick()
            Assert.Equal(Color.Yellow.ToArgb(), game.Pixel(500, 560))
            Assert.NotEqual(Color.Yellow.ToArgb(), game.Pixel(500, 110))
            game.KeyDown(Keys.F3)
            game.Tick()
            Assert.Equal(Color.Yellow.ToArgb(), game.Pixel(500, 110))
        End Using
    End Sub

    ''' <summary>
    ''' W with F11, and Q with F12, are each pressed as a pair before one Tick. The test shows that
    ''' both points, (640, 400) and (100, 400), go black and come back together. It does not show
    ''' which key of a pair governs which point.
    ''' </summary>
    <Fact>
    Public Sub BackgroundAndWallpaperKeysBlankAndRestoreTheirAreas()
        Using game As New Game()
            game.Menu("Stage1ToolStripMenuItem")
            game.Tick(250)
            game.KeyDown(Keys.W)
            game.KeyDown(Keys.F11)
            game.Tick()
            Assert.Equal(Color.Black.ToArgb(), game.Pixel(640, 400))
            Assert.Equal(Color.Black.ToArgb(), game.Pixel(100, 400))
            game.KeyDown(Keys.Q)
            game.KeyDown(Keys.F12)
            game.Tick()
            Assert.NotEqual(Color.Black.ToArgb(), game.Pixel(640, 400))
            Assert.NotEqual(Color.Black.ToArgb(), game.Pixel(100, 400))
        End Using
    End Sub

    ''' <summary>
    ''' No Tick is made here: the key handler and the menu items set FormBorderStyle at once, with
    ''' F10 or TitleBarOff giving None and F9 or TitleBarOn giving Sizable.
    ''' </summary>
    <Fact>
    Public Sub TitleBarKeysAndMenuSetTheBorder()
        Using game As New Game()
            game.KeyDown(Keys.F10)
            Assert.Equal(FormBorderStyle.None, game.Form.FormBorderStyle)
            game.KeyDown(Keys.F9)
            Assert.Equal(FormBorderStyle.Sizable, game.Form.FormBorderStyle)
            game.Menu("TitleBarOffToolStripMenuItem")
            Assert.Equal(FormBorderStyle.None, game.Form.FormBorderStyle)
            game.Menu("TitleBarOnToolStripMenuItem")
            Assert.Equal(FormBorderStyle.Sizable, game.Form.FormBorderStyle)
        End Using
    End Sub

    ''' <summary>
    ''' Game's constructor switches Timer1 off, so A must switch it back on for the real message
    ''' loop to advance m_GameTime. Pump waits up to ten seconds for the first change. After S, 300
    ''' ms of pumping must leave m_GameTime exactly where it stopped.
    ''' </summary>
    <Fact>
    Public Sub SPausesTheGameAndAResumesIt()
        Using game As New Game()
            game.KeyDown(Keys.A)
            Assert.True(game.Timer.Enabled)
            Dim start = game.Int("m_GameTime")
            game.Pump(Function() game.Int("m_GameTime") <> start, 10000)
            game.KeyDown(Keys.S)
            Assert.False(game.Timer.Enabled)
            Dim paused = game.Int("m_GameTime")
            Assert.NotEqual(start, paused)
            game.Pump(Function() False, 300)
            Assert.Equal(paused, game.Int("m_GameTime"))
        End Using
    End Sub

    ''' <summary>
    ''' Each timer item sets Interval in milliseconds. Choosing Timer5 after Timer10 must also clear
    ''' the Timer10 tick mark.
    ''' </summary>
    <Fact>
    Public Sub TheTimerMenuSetsTheTickIntervalAndUnchecksTheOthers()
        Using game As New Game()
            game.Menu("Timer10ToolStripMenuItem")
            Assert.Equal(10, game.Timer.Interval)
            game.Menu("Timer5ToolStripMenuItem")
            Assert.Equal(5, game.Timer.Interval)
            Assert.False(CType(game.Field("Timer10ToolStripMenuItem"), ToolStripMenuItem).Checked)
        End Using
    End Sub
End Class
