' Draws one enemy formation's sprites onto a caller-supplied bitmap, and resets the state arrays
' of a second formation. Each enemy lives in a slot (idx, jdx) of shared two-dimensional form
' arrays: position x/y, heading dr in radians, and the flags active, bonbon and stf. The draw
' routine uses m_Back_No to choose a fixed set of idx rows and a sprite image for each row, and
' draws only slots that are active and have bonbon 0. The init routine works on the separate Val2
' arrays, which the draw routine never reads.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

'***************************************
'　   敵バベル挙動 FormDrawProc 処理用
'***************************************

'***************************************
'    敵バベル挙動 FormTimedProc 処理用
'***************************************

Public Sub DrawTeki1_1_BW_V2_Val1_0_0(CanvasWork As Drawing.Bitmap)

    ' Row index into the first array dimension; each stage below scans only certain row ranges, so
    ' active rows outside those ranges are never drawn here.
    Dim idx As Integer
    ' Column index; every row has slots 0 to 39.
    Dim jdx As Integer
    ' Reassigned and disposed for every sprite, so no transform carries over from one sprite to
    ' the next.
    Dim g As System.Drawing.Graphics

    'ベース店Ⅱ章早大編隊 PicSt1_Tfs1_6_Val01
    If (m_Back_No = 1) Then
        ' Stage 1 (m_Back_No = 1), rows 19 to 24. Each block below repeats one pattern per sprite:
        ' rotate about the enemy's position, draw the image centred there, then clear stf if it is
        ' 10. Only the row range, the image and the sprite size change between blocks.
        For idx = 19 To 24
            For jdx = 0 To 39
                ' Slots with active other than 1 are skipped entirely. They are not drawn and
                ' their stf is left as it is.
                If (ch_Teki1_1_BW_V2_Val1_0_0_active(idx, jdx) = 1) Then
                    ' A nonzero bonbon also skips the slot, so the stf clear below runs only for
                    ' sprites that are actually drawn.
                    If (ch_Teki1_1_BW_V2_Val1_0_0_bonbon(idx, jdx) = 0) Then
                        ' A new matrix is created per sprite because RotateAt adds to the matrix's
                        ' existing transform.
                        Dim x0 As New System.Drawing.Drawing2D.Matrix()
                        ' The angle converts dr from radians to degrees, subtracts 90, and rounds
                        ' to whole degrees with CInt. For example, dr = π/2 gives 0°, so the
                        ' sprite is unrotated. dr = π gives 90°, and dr = 0 gives -90°. The pivot
                        ' is the enemy's own (x, y), so rotation does not move the sprite's
                        ' centre.
                        x0.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(idx, jdx) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx))))
                        ' Each call wraps the same CanvasWork bitmap, so all sprites land on one
                        ' image in loop order. Later rows can overlap earlier ones.
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = x0
                        ' The destination rectangle is offset by half the width and half the
                        ' height, so it is centred on (x, y); here that is x-10, y-21 for 20×42.
                        ' The source rectangle has the same size, so the top-left 20×42 of the
                        ' image is copied 1:1 with no scaling.
                        g.DrawImage(PicSt1_Tfs1_6_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 10, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 21), New Size(20, 42)), New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)
                        ' Disposed right after the single draw it was made for. The matrix was
                        ' assigned through the Transform property, so it is disposed separately on
                        ' the next line.
                        g.Dispose()
                        x0.Dispose()
                        ' A value of 10 is reset to 0 once the sprite has been drawn in this pass.
                        ' Any other stf value passes through unchanged.
                        If (ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 10) Then
                            ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 0
                        End If
                    End If
                End If
            Next
        Next
        'ベース店Ⅱ章早大編隊 PicSt1_Tfs1_6_Val00
        For idx = 25 To 27
            ' Rows 25 to 27 use a 14×36 image, centred by offsets 7 and 18.
            For jdx = 0 To 39
                If (ch_Teki1_1_BW_V2_Val1_0_0_active(idx, jdx) = 1) Then
                    If (ch_Teki1_1_BW_V2_Val1_0_0_bonbon(idx, jdx) = 0) Then
                        Dim x0 As New System.Drawing.Drawing2D.Matrix()
                        x0.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(idx, jdx) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = x0
                        g.DrawImage(PicSt1_Tfs1_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 7, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 18), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
                        g.Dispose()
                        x0.Dispose()
                        If (ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 10) Then
                            ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 0
                        End If
                    End If
                End If
            Next
        Next
        'ベース店Ⅱ章早大編隊 PicSt1_Tfs4_2_Val01
        For idx = 42 To 47
            ' Rows 42 to 47 use a 14×40 image at offsets 7 and 20. Rows 28 to 41 are not drawn at
            ' this stage.
            For jdx = 0 To 39
                If (ch_Teki1_1_BW_V2_Val1_0_0_active(idx, jdx) = 1) Then
                    If (ch_Teki1_1_BW_V2_Val1_0_0_bonbon(idx, jdx) = 0) Then
                        Dim x0 As New System.Drawing.Drawing2D.Matrix()
                        x0.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(idx, jdx) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = x0
                        g.DrawImage(PicSt1_Tfs4_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 7, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 20), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                        g.Dispose()
                        x0.Dispose()
                        If (ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 10) Then
                            ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 0
                        End If
                    End If
                End If
            Next
        Next
        'ベース店Ⅱ章早大編隊 PicSt1_Tfs5_0_Val02
        For idx = 48 To 50
            ' Rows 48 to 50 use a 16×42 image at offsets 8 and 21.
            For jdx = 0 To 39
                If (ch_Teki1_1_BW_V2_Val1_0_0_active(idx, jdx) = 1) Then
                    If (ch_Teki1_1_BW_V2_Val1_0_0_bonbon(idx, jdx) = 0) Then
                        Dim x0 As New System.Drawing.Drawing2D.Matrix()
                        x0.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(idx, jdx) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = x0
                        g.DrawImage(PicSt1_Tfs5_0_Val02.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 8, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 21), New Size(16, 42)), New Rectangle(New Point(0, 0), New Size(16, 42)), GraphicsUnit.Pixel)
                        g.Dispose()
                        x0.Dispose()
                        If (ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 10) Then
                            ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 0
                        End If
                    End If
                End If
            Next
        Next
        'ベース店Ⅱ章早大編隊 PicSt1_Fbs0_5_Val00
        For idx = 53 To 56
            ' Rows 53 to 56 use a 12×42 image at offsets 6 and 21. Rows 51 and 52 are skipped.
            For jdx = 0 To 39
                If (ch_Teki1_1_BW_V2_Val1_0_0_active(idx, jdx) = 1) Then
                    If (ch_Teki1_1_BW_V2_Val1_0_0_bonbon(idx, jdx) = 0) Then
                        Dim x0 As New System.Drawing.Drawing2D.Matrix()
                        x0.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(idx, jdx) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = x0
                        g.DrawImage(PicSt1_Fbs0_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 6, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 21), New Size(12, 42)), New Rectangle(New Point(0, 0), New Size(12, 42)), GraphicsUnit.Pixel)
                        g.Dispose()
                        x0.Dispose()
                        If (ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 10) Then
                            ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 0
                        End If
                    End If
                End If
            Next
        Next
    End If
    '--------------------------------
    'ベース店Ⅲ章ﾋﾞｯｸﾊﾞﾝ・バベル編隊
    '--------------------------------
    If (m_Back_No = 2) Then
        ' Stage 2 (m_Back_No = 2) scans rows 0 to 19. Only part of this range gets an image, but
        ' the stf clear still runs for every active slot here that has bonbon 0.
        For idx = 0 To 19
            For jdx = 0 To 39
                If (ch_Teki1_1_BW_V2_Val1_0_0_active(idx, jdx) = 1) Then
                    If (ch_Teki1_1_BW_V2_Val1_0_0_bonbon(idx, jdx) = 0) Then
                        Dim x0 As New System.Drawing.Drawing2D.Matrix()
                        x0.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(idx, jdx) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = x0

                        ' Only rows 5 to 9 and 15 to 19 draw the 18×50 image. In rows 0 to 4 and
                        ' 10 to 14 the rotation and Graphics are set up but nothing is drawn. VB's
                        ' non-short-circuit And/Or gives the same result here, because every
                        ' operand is a plain comparison.
                        If ((idx >= 5 And idx <= 9) Or (idx >= 15 And idx <= 19)) Then
                            g.DrawImage(PicSt2_Hou0_6_Val03.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 9, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 25), New Size(18, 50)), New Rectangle(New Point(0, 0), New Size(18, 50)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        x0.Dispose()
                        If (ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 10) Then
                            ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 0
                        End If
                    End If
                End If
            Next
        Next

        ' Rows 20 to 23 all use one 12×46 image, centred at offsets 6 and 23.
        For idx = 20 To 23
            For jdx = 0 To 39
                If (ch_Teki1_1_BW_V2_Val1_0_0_active(idx, jdx) = 1) Then
                    If (ch_Teki1_1_BW_V2_Val1_0_0_bonbon(idx, jdx) = 0) Then
                        Dim x0 As New System.Drawing.Drawing2D.Matrix()
                        x0.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(idx, jdx) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = x0

                        g.DrawImage(PicSt2_Sfs0_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 6, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 23), New Size(12, 46)), New Rectangle(New Point(0, 0), New Size(12, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        x0.Dispose()

                        If (ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 10) Then
                            ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 0
                        End If
                    End If
                End If
            Next
        Next
        ' Rows 36 to 52 share one loop. The four idx tests below are disjoint and together cover
        ' 36 to 52, so each drawn slot gets exactly one image.
        For idx = 36 To 52
            For jdx = 0 To 39
                If (ch_Teki1_1_BW_V2_Val1_0_0_active(idx, jdx) = 1) Then
                    If (ch_Teki1_1_BW_V2_Val1_0_0_bonbon(idx, jdx) = 0) Then
                        Dim x0 As New System.Drawing.Drawing2D.Matrix()
                        x0.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(idx, jdx) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = x0
                        ' Rows 36 to 38 use a 16×48 image; rows 39 to 42 a 24×44; rows 43 to 47 a
                        ' 14×52; rows 48 to 52 a 20×52. Each is centred on (x, y) by half its
                        ' size.
                        If (idx >= 36 And idx <= 38) Then
                            g.DrawImage(PicSt2_Sfs1_5_Val02.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 8, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 24), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
                        End If
                        If (idx >= 39 And idx <= 42) Then
                            g.DrawImage(PicSt2_Sfs2_5_Val02.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 12, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 22), New Size(24, 44)), New Rectangle(New Point(0, 0), New Size(24, 44)), GraphicsUnit.Pixel)
                        End If
                        If (idx >= 43 And idx <= 47) Then
                            g.DrawImage(PicSt2_Sfs3_11_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 7, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 26), New Size(14, 52)), New Rectangle(New Point(0, 0), New Size(14, 52)), GraphicsUnit.Pixel)
                        End If
                        If (idx >= 48 And idx <= 52) Then
                            g.DrawImage(PicSt2_Sfs4_11_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 10, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 26), New Size(20, 52)), New Rectangle(New Point(0, 0), New Size(20, 52)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        x0.Dispose()
                        If (ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 10) Then
                            ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 0
                        End If
                    End If
                End If
            Next
        Next

        ' Rows 55 and 56 draw different images: 16×44 for row 55 and 14×44 for row 56. Row 54 is
        ' not drawn at this stage.
        For idx = 55 To 56
            For jdx = 0 To 39
                If (ch_Teki1_1_BW_V2_Val1_0_0_active(idx, jdx) = 1) Then
                    If (ch_Teki1_1_BW_V2_Val1_0_0_bonbon(idx, jdx) = 0) Then
                        Dim x0 As New System.Drawing.Drawing2D.Matrix()
                        x0.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(idx, jdx) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = x0
                        If (idx = 55) Then
                            g.DrawImage(PicSt2_Mbs0_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 8, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 22), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                        End If
                        If (idx = 56) Then
                            g.DrawImage(PicSt2_Fbs2_12_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 7, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 22), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        x0.Dispose()

                        If (ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 10) Then
                            ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 0
                        End If
                    End If
                End If
            Next
        Next
    End If
    '--------------------------------
    '   ベース店Ⅲ章ﾋﾞｯｸﾊﾞﾝ・バベル編隊
    '--------------------------------
    If (m_Back_No = 3) Then

        'ベース店Ⅲ章ﾋﾞｯｸﾊﾞﾝ・バベル編隊 PicSt3_Sfs3_6_Val01
        For idx = 43 To 47
            ' Stage 3 (m_Back_No = 3) draws only rows 43 to 47, with a 20×48 image, and row 56.
            ' Every other active row is ignored.
            For jdx = 0 To 39
                If (ch_Teki1_1_BW_V2_Val1_0_0_active(idx, jdx) = 1) Then
                    If (ch_Teki1_1_BW_V2_Val1_0_0_bonbon(idx, jdx) = 0) Then
                        Dim x0 As New System.Drawing.Drawing2D.Matrix()
                        x0.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(idx, jdx) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = x0
                        g.DrawImage(PicSt3_Sfs3_6_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 10, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 24), New Size(20, 48)), New Rectangle(New Point(0, 0), New Size(20, 48)), GraphicsUnit.Pixel)
                        g.Dispose()
                        x0.Dispose()

                        If (ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 10) Then
                            ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 0
                        End If
                    End If
                End If
            Next
        Next

        'ベース店Ⅲ章ﾋﾞｯｸﾊﾞﾝ・バベル編隊 PicSt3_Fbs0_16_Val00
        For idx = 56 To 56
            ' A single-row loop (56 To 56) keeps the same shape as the other blocks; it draws a
            ' 22×50 image at offsets 11 and 25.
            For jdx = 0 To 39
                If (ch_Teki1_1_BW_V2_Val1_0_0_active(idx, jdx) = 1) Then
                    If (ch_Teki1_1_BW_V2_Val1_0_0_bonbon(idx, jdx) = 0) Then
                        Dim x0 As New System.Drawing.Drawing2D.Matrix()
                        x0.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(idx, jdx) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = x0
                        g.DrawImage(PicSt3_Fbs0_16_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 11, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 25), New Size(22, 50)), New Rectangle(New Point(0, 0), New Size(22, 50)), GraphicsUnit.Pixel)
                        g.Dispose()
                        x0.Dispose()
                        If (ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 10) Then
                            ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 0
                        End If
                    End If
                End If
            Next
        Next
    End If
    'ベース店Ⅳ章トウキョウカイモン PicSt4_Fbs0_17_Val00
    If (m_Back_No = 4) Then
        ' Stage 4 draws only row 56, with a 20×50 image. If m_Back_No is not 1 to 4, no block
        ' matches and the method draws nothing and changes no stf values.
        For idx = 56 To 56
            For jdx = 0 To 39
                If (ch_Teki1_1_BW_V2_Val1_0_0_active(idx, jdx) = 1) Then
                    If (ch_Teki1_1_BW_V2_Val1_0_0_bonbon(idx, jdx) = 0) Then
                        Dim x0 As New System.Drawing.Drawing2D.Matrix()
                        x0.RotateAt(CInt(-90 + ch_Teki1_1_BW_V2_Val1_0_0_dr(idx, jdx) * 180 / Math.PI), New System.Drawing.Point(CInt(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx)), CInt(ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx))))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = x0
                        g.DrawImage(PicSt4_Fbs0_17_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(idx, jdx) - 10, ch_Teki1_1_BW_V2_Val1_0_0_y(idx, jdx) - 25), New Size(20, 50)), New Rectangle(New Point(0, 0), New Size(20, 50)), GraphicsUnit.Pixel)
                        g.Dispose()
                        x0.Dispose()
                        If (ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 10) Then
                            ch_Teki1_1_BW_V2_Val1_0_0_stf(idx, jdx) = 0
                        End If
                    End If
                End If
            Next
        Next

    End If

End Sub

''' <summary>
''' Sets every slot of the Val2 formation (rows 0 to 64, slots 0 to 39) back to an inactive starting
''' state. It also clears each row's counter, so later code starts from zeroed motion and flags.
''' </summary>
Public Sub InitTeki1_1_BW_V2_Val2_0_0()

    Dim idx As Integer
    Dim jdx As Integer

    ' The row range here runs to 64, wider than any row the draw routine above scans. All 65 × 40
    ' slots are reset.
    For idx = 0 To 64
        For jdx = 0 To 39
            ' Every slot is parked at the same x, 2550 (1275 × 2) past B270, so all inactive
            ' enemies share one position.
            ch_Teki1_1_BW_V2_Val2_0_0_x(idx, jdx) = B270 + 1275 * 2
            ' VB's / is floating-point division. If B480 - 10 is odd, the result has a .5 part,
            ' and how it is stored depends on the element type of the y array.
            ch_Teki1_1_BW_V2_Val2_0_0_y(idx, jdx) = (B480 - 10) / 2
            ch_Teki1_1_BW_V2_Val2_0_0_dx(idx, jdx) = 0
            ch_Teki1_1_BW_V2_Val2_0_0_dy(idx, jdx) = 0
            ' The heading is reset to 0.0 radians. With the draw formula above, that would mean a
            ' -90° rotation if the slot were drawn.
            ch_Teki1_1_BW_V2_Val2_0_0_dr(idx, jdx) = 0.0#
            ch_Teki1_1_BW_V2_Val2_0_0_drt(idx, jdx) = 0
            ch_Teki1_1_BW_V2_Val2_0_0_acnt(idx, jdx) = 0
            ch_Teki1_1_BW_V2_Val2_0_0_stf(idx, jdx) = 0
            ' bonbon and its counter are both zeroed. A slot with nonzero bonbon would be skipped
            ' by a draw routine using the pattern above.
            ch_Teki1_1_BW_V2_Val2_0_0_bonbon(idx, jdx) = 0
            ch_Teki1_1_BW_V2_Val2_0_0_bonbon_cnt(idx, jdx) = 0
            ' Clearing active last in the slot still leaves every slot inactive when the loops
            ' finish. Nothing reads these arrays between the assignments.
            ch_Teki1_1_BW_V2_Val2_0_0_active(idx, jdx) = 0
        Next
        ' The per-row counter is cleared once per row, after all 40 slots of that row have been
        ' reset.
        ch_Teki1_1_BW_V2_Val2_0_0_cnt(idx) = 0
    Next

End Sub

End Class
