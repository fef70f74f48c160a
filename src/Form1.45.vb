' Draws rotated sprites onto a bitmap the caller passes in, one for each entry in a set of
' two-dimensional arrays indexed by row and column. Each entry carries an active flag, a second
' flag that must be zero, a position and an angle in radians. The value of m_Back_No picks which
' row ranges are visited and which picture box image each range uses; rows outside those ranges
' are not drawn here. For each drawn entry a new Graphics and Matrix rotate the canvas about the
' entry's point, the image is copied centred on that point, and both objects are disposed before
' the next entry. The method only reads the shared arrays and field and changes nothing but the
' bitmap's pixels.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CanvasWork is drawn into in place and is not disposed here, so the caller keeps ownership of
    ''' it. Within one mode the loops run in source order, so rows drawn later cover earlier rows
    ''' wherever sprites overlap.
    ''' </summary>
    Public Sub DrawTeki1_1_V36_Val0_0_0(ByVal CanvasWork As Bitmap)

        ' The four If blocks are separate rather than ElseIf, but m_Back_No is not changed inside
        ' the method, so at most one block runs; any value other than 1 to 4 draws nothing.
        If (m_Back_No = 1) Then
            ' Rows reach 56 and columns 0 to 35 are visited for every row, so each array needs
            ' bounds of at least 56 and 35, or the access throws IndexOutOfRangeException.
            For i As Integer = 38 To 41
                For n As Integer = 0 To 35
                    ' Both gates must pass: active must equal 1 and bonbon must equal 0. Any other
                    ' values skip the entry before any graphics objects are created.
                    If (ch_Teki1_1_V36_Val0_0_0_active(i, n) = 1) Then
                        If (ch_Teki1_1_V36_Val0_0_0_bonbon(i, n) = 0) Then
                            Dim myMatrix As New Drawing2D.Matrix
                            ' The angle in radians is turned into degrees and shifted by -90, then
                            ' CInt rounds it to a whole degree, with ties going to the even
                            ' number. Example: dr = π/2 gives 90 - 90 = 0, so the sprite is drawn
                            ' unrotated; dr = π gives 90; dr = 0 gives -90. Positive angles turn
                            ' clockwise on screen because y grows downward, and the rounding moves
                            ' the sprite in one-degree steps.
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(i, n) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n), ch_Teki1_1_V36_Val0_0_0_y(i, n)))
                            ' A new Graphics for each sprite means each transform starts from this
                            ' matrix alone and never builds on the previous entry's rotation.
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = myMatrix
                            ' The destination rectangle is offset by half the sprite's size (22x32
                            ' gives -11, -16), so the image centre sits on the rotation point. It
                            ' also matches the source size, so the image is not scaled and only
                            ' the top-left 22x32 pixels of the picture box image are used. The
                            ' same half-size rule holds for every draw call below.
                            g.DrawImage(PicSt1_Tfs0_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 11, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 16), New Size(22, 32)), New Rectangle(New Point(0, 0), New Size(22, 32)), GraphicsUnit.Pixel)
                            ' Disposing inside the inner loop releases each Graphics before the
                            ' next one is created, so only one is alive at any time.
                            g.Dispose()
                            myMatrix.Dispose()
                        End If
                    End If
                Next n
            Next i
            ' Rows 42 to 47, like every row below 38, are not visited in mode 1, so entries there
            ' are never drawn by this method even when active.
            For i As Integer = 48 To 50
                For n As Integer = 0 To 35
                    If (ch_Teki1_1_V36_Val0_0_0_active(i, n) = 1) Then
                        If (ch_Teki1_1_V36_Val0_0_0_bonbon(i, n) = 0) Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(i, n) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n), ch_Teki1_1_V36_Val0_0_0_y(i, n)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = myMatrix
                            ' For a 20x32 sprite the centring offset is -10, -16.
                            g.DrawImage(PicSt1_Tfs5_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 10, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 16), New Size(20, 32)), New Rectangle(New Point(0, 0), New Size(20, 32)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()
                        End If
                    End If
                Next n
            Next i

            ' A 14x28 sprite is centred with -7, -14; this group ends at row 56, the highest row
            ' the method visits.
            For i As Integer = 51 To 56
                For n As Integer = 0 To 35
                    If (ch_Teki1_1_V36_Val0_0_0_active(i, n) = 1) Then
                        If (ch_Teki1_1_V36_Val0_0_0_bonbon(i, n) = 0) Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(i, n) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n), ch_Teki1_1_V36_Val0_0_0_y(i, n)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = myMatrix
                            g.DrawImage(PicSt1_Fbs0_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 7, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 14), New Size(14, 28)), New Rectangle(New Point(0, 0), New Size(14, 28)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()
                        End If
                    End If
                Next n
            Next i
        End If

        ' Mode 2 splits rows 0 to 56 into five groups; rows 30 to 35, 53 and 54 are not visited.
        If (m_Back_No = 2) Then

            For i As Integer = 0 To 19
                For n As Integer = 0 To 35
                    If (ch_Teki1_1_V36_Val0_0_0_active(i, n) = 1) Then
                        If (ch_Teki1_1_V36_Val0_0_0_bonbon(i, n) = 0) Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(i, n) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n), ch_Teki1_1_V36_Val0_0_0_y(i, n)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = myMatrix
                            ' Only rows 5 to 9 and 15 to 19 draw the 26x48 image, centred by -13,
                            ' -24. Rows 0 to 4 and 10 to 14 pass both gates and get a Graphics and
                            ' Matrix, but draw nothing.
                            If (i >= 5 And i <= 9) Or (i >= 15 And i <= 19) Then g.DrawImage(PicSt2_Hou0_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 13, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 24), New Size(26, 48)), New Rectangle(New Point(0, 0), New Size(26, 48)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()
                        End If
                    End If
                Next n
            Next i

            For i As Integer = 20 To 23
                For n As Integer = 0 To 35
                    If (ch_Teki1_1_V36_Val0_0_0_active(i, n) = 1) Then
                        If (ch_Teki1_1_V36_Val0_0_0_bonbon(i, n) = 0) Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(i, n) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n), ch_Teki1_1_V36_Val0_0_0_y(i, n)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = myMatrix
                            ' For a 14x40 sprite the offset is -7, -20.
                            g.DrawImage(PicSt2_Sfs0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 7, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 20), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()
                        End If
                    End If
                Next n
            Next i

            For i As Integer = 24 To 29
                For n As Integer = 0 To 35
                    If (ch_Teki1_1_V36_Val0_0_0_active(i, n) = 1) Then
                        If (ch_Teki1_1_V36_Val0_0_0_bonbon(i, n) = 0) Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(i, n) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n), ch_Teki1_1_V36_Val0_0_0_y(i, n)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = myMatrix
                            ' For a 10x36 sprite the offset is -5, -18.
                            g.DrawImage(PicSzak2_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 5, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 18), New Size(10, 36)), New Rectangle(New Point(0, 0), New Size(10, 36)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()
                        End If
                    End If
                Next n
            Next i

            ' Each entry in rows 36 to 52 gets one Graphics, and the row picks one of four images
            ' by sub-range. The sub-ranges do not overlap and together cover the loop, so exactly
            ' one DrawImage runs per entry. Example: i = 40 falls in 39 to 42 and uses the 16x44
            ' image, centred by -8, -22.
            For i As Integer = 36 To 52
                For n As Integer = 0 To 35
                    If (ch_Teki1_1_V36_Val0_0_0_active(i, n) = 1) Then
                        If (ch_Teki1_1_V36_Val0_0_0_bonbon(i, n) = 0) Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(i, n) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n), ch_Teki1_1_V36_Val0_0_0_y(i, n)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = myMatrix
                            If (i >= 36 And i <= 38) Then g.DrawImage(PicSt2_Sfs1_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 9, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 23), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
                            If (i >= 39 And i <= 42) Then g.DrawImage(PicSt2_Sfs2_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 8, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 22), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                            If (i >= 43 And i <= 47) Then g.DrawImage(PicSt2_Sfs3_5_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 9, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 20), New Size(18, 40)), New Rectangle(New Point(0, 0), New Size(18, 40)), GraphicsUnit.Pixel)
                            If (i >= 48 And i <= 52) Then g.DrawImage(PicSt2_Sfs4_11_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 9, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 22), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()
                        End If
                    End If
                Next n
            Next i

            ' Rows 55 and 56 each have their own image, chosen by the exact row value.
            For i As Integer = 55 To 56
                For n As Integer = 0 To 35
                    If (ch_Teki1_1_V36_Val0_0_0_active(i, n) = 1) Then
                        If (ch_Teki1_1_V36_Val0_0_0_bonbon(i, n) = 0) Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(i, n) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n), ch_Teki1_1_V36_Val0_0_0_y(i, n)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = myMatrix
                            If (i = 55) Then g.DrawImage(PicSt2_Mbs0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 9, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 22), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                            ' For a 12x38 sprite the offset is -6, -19.
                            If (i = 56) Then g.DrawImage(PicSt2_Fbs2_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 6, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 19), New Size(12, 38)), New Rectangle(New Point(0, 0), New Size(12, 38)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()
                        End If
                    End If
                Next n
            Next i

        End If

        ' Mode 3 visits only rows 20 to 32 and 39 to 42.
        If (m_Back_No = 3) Then

            For i As Integer = 20 To 32
                For n As Integer = 0 To 35
                    If (ch_Teki1_1_V36_Val0_0_0_active(i, n) = 1) Then
                        If (ch_Teki1_1_V36_Val0_0_0_bonbon(i, n) = 0) Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(i, n) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n), ch_Teki1_1_V36_Val0_0_0_y(i, n)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = myMatrix
                            ' Rows 20 to 29 use the 12x34 image and rows 30 to 32 use the 22x42
                            ' image. These sub-ranges cover the whole loop, so every entry that
                            ' passes the gates is drawn.
                            If (i >= 20 And i <= 29) Then g.DrawImage(PicSzak3_0_Val02.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 6, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 17), New Size(12, 34)), New Rectangle(New Point(0, 0), New Size(12, 34)), GraphicsUnit.Pixel)
                            If (i >= 30 And i <= 32) Then g.DrawImage(PicSt3_Sfs0_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 11, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 21), New Size(22, 42)), New Rectangle(New Point(0, 0), New Size(22, 42)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()
                        End If
                    End If
                Next n
            Next i

            For i As Integer = 39 To 42
                For n As Integer = 0 To 35
                    If (ch_Teki1_1_V36_Val0_0_0_active(i, n) = 1) Then
                        If (ch_Teki1_1_V36_Val0_0_0_bonbon(i, n) = 0) Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(i, n) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n), ch_Teki1_1_V36_Val0_0_0_y(i, n)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = myMatrix
                            ' The row test matches the loop bounds, so it holds for every row this
                            ' loop visits; the 18x36 sprite is centred by -9, -18.
                            If (i >= 39 And i <= 42) Then g.DrawImage(PicSt3_Sfs2_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 9, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 18), New Size(18, 36)), New Rectangle(New Point(0, 0), New Size(18, 36)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()
                        End If
                    End If
                Next n
            Next i

        End If

        ' Mode 4 draws only row 56, so the outer loop runs exactly once.
        If (m_Back_No = 4) Then

            For i As Integer = 56 To 56
                For n As Integer = 0 To 35
                    If (ch_Teki1_1_V36_Val0_0_0_active(i, n) = 1) Then
                        If (ch_Teki1_1_V36_Val0_0_0_bonbon(i, n) = 0) Then
                            Dim myMatrix As New Drawing2D.Matrix
                            myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_0_dr(i, n) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n), ch_Teki1_1_V36_Val0_0_0_y(i, n)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = myMatrix
                            ' For a 14x48 sprite the offset is -7, -24.
                            g.DrawImage(PicSt4_Fbs0_9_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_0_x(i, n) - 7, ch_Teki1_1_V36_Val0_0_0_y(i, n) - 24), New Size(14, 48)), New Rectangle(New Point(0, 0), New Size(14, 48)), GraphicsUnit.Pixel)
                            g.Dispose()
                            myMatrix.Dispose()
                        End If
                    End If
                Next n
            Next i

        End If

    End Sub


End Class
