' Runs the player ship's explosion particles, its four option slots and its pool of 140 main
' shots, all held in parallel arrays on the form. The Init routines park every slot far off-screen
' and clear its state. The explosion's Move and Draw run each frame: Move relaunches idle
' particles from the ship and retires those past the screen margin, and Draw picks a sprite-sheet
' cell and size by particle index. Firing runs from SetJiki1_1Shot1_1 through
' Set_Ptn1_Jiki_No_1_Shot1_1 to PutJiki1_1Shot1_1. A step counter picks which of twenty slot
' groups fires, and Put places each idle slot at the ship or at an option according to m_Jiki_No,
' so for ship types 2 and 3 the option positions must be current before firing.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '[Enter｜Form1 Module/Variable]

    '[Define｜Ch=Jiki1_1]

    Public Const ch_Jiki1_1_Shot1_1_MAX As Integer = 139

    '[jikiUFO1_1_Bakuhatuen1_1_0]
    Public Sub InitJiki1_1_Bakuhatuen1_1_0()
        Dim i As Integer
        ' The loop includes MAX, so every particle array needs MAX+1 elements. The parking point
        ' (-2550,-3550) is the same one Move writes when it retires a particle, so an idle
        ' particle always sits there.
        For i = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = -2550
            ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = -3550
            ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0
        Next i
        ch_Jiki1_1_Bakuhatuen1_1_0_cnt = 0
    End Sub

    ''' <summary>
    ''' Runs once per frame. While BonBon_Cnt is 10 to 40 and the ship's Active is 1 or more, every
    ''' idle particle is relaunched from the ship, so retired particles rejoin the burst on a later
    ''' call. Outside that window, live particles finish their flight and no new ones start.
    ''' </summary>
    Public Sub MoveJiki1_1_Bakuhatuen1_1_0()
        Dim i As Integer
        For i = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            If 10 <= ch_Jiki1_1_BonBon_Cnt And ch_Jiki1_1_BonBon_Cnt <= 40 Then
                If ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0 And 1 <= ch_Jiki1_1_Active Then
                    ' A new particle starts 25 px right of and 30 px below the ship's Px/Py
                    ' origin.
                    ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = ch_Jiki1_1_Px + 25
                    ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = ch_Jiki1_1_Py + 30
                    ' The velocity is the difference of two draws minus 1. With Next(64) giving 0
                    ' to 63, dx and dy each span -64 to 62, so the burst is slightly biased toward
                    ' up and left.
                    ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = Rnd.Next(64) - Rnd.Next(64) - 1
                    ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = Rnd.Next(64) - Rnd.Next(64) - 1
                    ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 1
                End If
            End If
            If ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 1 Then
                ' The stored velocity never changes. Only this frame's step gets noise, in the
                ' range -19 to 19 when Next(20) gives 0 to 19. For example, dx = -5 moves the
                ' particle between -24 and +14 px this frame.
                ch_Jiki1_1_Bakuhatuen1_1_0_x(i) += ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) + Rnd.Next(20) - Rnd.Next(20)
                ch_Jiki1_1_Bakuhatuen1_1_0_y(i) += ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) + Rnd.Next(20) - Rnd.Next(20)
                ' This check runs after the move, so a particle launched with dx or dy of 0 only
                ' jitters for its first frame. From then on it travels at -10 px (x) or -20 px (y)
                ' per frame, so it cannot hover near the ship.
                If ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = 0 Then ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = -10
                If ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = 0 Then ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = -20
                ' A particle is retired only once it is 100 px past the play area on any side,
                ' with both x limits shifted by WG. For example, with WG = 0 a particle reaching x
                ' = -100 is parked and marked idle.
                If ch_Jiki1_1_Bakuhatuen1_1_0_x(i) <= -100 + WG Or ch_Jiki1_1_Bakuhatuen1_1_0_x(i) >= B270 + 100 + WG Or ch_Jiki1_1_Bakuhatuen1_1_0_y(i) <= -100 Or ch_Jiki1_1_Bakuhatuen1_1_0_y(i) >= B480 + 100 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = -2550
                    ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = -3550
                    ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0
                End If
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Paints every visible particle onto the caller's bitmap. It only reads the particle state, so
    ''' it can run any number of times between Move calls.
    ''' </summary>
    Public Sub DrawJiki1_1_Bakuhatuen1_1_0(ByVal CanvasWork As System.Drawing.Bitmap)
        Dim i As Integer
        ' Using disposes the Graphics object when the loop ends. The bitmap itself stays with the
        ' caller.
        Using gCanvas As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
        For i = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            If ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 1 Then
                ' A particle is drawn only if it is active, its bonbon flag is 0 and m_Back_No is
                ' at least 1. Otherwise it keeps moving in Move but is not painted.
                If ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(i) = 0 Then
                    If m_Back_No >= 1 Then
                        ' Index bands pick both the source cell and the scale. Each source is an
                        ' 80x80 cell at y = 0, drawn into a square centred on (x, y) because the
                        ' offset is half the size. For example, particle 20 with x = 300 is drawn
                        ' from cell x = 160 into a 40x40 square whose corner is at x = 280.
                        If 0 <= i And i <= 15 Then
                            gCanvas.DrawImage(PicZbak5bb.Image, _
                           New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 10, _
                                                   ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 10), _
                                         New Size(20, 20)),
                           New Rectangle(New Point(80, 0), _
                                         New Size(80, 80)), _
                            GraphicsUnit.Pixel)
                        End If
                        If 16 <= i And i <= 31 Then
                            gCanvas.DrawImage(PicZbak5bb.Image, _
                           New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 20, _
                                                   ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 20), _
                                         New Size(40, 40)),
                           New Rectangle(New Point(160, 0), _
                                         New Size(80, 80)), _
                           GraphicsUnit.Pixel)
                        End If
                        If 32 <= i And i <= 47 Then
                            gCanvas.DrawImage(PicZbak5bb.Image, _
                           New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 30, _
                                                   ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 30), _
                                         New Size(60, 60)),
                           New Rectangle(New Point(240, 0), _
                                         New Size(80, 80)), _
                            GraphicsUnit.Pixel)
                        End If
                        ' This band covers 17 indices (48 to 64) and uses the full-size 80x80 draw
                        ' from the cell at x = 400, with no scaling.
                        If 48 <= i And i <= 64 Then
                            gCanvas.DrawImage(PicZbak5bb.Image, _
                           New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 40, _
                                                   ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 40), _
                                         New Size(80, 80)),
                           New Rectangle(New Point(400, 0), _
                                         New Size(80, 80)), _
                            GraphicsUnit.Pixel)
                        End If

                        ' From 65 onward the same four steps repeat (20, 40, 60 and 80 px), but
                        ' the band widths are uneven: 15, 17, 13, then whatever remains up to MAX.
                        If 65 <= i And i <= 79 Then
                            gCanvas.DrawImage(PicZbak5bb.Image, _
                           New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 10, _
                                                   ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 10), _
                                         New Size(20, 20)),
                           New Rectangle(New Point(80, 0), _
                                         New Size(80, 80)), _
                            GraphicsUnit.Pixel)
                        End If
                        If 80 <= i And i <= 96 Then
                            gCanvas.DrawImage(PicZbak5bb.Image, _
                           New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 20, _
                                                   ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 20), _
                                         New Size(40, 40)),
                           New Rectangle(New Point(160, 0), _
                                         New Size(80, 80)), _
                           GraphicsUnit.Pixel)
                        End If
                        If 97 <= i And i <= 109 Then
                            gCanvas.DrawImage(PicZbak5bb.Image, _
                           New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 30, _
                                                   ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 30), _
                                         New Size(60, 60)),
                           New Rectangle(New Point(240, 0), _
                                         New Size(80, 80)), _
                            GraphicsUnit.Pixel)
                        End If
                        ' The last band ends at MAX, so any particle from 110 up is drawn at full
                        ' 80x80 size.
                        If 110 <= i And i <= ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
                            gCanvas.DrawImage(PicZbak5bb.Image, _
                           New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 40, _
                                                   ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 40), _
                                         New Size(80, 80)),
                           New Rectangle(New Point(400, 0), _
                                         New Size(80, 80)), _
                            GraphicsUnit.Pixel)
                        End If
                    End If
                End If
            End If
        Next i
        End Using
    End Sub

    '[Jiki-1_1_Op1_1]
    Public Sub InitJiki1_1_Op1_1()
        Dim i As Integer
        ' There are always exactly four option slots, 0 to 3, and PutJiki1_1Shot1_1 reads all of
        ' them for ship type 3. Parking them at (-5550,-6550) means a shot fired from an option
        ' that was never placed starts far off-screen.
        For i = 0 To 3
            ch_Jiki1_1_Op1_1_Px(i) = -5550
            ch_Jiki1_1_Op1_1_Py(i) = -6550
            ch_Jiki1_1_Op1_1_Dx(i) = 0
            ch_Jiki1_1_Op1_1_Dy(i) = 0
        Next i
    End Sub

    '[Jiki-1_1Shot1_1]
    Public Sub InitJiki1_1Shot1_1()
        Dim i As Integer
        ' Clears all 140 shot slots (0 to 139). Every direction, counter and flag goes to 0, so
        ' each slot counts as free for PutJiki1_1Shot1_1.
        For i = 0 To ch_Jiki1_1_Shot1_1_MAX
            ch_Jiki1_1_Shot1_1_Px(i) = -5550
            ch_Jiki1_1_Shot1_1_Py(i) = -5550
            ch_Jiki1_1_Shot1_1_Dx(i) = 0
            ch_Jiki1_1_Shot1_1_Dy(i) = 0
            ch_Jiki1_1_Shot1_1_Drt(i) = 0
            ch_Jiki1_1_Shot1_1_Dr(i) = 0
            ch_Jiki1_1_Shot1_1_Drt2(i) = 0
            ch_Jiki1_1_Shot1_1_Dr2(i) = 0
            ch_Jiki1_1_Shot1_1_Active(i) = 0
            ch_Jiki1_1_Shot1_1_Acnt(i) = 0
            ch_Jiki1_1_Shot1_1_Stf(i) = 0
            ' Clears the second dimension of Stb for indices 0 to 64 inclusive, for each shot.
            For j As Integer = 0 To 64
                ch_Jiki1_1_Shot1_1_Stb(i, j) = 0
            Next j
        Next i
        ' Resetting Py_St to 0 means the first SetJiki1_1Shot1_1 call raises it to 1, and group 0
        ' fires at once.
        ch_Jiki1_1_Shot1_1_Py_Ft = 0
        ch_Jiki1_1_Shot1_1_Py_St = 0
    End Sub

    ''' <summary>
    ''' Launches the single shot slot m_Suu, and only when that slot is idle. A slot still in flight
    ''' is left alone, so its part of the volley is skipped. Ship types other than 1, 2 and 3 launch
    ''' nothing.
    ''' </summary>
    Private Sub PutJiki1_1Shot1_1(ByVal m_Suu As Integer)
        If m_Jiki_No = 1 Then
            If ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0 Then
                ' The slot bands are separate If blocks rather than ElseIf. If two bands match the
                ' same m_Suu, the later assignment sets the position.
                If (0 <= m_Suu And m_Suu <= 19) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                If (20 <= m_Suu And m_Suu <= 39) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                ' This band's upper bound comes from a constant defined elsewhere, not from a
                ' literal 59. The bands starting at 80 and 100 work the same way.
                If (40 <= m_Suu And m_Suu <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                If (60 <= m_Suu And m_Suu <= 79) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                If (80 <= m_Suu And m_Suu <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                If (100 <= m_Suu And m_Suu <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                If (120 <= m_Suu And m_Suu <= ch_Jiki1_1_Shot1_1_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                ' Every launch resets motion and counters the same way. Active is written last,
                ' after position and state are complete.
                ch_Jiki1_1_Shot1_1_Dx(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dy(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Drt(m_Suu) = 0
                ' The heading angle is 270/360 × 2π = 3π/2, about 4.712 radians. It is the same
                ' for every slot and every ship type.
                ch_Jiki1_1_Shot1_1_Dr(m_Suu) = 270 / 360 * (2 * Math.PI)
                ch_Jiki1_1_Shot1_1_Drt2(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dr2(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1
                ch_Jiki1_1_Shot1_1_Acnt(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1
            End If
        End If
        ' Type 2: the centre shot starts higher (Py - 10), and the side shots start at Py + 4.
        ' Slots 60 to 139 fire from options 0 and 1 in alternating bands, 2 px above each option.
        If m_Jiki_No = 2 Then
            If ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0 Then
                If (0 <= m_Suu And m_Suu <= 19) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 10
                End If
                If (20 <= m_Suu And m_Suu <= 39) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 - 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 4
                End If
                If (40 <= m_Suu And m_Suu <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25 + 16
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 4
                End If
                If (60 <= m_Suu And m_Suu <= 79) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(0)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(0) - 2
                End If
                If (80 <= m_Suu And m_Suu <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(1)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(1) - 2
                End If
                If (100 <= m_Suu And m_Suu <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(0)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(0) - 2
                End If
                If (120 <= m_Suu And m_Suu <= ch_Jiki1_1_Shot1_1_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(1)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(1) - 2
                End If
                ch_Jiki1_1_Shot1_1_Dx(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dy(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Drt(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dr(m_Suu) = 270 / 360 * (2 * Math.PI)
                ch_Jiki1_1_Shot1_1_Drt2(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dr2(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1
                ch_Jiki1_1_Shot1_1_Acnt(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1
            End If
        End If
        ' Type 3: only slots 0 to 19 fire from the ship. Every other band fires from an option: 20
        ' to 99 alternate between options 0 and 1, 100 to 119 use option 2, and 120 to 139 use
        ' option 3.
        If m_Jiki_No = 3 Then
            If ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0 Then
                If (0 <= m_Suu And m_Suu <= 19) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 25
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 2
                End If
                If (20 <= m_Suu And m_Suu <= 39) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(0)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(0) - 2
                End If
                If (40 <= m_Suu And m_Suu <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(1)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(1) - 2
                End If
                If (60 <= m_Suu And m_Suu <= 79) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(0)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(0) - 2
                End If
                If (80 <= m_Suu And m_Suu <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(1)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(1) - 2
                End If
                If (100 <= m_Suu And m_Suu <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(2)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(2) - 2
                End If
                If (120 <= m_Suu And m_Suu <= ch_Jiki1_1_Shot1_1_MAX) Then
                    ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(3)
                    ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(3) - 2
                End If
                ch_Jiki1_1_Shot1_1_Dx(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dy(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Drt(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dr(m_Suu) = 270 / 360 * (2 * Math.PI)
                ch_Jiki1_1_Shot1_1_Drt2(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Dr2(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1
                ch_Jiki1_1_Shot1_1_Acnt(m_Suu) = 0
                ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fires group Jst001 when the step counter equals 1 + 3 × Jst001. A group is one slot from
    ''' each of the seven 20-wide bands. For example, Jst001 = 4 needs Py_St = 13 and launches slots
    ''' 4, 24, 44, 64, 84, 104 and 124.
    ''' </summary>
    Public Sub Set_Ptn1_Jiki_No_1_Shot1_1(ByVal Jst001 As Integer)
        If ch_Jiki1_1_Shot1_1_Py_St = 1 + Jst001 * 3 Then
            PutJiki1_1Shot1_1(Jst001)
            PutJiki1_1Shot1_1(Jst001 + 20)
            PutJiki1_1Shot1_1(Jst001 + 40)
            PutJiki1_1Shot1_1(Jst001 + 60)
            PutJiki1_1Shot1_1(Jst001 + 80)
            PutJiki1_1Shot1_1(Jst001 + 100)
            PutJiki1_1Shot1_1(Jst001 + 120)
        End If
    End Sub

    ''' <summary>
    ''' Each call advances the step counter and tests all twenty groups, but at most one group
    ''' matches a given counter value. Groups fire at Py_St = 1, 4, 7 … 58, so a seven-shot volley
    ''' goes out every third call.
    ''' </summary>
    Public Sub SetJiki1_1Shot1_1()
        Dim i As Integer
        If m_Jiki_No = 1 Then
            If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
                If 1 <= ch_Jiki1_1_Shot1_1_No And ch_Jiki1_1_Shot1_1_No <= 12 Then
                    ' The counter is raised before the groups are tested, so a counter at 0 fires
                    ' group 0 on this same call.
                    ch_Jiki1_1_Shot1_1_Py_St += 1
                    For i = 0 To 19
                        Set_Ptn1_Jiki_No_1_Shot1_1(i)
                    Next i
                    ' The wrap comes after the test. So the sequence 58 (group 19), 59, 60→0, 1
                    ' (group 0) keeps the three-call spacing across the cycle boundary, giving 60
                    ' calls and 20 volleys per cycle.
                    If ch_Jiki1_1_Shot1_1_Py_St >= 60 Then ch_Jiki1_1_Shot1_1_Py_St = 0
                End If
            End If
        End If
        ' The three ship-type branches run the same steps. The difference between ship types lies
        ' entirely in where PutJiki1_1Shot1_1 places the shots.
        If m_Jiki_No = 2 Then
            If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
                If 1 <= ch_Jiki1_1_Shot1_1_No And ch_Jiki1_1_Shot1_1_No <= 12 Then
                    ch_Jiki1_1_Shot1_1_Py_St += 1
                    For i = 0 To 19
                        Set_Ptn1_Jiki_No_1_Shot1_1(i)
                    Next i
                    If ch_Jiki1_1_Shot1_1_Py_St >= 60 Then ch_Jiki1_1_Shot1_1_Py_St = 0
                End If
            End If
        End If
        If m_Jiki_No = 3 Then
            If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
                If 1 <= ch_Jiki1_1_Shot1_1_No And ch_Jiki1_1_Shot1_1_No <= 12 Then
                    ch_Jiki1_1_Shot1_1_Py_St += 1
                    For i = 0 To 19
                        Set_Ptn1_Jiki_No_1_Shot1_1(i)
                    Next i
                    If ch_Jiki1_1_Shot1_1_Py_St >= 60 Then ch_Jiki1_1_Shot1_1_Py_St = 0
                End If
            End If
        End If
    End Sub

End Class
