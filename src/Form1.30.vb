' Draws the live instances of one enemy kind onto a work bitmap and resets a second, parallel set
' of that enemy's state arrays. The draw routine uses m_Back_No to choose which rows of the
' two‑dimensional Val1 state arrays to draw and which sprite image each row uses. For each drawn
' slot it reads position x, y and direction dr, rotates a fresh Graphics around that point, and
' draws a fixed‑size sprite centred on it. The init routine parks every Val2 slot at one start
' point with zero motion and the inactive flag, and zeroes each row's count. Everything it touches
' is form state shared with other partial class files.
Imports System.Drawing.Drawing2D

Partial Public Class Form1

    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

#End Region

    '敵 1-1, じわじわ, 弾:なし,  中央,  <->, 

    '敵 1-1, じわじわ, 弾:なし,  中央,  <->, 

    Public Sub DrawTeki1_1_C_V2_Val1_0_0(ByVal CanvasWork As Bitmap)

        ' m_Back_No picks the row ranges and images; any value other than 1 to 4 draws nothing at
        ' all. For background 1, rows 38 to 41 share one 16x36 sprite and row 56 has its own.
        If m_Back_No = 1 Then
            ' The first index i selects a row, and j runs over its 40 slots (0 to 39). A sprite is
            ' tied to a range of rows, not to single slots.
            For i = 38 To 41
                For j = 0 To 39
                    ' A slot is drawn only when active is 1 and bonbon is 0, so slots with any
                    ' other bonbon value are skipped entirely by this routine.
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val1_0_0_bonbon(i, j) = 0 Then
                            Dim a1 As New Matrix()
                            ' dr holds radians. It is converted to degrees, shifted by -90 and
                            ' rounded by CInt. For example, dr = π/2 gives 90 - 90 = 0 degrees, so
                            ' the sprite is drawn upright. dr = 0 gives -90. The pivot is the
                            ' slot's own position, so the sprite turns in place rather than
                            ' orbiting the canvas origin.
                            a1.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                            ' A new Graphics is made for every slot and disposed right after
                            ' drawing. This keeps each rotation from carrying over to the next
                            ' sprite.
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = a1
                            ' The destination rectangle is shifted left and up by half the sprite
                            ' size, which centres the sprite on (x, y). For example, x = 100 and y
                            ' = 200 put the 16x36 rectangle at (92, 182). The source rectangle is
                            ' the same size taken from the image origin, so the sprite is copied
                            ' 1:1 without scaling.
                            g1.DrawImage(Me.PicSt1_Tfs0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 18)), New Size(16, 36)), New Rectangle(New Point(0, 0), New Size(16, 36)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            a1.Dispose()

                            ' When stf has reached exactly 10, it is set back to 0. Other values
                            ' are left alone, and slots that are not drawn keep their stf
                            ' unchanged.
                            If ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

            ' Row 56 is handled alone and uses its own 18x42 sprite, centred with offsets 9 and
            ' 21.
            For i = 56 To 56
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val1_0_0_bonbon(i, j) = 0 Then
                            Dim a1 As New Matrix()
                            a1.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = a1
                            g1.DrawImage(Me.PicSt1_Fbs0_9_Hou01_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 9), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 21)), New Size(18, 42)), New Rectangle(New Point(0, 0), New Size(18, 42)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            a1.Dispose()

                            If ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

        End If


        ' Background 2 draws rows 20 to 23, 36 to 52 and 56, each range with different sprites.
        If m_Back_No = 2 Then
            For i = 20 To 23
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val1_0_0_bonbon(i, j) = 0 Then
                            Dim a1 As New Matrix()
                            a1.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = a1
                            g1.DrawImage(Me.PicSt2_Sfs0_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 7), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 20)), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            a1.Dispose()

                            If ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

            For i = 36 To 52
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val1_0_0_bonbon(i, j) = 0 Then
                            Dim a1 As New Matrix()
                            a1.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = a1
                            ' Rows 36 to 52 are split into four image groups: 36 to 38, 39 to 42,
                            ' 43 to 47 and 48 to 52. The ranges do not overlap, so each slot gets
                            ' exactly one DrawImage. For example, i = 40 uses the 16x46 image
                            ' placed at (x - 8, y - 23). A row outside these bounds could not
                            ' reach this point because the loop limits match them.
                            If i >= 36 And i <= 38 Then g1.DrawImage(Me.PicSt2_Sfs1_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 10), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 20)), New Size(20, 40)), New Rectangle(New Point(0, 0), New Size(20, 40)), GraphicsUnit.Pixel)
                            If i >= 39 And i <= 42 Then g1.DrawImage(Me.PicSt2_Sfs2_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 23)), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                            If i >= 43 And i <= 47 Then g1.DrawImage(Me.PicSt2_Sfs3_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                            If i >= 48 And i <= 52 Then g1.DrawImage(Me.PicSt2_Sfs4_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 9), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 20)), New Size(18, 40)), New Rectangle(New Point(0, 0), New Size(18, 40)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            a1.Dispose()

                            If ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

            For i = 56 To 56
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val1_0_0_bonbon(i, j) = 0 Then
                            Dim a1 As New Matrix()
                            a1.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = a1
                            ' For background 2, row 56 uses a smaller 10x30 sprite, centred with
                            ' offsets 5 and 15.
                            g1.DrawImage(Me.PicSt2_Fbs2_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 5), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 15)), New Size(10, 30)), New Rectangle(New Point(0, 0), New Size(10, 30)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            a1.Dispose()

                            If ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

        End If


        ' Background 3 draws rows 30 to 32, 43 to 47 and 56.
        If m_Back_No = 3 Then
            For i = 30 To 32
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val1_0_0_bonbon(i, j) = 0 Then
                            Dim a1 As New Matrix()
                            a1.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = a1
                            g1.DrawImage(Me.PicSt3_Sfs0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 9), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 21)), New Size(18, 42)), New Rectangle(New Point(0, 0), New Size(18, 42)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            a1.Dispose()

                            If ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

            For i = 43 To 47
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val1_0_0_bonbon(i, j) = 0 Then
                            Dim a1 As New Matrix()
                            a1.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = a1
                            ' Rows 43 to 47 here use an 18x48 sprite, so the offsets are 9 and 24
                            ' to keep it centred.
                            g1.DrawImage(Me.PicSt3_Sfs3_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 9), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 24)), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            a1.Dispose()

                            If ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

            For i = 56 To 56
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val1_0_0_bonbon(i, j) = 0 Then
                            Dim a1 As New Matrix()
                            a1.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = a1
                            g1.DrawImage(Me.PicSt3_Fbs0_11_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 23)), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            a1.Dispose()

                            If ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

        End If


        ' Background 4 draws only row 56, so slots in any other row stay invisible on this
        ' background even if active.
        If m_Back_No = 4 Then
            For i = 56 To 56
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val1_0_0_bonbon(i, j) = 0 Then
                            Dim a1 As New Matrix()
                            a1.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j))))
                            Dim g1 As Graphics = Graphics.FromImage(CanvasWork)
                            g1.Transform = a1
                            g1.DrawImage(Me.PicSt4_Fbs0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val1_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V2_Val1_0_0_y(i, j) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                            g1.Dispose()
                            a1.Dispose()

                            If ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_C_V2_Val1_0_0_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

        End If
    End Sub

    ''' <summary>
    ''' Resets the Val2 arrays, which are a different set from the Val1 arrays the draw routine
    ''' reads. Calling this does not affect what DrawTeki1_1_C_V2_Val1_0_0 shows.
    ''' </summary>
    Public Sub InitTeki1_1_C_V2_Val2_0_0()

        ' Covers 65 rows (0 to 64) by 40 slots (0 to 39). The arrays must be sized at least this
        ' large or the loop will index out of range.
        For i = 0 To 64
            For j = 0 To 39
                ' Every slot gets the same start point, derived from B270 and B480. The y value is
                ' (B480 - 10) / 2; if B480 were 490, y would be 240.
                ch_Teki1_1_C_V2_Val2_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_C_V2_Val2_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_C_V2_Val2_0_0_dx(i, j) = 0
                ch_Teki1_1_C_V2_Val2_0_0_dy(i, j) = 0
                ' Direction, its rate, the acnt value and stf all start at zero. A later draw of a
                ' zero dr would rotate the sprite by -90 degrees.
                ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = 0
                ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                ch_Teki1_1_C_V2_Val2_0_0_acnt(i, j) = 0
                ch_Teki1_1_C_V2_Val2_0_0_stf(i, j) = 0
                ' bonbon and its counter are cleared, so once a slot is made active it counts as
                ' drawable by the bonbon = 0 check.
                ch_Teki1_1_C_V2_Val2_0_0_bonbon(i, j) = 0
                ch_Teki1_1_C_V2_Val2_0_0_bonbon_cnt(i, j) = 0
                ' active = 0 leaves every slot hidden and skipped until other code sets it to 1.
                ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 0
            Next
            ' The per-row count is cleared once for each row, after all 40 of that row's slots are
            ' reset.
            ch_Teki1_1_C_V2_Val2_0_0_cnt(i) = 0
        Next

    End Sub

End Class
