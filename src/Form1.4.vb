' Resets game state before a run, then scrolls and paints a vertically looping background onto a
' working bitmap each frame. InitBack0_0_0 seeds four scroll layers. MoveBack0_0_0 advances each
' layer's Y offset by a speed that ramps up between game times 2501 and 6000, and wraps the offset
' at B480. The Ptn_Draw routines read those offsets to tile 360-pixel image bands above and below
' them. DisplayBack1_1 picks the image set and layer stack from m_Back_No, and DisplayBack1_2 adds
' one extra overlay. All positions live in Form1 fields shared by these routines, so drawing shows
' whatever offsets the last MoveBack0_0_0 call left.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calls each reset routine in a fixed sequence, background first and then InitJiki1_1 and the
    ''' rest; it holds no logic of its own, so a new actor's reset has to be added to this list to
    ''' run at start.
    ''' </summary>
    Public Sub InitData1_1()
        InitBack0_0_0()
        InitJiki1_1()
        InitJiki1_1_Bakuhatuen1_1_0()
        InitJiki1_1_Op1_1()
        InitJiki1_1Shot1_1()
        InitJiki1_1_Stb1_1_Shot1_1()
        InitTeki1_1()
        InitTeki1_1_Bakuhatuen1_1_0()

        InitTeki1_1_C_V1_Val0_0_0()
        InitTeki1_1_C_V1_Val0_0_1()
        InitTeki1_1_C_V1_Val0_0_2()

        InitTeki1_1_C_V2_Val00_0_0()
        InitTeki1_1_C_V2_Val0_0_0()
        InitTeki1_1_C_V2_Val1_0_0()
        InitTeki1_1_C_V2_Val2_0_0()
        InitTeki1_1_C_V2_Val3_0_0()

        InitTeki1_1_C_V3_Val0_0_0()

        InitTeki1_1_C_V5_Val0_0_0()

        InitTeki1_1_CLR_V6_Val0_0_0()
        InitTeki1_1_CLR_V10_Val0_0_0()

        InitTeki1_1_V18_108_En_Val0_0_0()
        InitTeki1_1_V18_108_En_Val0_0_1()
        InitTeki1_1_V18_108_En_Val1_0_0()
        InitTeki1_1_V18_108_En_Val1_0_1()
        InitTeki1_1_V18_108_En_Val2_0_0()

        InitTeki1_1_V36_Val0_0_0()
        InitTeki1_1_V36_Val0_0_1()

        InitTeki1_1_YW_V2_Val0_0_0()
        InitTeki1_1_YW_V2_Val0_0_1()
        InitTeki1_1_YW_V2_Val0_0_2()

        InitTeki1_1_BW_V2_Val0_0_0()
        InitTeki1_1_BW_V2_Val1_0_0()
        InitTeki1_1_BW_V2_Val2_0_0()
        InitTeki1_1_BW_V2_Val3_0_0()
    End Sub

    ''' <summary>
    ''' Each layer starts at Py = 0 with its X pinned to WG. The Dy values here are only starting
    ''' values, because MoveBack0_0_0 recomputes Dy every frame from its own base (2, 4, 6, and 8
    ''' for the W0 layer rather than the 6 set here).
    ''' </summary>
    Public Sub InitBack0_0_0()
        ch_Back0_0_0_Px = WG
        ch_Back0_0_0_Py = 0
        ch_Back0_0_0_Dx = WG
        ch_Back0_0_0_Dy = 2

        ch_Back0_0_1_Px = WG
        ch_Back0_0_1_Py = 0
        ch_Back0_0_1_Dx = WG
        ch_Back0_0_1_Dy = 4

        ch_Back0_0_2_Px = WG
        ch_Back0_0_2_Py = 0
        ch_Back0_0_2_Dx = WG
        ch_Back0_0_2_Dy = 6

        ch_Back0_0_0_W0_Px = WG
        ch_Back0_0_0_W0_Py = 0
        ch_Back0_0_0_W0_Dx = WG
        ch_Back0_0_0_W0_Dy = 6
    End Sub

    ''' <summary>
    ''' Each of the four blocks advances one layer, and only for the m_Back_No values that draw it:
    ''' layer 0_0_0 for 0 to 5, layers 0_0_1 and 0_0_2 for 2 to 5, and the W0 layer for 0, 3, 4 and
    ''' 5. Layers not selected keep their last Py.
    ''' </summary>
    Public Sub MoveBack0_0_0()

        If m_Back_No >= 0 And m_Back_No <= 5 Then
            ' Before game time 1 nothing moves, so the layers stay where InitBack0_0_0 put them.
            If m_GameTime < 1 Then
            Else
                ' Between times 2501 and 6000 the speed ramps by 0.02 per time unit on top of base
                ' plus m_Back_Speed_Level. For example, at time 3001 with level 1, Dy = 2 + 1 +
                ' 500 * 0.02 = 13. Outside that window, including after 6000, the speed drops back
                ' to base plus level.
                If m_GameTime >= 2501 And m_GameTime <= 6000 Then
                    ch_Back0_0_0_Dx = WG
                    ch_Back0_0_0_Dy = 2 + m_Back_Speed_Level + (m_GameTime - 2501) * 0.02
                    ' Px is re-pinned to WG every frame, so only the vertical offset scrolls.
                    ch_Back0_0_0_Px = ch_Back0_0_0_Dx
                    ch_Back0_0_0_Py += ch_Back0_0_0_Dy
                    ' The wrap resets Py to 0 instead of subtracting B480, so any part of the step
                    ' past B480 is dropped. For example, with Py = B480 - 2 and Dy = 13 the new Py
                    ' is 0, not 11.
                    If ch_Back0_0_0_Py >= B480 Then
                        ch_Back0_0_0_Py = 0
                    End If
                Else
                    ch_Back0_0_0_Dx = WG
                    ch_Back0_0_0_Dy = 2 + m_Back_Speed_Level
                    ch_Back0_0_0_Px = ch_Back0_0_0_Dx
                    ch_Back0_0_0_Py += ch_Back0_0_0_Dy
                    If ch_Back0_0_0_Py >= B480 Then
                        ch_Back0_0_0_Py = 0
                    End If
                End If
            End If
        Else
            'Error
        End If

        ' Same rule as the first block with base speed 4; this layer positions the centre strip
        ' drawn by Ptn_DrawBack0_0_3_C_Bou.
        If m_Back_No >= 2 And m_Back_No <= 5 Then
            If m_GameTime < 1 Then
            Else
                If m_GameTime >= 2501 And m_GameTime <= 6000 Then
                    ch_Back0_0_1_Dx = WG
                    ch_Back0_0_1_Dy = 4 + m_Back_Speed_Level + (m_GameTime - 2501) * 0.02
                    ch_Back0_0_1_Px = ch_Back0_0_1_Dx
                    ch_Back0_0_1_Py += ch_Back0_0_1_Dy
                    If ch_Back0_0_1_Py >= B480 Then
                        ch_Back0_0_1_Py = 0
                    End If
                Else
                    ch_Back0_0_1_Dx = WG
                    ch_Back0_0_1_Dy = 4 + m_Back_Speed_Level
                    ch_Back0_0_1_Px = ch_Back0_0_1_Dx
                    ch_Back0_0_1_Py += ch_Back0_0_1_Dy
                    If ch_Back0_0_1_Py >= B480 Then
                        ch_Back0_0_1_Py = 0
                    End If
                End If
            End If
        Else
            'Error
        End If

        ' Base speed 6; this layer positions the side strips drawn by Ptn_DrawBack0_0_1_L_R_Bou,
        ' so at equal level they scroll faster than the main background.
        If m_Back_No >= 2 And m_Back_No <= 5 Then
            If m_GameTime < 1 Then
            Else
                If m_GameTime >= 2501 And m_GameTime <= 6000 Then
                    ch_Back0_0_2_Dx = WG
                    ch_Back0_0_2_Dy = 6 + m_Back_Speed_Level + (m_GameTime - 2501) * 0.02
                    ch_Back0_0_2_Px = ch_Back0_0_2_Dx
                    ch_Back0_0_2_Py += ch_Back0_0_2_Dy
                    If ch_Back0_0_2_Py >= B480 Then
                        ch_Back0_0_2_Py = 0
                    End If
                Else
                    ch_Back0_0_2_Dx = WG
                    ch_Back0_0_2_Dy = 6 + m_Back_Speed_Level
                    ch_Back0_0_2_Px = ch_Back0_0_2_Dx
                    ch_Back0_0_2_Py += ch_Back0_0_2_Dy
                    If ch_Back0_0_2_Py >= B480 Then
                        ch_Back0_0_2_Py = 0
                    End If
                End If
            End If
        Else
            'Error
        End If

        ' Base speed 8, the highest base of the four; this layer positions both the Wu and Wd
        ' overlays, and it moves only for the back numbers that draw one of them.
        If m_Back_No = 0 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
            If m_GameTime < 1 Then
            Else
                If m_GameTime >= 2501 And m_GameTime <= 6000 Then
                    ch_Back0_0_0_W0_Dx = WG
                    ch_Back0_0_0_W0_Dy = 8 + m_Back_Speed_Level + (m_GameTime - 2501) * 0.02
                    ch_Back0_0_0_W0_Px = ch_Back0_0_0_W0_Dx
                    ch_Back0_0_0_W0_Py += ch_Back0_0_0_W0_Dy
                    If ch_Back0_0_0_W0_Py >= B480 Then
                        ch_Back0_0_0_W0_Py = 0
                    End If
                Else
                    ch_Back0_0_0_W0_Dx = WG
                    ch_Back0_0_0_W0_Dy = 8 + m_Back_Speed_Level
                    ch_Back0_0_0_W0_Px = ch_Back0_0_0_W0_Dx
                    ch_Back0_0_0_W0_Py += ch_Back0_0_0_W0_Dy
                    If ch_Back0_0_0_W0_Py >= B480 Then
                        ch_Back0_0_0_W0_Py = 0
                    End If
                End If
            End If
        Else
            'Error
        End If
    End Sub

    ''' <summary>
    ''' Paints a 640 by 720 region of Img as two 320-wide columns and two 360-tall rows, twice: one
    ''' copy ends at Py and one starts at Py. After MoveBack0_0_0, Py is below B480, so the upper
    ''' copy fills the gap that the scroll opens at the top.
    ''' </summary>
    Public Sub Ptn_DrawBack0_0_0(CanvasWork As Bitmap, Img As Image)

        Using g As Graphics = Graphics.FromImage(CanvasWork)
        ' Any value other than 1 skips the image and fills a black B270 by B480 rectangle at X =
        ' WG instead; the overlays drawn afterwards by DisplayBack1_1 still appear on top of it.
        If m_Back_On = 1 Then

            ' The first four draws place the upper copy from Py - 720 to Py. Source rows 0 and 360
            ' alternate, so each copy shows the image's top half above its bottom half.
            g.DrawImage(Img,
                New Rectangle(New Point(ch_Back0_0_0_Px, ch_Back0_0_0_Py - 720), New Size(320, 360)),
                New Rectangle(New Point(0, 0), New Size(320, 360)),
                GraphicsUnit.Pixel
            )

            g.DrawImage(Img,
                New Rectangle(New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py - 720), New Size(320, 360)),
                New Rectangle(New Point(320, 0), New Size(320, 360)),
                GraphicsUnit.Pixel
            )

            g.DrawImage(Img,
                New Rectangle(New Point(ch_Back0_0_0_Px, ch_Back0_0_0_Py - 360), New Size(320, 360)),
                New Rectangle(New Point(0, 360), New Size(320, 360)),
                GraphicsUnit.Pixel
            )

            g.DrawImage(Img,
                New Rectangle(New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py - 360), New Size(320, 360)),
                New Rectangle(New Point(320, 360), New Size(320, 360)),
                GraphicsUnit.Pixel
            )

            ' The last four draws repeat the same column and row pattern from Py to Py + 720.
            g.DrawImage(Img,
               New Rectangle(New Point(ch_Back0_0_0_Px, ch_Back0_0_0_Py), New Size(320, 360)),
               New Rectangle(New Point(0, 0), New Size(320, 360)),
               GraphicsUnit.Pixel
            )

            g.DrawImage(Img,
                New Rectangle(New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py), New Size(320, 360)),
                New Rectangle(New Point(320, 0), New Size(320, 360)),
                GraphicsUnit.Pixel
            )

            g.DrawImage(Img,
                New Rectangle(New Point(ch_Back0_0_0_Px, ch_Back0_0_0_Py + 360), New Size(320, 360)),
                New Rectangle(New Point(0, 360), New Size(320, 360)),
                GraphicsUnit.Pixel
            )

            g.DrawImage(Img,
                New Rectangle(New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py + 360), New Size(320, 360)),
                New Rectangle(New Point(320, 360), New Size(320, 360)),
                GraphicsUnit.Pixel
            )

        Else
            g.FillRectangle(Brushes.Black, WG, 0, B270, B480)
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Draws the 540 by 210 overlay once per 360-pixel band, from W0_Py - 720 to W0_Py + 360,
    ''' shifted 50 pixels right of W0_Px.
    ''' </summary>
    Public Sub Ptn_DrawBack0_0_0_Wu0_0_0(CanvasWork As Bitmap, Img1 As Image)

        Using g As Graphics = Graphics.FromImage(CanvasWork)
        g.DrawImage(Img1,
            New Rectangle(New Point(ch_Back0_0_0_W0_Px + 50, ch_Back0_0_0_W0_Py - 720), New Size(540, 210)),
            New Rectangle(New Point(0, 0), New Size(540, 210)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img1,
            New Rectangle(New Point(ch_Back0_0_0_W0_Px + 50, ch_Back0_0_0_W0_Py - 360), New Size(540, 210)),
            New Rectangle(New Point(0, 0), New Size(540, 210)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img1,
            New Rectangle(New Point(ch_Back0_0_0_W0_Px + 50, ch_Back0_0_0_W0_Py), New Size(540, 210)),
            New Rectangle(New Point(0, 0), New Size(540, 210)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img1,
            New Rectangle(New Point(ch_Back0_0_0_W0_Px + 50, ch_Back0_0_0_W0_Py + 360), New Size(540, 210)),
            New Rectangle(New Point(0, 0), New Size(540, 210)),
            GraphicsUnit.Pixel
        )
        End Using

    End Sub

    ''' <summary>
    ''' Same tiling as the Wu overlay, but each copy sits 120 pixels lower. For example, with W0_Py
    ''' = 0 the copies start at -600, -240, 120 and 480.
    ''' </summary>
    Public Sub Ptn_DrawBack0_0_0_Wd0_0_0(CanvasWork As Bitmap, Img1 As Image)

        Using g As Graphics = Graphics.FromImage(CanvasWork)
        g.DrawImage(Img1,
            New Rectangle(New Point(ch_Back0_0_0_W0_Px + 50, ch_Back0_0_0_W0_Py - 720 + 120), New Size(540, 210)),
            New Rectangle(New Point(0, 0), New Size(540, 210)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img1,
            New Rectangle(New Point(ch_Back0_0_0_W0_Px + 50, ch_Back0_0_0_W0_Py - 360 + 120), New Size(540, 210)),
            New Rectangle(New Point(0, 0), New Size(540, 210)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img1,
            New Rectangle(New Point(ch_Back0_0_0_W0_Px + 50, ch_Back0_0_0_W0_Py + 120), New Size(540, 210)),
            New Rectangle(New Point(0, 0), New Size(540, 210)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img1,
            New Rectangle(New Point(ch_Back0_0_0_W0_Px + 50, ch_Back0_0_0_W0_Py + 360 + 120), New Size(540, 210)),
            New Rectangle(New Point(0, 0), New Size(540, 210)),
            GraphicsUnit.Pixel
        )
        End Using
    End Sub


    ''' <summary>
    ''' Draws Img1 as a 90-wide strip at the left edge (Px) and Img2 at the right edge of a
    ''' B270-wide area (Px + B270 - 90). Each strip is tiled in four 360-tall bands from Py - 720
    ''' with alternating source rows, using layer 0_0_2's offsets.
    ''' </summary>
    Public Sub Ptn_DrawBack0_0_1_L_R_Bou(CanvasWork As Bitmap, Img1 As Image, Img2 As Image)

        Using g As Graphics = Graphics.FromImage(CanvasWork)
        g.DrawImage(Img1,
            New Rectangle(New Point(ch_Back0_0_2_Px, ch_Back0_0_2_Py - 720), New Size(90, 360)),
            New Rectangle(New Point(0, 0), New Size(90, 360)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img1,
            New Rectangle(New Point(ch_Back0_0_2_Px, ch_Back0_0_2_Py - 360), New Size(90, 360)),
            New Rectangle(New Point(0, 360), New Size(90, 360)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img1,
            New Rectangle(New Point(ch_Back0_0_2_Px, ch_Back0_0_2_Py), New Size(90, 360)),
            New Rectangle(New Point(0, 0), New Size(90, 360)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img1,
            New Rectangle(New Point(ch_Back0_0_2_Px, ch_Back0_0_2_Py + 360), New Size(90, 360)),
            New Rectangle(New Point(0, 360), New Size(90, 360)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img2,
            New Rectangle(New Point(ch_Back0_0_2_Px + B270 - 90, ch_Back0_0_2_Py - 720), New Size(90, 360)),
            New Rectangle(New Point(0, 0), New Size(90, 360)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img2,
            New Rectangle(New Point(ch_Back0_0_2_Px + B270 - 90, ch_Back0_0_2_Py - 360), New Size(90, 360)),
            New Rectangle(New Point(0, 360), New Size(90, 360)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img2,
            New Rectangle(New Point(ch_Back0_0_2_Px + B270 - 90, ch_Back0_0_2_Py), New Size(90, 360)),
            New Rectangle(New Point(0, 0), New Size(90, 360)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img2,
            New Rectangle(New Point(ch_Back0_0_2_Px + B270 - 90, ch_Back0_0_2_Py + 360), New Size(90, 360)),
            New Rectangle(New Point(0, 360), New Size(90, 360)),
            GraphicsUnit.Pixel
        )
        End Using
    End Sub

    ''' <summary>
    ''' Centres a 180-wide strip in a B270-wide area using layer 0_0_1's offsets. The '/' yields a
    ''' Double that is converted to Point's Integer X with banker's rounding. For example, if B270 -
    ''' 180 were 91, the offset of 45.5 would become 46.
    ''' </summary>
    Public Sub Ptn_DrawBack0_0_3_C_Bou(CanvasWork As Bitmap, Img As Image)

        Using g As Graphics = Graphics.FromImage(CanvasWork)
        g.DrawImage(Img,
            New Rectangle(New Point((ch_Back0_0_1_Px + (B270 - 180) / 2), ch_Back0_0_1_Py - 720), New Size(180, 360)),
            New Rectangle(New Point(0, 0), New Size(180, 360)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img,
            New Rectangle(New Point((ch_Back0_0_1_Px + (B270 - 180) / 2), ch_Back0_0_1_Py - 360), New Size(180, 360)),
            New Rectangle(New Point(0, 360), New Size(180, 360)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img,
            New Rectangle(New Point((ch_Back0_0_1_Px + (B270 - 180) / 2), ch_Back0_0_1_Py), New Size(180, 360)),
            New Rectangle(New Point(0, 0), New Size(180, 360)),
            GraphicsUnit.Pixel
        )

        g.DrawImage(Img,
            New Rectangle(New Point((ch_Back0_0_1_Px + (B270 - 180) / 2), ch_Back0_0_1_Py + 360), New Size(180, 360)),
            New Rectangle(New Point(0, 360), New Size(180, 360)),
            GraphicsUnit.Pixel
        )
        End Using

    End Sub


    ''' <summary>
    ''' Chooses the image set and layer stack from m_Back_No and draws back to front, so the later
    ''' strips cover the base and the Wd overlay.
    ''' </summary>
    Public Sub DisplayBack1_1(CanvasWork As Bitmap)

        If m_Back_No >= 0 And m_Back_No <= 5 Then
            If m_GameTime < 1 Then
            Else
                ' Nothing is drawn before game time 1 or while m_Back_Object_Level is negative, so
                ' CanvasWork keeps whatever the caller put there.
                If m_Back_Object_Level < 0 Then
                Else

                    ' Numbers 0, 1 and 5 use PicBack0_0_0 as the base and 2 to 4 use PicBack1_0_0.
                    ' Wd is drawn for 0, 3, 4 and 5, the centre strip for 4 and 5, and the side
                    ' strips for 2 to 5, matching the layers MoveBack0_0_0 advances.
                    If m_Back_No = 0 Then
                        Ptn_DrawBack0_0_0(CanvasWork, PicBack0_0_0.Image)
                        Ptn_DrawBack0_0_0_Wd0_0_0(CanvasWork, PicBack0_0_0_Wd0_0_0.Image)
                    End If

                    If m_Back_No = 1 Then
                        Ptn_DrawBack0_0_0(CanvasWork, PicBack0_0_0.Image)
                    End If

                    If m_Back_No = 2 Then
                        Ptn_DrawBack0_0_0(CanvasWork, PicBack1_0_0.Image)
                        Ptn_DrawBack0_0_1_L_R_Bou(
                            CanvasWork,
                            PicBack1_0_0_Bou01.Image,
                            PicBack1_0_0_Bou02.Image
                        )
                    End If

                    If m_Back_No = 3 Then
                        Ptn_DrawBack0_0_0(CanvasWork, PicBack1_0_0.Image)
                        Ptn_DrawBack0_0_0_Wd0_0_0(CanvasWork, PicBack0_0_0_Wd0_0_0.Image)
                        Ptn_DrawBack0_0_1_L_R_Bou(
                            CanvasWork,
                            PicBack1_0_0_Bou01.Image,
                            PicBack1_0_0_Bou02.Image
                        )
                    End If

                    If m_Back_No = 4 Then
                        Ptn_DrawBack0_0_0(CanvasWork, PicBack1_0_0.Image)
                        Ptn_DrawBack0_0_0_Wd0_0_0(CanvasWork, PicBack0_0_0_Wd0_0_0.Image)
                        Ptn_DrawBack0_0_3_C_Bou(
                            CanvasWork,
                            PicBack3_0_0_Bou00.Image
                        )
                        Ptn_DrawBack0_0_1_L_R_Bou(
                            CanvasWork,
                            PicBack1_0_0_Bou01.Image,
                            PicBack1_0_0_Bou02.Image
                        )
                    End If

                    If m_Back_No = 5 Then
                        Ptn_DrawBack0_0_0(CanvasWork, PicBack0_0_0.Image)
                        Ptn_DrawBack0_0_0_Wd0_0_0(CanvasWork, PicBack0_0_0_Wd0_0_0.Image)
                        Ptn_DrawBack0_0_3_C_Bou(
                            CanvasWork,
                            PicBack3_0_0_Bou00.Image
                        )
                        Ptn_DrawBack0_0_1_L_R_Bou(
                            CanvasWork,
                            PicBack1_0_0_Bou01.Image,
                            PicBack1_0_0_Bou02.Image
                        )
                    End If

                End If
            End If
        Else
            'Error
        End If
    End Sub

    ''' <summary>
    ''' Draws the Wu overlay for back number 0 only, with no game-time or object-level check. It is
    ''' kept apart from DisplayBack1_1, so its place in the drawing order is set by its caller.
    ''' </summary>
    Public Sub DisplayBack1_2(CanvasWork As Bitmap)

        If m_Back_No = 0 Then Ptn_DrawBack0_0_0_Wu0_0_0(CanvasWork, PicBack0_0_0_Wu0_0_0.Image)

    End Sub

    ''' <summary>
    ''' Places this actor at fixed start coordinates, clears its motion and every counter listed,
    ''' and marks it active with ch_Jiki1_1_Active = 1, so each run starts from the same state.
    ''' </summary>
    Public Sub InitJiki1_1()
        ch_Jiki1_1_Px = -5550
        ch_Jiki1_1_Py = -6550
        ch_Jiki1_1_Dx = 0
        ch_Jiki1_1_Dy = 0

        ch_Jiki1_1_Sx1_1 = 0
        ch_Jiki1_1_Sx1_2 = 0
        ch_Jiki1_1_Sy1_1 = 0
        ch_Jiki1_1_Sy1_2 = 0
        ch_Jiki1_1_Acnt = 0
        ch_Jiki1_1_Acn = 0
        ch_Jiki1_1_BkfCt1_1 = 0
        ch_Jiki1_1_BkfCnt1_1 = 0
        ch_Jiki1_1_BonBon = 0
        ch_Jiki1_1_BonBon_Cnt = 0
        ch_Jiki1_1_Active = 1
    End Sub
End Class
