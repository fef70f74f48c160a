' Runs two pools of aimed projectile volleys, Val1_0_1 and Val2_0_0, each held in parallel arrays
' indexed by a source row (0..64) and a slot (0..107). Init parks every slot and clears the
' per-row counters. Set is called once per tick for a row; it advances that row's counter and, at
' six fixed counts, calls Put on a group of 18 slots. Put gives each idle slot an origin offset
' from ch_Teki1_1_Px/Py, speed 16 and a heading aimed past the ch_Jiki1_1 point. Move steps active
' slots, parks any that leave the bounds and sets ch_Jiki1_1_BonBon on overlap, while Draw renders
' row 56 of Val1_0_1 with a rotated image chosen by m_Back_No.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets all 65 x 108 Val1_0_1 slots to the idle state, so every array it touches must be at
    ''' least that size; call it before Set or Move use the pool.
    ''' </summary>
    Public Sub InitTeki1_1_V18_108_En_Val1_0_1()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To 64
            For j = 0 To 107
                ' Parked position for idle slots; Move writes the same x and y when a slot leaves
                ' the bounds, so a slot looks the same whether it was never fired or has expired.
                ch_Teki1_1_V18_108_En_Val1_0_1_x(i, j) = B270 + 2550
                ch_Teki1_1_V18_108_En_Val1_0_1_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_V18_108_En_Val1_0_1_dx(i, j) = 0
                ch_Teki1_1_V18_108_En_Val1_0_1_dy(i, j) = 0
                ch_Teki1_1_V18_108_En_Val1_0_1_dr(i, j) = 0
                ch_Teki1_1_V18_108_En_Val1_0_1_drt(i, j) = 0
                ch_Teki1_1_V18_108_En_Val1_0_1_acnt(i, j) = 0
                ch_Teki1_1_V18_108_En_Val1_0_1_stf(i, j) = 0
                ch_Teki1_1_V18_108_En_Val1_0_1_bonbon(i, j) = 0
                ch_Teki1_1_V18_108_En_Val1_0_1_bonbon_cnt(i, j) = 0
                ' Put only fires slots whose active flag is 0, so clearing it here makes every
                ' slot available again.
                ch_Teki1_1_V18_108_En_Val1_0_1_active(i, j) = 0
            Next j
            ' Per-row volley counter read by Set; zeroing it restarts the row's firing schedule
            ' from its first volley.
            ch_Teki1_1_V18_108_En_Val1_0_1_cnt(i) = 0
        Next i
    End Sub
    ''' <summary>
    ''' Fires one slot (Kazu0 = row, Kazu1 = slot) by setting its origin, speed and heading and
    ''' marking it active. A slot that is still in flight is left untouched, so a volley just skips
    ''' busy slots.
    ''' </summary>
    Public Sub PutTeki1_1_V18_108_En_Val1_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_V18_108_En_Val1_0_1_active(Kazu0, Kazu1) = 0 Then
            ' The origin is set only for row 56 with m_Back_No 2, 3 or 4; for any other
            ' combination the slot keeps the x and y it already holds.
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    ' The constants sum to +87 in x and +85 in y, so with Rt1_2 = 10 and Rt1_3 = 5
                    ' the origin is Px + 87 + 6 + 18 = Px + 111 and Py + 85 + 10 = Py + 95.
                    ch_Teki1_1_V18_108_En_Val1_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 + 36 + (0.6 * ch_Teki1_1_Rt1_2(Kazu0)) + (3.6 * ch_Teki1_1_Rt1_3(Kazu0)) + 72
                    ch_Teki1_1_V18_108_En_Val1_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 23 + 25 - 20 + (2 * ch_Teki1_1_Rt1_3(Kazu0)) + 62
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 = 56 Then
                    ' The constants add 135 to x plus 0.6 times Rt1_2, and take 281 from y, with
                    ' no Rt1_3 term in either coordinate.
                    ch_Teki1_1_V18_108_En_Val1_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + (0.6 * ch_Teki1_1_Rt1_2(Kazu0)) + 120
                    ch_Teki1_1_V18_108_En_Val1_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 110 - 30 - 136
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 = 56 Then
                    ' The x constants add 85, plus 0.8 times Rt1_2 and 4.1 times Rt1_3; the y
                    ' constants sum to -75.
                    ch_Teki1_1_V18_108_En_Val1_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + (0.8 * ch_Teki1_1_Rt1_2(Kazu0)) + (4.1 * ch_Teki1_1_Rt1_3(Kazu0)) + 70
                    ch_Teki1_1_V18_108_En_Val1_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 57 + 45
                End If
            End If

            ' Every valid slot gets the same speed of 16 per axis; Move multiplies it by the
            ' cosine and sine of dr, so each step covers 16 units along the heading.
            If Kazu1 >= 0 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_Val1_0_1_dx(Kazu0, Kazu1) = 16
                ch_Teki1_1_V18_108_En_Val1_0_1_dy(Kazu0, Kazu1) = 16
            End If
            ' Each group of 18 slots forms a full ring. Atan2 of (slot + 5) minus (ch_Jiki1_1 +
            ' 30) points from that target to the slot, and adding Pi reverses it to point at the
            ' target. Each slot then adds 20 degrees times its index within the group: slot 0 is
            ' aimed straight at the target, slot 2 is 40 degrees off it, and 18 x 20 = 360 degrees
            ' closes the ring.
            If Kazu1 >= 0 And Kazu1 <= 17 Then
                ch_Teki1_1_V18_108_En_Val1_0_1_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 0) * Math.PI / 180) + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val1_0_1_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val1_0_1_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            ' Same ring as above for the second volley; subtracting 18 restarts the 20-degree
            ' spacing, so slot 18 is the aimed one.
            If Kazu1 >= 18 And Kazu1 <= 35 Then
                ch_Teki1_1_V18_108_En_Val1_0_1_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 18) * Math.PI / 180) + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val1_0_1_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val1_0_1_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 36 And Kazu1 <= 53 Then
                ch_Teki1_1_V18_108_En_Val1_0_1_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 36) * Math.PI / 180) + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val1_0_1_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val1_0_1_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 54 And Kazu1 <= 71 Then
                ch_Teki1_1_V18_108_En_Val1_0_1_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 54) * Math.PI / 180) + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val1_0_1_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val1_0_1_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 72 And Kazu1 <= 89 Then
                ch_Teki1_1_V18_108_En_Val1_0_1_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 72) * Math.PI / 180) + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val1_0_1_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val1_0_1_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 90 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_Val1_0_1_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 90) * Math.PI / 180) + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val1_0_1_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val1_0_1_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            ' Clears per-shot fields that this file never reads again, so a reused slot starts
            ' with no leftover state.
            ch_Teki1_1_V18_108_En_Val1_0_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val1_0_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val1_0_1_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_Val1_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val1_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Marking the slot active last means Move and Draw only pick it up once its position,
            ' speed and heading are all in place.
            ch_Teki1_1_V18_108_En_Val1_0_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Advances the row's counter once per call and fires six volleys of 18 slots at counts 10, 15,
    ''' 30, 35, 50 and 55. Volleys come in pairs 5 ticks apart, with 15 ticks between pairs. Only
    ''' row 56 with m_Back_No 2, 3 or 4 does anything.
    ''' </summary>
    Public Sub SetTeki1_1_V18_108_En_Val1_0_1(ByVal Kazu0 As Integer)
        If (m_Back_No = 2 And Kazu0 = 56) Or (m_Back_No = 3 And Kazu0 = 56) Or (m_Back_No = 4 And Kazu0 = 56) Then
            ch_Teki1_1_V18_108_En_Val1_0_1_cnt(Kazu0) += 1
            ' Equality tests mean each volley fires exactly once per cycle, on the call where the
            ' counter lands on that count.
            If ch_Teki1_1_V18_108_En_Val1_0_1_cnt(Kazu0) = 10 Then
                For j As Integer = 0 To 17
                    PutTeki1_1_V18_108_En_Val1_0_1(Kazu0, j)
                Next j
            End If
            If ch_Teki1_1_V18_108_En_Val1_0_1_cnt(Kazu0) = 15 Then
                For j As Integer = 18 To 35
                    PutTeki1_1_V18_108_En_Val1_0_1(Kazu0, j)
                Next j
            End If
            ' The third volley comes 15 counts after the second, so a fresh ring starts from
            ' wherever the origin lies at that tick.
            If ch_Teki1_1_V18_108_En_Val1_0_1_cnt(Kazu0) = 30 Then
                For j As Integer = 36 To 53
                    PutTeki1_1_V18_108_En_Val1_0_1(Kazu0, j)
                Next j
            End If
            If ch_Teki1_1_V18_108_En_Val1_0_1_cnt(Kazu0) = 35 Then
                For j As Integer = 54 To 71
                    PutTeki1_1_V18_108_En_Val1_0_1(Kazu0, j)
                Next j
            End If
            If ch_Teki1_1_V18_108_En_Val1_0_1_cnt(Kazu0) = 50 Then
                For j As Integer = 72 To 89
                    PutTeki1_1_V18_108_En_Val1_0_1(Kazu0, j)
                Next j
            End If
            If ch_Teki1_1_V18_108_En_Val1_0_1_cnt(Kazu0) = 55 Then
                For j As Integer = 90 To 107
                    PutTeki1_1_V18_108_En_Val1_0_1(Kazu0, j)
                Next j
            End If
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If ch_Teki1_1_V18_108_En_Val1_0_1_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_Val1_0_1_cnt(Kazu0) = 0
            Else
                ' Wrapping at 200 gives a 200-call cycle: the next call raises the counter to 1
                ' and the volley schedule repeats.
                If ch_Teki1_1_V18_108_En_Val1_0_1_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_Val1_0_1_cnt(Kazu0) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Advances every active slot of rows 9 to 64 by one step, parks slots that pass the bounds,
    ''' then tests the slot's point against a box around ch_Jiki1_1.
    ''' </summary>
    Public Sub MoveTeki1_1_V18_108_En_Val1_0_1()
        Dim i As Integer, j As Integer
        For i = 9 To 64 : For j = 0 To 107
                If ch_Teki1_1_V18_108_En_Val1_0_1_active(i, j) = 1 Then
                    ' Heading dr is in radians measured from +x. For example, dr = Pi/2 gives x +
                    ' 0 and y + 16, so the slot moves straight down the y axis by 16.
                    ch_Teki1_1_V18_108_En_Val1_0_1_x(i, j) += ch_Teki1_1_V18_108_En_Val1_0_1_dx(i, j) * Math.Cos(ch_Teki1_1_V18_108_En_Val1_0_1_dr(i, j))
                    ch_Teki1_1_V18_108_En_Val1_0_1_y(i, j) += ch_Teki1_1_V18_108_En_Val1_0_1_dy(i, j) * Math.Sin(ch_Teki1_1_V18_108_En_Val1_0_1_dr(i, j))
                    ' The x limits are offset by WG and the y limits are not; a slot counts as
                    ' gone once it is 60 units past either edge.
                    If ch_Teki1_1_V18_108_En_Val1_0_1_x(i, j) <= -60 + WG Or ch_Teki1_1_V18_108_En_Val1_0_1_x(i, j) >= B270 + 60 + WG Or
          ch_Teki1_1_V18_108_En_Val1_0_1_y(i, j) <= -60 Or ch_Teki1_1_V18_108_En_Val1_0_1_y(i, j) >= B480 + 60 Then
                        ' Returning the slot to the parked values and clearing the active flag
                        ' lets Put reuse it on a later volley.
                        ch_Teki1_1_V18_108_En_Val1_0_1_x(i, j) = B270 + 2550
                        ch_Teki1_1_V18_108_En_Val1_0_1_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_V18_108_En_Val1_0_1_dx(i, j) = 0
                        ch_Teki1_1_V18_108_En_Val1_0_1_dy(i, j) = 0
                        ch_Teki1_1_V18_108_En_Val1_0_1_active(i, j) = 0
                    End If
                    ' Hit
                    If ch_Teki1_1_V18_108_En_Val1_0_1_x(i, j) > 0 Then
                        ' The overlap test runs when ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon
                        ' is still 0.
                        If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                            ' The slot's point (x + 5, y + 5) must lie in the box Px + 20 to Px +
                            ' 50 by Py + 30 to Py + 70. With Px = 100 and Py = 200, x must be 115
                            ' to 145 and y 225 to 265.
                            If ch_Teki1_1_V18_108_En_Val1_0_1_x(i, j) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_Val1_0_1_x(i, j) + 5 <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_V18_108_En_Val1_0_1_y(i, j) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_Val1_0_1_y(i, j) + 5 <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the flag is set here; the slot stays active and keeps
                                    ' moving after the overlap.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next j : Next i
    End Sub
    ''' <summary>
    ''' Draws each active, non-exploding slot of row 56 onto CanvasWork, rotated to its heading;
    ''' m_Back_No picks the image and its size.
    ''' </summary>
    Public Sub DrawTeki1_1_V18_108_En_Val1_0_1(ByVal CanvasWork As Bitmap)
        If m_Back_No = 2 Then
            For i As Integer = 56 To 56
                For j As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_Val1_0_1_active(i, j) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val1_0_1_bonbon(i, j) = 0 Then
                            Dim MX As New Drawing2D.Matrix()
                            ' The rotation is dr in degrees minus 90, turned into an Integer,
                            ' around the slot's own position. For example, dr = 0 gives -90
                            ' degrees and dr = Pi/2 gives 0.
                            MX.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_Val1_0_1_dr(i, j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_V18_108_En_Val1_0_1_x(i, j)), CInt(ch_Teki1_1_V18_108_En_Val1_0_1_y(i, j)))) ' 角度を設定
                            ' A new Graphics and Matrix are made per slot and disposed right after
                            ' drawing, so the transform of one slot never carries over to the
                            ' next.
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = MX
                            ' The 12 x 26 source image is drawn centred on (x, y) by offsetting
                            ' half its width and height, so it turns about its own centre.
                            g1.DrawImage(PicSt2_Fbs2_8_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_Val1_0_1_x(i, j) - 6), CInt(ch_Teki1_1_V18_108_En_Val1_0_1_y(i, j) - 13)), New Size(12, 26)), New Rectangle(New Point(0, 0), New Size(12, 26)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            MX.Dispose()
                        End If
                    End If
                Next j
            Next i
        End If
        If m_Back_No = 3 Then
            For i As Integer = 56 To 56
                For j As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_Val1_0_1_active(i, j) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val1_0_1_bonbon(i, j) = 0 Then
                            Dim MX As New Drawing2D.Matrix()
                            MX.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_Val1_0_1_dr(i, j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_V18_108_En_Val1_0_1_x(i, j)), CInt(ch_Teki1_1_V18_108_En_Val1_0_1_y(i, j)))) ' 角度を設定
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = MX
                            ' Same centring with a 16 x 46 image, offset by 8 and 23.
                            g1.DrawImage(PicSt3_Fbs0_15_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_Val1_0_1_x(i, j) - 8), CInt(ch_Teki1_1_V18_108_En_Val1_0_1_y(i, j) - 23)), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            MX.Dispose()
                        End If
                    End If
                Next j
            Next i
        End If
        If m_Back_No = 4 Then
            For i As Integer = 56 To 56
                For j As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_Val1_0_1_active(i, j) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val1_0_1_bonbon(i, j) = 0 Then
                            Dim MX As New Drawing2D.Matrix()
                            MX.RotateAt(CInt(-90 + (ch_Teki1_1_V18_108_En_Val1_0_1_dr(i, j) * 180 / Math.PI)), New Point(CInt(ch_Teki1_1_V18_108_En_Val1_0_1_x(i, j)), CInt(ch_Teki1_1_V18_108_En_Val1_0_1_y(i, j)))) ' 角度を設定
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = MX
                            ' Same centring with a 12 x 44 image, offset by 6 and 22.
                            g1.DrawImage(PicSt4_Fbs0_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_Val1_0_1_x(i, j) - 6), CInt(ch_Teki1_1_V18_108_En_Val1_0_1_y(i, j) - 22)), New Size(12, 44)), New Rectangle(New Point(0, 0), New Size(12, 44)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            MX.Dispose()
                        End If
                    End If
                Next j
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Resets the Val2_0_0 pool in the same way as Val1_0_1: every slot is parked and idle, and
    ''' every row counter is zero.
    ''' </summary>
    Public Sub InitTeki1_1_V18_108_En_Val2_0_0()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To 64
            For j = 0 To 107
                ch_Teki1_1_V18_108_En_Val2_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_V18_108_En_Val2_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_V18_108_En_Val2_0_0_dx(i, j) = 0
                ch_Teki1_1_V18_108_En_Val2_0_0_dy(i, j) = 0
                ch_Teki1_1_V18_108_En_Val2_0_0_dr(i, j) = 0
                ch_Teki1_1_V18_108_En_Val2_0_0_drt(i, j) = 0
                ch_Teki1_1_V18_108_En_Val2_0_0_acnt(i, j) = 0
                ch_Teki1_1_V18_108_En_Val2_0_0_stf(i, j) = 0
                ch_Teki1_1_V18_108_En_Val2_0_0_bonbon(i, j) = 0
                ch_Teki1_1_V18_108_En_Val2_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_V18_108_En_Val2_0_0_active(i, j) = 0
            Next j
            ch_Teki1_1_V18_108_En_Val2_0_0_cnt(i) = 0
        Next i
    End Sub
    ''' <summary>
    ''' Works like the Val1_0_1 fire routine, but the origin is set only for m_Back_No 2 on row 56.
    ''' </summary>
    Public Sub PutTeki1_1_V18_108_En_Val2_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_V18_108_En_Val2_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    ' The constants add 15 to x, plus 4.6 times Rt1_10, so Rt1_10 = 10 places the
                    ' origin at Px + 61.
                    ch_Teki1_1_V18_108_En_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + (4.6 * ch_Teki1_1_Rt1_10(Kazu0)) + 25
                    ' The y constants sum to -300, which puts this origin 300 units above
                    ' ch_Teki1_1_Py.
                    ch_Teki1_1_V18_108_En_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + (-60) - 48 + (-192) + (-10) + 25
                End If
            End If
            If Kazu1 >= 0 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_Val2_0_0_dx(Kazu0, Kazu1) = 16
                ch_Teki1_1_V18_108_En_Val2_0_0_dy(Kazu0, Kazu1) = 16
            End If
            ' Same six 18-slot rings as Val1_0_1: the first slot of each group is aimed at the
            ' ch_Jiki1_1 point plus 30, and the rest follow at 20-degree steps.
            If Kazu1 >= 0 And Kazu1 <= 17 Then
                ch_Teki1_1_V18_108_En_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 0) * Math.PI / 180) + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 18 And Kazu1 <= 35 Then
                ch_Teki1_1_V18_108_En_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 18) * Math.PI / 180) + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 36 And Kazu1 <= 53 Then
                ch_Teki1_1_V18_108_En_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 36) * Math.PI / 180) + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 54 And Kazu1 <= 71 Then
                ch_Teki1_1_V18_108_En_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 54) * Math.PI / 180) + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 72 And Kazu1 <= 89 Then
                ch_Teki1_1_V18_108_En_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 72) * Math.PI / 180) + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 90 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 90) * Math.PI / 180) + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            ch_Teki1_1_V18_108_En_Val2_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val2_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val2_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' The active flag is set after all other fields, so a half-filled slot is never
            ' stepped.
            ch_Teki1_1_V18_108_En_Val2_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Same 200-call schedule as Val1_0_1 (volleys at counts 10, 15, 30, 35, 50 and 55), but the
    ''' counter advances only for m_Back_No 2 on row 56.
    ''' </summary>
    Public Sub SetTeki1_1_V18_108_En_Val2_0_0(ByVal Kazu0 As Integer)
        If (m_Back_No = 2 And Kazu0 = 56) Then
            ch_Teki1_1_V18_108_En_Val2_0_0_cnt(Kazu0) += 1
            If ch_Teki1_1_V18_108_En_Val2_0_0_cnt(Kazu0) = 10 Then
                For j As Integer = 0 To 17
                    PutTeki1_1_V18_108_En_Val2_0_0(Kazu0, j)
                Next j
            End If
            If ch_Teki1_1_V18_108_En_Val2_0_0_cnt(Kazu0) = 15 Then
                For j As Integer = 18 To 35
                    PutTeki1_1_V18_108_En_Val2_0_0(Kazu0, j)
                Next j
            End If
            If ch_Teki1_1_V18_108_En_Val2_0_0_cnt(Kazu0) = 30 Then
                For j As Integer = 36 To 53
                    PutTeki1_1_V18_108_En_Val2_0_0(Kazu0, j)
                Next j
            End If
            If ch_Teki1_1_V18_108_En_Val2_0_0_cnt(Kazu0) = 35 Then
                For j As Integer = 54 To 71
                    PutTeki1_1_V18_108_En_Val2_0_0(Kazu0, j)
                Next j
            End If
            If ch_Teki1_1_V18_108_En_Val2_0_0_cnt(Kazu0) = 50 Then
                For j As Integer = 72 To 89
                    PutTeki1_1_V18_108_En_Val2_0_0(Kazu0, j)
                Next j
            End If
            If ch_Teki1_1_V18_108_En_Val2_0_0_cnt(Kazu0) = 55 Then
                For j As Integer = 90 To 107
                    PutTeki1_1_V18_108_En_Val2_0_0(Kazu0, j)
                Next j
            End If
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If ch_Teki1_1_V18_108_En_Val2_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_Val2_0_0_cnt(Kazu0) = 0
            Else
                If ch_Teki1_1_V18_108_En_Val2_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_Val2_0_0_cnt(Kazu0) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Steps, parks and overlap-tests Val2_0_0 slots with the same bounds and box as the Val1_0_1
    ''' movement routine, over rows 9 to 64.
    ''' </summary>
    Public Sub MoveTeki1_1_V18_108_En_Val2_0_0()
        Dim i As Integer, j As Integer
        For i = 9 To 64 : For j = 0 To 107
                If ch_Teki1_1_V18_108_En_Val2_0_0_active(i, j) = 1 Then
                    ch_Teki1_1_V18_108_En_Val2_0_0_x(i, j) += ch_Teki1_1_V18_108_En_Val2_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_V18_108_En_Val2_0_0_dr(i, j))
                    ch_Teki1_1_V18_108_En_Val2_0_0_y(i, j) += ch_Teki1_1_V18_108_En_Val2_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_V18_108_En_Val2_0_0_dr(i, j))
                    ' Once parked, a slot stays off the active list until a later Set volley calls
                    ' Put on it again.
                    If ch_Teki1_1_V18_108_En_Val2_0_0_x(i, j) <= -60 + WG Or ch_Teki1_1_V18_108_En_Val2_0_0_x(i, j) >= B270 + 60 + WG Or
          ch_Teki1_1_V18_108_En_Val2_0_0_y(i, j) <= -60 Or ch_Teki1_1_V18_108_En_Val2_0_0_y(i, j) >= B480 + 60 Then
                        ch_Teki1_1_V18_108_En_Val2_0_0_x(i, j) = B270 + 2550
                        ch_Teki1_1_V18_108_En_Val2_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_V18_108_En_Val2_0_0_dx(i, j) = 0
                        ch_Teki1_1_V18_108_En_Val2_0_0_dy(i, j) = 0
                        ch_Teki1_1_V18_108_En_Val2_0_0_active(i, j) = 0
                    End If
                    ' Hit
                    If ch_Teki1_1_V18_108_En_Val2_0_0_x(i, j) > 0 Then
                        If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                            ' Same box as above: the slot point (x + 5, y + 5) is tested against
                            ' 30 units of width and 40 of height around ch_Jiki1_1.
                            If ch_Teki1_1_V18_108_En_Val2_0_0_x(i, j) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_Val2_0_0_x(i, j) + 5 <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_V18_108_En_Val2_0_0_y(i, j) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_Val2_0_0_y(i, j) + 5 <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next j : Next i
    End Sub
End Class
