' Draws one set of rotated objects (Val2) and starts the objects of a second set (Val3). Both sets
' live in parallel 2-D arrays indexed by an owner row (Kazu0) and a slot (Kazu1), and m_Back_No
' selects which rows, sprites and start offsets apply. The draw pass reads positions and headings
' that it expects to be already updated, and it only blits the sprites. For Val3, Init clears
' every slot. Set is then called per row to advance a counter, and the SetPtn helpers call Put
' when that counter reaches a slot's scheduled count.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows outside each stage's listed ranges are never drawn here, even when their slots are
    ''' active. Nothing is moved, so x, y and dr must already hold this tick's values.
    ''' </summary>
    Public Sub DrawTeki1_1_C_V2_Val2_0_0(ByVal CanvasWork As Bitmap)
        ' Stage 1 draws rows 38-41 with a single 16x36 image.
        If m_Back_No = 1 Then
            ' st1
            For Kazu0 = 38 To 41
                For Kazu1 = 0 To 39
                    ' A slot is drawn only when its active flag is 1 and its bonbon flag is 0; any
                    ' other bonbon value skips it in this method.
                    If ch_Teki1_1_C_V2_Val2_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_C_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ccc_mtrx As New System.Drawing.Drawing2D.Matrix()
                            ' RotateAt takes degrees, so dr is treated as radians and converted
                            ' with 180/π. Subtracting 90 means a heading of π/2 gives 0 degrees
                            ' (the sprite is drawn as stored), and a heading of π gives 90. CInt
                            ' rounds the angle to a whole degree, and the pivot is the object's
                            ' own rounded position.
                            ccc_mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1))))
                            ' A new Graphics is created for each object because its Transform
                            ' holds only that object's rotation. The Graphics and the matrix are
                            ' both disposed straight after the single draw.
                            Dim ccc_g As Graphics = Graphics.FromImage(CanvasWork)
                            ccc_g.Transform = ccc_mtrx
                            ' The destination is centred on (x, y) by subtracting half the 16x36
                            ' size, so x=100, y=200 gives a top-left of (92, 182). The source
                            ' rectangle is the same size, so the image is copied 1:1 from its
                            ' top-left corner.
                            ccc_g.DrawImage(PicSt1_Tfs0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) - 16 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) - 36 / 2)), New Size(16, 36)), New Rectangle(New Point(0, 0), New Size(16, 36)), GraphicsUnit.Pixel)
                            ccc_g.Dispose()
                            ccc_mtrx.Dispose()

                            ' A stf value of 10 is cleared to 0 only for slots that were just
                            ' drawn; slots skipped above keep the 10.
                            If ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 10 Then ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 0
                        End If
                    End If
                Next
            Next
        End If

        ' Stage 2 chooses the image by owner row: 39-42, 43-47 and 48-52 each have their own image
        ' and size, and row 56 follows in a second loop with a fourth image.
        If m_Back_No = 2 Then
            ' st2 sfs2-4
            For Kazu0 = 39 To 52
                For Kazu1 = 0 To 39
                    If ch_Teki1_1_C_V2_Val2_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_C_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ccc_mtrx As New System.Drawing.Drawing2D.Matrix()
                            ccc_mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1))))
                            Dim ccc_g As Graphics = Graphics.FromImage(CanvasWork)
                            ccc_g.Transform = ccc_mtrx
                            ' The three range tests do not overlap, so each row from 39 to 52 gets
                            ' exactly one image. Each image is centred by its own half-size; for
                            ' example, 34x46 shifts the top-left by (17, 23).
                            If (Kazu0 >= 39 And Kazu0 <= 42) Then ccc_g.DrawImage(PicSt2_Sfs2_5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) - 34 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) - 46 / 2)), New Size(34, 46)), New Rectangle(New Point(0, 0), New Size(34, 46)), GraphicsUnit.Pixel)
                            If (Kazu0 >= 43 And Kazu0 <= 47) Then ccc_g.DrawImage(PicSt2_Sfs3_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) - 32 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) - 40 / 2)), New Size(32, 40)), New Rectangle(New Point(0, 0), New Size(32, 40)), GraphicsUnit.Pixel)
                            If (Kazu0 >= 48 And Kazu0 <= 52) Then ccc_g.DrawImage(PicSt2_Sfs4_3_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) - 20 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) - 44 / 2)), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), GraphicsUnit.Pixel)
                            ccc_g.Dispose()
                            ccc_mtrx.Dispose()

                            If ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 10 Then ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 0
                        End If
                    End If
                Next
            Next
            ' st2 fbs2-4
            For Kazu0 = 56 To 56
                ' Row 56 uses a narrow 12x36 image, centred with an offset of (6, 18).
                For Kazu1 = 0 To 39
                    If ch_Teki1_1_C_V2_Val2_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_C_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ccc_mtrx As New System.Drawing.Drawing2D.Matrix()
                            ccc_mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1))))
                            Dim ccc_g As Graphics = Graphics.FromImage(CanvasWork)
                            ccc_g.Transform = ccc_mtrx
                            ccc_g.DrawImage(PicSt2_Fbs2_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) - 12 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) - 36 / 2)), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
                            ccc_g.Dispose()
                            ccc_mtrx.Dispose()

                            If ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 10 Then ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 0
                        End If
                    End If
                Next
            Next
        End If

        ' Stage 3 draws rows 39-42 and row 56. The range test inside the first loop always passes,
        ' because that loop only visits 39-42.
        If m_Back_No = 3 Then
            ' st3 sfs2
            For Kazu0 = 39 To 42
                For Kazu1 = 0 To 39
                    If ch_Teki1_1_C_V2_Val2_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_C_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ccc_mtrx As New System.Drawing.Drawing2D.Matrix()
                            ccc_mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1))))
                            Dim ccc_g As Graphics = Graphics.FromImage(CanvasWork)
                            ccc_g.Transform = ccc_mtrx
                            ' The 14x40 image is centred with an offset of (7, 20).
                            If (Kazu0 >= 39 And Kazu0 <= 42) Then ccc_g.DrawImage(PicSt3_Sfs2_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) - 14 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) - 40 / 2)), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                            ccc_g.Dispose()
                            ccc_mtrx.Dispose()

                            If ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 10 Then ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 0
                        End If
                    End If
                Next
            Next
            ' st3 fbs0
            For Kazu0 = 56 To 56
                For Kazu1 = 0 To 39
                    If ch_Teki1_1_C_V2_Val2_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_C_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ccc_mtrx As New System.Drawing.Drawing2D.Matrix()
                            ccc_mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1))))
                            Dim ccc_g As Graphics = Graphics.FromImage(CanvasWork)
                            ccc_g.Transform = ccc_mtrx
                            ' The 16x48 image is centred with an offset of (8, 24).
                            ccc_g.DrawImage(PicSt3_Fbs0_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) - 16 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) - 48 / 2)), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
                            ccc_g.Dispose()
                            ccc_mtrx.Dispose()

                            If ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 10 Then ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 0
                        End If
                    End If
                Next
            Next
        End If

        ' Stage 4 draws only row 56, using a 12x42 image centred with an offset of (6, 21).
        If m_Back_No = 4 Then
            ' st4 fbs0
            For Kazu0 = 56 To 56
                For Kazu1 = 0 To 39
                    If ch_Teki1_1_C_V2_Val2_0_0_active(Kazu0, Kazu1) = 1 Then
                        If ch_Teki1_1_C_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim ccc_mtrx As New System.Drawing.Drawing2D.Matrix()
                            ccc_mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1))))
                            Dim ccc_g As Graphics = Graphics.FromImage(CanvasWork)
                            ccc_g.Transform = ccc_mtrx
                            ccc_g.DrawImage(PicSt4_Fbs0_15_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) - 12 / 2), CInt(ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) - 42 / 2)), New Size(12, 42)), New Rectangle(New Point(0, 0), New Size(12, 42)), GraphicsUnit.Pixel)
                            ccc_g.Dispose()
                            ccc_mtrx.Dispose()

                            If ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 10 Then ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 0
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clears all 65 rows (0-64) of 40 slots in the Val3 set, together with each row's spawn
    ''' counter, so it has to run before the first Set call. Cleared slots are parked at x = B270 +
    ''' 2550 and y = (B480 - 10) / 2, with every speed, heading, timer and flag set to 0.
    ''' </summary>
    Public Sub InitTeki1_1_C_V2_Val3_0_0()
        For Kazu0 = 0 To 64
            For Kazu1 = 0 To 39
                ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = B270 + 2550
                ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V2_Val3_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V2_Val3_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V2_Val3_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V2_Val3_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V2_Val3_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_C_V2_Val3_0_0_active(Kazu0, Kazu1) = 0
            Next
            ' Each row counter is zeroed after its 40 slots, which restarts the schedule that Set
            ' walks through.
            ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 0
        Next
    End Sub

    ''' <summary>
    ''' Starts slot (Kazu0, Kazu1) only if it is inactive, so a firing that lands on a live slot
    ''' changes nothing and never restarts an object in flight. Start positions are computed for
    ''' stage 2 rows 48-52 and for stage 3 and 4 row 56.
    ''' </summary>
    Public Sub PutTeki1_1_C_V2_Val3_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_C_V2_Val3_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 2 Then
                If (Kazu0 >= 48 And Kazu0 <= 52) Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Slots 0-19 start left of a centre at Px + 15 and slots 20-39 start right
                        ' of it, each offset by 50 plus a weighted sum S of the Rt1 values. The
                        ' constants fold to Px - 35 - S here and Px + 65 + S below. With all Rt1
                        ' values at 0 and Px = 100, the pair starts at x 65 and 165.
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) - 3.1 * ch_Teki1_1_Rt1_4(Kazu0) - 3.3 * ch_Teki1_1_Rt1_5(Kazu0) + 25.0# + 16.0# + 9.0#
                        ' The y terms fold to +228, so both sides start 228 pixels below Py; Py =
                        ' 50 gives y = 278.
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 48 + 28 + 33 + 84 + 90
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 3.1 * ch_Teki1_1_Rt1_4(Kazu0) + 3.3 * ch_Teki1_1_Rt1_5(Kazu0) + 25.0# + 16.0# + 9.0#
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 48 + 28 + 33 + 84 + 90
                    End If
                    ' Every started slot gets speed 12 on both axes and a heading of π/2,
                    ' whichever side it is on. These Kazu1 tests hold for every index in the
                    ' 40-slot range.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If

            If m_Back_No = 3 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' In stage 3 the constants fold to Px - 15 - S on the left and Px + 45 + S
                        ' on the right. This is again symmetric about Px + 15, with a base
                        ' half-gap of 30, and y folds to Py + 123.
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.8 * ch_Teki1_1_Rt1_3(Kazu0) - 3.4 * ch_Teki1_1_Rt1_4(Kazu0) + 30.0#
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 + 8 + 200
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.8 * ch_Teki1_1_Rt1_3(Kazu0) + 3.4 * ch_Teki1_1_Rt1_4(Kazu0) + 30.0#
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 + 8 + 200
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If

            If m_Back_No = 4 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' In stage 4 the left start folds to Px - 53 - S, and the extra 68 on the
                        ' right gives Px + 83 + S. The pair is still centred on Px + 15, now with
                        ' a base half-gap of 68, and y folds to Py + 106.
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 19 - 34 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 4.1 * ch_Teki1_1_Rt1_3(Kazu0) - 3 * ch_Teki1_1_Rt1_4(Kazu0) - 8.7 * ch_Teki1_1_Rt1_5(Kazu0) - 2.3 * ch_Teki1_1_Rt1_6(Kazu0)
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 57 - 33 - 58 + 39 + 278
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 19 + 34 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 4.1 * ch_Teki1_1_Rt1_3(Kazu0) + 3 * ch_Teki1_1_Rt1_4(Kazu0) + 8.7 * ch_Teki1_1_Rt1_5(Kazu0) + 2.3 * ch_Teki1_1_Rt1_6(Kazu0) + 68.0#
                        ch_Teki1_1_C_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 57 - 33 - 58 + 39 + 278
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val3_0_0_dx(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val3_0_0_dy(Kazu0, Kazu1) = 12
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_C_V2_Val3_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                End If
            End If

            ' These resets run for every newly started slot, whatever the stage. The timers, the
            ' bonbon flag and its counter are zeroed, stf becomes 1, and active is raised last.
            ch_Teki1_1_C_V2_Val3_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val3_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val3_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V2_Val3_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val3_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val3_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Starts the single slot i when the row counter equals 5*i, so slot 3 fires on count 15.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V2_Val3_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val3_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same 5*i schedule but starts the mirrored pair i and 20 + i together, giving one
    ''' left and one right object per firing. For example, count 35 starts slots 7 and 27.
    ''' </summary>
    Public Sub SetPtn5Teki1_1_C_V2_Val3_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val3_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val3_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Fires the pair every third count instead of every fifth: i = 7 fires at count 21, and the 20
    ''' pairs span counts 0 to 57.
    ''' </summary>
    Public Sub SetPtn3Teki1_1_C_V2_Val3_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_V2_Val3_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val3_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Called once per tick for a row. The counter is advanced first, and then every pair whose
    ''' scheduled count matches the new value is started.
    ''' </summary>
    Public Sub SetTeki1_1_C_V2_Val3_0_0(ByVal Kazu0 As Integer)
        ' The increment comes before any check, so the value compared is at least 1. Starting from
        ' 0, pairs 1-19 therefore fire at counts 5, 10, … 95.
        ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) += 1

        If m_Back_No = 2 Then
            If Kazu0 >= 48 And Kazu0 <= 52 Then
                ' Only SetPtn5 is used here, so each firing starts both a left slot and a right
                ' slot.
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val3_0_0(Kazu0, i)
                Next
                ' The reset runs after the loop, so pair 19 still fires on count 95 before the
                ' wrap and the volley repeats every 95 calls. For rows or stages not matched here,
                ' the counter keeps rising and nothing spawns.
                If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 0
            End If
        End If

        If m_Back_No = 3 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val3_0_0(Kazu0, i)
                Next
                ' Stage 3 runs the same 95-count cycle, but for row 56 only.
                If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 0
            End If
        End If

        If m_Back_No = 4 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val3_0_0(Kazu0, i)
                Next
                ' Stage 4 repeats that schedule for row 56, and Put applies the stage 4 start
                ' offsets.
                If ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val3_0_0_cnt(Kazu0) = 0
            End If
        End If
    End Sub

End Class
