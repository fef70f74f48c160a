' Runs one enemy bullet pattern whose state lives in parallel arrays indexed by enemy group and
' shot slot, all branching on the shared m_Back_No stage value. InitTeki1_1_V36_Val0_0_0 parks
' every slot of the 65 by 36 grid off-screen and inactive. SetTeki1_1_V36_Val0_0_0 advances a
' per-group counter each call and, through Put_Ptn, arms one slot of this pattern and one of its
' _1 partner on every second tick, so 36 shots at 10-degree steps fan out over a full turn across
' 72 calls. MoveTeki1_1_V36_Val0_0_0 then steps each active shot along its heading, retires shots
' that leave the play area and flags the player when a shot enters the hit box. The draw routine
' renders a separate 108-slot set, for group 56 in stage 2 only.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    Public Sub DrawTeki1_1_V18_108_En_Val2_0_0(ByVal CanvasWork As Bitmap)
        Dim d As Integer
        Dim g As Graphics
        Dim mtrx As System.Drawing.Drawing2D.Matrix

        ' Only stage 2 draws these shots; in every other stage the routine returns without
        ' touching the canvas.
        If m_Back_No = 2 Then

            '雑魚が表示第１頁プリント
            For d = 56 To 56
                ' Only group 56 is scanned, across all 108 slots; a slot is drawn when it is
                ' active and its bonbon flag is still 0.
                For i2 As Integer = 0 To 107

                    If ch_Teki1_1_V18_108_En_Val2_0_0_active(d, i2) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val2_0_0_bonbon(d, i2) = 0 Then
                            mtrx = New System.Drawing.Drawing2D.Matrix() ' 回転、パンの設定
                            ' Converts the heading dr from radians to degrees and offsets it by
                            ' -90, so dr = 1.5π gives 270 - 90 = 180 degrees and dr = 0 gives a
                            ' quarter turn counterclockwise. CInt rounds the angle to whole
                            ' degrees, and the pivot is the shot's own position, so the sprite
                            ' turns in place.
                            mtrx.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_Val2_0_0_dr(d, i2) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_Val2_0_0_x(d, i2), ch_Teki1_1_V18_108_En_Val2_0_0_y(d, i2)))
                            ' ビットマップのグラフィックオブジェクトを取得する
                            g = Graphics.FromImage(CanvasWork)
                            ' 新しいマトリクスを設定
                            g.Transform = mtrx
                            ' The 14 by 42 destination is shifted by half its size, 7 and 21, so
                            ' its centre sits on the rotation pivot; only the top-left 14 by 42
                            ' pixels of the source image are copied.
                            g.DrawImage(PicSt2_Fbs2_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val2_0_0_x(d, i2) - 7, ch_Teki1_1_V18_108_En_Val2_0_0_y(d, i2) - 21), New Size(14, 42)) _
                                , New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                            ' A fresh Graphics and Matrix are made for each shot and disposed
                            ' here, so every shot's transform starts from identity and no GDI+
                            ' objects outlive the iteration.
                            g.Dispose()
                            mtrx.Dispose()
                        End If
                    End If
                Next i2
            Next d
        End If
    End Sub

    '-------------------------------------------------------------------------------
    Public Sub InitTeki1_1_V36_Val0_0_0()
        ' Resets every slot of all 65 groups: position parked at B270 + 2550 horizontally and
        ' mid-height vertically, motion and counters zeroed, active cleared. It needs to run
        ' before the first Set call so each group's counter starts its 72-tick cycle at 0.
        Dim i1 As Integer
        Dim i2 As Integer

        For i1 = 0 To 64
            For i2 = 0 To 35
                ch_Teki1_1_V36_Val0_0_0_x(i1, i2) = B270 + 2550
                ' With Option Strict Off, the Double result of / is converted to the array's
                ' element type without an explicit cast.
                ch_Teki1_1_V36_Val0_0_0_y(i1, i2) = (B480 - 10) / 2
                ch_Teki1_1_V36_Val0_0_0_dx(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_0_dy(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_0_dr(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_0_drt(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_0_acnt(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_0_bonbon(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(i1, i2) = 0
                ' An inactive slot is skipped by the move loop and is the only kind
                ' PutTeki1_1_V36_Val0_0_0 will re-arm.
                ch_Teki1_1_V36_Val0_0_0_active(i1, i2) = 0
            Next i2
            ' Per-group tick counter compared by Put_Ptn to choose which slot fires.
            ch_Teki1_1_V36_Val0_0_0_cnt(i1) = 0
        Next i1
    End Sub

    '-------------------------------------------------------------------------------
    Public Sub PutTeki1_1_V36_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        'Bell
        If ch_Teki1_1_V36_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            'Bell Select Statement
            If m_Back_No = 1 Then

                ' Each stage branch derives the start point from the group's Px/Py and its Rt1_n
                ' values, with a different formula per group range; the ranges within one stage do
                ' not overlap, so at most one block runs per call. For groups 38 to 41 in stage 1
                ' this reduces to Px - 35 - 3.5·Rt1_2 and Py + 5.
                If Kazu0 >= 38 And Kazu0 <= 41 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 5 - 20) - 3.5 * ch_Teki1_1_Rt1_2(Kazu0) - 10
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 + 64
                    ' dx and dy are equal, so the shot moves 14 pixels per move call along its
                    ' heading whatever the angle.
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ' Heading starts at 1.5π, which is straight up because screen y grows
                        ' downward, and turns 10 degrees per slot: Kazu1 = 9 gives π (left), Kazu1
                        ' = 18 gives π/2 (down), and Kazu1 = 35 gives 270 - 350 = -80 degrees, so
                        ' the 36 slots cover a full circle.
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If


                If Kazu0 >= 48 And Kazu0 <= 50 Then
                    ' Groups 48 to 50 reduce to Px - 75 - 3.5·Rt1_2 - 3·Rt1_3 and Py - 28.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 - 90 - 3.5 * ch_Teki1_1_Rt1_2(Kazu0) - 3 * ch_Teki1_1_Rt1_3(Kazu0) + 90
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 - 21 + 52
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If


                If Kazu0 >= 51 And Kazu0 <= 56 Then
                    ' Groups 51 to 56 reduce to Px - 65 minus the weighted Rt1_2, Rt1_3 and Rt1_4
                    ' terms, and Py - 47.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 25 - 40) - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.8 * ch_Teki1_1_Rt1_4(Kazu0)
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 35
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If

            End If


            'Vulcan01 Select Statement
            If m_Back_No = 2 Then

                ' And binds tighter than Or, so this reads as groups 5 to 9 or 15 to 19; the start
                ' point reduces to Px - 55 - 3.1·Rt1_2 and Py + 32.
                If Kazu0 >= 5 And Kazu0 <= 9 Or Kazu0 >= 15 And Kazu0 <= 19 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 10 - 25) - 3.1 * ch_Teki1_1_Rt1_2(Kazu0) - 20
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 + 30 - 12 + 49
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If


                If Kazu0 >= 20 And Kazu0 <= 23 Then
                    ' Groups 20 to 23 start at Px - 35 - 1.2·Rt1_2 and Py + 20.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 10 - 25) - 1.2 * ch_Teki1_1_Rt1_2(Kazu0)
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 + 50
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If


                If Kazu0 >= 24 And Kazu0 <= 29 Then
                    ' Groups 24 to 29 use no Rt1 terms: Px - 10 and Py + 15.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 25
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If


                If Kazu0 >= 36 And Kazu0 <= 38 Then
                    ' From group 36 on, the stage-2 speed rises to 15; this block reduces to Px -
                    ' 10 - 1.2·Rt1_2 - 3.7·Rt1_3 and Py + 45.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 10 - 25) - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 25
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 100
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If


                If Kazu0 >= 39 And Kazu0 <= 47 Then
                    ' Same as the 36 to 38 block without the +25, so these groups start 25 pixels
                    ' further left at the same height.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 10 - 25) - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0)
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 100
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If


                If Kazu0 >= 48 And Kazu0 <= 52 Then
                    ' Reduces to Px - 85 minus four weighted Rt1 terms, and Py + 71.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 35 - 50) - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) - 3.1 * ch_Teki1_1_Rt1_4(Kazu0) - 3.3 * ch_Teki1_1_Rt1_5(Kazu0)
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 48 + 28 + 50
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If


                If Kazu0 = 55 Then
                    ' Group 55 starts at Px - 57 - Rt1_2 - 1.7·Rt1_3 and Py + 42.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 21 - 36 - ch_Teki1_1_Rt1_2(Kazu0)) - 1.7 * ch_Teki1_1_Rt1_3(Kazu0)
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 28 + 28 + 52
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If


                If Kazu0 = 56 Then
                    ' Group 56 starts at Px - 45 - 0.8·Rt1_2 - 1.4·Rt1_3 - 8.2·Rt1_4 and Py - 14.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 15 - 30) - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.4 * ch_Teki1_1_Rt1_3(Kazu0) - 8.2 * ch_Teki1_1_Rt1_4(Kazu0)
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 - 35 + 102
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If

            End If


            'Vulcan02 Select Statement
            If m_Back_No = 3 Then

                ' Stage 3 shots move at 16; groups 20 to 29 start at Px - 15 and Py + 25.
                If Kazu0 >= 20 And Kazu0 <= 29 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 40
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 16
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If


                If Kazu0 >= 30 And Kazu0 <= 32 Then
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 15 - 30) - 0.4 * ch_Teki1_1_Rt1_2(Kazu0)
                    ' Here the vertical start also depends on Rt1_3: it reduces to Py + 69 -
                    ' 6.6·Rt1_3, so Rt1_3 = 5 gives Py + 36.
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 38 + 76) - 6.6 * ch_Teki1_1_Rt1_3(Kazu0) + 46
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 16
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If


                If Kazu0 >= 39 And Kazu0 <= 42 Then
                    ' Reduces to Px - 29 - 0.4·Rt1_2 - 4.8·Rt1_3 and Py + 35.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 15 - 30) - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.8 * ch_Teki1_1_Rt1_3(Kazu0) + 30 - 14
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 + 120
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 16
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If

            End If


            'Vulcan04 Select Statement
            If m_Back_No = 4 Then

                If Kazu0 = 56 Then
                    ' In stage 4 only group 56 gets a start point: Px - 45 minus the weighted Rt1
                    ' terms, and Py - 103.
                    ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 45 - 60 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 4.1 * ch_Teki1_1_Rt1_3(Kazu0) - 3 * ch_Teki1_1_Rt1_4(Kazu0)) + 60
                    ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 57 - 33 + 50
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 16
                        ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 35 Then
                        ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 1.5 * Math.PI - (10 * Kazu1) * Math.PI / 180.0#
                    End If
                End If

            End If


            ' These resets and the activation run for every inactive slot, whatever the stage or
            ' group; when no block above matched, x, y, dx, dy and dr keep the values they already
            ' held.
            ch_Teki1_1_V36_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last means later calls for the same slot do nothing until Move
            ' retires the shot.
            ch_Teki1_1_V36_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    '-------------------------------------------------------------------------------
    Public Sub Put_Ptn_Teki1_1_V36_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        ' Fires slot ie1 only on the tick where the group counter equals 2 + 2·ie1: counter 2
        ' fires slot 0, 4 fires slot 1 and 72 fires slot 35, while odd counts fire nothing. Each
        ' firing arms the same slot in this pattern and in the _1 pattern.
        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 2 + ie1 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, ie1)
            PutTeki1_1_V36_Val0_0_1(Kazu0, ie1)
        End If
    End Sub

    '-------------------------------------------------------------------------------
    Public Sub SetTeki1_1_V36_Val0_0_0(ByVal Kazu0 As Integer)
        ' Meant to be called once per tick for a group: it raises the group's counter once, then
        ' offers all 36 slots to Put_Ptn, where at most one matches, and wraps the counter at 72
        ' so the sweep repeats.
        Dim i2 As Integer
        Dim i1 As Integer
        Dim i As Integer
        Dim ie As Integer
        'Bell Select Case  --START--
        If m_Back_No = 1 Then
            If Kazu0 >= 38 And Kazu0 <= 41 _
            Or Kazu0 >= 48 And Kazu0 <= 50 _
            Or Kazu0 >= 51 And Kazu0 <= 56 Then
                ' Incrementing before the scan means the first call after Init sees 1, so nothing
                ' fires until the second call.
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) += 1
                For ie = 0 To 35
                    Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, ie)
                Next ie
                ' The wrap comes after the scan, so tick 72 still fires slot 35 before the counter
                ' returns to 0.
                If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 36 * 2 Then ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
            End If

        End If
        'Bell Select Case  --END--
        'Vulcan01 Select Case  --START--
        If m_Back_No = 2 Then
            ' The ranges are split differently from the stage-2 blocks in PutTeki1_1_V36_Val0_0_0,
            ' but together they cover the same groups.
            If Kazu0 >= 5 And Kazu0 <= 9 _
            Or Kazu0 >= 15 And Kazu0 <= 19 _
            Or Kazu0 >= 20 And Kazu0 <= 29 _
            Or Kazu0 >= 36 And Kazu0 <= 38 _
            Or Kazu0 >= 39 And Kazu0 <= 42 _
            Or Kazu0 >= 43 And Kazu0 <= 47 _
            Or Kazu0 >= 48 And Kazu0 <= 52 _
            Or Kazu0 = 55 _
            Or Kazu0 = 56 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) += 1
                For i = 0 To 35
                    Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 36 * 2 Then ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
            End If

        End If
        'Vulcan01 Select Case  --END--
        'Vulcan02 Select Case  --START--
        If m_Back_No = 3 Then
            ' Together, 20 to 32 and 39 to 42 cover exactly the groups that have stage-3 start
            ' points.
            If Kazu0 >= 20 And Kazu0 <= 32 _
            Or Kazu0 >= 39 And Kazu0 <= 42 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) += 1
                For i1 = 0 To 35
                    Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, i1)
                Next i1
                If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 36 * 2 Then ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
            End If

        End If
        'Vulcan02 Select Case  --END--
        'Vulcan04 Select Case  --START--
        If m_Back_No = 4 Then
            ' Any group up to 56 is accepted, but stage 4 only sets a start point for group 56;
            ' other groups are armed with whatever position and speed their slots hold.
            If Kazu0 <= 56 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) += 1
                For i2 = 0 To 35
                    Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, i2)
                Next i2
                If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 36 * 2 Then ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
            End If

        End If
        'Vulcan04 Select Case  --END--
    End Sub

    '-------------------------------------------------------------------------------
    Public Sub MoveTeki1_1_V36_Val0_0_0()
        ' Steps each active shot once per call by dx·cos(dr) and dy·sin(dr); with dx = dy = 14 and
        ' dr = π the shot moves 14 pixels left and essentially 0 vertically.
        Dim i1 As Integer
        Dim i2 As Integer

        For i1 = 0 To 64
            For i2 = 0 To 35
                If ch_Teki1_1_V36_Val0_0_0_active(i1, i2) = 1 Then
                    ch_Teki1_1_V36_Val0_0_0_x(i1, i2) += ch_Teki1_1_V36_Val0_0_0_dx(i1, i2) * Math.Cos(ch_Teki1_1_V36_Val0_0_0_dr(i1, i2))
                    ch_Teki1_1_V36_Val0_0_0_y(i1, i2) += ch_Teki1_1_V36_Val0_0_0_dy(i1, i2) * Math.Sin(ch_Teki1_1_V36_Val0_0_0_dr(i1, i2))
                    ' The limits lie 60 pixels beyond the play area on every side, with the
                    ' horizontal range shifted by WG. A shot past any of them is parked where Init
                    ' puts it and deactivated, which frees the slot for Put.
                    If ch_Teki1_1_V36_Val0_0_0_x(i1, i2) <= -60 + WG _
                    Or ch_Teki1_1_V36_Val0_0_0_x(i1, i2) >= B270 + WG + 60 _
                    Or ch_Teki1_1_V36_Val0_0_0_y(i1, i2) <= -60 _
                    Or ch_Teki1_1_V36_Val0_0_0_y(i1, i2) >= B480 + 60 Then
                        ch_Teki1_1_V36_Val0_0_0_x(i1, i2) = B270 + 2550
                        ch_Teki1_1_V36_Val0_0_0_y(i1, i2) = (B480 - 10) / 2
                        ch_Teki1_1_V36_Val0_0_0_dx(i1, i2) = 0
                        ch_Teki1_1_V36_Val0_0_0_dy(i1, i2) = 0
                        ch_Teki1_1_V36_Val0_0_0_active(i1, i2) = 0
                    End If
                    ' The hit test runs in the same pass after the bounds check, so a shot retired
                    ' just above is tested at its parked position.
                    If ch_Teki1_1_V36_Val0_0_0_x(i1, i2) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is 10 by 40 pixels relative to the player's position:
                            ' with Px = 100 and Py = 200, a shot counts at x 120 to 130 and y 230
                            ' to 270.
                            If ch_Teki1_1_V36_Val0_0_0_x(i1, i2) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V36_Val0_0_0_x(i1, i2) <= ch_Jiki1_1_Px + 30 Then
                                If ch_Teki1_1_V36_Val0_0_0_y(i1, i2) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V36_Val0_0_0_y(i1, i2) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the player's flag is set; the shot stays active and
                                    ' keeps moving.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next i2
        Next i1
    End Sub

    '-------------------------------------------------------------------------------
    Public Sub InitTeki1_1_V36_Val0_0_1()
        ' Applies the same reset to the _1 arrays, whose slots Put_Ptn arms alongside this
        ' pattern's.
        Dim i1 As Integer
        Dim i2 As Integer

        For i1 = 0 To 64
            For i2 = 0 To 35
                ch_Teki1_1_V36_Val0_0_1_x(i1, i2) = B270 + 2550
                ch_Teki1_1_V36_Val0_0_1_y(i1, i2) = (B480 - 10) / 2
                ch_Teki1_1_V36_Val0_0_1_dx(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_1_dy(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_1_dr(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_1_drt(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_1_acnt(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_1_bonbon(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(i1, i2) = 0
                ch_Teki1_1_V36_Val0_0_1_active(i1, i2) = 0
            Next i2
            ch_Teki1_1_V36_Val0_0_1_cnt(i1) = 0
        Next i1
    End Sub

End Class
