' Draws timed overlay and status graphics onto a caller-supplied Bitmap for one frame: the
' stage-number banner, the dial-and-bar status panel, the lives count, the game-over picture and
' the post-battle score ranking with its sliding layer image. The routines are driven by shared
' counters, m_GameTime for stage and ranking timing and ch_GameOver_Scnt for the game-over
' sequence, and read m_Jiki_No to pick color, image or score. Each routine creates its Graphics
' objects, pens, fonts and brushes and disposes them before returning, so nothing is kept between
' frames. Two routines write state back: DrawScoreRanking1_1_1 overwrites m_Score, and the
' game-over pair advances ch_GameOver_Scnt while ch_Jiki1_1_Active is 2 or more. At count 181 that
' pair resets the counter, sets ch_Jiki1_1_Active to 1 and sets m_Jiki_Suu to 10.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '--------------------------
    'ゲームフレーム設定
    '--------------------------
    '------------

    Public Sub DisplayPtnLayerImage1_1_1(ByVal CanvasWork As Bitmap, ByVal Img As Image)
        '--------------
        'レイヤーCG表示 ext_Text
        '--------------
        If m_GameTime >= 201 And m_GameTime <= 400 Then
            ' Slide-in phase: the 360x800 source is copied at the same size. X starts 600 px right
            ' of (B270 - 360) / 2 + WG and moves 2 px left per tick, so it is that value + 600 at
            ' tick 201 and + 202 at tick 400.
            Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork)
            Gra1.DrawImage(Img, New Rectangle(New Point((B270 - 360) / 2 + WG + 200 + 400 - (m_GameTime - 201) * 2, (B480 - 800) / 2 + 200), New Size(360, 800)), New Rectangle(New Point(0, 0), New Size(360, 800)), GraphicsUnit.Pixel)
            Gra1.Dispose()
        End If
        If m_GameTime >= 401 And m_GameTime <= 1200 Then
            Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork)
            ' Hold phase for ticks 401..1200: X stays at the same base + 200, and the vertical
            ' position is the one all three phases use.
            Gra1.DrawImage(Img, New Rectangle(New Point((B270 - 360) / 2 + WG + 200, (B480 - 800) / 2 + 200), New Size(360, 800)), New Rectangle(New Point(0, 0), New Size(360, 800)), GraphicsUnit.Pixel)
            Gra1.Dispose()
        End If
        If m_GameTime >= 1201 And m_GameTime <= 1600 Then
            Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork)
            ' Slide-out phase: X moves 2 px left per tick from the hold position, so by tick 1600
            ' the picture is 798 px left of where it was held.
            Gra1.DrawImage(Img, New Rectangle(New Point((B270 - 360) / 2 + WG + 200 - (m_GameTime - 1201) * 2, (B480 - 800) / 2 + 200), New Size(360, 800)), New Rectangle(New Point(0, 0), New Size(360, 800)), GraphicsUnit.Pixel)
            Gra1.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Post-battle ranking, drawn only when m_Back_No is 5 and m_GameTime is 200..5800. It copies
    ''' the chosen player's score into m_Score and draws a title and twelve descending rows on a
    ''' staggered schedule. It then overlays the player's layer picture and a series of text images.
    ''' </summary>
    Public Sub DrawScoreRanking1_1_1(ByVal CanvasWork As Bitmap)

        '※※※戦闘後スコアランキング
        If m_Back_No = 5 Then
            If m_GameTime >= 200 And m_GameTime <= 5800 Then
                ' m_Score is replaced only for players 1..3. Any other m_Jiki_No keeps the
                ' previous value, and no title or layer picture is drawn for it.
                If m_Jiki_No = 1 Then : m_Score = m_Score_p1 : End If
                If m_Jiki_No = 2 Then : m_Score = m_Score_p2 : End If
                If m_Jiki_No = 3 Then : m_Score = m_Score_p3 : End If

                ' In the drawing conditions, DlyTime1 shifts both bounds of every window, while
                ' DlyTime only pulls the end bounds earlier. With 400 and 0, the title's end
                ' becomes 1120 - 400 = 720.
                Dim DlyTime As Integer = 400
                Dim DlyTime1 As Integer = 0 '遅延時間
                ' Ar_XX and Ar_YY anchor the whole ranking, and every title and row point below is
                ' offset from them.
                Dim Ar_XX As Integer = 100 + WG
                Dim Ar_YY As Integer = 60

                'ストーリー
                Dim MyFont7 As New System.Drawing.Font("Geneva", 10, FontStyle.Bold)
                Dim MyBrush7 As New System.Drawing.SolidBrush(System.Drawing.Color.Yellow)
                Dim Pt7 As New Point(Ar_XX + 110 - 15, Ar_YY)
                If m_GameTime >= 211 + DlyTime1 And m_GameTime <= 220 + DlyTime1 Then
                End If
                If m_GameTime >= 221 + DlyTime1 And m_GameTime <= 1120 - DlyTime + DlyTime1 Then
                End If
                If m_GameTime >= 1121 + DlyTime1 - DlyTime And m_GameTime <= 1130 - DlyTime + DlyTime1 Then
                End If
                ' The title shows from tick 221 to 720 and names the player. One font, brush and
                ' point serve all three branches.
                If m_GameTime >= 221 + DlyTime1 And m_GameTime <= 1120 - DlyTime + DlyTime1 Then
                    If m_Jiki_No = 1 Then Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("1P SCORE RANKING", MyFont7, MyBrush7, Pt7) : Gra1.Dispose()
                    If m_Jiki_No = 2 Then Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("2P SCORE RANKING", MyFont7, MyBrush7, Pt7) : Gra1.Dispose()
                    If m_Jiki_No = 3 Then Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("3P SCORE RANKING", MyFont7, MyBrush7, Pt7) : Gra1.Dispose()
                End If

                'ストーリー
                Dim MyFont8 As New System.Drawing.Font("Geneva", 8, FontStyle.Bold)
                Dim MyFont9 As New System.Drawing.Font("Geneva", 20, FontStyle.Bold)
                Dim MyBrush8 As New System.Drawing.SolidBrush(System.Drawing.Color.Cyan)
                ' Row anchors: each row is 50 px lower and 5 px further right than the one above,
                ' which makes a diagonal list. Row 12 sits at Ar_XX + 80, Ar_YY + 600.
                Dim Pt81 As New Point(Ar_XX + 20 + 5, Ar_YY + 50)
                Dim Pt82 As New Point(Ar_XX + 20 + 10, Ar_YY + 100)
                Dim Pt83 As New Point(Ar_XX + 20 + 15, Ar_YY + 150)
                Dim Pt84 As New Point(Ar_XX + 20 + 20, Ar_YY + 200)
                Dim Pt85 As New Point(Ar_XX + 20 + 25, Ar_YY + 250)

                Dim Pt86 As New Point(Ar_XX + 20 + 30, Ar_YY + 300)
                Dim Pt87 As New Point(Ar_XX + 20 + 35, Ar_YY + 350)
                Dim Pt88 As New Point(Ar_XX + 20 + 40, Ar_YY + 400)
                Dim Pt89 As New Point(Ar_XX + 20 + 45, Ar_YY + 450)
                Dim Pt810 As New Point(Ar_XX + 20 + 50, Ar_YY + 500)
                Dim Pt811 As New Point(Ar_XX + 20 + 55, Ar_YY + 550)
                Dim Pt812 As New Point(Ar_XX + 20 + 60, Ar_YY + 600)

                If m_GameTime >= 231 + DlyTime1 And m_GameTime <= 240 + DlyTime1 Then
                End If
                If m_GameTime >= 241 + DlyTime1 And m_GameTime <= 1110 - DlyTime + DlyTime1 Then
                End If
                If m_GameTime >= 1111 - DlyTime + DlyTime1 And m_GameTime <= 1120 - DlyTime + DlyTime1 Then
                End If
                ' Row 1 shows the score itself from tick 241 to 710. Each later row appears 20
                ' ticks later and disappears 10 ticks earlier, so the list builds top-down and
                ' clears bottom-up; row 12 shows from 461 to 600.
                If m_GameTime >= 241 + DlyTime1 And m_GameTime <= 1110 - DlyTime + DlyTime1 Then
                    Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("SC_NO_01 : " & Str(m_Score), MyFont8, MyBrush8, Pt81) : Gra1.Dispose()
                End If
                If m_GameTime >= 251 + DlyTime1 And m_GameTime <= 260 + DlyTime1 Then
                End If
                If m_GameTime >= 261 + DlyTime1 And m_GameTime <= 1100 - DlyTime + DlyTime1 Then
                End If
                If m_GameTime >= 1101 - DlyTime + DlyTime1 And m_GameTime <= 1110 - DlyTime + DlyTime1 Then
                End If
                If m_GameTime >= 261 + DlyTime1 And m_GameTime <= 1100 - DlyTime + DlyTime1 Then
                    ' Row k shows m_Score - 322 * (k - 1). With m_Score 10000, row 2 reads 9678
                    ' and row 12 reads 6458. Str puts a leading space before non-negative values,
                    ' and a score below 3542 makes the lowest rows negative.
                    Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("SC_NO_02 : " & Str(m_Score - 322), MyFont8, MyBrush8, Pt82) : Gra1.Dispose()
                End If
                If m_GameTime >= 271 + DlyTime1 And m_GameTime <= 280 + DlyTime1 Then
                End If
                If m_GameTime >= 281 + DlyTime1 And m_GameTime <= 1090 - DlyTime + DlyTime1 Then
                End If
                If m_GameTime >= 1091 - DlyTime + DlyTime1 And m_GameTime <= 1100 - DlyTime + DlyTime1 Then
                End If
                If m_GameTime >= 281 + DlyTime1 And m_GameTime <= 1090 - DlyTime + DlyTime1 Then
                    Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("SC_NO_03 : " & Str(m_Score - 322 * 2), MyFont8, MyBrush8, Pt83) : Gra1.Dispose()
                End If

                If m_GameTime >= 291 + DlyTime1 And m_GameTime <= 300 + DlyTime1 Then
                End If
                If m_GameTime >= 301 + DlyTime1 And m_GameTime <= 1080 - DlyTime + DlyTime1 Then
                End If
                If m_GameTime >= 1081 - DlyTime + DlyTime1 And m_GameTime <= 1090 - DlyTime + DlyTime1 Then
                End If
                If m_GameTime >= 301 + DlyTime1 And m_GameTime <= 1080 - DlyTime + DlyTime1 Then
                    Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("SC_NO_04 : " & Str(m_Score - 322 * 3), MyFont8, MyBrush8, Pt84) : Gra1.Dispose()
                End If
                If m_GameTime >= 311 + DlyTime1 And m_GameTime <= 320 + DlyTime1 Then
                End If
                If m_GameTime >= 321 + DlyTime1 And m_GameTime <= 1070 - DlyTime + DlyTime1 Then
                End If
                If m_GameTime >= 1071 - DlyTime + DlyTime1 And m_GameTime <= 1080 - DlyTime + DlyTime1 Then
                End If
                If m_GameTime >= 321 + DlyTime1 And m_GameTime <= 1070 - DlyTime + DlyTime1 Then
                    Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("SC_NO_05 : " & Str(m_Score - 322 * 4), MyFont8, MyBrush8, Pt85) : Gra1.Dispose()
                End If
                If m_GameTime >= 331 + DlyTime1 And m_GameTime <= 340 + DlyTime1 Then
                End If
                If m_GameTime >= 341 + DlyTime1 And m_GameTime <= 1060 - DlyTime + DlyTime1 Then
                End If
                If m_GameTime >= 1061 - DlyTime + DlyTime1 And m_GameTime <= 1070 - DlyTime + DlyTime1 Then
                End If
                If m_GameTime >= 341 + DlyTime1 And m_GameTime <= 1060 - DlyTime + DlyTime1 Then
                    Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("SC_NO_06 : " & Str(m_Score - 322 * 5), MyFont8, MyBrush8, Pt86) : Gra1.Dispose()
                End If
                If m_GameTime >= 351 + DlyTime1 And m_GameTime <= 360 + DlyTime1 Then
                End If
                If m_GameTime >= 361 + DlyTime1 And m_GameTime <= 1050 - DlyTime + DlyTime1 Then
                End If
                If m_GameTime >= 1051 - DlyTime + DlyTime1 And m_GameTime <= 1060 - DlyTime + DlyTime1 Then
                End If
                If m_GameTime >= 361 + DlyTime1 And m_GameTime <= 1050 - DlyTime + DlyTime1 Then
                    Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("SC_NO_07 : " & Str(m_Score - 322 * 6), MyFont8, MyBrush8, Pt87) : Gra1.Dispose()
                End If
                ' From row 8 on the same 20-tick stagger applies, written as a single condition
                ' per row.
                If m_GameTime >= 381 + DlyTime1 And m_GameTime <= 1040 - DlyTime + DlyTime1 Then
                    Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("SC_NO_08 : " & Str(m_Score - 322 * 7), MyFont8, MyBrush8, Pt88) : Gra1.Dispose()
                End If
                If m_GameTime >= 401 + DlyTime1 And m_GameTime <= 1030 - DlyTime + DlyTime1 Then
                    Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("SC_NO_09 : " & Str(m_Score - 322 * 8), MyFont8, MyBrush8, Pt89) : Gra1.Dispose()
                End If
                If m_GameTime >= 421 + DlyTime1 And m_GameTime <= 1020 - DlyTime + DlyTime1 Then
                    Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("SC_NO_10 : " & Str(m_Score - 322 * 9), MyFont8, MyBrush8, Pt810) : Gra1.Dispose()
                End If
                If m_GameTime >= 441 + DlyTime1 And m_GameTime <= 1010 - DlyTime + DlyTime1 Then
                    Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("SC_NO_11 : " & Str(m_Score - 322 * 10), MyFont8, MyBrush8, Pt811) : Gra1.Dispose()
                End If
                If m_GameTime >= 461 + DlyTime1 And m_GameTime <= 1000 - DlyTime + DlyTime1 Then
                    Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("SC_NO_12 : " & Str(m_Score - 322 * 11), MyFont8, MyBrush8, Pt812) : Gra1.Dispose()
                End If
                ' These objects are created anew on every call within the window, so they are
                ' released here each frame.
                MyFont7.Dispose() : MyBrush7.Dispose() : MyFont8.Dispose() : MyFont9.Dispose() : MyBrush8.Dispose()

                ' The layer picture follows DisplayPtnLayerImage1_1_1's own windows (201..1600).
                ' It therefore slides in while the rows build and stays held after they have
                ' cleared at 710.
                If m_Jiki_No = 1 Then Call DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14.Image)
                If m_Jiki_No = 2 Then Call DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14_02.Image)
                If m_Jiki_No = 3 Then Call DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14_03.Image)

                ' Each text image gets a different number, rising from 300 to 5550. How that
                ' number is used is decided inside Draw_Text_2dCg1_1_1.
                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_StageEnd_1_1.Image, 300)
                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_CGOA_1_1.Image, 550)

                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_AllClear_1_1.Image, 900)
                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_GoodShooter_1_1.Image, 1200)
                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_ThankYou_1_1.Image, 1500)

                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_SRSG_1_1.Image, 1800)
                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_LaserVulcan_1_1.Image, 2100)

                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_EnemyRoll_1_1.Image, 2400)
                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_FinalEnemy_1_1.Image, 3400)
                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_EndEnemyRoll_1_1.Image, 5300)

                ' 4300 + 1250 evaluates to 5550, which places this entry after the 5300 one and
                ' inside the 5800 outer bound.
                Call Draw_Text_2dCg1_1_1(CanvasWork, PicText_CGCA_1_1.Image, 4300 + 1250)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Scales the game-over picture in three phases by ch_GameOver_Scnt: it grows from a center
    ''' point (41..80), holds at full 400x200 (81..140) and shrinks back to the center (141..180).
    ''' Counts 1..40 draw nothing. Every phase copies the whole 400x200 source into the computed
    ''' target rectangle.
    ''' </summary>
    Public Sub DisplayGameOverCG_Ptn1_1_1(ByVal CanvasWork As Bitmap, ByVal Img As Image)

        '-----------------------
        Dim ch_img_x As Integer      '画像貼り付けX軸開始位置
        Dim ch_img_y As Integer      '画像貼り付けY軸開始位置
        Dim ch_img_w As Integer      '画像貼り付け幅
        Dim ch_img_h As Integer      '画像貼り付け高さ

        Dim ch_img_px As Integer       '元画像切り取りX軸開始位置
        Dim ch_img_py As Integer       '元画像切り取りY軸開始位置
        Dim ch_img_pw As Integer       '元画像切り取り幅
        Dim ch_img_ph As Integer       '元画像切り取り高さ

        ch_img_pw = 400 '元画像幅
        ch_img_ph = 200 '元画像高さ
        '-----------------------*** ＃Ｉｍｇ１．
        If ch_GameOver_Scnt >= 41 And ch_GameOver_Scnt <= 80 Then
            ch_img_px = 0
            ch_img_py = 0
            ch_img_pw = 400
            ch_img_ph = 200
            '貼り付け初期値
            ch_img_x = (B270 - 400) / 2 + WG + 200 - 5 * (ch_GameOver_Scnt - 41)
            ' The target grows 10 px wide and 5 px high per count while its corner moves up-left
            ' by half of that, which keeps the center fixed. At count 41 it is 0x0; at 80 it is
            ' 390x195 with X at base + 5. The 2.5 factor gives halves on odd steps, and Visual
            ' Basic rounds them to the nearest even integer when storing into the Integer.
            ch_img_y = (B480 - 200) / 2 + 100 - 2.5 * (ch_GameOver_Scnt - 41)
            ch_img_w = 10 * (ch_GameOver_Scnt - 41)
            ch_img_h = 5 * (ch_GameOver_Scnt - 41)
            Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork)
            Gra1.DrawImage(Img, New Rectangle(New Point(ch_img_x, ch_img_y), New Size(ch_img_w, ch_img_h)), New Rectangle(New Point(ch_img_px, ch_img_py), New Size(ch_img_pw, ch_img_ph)), GraphicsUnit.Pixel)
            Gra1.Dispose()
        End If
        '-----------------------*** ＃Ｉｍｇ１．
        If ch_GameOver_Scnt >= 81 And ch_GameOver_Scnt <= 140 Then
            ch_img_px = 0
            ch_img_py = 0
            ch_img_pw = 400
            ch_img_ph = 200
            '貼り付け初期値
            ch_img_x = (B270 - 400) / 2 + WG
            ' Hold phase: the corner is the base point the grow phase was approaching, and the
            ' picture is drawn at natural size.
            ch_img_y = (B480 - 200) / 2
            ch_img_w = 400
            ch_img_h = 200
            Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork)
            Gra1.DrawImage(Img, New Rectangle(New Point(ch_img_x, ch_img_y), New Size(ch_img_w, ch_img_h)), New Rectangle(New Point(ch_img_px, ch_img_py), New Size(ch_img_pw, ch_img_ph)), GraphicsUnit.Pixel)
            Gra1.Dispose()
        End If
        '-----------------------*** ＃Ｉｍｇ１．
        If ch_GameOver_Scnt >= 141 And ch_GameOver_Scnt <= 180 Then
            ch_img_px = 0
            ch_img_py = 0
            ch_img_pw = 400
            ch_img_ph = 200
            '貼り付け初期値
            ch_img_x = (B270 - 400) / 2 + WG + 5 * (ch_GameOver_Scnt - 141)
            ch_img_y = (B480 - 200) / 2 + 2.5 * (ch_GameOver_Scnt - 141)
            ' Mirror of the grow phase: full size at count 141 and 10x5 at count 180, centered on
            ' the same point.
            ch_img_w = 400 - 10 * (ch_GameOver_Scnt - 141)
            ch_img_h = 200 - 5 * (ch_GameOver_Scnt - 141)
            Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork)
            Gra1.DrawImage(Img, New Rectangle(New Point(ch_img_x, ch_img_y), New Size(ch_img_w, ch_img_h)), New Rectangle(New Point(ch_img_px, ch_img_py), New Size(ch_img_pw, ch_img_ph)), GraphicsUnit.Pixel)
            Gra1.Dispose()
        End If
        ' Runs once the counter reaches 181, after the last visible frame at 180. Setting
        ' ch_Jiki1_1_Active to 1 stops DisplayGameOver1_1_1 from advancing the counter, and the
        ' lives count is set to 10.
        If ch_GameOver_Scnt >= 181 Then
            ch_GameOver_Scnt = 0
            ch_Jiki1_1_Active = 1
            m_Jiki_Suu = 10   '自機数10機
        End If

    End Sub

    ''' <summary>
    ''' The counter is incremented before drawing, so the first call draws with count 1 and the
    ''' 181st call reaches the reset. That reset lives inside DisplayGameOverCG_Ptn1_1_1, so it only
    ''' runs when m_Jiki_No is 1, 2 or 3 and one of the calls below is made.
    ''' </summary>
    Public Sub DisplayGameOver1_1_1(ByVal CanvasWork As Bitmap)
        If ch_Jiki1_1_Active >= 2 Then
            ch_GameOver_Scnt += 1 'ゲームオーバー計数
            If m_Jiki_No = 1 Then Call DisplayGameOverCG_Ptn1_1_1(CanvasWork, PicGameOver_J01.Image)
            If m_Jiki_No = 2 Then Call DisplayGameOverCG_Ptn1_1_1(CanvasWork, PicGameOver_J02.Image)
            If m_Jiki_No = 3 Then Call DisplayGameOverCG_Ptn1_1_1(CanvasWork, PicGameOver_J03.Image)

        End If


    End Sub
    '------------------
    Public Sub DisplayStageNo1_1_1(ByVal CanvasWork As Bitmap)
        '------------------
        '直線に合わせた表示
        '------------------
        If m_Back_No >= 1 And m_Back_No <= 4 Then
            ' Grow phase anchored at (320 + WG, 360): the banner gains 6 px width and 2 px height
            ' per tick while its corner moves up-left by half of that. It is 0x0 at tick 461 and
            ' 234x78 at tick 500.
            If m_GameTime >= 461 And m_GameTime <= 500 Then
                Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork)
                ' The source holds one 240x80 band per m_Back_No value 1..4, stacked vertically.
                ' For example, m_Back_No 3 reads from y = 160.
                Gra1.DrawImage(PicText_StageNo_1_1.Image, New Rectangle(New Point(320 + WG - 3 * (m_GameTime - 461), 360 - (m_GameTime - 461)), New Size(6 * (m_GameTime - 461), 2 * (m_GameTime - 461))), New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
                Gra1.Dispose()
            End If
            If m_GameTime >= 501 And m_GameTime <= 570 Then
                Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork)
                ' Hold phase for ticks 501..570: drawn at natural size, centered by (B270 - 240) /
                ' 2 and (B480 - 80) / 2.
                Gra1.DrawImage(PicText_StageNo_1_1.Image, New Rectangle(New Point((B270 - 240) / 2 + WG, (B480 - 80) / 2), New Size(240, 80)), New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
                Gra1.Dispose()
            End If
            If m_GameTime >= 571 And m_GameTime <= 610 Then
                Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork)
                ' Shrink phase: full size at tick 571, then 6x2 by tick 610, staying centered on
                ' the hold rectangle's center.
                Gra1.DrawImage(PicText_StageNo_1_1.Image, New Rectangle(New Point((B270 - 240) / 2 + WG + 3 * (m_GameTime - 571), (B480 - 80) / 2 + (m_GameTime - 571)), New Size(240 - 6 * (m_GameTime - 571), 80 - 2 * (m_GameTime - 571))), New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
                Gra1.Dispose()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Draws the top status panel in color Cl1. A round dial's needle and a life bar are both
    ''' driven by ch_Jiki1_1_BonBon_Cnt, and a game-time bar by m_GameTime. Everything shifts down
    ''' by YY = 30 + m_Gage_Y.
    ''' </summary>
    Public Sub Display_Ptn_Gage1_1_1(ByVal CanvasWork As Bitmap, Cl1 As Color)
        '---------------------
        '円形ゲージ
        '---------------------
        Dim YY As Integer = 30 + m_Gage_Y
        Dim Pen1 As New Pen(Cl1, 2)
        '---------------
        Dim Gra2 As Graphics = Graphics.FromImage(CanvasWork)
        ' The three rings share the center (70 + WG, 80 + YY), with diameters 110, 100 and 80; the
        ' last uses a 10 px pen.
        Gra2.DrawEllipse(Pen1, 15 + WG, 25 + YY, 110, 110)
        '---------------
        Dim Gra3 As Graphics = Graphics.FromImage(CanvasWork)
        Gra3.DrawEllipse(Pen1, 20 + WG, 30 + YY, 100, 100)
        '--------------
        Dim Pen2 As New Pen(Cl1, 10)
        Dim Gra4 As Graphics = Graphics.FromImage(CanvasWork)
        Gra4.DrawEllipse(Pen2, 30 + WG, 40 + YY, 80, 80)
        '-------------
        Dim Gra5 As Graphics = Graphics.FromImage(CanvasWork)
        ' Needle of length 50 from that center, at 270 degrees plus 3.6 degrees per count. Because
        ' screen Y grows downward, it points up at count 0, right at 25, and completes a clockwise
        ' turn at 100.
        Gra5.DrawLine(Pen1, 70 + WG, 80 + YY, CSng(70 + WG + 50 * Math.Cos((270 * Math.PI) / 180 + ((360 / 100) * ch_Jiki1_1_BonBon_Cnt * Math.PI) / 180)), CSng(80 + YY + (50 * Math.Sin((270 * Math.PI) / 180 + ((360 / 100) * ch_Jiki1_1_BonBon_Cnt * Math.PI) / 180))))

        Dim MyFont1 As New System.Drawing.Font("Geneva", 12, FontStyle.Bold)
        Dim MyBrush1 As New System.Drawing.SolidBrush(Cl1)
        Dim Pt1 As New Point(130 + WG, 50 + YY)
        Dim Gra1z1 As Graphics = Graphics.FromImage(CanvasWork)
        Gra1z1.DrawString("JIKI LIFE", MyFont1, MyBrush1, Pt1)

        Dim Pen3 As New Pen(Color.DarkOrange, 16)
        Dim Gra6z As Graphics = Graphics.FromImage(CanvasWork)
        ' Orange 120 px track. The Cl1 bar drawn over it loses 1.2 px per count, so it covers 60
        ' px at count 50 and has zero length at 100.
        Gra6z.DrawLine(Pen3, 130 + WG, 80 + YY, 130 + WG + 120, 80 + YY)

        Dim Pen1z As New Pen(Cl1, 16)
        Dim Gra6 As Graphics = Graphics.FromImage(CanvasWork)
        Gra6.DrawLine(Pen1z, 130 + WG, 80 + YY, CSng(130 + WG + 120 - 1.2 * ch_Jiki1_1_BonBon_Cnt), 80 + YY)

        Dim MyFont2 As New System.Drawing.Font("Geneva", 12, FontStyle.Bold)
        Dim MyBrush2 As New System.Drawing.SolidBrush(Cl1)
        Dim Pt2 As New Point(330 + WG, 50 + YY)
        Dim Gra2z2 As Graphics = Graphics.FromImage(CanvasWork)
        Gra2z2.DrawString("GAME TIME", MyFont2, MyBrush2, Pt2)

        Dim Pen3z As New Pen(Color.DarkOrange, 12)
        Dim Gra6z2 As Graphics = Graphics.FromImage(CanvasWork)
        Gra6z2.DrawLine(Pen3z, 320 + WG, 80 + YY, 330 + WG + 220, 80 + YY)

        Dim Pen2z As New Pen(Cl1, 4)
        Dim Gra6z2z As Graphics = Graphics.FromImage(CanvasWork)
        ' The game-time fill grows 0.03 px per tick from X 330, reaching 174 px at tick 5800. It
        ' sits over an orange track running from 320 to 550.
        Gra6z2z.DrawLine(Pen2z, 330 + WG, 80 + YY, CSng(330 + WG + 0.03 * m_GameTime), 80 + YY)

        Dim MyFont3 As New System.Drawing.Font("Geneva", 10, FontStyle.Bold)
        Dim MyBrush3 As New System.Drawing.SolidBrush(Cl1)
        Dim Pt3 As New Point(330 + WG, 90 + YY)
        Dim Gra1z3 As Graphics = Graphics.FromImage(CanvasWork)
        Gra1z3.DrawString("PROCESS", MyFont3, MyBrush3, Pt3)
        ' Everything created above is released here, after the last drawing step.
        Gra2.Dispose() : Gra3.Dispose() : Gra4.Dispose() : Gra5.Dispose() : Gra1z1.Dispose() : Gra6z.Dispose() : Gra6.Dispose()
        Gra2z2.Dispose() : Gra6z2.Dispose() : Gra6z2z.Dispose() : Gra1z3.Dispose()
        Pen1.Dispose() : Pen2.Dispose() : Pen3.Dispose() : Pen1z.Dispose() : Pen3z.Dispose() : Pen2z.Dispose()
        MyFont1.Dispose() : MyFont2.Dispose() : MyFont3.Dispose() : MyBrush1.Dispose() : MyBrush2.Dispose() : MyBrush3.Dispose()

    End Sub

    ''' <summary>
    ''' Draws only from tick 201 on and only when m_Gage_On is 1. The dial color depends on
    ''' m_Jiki_No, but the shot and explosion bars below are drawn for any player value.
    ''' </summary>
    Public Sub Display_Gage1_1_1(ByVal CanvasWork As Bitmap)

        If m_GameTime >= 201 Then
            If m_Gage_On = 1 Then
                If m_Jiki_No = 1 Then Call Display_Ptn_Gage1_1_1(CanvasWork, Color.Yellow)
                If m_Jiki_No = 2 Then Call Display_Ptn_Gage1_1_1(CanvasWork, Color.OrangeRed)
                If m_Jiki_No = 3 Then Call Display_Ptn_Gage1_1_1(CanvasWork, Color.Cyan)

                Dim MyFont4 As New System.Drawing.Font("Geneva", 10, FontStyle.Bold)
                Dim MyBrush4 As New System.Drawing.SolidBrush(Color.Yellow)
                ' The bottom labels sit 70 px above B480, and the bars under them sit 40 px above
                ' it.
                Dim Pt4 As New Point(20 + WG, B480 - 70)
                Dim Gra1z4 As Graphics = Graphics.FromImage(CanvasWork)
                Gra1z4.DrawString("SHOT : " & Str(ch_Jiki1_1_Shot1_1_Py_St), MyFont4, MyBrush4, Pt4)

                Dim Pen4z As New Pen(Color.Red, 16)
                Dim Gra2z4 As Graphics = Graphics.FromImage(CanvasWork)
                Gra2z4.DrawLine(Pen4z, 20 + WG, B480 - 40, 20 + WG + 180, B480 - 40)

                Dim Pen5z As New Pen(Color.Yellow, 16)
                Dim Gra2z5 As Graphics = Graphics.FromImage(CanvasWork)
                ' Shot bar: 3 px per unit of ch_Jiki1_1_Shot1_1_Py_St over a 180 px red track. A
                ' value of 60 fills the track exactly, and larger values draw past its end.
                Gra2z5.DrawLine(Pen5z, 20 + WG, B480 - 40, 20 + WG + 3 * ch_Jiki1_1_Shot1_1_Py_St, B480 - 40)

                Dim MyFont5 As New System.Drawing.Font("Geneva", 12, FontStyle.Bold)
                Dim MyBrush5 As New System.Drawing.SolidBrush(Color.Yellow)
                Dim Pt5 As New Point(410 + WG, B480 - 70)
                Dim Pen6z As New Pen(Color.Red, 24)
                Dim Gra6z3 As Graphics = Graphics.FromImage(CanvasWork)
                Gra6z3.DrawLine(Pen6z, 410 + WG, B480 - 40, 410 + WG + 200, B480 - 40)

                Dim Pen5 As New Pen(Color.Magenta, 16)
                Dim I1 As Integer
                ' Reads all 65 entries 0..64 of ch_Teki1_1_BonBon_Cnt, so the array needs at least
                ' that many. The label is redrawn at the same point on each pass.
                For I1 = 0 To 64
                    Dim Gra2 As Graphics = Graphics.FromImage(CanvasWork)
                    Gra2.DrawString("BAKUHATU", MyFont5, MyBrush5, Pt5)
                    Gra2.Dispose()
                    If ch_Teki1_1_BonBon_Cnt(I1) >= 0 And ch_Teki1_1_BonBon_Cnt(I1) <= 10 Then
                        Dim Gra3 As Graphics = Graphics.FromImage(CanvasWork)
                        Gra3.DrawLine(Pen5, 420 + WG, B480 - 40, 420 + WG + 18 * ch_Teki1_1_BonBon_Cnt(I1), B480 - 40)
                        Gra3.Dispose()
                    End If
                    If ch_Teki1_1_BonBon_Cnt(I1) >= 11 And ch_Teki1_1_BonBon_Cnt(I1) <= 20 Then
                        Dim Gra3 As Graphics = Graphics.FromImage(CanvasWork)
                        Gra3.DrawLine(Pen5, 420 + WG, B480 - 40, 420 + WG + 180 - 18 * (ch_Teki1_1_BonBon_Cnt(I1) - 11), B480 - 40)
                        Gra3.Dispose()
                    End If
                Next
                Gra1z4.Dispose() : Gra2z4.Dispose() : Gra2z5.Dispose() : Gra6z3.Dispose()
                Pen4z.Dispose() : Pen5z.Dispose() : Pen6z.Dispose() : Pen5.Dispose()
                MyFont4.Dispose() : MyBrush4.Dispose() : MyFont5.Dispose() : MyBrush5.Dispose()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Prints m_Jiki_Suu in the player's color: yellow, orange-red or cyan for players 1..3, and
    ''' nothing for any other m_Jiki_No. Str prefixes non-negative numbers with a space, so 10
    ''' appears after a blank.
    ''' </summary>
    Public Sub Display_Ptn_JikiSuu1_1_1(ByVal CanvasWork As Bitmap)

        If m_Jiki_No = 1 Then
            'ストーリー
            Dim MyFont101 As New System.Drawing.Font("Geneva", 6, FontStyle.Bold)
            Dim MyBrush101 As New System.Drawing.SolidBrush(System.Drawing.Color.Yellow)
            Dim Pt101 As New Point(52 + WG, 41)
            Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("JIKI SUU : ▲ * " & Str(m_Jiki_Suu), MyFont101, MyBrush101, Pt101) : Gra1.Dispose() : MyFont101.Dispose() : MyBrush101.Dispose()
        End If
        If m_Jiki_No = 2 Then
            'ストーリー
            Dim MyFont101 As New System.Drawing.Font("Geneva", 6, FontStyle.Bold)
            Dim MyBrush101 As New System.Drawing.SolidBrush(System.Drawing.Color.OrangeRed)
            Dim Pt101 As New Point(52 + WG, 41)
            Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("JIKI SUU : ▲ * " & Str(m_Jiki_Suu), MyFont101, MyBrush101, Pt101) : Gra1.Dispose() : MyFont101.Dispose() : MyBrush101.Dispose()
        End If
        If m_Jiki_No = 3 Then
            'ストーリー
            Dim MyFont101 As New System.Drawing.Font("Geneva", 6, FontStyle.Bold)
            Dim MyBrush101 As New System.Drawing.SolidBrush(System.Drawing.Color.Cyan)
            Dim Pt101 As New Point(52 + WG, 41)
            Dim Gra1 As Graphics = Graphics.FromImage(CanvasWork) : Gra1.DrawString("JIKI SUU : ▲ * " & Str(m_Jiki_Suu), MyFont101, MyBrush101, Pt101) : Gra1.Dispose() : MyFont101.Dispose() : MyBrush101.Dispose()
        End If

    End Sub

End Class
