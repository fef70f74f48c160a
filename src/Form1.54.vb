' Paints the mid-boss parts held in the shared ch_Teki1_1_BW_V2_Val0_0_0 arrays onto a bitmap the
' caller supplies, choosing which rows of that grid to draw from m_Back_No. The grid is indexed by
' part row i and slot j, and each slot carries an active flag, a bonbon flag, a position x and y,
' an angle dr and a stf counter. A slot with active 1 and bonbon 0 is drawn centred on (x, y) and
' rotated about that point, and each band of rows maps to one fixed PictureBox image. Drawing also
' writes back to shared state: a qualifying slot whose stf is 10 is set to 0, so code that sets
' stf to 10 sees it cleared after this pass. Bands and slots run in ascending order, so later rows
' paint over earlier ones where they overlap.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws each mid-boss part for the current background straight onto CanvasWork. Only
    ''' m_Back_No 1 to 4 draw anything. Any other value leaves the bitmap and every counter
    ''' untouched. The part arrays are read at (i, j) with i up to 56 and j up to 39, so they need
    ''' at least 57 by 40 elements or the loops throw IndexOutOfRangeException. Graphics.FromImage
    ''' throws if CanvasWork has an indexed pixel format.
    ''' </summary>
    Sub DrawTeki1_1_BW_V2_Val0_0_0(ByVal CanvasWork As Bitmap)

        '---------------- 背景１の場合 -----------------------
        If m_Back_No = 1 Then

#Region "中ボス ムシＢ１"

            ' Background 1 draws only rows 15 to 27 and 38 to 56, split into seven bands with one
            ' image each. Rows 0 to 14 and 28 to 37 are neither drawn nor have their stf reset
            ' here. Because the bands run in ascending order, a part in a later band covers any
            ' earlier part it overlaps on the bitmap.
            For i As Integer = 15 To 18
                ' All 40 slots of each row are scanned on every call. No count limits j, so an
                ' unused slot is passed over only through its active flag.
                For j As Integer = 0 To 39

                    ' Only active exactly 1 qualifies. Any other value skips the slot completely,
                    ' including the stf reset further down.
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        ' A slot whose bonbon is nonzero is not drawn and keeps its stf value,
                        ' even 10, until a call finds its bonbon back at 0.
                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            ' The destination rectangle has the source size and is shifted by half
                            ' its width and height, so the 8x30 image is centred on (x, y), the
                            ' point RotateAt pivots on. With x = 100.6 and y = 50.2 it becomes
                            ' Rectangle(97, 35, 8, 30) around pivot (101, 50). The angle above is
                            ' dr turned from radians to degrees, minus 90, then rounded to a whole
                            ' degree by CInt. dr = pi/2 gives 0 and the image appears as stored,
                            ' dr = 0 gives -90, and dr = 1.0 gives -32.70, which rounds to -33.
                            myGraphics.DrawImage(PicSzak1_0_Val02.Image,
                                                  New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 4), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 15)), New Size(8, 30)),
                                                  New Rectangle(New Point(0, 0), New Size(8, 30)), GraphicsUnit.Pixel)
                            ' A fresh Graphics is made for each part, so one part's transform
                            ' never carries over into the next, and each rotation does not depend
                            ' on drawing order. If DrawImage throws, for example because the
                            ' PictureBox holds no Image, control leaves the loops before these
                            ' Dispose calls run.
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            ' This check is reached only for slots that passed both flag tests,
                            ' and only the value 10 is cleared. stf 10 becomes 0, while 9 or 11
                            ' stays as it is.
                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

            ' Rows 19 to 24 use a 16x38 image. The offsets 8 and 19 are half its size, which keeps
            ' each part centred on its pivot.
            For i As Integer = 19 To 24
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            ' The source rectangle starts at (0, 0) with the same size as the
                            ' destination, so the image's top-left 16x38 pixels are copied without
                            ' scaling.
                            myGraphics.DrawImage(PicSt1_Tfs1_0_Val00.Image,
                                                  New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 19)), New Size(16, 38)),
                                                  New Rectangle(New Point(0, 0), New Size(16, 38)), GraphicsUnit.Pixel)
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

            ' Rows 25 to 27 use an 18x42 image with offsets 9 and 21. If the size changes without
            ' halving the offsets to match, the part moves off its pivot and swings around it as
            ' dr changes.
            For i As Integer = 25 To 27
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            myGraphics.DrawImage(PicSt1_Tfs1_5_Val00.Image,
                                                  New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 9), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 21)), New Size(18, 42)),
                                                  New Rectangle(New Point(0, 0), New Size(18, 42)), GraphicsUnit.Pixel)
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

            ' Rows 28 to 37 are skipped in this background. Drawing resumes at row 38 with a 14x40
            ' image offset by 7 and 20.
            For i As Integer = 38 To 41
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            myGraphics.DrawImage(PicSt1_Tfs0_2_Val02.Image,
                                                  New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 7), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 20)), New Size(14, 40)),
                                                  New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

            ' Rows 42 to 47 follow straight on from 38 to 41, so rows 38 to 56 form one unbroken
            ' run drawn band by band.
            For i As Integer = 42 To 47
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            ' The 14x38 image here is the same height as the one for rows 19 to 24
                            ' but 2 pixels narrower, so its x offset is 7 rather than 8.
                            myGraphics.DrawImage(PicSt1_Tfs4_2_Val00.Image,
                                                  New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 7), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 19)), New Size(14, 38)),
                                                  New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

            ' Rows 48 to 50 use a 14x36 image, centred with offsets 7 and 18.
            For i As Integer = 48 To 50
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            myGraphics.DrawImage(PicSt1_Tfs5_0_Val01.Image,
                                                  New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 7), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 18)), New Size(14, 36)),
                                                  New Rectangle(New Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

            '低速　反射フクロウ
            For i As Integer = 51 To 56
                ' The last band of background 1, rows 51 to 56, is drawn after all others, so
                ' these parts sit on top of every earlier band.
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            ' At 32 pixels, this image is the widest in background 1. The offsets
                            ' of 16 and 21 keep it centred, so a part at (200, 120) fills
                            ' Rectangle(184, 99, 32, 42).
                            myGraphics.DrawImage(PicSt1_Fbs0_2_Val00.Image,
                                                  New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 16), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 21)), New Size(32, 42)),
                                                  New Rectangle(New Point(0, 0), New Size(32, 42)), GraphicsUnit.Pixel)
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

#End Region

            '---------------- 背景２の場合 -----------------------
        ElseIf m_Back_No = 2 Then


#Region "中ボス ムカデＢ１"

            ' Background 2 scans rows 0 to 19 in one loop, but the test inside draws only rows 5
            ' to 9 and 15 to 19.
            For i As Integer = 0 To 19
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            ' Rows 0 to 4 and 10 to 14 fail this test. They still go through the
                            ' matrix and Graphics setup and the stf reset below, but put no pixels
                            ' on the bitmap. And and Or evaluate every operand here, which changes
                            ' nothing because each operand is a plain comparison.
                            If (i >= 5 And i <= 9) Or (i >= 15 And i <= 19) Then
                                myGraphics.DrawImage(PicSt2_Hou0_6_Val02.Image,
                                                      New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 26)), New Size(16, 52)),
                                                      New Rectangle(New Point(0, 0), New Size(16, 52)), GraphicsUnit.Pixel)
                            End If
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            ' This runs for every qualifying row from 0 to 19, drawn or not. For
                            ' example, row 2 with stf 10 is set to 0 even though nothing appears
                            ' for it.
                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

            ' Rows 20 to 23 use a 14x48 image, centred with offsets 7 and 24.
            For i As Integer = 20 To 23
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            ' Whole-degree rotation with an integer pivot means parts with nearly
                            ' equal dr or x and y can land on the same pixels. For example, dr
                            ' values of 1.000 and 1.005 both give -33 degrees.
                            myGraphics.DrawImage(PicSt2_Sfs0_4_Val00.Image,
                                                  New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 7), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 24)), New Size(14, 48)),
                                                  New Rectangle(New Point(0, 0), New Size(14, 48)), GraphicsUnit.Pixel)
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

            ' Rows 24 to 29 use the narrow 8x40 image, offset 4 across and 20 down.
            For i As Integer = 24 To 29
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            myGraphics.DrawImage(PicSzak2_0_Val02.Image,
                                                  New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 4), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 20)), New Size(8, 40)),
                                                  New Rectangle(New Point(0, 0), New Size(8, 40)), GraphicsUnit.Pixel)
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

            ' Rows 30 to 35 are skipped in background 2. Rows 36 to 52 share one loop and choose
            ' their image by sub-range below. The four sub-ranges cover each row from 36 to 52
            ' exactly once, so every qualifying slot draws one image.
            For i As Integer = 36 To 52
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            ' Rows 36 to 38 use the tallest image in this method, 14x56, offset by
                            ' 7 and 28.
                            If i >= 36 And i <= 38 Then
                                myGraphics.DrawImage(PicSt2_Sfs1_4_Val00.Image,
                                                      New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 7), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 28)), New Size(14, 56)),
                                                      New Rectangle(New Point(0, 0), New Size(14, 56)), GraphicsUnit.Pixel)
                            End If
                            ' Rows 39 to 42 use a 16x46 image offset by 8 and 23. These tests are
                            ' separate Ifs, not ElseIf, so overlapping ranges would draw two
                            ' images for one slot.
                            If i >= 39 And i <= 42 Then
                                myGraphics.DrawImage(PicSt2_Sfs2_4_Val00.Image,
                                                      New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 23)), New Size(16, 46)),
                                                      New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                            End If
                            ' Rows 43 to 47 use a 14x48 image offset by 7 and 24.
                            If i >= 43 And i <= 47 Then
                                myGraphics.DrawImage(PicSt2_Sfs3_4_Val00.Image,
                                                      New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 7), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 24)), New Size(14, 48)),
                                                      New Rectangle(New Point(0, 0), New Size(14, 48)), GraphicsUnit.Pixel)
                            End If
                            ' Rows 48 to 52 use an 18x50 image offset by 9 and 25.
                            If i >= 48 And i <= 52 Then
                                myGraphics.DrawImage(PicSt2_Sfs4_4_Val00.Image,
                                                      New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 9), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 25)), New Size(18, 50)),
                                                      New Rectangle(New Point(0, 0), New Size(18, 50)), GraphicsUnit.Pixel)
                            End If
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

            ' Rows 53 and 54 are skipped. Rows 55 and 56 each get their own image through the If
            ' and ElseIf below, and no other value of i can reach it.
            For i As Integer = 55 To 56
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            ' Row 55 draws a 14x48 image offset by 7 and 24. Row 56 draws a 16x44
                            ' image offset by 8 and 22, so its part sits above all other
                            ' background 2 parts.
                            If i = 55 Then
                                myGraphics.DrawImage(PicSt2_Mbs0_1_Val00.Image,
                                                      New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 7), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 24)), New Size(14, 48)),
                                                      New Rectangle(New Point(0, 0), New Size(14, 48)), GraphicsUnit.Pixel)
                            ElseIf i = 56 Then
                                myGraphics.DrawImage(PicSt2_Fbs2_5_Val02.Image,
                                                      New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 22)), New Size(16, 44)),
                                                      New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                            End If
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

#End Region

            '---------------- 背景３の場合 -----------------------
        ElseIf m_Back_No = 3 Then


#Region "中ボス 甲虫Ｂ １"

            ' Background 3 draws rows 20 to 32, 39 to 47 and 56. Rows 0 to 19, 33 to 38 and 48 to
            ' 55 are neither drawn nor have stf reset.
            For i As Integer = 20 To 32
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            ' Rows 20 to 29 use a 20x34 image offset by 10 and 17. This is the
                            ' only image here that is closer to square than tall.
                            If i >= 20 And i <= 29 Then
                                myGraphics.DrawImage(PicSzak3_0_Val03.Image,
                                                      New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 10), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 17)), New Size(20, 34)),
                                                      New Rectangle(New Point(0, 0), New Size(20, 34)), GraphicsUnit.Pixel)
                            End If
                            ' Rows 30 to 32 use a 14x40 image. With the range above, this covers
                            ' the whole loop from 20 to 32, so no qualifying row in it goes
                            ' undrawn.
                            If i >= 30 And i <= 32 Then
                                myGraphics.DrawImage(PicSt3_Sfs0_1_Val02.Image,
                                                      New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 7), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 20)), New Size(14, 40)),
                                                      New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                            End If
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

            ' Rows 39 to 47 split into two images by the tests below, which together cover every
            ' row in the loop.
            For i As Integer = 39 To 47
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            ' Rows 39 to 42 use an 18x44 image offset by 9 and 22.
                            If i >= 39 And i <= 42 Then
                                myGraphics.DrawImage(PicSt3_Sfs2_4_Val00.Image,
                                                      New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 9), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 22)), New Size(18, 44)),
                                                      New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                            End If
                            ' Rows 43 to 47 use a 20x50 image offset by 10 and 25.
                            If i >= 43 And i <= 47 Then
                                myGraphics.DrawImage(PicSt3_Sfs3_9_Val00.Image,
                                                      New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 10), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 25)), New Size(20, 50)),
                                                      New Rectangle(New Point(0, 0), New Size(20, 50)), GraphicsUnit.Pixel)
                            End If
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

            ' A loop from 56 To 56 runs once, with i = 56. It keeps the same shape as the other
            ' bands, so covering more rows only needs its bounds changed.
            For i As Integer = 56 To 56
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            ' Row 56 uses a 20x46 image offset by 10 and 23. It is drawn last, so
                            ' it covers all other background 3 parts.
                            myGraphics.DrawImage(PicSt3_Fbs0_15_Val01.Image,
                                                  New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 10), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 23)), New Size(20, 46)),
                                                  New Rectangle(New Point(0, 0), New Size(20, 46)), GraphicsUnit.Pixel)
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

#End Region

            '---------------- 背景４の場合 -----------------------
        ElseIf m_Back_No = 4 Then


#Region "中ボス 甲虫Ｂ ２"

            ' Background 4 draws only row 56. Every other row's slots are ignored, and their stf
            ' values stay as they are, 10 included.
            For i As Integer = 56 To 56
                For j As Integer = 0 To 39

                    If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        If ch_Teki1_1_BW_V2_Val0_0_0_bonbon(i, j) = 0 Then

                            'Matrix オブジェクトの生成
                            Dim myMatrix As New System.Drawing.Drawing2D.Matrix()

                            '（Rotate() は角度、System.Drawing.Point は中心座標)
                            myMatrix.RotateAt(CInt((-90) + (ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) * 180 / Math.PI)), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j))))

                            'ビットマップから Graphics オブジェクトの生成
                            Dim myGraphics As Graphics = Graphics.FromImage(CanvasWork)
                            'Transform プロパティに Matrix オブジェクトを設定
                            myGraphics.Transform = myMatrix

                            ' The 22x52 image is offset by 11 and 26. For a part at (150.5, 80)
                            ' with dr = pi, the pivot is (150, 80) after CInt's
                            ' round-half-to-even, and the angle is -90 + 180 = 90 degrees.
                            myGraphics.DrawImage(PicSt4_Fbs0_6_Val01.Image,
                                                  New Rectangle(New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) - 11), CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) - 26)), New Size(22, 52)),
                                                  New Rectangle(New Point(0, 0), New Size(22, 52)), GraphicsUnit.Pixel)
                            myGraphics.Dispose()
                            myMatrix.Dispose()

                            ' This is the only stf write in background 4, so it is the only path
                            ' by which row 56's counter goes from 10 back to 0 here.
                            If ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 10 Then
                                ch_Teki1_1_BW_V2_Val0_0_0_stf(i, j) = 0
                            End If


                        End If

                    End If

                Next
            Next

#End Region

        End If

    End Sub

End Class
