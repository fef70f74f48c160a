' Moves and draws a 65-by-40 grid of shots, choosing each shot's steering program from the current
' screen number m_Back_No and the shot's row i. Move advances a per-shot frame counter and uses it
' to set or bend the heading. It then steps the position along that heading, retires shots that
' leave the play area, and raises the player's hit flag on contact. Draw paints each active shot
' whose bonbon flag is 0 onto a supplied bitmap, rotated to the heading Move last set, with the
' sprite chosen by row group. Both methods share the parallel arrays indexed (i, j) and cover the
' same row groups on each screen.
Option Strict Off
Option Explicit On

Imports System
Imports System.Drawing
Imports System.Media

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '========= 共通変数 =================================================================

    '敵のいるシューティング画面の番号




    '====================================================================================

    Public Sub MoveTeki1_1_BW_V2_Val3_0_0()

        Dim i As Integer
        Dim j As Integer

        ' Row i selects a group with its own steering program, and column j picks the shot within
        ' the row. Columns 0-19 and 20-39 steer in mirror image. The bounds need the arrays to be
        ' at least 65 by 40.
        For i = 0 To 64
            For j = 0 To 39

                ' Only shots with active = 1 are steered, moved or tested; inactive entries keep
                ' whatever values they were parked with.
                If (ch_Teki1_1_BW_V2_Val3_0_0_active(i, j) = 1) Then

                    ' On screen 1 only row 56 is steered; active shots in every other row keep
                    ' their current heading and fly straight.
                    If (m_Back_No = 1) Then
                        If (i = 56) Then

                            ' drt counts frames since the cycle began. It is bumped before the
                            ' range checks, so the first frame seen is 1, which snaps the heading
                            ' to its start angle.
                            ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) += 1
                            '0-19
                            If (j >= 0 And j <= 19) Then
                                ' Three-phase curve: frames 1-3 fix a start angle, 4-13 turn hard,
                                ' and 14-300 turn gently. Example for j = 5: it starts at 240
                                ' degrees, ten steps of -15 reach 90 degrees by frame 13, then it
                                ' turns -1.4 degrees a frame for the remaining 287 frames.
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 3) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) = 4 * Math.PI / 3
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 13) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) -= 15 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 14 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) -= 1.4 * Math.PI / 180
                                End If
                                ' Resetting to 0 at 301 makes the next frame count 1 again, so the
                                ' start angle is re-applied and the whole 301-frame pattern
                                ' repeats instead of curling on forever.
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If
                            '20-39
                            If (j >= 20 And j <= 39) Then
                                ' Mirror of the 0-19 half: it starts at 300 degrees and adds
                                ' instead of subtracting. After frame 13 this half also points at
                                ' 90 degrees (300 + 150 = 450), then curves the opposite way.
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 3) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) = 5 * Math.PI / 3
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 13) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) += 15 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 14 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) += 1.4 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If

                        End If
                    End If

                    ' Screen 2 steers four row groups, each with its own start angle, turn rate
                    ' and phase lengths. Rows outside these groups keep their heading.
                    If (m_Back_No = 2) Then
                        If (i >= 36 And i <= 38) Then

                            ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) += 1
                            '0-19
                            If (j >= 0 And j <= 19) Then
                                ' 23π/18 is 230 degrees, and ten steps of -14 degrees reach 90
                                ' degrees at frame 13. The 20-39 half does the same upward from
                                ' 310 degrees.
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 3) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) = 23 * Math.PI / 18
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 13) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) -= 14 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 14 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) -= 1.4 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If
                            '20-39
                            If (j >= 20 And j <= 39) Then
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 3) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) = 31 * Math.PI / 18
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 13) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) += 14 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 14 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) += 1.4 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If

                        End If
                        ' This group turns over twenty frames instead of ten, so its phase
                        ' boundaries sit at 23/24. From 270 degrees, twenty steps of 9 degrees
                        ' land on 90 (or 450) degrees at frame 23, then the heading drifts 0.6
                        ' degrees a frame until frame 300.
                        If (i >= 39 And i <= 42) Then

                            ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) += 1
                            '0-19
                            If (j >= 0 And j <= 19) Then
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 3) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) = 3 * Math.PI / 2
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 23) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) -= 9 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) -= 0.6 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If
                            '20-39
                            If (j >= 20 And j <= 39) Then
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 3) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) = 3 * Math.PI / 2
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 23) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) += 9 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) += 0.6 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If

                        End If
                        ' Same start angles and hard turn as rows 36-38, but the slow phase turns
                        ' 1.3 degrees a frame instead of 1.4, so these shots curl slightly less.
                        If (i >= 48 And i <= 52) Then

                            ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) += 1
                            '0-19
                            If (j >= 0 And j <= 19) Then
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 3) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) = 23 * Math.PI / 18
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 13) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) -= 14 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 14 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) -= 1.3 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If
                            '20-39
                            If (j >= 20 And j <= 39) Then
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 3) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) = 31 * Math.PI / 18
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 13) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) += 14 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 14 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) += 1.3 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If

                        End If
                        ' Unlike screen 1, row 56 on screen 2 does not converge. 250 - 150 gives
                        ' 100 degrees and 290 + 150 gives 440 (80) degrees, so the two halves
                        ' leave the hard turn 20 degrees apart before drifting 0.6 degrees a
                        ' frame.
                        If (i = 56) Then

                            ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) += 1
                            '0-19
                            If (j >= 0 And j <= 19) Then
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 3) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) = 25 * Math.PI / 18
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 13) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) -= 15 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 14 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) -= 0.6 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If
                            '20-39
                            If (j >= 20 And j <= 39) Then
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 3) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) = 29 * Math.PI / 18
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 13) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) += 15 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 14 And ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) += 0.6 * Math.PI / 180
                                End If
                                If (ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_BW_V2_Val3_0_0_drt(i, j) = 0
                                End If
                            End If

                        End If
                    End If


                    ' The heading dr is in radians and is read after steering, so this frame's
                    ' turn already applies. dx and dy scale the cosine and sine parts separately,
                    ' so a zero in either one freezes that axis.
                    ch_Teki1_1_BW_V2_Val3_0_0_x(i, j) += ch_Teki1_1_BW_V2_Val3_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j))
                    ch_Teki1_1_BW_V2_Val3_0_0_y(i, j) += ch_Teki1_1_BW_V2_Val3_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j))

                    ' The play area plus margins: 330 pixels past the WG offset on the left and
                    ' right of width B270, and 60 pixels above and below height B480. Touching or
                    ' passing any edge retires the shot.
                    If (ch_Teki1_1_BW_V2_Val3_0_0_x(i, j) <= (-330 + WG) Or ch_Teki1_1_BW_V2_Val3_0_0_x(i, j) >= (B270 + WG + 330) Or ch_Teki1_1_BW_V2_Val3_0_0_y(i, j) <= -60 Or ch_Teki1_1_BW_V2_Val3_0_0_y(i, j) >= B480 + 60) Then

                        ' Retired shots are parked at B270 + 2550 with zero speed, which lies
                        ' beyond the right edge tested above.
                        ch_Teki1_1_BW_V2_Val3_0_0_x(i, j) = (B270 + 2550)
                        ch_Teki1_1_BW_V2_Val3_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_BW_V2_Val3_0_0_dx(i, j) = 0
                        ch_Teki1_1_BW_V2_Val3_0_0_dy(i, j) = 0
                        ' Clearing active drops the shot from both Move and Draw; drt and dr are
                        ' left unchanged here.
                        ch_Teki1_1_BW_V2_Val3_0_0_active(i, j) = 0

                    End If

                    ' Shots at x <= 0 are never tested against the player.
                    If (ch_Teki1_1_BW_V2_Val3_0_0_x(i, j) > 0) Then
                        ' The hit test runs when the player is active or not already hit. Because
                        ' of the Or, an active player is still tested when BonBon is already 1.
                        If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then

                            ' The hit box is a 31-by-41 pixel region offset from the player
                            ' origin: x from Px+20 to Px+50 and y from Py+30 to Py+70, both
                            ' inclusive.
                            If (ch_Teki1_1_BW_V2_Val3_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_V2_Val3_0_0_x(i, j) <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_BW_V2_Val3_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_V2_Val3_0_0_y(i, j) <= ch_Jiki1_1_Py + 70) Then

                                    ' Only the player's hit flag is set. The shot stays active and
                                    ' keeps flying, so the same shot can match again on later
                                    ' frames.
                                    ch_Jiki1_1_BonBon = 1

                                End If
                            End If

                        End If
                    End If
                End If
            Next
        Next

    End Sub

    '=====================================================================================

    Public Sub DrawTeki1_1_BW_V2_Val3_0_0(ByVal CanvasWork As Bitmap)

        Dim i As Integer
        Dim j As Integer

        Dim g As Graphics
        Dim lMtxTrans As System.Drawing.Drawing2D.Matrix


        ' Draw covers the same rows Move steers on each screen: row 56 on screen 1, and rows
        ' 36-42, 48-52 and 56 on screen 2. Active shots in other rows are not painted by this
        ' method.
        If (m_Back_No = 1) Then
            i = 56
            For j = 0 To 39
                If (ch_Teki1_1_BW_V2_Val3_0_0_active(i, j) = 1) Then
                    ' Shots whose bonbon flag is nonzero are not painted, though Move still moves
                    ' them.
                    If (ch_Teki1_1_BW_V2_Val3_0_0_bonbon(i, j) = 0) Then

                        lMtxTrans = New System.Drawing.Drawing2D.Matrix()
                        ' The angle is converted from radians to degrees and offset by -90, so a
                        ' heading of 90 degrees draws the sprite unrotated. CInt rounds to whole
                        ' degrees. The pivot is the shot's own position, so the sprite spins in
                        ' place.
                        lMtxTrans.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(i, j))))

                        ' A fresh Graphics is opened for each shot so each gets its own transform.
                        ' It and the matrix are disposed right after drawing to release their GDI+
                        ' resources.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = lMtxTrans
                        ' The destination and source rectangles are both 32 by 42, so the sprite
                        ' is copied 1:1 with no scaling. The -16 and -21 offsets centre it on (x,
                        ' y), which is the rotation pivot.
                        g.DrawImage(PicSt1_Fbs0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(i, j) - 8 * 2), CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(i, j) - 7 * 3)), New Size(8 * 4, 7 * 6)), New Rectangle(New Point(0, 0), New Size(8 * 4, 7 * 6)), GraphicsUnit.Pixel)
                        g.Dispose()
                        lMtxTrans.Dispose()

                        ' stf is cleared only when it equals exactly 10, and only for shots drawn
                        ' this frame; any other value is left alone.
                        If (ch_Teki1_1_BW_V2_Val3_0_0_stf(i, j) = 10) Then
                            ch_Teki1_1_BW_V2_Val3_0_0_stf(i, j) = 0
                        End If

                    End If
                End If

            Next
        End If

        If (m_Back_No = 2) Then
            ' One loop serves two sprite groups, and the inner range checks pick the image for
            ' each row.
            For i = 36 To 42
                For j = 0 To 39
                    If (ch_Teki1_1_BW_V2_Val3_0_0_active(i, j) = 1) Then
                        If (ch_Teki1_1_BW_V2_Val3_0_0_bonbon(i, j) = 0) Then

                            lMtxTrans = New System.Drawing.Drawing2D.Matrix()
                            lMtxTrans.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(i, j))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = lMtxTrans

                            If (i >= 36 And i <= 38) Then
                                ' A 16-by-48 sprite, centred by the offsets -8 and -24.
                                g.DrawImage(PicSt2_Sfs1_5_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(i, j) - 4 * 2), CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(i, j) - 8 * 3)), New Size(4 * 4, 8 * 6)), New Rectangle(New Point(0, 0), New Size(4 * 4, 8 * 6)), GraphicsUnit.Pixel)
                            End If
                            If (i >= 39 And i <= 42) Then
                                ' A 24-by-44 sprite, centred by the offsets -12 and -22.
                                g.DrawImage(PicSt2_Sfs2_5_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(i, j) - 6 * 2), CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(i, j) - 11 * 2)), New Size(6 * 4, 11 * 4)), New Rectangle(New Point(0, 0), New Size(6 * 4, 11 * 4)), GraphicsUnit.Pixel)
                            End If
                            g.Dispose()
                            lMtxTrans.Dispose()
                            If (ch_Teki1_1_BW_V2_Val3_0_0_stf(i, j) = 10) Then
                                ch_Teki1_1_BW_V2_Val3_0_0_stf(i, j) = 0
                            End If

                        End If
                    End If

                Next
            Next

            For i = 48 To 52
                For j = 0 To 39
                    If (ch_Teki1_1_BW_V2_Val3_0_0_active(i, j) = 1) Then
                        If (ch_Teki1_1_BW_V2_Val3_0_0_bonbon(i, j) = 0) Then

                            lMtxTrans = New System.Drawing.Drawing2D.Matrix()
                            lMtxTrans.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(i, j))))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = lMtxTrans

                            If (i >= 48 And i <= 52) Then
                                ' A 14-by-48 sprite; the -7 and -24 offsets are half its width and
                                ' height, which keeps it centred on the pivot.
                                g.DrawImage(PicSt2_Sfs4_13_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(i, j) - 7), CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(i, j) - 8 * 3)), New Size(7 * 2, 8 * 6)), New Rectangle(New Point(0, 0), New Size(7 * 2, 8 * 6)), GraphicsUnit.Pixel)
                            End If
                            g.Dispose()
                            lMtxTrans.Dispose()
                            If (ch_Teki1_1_BW_V2_Val3_0_0_stf(i, j) = 10) Then
                                ch_Teki1_1_BW_V2_Val3_0_0_stf(i, j) = 0
                            End If

                        End If
                    End If

                Next
            Next

            ' Row 56 on screen 2 uses a different image from screen 1, 16 by 44 instead of 32 by
            ' 42, centred the same way.
            i = 56
            For j = 0 To 39
                If (ch_Teki1_1_BW_V2_Val3_0_0_active(i, j) = 1) Then
                    If (ch_Teki1_1_BW_V2_Val3_0_0_bonbon(i, j) = 0) Then

                        lMtxTrans = New System.Drawing.Drawing2D.Matrix()
                        lMtxTrans.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val3_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(i, j))))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = lMtxTrans
                        g.DrawImage(PicSt2_Fbs2_1_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val3_0_0_x(i, j) - 4 * 2), CInt(ch_Teki1_1_BW_V2_Val3_0_0_y(i, j) - 11 * 2)), New Size(4 * 4, 11 * 4)), New Rectangle(New Point(0, 0), New Size(4 * 4, 11 * 4)), GraphicsUnit.Pixel)
                        g.Dispose()
                        lMtxTrans.Dispose()

                        If (ch_Teki1_1_BW_V2_Val3_0_0_stf(i, j) = 10) Then
                            ch_Teki1_1_BW_V2_Val3_0_0_stf(i, j) = 0
                        End If

                    End If
                End If

            Next
        End If

    End Sub

End Class
