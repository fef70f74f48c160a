' Manages two pools of enemy shots kept in parallel arrays indexed by emitter (Kazu0) and shot
' slot (Kazu1), with m_Back_No choosing which emitters fire and which offset formulas apply. Each
' call to a Set method bumps that emitter's counter and, through a SetPtn helper, calls Put for
' any slot whose turn matches the counter. Put fills an inactive slot with a position taken from
' the emitter's ch_Teki1_1_Px/Py and related fields, gives it a speed and direction, and marks it
' active. For the first pool, Move steps every active shot, frees shots that leave the play area
' and raises ch_Jiki1_1_BonBon on contact with the player, while Draw paints each live shot turned
' to its heading. The second pool is reset by its Init method and filled in left and right pairs
' by its Put and Set methods.
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '************************************
    Public Sub PutTeki1_1_C_V1_Val0_0_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Only an inactive slot is filled, so a spawn request for a shot still in flight is
        ' dropped. The start point is the emitter's point plus fixed offsets plus a point on a
        ' ring of fixed radius, at the angle 90 degrees plus ch_Teki1_1_Mr1_3 degrees.
        If ch_Teki1_1_C_V1_Val0_0_2_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 3 Then
                ' The two ranges together cover emitters 0 to 19. The constants sum to +65 in x
                ' and +43 in y. With ch_Teki1_1_Mr1_3 = 0 the angle is pi/2, so cos is about 0 and
                ' sin is 1, giving x = Px + 65 + 3.1*Rt1_2 and y = Py + 43 + 72 = Py + 115.
                If (Kazu0 >= 0 And Kazu0 <= 9) Or (Kazu0 >= 10 And Kazu0 <= 19) Then
                    ch_Teki1_1_C_V1_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(Kazu0) + 50 - 20 + 20 + 72 * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_3(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 + 30 - 12 + 40 + 20 + 72 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_3(Kazu0) * Math.PI / 180)
                    ' Speed and direction are set only for slots 0 to 19, which are the slots Move
                    ' scans, while the position is written for any Kazu1.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_2_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_2_dy(Kazu0, Kazu1) = 9
                    End If
                    ' The heading is the same angle used to place the shot on the ring, so with dx
                    ' = dy = 9 the shot moves outward along that radius at 9 units per Move call.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V1_Val0_0_2_dr(Kazu0, Kazu1) = Math.PI / 2 + ch_Teki1_1_Mr1_3(Kazu0) * Math.PI / 180
                End If

                ' For emitters 39 to 42 the constants sum to +75 in x and -58 in y, on a ring of
                ' radius 74, at speed 10.
                If Kazu0 >= 39 And Kazu0 <= 42 Then
                    ch_Teki1_1_C_V1_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.8 * ch_Teki1_1_Rt1_3(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 35 + 25 + 74 * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_3(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 - 24 + 26 + 25 + 74 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_3(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_2_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V1_Val0_0_2_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V1_Val0_0_2_dr(Kazu0, Kazu1) = Math.PI / 2 + ch_Teki1_1_Mr1_3(Kazu0) * Math.PI / 180
                End If
                ' For emitters 43 to 47 the constants give the same +75 in x and -53 in y, with a
                ' ring radius of 89 and speed 11.
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    ch_Teki1_1_C_V1_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.8 * ch_Teki1_1_Rt1_3(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 30 + 30 + 89 * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_3(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 - 24 + 26 + 30 + 89 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_3(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_2_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V1_Val0_0_2_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V1_Val0_0_2_dr(Kazu0, Kazu1) = Math.PI / 2 + ch_Teki1_1_Mr1_3(Kazu0) * Math.PI / 180
                End If

                ' Emitter 56 uses the same offsets as 43 to 47 but a ring radius of 112.
                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.8 * ch_Teki1_1_Rt1_3(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 30 + 30 + 112 * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_3(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 - 24 + 26 + 30 + 112 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_3(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_2_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V1_Val0_0_2_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V1_Val0_0_2_dr(Kazu0, Kazu1) = Math.PI / 2 + ch_Teki1_1_Mr1_3(Kazu0) * Math.PI / 180
                End If
            End If

            ' The constants sum to +45 in x and +39 in y, with a ring radius of 200. x takes its
            ' angle from 2*ch_Teki1_1_Rt1_10 while y takes it from ch_Teki1_1_Mr1_2. The heading
            ' follows the x angle.
            If m_Back_No = 4 Then
                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 4.1 * ch_Teki1_1_Rt1_3(Kazu0) + 3 * ch_Teki1_1_Rt1_4(Kazu0) + 8.4 * ch_Teki1_1_Rt1_5(Kazu0) + 15 + 15 + 200 * Math.Cos(Math.PI / 2 + 2 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 57 - 33 - 58 + 71 + 179 + 200 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_2(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_2_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V1_Val0_0_2_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V1_Val0_0_2_dr(Kazu0, Kazu1) = Math.PI / 2 + (2 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
            End If


            ' These resets run for every inactive slot that reaches here, even when m_Back_No and
            ' Kazu0 match no branch above; in that case x, y, dx, dy and dr keep their earlier
            ' values. stf = 1 is a fresh value that Draw checks against 10. Setting active last
            ' makes the slot visible to Move and Draw.
            ch_Teki1_1_C_V1_Val0_0_2_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V1_Val0_0_2_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V1_Val0_0_2_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V1_Val0_0_2_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V1_Val0_0_2_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V1_Val0_0_2_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    Public Sub SetPtn1Teki1_1_C_V1_Val0_0_2(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Fires when the counter equals i + 3*i, which is 4*i. For example, slot 5 is put at count
        ' 20.
        If ch_Teki1_1_C_V1_Val0_0_2_cnt(Kazu0) = i + 3 * i Then PutTeki1_1_C_V1_Val0_0_2(Kazu0, i)
    End Sub
    Public Sub SetPtn5Teki1_1_C_V1_Val0_0_2(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Fires when the counter equals 5*i. For example, slot 3 is put at count 15.
        If ch_Teki1_1_C_V1_Val0_0_2_cnt(Kazu0) = 5 * i Then PutTeki1_1_C_V1_Val0_0_2(Kazu0, i)
    End Sub
    Public Sub SetTeki1_1_C_V1_Val0_0_2(ByVal Kazu0 As Integer)
        ' The counter is raised before the patterns are checked. Starting from 0, the checks see
        ' 1, 2, ... 95, so slots 1 to 19 fire in turn at counts 5, 10, ... 95, one every five
        ' calls.
        ch_Teki1_1_C_V1_Val0_0_2_cnt(Kazu0) += 1
        If m_Back_No = 3 Then
            ' This emitter set is the same one the m_Back_No = 3 branches of Put position.
            If (Kazu0 >= 0 And Kazu0 <= 19) Or (Kazu0 >= 39 And Kazu0 <= 42) Or (Kazu0 >= 43 And Kazu0 <= 47) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V1_Val0_0_2(Kazu0, i)
                Next
                ' Resetting at 95, after slot 19 has had its turn, makes the firing pattern repeat
                ' every 95 calls.
                If ch_Teki1_1_C_V1_Val0_0_2_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_2_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 4 Then
            ' With m_Back_No = 4, only emitter 56 fires, on the same 95-call cycle.
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V1_Val0_0_2(Kazu0, i)
                Next
                If ch_Teki1_1_C_V1_Val0_0_2_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_2_cnt(Kazu0) = 0
                End If
            End If

        End If
    End Sub
    Public Sub MoveTeki1_1_C_V1_Val0_0_2()
        ' Every emitter from 0 to 64 and slots 0 to 19 are scanned, whatever m_Back_No is, so only
        ' the active flag decides which shots move.
        For i As Integer = 0 To 64
            For j As Integer = 0 To 19
                If ch_Teki1_1_C_V1_Val0_0_2_active(i, j) = 1 Then
                    ' Each call adds dx*cos(dr) to x and dy*sin(dr) to y. With dr = pi/2, x barely
                    ' changes and y grows by dy, which is downward in screen coordinates.
                    ch_Teki1_1_C_V1_Val0_0_2_x(i, j) += ch_Teki1_1_C_V1_Val0_0_2_dx(i, j) * Math.Cos(ch_Teki1_1_C_V1_Val0_0_2_dr(i, j))
                    ch_Teki1_1_C_V1_Val0_0_2_y(i, j) += ch_Teki1_1_C_V1_Val0_0_2_dy(i, j) * Math.Sin(ch_Teki1_1_C_V1_Val0_0_2_dr(i, j))

                    ' The play area extends 130 units past WG and B270 + WG horizontally, and 60
                    ' units past 0 and B480 vertically. A shot outside it goes to the same
                    ' off-screen point Init uses, with zero speed, and its slot is freed for Put.
                    If ch_Teki1_1_C_V1_Val0_0_2_x(i, j) <= -130 + WG _
                            Or ch_Teki1_1_C_V1_Val0_0_2_x(i, j) >= B270 + WG + 130 _
                            Or ch_Teki1_1_C_V1_Val0_0_2_y(i, j) <= -60 _
                            Or ch_Teki1_1_C_V1_Val0_0_2_y(i, j) >= B480 + 60 Then
                        ch_Teki1_1_C_V1_Val0_0_2_x(i, j) = B270 + 2550
                        ch_Teki1_1_C_V1_Val0_0_2_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_C_V1_Val0_0_2_dx(i, j) = 0
                        ch_Teki1_1_C_V1_Val0_0_2_dy(i, j) = 0
                        ch_Teki1_1_C_V1_Val0_0_2_active(i, j) = 0
                    End If

                    ' The hit test runs after the bounds step, so it also sees a shot that was
                    ' just parked. It needs x > 0.
                    If ch_Teki1_1_C_V1_Val0_0_2_x(i, j) > 0 Then
                        ' Because the test uses Or, it passes when the player is active or when
                        ' BonBon is still 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans Px + 20 to Px + 50 and Py + 30 to Py + 70, which
                            ' is 30 by 40 units. A hit only sets ch_Jiki1_1_BonBon = 1; the shot
                            ' stays active and keeps moving.
                            If (ch_Teki1_1_C_V1_Val0_0_2_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V1_Val0_0_2_x(i, j) <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_C_V1_Val0_0_2_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V1_Val0_0_2_y(i, j) <= ch_Jiki1_1_Py + 70) Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next

        Next

    End Sub
    Public Sub DrawTeki1_1_C_V1_Val0_0_2(ByVal CanvasWork As System.Drawing.Bitmap)
        ' For each m_Back_No, only the emitter ranges that Put positions for that value are drawn.
        ' Slots whose bonbon is not 0 are skipped.
        Dim myG As Graphics
        Dim myMatrix As Matrix

        If m_Back_No = 3 Then
            For i As Integer = 0 To 19
                For j As Integer = 0 To 19
                    If ch_Teki1_1_C_V1_Val0_0_2_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_2_bonbon(i, j) = 0 Then
                            myMatrix = New Matrix()
                            ' The rotation is dr converted to degrees minus 90, rounded to whole
                            ' degrees by CInt, about the shot's point. dr = pi/2 (straight down)
                            ' gives 0 degrees, so the sprite is drawn as stored, and dr = pi gives
                            ' 90 degrees.
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_2_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_V1_Val0_0_2_x(i, j), ch_Teki1_1_C_V1_Val0_0_2_y(i, j)))
                            ' Each shot gets its own Graphics with the rotation and disposes it
                            ' and the matrix after drawing, so one shot's transform does not carry
                            ' over to the next.
                            myG = Graphics.FromImage(CanvasWork)
                            myG.Transform = myMatrix
                            If (i >= 0 And i <= 9) Or (i >= 10 And i <= 19) Then
                                ' The 18x38 destination is offset by half its size (9, 19), so the
                                ' sprite's centre sits on the shot point, which is also the
                                ' rotation pivot. The source rectangle is the same size, so the
                                ' image is copied 1:1.
                                myG.DrawImage(PicSt2_Hou0_7_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_2_x(i, j) - 9, ch_Teki1_1_C_V1_Val0_0_2_y(i, j) - 19), New Size(18, 38)), New Rectangle(New Point(0, 0), New Size(18, 38)), GraphicsUnit.Pixel)
                            End If
                            myG.Dispose()
                            myMatrix.Dispose()
                            ' An stf of 10 is cleared to 0 once the shot has been drawn.
                            If ch_Teki1_1_C_V1_Val0_0_2_stf(i, j) = 10 Then ch_Teki1_1_C_V1_Val0_0_2_stf(i, j) = 0
                        End If
                    End If
                Next
            Next


            ' Emitters 39 to 47 are drawn with a sprite chosen by range: 18x44 for 39 to 42 and
            ' 22x52 for 43 to 47, each centred on the shot point.
            For i As Integer = 39 To 47
                For j As Integer = 0 To 19
                    If ch_Teki1_1_C_V1_Val0_0_2_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_2_bonbon(i, j) = 0 Then
                            myMatrix = New Matrix()
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_2_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_V1_Val0_0_2_x(i, j), ch_Teki1_1_C_V1_Val0_0_2_y(i, j)))
                            myG = Graphics.FromImage(CanvasWork)
                            myG.Transform = myMatrix
                            If i >= 39 And i <= 42 Then
                                myG.DrawImage(PicSt3_Sfs2_1_Hou01_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_2_x(i, j) - 9, ch_Teki1_1_C_V1_Val0_0_2_y(i, j) - 22), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                            End If
                            If i >= 43 And i <= 47 Then
                                myG.DrawImage(PicSt3_Sfs3_1_Hou01_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_2_x(i, j) - 11, ch_Teki1_1_C_V1_Val0_0_2_y(i, j) - 26), New Size(22, 52)), New Rectangle(New Point(0, 0), New Size(22, 52)), GraphicsUnit.Pixel)
                            End If
                            myG.Dispose()
                            myMatrix.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_2_stf(i, j) = 10 Then ch_Teki1_1_C_V1_Val0_0_2_stf(i, j) = 0
                        End If
                    End If
                Next
            Next

            ' Emitter 56 on this background uses a 22x42 sprite, offset by (11, 21) so that it is
            ' centred.
            For i As Integer = 56 To 56
                For j As Integer = 0 To 19
                    If ch_Teki1_1_C_V1_Val0_0_2_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_2_bonbon(i, j) = 0 Then
                            Dim myG0 As Graphics
                            Dim myMatrix0 As Matrix

                            myMatrix0 = New Matrix()
                            myMatrix0.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_2_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_V1_Val0_0_2_x(i, j), ch_Teki1_1_C_V1_Val0_0_2_y(i, j)))
                            myG0 = Graphics.FromImage(CanvasWork)
                            myG0.Transform = myMatrix0
                            myG0.DrawImage(PicSt3_Fbs0_1_Hou01_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_2_x(i, j) - 11, ch_Teki1_1_C_V1_Val0_0_2_y(i, j) - 21), New Size(22, 42)), New Rectangle(New Point(0, 0), New Size(22, 42)), GraphicsUnit.Pixel)
                            myG0.Dispose()
                            myMatrix0.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_2_stf(i, j) = 10 Then ch_Teki1_1_C_V1_Val0_0_2_stf(i, j) = 0
                        End If
                    End If
                Next
            Next
        End If

        If m_Back_No = 4 Then
            ' On background 4, emitter 56 uses a 14x40 sprite, offset by (7, 20) so that it is
            ' centred.
            For i As Integer = 56 To 56
                For j As Integer = 0 To 19
                    If ch_Teki1_1_C_V1_Val0_0_2_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_2_bonbon(i, j) = 0 Then
                            Dim myG0 As Graphics
                            Dim myMatrix0 As Matrix

                            myMatrix0 = New Matrix()
                            myMatrix0.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_2_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_V1_Val0_0_2_x(i, j), ch_Teki1_1_C_V1_Val0_0_2_y(i, j)))
                            myG0 = Graphics.FromImage(CanvasWork)
                            myG0.Transform = myMatrix0
                            myG0.DrawImage(PicSt4_Fbs0_12_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_2_x(i, j) - 7, ch_Teki1_1_C_V1_Val0_0_2_y(i, j) - 20), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                            myG0.Dispose()
                            myMatrix0.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_2_stf(i, j) = 10 Then ch_Teki1_1_C_V1_Val0_0_2_stf(i, j) = 0
                        End If
                    End If
                Next
            Next
        End If

    End Sub
    '************************************
    Public Sub InitTeki1_1_C_V2_Val00_0_0()
        ' Clears all 65 emitters by 40 slots and sends each shot to the same off-screen point Move
        ' uses for spent shots. It also zeroes every emitter's spawn counter.
        For i As Integer = 0 To 64
            For j As Integer = 0 To 39
                ch_Teki1_1_C_V2_Val00_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_C_V2_Val00_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_C_V2_Val00_0_0_dx(i, j) = 0
                ch_Teki1_1_C_V2_Val00_0_0_dy(i, j) = 0
                ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = 0
                ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = 0
                ch_Teki1_1_C_V2_Val00_0_0_acnt(i, j) = 0
                ch_Teki1_1_C_V2_Val00_0_0_stf(i, j) = 0
                ch_Teki1_1_C_V2_Val00_0_0_bonbon(i, j) = 0
                ch_Teki1_1_C_V2_Val00_0_0_bonbon_cnt(i, j) = 0

                ch_Teki1_1_C_V2_Val00_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_C_V2_Val00_0_0_cnt(i) = 0
        Next
    End Sub
    Public Sub PutTeki1_1_C_V2_Val00_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Slots 0 to 19 spawn on the left and slots 20 to 39 on the right. In every branch below,
        ' the two x formulas mirror each other around Px + 15.
        If ch_Teki1_1_C_V2_Val00_0_0_active(Kazu0, Kazu1) = 0 Then

            ' On background 2, the left x is Px - 57 - (0.6*Rt1_2 + 3.6*Rt1_3) and the right x is
            ' Px + 87 plus the same term. Both use y = Py + 85 + 2*Rt1_3. With Rt1_2 = Rt1_3 = 0,
            ' the pair starts at Px - 57 and Px + 87.
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val00_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 - 36 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 3.6 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_C_V2_Val00_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 23 + 25 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 62
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val00_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 + 36 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 3.6 * ch_Teki1_1_Rt1_3(Kazu0) + 72
                        ch_Teki1_1_C_V2_Val00_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 23 + 25 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 62
                    End If
                    ' All 40 slots get speed 12 and heading pi/2, so both shots of a pair travel
                    ' straight down.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val00_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val00_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val00_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If

            If m_Back_No = 3 Then
                ' For emitters 39 to 47 on background 3, the left x is Px - 15 minus the Rt1 term
                ' and the right x is Px + 45 plus it. Both use y = Py + 205.
                If Kazu0 >= 39 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val00_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 1.3 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val00_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 + 90 + 200
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val00_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 1.3 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val00_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 + 90 + 200
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val00_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val00_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val00_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If

                ' For emitter 56 on background 3, the left x is Px - 45 and the right x is Px +
                ' 75, each adjusted by the Rt1 term. Both use y = Py + 135.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val00_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) - 0.6 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                        ch_Teki1_1_C_V2_Val00_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 21 + 87 + 35 + 80
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val00_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 0.6 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                        ch_Teki1_1_C_V2_Val00_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 21 + 87 + 35 + 80
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val00_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val00_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val00_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If

            End If

            ' As in the first pool, these resets run whenever the slot was inactive, whether or
            ' not a branch above matched.
            ch_Teki1_1_C_V2_Val00_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val00_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val00_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V2_Val00_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val00_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val00_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    Public Sub SetPtn1Teki1_1_C_V2_Val00_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Puts a single slot i when the counter reaches 5*i.
        If ch_Teki1_1_C_V2_Val00_0_0_cnt(Kazu0) = 5 * i Then PutTeki1_1_C_V2_Val00_0_0(Kazu0, i)
    End Sub
    Public Sub SetPtn5Teki1_1_C_V2_Val00_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Puts slot i and its mirror slot 20 + i on the same call, so a left and a right shot
        ' leave together at count 5*i.
        If ch_Teki1_1_C_V2_Val00_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val00_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val00_0_0(Kazu0, 20 + i)
        End If
    End Sub
    Public Sub SetPtn3Teki1_1_C_V2_Val00_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Puts the same left and right pair on a 3-step spacing. For example, pair 19 fires at
        ' count 57.
        If ch_Teki1_1_C_V2_Val00_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_V2_Val00_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val00_0_0(Kazu0, 20 + i)
        End If
    End Sub
    Public Sub SetTeki1_1_C_V2_Val00_0_0(ByVal Kazu0 As Integer)

        ' The counter is raised before the pair checks, so on the 95-call cycle pairs 1 to 19 fire
        ' at counts 5 to 95. Background 2 drives only emitter 56, and background 3 drives emitters
        ' 39 to 47 and 56.
        ch_Teki1_1_C_V2_Val00_0_0_cnt(Kazu0) += 1
        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val00_0_0(Kazu0, i)
                Next
                ' Resetting at 95 restarts the pair sequence on the next call.
                If ch_Teki1_1_C_V2_Val00_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val00_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 3 Then
            If (Kazu0 >= 39 And Kazu0 <= 47) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val00_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val00_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val00_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If


    End Sub
    '************************************

End Class
