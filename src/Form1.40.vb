' Drives and draws aimed ring-shaped bullet volleys. The arrays are indexed by a source row Kazu0
' and a bullet index Kazu1 from 0 to 107, and m_Back_No decides which rows fire, where bullets
' spawn and which sprite is drawn. Init parks every bullet and clears each row's counter. Set is
' called once per row as a timer; at fixed counts it calls Put, which launches a group of 18
' bullets aimed at the player and fanned into a full circle. Move advances active bullets, retires
' those that leave the field and raises the player's hit flag, while Draw renders the separate
' _Val0_0_0 arrays and turns each sprite to its heading.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
#End Region

    '変数宣言

#Region "DrawTeki1_1_V18_108_En_Val0_0_0"
    ''' <summary>
    ''' For the current m_Back_No, walks fixed Kazu0 ranges and draws every bullet whose active flag
    ''' is 1 and bonbon flag is 0 straight onto CanvasWork. The stage and row range pick the sprite.
    ''' Each bullet gets its own Graphics and Matrix, which are disposed right after its single
    ''' DrawImage, so no transform carries over to the next bullet.
    ''' </summary>
    Public Sub DrawTeki1_1_V18_108_En_Val0_0_0(ByVal CanvasWork As Bitmap)
        If m_Back_No = 1 Then
            ' Stage 1 covers rows 48 to 50 with a 12x40 sprite here; the next loop covers rows 51
            ' to 56 with a 12x38 sprite.
            For Kazu0 As Integer = 48 To 50
                For Kazu1 As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim Mat1 As New System.Drawing.Drawing2D.Matrix()
                            ' Converts the heading from radians to degrees and subtracts 90, so a
                            ' sprite whose long axis runs vertically in the image ends up lying
                            ' along the direction of travel. For example, dr = π (moving left)
                            ' gives 180 - 90 = 90 degrees. CInt rounds the angle to whole degrees,
                            ' and the pivot is the bullet's own (x, y), so the sprite turns in
                            ' place.
                            Mat1.RotateAt(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI - 90), New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1)))
                            Dim dg As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork) '表示するデバイスに渡すGraphicsオブジェクトを作成する
                            dg.Transform = Mat1
                            ' The destination rectangle starts half a width and half a height (6,
                            ' 20) before (x, y), which centres the 12x40 sprite on the rotation
                            ' pivot. The source rectangle is the same size, so nothing is scaled.
                            dg.DrawImage(PicSt1_Tfs5_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) - 6, ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) - 20), New Size(12, 40)), New Rectangle(New Point(0, 0), New Size(12, 40)), GraphicsUnit.Pixel)
                            dg.Dispose()
                            Mat1.Dispose()
                        End If
                    End If
                Next Kazu1
            Next Kazu0
            ' Same per-bullet steps as above; only the sprite and its 12x38 size, centred with
            ' offsets 6 and 19, differ.
            For Kazu0 As Integer = 51 To 56
                For Kazu1 As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim Mat1 As New System.Drawing.Drawing2D.Matrix()
                            Mat1.RotateAt(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI - 90), New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1)))
                            Dim dg As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork) '表示するデバイスに渡すGraphicsオブジェクトを作成する
                            dg.Transform = Mat1
                            dg.DrawImage(PicSt1_Fbs0_3_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) - 6, ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) - 19), New Size(12, 38)), New Rectangle(New Point(0, 0), New Size(12, 38)), GraphicsUnit.Pixel)
                            dg.Dispose()
                            Mat1.Dispose()
                        End If
                    End If
                Next Kazu1
            Next Kazu0
        End If
        ' Stage 2 draws rows 20 to 23, 39 to 52 and 56 in three loops.
        If m_Back_No = 2 Then
            For Kazu0 As Integer = 20 To 23
                For Kazu1 As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim Mat1 As New System.Drawing.Drawing2D.Matrix()
                            Mat1.RotateAt(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI - 90), New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1)))
                            Dim dg As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork) '表示するデバイスに渡すGraphicsオブジェクトを作成する
                            dg.Transform = Mat1
                            ' An 18x46 sprite, centred with offsets 9 and 23.
                            dg.DrawImage(PicSt2_Sfs0_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) - 9, ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) - 23), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
                            dg.Dispose()
                            Mat1.Dispose()
                        End If
                    End If
                Next Kazu1
            Next Kazu0
            ' Rows 39 to 52 share one loop, and the sprite is chosen per row further down after
            ' the transform is set.
            For Kazu0 As Integer = 39 To 52
                For Kazu1 As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim Mat1 As New System.Drawing.Drawing2D.Matrix()
                            Mat1.RotateAt(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI - 90), New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1)))
                            Dim dg As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork) '表示するデバイスに渡すGraphicsオブジェクトを作成する
                            dg.Transform = Mat1
                            ' The three range tests are disjoint and together cover 39 to 52, so
                            ' each bullet in this loop gets exactly one DrawImage. Its size and
                            ' centring offsets depend on the sub-range (16x44, 16x40 or 16x42).
                            If Kazu0 >= 39 And Kazu0 <= 42 Then
                                dg.DrawImage(PicSt2_Sfs2_7_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) - 8, ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) - 22), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                            End If
                            If Kazu0 >= 43 And Kazu0 <= 47 Then
                                dg.DrawImage(PicSt2_Sfs3_9_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) - 8, ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) - 20), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                            End If
                            If Kazu0 >= 48 And Kazu0 <= 52 Then
                                dg.DrawImage(PicSt2_Sfs4_9_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) - 8, ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) - 21), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                            End If
                            dg.Dispose()
                            Mat1.Dispose()
                        End If
                    End If
                Next Kazu1
            Next Kazu0
            ' A loop from 56 to 56 handles just row 56, keeping the same shape as the other
            ' blocks.
            For Kazu0 As Integer = 56 To 56
                For Kazu1 As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim Mat1 As New System.Drawing.Drawing2D.Matrix()
                            Mat1.RotateAt(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI - 90), New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1)))
                            Dim dg As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork) '表示するデバイスに渡すGraphicsオブジェクトを作成する
                            dg.Transform = Mat1
                            dg.DrawImage(PicSt2_Fbs2_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) - 7, ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) - 21), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)
                            dg.Dispose()
                            Mat1.Dispose()
                        End If
                    End If
                Next Kazu1
            Next Kazu0
        End If
        ' Stages 3 and 4 draw only row 56, each with its own sprite size and centring offsets.
        If m_Back_No = 3 Then
            For Kazu0 As Integer = 56 To 56
                For Kazu1 As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim Mat1 As New System.Drawing.Drawing2D.Matrix()
                            Mat1.RotateAt(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI - 90), New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1)))
                            Dim dg As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork) '表示するデバイスに渡すGraphicsオブジェクトを作成する
                            dg.Transform = Mat1
                            dg.DrawImage(PicSt3_Fbs0_14_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) - 9, ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) - 22), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                            dg.Dispose()
                            Mat1.Dispose()
                        End If
                    End If
                Next Kazu1
            Next Kazu0
        End If
        ' Row 56 on stage 4 uses a 12x44 sprite centred with offsets 6 and 22.
        If m_Back_No = 4 Then
            For Kazu0 As Integer = 56 To 56
                For Kazu1 As Integer = 0 To 107
                    If ch_Teki1_1_V18_108_En_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 Then
                            Dim Mat1 As New System.Drawing.Drawing2D.Matrix()
                            Mat1.RotateAt(CInt(ch_Teki1_1_V18_108_En_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI - 90), New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1)))
                            Dim dg As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork) '表示するデバイスに渡すGraphicsオブジェクトを作成する
                            dg.Transform = Mat1
                            dg.DrawImage(PicSt4_Fbs0_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_Val0_0_0_x(Kazu0, Kazu1) - 6, ch_Teki1_1_V18_108_En_Val0_0_0_y(Kazu0, Kazu1) - 22), New Size(12, 44)), New Rectangle(New Point(0, 0), New Size(12, 44)), GraphicsUnit.Pixel)
                            dg.Dispose()
                            Mat1.Dispose()
                        End If
                    End If
                Next Kazu1
            Next Kazu0
        End If

    End Sub
#End Region


    '***************************************************************************************
    Public Sub InitTeki1_1_V18_108_En_Val0_0_1()
        ' Puts every slot in rows 0 to 64 into the same parked state that Move uses when it
        ' retires a bullet. That state is x = B270 + 2550, y at (B480 - 10) / 2, zero speed and
        ' heading, cleared flags and active = 0, so every slot is free for Put.
        For Kazu0 As Integer = 0 To 64
            For Kazu1 As Integer = 0 To 107
                ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = B270 + 2550
                ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = (B480 - 10) / 2
                ch_Teki1_1_V18_108_En_Val0_0_1_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 0
            Next Kazu1
            ' Clearing the row counter after its bullets means the next Set call on this row
            ' starts the volley timer at 1.
            ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 0
        Next Kazu0
    End Sub
    ''' <summary>
    ''' Launches one bullet, but only when its slot is inactive. Calling it on a bullet still in
    ''' flight from an earlier volley does nothing, so that bullet keeps its path and that volley is
    ''' one bullet short.
    ''' </summary>
    Public Sub PutTeki1_1_V18_108_En_Val0_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 0 Then
            ' The spawn point is an offset from the row's ch_Teki1_1_Px/Py plus weighted Rt1_n
            ' terms, chosen by stage and row. For example, stage 1 rows 48 to 50 give x = Px + 105
            ' + 3.5*Rt1_2 + 3*Rt1_3 and y = Py - 54. When no branch matches, x and y keep what
            ' they held, which is the parked spot after Init or a retirement.
            If m_Back_No = 1 Then
                If Kazu0 >= 48 And Kazu0 <= 50 Then
                    ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + 3.5 * ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 90
                    ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 - 21 + 26
                End If
                ' Rows 51 to 56 on stage 1 spawn at y = Py - 47, and their x also adds 2.8*Rt1_4.
                If Kazu0 >= 51 And Kazu0 <= 56 Then
                    ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.8 * ch_Teki1_1_Rt1_4(Kazu0) + 80
                    ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 35
                End If
            End If
            If m_Back_No = 2 Then
                ' Rows 39 to 42 spawn at y = Py - 5, with x = Px + 113 + 1.2*Rt1_2 + 3.7*Rt1_3.
                If Kazu0 >= 39 And Kazu0 <= 42 Then
                    ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 83 + 98 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 98
                    ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 26 + 24
                End If
                ' Rows 43 to 47 and 48 to 52 share one formula: y = Py - 38 and x = Px + 110 plus
                ' the same Rt1 weights as rows 39 to 42.
                If (Kazu0 >= 43 And Kazu0 <= 47) Or (Kazu0 >= 48 And Kazu0 <= 52) Then
                    ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 80 + 95 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 95
                    ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 26 - 53 + 44
                End If
                ' Row 56 on stage 2 spawns high above its anchor at y = Py - 105, and its x uses
                ' four Rt1 terms.
                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.4 * ch_Teki1_1_Rt1_3(Kazu0) + 8.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.5 * ch_Teki1_1_Rt1_5(Kazu0) + 70
                    ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 - 35 - 24 + 35
                End If
            End If
            If m_Back_No = 3 Then
                ' Stage 3 row 56 spawns at y = Py - 109, and its constant x offset adds up to Px +
                ' 165.
                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.8 * ch_Teki1_1_Rt1_3(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 120 - 30 + 60
                    ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 - 24
                End If
            End If
            If m_Back_No = 4 Then
                ' Stage 4 row 56 spawns at y = Py - 211.
                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 4.1 * ch_Teki1_1_Rt1_3(Kazu0) + 3 * ch_Teki1_1_Rt1_4(Kazu0) + 8.7 * ch_Teki1_1_Rt1_5(Kazu0) + 45
                    ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 57 - 33 - 58
                End If
            End If
            ' Every index from 0 to 107 gets speed 16 on both axes, so Move steps each bullet 16
            ' pixels along its heading per call.
            If Kazu1 >= 0 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_Val0_0_1_dx(Kazu0, Kazu1) = 16
                ch_Teki1_1_V18_108_En_Val0_0_1_dy(Kazu0, Kazu1) = 16
            End If

            ' Atan2 of the bullet point (x+5, y+5) minus the player point (Px+30, Py+30) gives the
            ' angle from the player to the bullet, and adding π turns it to aim at the player.
            ' Adding 20 degrees per position within a group of 18 spreads the group over a full
            ' 360-degree ring. For example, Kazu1 = 20 is second in group 18 to 35, so it flies 40
            ' degrees off the aimed line. The spawn x and y must be set first, because the aim
            ' uses them.
            If Kazu1 >= 0 And Kazu1 <= 17 Then
                ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 0) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 18 And Kazu1 <= 35 Then
                ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 18) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 36 And Kazu1 <= 53 Then
                ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 36) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 54 And Kazu1 <= 71 Then
                ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 54) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 72 And Kazu1 <= 89 Then
                ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 72) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            ' The six blocks of 18 together cover 0 to 107, so every index Set can pass in gets a
            ' heading.
            If Kazu1 >= 90 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 90) * Math.PI / 180 + Math.PI + Math.Atan2((ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            ' Resets the per-launch counters and flags, marks stf, and only then sets active to 1.
            ch_Teki1_1_V18_108_En_Val0_0_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val0_0_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val0_0_1_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Acts as a per-row timer and does nothing for rows the current stage does not fire from. At
    ''' counts 10, 15, 30, 35, 50 and 55 it launches the next group of 18, giving six rings per
    ''' cycle. The rings come in pairs 5 calls apart, with 15 calls between pairs.
    ''' </summary>
    Public Sub SetTeki1_1_V18_108_En_Val0_0_1(ByVal Kazu0 As Integer)
        If (m_Back_No = 1 And ((Kazu0 >= 48 And Kazu0 <= 50) Or (Kazu0 >= 51 And Kazu0 <= 56))) Or
           (m_Back_No = 2 And ((Kazu0 >= 39 And Kazu0 <= 42) Or (Kazu0 >= 43 And Kazu0 <= 47) Or (Kazu0 >= 48 And Kazu0 <= 52) Or Kazu0 = 56)) Or
           (m_Back_No = 3 And Kazu0 = 56) Or
           (m_Back_No = 4 And Kazu0 = 56) Then
            ' Counting happens before the tests, so the first volley goes out on the tenth call
            ' after the counter is cleared.
            ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) += 1
            If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 10 Then
                For Kazu1 As Integer = 0 To 17
                    PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                Next Kazu1
            End If

            If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 15 Then
                For Kazu1 As Integer = 18 To 35
                    PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                Next Kazu1
            End If
            If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 30 Then
                For Kazu1 As Integer = 36 To 53
                    PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                Next Kazu1
            End If
            If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 35 Then
                For Kazu1 As Integer = 54 To 71
                    PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                Next Kazu1
            End If
            If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 50 Then
                For Kazu1 As Integer = 72 To 89
                    PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                Next Kazu1
            End If
            If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 55 Then
                For Kazu1 As Integer = 90 To 107
                    PutTeki1_1_V18_108_En_Val0_0_1(Kazu0, Kazu1)
                Next Kazu1
            End If
            ' Both branches reset the counter once it reaches 200, so every firing row repeats its
            ' six volleys every 200 calls.
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 0
            Else
                If ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_Val0_0_1_cnt(Kazu0) = 0
            End If
        End If

    End Sub
    ''' <summary>
    ''' Each call moves every active bullet in rows 9 to 64 by one step, retires those past the
    ''' field edge and tests each against the player. Rows 0 to 8 are reset by Init but are not
    ''' moved here.
    ''' </summary>
    Public Sub MoveTeki1_1_V18_108_En_Val0_0_1()
        For Kazu0 As Integer = 9 To 64
            For Kazu1 As Integer = 0 To 107
                If ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 1 Then
                    ' dx scales the cosine and dy the sine separately. Put sets both to 16, so the
                    ' step is 16 pixels along dr.
                    ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_Val0_0_1_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1))
                    ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_Val0_0_1_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_V18_108_En_Val0_0_1_dr(Kazu0, Kazu1))
                    ' The field is 0 to B270 shifted by WG horizontally and 0 to B480 vertically,
                    ' with a 60-pixel margin on every side. Retiring parks the bullet where Init
                    ' does and clears active, which makes the slot available to Put again. dr and
                    ' stf are left as they are, because Put overwrites them.
                    If ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) <= -60 + WG Or ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) >= B270 + 60 + WG Or ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) >= B480 + 60 Then
                        ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) = B270 + 2550
                        ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_V18_108_En_Val0_0_1_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_Val0_0_1_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_Val0_0_1_active(Kazu0, Kazu1) = 0
                    End If
                    ' The hit test runs after the bounds check in the same pass, on the updated
                    ' coordinates. Bullets at x <= 0 are skipped.
                    If ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) > 0 Then
                        ' Either condition is enough: the player is active, or the player's hit
                        ' flag is not yet set.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The bullet point (x+5, y+5) must fall in the box from Px+20 to Px+50
                            ' and Py+30 to Py+70, a 30x40 area. For example, with the player at
                            ' (100, 200), a bullet hits when its x is between 115 and 145 and its
                            ' y is between 225 and 265.
                            If (ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_Val0_0_1_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_Val0_0_1_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 70) Then
                                    ' Only the player's flag is set. The bullet stays active and
                                    ' keeps flying, so later hits just set the same flag again.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next Kazu1
        Next Kazu0
    End Sub

End Class
