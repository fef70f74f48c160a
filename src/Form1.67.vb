' Draws the game's on-screen overlays and intro screens onto a caller-supplied Bitmap and starts
' background music, all driven by the shared frame counter m_GameTime together with m_Back_No and
' m_Jiki_No. Negative times run the title sequence, which ends by setting m_GameTime to 1. Frames
' 1 to 200 show the selection artwork with a spinning text banner. From frame 201, when m_Back_No
' is 1 to 5, the score columns and m_Jiki_Suu icons are drawn and the matching BGM starts. Most
' drawing routines open their own Graphics on the bitmap and act only inside their frame window,
' so later calls overlay earlier ones.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one 16x16 icon per unit of m_Jiki_Suu in a row at y 41, plus a coloured label, but
    ''' only when the gauge flag is 1, m_Back_No is 1 to 5 and the frame is 201 or later.
    ''' </summary>
    Public Sub DisplayJikiSuu1_1_1(CanvasWork As Bitmap)
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)

        If m_Jiki_Suu_Gage_On = 1 Then                                      '【自機数表示】【ゲージ】【ＯＮ】

            If m_Back_No >= 1 And m_Back_No <= 5 Then

                If m_GameTime >= 201 Then

                    ' Counts from 7 to 200 are left entirely to Display_Ptn_JikiSuu1_1_1, and no
                    ' label is drawn for them below; counts above 200 or below 0 draw nothing
                    ' here.
                    If m_Jiki_Suu >= 7 And m_Jiki_Suu <= 200 Then
                        Display_Ptn_JikiSuu1_1_1(CanvasWork)

                    End If

                    ' Each count branch draws icons at x 100, 120, 140 and so on plus WG, 20
                    ' pixels apart, so a count of n fills slots 1 to n; six icons end at x 200 +
                    ' WG.
                    If m_Jiki_Suu = 6 Then

                        Dim gJ As Graphics = Graphics.FromImage(CanvasWork)
                        ' The source rectangle picks the icon column from m_Jiki_No: for m_Jiki_No
                        ' 3 it starts at x 16 * (3 - 1) = 32 in PicJikiSuu123.
                        gJ.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(100 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gK As Graphics = Graphics.FromImage(CanvasWork)
                        gK.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(120 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gL As Graphics = Graphics.FromImage(CanvasWork)
                        gL.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(140 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gM As Graphics = Graphics.FromImage(CanvasWork)
                        gM.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(160 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gN As Graphics = Graphics.FromImage(CanvasWork)
                        gN.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(180 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gP As Graphics = Graphics.FromImage(CanvasWork)
                        gP.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(200 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        ' The per-icon Graphics objects are released only after every icon in the
                        ' branch has been drawn.
                        gJ.Dispose()
                        gK.Dispose()
                        gL.Dispose()
                        gM.Dispose()
                        gN.Dispose()
                        gP.Dispose()


                    End If
                    If m_Jiki_Suu = 5 Then

                        Dim gJ As Graphics = Graphics.FromImage(CanvasWork)
                        gJ.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(100 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gK As Graphics = Graphics.FromImage(CanvasWork)
                        gK.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(120 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gL As Graphics = Graphics.FromImage(CanvasWork)
                        gL.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(140 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gM As Graphics = Graphics.FromImage(CanvasWork)
                        gM.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(160 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gN As Graphics = Graphics.FromImage(CanvasWork)
                        gN.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(180 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        gJ.Dispose()
                        gK.Dispose()
                        gL.Dispose()
                        gM.Dispose()
                        gN.Dispose()

                    End If
                    If m_Jiki_Suu = 4 Then

                        Dim gJ As Graphics = Graphics.FromImage(CanvasWork)
                        gJ.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(100 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gK As Graphics = Graphics.FromImage(CanvasWork)
                        gK.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(120 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gL As Graphics = Graphics.FromImage(CanvasWork)
                        gL.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(140 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gM As Graphics = Graphics.FromImage(CanvasWork)
                        gM.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(160 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        gJ.Dispose()
                        gK.Dispose()
                        gL.Dispose()
                        gM.Dispose()

                    End If
                    If m_Jiki_Suu = 3 Then

                        Dim gJ As Graphics = Graphics.FromImage(CanvasWork)
                        gJ.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(100 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gK As Graphics = Graphics.FromImage(CanvasWork)
                        gK.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(120 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gL As Graphics = Graphics.FromImage(CanvasWork)
                        gL.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(140 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        gJ.Dispose()
                        gK.Dispose()
                        gL.Dispose()

                    End If
                    If m_Jiki_Suu = 2 Then

                        Dim gJ As Graphics = Graphics.FromImage(CanvasWork)
                        gJ.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(100 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)

                        Dim gK As Graphics = Graphics.FromImage(CanvasWork)
                        gK.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(120 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        gJ.Dispose()
                        gK.Dispose()

                    End If
                    ' A count of exactly 0 draws no icons but still passes the label range check
                    ' below.
                    If m_Jiki_Suu = 1 Then
                        Dim gJ As Graphics = Graphics.FromImage(CanvasWork)
                        gJ.DrawImage(PicJikiSuu123.Image, New Rectangle(New Point(100 + WG, 41), New Size(16, 16)), _
                            New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        gJ.Dispose()

                    End If
                    ' Label colour follows m_Jiki_No: 1 yellow, 2 orange-red, 3 cyan. Any other
                    ' m_Jiki_No draws no label.
                    If m_Jiki_No = 1 Then
                        Dim gJ_Font1 As New System.Drawing.Font("Geneva", 6, FontStyle.Bold)
                        Dim gJ_brs1 As New SolidBrush(Color.Yellow)
                        Dim gJ_P1 As New Point(52 + WG, 41)
                        ' The label is drawn only for counts 0 to 6, which keeps it out of the 7
                        ' to 200 range passed to Display_Ptn_JikiSuu1_1_1.
                        If m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6 Then
                            gCanvas.DrawString("JIKI SUU : ", gJ_Font1, gJ_brs1, gJ_P1)
                        End If
                        gJ_Font1.Dispose()
                        gJ_brs1.Dispose()
                    End If
                    If m_Jiki_No = 2 Then
                        Dim gJ_Font1 As New System.Drawing.Font("Geneva", 6, FontStyle.Bold)
                        Dim gJ_brs1 As New SolidBrush(Color.OrangeRed)
                        Dim gJ_P1 As New Point(52 + WG, 41)
                        If m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6 Then
                            gCanvas.DrawString("JIKI SUU : ", gJ_Font1, gJ_brs1, gJ_P1)
                        End If
                        gJ_Font1.Dispose()
                        gJ_brs1.Dispose()
                    End If
                    If m_Jiki_No = 3 Then
                        Dim gJ_Font1 As New System.Drawing.Font("Geneva", 6, FontStyle.Bold)
                        Dim gJ_brs1 As New SolidBrush(Color.Cyan)
                        Dim gJ_P1 As New Point(52 + WG, 41)
                        If m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6 Then
                            gCanvas.DrawString("JIKI SUU : ", gJ_Font1, gJ_brs1, gJ_P1)
                        End If
                        gJ_Font1.Dispose()
                        gJ_brs1.Dispose()
                    End If


                End If
            End If
        End If

        End Using
    End Sub

    ''' <summary>
    ''' Draws score and high score for three players side by side under the same m_Back_No 1 to 5
    ''' and frame 201 or later gates as the icon row. Each player has a column 200 pixels wide, with
    ''' score on row y 13 and high score on row y 22.
    ''' </summary>
    Public Sub DisplayScore1_1_1(CanvasWork As Bitmap)
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)
        '【スコア】

        If m_Score_On = 1 Then

            If m_Back_No >= 1 And m_Back_No <= 5 Then

                If m_GameTime >= 201 Then

                    ' The 1P column sits at x 52 + WG, the same left edge as the icon label.
                    Dim gSc1_brs1 As New SolidBrush(Color.Yellow)
                    Dim gSc1_Font1 As New System.Drawing.Font("Geneva", 6, FontStyle.Bold)
                    Dim gSc1_P1 As New Point(52 + WG, 13)
                    ' Str reserves a leading sign position, so a non-negative score is printed
                    ' with an extra space after the colon.
                    gCanvas.DrawString("1P SCORE : " + Str(m_Score_p1), gSc1_Font1, gSc1_brs1, gSc1_P1)
                    Dim gSc2_brs1 As New SolidBrush(Color.Yellow)
                    Dim gSc2_P1 As New Point(52 + WG, 22)
                    gCanvas.DrawString("1P HISCORE : " + Str(m_HiScore_p1), gSc1_Font1, gSc2_brs1, gSc2_P1)


                    ' The 2P column is shifted 200 pixels right of 1P and drawn in orange-red to
                    ' match that player's label colour.
                    Dim gSc3_brs1 As New SolidBrush(Color.OrangeRed)
                    Dim gSc3_Font1 As New Font("Geneva", 6, FontStyle.Bold)
                    Dim gSc3_P1 As New Point(52 + WG + 200, 13)
                    gCanvas.DrawString("2P SCORE : " + Str(m_Score_p2), gSc3_Font1, gSc3_brs1, gSc3_P1)
                    Dim gSc4_brs1 As New SolidBrush(Color.OrangeRed)
                    Dim gSc4_P1 As New Point(52 + WG + 200, 22)
                    gCanvas.DrawString("2P HISCORE : " + Str(m_HiScore_p2), gSc3_Font1, gSc4_brs1, gSc4_P1)


                    ' The 3P column is shifted 400 pixels right and drawn in cyan.
                    Dim gSc5_brs1 As New SolidBrush(Color.Cyan)
                    Dim gSc5_Font1 As New Font("Geneva", 6, FontStyle.Bold)
                    Dim gSc5_P1 As New Point(52 + WG + 400, 13)
                    gCanvas.DrawString("3P SCORE : " + Str(m_Score_p3), gSc5_Font1, gSc5_brs1, gSc5_P1)
                    Dim gSc6_brs1 As New SolidBrush(Color.Cyan)
                    Dim gSc6_P1 As New Point(52 + WG + 400, 22)
                    gCanvas.DrawString("3P HISCORE : " + Str(m_HiScore_p3), gSc5_Font1, gSc6_brs1, gSc6_P1)
                    ' The fonts are disposed only after all six strings are drawn, because each
                    ' high-score row reuses the font created for the score row above it.
                    gSc1_brs1.Dispose()
                    gSc1_Font1.Dispose()
                    gSc2_brs1.Dispose()
                    gSc3_brs1.Dispose()
                    gSc3_Font1.Dispose()
                    gSc4_brs1.Dispose()
                    gSc5_brs1.Dispose()
                    gSc5_Font1.Dispose()
                    gSc6_brs1.Dispose()

                End If
            End If
        End If

        End Using
    End Sub

    ''' <summary>
    ''' Shows the selection screen during frames 1 to 200, the window that follows the title
    ''' sequence's reset of m_GameTime to 1.
    ''' </summary>
    Public Sub DisplayJikiSelect1_1_1(CanvasWork As Bitmap)
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)
        '【ＯＮ表示】【全てに使　”自機選択”】

        If m_GameTime >= 1 And m_GameTime <= 200 Then

            ' One full artwork per m_Jiki_No value 1 to 3, drawn at x WG with size B270 by B480;
            ' any other value draws none.
            If m_Jiki_No = 1 Then
                gCanvas.DrawImage(PicJikiSelect01.Image, WG, 0, B270, B480)
            End If
            If m_Jiki_No = 2 Then
                gCanvas.DrawImage(PicJikiSelect02.Image, WG, 0, B270, B480)
            End If
            If m_Jiki_No = 3 Then
                gCanvas.DrawImage(PicJikiSelect03.Image, WG, 0, B270, B480)
            End If

            ' Draws the banner 110 pixels lower with Suu200 = 1, so its spin-in runs over frames 2
            ' to 37 and its still phase over frames 38 to 164.
            Draw_Text_2dCg1_1_2(CanvasWork, PicText_GoodLuck_1_1.Image, 110, 1)

        End If
        End Using
    End Sub

    ''' <summary>
    ''' Animates a text image in three phases relative to offset Suu200: spin in and grow over 36
    ''' frames, hold still for 127 frames, then spin back the other way and shrink over 37 frames.
    ''' </summary>
    Public Sub Draw_Text_2dCg1_1_1(CanvasWork As Bitmap, ImageCg As Image, Suu200 As Integer)
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)
        '【文字画像】【２Ｄ】ＣＧ（旋回有り）

        If m_GameTime >= 1 + Suu200 And m_GameTime <= 36 + Suu200 Then

            ' A separate Graphics carries the rotation so the transform does not touch gCanvas;
            ' the Graphics and the Matrix are both disposed after the single draw.
            Dim gJ As Graphics
            Dim gJMat As New Drawing2D.Matrix

            ' With t = m_GameTime - (1 + Suu200), the image turns 10 * t degrees about (320 + WG,
            ' 360) and grows from that centre. At t = 10 it turns 100 degrees and is 66 by 22 at x
            ' 320 + WG - 33, y 349. At t = 35 it is 231 by 77, close to the still size.
            gJMat.RotateAt(10 * (m_GameTime - (1 + Suu200)), New Point(320 + WG, 360))
            gJ = Graphics.FromImage(CanvasWork)
            gJ.Transform = gJMat
            gJ.DrawImage(ImageCg, CSng(320 + WG - 3.3 * (m_GameTime - (1 + Suu200))), CSng(360 - 1.1 * (m_GameTime - (1 + Suu200))), CSng(6.6 * (m_GameTime - (1 + Suu200))), CSng(2.2 * (m_GameTime - (1 + Suu200))))
            gJ.Dispose()
            gJMat.Dispose()

        End If

        ' The still phase draws the image unrotated at 240 by 80, with its top-left corner at (200
        ' + WG, 320), so it is centred on the spin point.
        If m_GameTime >= 37 + Suu200 And m_GameTime <= 163 + Suu200 Then
            gCanvas.DrawImage(ImageCg, 200 + WG, 320, 240, 80)
        End If

        ' The exit runs the entry in reverse with t = m_GameTime - (164 + Suu200), turning -10 * t
        ' degrees. At t = 36 the size is 240 - 237.6 = 2.4 by 80 - 79.2 = 0.8, so the image has
        ' nearly vanished at the centre after a full turn.
        If m_GameTime >= 164 + Suu200 And m_GameTime <= 200 + Suu200 Then
            Dim gJ As Graphics
            Dim gJMat As New Drawing2D.Matrix

            gJMat.RotateAt(-10 * (m_GameTime - (164 + Suu200)), New Point(320 + WG, 360))
            gJ = Graphics.FromImage(CanvasWork)
            gJ.Transform = gJMat
            gJ.DrawImage(ImageCg, CSng(200 + WG + 3.3 * (m_GameTime - (164 + Suu200))), CSng(320 + 1.1 * (m_GameTime - (164 + Suu200))), CSng(240 - 6.6 * (m_GameTime - (164 + Suu200))), CSng(80 - 2.2 * (m_GameTime - (164 + Suu200))))
            gJ.Dispose()
            gJMat.Dispose()

        End If

        End Using
    End Sub

    ''' <summary>
    ''' Same three-phase animation as Draw_Text_2dCg1_1_1, with every vertical position, including
    ''' the rotation centre, shifted by SuuY.
    ''' </summary>
    Public Sub Draw_Text_2dCg1_1_2(CanvasWork As Bitmap, ImageCg As Image, SuuY As Integer, Suu200 As Integer)
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)
        '【文字画像】【２Ｄ】ＣＧ（旋回有り）

        If m_GameTime >= 1 + Suu200 And m_GameTime <= 36 + Suu200 Then

            Dim gJ As Graphics
            Dim gJMat As New Drawing2D.Matrix

            ' The rotation centre moves with SuuY as well, so the image still spins about its own
            ' middle. For SuuY 110 it spins about y 470.
            gJMat.RotateAt(10 * (m_GameTime - (1 + Suu200)), New Point(320 + WG, 360 + SuuY))
            gJ = Graphics.FromImage(CanvasWork)
            gJ.Transform = gJMat
            gJ.DrawImage(ImageCg, CSng(320 + WG - 3.3 * (m_GameTime - (1 + Suu200))), CSng(360 - 1.1 * (m_GameTime - (1 + Suu200)) + SuuY), CSng(6.6 * (m_GameTime - (1 + Suu200))), CSng(2.2 * (m_GameTime - (1 + Suu200))))
            gJ.Dispose()
            gJMat.Dispose()

        End If

        If m_GameTime >= 37 + Suu200 And m_GameTime <= 163 + Suu200 Then
            ' The still image sits at y 320 + SuuY, which is 430 for the selection banner.
            gCanvas.DrawImage(ImageCg, 200 + WG, 320 + SuuY, 240, 80)
        End If

        If m_GameTime >= 164 + Suu200 And m_GameTime <= 200 + Suu200 Then
            Dim gJ As Graphics
            Dim gJMat As New Drawing2D.Matrix

            gJMat.RotateAt(-10 * (m_GameTime - (164 + Suu200)), New Point(320 + WG, 360 + SuuY))
            gJ = Graphics.FromImage(CanvasWork)
            gJ.Transform = gJMat
            gJ.DrawImage(ImageCg, CSng(200 + WG + 3.3 * (m_GameTime - (164 + Suu200))), CSng(320 + 1.1 * (m_GameTime - (164 + Suu200)) + SuuY), CSng(240 - 6.6 * (m_GameTime - (164 + Suu200))), CSng(80 - 2.2 * (m_GameTime - (164 + Suu200))))
            gJ.Dispose()
            gJMat.Dispose()

        End If

        End Using
    End Sub

    ''' <summary>
    ''' Plays the title timeline over m_GameTime -1200 to -1000 on a black background: Img00 spins
    ''' in, holds, then shrinks, while Img02 is drawn over it throughout.
    ''' </summary>
    Public Sub DislayTitle1_1(CanvasWork As Bitmap, Img00 As Image, Img02 As Image)
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)
        '【レイヤージス】【0】

        If m_GameTime >= -1200 And m_GameTime <= -1000 Then

            'バックグランド「黒」で表示
            gCanvas.FillRectangle(System.Drawing.Brushes.Black, 0, 0, B1280, B480)

        End If

        '【移動ジス】
        '**************************************************************************************************************
        If m_GameTime >= -1200 And m_GameTime <= -1164 Then
            ' Spin-in over -1200 to -1164 uses t = m_GameTime + 1200 from 0 to 36: it turns 10 * t
            ' degrees about (640, 360) and grows to 17.7 * t by 20 * t. At t = 36 that is 637.2 by
            ' 720 at x 321.4, y 0.
            Dim gJ As Graphics
            Dim gJMat As New Drawing2D.Matrix

            gJMat.RotateAt(10 * (m_GameTime + 1200), New Point(640, 360))
            gJ = Graphics.FromImage(CanvasWork)
            gJ.Transform = gJMat
            gJ.DrawImage(Img00, CSng(640 - 8.85 * (m_GameTime + 1200)), CSng(360 - 10.0 * (m_GameTime + 1200)), CSng(17.7 * (m_GameTime + 1200)), CSng(20 * (m_GameTime + 1200)))
            gJ.Dispose()
            gJMat.Dispose()
        End If

        ' From -1163 to -1100 Img00 holds still at (320, 0) with size B270 by B480.
        If m_GameTime >= -1163 And m_GameTime <= -1100 Then
            gCanvas.DrawImage(Img00, 320, 0, B270, B480)
        End If

        ' From -1099 to -1050, with t = m_GameTime + 1099, the image shrinks toward the lower
        ' right. At t = 49 its corner is at x 320 + 313.6 = 633.6, y 352.8, and its size is B270 -
        ' 627.2 by B480 - 705.6.
        If m_GameTime >= -1099 And m_GameTime <= -1050 Then
            gCanvas.DrawImage( _
                Img00, CSng(320 + 6.4 * (m_GameTime + 1099)), CSng(7.2 * (m_GameTime + 1099)), _
                        CSng(B270 - 12.8 * (m_GameTime + 1099)), CSng(B480 - 14.4 * (m_GameTime + 1099)))
        End If
        '**************************************************************************************************************

        If m_GameTime >= -1200 And m_GameTime <= -1000 Then
            ' Img02 is drawn after Img00 in the same frame, so it always lies on top of the moving
            ' image.
            gCanvas.DrawImage(Img02, 320, 0, B270, B480)
        End If

        ' Reaching -1000 jumps the shared counter to 1, which starts the selection window in
        ' DisplayJikiSelect1_1_1. Calls later in the same frame therefore see frame 1.
        If m_GameTime = -1000 Then
            m_GameTime = 1
        End If

        End Using
    End Sub

    ''' <summary>
    ''' Copies two side strips of Img00 pixel for pixel to the same positions and leaves the middle
    ''' band, B270 wide from x WG, untouched. Source and destination rectangles match, so no scaling
    ''' occurs.
    ''' </summary>
    Public Sub DisplayTitle00_Kabegami00(CanvasWork As Bitmap, Img00 As Image)
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)
        '【壁紙処理】黒【０】

        gCanvas.DrawImage(Img00, _
                New Rectangle(New Point(0, 0), New Size(WG, B480)), _
                New Rectangle(New Point(0, 0), New Size(WG, B480)), GraphicsUnit.Pixel)

        ' The right strip starts just past the middle band at x WG + B270 and is WG pixels wide,
        ' the same width as the left strip.
        gCanvas.DrawImage(Img00, _
                New Rectangle(New Point(WG + B270, 0), New Size(WG, B480)), _
                New Rectangle(New Point(WG + B270, 0), New Size(WG, B480)), GraphicsUnit.Pixel)
        End Using
    End Sub


    ''' <summary>
    ''' Starts the looping BGM for the current m_Back_No on a single exact frame. Stop is called
    ''' first so the new track replaces whatever My.Computer.Audio was playing. Because the tests
    ''' use equality, the track starts only if this method runs on that exact frame.
    ''' </summary>
    Public Sub Play_Sound_Bgm_1_1_1()

        ' The title track starts at -1198, two frames into the title timeline.
        If m_Back_No = 0 And m_GameTime = -1198 Then

            My.Computer.Audio.Stop()                                                '音楽停止
            My.Computer.Audio.Play("sound/SoundBgm00.wav", AudioPlayMode.BackgroundLoop)

        End If

        ' Tracks 1 to 5 start at frame 201, the first frame on which the score and icon overlays
        ' appear. The relative sound path is resolved against the process's current directory.
        If m_Back_No = 1 And m_GameTime = 201 Then

            My.Computer.Audio.Stop()                                                '音楽停止
            My.Computer.Audio.Play("sound/SoundBgm01.wav", AudioPlayMode.BackgroundLoop)

        End If

        If m_Back_No = 2 And m_GameTime = 201 Then

            My.Computer.Audio.Stop()                                                '音楽停止
            My.Computer.Audio.Play("sound/SoundBgm02.wav", AudioPlayMode.BackgroundLoop)

        End If

        If m_Back_No = 3 And m_GameTime = 201 Then

            My.Computer.Audio.Stop()                                                '音楽停止
            My.Computer.Audio.Play("sound/SoundBgm03.wav", AudioPlayMode.BackgroundLoop)

        End If

        If m_Back_No = 4 And m_GameTime = 201 Then

            My.Computer.Audio.Stop()                                                '音楽停止
            My.Computer.Audio.Play("sound/SoundBgm04.wav", AudioPlayMode.BackgroundLoop)

        End If

        If m_Back_No = 5 And m_GameTime = 201 Then

            My.Computer.Audio.Stop()                                                '音楽停止
            My.Computer.Audio.Play("sound/SoundBgm05.wav", AudioPlayMode.BackgroundLoop)

        End If

    End Sub


End Class
