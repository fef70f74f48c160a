' Advances, draws and resets enemy state held in two-dimensional Form1 arrays, where each enemy is
' addressed by a row i and a column j and carries a position, per-axis speeds, a heading dr in
' radians and a frame counter drt. The move routine steers the rows that m_Back_No selects, steps
' every active enemy along its heading, parks any that leave the play area and tests each one
' against the player's box. The draw routine reads the same x, y, dr, active and bonbon entries,
' so it shows current positions when it runs after the move step of a frame. The init routine puts
' a separate BW wave into the same parked, inactive state that the move routine gives an enemy
' leaving the field.
Option Strict Off
Option Explicit On
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''===============================================
    '' Y-Enemy-Wave- V2
    '' Y型 敵の開始位置固定
    ''' <summary>
    ''' Moves every active enemy of this wave for one frame. The arrays are indexed (row 0..64,
    ''' column 0..39) and must be allocated at least that large before the first call. Heading
    ''' changes happen before movement, then the bounds check, then the hit test, so a ship parked
    ''' this frame is still hit-tested at its parked position.
    ''' </summary>
    Sub MoveTeki1_1_YW_V2_Val0_0_2()
        Dim i As Integer
        Dim j As Integer
        ' All rows 0..64 and columns 0..39 are scanned, but only the rows named below are steered;
        ' other active rows keep their heading and travel in a straight line.
        For i = 0 To 64
            For j = 0 To 39
                ' Inactive slots are skipped entirely, so a parked enemy does no work until
                ' something sets active back to 1.
                If ch_Teki1_1_YW_V2_Val0_0_2_active(i, j) = 1 Then
                    'Verible Waka Controll
                    If m_Back_No = 1 Then
                        ' On background 1 only row 56 turns; drt counts the frames since its turn
                        ' began and selects which phase below applies.
                        If i = 56 Then
                            ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) + 1
                            ' Columns 0..19 start at heading PI and turn by subtracting, while
                            ' columns 20..39 start at 0 and add the same amounts, so each
                            ' right-half heading is PI minus the left-half one and the two halves
                            ' trace mirror-image paths.
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
                                    ' Frames 1..3 hold the heading at PI: with positive dx,
                                    ' cos(PI) = -1 so x decreases, and sin(PI) = 0 leaves y
                                    ' unchanged.
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = System.Math.PI
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 13 Then
                                    ' Frames 4..13 are ten steps of PI/20, a total turn of PI/2,
                                    ' so the heading is PI/2 after frame 13; cos is then 0 and sin
                                    ' is 1, giving motion along y only.
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) - (System.Math.PI / 20)
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 400 Then
                                    ' From frame 14 to frame 400 the turn continues at a much
                                    ' smaller fixed step per frame, a gentle arc after the sharp
                                    ' swing.
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) - 0.027925268031909273
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 401 Then
                                    ' Resetting at 401 restarts the cycle: on the next frame drt
                                    ' becomes 1 and the heading snaps back to its start value, so
                                    ' the pattern repeats every 401 frames while the enemy stays
                                    ' active.
                                    ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
                                    ' The right-half start heading is 0, so with positive dx, cos
                                    ' 0 = 1 makes x grow.
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = 0
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) + (System.Math.PI / 20)
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 400 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) + 0.027925268031909273
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 401 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    ' Background 2 steers two groups: rows 39..42 together with row 56 share one
                    ' timing, and rows 43..47 use another with a longer first turn.
                    If m_Back_No = 2 Then
                        If (i >= 39 And i <= 42) Or i = 56 Then
                            ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) + 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
                                    ' This group's left half starts just below PI, and its right
                                    ' half starts at PI minus that value, so the halves begin
                                    ' angled apart yet still mirrored.
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = 2.9670597283903604
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) - (System.Math.PI / 20)
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 400 Then
                                    ' After the same PI/20 swing, the slow phase here uses a
                                    ' smaller step than on background 1, so at equal speed the arc
                                    ' is wider.
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) - 0.022689280275926284
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 401 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = 0.17453292519943295
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) + (System.Math.PI / 20)
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 14 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 400 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) + 0.022689280275926284
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 401 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Rows 43..47 start just past PI on the left and at -PI/18 on the right,
                        ' then turn for twenty frames (4..23); for example 3.3161 - 20 × 0.09599 ≈
                        ' 1.3963 on the left and -0.1745 + 1.9199 ≈ 1.7453 on the right, which
                        ' still sum to PI.
                        If (i >= 43 And i <= 47) Then
                            ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) + 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = 3.3161255787892263
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 23 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) - 0.09599310885968812
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 24 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 400 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) - 0.022689280275926284
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 401 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 1 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = -(System.Math.PI / 18)
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 4 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 23 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) + 0.09599310885968812
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 24 And ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) <= 400 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) + 0.022689280275926284
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) >= 401 Then
                                    ch_Teki1_1_YW_V2_Val0_0_2_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    'Move
                    ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) + ch_Teki1_1_YW_V2_Val0_0_2_dx(i, j) * System.Math.Cos(ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j))
                    ' Each axis uses its own speed, x moving by dx·cos(dr) and y by dy·sin(dr);
                    ' with dx = dy = 3 and dr = PI/2 the enemy moves 3 along y and almost nothing
                    ' along x, since floating-point cos(PI/2) is tiny but not zero.
                    ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) = ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) + ch_Teki1_1_YW_V2_Val0_0_2_dy(i, j) * System.Math.Sin(ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j))
                    ' The retire limits reach 630 beyond each horizontal edge (shifted by WG) and
                    ' 60 beyond each vertical edge, so enemies can start and loop well off screen;
                    ' Or evaluates every comparison here, and any one being true parks the enemy.
                    If (ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) <= -630 + WG Or ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) >= B270 + WG + 630 Or ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) <= -60 Or ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) >= B480 + 60) Then
                        ' Parking uses the same far-right, mid-height spot, zero speed and cleared
                        ' active flag as the init routine, so the enemy is skipped from the next
                        ' frame on.
                        ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) = B270 + 255 * 10
                        ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_YW_V2_Val0_0_2_dx(i, j) = 0
                        ch_Teki1_1_YW_V2_Val0_0_2_dy(i, j) = 0
                        ch_Teki1_1_YW_V2_Val0_0_2_active(i, j) = 0
                    End If
                    'Jiki Hauntin
                    If ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) > 0 Then
                        ' The box test runs only for x > 0, and only while the player is active or
                        ' not already hit; a hit sets the shared ch_Jiki1_1_BonBon flag rather
                        ' than anything on the enemy, so several enemies touching the player in
                        ' one frame act the same as one.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is offset from the player origin, x from Px+20 to Px+50
                            ' and y from Py+30 to Py+70 with both ends inclusive, and is checked
                            ' against the enemy's centre point only.
                            If (ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) >= ch_Jiki1_1_Px + 20) And (ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) >= ch_Jiki1_1_Py + 30) And (ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) <= ch_Jiki1_1_Py + 70) Then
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
    ''' Paints the steered rows onto CanvasWork, each sprite rotated about its own position; only
    ''' entries that are active and have bonbon = 0 are drawn, so rows that move but are not listed
    ''' here are never shown.
    ''' </summary>
    Sub DrawTeki1_1_YW_V2_Val0_0_2(ByVal CanvasWork As Bitmap)
        Dim i As Integer
        Dim j As Integer

        If m_Back_No = 1 Then
            For i = 56 To 56
                For j = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_2_active(i, j) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_2_bonbon(i, j) = 0 Then
                            'Enemi Draw
                            Dim mx As New Matrix
                            ' The angle is -90 plus dr in degrees, rounded to whole degrees by
                            ' CInt: dr = PI gives 90 and dr = 0 gives -90; the pivot (x, y) is the
                            ' centre of the 14 by 42 destination rectangle, because that rectangle
                            ' is offset by half its width and height.
                            mx.RotateAt(CInt((90 * -1) + (ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) * 180 / System.Math.PI)), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_2_y(i, j))))
                            ' A fresh Graphics is made for each enemy so its transform applies to
                            ' this sprite alone, and both it and the matrix are disposed as soon
                            ' as the sprite is drawn.
                            Dim mg As Graphics = Graphics.FromImage(CanvasWork)
                            'ç¿ïWïœä∑
                            mg.Transform = mx
                            'ï`âÊ
                            mg.DrawImage(PicSt1_Fbs0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) - 7), CInt(ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) - 21)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                            mg.Dispose()
                            mx.Dispose()

                            'Animation
                            '1.Straight
                            If ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 10 Then
                                ' A stf value of exactly 10 is set back to 0, and any other value
                                ' passes through unchanged.
                                ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
        ' Background 2 draws rows 39..47 first and row 56 afterwards, so row 56 sprites are
        ' painted over the others where they overlap.
        If m_Back_No = 2 Then
            For i = 39 To 47
                For j = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_2_active(i, j) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_2_bonbon(i, j) = 0 Then
                            'Enemi Draw
                            Dim mg As Graphics
                            Dim mx As Matrix
                            mx = New Matrix
                            mx.RotateAt(CInt((90 * -1) + (ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) * 180 / System.Math.PI)), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_2_y(i, j))))
                            mg = Graphics.FromImage(CanvasWork)
                            'ç¿ïWïœä∑
                            mg.Transform = mx
                            'ï`âÊ
                            If i >= 39 And i <= 42 Then
                                mg.DrawImage(PicSt2_Sfs2_7_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) - 9), CInt(ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) - 25)), New Size(18, 50)), New Rectangle(New Point(0, 0), New Size(18, 50)), GraphicsUnit.Pixel)
                            End If
                            If i >= 43 And i <= 47 Then
                                mg.DrawImage(PicSt2_Sfs3_9_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) - 9), CInt(ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) - 24)), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                            End If
                            mg.Dispose()
                            mx.Dispose()

                            'Animation
                            '1.Straight
                            If ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

            ' Row 56 on background 2 uses its own 14 by 38 image, centred in the same way and
            ' rotated by the same rule as the rows above.
            For i = 56 To 56
                For j = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_2_active(i, j) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_2_bonbon(i, j) = 0 Then
                            'Enemi Draw
                            Dim mx As New Matrix
                            mx.RotateAt(CInt((90 * -1) + (ch_Teki1_1_YW_V2_Val0_0_2_dr(i, j) * 180 / System.Math.PI)), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j)), CInt(ch_Teki1_1_YW_V2_Val0_0_2_y(i, j))))
                            Dim mg As Graphics = Graphics.FromImage(CanvasWork)
                            'ç¿ïWïœä∑
                            mg.Transform = mx
                            'ï`âÊ
                            mg.DrawImage(PicSt2_Fbs2_6_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_2_x(i, j) - 7), CInt(ch_Teki1_1_YW_V2_Val0_0_2_y(i, j) - 19)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                            mg.Dispose()
                            mx.Dispose()

                            'Animation
                            '1.Straight
                            If ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_2_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
    End Sub



    ''' <summary>
    ''' Returns every slot of the BW wave to the parked state: far right, mid-height, no speed,
    ''' heading 0, all counters and flags cleared and active set to 0, matching what the move
    ''' routine does when an enemy leaves the field. Its loops cover the same 65 by 40 index range
    ''' the other routines use.
    ''' </summary>
    Sub InitTeki1_1_BW_V2_Val0_0_0()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To 64
            For j = 0 To 39
                ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) = B270 + 255 * 10
                ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_BW_V2_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 0
            Next
            ' The per-row counter cnt is one-dimensional, so it is cleared once per row after the
            ' column loop, while i still names that row.
            ch_Teki1_1_BW_V2_Val0_0_0_cnt(i) = 0
        Next
    End Sub
End Class
