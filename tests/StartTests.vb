''' <summary>Jobs 1, 16 and 17: start, version box and exit.</summary>
Public Class StartTests
    ''' <summary>
    ''' TimerEnabledByLoad holds Timer1's state from before the constructor switched it off, which
    ''' shows that Form1_Load started it. Pumping the real timer until -1195 proves at least five
    ''' ticks ran while m_Back_No stayed 0.
    ''' </summary>
    <Fact>
    Public Sub LoadGivesEveryPictureItsArtAttachesTheMenuAndTheTimerRunsTheTitle()
        Using game As New Game()
            Dim boxes = game.Form.Controls.OfType(Of PictureBox)().ToList()
            Assert.True(boxes.Count >= 400)
            Assert.All(boxes, Sub(box) Assert.NotNull(box.Image))
            Assert.Same(game.Field("ContextMenuStrip1"), game.Form.ContextMenuStrip)
            Assert.True(game.TimerEnabledByLoad)
            Assert.Equal("LASER VULCAN SF RETRO SHOOTING GAME VB2022 FENNEFEN GAME WORLD", game.Form.Text)
            Assert.Equal(-1200, game.Int("m_GameTime"))
            game.Timer.Enabled = True
            game.Pump(Function() game.Int("m_GameTime") >= -1195, 10000)
            Assert.True(game.Int("m_GameTime") >= -1195)
            Assert.Equal(0, game.Int("m_Back_No"))
            ' Each tick shows a new frame and frees the one it replaces.
            Dim shown = game.Frame
            game.Tick()
            Assert.NotSame(shown, game.Frame)
            ' Reading Width of a disposed Bitmap throws ArgumentException, so this proves the
            ' replaced frame was freed.
            Assert.Throws(Of ArgumentException)(Function() shown.Width)
        End Using
    End Sub

    <Fact>
    Public Sub VersionBoxOpensTheVersionWindow()
        Using game As New Game()
            game.Menu("VersionBoxToolStripMenuItem")
            ' Single fails unless exactly one Version1 window is open. Closing it keeps it from
            ' staying open after this test.
            Dim box = Application.OpenForms.OfType(Of LaserVulcan01.Version1)().Single()
            Assert.True(box.Visible)
            box.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EscapeAndFileExitCloseTheGame()
        ' Each way out disposes the form, so each needs a fresh Game.
        Using game As New Game()
            game.KeyDown(Keys.Escape)
            Assert.True(game.Form.IsDisposed)
        End Using
        Using game As New Game()
            game.Menu("ExitToolStripMenuItem")
            Assert.True(game.Form.IsDisposed)
        End Using
    End Sub
End Class
