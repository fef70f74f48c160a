' Draws one family of sprites, held in parallel (ti, j) arrays, onto a work bitmap, and resets a
' second family of parallel arrays to a starting state. The value of m_Back_No decides which
' ranges of ti the draw routine walks and which picture box image each range uses, so each
' background number shows its own sprite set. Each drawn sprite is rotated about its own (x, y) by
' its dr angle and centred on that point. Drawing a sprite also clears its stf value from 10 back
' to 0. The Init routine writes the Val1_0_0 arrays, not the Val0_0_0 arrays that the draw routine
' reads, across rows 0 to 64 and columns 0 to 39.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Walks the ch_Teki1_1_C_V2_Val0_0_0 entries and draws each one whose active flag is 1 and
    ''' whose bonbon flag is 0. Any other entry is skipped untouched, including its stf. The four
    ''' m_Back_No blocks are separate Ifs, but only one can match a single value, and any value
    ''' other than 1 to 4 draws nothing. Within a block, rows are drawn in ascending ti and then j
    ''' order, so later entries paint over earlier ones where they overlap.
    ''' </summary>
    Public Sub DrawTeki1_1_C_V2_Val0_0_0(ByVal CanvasWork As Bitmap)

        ' Background 1 draws rows 15–18, 25–27, 38–41, 48–50 and 51–56. Rows outside these ranges
        ' are neither drawn nor have their stf reset here.
        If m_Back_No = 1 Then

            ' The column index j runs from 0 to 39 in every loop, so the arrays need at least 40
            ' columns per row.
            For ti = 15 To 18
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ti, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(ti, j) = 0 Then
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            ' dr is in radians, and multiplying by 180/π gives degrees before the
                            ' -90 offset is added. So dr = π/2 gives 0° (image unrotated) and dr =
                            ' 0 gives -90°. CInt rounds to a whole degree: dr = 1.0 gives -90 +
                            ' 57.30 = -32.70, which is drawn at -33. The pivot is the sprite's own
                            ' (x, y), also rounded to integers.
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ti, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j))))
                            ' A fresh Graphics for each sprite keeps one sprite's rotation from
                            ' carrying into the next draw. It must receive the transform before
                            ' DrawImage, and it is disposed right after, along with the matrix.
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mtx
                            ' The destination rectangle is shifted by half its size so the image
                            ' is centred on the pivot: at x = 100, y = 200 the 6×20 image spans
                            ' 97–103 by 190–210. The source rectangle is the same size, taken from
                            ' the image's top-left corner, so pixels copy 1:1 with no scaling.
                            g.DrawImage(PicSzak1_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 3), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 10)), New Size(6, 20)), New Rectangle(New Point(0, 0), New Size(6, 20)), GraphicsUnit.Pixel)
                            g.Dispose()
                            mtx.Dispose()

                            ' Only entries that were drawn have a stf of 10 cleared to 0. A sprite
                            ' with bonbon set keeps its stf until a later pass draws it.
                            If ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 10 Then
                                ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

            For ti = 25 To 27
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ti, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(ti, j) = 0 Then
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ti, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j))))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mtx
                            ' Rows 25–27 and rows 38–41 both use this same 18×42 image, centred by
                            ' subtracting 9 and 21.
                            g.DrawImage(PicSt1_Tfs1_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 9), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 21)), New Size(18, 42)), New Rectangle(New Point(0, 0), New Size(18, 42)), GraphicsUnit.Pixel)
                            g.Dispose()
                            mtx.Dispose()

                            If ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 10 Then
                                ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

            For ti = 38 To 41
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ti, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(ti, j) = 0 Then
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ti, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j))))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mtx
                            g.DrawImage(PicSt1_Tfs1_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 9), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 21)), New Size(18, 42)), New Rectangle(New Point(0, 0), New Size(18, 42)), GraphicsUnit.Pixel)
                            g.Dispose()
                            mtx.Dispose()

                            If ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 10 Then
                                ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

            For ti = 48 To 50
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ti, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(ti, j) = 0 Then
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ti, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j))))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mtx
                            ' Rows 48–50 use an 18×34 image, centred by subtracting 9 and 17.
                            g.DrawImage(PicSt1_Tfs5_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 9), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 17)), New Size(18, 34)), New Rectangle(New Point(0, 0), New Size(18, 34)), GraphicsUnit.Pixel)
                            g.Dispose()
                            mtx.Dispose()

                            If ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 10 Then
                                ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

            For ti = 51 To 56
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ti, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(ti, j) = 0 Then
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ti, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j))))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mtx
                            ' Rows 51–56 use the widest image in this block, 26×40, centred at
                            ' offsets 13 and 20.
                            g.DrawImage(PicSt1_Fbs0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 13), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 20)), New Size(26, 40)), New Rectangle(New Point(0, 0), New Size(26, 40)), GraphicsUnit.Pixel)
                            g.Dispose()
                            mtx.Dispose()

                            If ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 10 Then
                                ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

        End If

        ' Background 2 walks rows 0–19, 20–23 and 36–56, and never visits rows 24–35.
        If m_Back_No = 2 Then

            For ti = 0 To 19
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ti, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(ti, j) = 0 Then
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ti, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j))))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mtx

                            ' Only rows 5–9 and 15–19 have an image here. Rows 0–4 and 10–14 still
                            ' get a Graphics and transform built and their stf reset, but nothing
                            ' is drawn for them.
                            If (ti >= 5 And ti <= 9) Or (ti >= 15 And ti <= 19) Then
                                g.DrawImage(PicSt2_Hou0_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 8), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 21)), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)

                            End If
                            g.Dispose()
                            mtx.Dispose()


                            If ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 10 Then
                                ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
            For ti = 20 To 23
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ti, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(ti, j) = 0 Then
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ti, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j))))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mtx


                            ' Rows 20–23 all share one 14×38 image, centred by subtracting 7 and
                            ' 19.
                            g.DrawImage(PicSt2_Sfs0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 7), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 19)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                            g.Dispose()
                            mtx.Dispose()

                            If ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 10 Then
                                ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

            For ti = 36 To 56
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ti, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(ti, j) = 0 Then
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ti, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j))))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mtx

                            ' The range checks below do not overlap and together cover every row
                            ' from 36 to 56. So each row in this loop that is active, with bonbon
                            ' at 0, draws exactly one image.
                            If ti >= 36 And ti <= 38 Then
                                g.DrawImage(PicSt2_Sfs1_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 8), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                            End If

                            If ti >= 39 And ti <= 42 Then
                                g.DrawImage(PicSt2_Sfs2_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 7), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 18)), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
                            End If

                            If ti >= 43 And ti <= 47 Then
                                g.DrawImage(PicSt2_Sfs3_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 8), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 17)), New Size(16, 34)), New Rectangle(New Point(0, 0), New Size(16, 34)), GraphicsUnit.Pixel)
                            End If

                            If ti >= 48 And ti <= 52 Then
                                g.DrawImage(PicSt2_Sfs4_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 7), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 16)), New Size(14, 32)), New Rectangle(New Point(0, 0), New Size(14, 32)), GraphicsUnit.Pixel)
                            End If

                            ' Rows 53 and 54 share one 14×36 image, centred by subtracting 7 and
                            ' 18.
                            If ti = 53 Or ti = 54 Then
                                g.DrawImage(PicSt2_Mbs0_0_Val01o.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 7), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 18)), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
                            End If

                            If ti = 55 Then
                                ' Row 55 uses the widest image in this routine, 36×42, centred by
                                ' subtracting 18 and 21.
                                g.DrawImage(PicSt2_Mbs0_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 18), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 21)), New Size(36, 42)), New Rectangle(New Point(0, 0), New Size(36, 42)), GraphicsUnit.Pixel)
                            End If

                            If ti = 56 Then
                                g.DrawImage(PicSt2_Fbs2_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 8), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 16)), New Size(16, 32)), New Rectangle(New Point(0, 0), New Size(16, 32)), GraphicsUnit.Pixel)
                            End If
                            g.Dispose()
                            mtx.Dispose()


                            If ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 10 Then
                                ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

        End If

        ' Background 3 walks rows 0–32 and row 56, and skips rows 33–55.
        If m_Back_No = 3 Then

            For ti = 0 To 32
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ti, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(ti, j) = 0 Then
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ti, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j))))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mtx
                            ' Rows 0–19 follow the same rule as on background 2: only rows 5–9 and
                            ' 15–19 draw, while rows 0–4 and 10–14 only have their stf reset.
                            If (ti >= 5 And ti <= 9) Or (ti >= 15 And ti <= 19) Then
                                g.DrawImage(PicSt2_Hou0_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 8), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 21)), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                            End If

                            ' Rows 20–29 use a 12×32 image, centred by subtracting 6 and 16.
                            If ti >= 20 And ti <= 29 Then
                                g.DrawImage(PicSzak3_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 6), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 16)), New Size(12, 32)), New Rectangle(New Point(0, 0), New Size(12, 32)), GraphicsUnit.Pixel)
                            End If

                            If ti >= 30 And ti <= 32 Then
                                g.DrawImage(PicSt3_Sfs0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 8), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 17)), New Size(16, 34)), New Rectangle(New Point(0, 0), New Size(16, 34)), GraphicsUnit.Pixel)
                            End If
                            g.Dispose()
                            mtx.Dispose()


                            If ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 10 Then
                                ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

            ' A loop from 56 to 56 runs once, for row 56 only, across all 40 columns.
            For ti = 56 To 56
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ti, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(ti, j) = 0 Then
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ti, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j))))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mtx
                            ' Row 56 on background 3 uses an 18×46 image, the tallest here,
                            ' centred by subtracting 9 and 23.
                            g.DrawImage(PicSt3_Fbs0_12_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 9), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 23)), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
                            g.Dispose()
                            mtx.Dispose()

                            If ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 10 Then
                                ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

        End If

        ' Background 4 draws only row 56, with its own 14×40 image centred by subtracting 7 and
        ' 20.
        If m_Back_No = 4 Then

            For ti = 56 To 56
                For j = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ti, j) = 1 Then
                        If ch_Teki1_1_C_V2_Val0_0_0_bonbon(ti, j) = 0 Then
                            Dim mtx As New System.Drawing.Drawing2D.Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ti, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j)), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j))))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = mtx
                            g.DrawImage(PicSt4_Fbs0_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val0_0_0_x(ti, j) - 7), CInt(ch_Teki1_1_C_V2_Val0_0_0_y(ti, j) - 20)), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                            g.Dispose()
                            mtx.Dispose()

                            If ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 10 Then
                                ch_Teki1_1_C_V2_Val0_0_0_stf(ti, j) = 0
                            End If
                        End If
                    End If
                Next
            Next

        End If


    End Sub


    ''' <summary>
    ''' Puts every Val1_0_0 entry in rows 0 to 64 and columns 0 to 39 back into an inactive state at
    ''' one shared starting point. Motion and angle are zeroed, and every flag and counter is
    ''' cleared. With active at 0, a drawing pass that checks active skips every entry until
    ''' something sets it to 1 again. The arrays need at least 65 rows of 40 columns for this loop
    ''' to stay in range.
    ''' </summary>
    Public Sub InitTeki1_1_C_V2_Val1_0_0()

        For ti = 0 To 64
            For j = 0 To 39
                ' Every entry starts at the same x, 2550 past B270, and the same y, half of B480
                ' minus 10.
                ch_Teki1_1_C_V2_Val1_0_0_x(ti, j) = B270 + 2550
                ' The "/" operator is floating-point division in Visual Basic, so an odd value of
                ' B480 - 10 gives a half-unit result before it is stored.
                ch_Teki1_1_C_V2_Val1_0_0_y(ti, j) = (B480 - 10) / 2

                ' Zeroing dx, dy and dr together leaves each entry with no movement and an angle
                ' of zero.
                ch_Teki1_1_C_V2_Val1_0_0_dx(ti, j) = 0
                ch_Teki1_1_C_V2_Val1_0_0_dy(ti, j) = 0
                ch_Teki1_1_C_V2_Val1_0_0_dr(ti, j) = 0

                ch_Teki1_1_C_V2_Val1_0_0_drt(ti, j) = 0
                ch_Teki1_1_C_V2_Val1_0_0_acnt(ti, j) = 0

                ' stf, bonbon and bonbon_cnt are cleared together, so no entry keeps a leftover
                ' state from earlier use.
                ch_Teki1_1_C_V2_Val1_0_0_stf(ti, j) = 0
                ch_Teki1_1_C_V2_Val1_0_0_bonbon(ti, j) = 0
                ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(ti, j) = 0
                ch_Teki1_1_C_V2_Val1_0_0_active(ti, j) = 0
            Next
            ' cnt holds one value per row ti, not per entry, so it is reset once after that row's
            ' 40 columns, for 65 resets in all.
            ch_Teki1_1_C_V2_Val1_0_0_cnt(ti) = 0
        Next
    End Sub

End Class
