' Moves, spawns, hit-tests and draws rings of aimed enemy shots held in parallel two-dimensional
' arrays, where the first index picks an enemy row and the second picks one of 108 shot slots. The
' Val1_0_0 set follows a fixed cycle: Init parks every slot, Set advances a per-row counter and
' calls Put on certain counts to launch groups of 18 shots, Move advances active shots and flags a
' hit on the player, and Draw paints them. The Val0_0_1 draw routine only reads its own arrays,
' which are filled elsewhere. Which rows are drawn and which sprite each uses depends on
' m_Back_No, the stage selector shared by all these methods.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws every active Val0_0_1 shot whose bonbon flag is 0 onto CanvasWork, skipping rows
    ''' outside the ranges listed for the current m_Back_No. Each shot gets its own Graphics object
    ''' whose transform rotates the sprite about the shot's position to match its heading, and both
    ''' objects are disposed right after the draw.
    ''' </summary>
    Public Sub DrawTeki1_1_V18_108_En_Val0_0_1(CanvasWork As Bitmap)

        '描画 キャラ別処理

        If m_Back_No = 1 Then

            ' In stage 1, rows 48 to 50 use a 12x40 sprite and rows 51 to 56 use a 12x38 one.
            For Kazu0 As Integer = 48 To 50

                For Kazu1 As Integer = 0 To 107

                    If ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 1 Then

                        If ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ImageMatrix As New System.Drawing.Drawing2D.Matrix

                            ' RotateAt takes degrees, so dr (radians) is converted and offset by
                            ' -90 because the sprite is stored pointing straight up or down; for
                            ' dr = π/2 the angle is 90 - 90 = 0 and the sprite is drawn unrotated.
                            ' CInt rounds the angle to a whole degree.
                            ImageMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1)))

                            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)

                            g.Transform = ImageMatrix

                            ' The destination rectangle is centred on the shot's x,y (x-6 to x+6,
                            ' y-20 to y+20), which is also the pivot of the rotation, so the
                            ' sprite turns in place. The source rectangle copies the same 12x40
                            ' pixels, so the image is not scaled.
                            g.DrawImage(PicSt1_Tfs5_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) - 6, ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) - 20), New Size(12, 40)), New Rectangle(New Point(0, 0), New Size(12, 40)), GraphicsUnit.Pixel)
                            g.Dispose()
                            ImageMatrix.Dispose()

                        End If

                    End If

                Next Kazu1

            Next Kazu0

            For Kazu0 As Integer = 51 To 56

                For Kazu1 As Integer = 0 To 107

                    If ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 1 Then

                        If ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ImageMatrix As New System.Drawing.Drawing2D.Matrix

                            ImageMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1)))

                            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)

                            g.Transform = ImageMatrix

                            g.DrawImage(PicSt1_Fbs0_3_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) - 6, ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) - 19), New Size(12, 38)), New Rectangle(New Point(0, 0), New Size(12, 38)), GraphicsUnit.Pixel)
                            g.Dispose()
                            ImageMatrix.Dispose()

                        End If

                    End If

                Next Kazu1

            Next Kazu0

        End If

        If m_Back_No = 2 Then

            For Kazu0 As Integer = 39 To 52

                For Kazu1 As Integer = 0 To 107

                    If ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 1 Then

                        If ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ImageMatrix As New System.Drawing.Drawing2D.Matrix

                            ImageMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1)))

                            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)

                            g.Transform = ImageMatrix

                            ' Stage 2 splits rows 39 to 52 into three bands, each with its own
                            ' sprite and height; the checks do not overlap, so exactly one
                            ' DrawImage runs per shot.
                            If Kazu0 >= 39 And Kazu0 <= 42 Then

                                g.DrawImage(PicSt2_Sfs2_7_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) - 8, ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) - 22), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)

                            End If

                            If Kazu0 >= 43 And Kazu0 <= 47 Then

                                g.DrawImage(PicSt2_Sfs3_9_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) - 8, ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) - 20), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)

                            End If

                            If Kazu0 >= 48 And Kazu0 <= 52 Then

                                g.DrawImage(PicSt2_Sfs4_9_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) - 8, ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) - 21), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)

                            End If
                            g.Dispose()
                            ImageMatrix.Dispose()

                        End If

                    End If

                Next Kazu1

            Next Kazu0

            ' Row 56 is handled in its own loop with a separate 14x42 sprite, and rows 53 to 55
            ' are not drawn in stage 2.
            For Kazu0 As Integer = 56 To 56

                For Kazu1 As Integer = 0 To 107

                    If ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 1 Then

                        If ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ImageMatrix As New System.Drawing.Drawing2D.Matrix

                            ImageMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1)))

                            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)

                            g.Transform = ImageMatrix

                            g.DrawImage(PicSt2_Fbs2_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) - 7, ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) - 21), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                            g.Dispose()
                            ImageMatrix.Dispose()

                        End If

                    End If

                Next Kazu1

            Next Kazu0

        End If

        ' Stages 3 and 4 draw only row 56, each with its own sprite size and half-size offsets
        ' that centre it on the shot.
        If m_Back_No = 3 Then

            For Kazu0 As Integer = 56 To 56

                For Kazu1 As Integer = 0 To 107

                    If ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 1 Then

                        If ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ImageMatrix As New System.Drawing.Drawing2D.Matrix

                            ImageMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1)))

                            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)

                            g.Transform = ImageMatrix

                            g.DrawImage(PicSt3_Fbs0_14_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) - 9, ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) - 22), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                            g.Dispose()
                            ImageMatrix.Dispose()

                        End If

                    End If

                Next Kazu1

            Next Kazu0

        End If

        If m_Back_No = 4 Then

            For Kazu0 As Integer = 56 To 56

                For Kazu1 As Integer = 0 To 107

                    If ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 1 Then

                        If ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ImageMatrix As New System.Drawing.Drawing2D.Matrix

                            ImageMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1)))

                            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)

                            g.Transform = ImageMatrix

                            g.DrawImage(PicSt4_Fbs0_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) - 6, ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) - 22), New Size(12, 44)), New Rectangle(New Point(0, 0), New Size(12, 44)), GraphicsUnit.Pixel)
                            g.Dispose()
                            ImageMatrix.Dispose()

                        End If

                    End If

                Next Kazu1

            Next Kazu0

        End If

    End Sub

    ''' <summary>
    ''' Clears all 65 rows of 108 Val1_0_0 slots: each slot is parked at x = B270 + 2550, y = (B480
    ''' - 10) / 2 with zero speed and heading and marked inactive, and each row's spawn counter is
    ''' reset to 0. Move uses the same parking values when a shot leaves the screen.
    ''' </summary>
    Public Sub InitTeki1_1_V18_108_En_Val1_0_0()

        'キャラ別処理 初期化
        For Kazu0 As Integer = 0 To 64

            For Kazu1 As Integer = 0 To 107

                ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) = B270 + 2550
                ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                ch_Teki1_1_V18_108_En_Val1_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val1_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val1_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val1_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val1_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val1_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val1_0_0_active(Kazu0, Kazu1) = 0

            Next Kazu1

            ch_Teki1_1_V18_108_En_Val1_0_0_cnt(Kazu0) = 0

        Next Kazu0

    End Sub

    ''' <summary>
    ''' Launches one shot into slot (Kazu0, Kazu1) only if that slot is inactive, so calling it on a
    ''' live slot does nothing and the shot already in flight keeps its state.
    ''' </summary>
    Public Sub PutTeki1_1_V18_108_En_Val1_0_0(Kazu0 As Integer, Kazu1 As Integer)

        If ch_Teki1_1_V18_108_En_Val1_0_0_active(Kazu0, Kazu1) = 0 Then

            'キャラ別下位処理
            If m_Back_No = 2 Then

                ' The spawn point is offset from the enemy's own position ch_Teki1_1_Px/Py,
                ' shifted further by that enemy's Rt1_2 and Rt1_3 values; each stage uses its own
                ' fixed offsets. For example, in stage 2 with Rt1_2 = 10 and Rt1_3 = 0, x = Px -
                ' 21 - 36 - 6 = Px - 63.
                If Kazu0 = 56 Then

                    'キャラ別最下位処理
                    ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 - 36 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 3.6 * ch_Teki1_1_Rt1_3(Kazu0)
                    ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 23 + 25 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 62

                End If

            End If

            If m_Back_No = 3 Then

                If Kazu0 = 56 Then

                    'キャラ別最下位処理
                    ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0)
                    ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 110 - 30 - 136

                End If

            End If

            If m_Back_No = 4 Then

                If Kazu0 = 56 Then

                    'キャラ別最下位処理
                    ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 4.1 * ch_Teki1_1_Rt1_3(Kazu0)
                    ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 57 + 45

                End If

            End If

            ' Every slot gets speed 16 on both axes; Move multiplies these by cos and sin of the
            ' heading, so the shot covers 16 pixels per call in any direction.
            If Kazu1 >= 0 And Kazu1 <= 107 Then

                'キャラ別最下位処理
                ch_Teki1_1_V18_108_En_Val1_0_0_dx(Kazu0, Kazu1) = 16
                ch_Teki1_1_V18_108_En_Val1_0_0_dy(Kazu0, Kazu1) = 16

            End If

            ' The 108 slots form six groups of 18. In each group the slot's position within the
            ' group times 20 degrees spreads the shots over a full 360-degree ring. Atan2 of (shot
            ' centre minus player centre) plus π points from the shot toward the player, so the
            ' first slot of each group aims straight at the player; for example, slot 3 is turned
            ' 60 degrees away from that line.
            If Kazu1 >= 0 And Kazu1 <= 17 Then

                ' The shot's centre is taken as x+5, y+5 and the player's as Px+30, Py+30, the
                ' same offsets Move uses for the hit test. The player position is read at the
                ' moment Put runs, so each group aims where the player is when that group is
                ' launched.
                ch_Teki1_1_V18_108_En_Val1_0_0_dr(Kazu0, Kazu1) = 20.0 * (Kazu1 - 0) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))

            End If

            If Kazu1 >= 18 And Kazu1 <= 35 Then

                ch_Teki1_1_V18_108_En_Val1_0_0_dr(Kazu0, Kazu1) = 20.0 * (Kazu1 - 18) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))

            End If

            If Kazu1 >= 36 And Kazu1 <= 53 Then

                ch_Teki1_1_V18_108_En_Val1_0_0_dr(Kazu0, Kazu1) = 20.0 * (Kazu1 - 36) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))

            End If

            If Kazu1 >= 54 And Kazu1 <= 71 Then

                ch_Teki1_1_V18_108_En_Val1_0_0_dr(Kazu0, Kazu1) = 20.0 * (Kazu1 - 54) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))

            End If

            If Kazu1 >= 72 And Kazu1 <= 89 Then

                ch_Teki1_1_V18_108_En_Val1_0_0_dr(Kazu0, Kazu1) = 20.0 * (Kazu1 - 72) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))

            End If

            If Kazu1 >= 90 And Kazu1 <= 107 Then

                ch_Teki1_1_V18_108_En_Val1_0_0_dr(Kazu0, Kazu1) = 20.0 * (Kazu1 - 90) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))

            End If

            'キャラ別最下位処理
            ch_Teki1_1_V18_108_En_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val1_0_0_acnt(Kazu0, Kazu1) = 0

            'キャラ別最下位処理
            ch_Teki1_1_V18_108_En_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' The active flag is set last, once every other field of the slot is filled, which
            ' marks the slot as taken for Put, Move and Draw.
            ch_Teki1_1_V18_108_En_Val1_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Call once per frame for an enemy row. Only row 56 in stages 2 to 4 fires; for any other row
    ''' or stage the counter is left unchanged.
    ''' </summary>
    Public Sub SetTeki1_1_V18_108_En_Val1_0_0(Kazu0 As Integer)

        If (m_Back_No = 2 And Kazu0 = 56) Or (m_Back_No = 3 And Kazu0 = 56) Or (m_Back_No = 4 And Kazu0 = 56) Then

            ' The counter drives all timing: on counts 10, 15, 30, 35, 50 and 55 one group of 18
            ' slots is launched, giving pairs of rings 5 frames apart with 15 frames between
            ' pairs.
            ch_Teki1_1_V18_108_En_Val1_0_0_cnt(Kazu0) += 1

            'キャラ別出現タイミング
            If ch_Teki1_1_V18_108_En_Val1_0_0_cnt(Kazu0) = 10 Then

                ' Each group fills its own slot range, so a later group never overwrites an
                ' earlier one that is still flying. If a slot in the range is still active, Put
                ' skips it and that ring is launched with a gap.
                For Kazu1 As Integer = 0 To 17

                    PutTeki1_1_V18_108_En_Val1_0_0(Kazu0, Kazu1)

                Next Kazu1

            End If

            'キャラ別出現タイミング
            If ch_Teki1_1_V18_108_En_Val1_0_0_cnt(Kazu0) = 15 Then

                For Kazu1 As Integer = 18 To 35

                    PutTeki1_1_V18_108_En_Val1_0_0(Kazu0, Kazu1)

                Next Kazu1

            End If

            'キャラ別出現タイミング
            If ch_Teki1_1_V18_108_En_Val1_0_0_cnt(Kazu0) = 30 Then

                For Kazu1 As Integer = 36 To 53

                    PutTeki1_1_V18_108_En_Val1_0_0(Kazu0, Kazu1)

                Next Kazu1

            End If

            'キャラ別出現タイミング
            If ch_Teki1_1_V18_108_En_Val1_0_0_cnt(Kazu0) = 35 Then

                For Kazu1 As Integer = 54 To 71

                    PutTeki1_1_V18_108_En_Val1_0_0(Kazu0, Kazu1)

                Next Kazu1

            End If

            'キャラ別出現タイミング
            If ch_Teki1_1_V18_108_En_Val1_0_0_cnt(Kazu0) = 50 Then

                For Kazu1 As Integer = 72 To 89

                    PutTeki1_1_V18_108_En_Val1_0_0(Kazu0, Kazu1)

                Next Kazu1

            End If

            'キャラ別出現タイミング
            If ch_Teki1_1_V18_108_En_Val1_0_0_cnt(Kazu0) = 55 Then

                For Kazu1 As Integer = 90 To 107

                    PutTeki1_1_V18_108_En_Val1_0_0(Kazu0, Kazu1)

                Next Kazu1

            End If

            '出現カウンタ リセット
            If Kazu0 = 54 Or Kazu0 = 55 Then

                'キャラ別出現タイミング
                If ch_Teki1_1_V18_108_En_Val1_0_0_cnt(Kazu0) >= 200 Then

                    ch_Teki1_1_V18_108_En_Val1_0_0_cnt(Kazu0) = 0

                End If

            Else

                If ch_Teki1_1_V18_108_En_Val1_0_0_cnt(Kazu0) >= 200 Then

                    ch_Teki1_1_V18_108_En_Val1_0_0_cnt(Kazu0) = 0

                End If

            End If


        End If

    End Sub

    ''' <summary>
    ''' Advances every active Val1_0_0 shot in rows 9 to 64 by one step, frees any shot that has
    ''' left the playfield, and sets the player's BonBon flag when a shot's centre lies inside the
    ''' player's hit box.
    ''' </summary>
    Public Sub MoveTeki1_1_V18_108_En_Val1_0_0()

        For Kazu0 As Integer = 9 To 64

            For Kazu1 As Integer = 0 To 107

                If ch_Teki1_1_V18_108_En_Val1_0_0_active(Kazu0, Kazu1) = 1 Then

                    'キャラ別位置座標
                    ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_Val1_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_V18_108_En_Val1_0_0_dr(Kazu0, Kazu1))
                    ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_Val1_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_V18_108_En_Val1_0_0_dr(Kazu0, Kazu1))

                    ' The playfield is widened by a 60-pixel margin on all four sides, and WG
                    ' shifts the horizontal bounds. Shots are freed only after they are fully off
                    ' screen.
                    If ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) <= -60 + WG Or
                       ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) >= B270 + 60 + WG Or
                       ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) <= -60 Or
                       ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) >= B480 + 60 Then

                        ' A freed slot goes back to the same parked state that Init sets, with its
                        ' active flag cleared so Put can reuse it.
                        ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) = B270 + 2550
                        ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_V18_108_En_Val1_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_Val1_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_Val1_0_0_active(Kazu0, Kazu1) = 0

                    End If

                    ' The hit test still runs after the reset above. A freed shot sits at the
                    ' parked x, which is beyond the player's box, so it cannot register a hit.
                    If ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) > 0 Then

                        'キャラ別判定範囲
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then

                            'キャラ別判定優先順位
                            If ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 50 Then

                                'キャラ別判定優先順位
                                If ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 70 Then

                                    ch_Jiki1_1_BonBon = 1

                                End If

                            End If

                        End If

                    End If

                End If

            Next Kazu1

        Next Kazu0

    End Sub

    ''' <summary>
    ''' Paints the active, non-exploding Val1_0_0 shots of row 56 for stages 2 to 4, using the same
    ''' per-shot rotation and dispose pattern as the Val0_0_1 draw. Each stage has its own sprite,
    ''' and the rectangle is centred on the shot's x,y.
    ''' </summary>
    Public Sub DrawTeki1_1_V18_108_En_Val1_0_0(CanvasWork As Bitmap)

        '描画 キャラ別処理

        If m_Back_No = 2 Then

            'キャラ別描画
            For Kazu0 As Integer = 56 To 56

                For Kazu1 As Integer = 0 To 107

                    If ch_Teki1_1_V18_108_En_Val1_0_0_active(Kazu0, Kazu1) = 1 Then

                        If ch_Teki1_1_V18_108_En_Val1_0_0_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ImageMatrix As New System.Drawing.Drawing2D.Matrix

                            ' For dr = π the angle is -90 + 180 = 90 degrees; the rotation pivot
                            ' is the shot's x,y, which is also the centre of the destination
                            ' rectangle.
                            ImageMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1)))

                            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)

                            g.Transform = ImageMatrix

                            ' Stage 2 uses a 12x26 sprite, so the offsets -6 and -13 are half its
                            ' width and height.
                            g.DrawImage(PicSt2_Fbs2_8_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) - 6, ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) - 13), New Size(12, 26)), New Rectangle(New Point(0, 0), New Size(12, 26)), GraphicsUnit.Pixel)
                            g.Dispose()
                            ImageMatrix.Dispose()

                        End If

                    End If

                Next Kazu1

            Next Kazu0

        End If

        If m_Back_No = 3 Then

            'キャラ別描画
            For Kazu0 As Integer = 56 To 56

                For Kazu1 As Integer = 0 To 107

                    If ch_Teki1_1_V18_108_En_Val1_0_0_active(Kazu0, Kazu1) = 1 Then

                        If ch_Teki1_1_V18_108_En_Val1_0_0_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ImageMatrix As New System.Drawing.Drawing2D.Matrix

                            ImageMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1)))

                            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)

                            g.Transform = ImageMatrix

                            ' Stage 3 uses a 16x46 sprite, centred with offsets -8 and -23.
                            g.DrawImage(PicSt3_Fbs0_15_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) - 8, ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) - 23), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                            g.Dispose()
                            ImageMatrix.Dispose()

                        End If

                    End If

                Next Kazu1

            Next Kazu0

        End If

        If m_Back_No = 4 Then

            'キャラ別描画
            For Kazu0 As Integer = 56 To 56

                For Kazu1 As Integer = 0 To 107

                    If ch_Teki1_1_V18_108_En_Val1_0_0_active(Kazu0, Kazu1) = 1 Then

                        If ch_Teki1_1_V18_108_En_Val1_0_0_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ImageMatrix As New System.Drawing.Drawing2D.Matrix

                            ImageMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1)))

                            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)

                            g.Transform = ImageMatrix

                            ' Stage 4 reuses the same 12x44 sprite that the Val0_0_1 routine draws
                            ' for row 56 in that stage.
                            g.DrawImage(PicSt4_Fbs0_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val1_0_0_x(Kazu0, Kazu1) - 6, ch_Teki1_1_V18_108_En_Val1_0_0_y(Kazu0, Kazu1) - 22), New Size(12, 44)), New Rectangle(New Point(0, 0), New Size(12, 44)), GraphicsUnit.Pixel)
                            g.Dispose()
                            ImageMatrix.Dispose()

                        End If

                    End If

                Next Kazu1

            Next Kazu0

        End If

    End Sub

End Class
