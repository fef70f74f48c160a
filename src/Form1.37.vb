' Spawns, moves into place and draws one family of enemy sprites, each kept as a slot in
' two-dimensional arrays indexed by a row (Kazu0 or i) and a column (Kazu1 or j).
' InitTeki1_1_CLR_V10_Val0_0_0 parks every V10 slot and clears its row counter.
' SetTeki1_1_CLR_V10_Val0_0_0 advances a row's counter on each call and, through
' SetPtn2Teki1_1_CLR_V10_Val0_0_0, hands whole batches of columns to PutTeki1_1_CLR_V10_Val0_0_0,
' which gives them a start position, speed and heading and marks them active.
' DrawTeki1_1_CLR_V6_Val0_0_0 renders the active, unexploded slots of the V6 arrays onto a
' caller-supplied bitmap, with the rows and sprites chosen by the background number m_Back_No.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints onto CanvasWork and returns nothing; only m_Back_No values 1, 2 and 4 draw anything.
    ''' A slot is drawn only when active is 1 and bonbon is 0, so slots that are inactive or in
    ''' their bonbon state are skipped here.
    ''' </summary>
    Public Sub DrawTeki1_1_CLR_V6_Val0_0_0(CanvasWork As Bitmap)
        '敵

        If m_Back_No = 1 Then

            ' For background 1, rows 25 to 27 all use the same 20x40 sprite.
            For i = 25 To 27

                For j = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX

                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim myMatrix As New Drawing2D.Matrix
                            ' The heading dr is in radians and is turned into whole degrees with a
                            ' -90 offset. For example, dr = π/2 gives -90 + 90 = 0, so the sprite
                            ' is drawn unrotated, and dr = 0 gives a quarter turn of -90. The
                            ' pivot is the slot's own (x, y), so the sprite turns in place.
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) * 180.0 / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j))))
                            ' A fresh Graphics is made for each sprite and disposed right after
                            ' drawing, so one slot's transform never carries over to the next.
                            Dim GraphicsWork As Graphics = Graphics.FromImage(CanvasWork)
                            GraphicsWork.Transform = myMatrix
                            ' The destination rectangle starts half the sprite's width and height
                            ' before (x, y), so the 20x40 image is centred on the rotation pivot.
                            ' The source rectangle has the same size, so there is no scaling.
                            GraphicsWork.DrawImage(PicSt1_Tfs1_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) - 10), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) - 20)), New Size(20, 40)), New Rectangle(0, 0, 20, 40), GraphicsUnit.Pixel)
                            GraphicsWork.Dispose()
                            myMatrix.Dispose()
                            ' A status flag of 10 is cleared back to 0 once the slot has been
                            ' drawn in this pass; other values are left alone.
                            If ch_Teki1_1_CLR_V6_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_CLR_V6_Val0_0_0_stf(i, j) = 0
                        End If
                    End If

                Next j
            Next i

            For i = 48 To 50

                For j = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX

                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) * 180.0 / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j))))
                            Dim GraphicsWork As Graphics = Graphics.FromImage(CanvasWork)
                            GraphicsWork.Transform = myMatrix
                            ' Columns are split into bands that pick the sprite: 0–39 uses a 14x40
                            ' image, 40–79 one 16x44 image, and 80 up to MAX another 16x44 image.
                            ' Each band is centred the same way, using half its own size.
                            If j >= 0 And j <= 39 Then GraphicsWork.DrawImage(PicSt1_Tfs5_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) - 7), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) - 20)), New Size(14, 40)), New Rectangle(0, 0, 14, 40), GraphicsUnit.Pixel)
                            If j >= 40 And j <= 79 Then GraphicsWork.DrawImage(PicSt1_Tfs5_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) - 22)), New Size(16, 44)), New Rectangle(0, 0, 16, 44), GraphicsUnit.Pixel)
                            If j >= 80 And j <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then GraphicsWork.DrawImage(PicSt1_Tfs5_1_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) - 22)), New Size(16, 44)), New Rectangle(0, 0, 16, 44), GraphicsUnit.Pixel)
                            GraphicsWork.Dispose()
                            myMatrix.Dispose()
                            If ch_Teki1_1_CLR_V6_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_CLR_V6_Val0_0_0_stf(i, j) = 0
                        End If
                    End If

                Next j
            Next i

            ' Row 56 is the single row drawn with the 18x60 sprite for background 1.
            For i = 56 To 56

                For j = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX

                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) * 180.0 / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j))))
                            Dim GraphicsWork As Graphics = Graphics.FromImage(CanvasWork)
                            GraphicsWork.Transform = myMatrix
                            GraphicsWork.DrawImage(PicSt1_Fbs0_9_Hou00_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) - 9), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) - 30)), New Size(18, 60)), New Rectangle(0, 0, 18, 60), GraphicsUnit.Pixel)
                            GraphicsWork.Dispose()
                            myMatrix.Dispose()
                            If ch_Teki1_1_CLR_V6_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_CLR_V6_Val0_0_0_stf(i, j) = 0
                        End If
                    End If

                Next j
            Next i

        End If


        If m_Back_No = 2 Then

            ' For background 2, rows 24 to 29 use a small 10x24 sprite, centred with offsets of 5
            ' and 12.
            For i = 24 To 29

                For j = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX

                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) * 180.0 / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j))))
                            Dim GraphicsWork As Graphics = Graphics.FromImage(CanvasWork)
                            GraphicsWork.Transform = myMatrix
                            GraphicsWork.DrawImage(PicSzak2_0_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) - 5), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) - 12)), New Size(10, 24)), New Rectangle(0, 0, 10, 24), GraphicsUnit.Pixel)
                            GraphicsWork.Dispose()
                            myMatrix.Dispose()
                            If ch_Teki1_1_CLR_V6_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_CLR_V6_Val0_0_0_stf(i, j) = 0
                        End If
                    End If

                Next j
            Next i

            For i = 56 To 56

                For j = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX

                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) * 180.0 / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j))))
                            Dim GraphicsWork As Graphics = Graphics.FromImage(CanvasWork)
                            GraphicsWork.Transform = myMatrix
                            GraphicsWork.DrawImage(PicSt2_Fbs2_5_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) - 7), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) - 18)), New Size(14, 36)), New Rectangle(0, 0, 14, 36), GraphicsUnit.Pixel)
                            GraphicsWork.Dispose()
                            myMatrix.Dispose()
                            If ch_Teki1_1_CLR_V6_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_CLR_V6_Val0_0_0_stf(i, j) = 0
                        End If
                    End If

                Next j
            Next i

        End If


        If m_Back_No = 4 Then

            For i = 56 To 56

                For j = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX

                    If ch_Teki1_1_CLR_V6_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_CLR_V6_Val0_0_0_dr(i, j) * 180.0 / Math.PI), New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j))))
                            Dim GraphicsWork As Graphics = Graphics.FromImage(CanvasWork)
                            GraphicsWork.Transform = myMatrix
                            ' Background 4 draws only row 56, with banded sprites. For example,
                            ' column 85 falls in the 80–MAX band and is drawn 20x52, its top-left
                            ' corner at (x - 10, y - 26).
                            If j >= 0 And j <= 39 Then GraphicsWork.DrawImage(PicSt4_Fbs0_19_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) - 7), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) - 20)), New Size(14, 40)), New Rectangle(0, 0, 14, 40), GraphicsUnit.Pixel)
                            If j >= 40 And j <= 79 Then GraphicsWork.DrawImage(PicSt4_Fbs0_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) - 23)), New Size(16, 46)), New Rectangle(0, 0, 16, 46), GraphicsUnit.Pixel)
                            If j >= 80 And j <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then GraphicsWork.DrawImage(PicSt4_Fbs0_6_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_CLR_V6_Val0_0_0_x(i, j) - 10), CInt(ch_Teki1_1_CLR_V6_Val0_0_0_y(i, j) - 26)), New Size(20, 52)), New Rectangle(0, 0, 20, 52), GraphicsUnit.Pixel)
                            GraphicsWork.Dispose()
                            myMatrix.Dispose()
                            If ch_Teki1_1_CLR_V6_Val0_0_0_stf(i, j) = 10 Then ch_Teki1_1_CLR_V6_Val0_0_0_stf(i, j) = 0
                        End If
                    End If

                Next j
            Next i

        End If

    End Sub

    ''' <summary>
    ''' Resets rows 0 to 64 across every column, so every V10 slot ends up inactive at the same
    ''' parked position with zero motion.
    ''' </summary>
    Public Sub InitTeki1_1_CLR_V10_Val0_0_0()
        '敵
        For i = 0 To 64

            For j = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX

                ' Every slot starts far beyond B270 horizontally and at about half of B480
                ' vertically, so an unspawned slot sits away from the play area.
                ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_CLR_V10_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_CLR_V10_Val0_0_0_active(i, j) = 0

            Next j
            ' Clearing the row counter means the spawn schedule in SetTeki1_1_CLR_V10_Val0_0_0
            ' starts again from its beginning.
            ch_Teki1_1_CLR_V10_Val0_0_0_cnt(i) = 0
        Next i
    End Sub

    ''' <summary>
    ''' Does nothing for a slot that is already active, so calling it again during a cycle never
    ''' restarts a live enemy. Both indices must lie inside the arrays, because the active check
    ''' reads them before any range test.
    ''' </summary>
    Public Sub PutTeki1_1_CLR_V10_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)
        '敵
        If ch_Teki1_1_CLR_V10_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 2 Then
                ' And binds tighter than Or, so this reads as rows 5–9 or rows 15–19.
                If Kazu0 >= 5 And Kazu0 <= 9 Or Kazu0 >= 15 And Kazu0 <= 19 Then
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                        ' Columns in the lower range spawn to the left of the row's anchor. The
                        ' constants reduce to x = Px - 35 - 3.1·Rt1_2; with Rt1_2 = 10 that is Px
                        ' - 66.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(Kazu0) - 20 + 20
                        ' The constants reduce to y = Py + 81, the same for both sides.
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 + 30 - 12 + 98
                    End If
                    ' The upper column range mirrors the lower one to the right: x = Px + 65 +
                    ' 3.1·Rt1_2, so with Rt1_2 = 10 it is Px + 96. If a column is in both ranges,
                    ' this later assignment wins; a column in neither range keeps its earlier x
                    ' and y.
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(Kazu0) + 50 - 20 + 20
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 + 30 - 12 + 98
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                        ' Every placed column in these rows gets the same step of 14 on both axes;
                        ' row 56 below uses 15.
                        ch_Teki1_1_CLR_V10_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V10_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                        ' For row 56, the offset is a weighted sum of five Rt values. The left
                        ' side is Px - 40 minus that sum, and the right side is Px + 60 plus it.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 25 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.4 * ch_Teki1_1_Rt1_3(Kazu0) - 8.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.5 * ch_Teki1_1_Rt1_5(Kazu0) - 2.8 * ch_Teki1_1_Rt1_6(Kazu0)
                        ' The constants reduce to y = Py + 25.
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 - 35 - 24 + 51 + 114
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 25 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.4 * ch_Teki1_1_Rt1_3(Kazu0) + 8.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.5 * ch_Teki1_1_Rt1_5(Kazu0) + 2.8 * ch_Teki1_1_Rt1_6(Kazu0) + 50
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 - 35 - 24 + 51 + 114
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_CLR_V10_Val0_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V10_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
            End If
            ' These resets and the activation run even when no branch above matched. In that case
            ' the slot is activated with whatever position, speed and heading it already held.
            ch_Teki1_1_CLR_V10_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V10_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V10_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V10_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last means the slot is fully prepared before the draw and update
            ' loops pick it up.
            ch_Teki1_1_CLR_V10_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' When a row's counter equals 5·i, spawns the ten columns i, 20+i, …, 180+i at once. The
    ''' columns up to 180 + i must therefore exist in the arrays.
    ''' </summary>
    Public Sub SetPtn2Teki1_1_CLR_V10_Val0_0_0(Kazu0 As Integer, i As Integer)

        ' For example, i = 3 fires when the counter reaches 15 and places columns 3, 23, 43 and so
        ' on up to 183.
        If ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 60 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 80 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 100 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 120 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 140 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 160 + i)
            PutTeki1_1_CLR_V10_Val0_0_0(Kazu0, 180 + i)
        End If

    End Sub

    ''' <summary>
    ''' Drives the spawn timing for one row. It acts only on background 2 and only for rows 5–9,
    ''' 15–19 and 56, though the counter is advanced for every row.
    ''' </summary>
    Public Sub SetTeki1_1_CLR_V10_Val0_0_0(Kazu0 As Integer)

        ' The counter is raised before it is compared, so a call after a reset to 0 checks against
        ' 1.
        ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 2 Then
            If Kazu0 >= 5 And Kazu0 <= 9 Or Kazu0 >= 15 And Kazu0 <= 19 Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn2Teki1_1_CLR_V10_Val0_0_0(Kazu0, i)
                Next i
                ' At 95 the i = 19 batch has just fired, and the counter is then set back to 0.
                ' The batches therefore repeat every 95 calls, re-spawning only slots that have
                ' gone inactive again.
                If ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_CLR_V10_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If

    End Sub

End Class
