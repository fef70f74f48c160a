' Two families of objects are kept in parallel two-dimensional arrays, where the first index is an
' emitter row and the second is a slot within that row. The ch_Teki1_1_CLR_V10_Val0_0_0 family is
' only drawn here, as rotated sprites. The ch_Teki1_1_V18_108_En_Val0_0_0 family has a full cycle:
' Init parks every slot, Set counts calls per row and releases rings of 18 slots at fixed counts
' through Put, and Move advances active slots, retires those that leave the bounds and tests them
' against the ch_Jiki1_1 box. Init must run before the others, and m_Back_No selects which rows
' take part.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws only when m_Back_No is 2, and only active slots whose bonbon flag is 0, onto the
    ''' bitmap passed in. Rows 0–19 use one 18×48 image and row 56 uses a 14×38 image.
    ''' </summary>
    Public Sub DrawTeki1_1_CLR_V10_Val0_0_0(ByVal CanvasWork As Bitmap)
        If m_Back_No = 2 Then
            For i As Integer = 0 To 19

                For j As Integer = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V10_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix
                            ' The stored angle dr is in radians. It is turned into degrees,
                            ' shifted by −90 and passed through CInt, so dr = π gives a 90 degree
                            ' turn. The pivot is the slot's own x,y, which is also the centre of
                            ' the destination rectangle, so the sprite spins in place.
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j), ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j)))
                            ' A new Graphics and Matrix are made for each slot and disposed after
                            ' it, so one slot's transform never carries over to the next.
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            myGraphics.Transform = myMatrix
                            ' Although every active slot in rows 0–19 gets a transform, the image
                            ' is drawn only for rows 5–9 and 15–19.
                            If (i >= 5 And i <= 9) Or (i >= 15 And i <= 19) Then
                                ' The destination is offset by half the image size (9, 24), so the
                                ' 18×48 source is centred on x,y.
                                myGraphics.DrawImage(Me.PicSt2_Hou0_6_Val01.Image, New Rectangle(New Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) - 9, ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) - 24), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                            End If
                            myGraphics.Dispose()
                            myMatrix.Dispose()
                            ' Once such a slot has been visited, an stf value of 10 is cleared
                            ' back to 0. Other stf values are left unchanged.
                            If ch_Teki1_1_CLR_V10_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next

            Next i

            ' A single-row loop that handles row 56 with its own image and a smaller half-size
            ' offset (7, 19).
            For i As Integer = 56 To 56
                For j As Integer = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX
                    If ch_Teki1_1_CLR_V10_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim myMatrix2 As New System.Drawing.Drawing2D.Matrix
                            myMatrix2.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j), ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j)))
                            Dim myGraphics2 As Graphics = Graphics.FromImage(CanvasWork)
                            myGraphics2.Transform = myMatrix2
                            myGraphics2.DrawImage(Me.PicSt2_Fbs2_10_Val00.Image, New Rectangle(New Point(ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) - 7, ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) - 19), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                            If ch_Teki1_1_CLR_V10_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_CLR_V10_Val0_0_0_stf(i, j) = 0
                            End If
                            myGraphics2.Dispose()
                            myMatrix2.Dispose()
                        End If
                    End If
                Next
            Next i
        End If

    End Sub


    ''' <summary>
    ''' Resets 65 rows of 108 slots each. Every slot is parked at x = B270 + 2550 and y = (B480 −
    ''' 10) / 2, which are the same parking values Move uses, with motion cleared and active set to
    ''' 0. Each row's call counter restarts at 0, so Set begins a fresh cycle.
    ''' </summary>
    Public Sub InitTeki1_1_V18_108_En_Val0_0_0()
        Dim j As Integer
        For ch As Integer = 0 To 64
            For j = 0 To 107
                ch_Teki1_1_V18_108_En_Val0_0_0_x(ch, j) = B270 + 2550
                ch_Teki1_1_V18_108_En_Val0_0_0_y(ch, j) = (B480 - 10) / 2
                ch_Teki1_1_V18_108_En_Val0_0_0_dx(ch, j) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_dy(ch, j) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_dr(ch, j) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_drt(ch, j) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_acnt(ch, j) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_stf(ch, j) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(ch, j) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_bonbon_cnt(ch, j) = 0
                ch_Teki1_1_V18_108_En_Val0_0_0_active(ch, j) = 0
            Next j
            ch_Teki1_1_V18_108_En_Val0_0_0_cnt(ch) = 0
        Next ch

    End Sub

    ''' <summary>
    ''' Does nothing if the slot is already active, so a slot still in flight is never restarted. If
    ''' no m_Back_No and row combination below matches, x,y keep whatever values the slot already
    ''' holds.
    ''' </summary>
    Public Sub PutTeki1_1_V18_108_En_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 >= 48 And Kazu0 <= 50 Then
                    ' The constants net to −165, so x = Px − 165 − 3.5·Rt1_2 − 3·Rt1_3. The y
                    ' constants on the next line net to −54.
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 - 90 - 3.5 * ch_Teki1_1_Rt1_2(Kazu0) - 3 * ch_Teki1_1_Rt1_3(Kazu0) + 90
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 - 21 + 26
                End If
                If Kazu0 >= 51 And Kazu0 <= 56 Then
                    ' The constants net to −65, with three weighted Rt1 terms subtracted. The y
                    ' constants on the next line net to −47.
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.8 * ch_Teki1_1_Rt1_4(Kazu0)
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 35
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 20 And Kazu0 <= 23 Then
                    ' For these rows the start point is simply 15 to the right of and 15 below the
                    ' row's Px,Py.
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                End If

                If Kazu0 >= 39 And Kazu0 <= 42 Then
                    ' The x constants net to −83 and the y constants net to −5.
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 83 - 98 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 98
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 26 + 24
                End If

                ' The two ranges together cover rows 43–52. The x constants net to −80 and the y
                ' constants net to −38.
                If (Kazu0 >= 43 And Kazu0 <= 47) Or (Kazu0 >= 48 And Kazu0 <= 52) Then
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 80 - 95 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 95
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 26 - 53 + 44
                End If

                If Kazu0 = 56 Then
                    ' The x constants net to −55 and the y constants net to −105.
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.4 * ch_Teki1_1_Rt1_3(Kazu0) - 8.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.5 * ch_Teki1_1_Rt1_5(Kazu0) + 70
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 - 35 - 24 + 35
                End If
            End If

            If m_Back_No = 3 Then
                If Kazu0 = 56 Then
                    ' The x constants net to −135 and the y constants net to −109.
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.8 * ch_Teki1_1_Rt1_3(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0) - 30
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 - 24
                End If
            End If

            If m_Back_No = 4 Then
                If Kazu0 = 56 Then
                    ' The x constants net to −30. The y constants net to −211: −5 − 111 − 61 + 57
                    ' − 33 − 58.
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 4.1 * ch_Teki1_1_Rt1_3(Kazu0) - 3 * ch_Teki1_1_Rt1_4(Kazu0) - 8.7 * ch_Teki1_1_Rt1_5(Kazu0) + 45
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 57 - 33 - 58
                End If
            End If

            ' The speed is 16 on both axes. Because dx equals dy, Move advances the slot 16 units
            ' along dr on each call.
            If Kazu1 >= 0 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_Val0_0_0_dx(Kazu0, Kazu1) = 16
                ch_Teki1_1_V18_108_En_Val0_0_0_dy(Kazu0, Kazu1) = 16
            End If

            ' Each block of 18 slots forms one ring at 20 degree spacing, since 18 × 20 = 360. The
            ' atan2 term points from the target point (ch_Jiki1_1_Px + 30, ch_Jiki1_1_Py + 30) to
            ' the slot's centre, and adding π reverses it, so the first slot of each block heads
            ' straight at that point. For example, slot 20 is offset by 2 × 20 = 40 degrees. This
            ' relies on x,y having been set above.
            If Kazu1 >= 0 And Kazu1 <= 17 Then
                ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 0) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 18 And Kazu1 <= 35 Then
                ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 18) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 36 And Kazu1 <= 53 Then
                ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 36) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 54 And Kazu1 <= 71 Then
                ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 54) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 72 And Kazu1 <= 89 Then
                ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 72) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 90 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 90) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If

            ' Per-slot counters are cleared and stf is set to 1. The slot is marked active last,
            ' after all of its motion values are in place.
            ch_Teki1_1_V18_108_En_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If
    End Sub

    ''' <summary>
    ''' The guard admits exactly the m_Back_No and row combinations that Put knows how to position.
    ''' Other rows are not counted at all.
    ''' </summary>
    Public Sub SetTeki1_1_V18_108_En_Val0_0_0(ByVal Kazu0 As Integer)
        If (m_Back_No = 1 And ((Kazu0 >= 48 And Kazu0 <= 50) Or (Kazu0 >= 51 And Kazu0 <= 56))) Or (m_Back_No = 2 And ((Kazu0 >= 20 And Kazu0 <= 23) Or (Kazu0 >= 39 And Kazu0 <= 42) Or (Kazu0 >= 43 And Kazu0 <= 47) Or (Kazu0 >= 48 And Kazu0 <= 52) Or (Kazu0 = 56))) Or (m_Back_No = 3 And (Kazu0 = 56)) Or (m_Back_No = 4 And (Kazu0 = 56)) Then
            ' Counts calls per row. Rings are released at counts 10, 15, 30, 35, 50 and 55, so
            ' they come out as three pairs five calls apart, each ring filling the next block of
            ' 18 slots.
            ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) += 1
            If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 10 Then
                ' Put skips slots that are still active, so if a ring from the previous cycle is
                ' still on screen, those slots are not refired.
                For k As Integer = 0 To 17
                    PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, k)
                Next k
            End If
            If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 15 Then
                For k As Integer = 18 To 35
                    PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, k)
                Next k
            End If

            If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 30 Then
                For k As Integer = 36 To 53
                    PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, k)
                Next k
            End If
            If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 35 Then
                For k As Integer = 54 To 71
                    PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, k)
                Next k
            End If
            If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 50 Then
                For k As Integer = 72 To 89
                    PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, k)
                Next k
            End If
            If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 55 Then
                For k As Integer = 90 To 107
                    PutTeki1_1_V18_108_En_Val0_0_0(Kazu0, k)
                Next k
            End If

            ' Both branches apply the same limit. When the count reaches 200 it returns to 0, so
            ' the whole pattern repeats every 200 calls.
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 0
                End If
            Else
                If ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V18_108_En_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Only rows 9–64 are advanced here. Rows 0–8 are never moved by this routine.
    ''' </summary>
    Public Sub MoveTeki1_1_V18_108_En_Val0_0_0()
        Dim Kazu1 As Integer
        For ch As Integer = 9 To 64
            For Kazu1 = 0 To 107
                If ch_Teki1_1_V18_108_En_Val0_0_0_active(ch, Kazu1) = 1 Then
                    ' The position advances along dr by the per-axis speeds: x by dx·cos(dr) and y
                    ' by dy·sin(dr).
                    ch_Teki1_1_V18_108_En_Val0_0_0_x(ch, Kazu1) += ch_Teki1_1_V18_108_En_Val0_0_0_dx(ch, Kazu1) * Math.Cos(ch_Teki1_1_V18_108_En_Val0_0_0_dr(ch, Kazu1))
                    ch_Teki1_1_V18_108_En_Val0_0_0_y(ch, Kazu1) += ch_Teki1_1_V18_108_En_Val0_0_0_dy(ch, Kazu1) * Math.Sin(ch_Teki1_1_V18_108_En_Val0_0_0_dr(ch, Kazu1))

                    ' The bounds reach 60 units past each edge. The horizontal limits are shifted
                    ' by WG, while the vertical limits use 0 and B480 directly.
                    If ch_Teki1_1_V18_108_En_Val0_0_0_x(ch, Kazu1) <= -60 + WG _
                                Or ch_Teki1_1_V18_108_En_Val0_0_0_x(ch, Kazu1) >= B270 + 60 + WG _
                                Or ch_Teki1_1_V18_108_En_Val0_0_0_y(ch, Kazu1) <= -60 _
                                Or ch_Teki1_1_V18_108_En_Val0_0_0_y(ch, Kazu1) >= B480 + 60 Then
                        ' A slot that leaves the bounds is parked with the same values Init uses
                        ' and deactivated. This frees it for a later Put.
                        ch_Teki1_1_V18_108_En_Val0_0_0_x(ch, Kazu1) = B270 + 2550
                        ch_Teki1_1_V18_108_En_Val0_0_0_y(ch, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_V18_108_En_Val0_0_0_dx(ch, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_Val0_0_0_dy(ch, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_Val0_0_0_active(ch, Kazu1) = 0
                    End If
                    ' The overlap test runs in the same pass and uses whatever x,y the slot holds
                    ' at that point.
                    If ch_Teki1_1_V18_108_En_Val0_0_0_x(ch, Kazu1) > 0 Then
                        ' The test applies when ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is
                        ' still 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The slot's centre point (x+5, y+5) must lie inside a box 30 wide and
                            ' 40 tall, spanning Px+20 to Px+50 and Py+30 to Py+70. For example,
                            ' with Px = 100 and Py = 200, a centre at (130, 250) sets
                            ' ch_Jiki1_1_BonBon to 1.
                            If (ch_Teki1_1_V18_108_En_Val0_0_0_x(ch, Kazu1) + 5) >= (ch_Jiki1_1_Px + 20) And (ch_Teki1_1_V18_108_En_Val0_0_0_x(ch, Kazu1) + 5) <= (ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_V18_108_En_Val0_0_0_y(ch, Kazu1) + 5) >= (ch_Jiki1_1_Py + 30) And (ch_Teki1_1_V18_108_En_Val0_0_0_y(ch, Kazu1) + 5) <= (ch_Jiki1_1_Py + 70) Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next Kazu1
        Next ch
    End Sub

End Class
