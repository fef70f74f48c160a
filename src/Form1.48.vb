' Draws, resets, spawns and schedules one family of opponent sprites held in parallel
' two-dimensional arrays, indexed by a row j (Kazu0) and a slot k (Kazu1, 0 to 39), with m_Back_No
' choosing which rows and images apply. The draw routine reads the _Val0_0_0 arrays, while the
' init, spawn and scheduling routines work on the _Val0_0_1 arrays. Init parks every slot and
' zeroes its state. SetTeki, called per tick for a row, advances that row's counter and through
' SetPtn5 asks PutTeki to activate slot pairs i and i + 20 on a five-tick beat. PutTeki places
' each new slot relative to the row's ch_Teki1_1_Px/Py anchor, mirrored left and right, and marks
' it active.
Option Strict Off
Option Explicit On

Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "フィールド変数"

#End Region

#Region "メソッド"

    ''' <summary>
    ''' Draws each active slot whose bonbon is 0 onto CanvasWork, rotated about its own (x, y).
    ''' Stage 1 draws row 56, stage 2 draws rows 36 to 52 and then 56, and stage 3 draws rows 39 to
    ''' 47; any other m_Back_No draws nothing.
    ''' </summary>
    Public Sub DrawTeki1_1_YW_V2_Val0_0_0(ByVal CanvasWork As Bitmap)
        ' CanvasWork変数に相手を描画
        Dim Gp1 As Graphics
        ' A new matrix and Graphics are made for each sprite and disposed right after, so one
        ' sprite's rotation never carries over to the next draw.
        Dim matrix1 As System.Drawing.Drawing2D.Matrix

        If m_Back_No = 1 Then
            For j As Integer = 56 To 56
                For k As Integer = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(j, k) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_0_bonbon(j, k) = 0 Then
                            matrix1 = New Drawing2D.Matrix
                            ' dr is in radians; this turns it into degrees, subtracts 90, and CInt
                            ' rounds the angle to whole degrees. For example, dr = pi/2 gives -90
                            ' + 90 = 0, so the image is drawn unrotated, while dr = pi gives a 90
                            ' degree turn, clockwise on screen.
                            matrix1.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(j, k) * 180) / PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(j, k)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(j, k))))
                            Gp1 = Graphics.FromImage(CanvasWork)
                            Gp1.Transform = matrix1
                            ' The destination is offset by half the image size (14 x 42 here, so
                            ' -7 and -21), which centres the sprite on (x, y), the same point the
                            ' rotation pivots on. Source and destination sizes match, so the image
                            ' is not scaled.
                            Gp1.DrawImage(PicSt1_Fbs0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(j, k) - 7), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(j, k) - 21)), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                            Gp1.Dispose()
                            matrix1.Dispose()
                            ' After drawing, an stf value of 10 is set back to 0 and other values
                            ' stay. Slots skipped above, being inactive or with bonbon set, keep
                            ' their stf.
                            If ch_Teki1_1_YW_V2_Val0_0_0_stf(j, k) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_stf(j, k) = 0
                            End If
                        End If
                    End If
                Next k
            Next j
        End If

        If m_Back_No = 2 Then
            ' Rows 36 to 52 share this loop. The j bands below pick the image, and bands 36-38,
            ' 39-42, 43-47 and 48-52 each have their own size and centring offset.
            For j As Integer = 36 To 52
                For k As Integer = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(j, k) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_0_bonbon(j, k) = 0 Then
                            matrix1 = New Drawing2D.Matrix
                            matrix1.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(j, k) * 180) / PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(j, k)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(j, k))))
                            Gp1 = Graphics.FromImage(CanvasWork)
                            Gp1.Transform = matrix1
                            If j >= 36 And j <= 38 Then
                                Gp1.DrawImage(PicSt2_Sfs1_5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(j, k) - 27), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(j, k) - 29)), New Size(54, 58)), New Rectangle(New Point(0, 0), New Size(54, 58)), GraphicsUnit.Pixel)
                            End If
                            If j >= 39 And j <= 42 Then
                                Gp1.DrawImage(PicSt2_Sfs2_7_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(j, k) - 9), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(j, k) - 25)), New Size(18, 50)), New Rectangle(New Point(0, 0), New Size(18, 50)), GraphicsUnit.Pixel)
                            End If
                            If j >= 43 And j <= 47 Then
                                Gp1.DrawImage(PicSt2_Sfs3_9_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(j, k) - 9), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(j, k) - 24)), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                            End If
                            If j >= 48 And j <= 52 Then
                                Gp1.DrawImage(PicSt2_Sfs4_9_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(j, k) - 10), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(j, k) - 25)), New Size(20, 50)), New Rectangle(New Point(0, 0), New Size(20, 50)), GraphicsUnit.Pixel)
                            End If
                            Gp1.Dispose()
                            matrix1.Dispose()
                            If ch_Teki1_1_YW_V2_Val0_0_0_stf(j, k) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_stf(j, k) = 0
                            End If
                        End If
                    End If
                Next k
            Next j


            ' Row 56 is drawn after rows 36-52, so where they overlap its sprites land on top. It
            ' uses a 14 x 38 image here instead of stage 1's 14 x 42.
            For j As Integer = 56 To 56
                For k As Integer = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(j, k) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_0_bonbon(j, k) = 0 Then
                            matrix1 = New Drawing2D.Matrix
                            matrix1.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(j, k) * 180) / PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(j, k)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(j, k))))
                            Gp1 = Graphics.FromImage(CanvasWork)
                            Gp1.Transform = matrix1
                            Gp1.DrawImage(PicSt2_Fbs2_6_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(j, k) - 7), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(j, k) - 19)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                            Gp1.Dispose()
                            matrix1.Dispose()
                            If ch_Teki1_1_YW_V2_Val0_0_0_stf(j, k) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_stf(j, k) = 0
                            End If
                        End If
                    End If
                Next k
            Next j
        End If

        If m_Back_No = 3 Then
            ' Stage 3 only draws rows 39 to 47, so rows 36-38, 48-52 and 56 are not drawn here
            ' even when active.
            For j As Integer = 39 To 47
                For k As Integer = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(j, k) = 1 Then
                        If ch_Teki1_1_YW_V2_Val0_0_0_bonbon(j, k) = 0 Then
                            matrix1 = New Drawing2D.Matrix
                            matrix1.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(j, k) * 180) / PI), New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(j, k)), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(j, k))))
                            Gp1 = Graphics.FromImage(CanvasWork)
                            Gp1.Transform = matrix1
                            If j >= 39 And j <= 42 Then
                                Gp1.DrawImage(PicSt3_Sfs2_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(j, k) - 9), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(j, k) - 23)), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
                            End If
                            If j >= 43 And j <= 47 Then
                                ' This image is narrower (12 x 46), so the x offset is -6 instead
                                ' of -9 to keep the sprite centred.
                                Gp1.DrawImage(PicSt3_Sfs3_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_YW_V2_Val0_0_0_x(j, k) - 6), CInt(ch_Teki1_1_YW_V2_Val0_0_0_y(j, k) - 23)), New Size(12, 46)), New Rectangle(New Point(0, 0), New Size(12, 46)), GraphicsUnit.Pixel)
                            End If
                            Gp1.Dispose()
                            matrix1.Dispose()
                            If ch_Teki1_1_YW_V2_Val0_0_0_stf(j, k) = 10 Then
                                ch_Teki1_1_YW_V2_Val0_0_0_stf(j, k) = 0
                            End If
                        End If
                    End If
                Next k
            Next j
        End If

    End Sub

    ''' <summary>
    ''' Puts every slot of rows 0 to 64 back to idle: a parked position derived from B270 and B480,
    ''' zero speed, angle and counters, and inactive. It also sets each row's spawn counter back to
    ''' 0.
    ''' </summary>
    Public Sub InitTeki1_1_YW_V2_Val0_0_1()
        For j As Integer = 0 To 64
            For k As Integer = 0 To 39
                ch_Teki1_1_YW_V2_Val0_0_1_x(j, k) = B270 + 2550
                ch_Teki1_1_YW_V2_Val0_0_1_y(j, k) = (B480 - 10) / 2
                ch_Teki1_1_YW_V2_Val0_0_1_dx(j, k) = 0
                ch_Teki1_1_YW_V2_Val0_0_1_dy(j, k) = 0
                ch_Teki1_1_YW_V2_Val0_0_1_dr(j, k) = 0
                ch_Teki1_1_YW_V2_Val0_0_1_drt(j, k) = 0
                ch_Teki1_1_YW_V2_Val0_0_1_acnt(j, k) = 0
                ch_Teki1_1_YW_V2_Val0_0_1_stf(j, k) = 0
                ch_Teki1_1_YW_V2_Val0_0_1_bonbon(j, k) = 0
                ch_Teki1_1_YW_V2_Val0_0_1_bonbon_cnt(j, k) = 0
                ch_Teki1_1_YW_V2_Val0_0_1_active(j, k) = 0
            Next k
            ch_Teki1_1_YW_V2_Val0_0_1_cnt(j) = 0
        Next j
    End Sub

    ''' <summary>
    ''' Activates slot (Kazu0, Kazu1) only if it is not already active. A call for a live slot does
    ''' nothing, so a spawn request never restarts a sprite in flight. The position comes from the
    ''' row anchor ch_Teki1_1_Px/Py plus stage- and row-specific offsets, with the Rt1_2 to Rt1_5
    ''' values weighted into a sum T.
    ''' </summary>
    Public Sub PutTeki1_1_YW_V2_Val0_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' 相手を登場させる

        If ch_Teki1_1_YW_V2_Val0_0_1_active(Kazu0, Kazu1) = 0 Then

            ' Slots 0-19 go on the left and 20-39 on the right. Left x = Px - 222 - T and right x
            ' = Px + 252 + T, so each side is 237 + T away from Px + 15. Both sides use y = Py -
            ' 69.
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 104 - 118 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.8 * ch_Teki1_1_Rt1_4(Kazu0) - 0.8 * ch_Teki1_1_Rt1_5(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 5 + 8
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 104 + 118 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.8 * ch_Teki1_1_Rt1_4(Kazu0) + 0.8 * ch_Teki1_1_Rt1_5(Kazu0) + 238
                        ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 5 + 8
                    End If
                    ' Every slot in the group gets dx = dy = 12 and dr = pi/2 radians, which is 90
                    ' degrees.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_YW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 90 * PI / 180#
                    End If
                End If
            End If

            ' Stage 2 has three row groups, each keeping the same left/right mirror about Px + 15.
            ' For rows 39-42, x = Px - 181 - T or Px + 211 + T, and y = Py - 5.
            If m_Back_No = 2 Then
                If Kazu0 >= 39 And Kazu0 <= 42 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 83 - 98 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 26 + 24
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 83 + 98 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 196
                        ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 26 + 24
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_YW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 90 * PI / 180#
                    End If
                End If

                ' For rows 43-47, x = Px - 175 - T or Px + 205 + T, and y = Py - 81, which is
                ' higher up than rows 39-42.
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 80 - 95 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 26 - 53 + 1
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 80 + 95 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 190
                        ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 26 - 53 + 1
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_YW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 90 * PI / 180#
                    End If
                End If

                ' Row 56 in stage 2 weights all four Rt values. Here x = Px - 125 - T or Px + 155
                ' + T, and y = Py - 105.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.4 * ch_Teki1_1_Rt1_3(Kazu0) - 8.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.5 * ch_Teki1_1_Rt1_5(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 - 35 - 24 + 35
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.4 * ch_Teki1_1_Rt1_3(Kazu0) + 8.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.5 * ch_Teki1_1_Rt1_5(Kazu0) + 140
                        ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 - 35 - 24 + 35
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_YW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = 90 * PI / 180#
                    End If
                End If
            End If

            ' These steps run for any inactive slot, even when no stage or row branch above
            ' matched; then x, y, dx, dy and dr keep the values they already held. stf starts at
            ' 1, and active = 1 marks the slot live for the other routines.
            ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_1_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_YW_V2_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_1_active(Kazu0, Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Pattern 1 spawns only slot i, on the tick when the row counter equals 5 * i; for example, i
    ''' = 4 fires at cnt 20.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_YW_V2_Val0_0_1(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' 相手を登場するセットをパターン１をセット
        If ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) = i * 5 Then
            PutTeki1_1_YW_V2_Val0_0_1(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Pattern 5 spawns the mirrored pair i and i + 20 together at cnt = 5 * i. Because each i has
    ''' its own tick, at most one pair starts per call.
    ''' </summary>
    Public Sub SetPtn5Teki1_1_YW_V2_Val0_0_1(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' 相手を登場するセットをパターン５をセット
        If ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) = i * 5 Then
            PutTeki1_1_YW_V2_Val0_0_1(Kazu0, i)
            PutTeki1_1_YW_V2_Val0_0_1(Kazu0, i + 20)
        End If
    End Sub

    ''' <summary>
    ''' Pattern 3 spawns the same pair on a three-tick beat at cnt = 3 * i; for example, i = 7 fires
    ''' at cnt 21.
    ''' </summary>
    Public Sub SetPtn3Teki1_1_YW_V2_Val0_0_1(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' 相手を登場するセットをパターン３をセット
        If ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) = i * 3 Then
            PutTeki1_1_YW_V2_Val0_0_1(Kazu0, i)
            PutTeki1_1_YW_V2_Val0_0_1(Kazu0, i + 20)
        End If
    End Sub

    ''' <summary>
    ''' Called once per tick for row Kazu0. It steps the row counter and then offers it to every
    ''' pair index. Only stage 1 row 56 and stage 2 rows 39-47 and 56 are scheduled; for other rows
    ''' and stages only the counter moves.
    ''' </summary>
    Public Sub SetTeki1_1_YW_V2_Val0_0_1(ByVal Kazu0 As Integer)
        ' 相手を登場するセットをセット
        ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_YW_V2_Val0_0_1(Kazu0, i)
                Next
                ' At 95 the pair for i = 19 has already been checked in this call, so clearing the
                ' counter here starts the next wave without losing that pair.
                If ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) >= 100 - 5 Then
                    ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            ' The two row bands together cover rows 39 to 47, plus row 56.
            If (Kazu0 >= 39 And Kazu0 <= 42) Or (Kazu0 >= 43 And Kazu0 <= 47) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_YW_V2_Val0_0_1(Kazu0, i)
                Next
                If ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) >= 100 - 5 Then
                    ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

#End Region

End Class
