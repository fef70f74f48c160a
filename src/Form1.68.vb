' Runs a timer-driven game loop on the form: each Timer1 tick draws every layer into a fresh
' bitmap, shows it as the form's background, and then advances movement, stage timing and enemy
' updates for the next frame. Keyboard, mouse and menu handlers only write shared fields such as
' ch_Jiki1_1_Dx/Dy, the shot flag and number, m_Jiki_No, m_Back_No and m_GameTime, and the next
' tick reads them. m_GameTime counts ticks within a stage, and m_Back_No selects the stage, which
' the tick advances from 0 to 5 before wrapping. Menu items form exclusive groups by unchecking
' their siblings, and they either restart a stage or change the timer interval.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Order matters here. All drawing happens before any Move or Put call, so the frame shown
    ''' reflects the state left by the previous tick. Later draw calls paint over earlier ones,
    ''' which layers the frame back to front from the background through enemies, player, overlays
    ''' and title.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' A new bitmap is built every tick. Below, it becomes the form's BackgroundImage, which
        ' keeps it alive after this method returns, and it is disposed on the following tick when
        ' it is replaced.
        Dim b As New Bitmap(B1280, B480)
        ' InitData1_1 runs before the increment whenever the counter reads 1 or 200. Every stage
        ' change below sets m_GameTime to 200, so the next tick reinitialises and then moves to
        ' 201. The wrap to -1200 also passes through 1 on the way up, which triggers one extra
        ' initialisation.
        If m_GameTime = 1 Or m_GameTime = 200 Then InitData1_1()
        m_GameTime += 1
        ' Scores and counters reset only on the tick that enters stage 1 play (count 201). A run
        ' through stages 2 to 5 therefore keeps accumulating, and stages 2 to 4 started from the
        ' menu keep whatever totals were left.
        If m_Back_No = 1 And m_GameTime = 201 Then
            m_Score_p1 = 0
            m_Score_p2 = 0
            m_Score_p3 = 0
            m_Gekituisuu = 0
            m_Itemusuu = 0
            m_CoinItemusuu = 0
            m_Totalsuu = 0
        End If
        DisplayBack1_1(b)
        DisplayTeki_0_56_St1(b)
        DisplayTeki_0_56_St2(b)
        DisplayTeki_0_56_St3(b)
        DisplayTeki_0_56_St4(b)
        DisplayTeki_0_56_St5(b)
        DisplayTeki1_1_Bakuhatuen1_1_0(b)
        DrawTeki1_1_C_V2_Val00_0_0(b)
        DrawTeki1_1_V18_108_En_Val1_0_0(b)
        DrawTeki1_1_V18_108_En_Val1_0_1(b)
        DrawTeki1_1_CLR_V10_Val0_0_0(b)
        DrawTeki1_1_C_V1_Val0_0_2(b)
        DrawTeki1_1_C_V1_Val0_0_1(b)
        DrawTeki1_1_C_V1_Val0_0_0(b)
        DrawTeki1_1_C_V3_Val0_0_0(b)
        DrawTeki1_1_C_V5_Val0_0_0(b)
        DrawTeki1_1_C_V2_Val0_0_0(b)
        DrawTeki1_1_C_V2_Val1_0_0(b)
        DrawTeki1_1_C_V2_Val2_0_0(b)
        DrawTeki1_1_C_V2_Val3_0_0(b)
        DrawTeki1_1_CLR_V6_Val0_0_0(b)
        DrawTeki1_1_V18_108_En_Val2_0_0(b)
        DrawTeki1_1_V18_108_En_Val0_0_0(b)
        DrawTeki1_1_V18_108_En_Val0_0_1(b)
        DrawTeki1_1_V36_Val0_0_0(b)
        DrawTeki1_1_V36_Val0_0_1(b)
        DrawTeki1_1_YW_V2_Val0_0_0(b)
        DrawTeki1_1_YW_V2_Val0_0_1(b)
        DrawTeki1_1_YW_V2_Val0_0_2(b)
        DrawTeki1_1_BW_V2_Val0_0_0(b)
        DrawTeki1_1_BW_V2_Val1_0_0(b)
        DrawTeki1_1_BW_V2_Val2_0_0(b)
        DrawTeki1_1_BW_V2_Val3_0_0(b)
        ' Player shots, the player and its explosion are drawn after all enemy layers so they
        ' appear on top of them. DisplayBack1_2 is then painted over the player.
        DisplayJiki1_1Shot1_1(b)
        Display_Jiki1_1_Stb1_1_Shot1_1(b)
        Display_Jiki1_1(b)
        DrawJiki1_1_Bakuhatuen1_1_0(b)
        DisplayBack1_2(b)
        ' Staff roll, ranking and game-over layers follow, then the stage text overlays. Selection
        ' and title layers come near the end, so they cover the gameplay beneath them.
        DrawStaffRoll1_1_1(b)
        DrawScoreRanking1_1_1(b)
        DisplayGameOver1_1_1(b)
        ' The third argument to Draw_Text_2dCg1_1_1 differs per stage and is passed as a plain
        ' number. How it is used is defined inside that method.
        If m_Back_No = 1 Then Draw_Text_2dCg1_1_1(b, PicText_NextStage_1_1.Image, 4820)
        If m_Back_No = 2 Or m_Back_No = 3 Then Draw_Text_2dCg1_1_1(b, PicText_NextStage_1_1.Image, 4420)
        If m_Back_No = 1 Or m_Back_No = 4 Then Draw_Text_2dCg1_1_1(b, PicText_GameClear_1_1.Image, 4600)
        If m_Back_No = 2 Or m_Back_No = 3 Then Draw_Text_2dCg1_1_1(b, PicText_GameClear_1_1.Image, 4200)
        If m_Back_No = 4 Then Draw_Text_2dCg1_1_1(b, PicText_Warning_1_1.Image, 630)
        ' In VB, And binds tighter than Or, so this condition reads (1 <= m_Back_No <= 3) Or
        ' m_Back_No = 5. Stage 0 gets no warning text, and stage 4 gets its warning through the
        ' line above with 630 instead of 4 * 755 = 3020.
        If 1 <= m_Back_No And m_Back_No <= 3 Or m_Back_No = 5 Then Draw_Text_2dCg1_1_1(b, PicText_Warning_1_1.Image, 4 * 755)
        DisplayStageNo1_1_1(b)
        ' 4 * 55 = 220, which falls just after play begins at count 201. Stages 0 and 5 get no
        ' GameStart text.
        If 1 <= m_Back_No And m_Back_No <= 4 Then Draw_Text_2dCg1_1_1(b, PicText_GameStart_1_1.Image, 4 * 55)
        DisplayJikiSuu1_1_1(b)
        Display_Gage1_1_1(b)
        DisplayScore1_1_1(b)
        DisplayJikiSelect1_1_1(b)
        DislayTitle1_1(b, PicTitle00.Image, PicTitle01.Image)
        ' With the wallpaper off, the columns from x 0 to 319 and from x 960 to 1279 are painted
        ' black over everything drawn so far. Only the strip from x 320 to 959 stays visible.
        ' These coordinates are fixed numbers and are not derived from B1280.
        If m_Kabegami00_On = 1 Then
            DisplayTitle00_Kabegami00(b, PicTitle00_Kabegami00.Image)
        Else
            ' The Graphics object wraps the bitmap and is disposed right after use, so its handle
            ' is released on every tick.
            Dim g As Graphics = Graphics.FromImage(b)
            g.FillRectangle(Brushes.Black, 0, 0, 320, B480)
            g.FillRectangle(Brushes.Black, 960, 0, 320, B480)
            g.Dispose()
        End If
        ' The image is swapped first and disposed second, so the form never points at a disposed
        ' image. Without the Dispose call, each tick would leak one bitmap.
        Dim oldImage As Image = BackgroundImage
        BackgroundImage = b
        If oldImage IsNot Nothing Then oldImage.Dispose()
        BackgroundImageLayout = ImageLayout.Stretch
        ' Refresh repaints synchronously, so the new frame is on screen before any state is
        ' advanced.
        Me.Refresh()
        ' Player, shot and explosion updates run after the display step, followed by Put_GameNo01
        ' to 05. Their effect is first seen in the next tick's frame.
        MoveBack0_0_0()
        MoveJiki1_1()
        SetJiki1_1Shot1_1()
        MoveJiki1_1Shot1_1()
        MoveJiki1_1_Stb1_1_Shot1_1()
        MoveJiki1_1_Bakuhatuen1_1_0()
        Put_GameNo01()
        Put_GameNo02()
        Put_GameNo03()
        Put_GameNo04()
        Put_GameNo05()

        ' Stage progression runs only when m_Version_No is 1. The If blocks are separate and
        ' checked in order, so a block that raises m_Back_No lets the next block see the new stage
        ' in the same tick. This causes no double advance, because the new stage starts at count
        ' 200, which is below every end threshold.
        If m_Version_No = 1 Then
            If m_Back_No = 0 Then
                ' Each stage block copies each of the three scores into its high score when the
                ' score is larger. High scores therefore follow the running scores on every tick
                ' of stages 0 to 5.
                If m_Score_p1 > m_HiScore_p1 Then m_HiScore_p1 = m_Score_p1
                If m_Score_p2 > m_HiScore_p2 Then m_HiScore_p2 = m_Score_p2
                If m_Score_p3 > m_HiScore_p3 Then m_HiScore_p3 = m_Score_p3
                ' Stage 0 lasts until the count reaches 200. When it is entered from the wrap at
                ' -1200, that takes about 1400 ticks.
                If m_GameTime >= 200 Then
                    m_Back_No += 1
                    m_GameTime = 200
                End If
            End If
            If m_Back_No = 1 Then
                If m_Score_p1 > m_HiScore_p1 Then m_HiScore_p1 = m_Score_p1
                If m_Score_p2 > m_HiScore_p2 Then m_HiScore_p2 = m_Score_p2
                If m_Score_p3 > m_HiScore_p3 Then m_HiScore_p3 = m_Score_p3
                If m_GameTime >= 5050 Then
                    m_Back_No += 1
                    m_GameTime = 200
                End If
            End If
            If m_Back_No = 2 Then
                If m_Score_p1 > m_HiScore_p1 Then m_HiScore_p1 = m_Score_p1
                If m_Score_p2 > m_HiScore_p2 Then m_HiScore_p2 = m_Score_p2
                If m_Score_p3 > m_HiScore_p3 Then m_HiScore_p3 = m_Score_p3
                If m_GameTime >= 4750 Then
                    m_Back_No += 1
                    m_GameTime = 200
                End If
            End If
            If m_Back_No = 3 Then
                If m_Score_p1 > m_HiScore_p1 Then m_HiScore_p1 = m_Score_p1
                If m_Score_p2 > m_HiScore_p2 Then m_HiScore_p2 = m_Score_p2
                If m_Score_p3 > m_HiScore_p3 Then m_HiScore_p3 = m_Score_p3
                If m_GameTime >= 4750 Then
                    m_Back_No += 1
                    m_GameTime = 200
                End If
            End If
            If m_Back_No = 4 Then
                If m_Score_p1 > m_HiScore_p1 Then m_HiScore_p1 = m_Score_p1
                If m_Score_p2 > m_HiScore_p2 Then m_HiScore_p2 = m_Score_p2
                If m_Score_p3 > m_HiScore_p3 Then m_HiScore_p3 = m_Score_p3
                If m_GameTime >= 5050 Then
                    m_Back_No += 1
                    m_GameTime = 200
                End If
            End If
            If m_Back_No = 5 Then
                If m_Score_p1 > m_HiScore_p1 Then m_HiScore_p1 = m_Score_p1
                If m_Score_p2 > m_HiScore_p2 Then m_HiScore_p2 = m_Score_p2
                If m_Score_p3 > m_HiScore_p3 Then m_HiScore_p3 = m_Score_p3
                ' Stage 5 wraps to stage 0 with the count at -1200 rather than 200. This is the
                ' same state the StageAll menu item sets, so the cycle repeats without end.
                If m_GameTime >= 5800 Then
                    m_GameTime = -1200
                    m_Back_No = 0
                End If
            End If
        End If

        ' Enemy slots 0 through 56 are updated one at a time in ascending order, 57 calls in all.
        ' After them come the explosion update, Put_Teki1_1_Tama_No1 to No4 and the BGM call,
        ' which close the tick.
        MoveTeki1_1(0)
        MoveTeki1_1(1)
        MoveTeki1_1(2)
        MoveTeki1_1(3)
        MoveTeki1_1(4)
        MoveTeki1_1(5)
        MoveTeki1_1(6)
        MoveTeki1_1(7)
        MoveTeki1_1(8)
        MoveTeki1_1(9)
        MoveTeki1_1(10)
        MoveTeki1_1(11)
        MoveTeki1_1(12)
        MoveTeki1_1(13)
        MoveTeki1_1(14)
        MoveTeki1_1(15)
        MoveTeki1_1(16)
        MoveTeki1_1(17)
        MoveTeki1_1(18)
        MoveTeki1_1(19)
        MoveTeki1_1(20)
        MoveTeki1_1(21)
        MoveTeki1_1(22)
        MoveTeki1_1(23)
        MoveTeki1_1(24)
        MoveTeki1_1(25)
        MoveTeki1_1(26)
        MoveTeki1_1(27)
        MoveTeki1_1(28)
        MoveTeki1_1(29)
        MoveTeki1_1(30)
        MoveTeki1_1(31)
        MoveTeki1_1(32)
        MoveTeki1_1(33)
        MoveTeki1_1(34)
        MoveTeki1_1(35)
        MoveTeki1_1(36)
        MoveTeki1_1(37)
        MoveTeki1_1(38)
        MoveTeki1_1(39)
        MoveTeki1_1(40)
        MoveTeki1_1(41)
        MoveTeki1_1(42)
        MoveTeki1_1(43)
        MoveTeki1_1(44)
        MoveTeki1_1(45)
        MoveTeki1_1(46)
        MoveTeki1_1(47)
        MoveTeki1_1(48)
        MoveTeki1_1(49)
        MoveTeki1_1(50)
        MoveTeki1_1(51)
        MoveTeki1_1(52)
        MoveTeki1_1(53)
        MoveTeki1_1(54)
        MoveTeki1_1(55)
        MoveTeki1_1(56)
        MoveTeki1_1_Bakuhatuen1_1_0()
        Put_Teki1_1_Tama_No1()
        Put_Teki1_1_Tama_No2()
        Put_Teki1_1_Tama_No3()
        Put_Teki1_1_Tama_No4()
        Play_Sound_Bgm_1_1_1()
    End Sub

    ''' <summary>
    ''' KeyDown only sets fields that the next tick reads. Holding a key repeats KeyDown, which
    ''' matters for the Sx/Sy counters below, because each repeat adds to them again until they
    ''' reach their cap.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode
            Case Keys.Up
                ' Arrow keys move the player only from count 201 on. Speed is 8 +
                ' ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level, for example 8 + 2 + 1 = 11. When
                ' igs1_1 is 200 the axes are rotated: Up and Down drive Dx, while Left and Right
                ' drive Dy, with Left positive and Right negative.
                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dx = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                        ' These counters grow by 2 (Sx) and 4 (Sy) only while they lie in 0..20,
                        ' so they stop just past 20. For example, Sx goes from 20 to 22, and Sy
                        ' goes from 18 to 22 or from 20 to 24. A negative value is never raised.
                        ' Up, and Left in unrotated mode, feed the _2 pair, while Down and Right
                        ' feed the _1 pair.
                        If 0 <= ch_Jiki1_1_Sx1_2 And ch_Jiki1_1_Sx1_2 <= 20 Then ch_Jiki1_1_Sx1_2 += 2
                        If 0 <= ch_Jiki1_1_Sy1_2 And ch_Jiki1_1_Sy1_2 <= 20 Then ch_Jiki1_1_Sy1_2 += 4
                    Else
                        ch_Jiki1_1_Dy = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    End If
                End If
                ' During counts 101 to 200, before play starts, the arrows choose m_Jiki_No
                ' instead: Left gives 1, Right gives 2, and Up or Down gives 3.
                If 101 <= m_GameTime And m_GameTime <= 200 Then m_Jiki_No = 3
            Case Keys.Down
                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dx = (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                        If 0 <= ch_Jiki1_1_Sx1_1 And ch_Jiki1_1_Sx1_1 <= 20 Then ch_Jiki1_1_Sx1_1 += 2
                        If 0 <= ch_Jiki1_1_Sy1_1 And ch_Jiki1_1_Sy1_1 <= 20 Then ch_Jiki1_1_Sy1_1 += 4
                    Else
                        ch_Jiki1_1_Dy = (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    End If
                End If
                If 101 <= m_GameTime And m_GameTime <= 200 Then m_Jiki_No = 3
            Case Keys.Left
                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dy = (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    Else
                        ch_Jiki1_1_Dx = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                        If 0 <= ch_Jiki1_1_Sx1_2 And ch_Jiki1_1_Sx1_2 <= 20 Then ch_Jiki1_1_Sx1_2 += 2
                        If 0 <= ch_Jiki1_1_Sy1_2 And ch_Jiki1_1_Sy1_2 <= 20 Then ch_Jiki1_1_Sy1_2 += 4
                    End If
                End If
                If 101 <= m_GameTime And m_GameTime <= 200 Then m_Jiki_No = 1
            Case Keys.Right
                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dy = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    Else
                        ch_Jiki1_1_Dx = (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                        If 0 <= ch_Jiki1_1_Sx1_1 And ch_Jiki1_1_Sx1_1 <= 20 Then ch_Jiki1_1_Sx1_1 += 2
                        If 0 <= ch_Jiki1_1_Sy1_1 And ch_Jiki1_1_Sy1_1 <= 20 Then ch_Jiki1_1_Sy1_1 += 4
                    End If
                End If
                If 101 <= m_GameTime And m_GameTime <= 200 Then m_Jiki_No = 2
            ' Each fire key sets the firing flag and one of eight shot numbers. The flag stays at
            ' 1 until KeyUp clears it, and the shot number persists after release.
            Case Keys.Space
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
            Case Keys.V
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 2
            Case Keys.B
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 3
            Case Keys.N
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 4
            Case Keys.M
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 5
            Case Keys.D
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 6
            Case Keys.F
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 7
            Case Keys.G
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 8
            ' Z, X and C choose m_Jiki_No at any count, unlike the arrows, which choose only
            ' during 101 to 200.
            Case Keys.Z
                m_Jiki_No = 1
            Case Keys.X
                m_Jiki_No = 2
            Case Keys.C
                m_Jiki_No = 3
            Case Keys.Q
                m_Back_On = 1
            Case Keys.W
                m_Back_On = 0
            ' S pauses and A resumes by toggling Timer1 itself, so nothing is drawn or moved while
            ' paused. Keys still write their fields during a pause, and those values take effect
            ' on resume.
            Case Keys.S
                If Timer1.Enabled Then Timer1.Enabled = False
            Case Keys.A
                If Timer1.Enabled = False Then Timer1.Enabled = True
            Case Keys.E
                m_Lock_On = 0
            Case Keys.R
                m_Lock_On = 0
            Case Keys.T
                m_Laser_On = 0
            Case Keys.Y
                m_Laser_On = 0
            Case Keys.U
                m_Muteki_Mode = 0
            Case Keys.I
                m_Muteki_Mode = 1
            Case Keys.F1
                m_Gage_On = 0
            Case Keys.F2
                m_Gage_On = 1
            Case Keys.F3
                m_Gage_Y = 0
            Case Keys.F4
                m_Gage_Y = 450
            Case Keys.F9
                Me.FormBorderStyle = FormBorderStyle.Sizable
            Case Keys.F10
                Me.FormBorderStyle = FormBorderStyle.None
            ' F11 and F12 choose between the wallpaper call and the black side columns at the end
            ' of the draw sequence.
            Case Keys.F11
                m_Kabegami00_On = 0
            Case Keys.F12
                m_Kabegami00_On = 1
            Case Keys.Escape
                Me.Close()
        End Select

    End Sub

    ''' <summary>
    ''' KeyUp zeroes the axis that the matching KeyDown set, following the same igs1_1 swap.
    ''' Releasing either key of an opposite pair stops that axis even while the other key is still
    ''' held. A release is honoured at any count, not only from 201.
    ''' </summary>
    Private Sub Form1_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        Select Case e.KeyCode

            Case Keys.Up
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dx = 0
                Else
                    ch_Jiki1_1_Dy = 0

                End If
            Case Keys.Down
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dx = 0
                Else
                    ch_Jiki1_1_Dy = 0
                End If
            Case Keys.Left
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                End If
            Case Keys.Right
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                End If
            ' Releasing any fire key clears the flag, whichever key set it, and
            ' ch_Jiki1_1_Shot1_1_No keeps its last value.
            Case Keys.Space
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.V
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.B
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.N
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.M
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.D
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.F
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.G
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
        End Select
    End Sub

    ''' <summary>
    ''' In mouse mode the player jumps straight to the cursor, but only inside the play window:
    ''' counts 291-4400 in stages 2 and 3, and 291-4700 in stages 1, 4 and 5. Stage 0 never
    ''' qualifies.
    ''' </summary>
    Private Sub Form1_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        If m_Mouse_On = 1 Then
            If ((m_Back_No = 2 Or m_Back_No = 3) And (291 <= m_GameTime And m_GameTime <= 4400)) _
            Or ((m_Back_No = 1 Or m_Back_No = 4 Or m_Back_No = 5) And (291 <= m_GameTime And m_GameTime <= 4700)) Then
                ' The / operator yields a Double, which CInt rounds. Half the gap between 1280 and
                ' the form width is added: a width of 1280 adds 0, and a width of 1000 adds 140,
                ' so a cursor at X 100 gives Px 225. The vertical formula uses 720 and also
                ' subtracts 20 * (igs1_1 - 1), which is 0 when igs1_1 is 1.
                ch_Jiki1_1_Px = CInt(e.X - 15 + (1280 - Me.Width) / 2)
                ch_Jiki1_1_Py = CInt(e.Y - 70 + (720 - Me.Height) / 2 - (20 * (igs1_1 - 1)))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every click in mouse mode sets the firing flag, and this handler never clears it. Within
    ''' counts 291-4900 each click advances Click_Shot_No, and the If chain then picks the shot
    ''' number equal to the counter.
    ''' </summary>
    Private Sub Form1_Click(sender As Object, e As EventArgs) Handles MyBase.Click
        If m_Mouse_On = 1 Then
            If 291 <= m_GameTime And m_GameTime <= 4900 Then Click_Shot_No += 1
            If Click_Shot_No = 0 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
            End If
            If Click_Shot_No = 1 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
            End If
            If Click_Shot_No = 2 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 2
            End If
            If Click_Shot_No = 3 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 3
            End If
            If Click_Shot_No = 4 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 4
            End If
            If Click_Shot_No = 5 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 5
            End If
            If Click_Shot_No = 6 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 6
            End If
            If Click_Shot_No = 7 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 7
            End If
            If Click_Shot_No = 8 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 8
            End If
            If Click_Shot_No = 9 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 9
            End If
            If Click_Shot_No = 10 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 10
            End If
            If Click_Shot_No = 11 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 11
            End If
            If Click_Shot_No = 12 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 12
            End If
            ' The reset at 9 runs after the chain and overrides shot 9. Clicks therefore give
            ' shots 1, 2, ... 8, then shot 1 with the counter back at 0, then shot 1 again on the
            ' next click. Outside the window the counter stays where it is, and a click re-selects
            ' its current shot.
            If Click_Shot_No >= 9 Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
                Click_Shot_No = 0
            End If
            ' During counts 1 to 200, clicks also cycle m_Jiki_No: counter values 1 to 6 map to 1,
            ' 2, 3, 1, 2, 3. On reaching 7 the counter resets to 0 without assigning, so that
            ' click keeps the previous choice of 3.
            If 1 <= m_GameTime And m_GameTime <= 200 Then
                Click_Jiki_No += 1
                If Click_Jiki_No = 0 Then m_Jiki_No = 1
                If Click_Jiki_No = 1 Then m_Jiki_No = 1
                If Click_Jiki_No = 2 Then m_Jiki_No = 2
                If Click_Jiki_No = 3 Then m_Jiki_No = 3
                If Click_Jiki_No = 4 Then m_Jiki_No = 1
                If Click_Jiki_No = 5 Then m_Jiki_No = 2
                If Click_Jiki_No = 6 Then m_Jiki_No = 3
                If Click_Jiki_No >= 7 Then
                    Click_Jiki_No = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The stage items act as an exclusive group by unchecking their siblings. Checked is read
    ''' after the click, so only an item that ends up checked restarts a stage. Starting at count 0
    ''' gives 200 ticks before play: the tick reinitialises at 1 and again at 200, and arrows select
    ''' m_Jiki_No during counts 101 to 200.
    ''' </summary>
    Private Sub Stage1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Stage1ToolStripMenuItem.Click
        If Stage1ToolStripMenuItem.Checked Then
            InitData1_1()
            m_Back_No = 1
            m_GameTime = 0
        End If
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        StageFinalToolStripMenuItem.Checked = False
        StageEndToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub


    Private Sub Stage2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Stage2ToolStripMenuItem.Click
        If Stage2ToolStripMenuItem.Checked Then
            InitData1_1()
            m_Back_No = 2
            m_GameTime = 0
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        StageFinalToolStripMenuItem.Checked = False
        StageEndToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub

    Private Sub Stage3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Stage3ToolStripMenuItem.Click
        If Stage3ToolStripMenuItem.Checked Then
            InitData1_1()
            m_Back_No = 3
            m_GameTime = 0
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        StageFinalToolStripMenuItem.Checked = False
        StageEndToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub

    Private Sub StageFinalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StageFinalToolStripMenuItem.Click
        If StageFinalToolStripMenuItem.Checked Then
            InitData1_1()
            m_Back_No = 4
            m_GameTime = 0
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        StageEndToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False
    End Sub

    Private Sub StageAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StageAllToolStripMenuItem.Click
        ' StageAll sets stage 0 at -1200, the same state stage 5 wraps to, so a full run starts
        ' from the opening stage. The tick then counts about 1400 ticks before advancing to stage
        ' 1.
        If StageAllToolStripMenuItem.Checked Then
            InitData1_1()
            m_Back_No = 0
            m_GameTime = -1200
        End If
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        StageFinalToolStripMenuItem.Checked = False
        StageEndToolStripMenuItem.Checked = False
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The title bar items and F9/F10 both set FormBorderStyle: Sizable shows the caption and None
    ''' removes it.
    ''' </summary>
    Private Sub TitleBarOnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TitleBarOnToolStripMenuItem.Click
        If TitleBarOnToolStripMenuItem.Checked Then Me.FormBorderStyle = FormBorderStyle.Sizable
        TitleBarOffToolStripMenuItem.Checked = False
    End Sub

    Private Sub TitleBarOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TitleBarOffToolStripMenuItem.Click
        If TitleBarOffToolStripMenuItem.Checked Then Me.FormBorderStyle = FormBorderStyle.None
        TitleBarOnToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' m_Mouse_On gates both the MouseMove and Click handlers. Arrow keys keep working in either
    ''' mode, because KeyDown does not check it.
    ''' </summary>
    Private Sub KeyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KeyToolStripMenuItem.Click
        If KeyToolStripMenuItem.Checked Then m_Mouse_On = 0
        MouseToolStripMenuItem.Checked = False
    End Sub

    Private Sub MouseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MouseToolStripMenuItem.Click
        If MouseToolStripMenuItem.Checked Then m_Mouse_On = 1
        KeyToolStripMenuItem.Checked = False
    End Sub

    Private Sub VersionBoxToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VersionBoxToolStripMenuItem.Click
        Version1.Show()
    End Sub

    ''' <summary>
    ''' The timer items set Timer1.Interval in milliseconds. Every stage threshold counts ticks, so
    ''' the interval sets how long a stage lasts in real time: stage 1's roughly 4850 ticks of play
    ''' take about 48.5 s at 10 ms and 97 s at 20 ms, if the timer keeps up. A Windows Forms timer
    ''' is limited by the system timer resolution and may tick slower than small intervals request.
    ''' </summary>
    Private Sub Timer5ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer5ToolStripMenuItem.Click
        If Timer5ToolStripMenuItem.Checked Then Timer1.Interval = 5
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
    End Sub

    Private Sub Timer10ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer10ToolStripMenuItem.Click
        If Timer10ToolStripMenuItem.Checked Then Timer1.Interval = 10
        Timer5ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
    End Sub

    Private Sub Timer15ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer15ToolStripMenuItem.Click
        If Timer15ToolStripMenuItem.Checked Then Timer1.Interval = 15
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
    End Sub

    Private Sub Timer20ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer20ToolStripMenuItem.Click
        If Timer20ToolStripMenuItem.Checked Then Timer1.Interval = 20
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
    End Sub


End Class
