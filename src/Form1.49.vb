' Moves, draws and spawns angled shots kept in parallel two-dimensional arrays indexed by a row (0
' to 64) and a column (0 to 39), where columns 0 to 19 form the left half and 20 to 39 the
' mirrored right half. The _0_1 shots are stepped each frame by MoveTeki1_1_YW_V2_Val0_0_1 and
' drawn onto a canvas bitmap by DrawTeki1_1_YW_V2_Val0_0_1. Both branch on the shared m_Back_No,
' which selects which rows are steered and which sprite is used. The _0_2 shots are cleared by
' InitTeki1_1_YW_V2_Val0_0_2, which should run before any spawning, and are spawned by
' SetTeki1_1_YW_V2_Val0_0_2 through the SetPtn helpers and PutTeki1_1_YW_V2_Val0_0_2. Spawning
' runs off a per-row counter.
Option Strict Off
Option Explicit On
Imports System.Math
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances every active _0_1 shot by one frame: it turns the heading dr along a timed curve,
    ''' moves the shot along that heading, parks shots that leave the play area, and marks the
    ''' player hit.
    ''' </summary>
    Sub MoveTeki1_1_YW_V2_Val0_0_1()
        Dim Kazu0, Kazu1 As Integer
        For Kazu0 = 0 To 64
            For Kazu1 = 0 To 39
                ' Only slots with active = 1 are processed, and an inactive slot keeps its parked
                ' values untouched.
                If ch_Teki1_1_YW_V2_Val0_0_1_active(Kazu0, Kazu1) = 1 Then
                    ' In stage 1 only row 56 is steered, while other active rows still move in a
                    ' straight line along their current dr.
                    If m_Back_No = 1 Then
                        If Kazu0 = 56 Then
                            ' drt counts frames since the curve started and drives the phases
                            ' below, which are checked in turn after the increment.
                            ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) + 1
                            If Kazu1 >= 0 And Kazu1 <= 19 Then
                                ' Left half: on ticks 1 to 3 the heading is reset to 3.4907 rad
                                ' (200°). Ticks 4 to 13 then subtract 11° each, so after tick 13
                                ' the heading is 200 - 10×11 = 90°.
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 3 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 3.490658503988659
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 13 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) - 0.19198621771937624
                                ' From tick 14 to 400 the heading keeps turning by 1° per frame.
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 14 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 400 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) - 0.017453292519943295
                                ' At tick 401 only the counter is cleared and dr is left as it is;
                                ' the next frame brings drt back to 1, so the heading snaps back
                                ' to 200° and the curve repeats.
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 401 Then ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) = 0
                            End If
                            If Kazu1 >= 20 And Kazu1 <= 39 Then
                                ' Mirror of the left half: the heading starts at 340° and adds 11°
                                ' per tick, reaching 340 + 110 = 450°, which is the same direction
                                ' as 90°, and then drifts by +1° per frame.
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 3 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 5.934119456780721
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 13 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) + 0.19198621771937624
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 14 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 400 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) + 0.017453292519943295
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 401 Then ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) = 0
                            End If
                        End If
                    End If
                    If m_Back_No = 2 Then
                        ' In stage 2, rows 39 to 42 and row 56 share one curve. Rows 43 to 47 have
                        ' their own curve below, and the two row sets do not overlap.
                        If (Kazu0 >= 39 And Kazu0 <= 42) Or Kazu0 = 56 Then
                            ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) + 1
                            If Kazu1 >= 0 And Kazu1 <= 19 Then
                                ' Left half: the heading starts at 190°, loses 9° per tick over
                                ' ticks 4 to 13 (190 - 90 = 100°), and then turns 1.3° per frame
                                ' until tick 400.
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 3 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 3.3161255787892263
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 13 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) - 0.15707963267948966
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 14 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 400 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) - 0.022689280275926284
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 401 Then ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) = 0
                            End If
                            If Kazu1 >= 20 And Kazu1 <= 39 Then
                                ' Right half: the heading starts at -10° and gains 9° per tick to
                                ' reach 80°, then turns +1.3° per frame, mirroring the left half
                                ' about the vertical.
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 3 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = -0.17453292519943295
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 13 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) + 0.15707963267948966
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 14 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 400 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) + 0.022689280275926284
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 401 Then ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) = 0
                            End If
                        End If
                        ' These rows turn faster at the start but for longer: the middle phase
                        ' runs over ticks 4 to 23, that is 20 ticks.
                        If Kazu0 >= 43 And Kazu0 <= 47 Then
                            ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) + 1
                            If Kazu1 >= 0 And Kazu1 <= 19 Then
                                ' Left half: 210° minus 20 × 5.5° gives 100° at tick 23, followed
                                ' by a 1.3° per frame drift.
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 3 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 3.6651914291880923
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 23 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) - 0.09599310885968812
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 24 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 400 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) - 0.022689280275926284
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 401 Then ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) = 0
                            End If
                            If Kazu1 >= 20 And Kazu1 <= 39 Then
                                ' Right half: -30° plus 20 × 5.5° gives 80°, followed by a +1.3°
                                ' per frame drift.
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 3 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = -0.5235987755982988
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 23 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) + 0.09599310885968812
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 24 And ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) <= 400 Then ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) + 0.022689280275926284
                                If ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) >= 401 Then ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) = 0
                            End If
                        End If
                    End If
                    ' dx and dy act as speeds along each axis, so with both set to 12 and a
                    ' heading of 90° the shot moves 0 in x and +12 in y per frame.
                    ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) + ch_Teki1_1_YW_V2_Val0_0_1_dx(Kazu0, Kazu1) * Cos(ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1))
                    ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) + ch_Teki1_1_YW_V2_Val0_0_1_dy(Kazu0, Kazu1) * Sin(ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1))
                    ' The bounds depend on WG, B270 and B480, and the margins allow a shot to go
                    ' well off screen before it is retired.
                    If ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) <= -630 + WG Or ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) >= B270 + WG + 630 Or ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) >= B480 + 60 Then
                        ' Retiring restores the same parked state that the Init routine uses for
                        ' its arrays: the position is moved far right, the speeds are zeroed and
                        ' active is cleared, which frees the slot for a later spawn.
                        ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = B270 + 2550
                        ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_YW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_YW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_YW_V2_Val0_0_1_active(Kazu0, Kazu1) = 0
                    End If
                    ' The hit test runs after the bounds check, on the position just computed, and
                    ' only for x > 0.
                    If ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is measured from the player's Px and Py: x from Px+20 to
                            ' Px+50 and y from Py+30 to Py+70, a 30 by 40 area.
                            If ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
                                    ' A hit only sets the player's BonBon flag; the shot itself
                                    ' stays active and keeps moving.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Draws every active _0_1 shot whose bonbon is 0 onto CanvasWork, rotating each sprite about
    ''' the shot's own position so that it lines up with its heading.
    ''' </summary>
    Sub DrawTeki1_1_YW_V2_Val0_0_1(ByVal CanvasWork As Bitmap)
        Dim Kazu0, Kazu1 As Integer
        Dim objSerialImage As Image
        Dim objMatrix As System.Drawing.Drawing2D.Matrix
        Dim objGraphics As Graphics
        Dim angle, dx, dy As Integer

        ' Stage 1 draws only row 56. Stage 2 draws rows 39 to 47 and then row 56, so row 56 ends
        ' up on top.
        If m_Back_No = 1 Then
            Kazu0 = 56
            For Kazu1 = 0 To 39
                If ch_Teki1_1_YW_V2_Val0_0_1_active(Kazu0, Kazu1) = 1 Then
                    If ch_Teki1_1_YW_V2_Val0_0_1_bonbon(Kazu0, Kazu1) = 0 Then
                        ' dr is converted to degrees and offset by -90, so a heading of 90° draws
                        ' the sprite unrotated and 200° turns it by 110°.
                        angle = CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) * 180 / PI)
                        dx = CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1))
                        dy = CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1))
                        objMatrix = New System.Drawing.Drawing2D.Matrix
                        ' The rotation centre is the shot position rounded to whole pixels, so the
                        ' sprite turns around its own centre.
                        objMatrix.RotateAt(angle, New System.Drawing.Point(dx, dy))
                        ' A new Graphics object and Matrix are created for each shot and disposed
                        ' right after use, so no transform carries over to the next sprite.
                        objGraphics = Graphics.FromImage(CanvasWork)
                        objGraphics.Transform = objMatrix

                        objSerialImage = Me.PicSt1_Fbs0_7_Val00.Image
                        ' The 14×42 sprite is placed at (x-7, y-21), which centres it on the shot
                        ' position, and its source rectangle covers the same size from the image
                        ' origin.
                        objGraphics.DrawImage(objSerialImage, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) - 7), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) - 21)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                        objGraphics.Dispose()
                        objMatrix.Dispose()

                        ' A stf value of 10 is cleared to 0 after drawing, and any other value is
                        ' left unchanged.
                        If ch_Teki1_1_YW_V2_Val0_0_1_stf(Kazu0, Kazu1) = 10 Then
                            ch_Teki1_1_YW_V2_Val0_0_1_stf(Kazu0, Kazu1) = 0
                        End If
                    End If
                End If
            Next
        End If
        If m_Back_No = 2 Then
            For Kazu0 = 39 To 47
                For Kazu1 = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_1_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_1_bonbon(Kazu0, Kazu1) = 0 Then
                            angle = CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) * 180 / PI)
                            dx = CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1))
                            dy = CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1))
                            objMatrix = New System.Drawing.Drawing2D.Matrix
                            objMatrix.RotateAt(angle, New System.Drawing.Point(dx, dy))
                            objGraphics = Graphics.FromImage(CanvasWork)
                            objGraphics.Transform = objMatrix

                            ' Rows 39 to 42 use an 18×50 sprite centred by (-9, -25). Rows 43 to
                            ' 47 use an 18×48 sprite centred by (-9, -24).
                            If Kazu0 >= 39 And Kazu0 <= 42 Then
                                objSerialImage = Me.PicSt2_Sfs2_7_Val01.Image
                                objGraphics.DrawImage(objSerialImage, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) - 9), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) - 25)), New Size(18, 50)), New Rectangle(New Point(0, 0), New Size(18, 50)), GraphicsUnit.Pixel)
                            End If
                            If Kazu0 >= 43 And Kazu0 <= 47 Then
                                objSerialImage = Me.PicSt2_Sfs3_9_Val02.Image
                                objGraphics.DrawImage(objSerialImage, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) - 9), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) - 24)), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                            End If
                            objGraphics.Dispose()
                            objMatrix.Dispose()

                            If ch_Teki1_1_YW_V2_Val0_0_1_stf(Kazu0, Kazu1) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_1_stf(Kazu0, Kazu1) = 0
                            End If
                        End If
                    End If
                Next
            Next
            Kazu0 = 56
            For Kazu1 = 0 To 39
                If ch_Teki1_1_YW_V2_Val0_0_1_active(Kazu0, Kazu1) = 1 Then
                    If ch_Teki1_1_YW_V2_Val0_0_1_bonbon(Kazu0, Kazu1) = 0 Then
                        angle = CInt(-90 + ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) * 180 / PI)
                        dx = CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1))
                        dy = CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1))
                        objMatrix = New System.Drawing.Drawing2D.Matrix
                        objMatrix.RotateAt(angle, New System.Drawing.Point(dx, dy))
                        objGraphics = Graphics.FromImage(CanvasWork)
                        objGraphics.Transform = objMatrix
                        ' In stage 2, row 56 uses a different and shorter 14×38 sprite from stage
                        ' 1, centred by (-7, -19).
                        objSerialImage = Me.PicSt2_Fbs2_6_Val01.Image
                        objGraphics.DrawImage(objSerialImage, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) - 7), CInt(ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) - 19)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                        objGraphics.Dispose()
                        objMatrix.Dispose()
                        If ch_Teki1_1_YW_V2_Val0_0_1_stf(Kazu0, Kazu1) = 10 Then
                            ch_Teki1_1_YW_V2_Val0_0_1_stf(Kazu0, Kazu1) = 0
                        End If
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Resets all 65×40 _0_2 slots to the parked, inactive state and zeroes every per-row spawn
    ''' counter. The Put routine only fills slots whose active is 0, so this reset is what makes
    ''' every slot available.
    ''' </summary>
    Sub InitTeki1_1_YW_V2_Val0_0_2()
        Dim Kazu0, Kazu1 As Integer
        For Kazu0 = 0 To 64
            For Kazu1 = 0 To 39
                ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = B270 + 2550
                ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = (B480 - 10) / 2
                ch_Teki1_1_YW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_YW_V2_Val0_0_2_active(Kazu0, Kazu1) = 0
            Next
            ' The counter is per row and is cleared once all 40 columns of that row are reset.
            ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) = 0
        Next
    End Sub
    ''' <summary>
    ''' Spawns one _0_2 shot in slot (Kazu0, Kazu1) at an offset from the row owner's Px and Py. If
    ''' the slot is already active the call does nothing, so a shot still in flight is never
    ''' restarted.
    ''' </summary>
    Sub PutTeki1_1_YW_V2_Val0_0_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_YW_V2_Val0_0_2_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The left-half x is pushed left by a fixed 222 plus terms weighted by
                        ' Rt1_2 to Rt1_5. The right-half formula adds the same terms, so each pair
                        ' is mirrored about Px+15.
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 104 - 118 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.8 * ch_Teki1_1_Rt1_4(Kazu0) - 0.8 * ch_Teki1_1_Rt1_5(Kazu0)
                        ' The constants add up to Py - 69 for both halves.
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 5 + 8
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' Here -104 + 118 + 238 = +252, which mirrors the left side's -222 about
                        ' Px+15 when all Rt values are 0.
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 104 + 118 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.8 * ch_Teki1_1_Rt1_4(Kazu0) + 0.8 * ch_Teki1_1_Rt1_5(Kazu0) + 238
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 5 + 8
                    End If
                    ' Every spawn in this row gets speed 12 on both axes and a heading of π/2,
                    ' which is straight down the y axis.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 1.5707963267948966
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 39 And Kazu0 <= 42 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Rows 39 to 42: the left side is at Px - 181 and the right side at Px +
                        ' 211, again mirrored about Px+15, with y = Py - 5.
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 83 - 98 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 26 + 24
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 83 + 98 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 196
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 26 + 24
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 1.5707963267948966
                End If
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 80 - 95 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0)
                        ' Rows 43 to 47 spawn higher than rows 39 to 42: the constants add up to
                        ' Py - 81, and the x offsets are -175 and +205.
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 26 - 53 + 1
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 80 + 95 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 190
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 26 - 53 + 1
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 1.5707963267948966
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Row 56 in stage 2: the left side is at Px - 125 and the right side at Px
                        ' + 155, with y = Py - 105, and heavier weights are applied to Rt1_4 and
                        ' Rt1_5.
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.4 * ch_Teki1_1_Rt1_3(Kazu0) - 8.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.5 * ch_Teki1_1_Rt1_5(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 - 35 - 24 + 35
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.4 * ch_Teki1_1_Rt1_3(Kazu0) + 8.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.5 * ch_Teki1_1_Rt1_5(Kazu0) + 140
                        ch_Teki1_1_YW_V2_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 - 35 - 24 + 35
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val0_0_2_dx(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val0_0_2_dy(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_V2_Val0_0_2_dr(Kazu0, Kazu1) = 1.5707963267948966
                End If
            End If
            ' These resets and the activation run for any row and column. A row not matched above
            ' for the current m_Back_No therefore becomes active with the position and speeds it
            ' had before.
            ch_Teki1_1_YW_V2_Val0_0_2_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_2_acnt(Kazu0, Kazu1) = 0
            ' stf starts at 1 for a fresh shot, and the draw routines clear only the value 10.
            ch_Teki1_1_YW_V2_Val0_0_2_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_YW_V2_Val0_0_2_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_2_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_2_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Spawns column i when the row counter reaches 5×i.
    ''' </summary>
    Sub SetPtn1Teki1_1_YW_V2_Val0_0_2(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_YW_V2_Val0_0_2(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Spawns the mirrored pair, column i and column 20+i, when the row counter reaches 5×i.
    ''' </summary>
    Sub SetPtn5Teki1_1_YW_V2_Val0_0_2(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_YW_V2_Val0_0_2(Kazu0, i)
            PutTeki1_1_YW_V2_Val0_0_2(Kazu0, 20 + i)
        End If
    End Sub
    ''' <summary>
    ''' Same pair spawn, but on a 3-frame spacing (counter = 3×i), so a 20-step pattern completes
    ''' sooner.
    ''' </summary>
    Sub SetPtn3Teki1_1_YW_V2_Val0_0_2(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_YW_V2_Val0_0_2(Kazu0, i)
            PutTeki1_1_YW_V2_Val0_0_2(Kazu0, 20 + i)
        End If
    End Sub
    ''' <summary>
    ''' Called once per frame for a row. It advances that row's counter and spawns mirrored pairs
    ''' every 5 frames.
    ''' </summary>
    Sub SetTeki1_1_YW_V2_Val0_0_2(ByVal Kazu0 As Integer)
        Dim i As Integer
        ' The counter is incremented before the checks, so after a reset it is never 0 when tested
        ' and the i = 0 pair (columns 0 and 20) is never spawned by this routine.
        ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) = ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) + 1
        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                ' Trace: counter values 5, 10, …, 95 match i = 1 to 19, so one cycle spawns 19
                ' pairs, each only if its slot is free.
                For i = 0 To 19
                    SetPtn5Teki1_1_YW_V2_Val0_0_2(Kazu0, i)
                Next
                ' The reset to 0 comes after the loop, so the pair for counter 95 (i = 19) still
                ' fires before the cycle restarts.
                If ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) >= 95 Then ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) = 0
            End If
        End If
        If m_Back_No = 2 Then
            ' In stage 2 the condition covers rows 39 to 47 and row 56, the same rows that Put and
            ' the _0_1 move and draw routines handle.
            If (Kazu0 >= 39 And Kazu0 <= 42) Or (Kazu0 >= 43 And Kazu0 <= 47) Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_YW_V2_Val0_0_2(Kazu0, i)
                Next
                If ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) >= 95 Then ch_Teki1_1_YW_V2_Val0_0_2_cnt(Kazu0) = 0
            End If
        End If
    End Sub

End Class
