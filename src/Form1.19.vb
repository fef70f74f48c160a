' Runs the per-frame enemy work for part of Form1: stage routines walk enemy slots 0 to 56 to draw
' live enemies or run a destroyed enemy's countdown; a 65 by 65 debris grid is reset, spawned,
' moved and drawn; and a stage-1 timetable places enemies at fixed ticks. All parts share the
' ch_Teki1_1_* arrays. BonBon_Cnt, advanced in DisplayTeki_0_56_St4, decides both when debris
' spawns and what size it is drawn at. InitTeki1_1_Bakuhatuen1_1_0 must run before the move
' routine so that every particle starts inactive at the parking spot.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.ApplicationServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only when m_Back_No is 4. For each active slot whose BonBon is above 0, the slot counts
    ''' down to removal, is parked and is scored. For a slot whose BonBon is still 0, only slot 56
    ''' gets moved and drawn.
    ''' </summary>
    Public Sub DisplayTeki_0_56_St4(ByVal CanvasWork As Bitmap)
        Dim i As Integer


        If m_Back_No = 4 Then

            For i = 0 To 56

                If ch_Teki1_1_Active(i) = 1 Then
                    If ch_Teki1_1_BonBon(i) = 0 Then
                        If i = 56 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No4(CanvasWork, i)
                        End If
                    End If
                    If ch_Teki1_1_BonBon(i) > 0 Then
                        ' Zeroing the velocity keeps the wreck in place while its counter runs, so
                        ' debris spawned from Px/Py stays anchored to one point.
                        ch_Teki1_1_Dx(i) = 0
                        ch_Teki1_1_Dy(i) = 0
                        ' The counter goes up by one per call. A slot starting from 0 therefore
                        ' passes through 1 to 22, which is the window the debris move and draw
                        ' routines test.
                        ch_Teki1_1_BonBon_Cnt(i) += 1

                        ' The 22nd increment from 0 reaches 22 and finishes the enemy.
                        If ch_Teki1_1_BonBon_Cnt(i) >= 22 Then
                            ch_Teki1_1_Px(i) = 3550
                            ch_Teki1_1_Py(i) = (B270 - 30) / 2 + WG
                            ' Inside this routine m_Back_No is always 4, so only the slot range 0
                            ' to 9 decides whether Mrt1_1 and Mr1_1 are cleared.
                            If m_Back_No >= 1 And m_Back_No <= 7 Then
                                If i >= 0 And i <= 9 Then
                                    ch_Teki1_1_Mrt1_1(i) = 0
                                    ch_Teki1_1_Mr1_1(i) = 0
                                End If
                            End If
                            ' Setting the counter to 23 puts it outside both debris windows (1 to
                            ' 22 for spawning, 1 to 22 for drawing). No new particles spawn for
                            ' this slot and its remaining ones are no longer drawn, although the
                            ' move routine keeps advancing them until they leave the area.
                            ch_Teki1_1_BonBon_Cnt(i) = 23
                            ch_Teki1_1_BonBon(i) = 0
                            ch_Teki1_1_Active(i) = 0
                            ' Score is (32 + 2*(2+i)) * m_Jiki_No * m_Back_No. For example, i = 56
                            ' with m_Jiki_No 2 gives (32+116)*2*4 = 1184, added to m_Score_p2. At
                            ' most one branch fires. For m_Jiki_No outside 1 to 3 no score is
                            ' added, but m_Gekituisuu still counts the kill.
                            If m_Jiki_No = 1 Then
                                m_Score_p1 += (32 + (2 * (2 + i))) * m_Jiki_No * m_Back_No
                            End If
                            If m_Jiki_No = 2 Then
                                m_Score_p2 += (32 + (2 * (2 + i))) * m_Jiki_No * m_Back_No
                            End If
                            If m_Jiki_No = 3 Then
                                m_Score_p3 += (32 + (2 * (2 + i))) * m_Jiki_No * m_Back_No
                            End If
                            m_Gekituisuu += 1

                        End If

                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Acts only when m_Back_No is 5. Slots 53 to 56 each map to their own pattern drawer, No1 to
    ''' No4. The same calls run whether BonBon is 0 or above 0, so this routine never advances a
    ''' countdown, removes an enemy or adds score. A negative BonBon falls through both branches and
    ''' draws nothing.
    ''' </summary>
    Public Sub DisplayTeki_0_56_St5(ByVal CanvasWork As Bitmap)
        Dim i As Integer


        If m_Back_No = 5 Then

            For i = 0 To 56

                If ch_Teki1_1_Active(i) = 1 Then
                    If ch_Teki1_1_BonBon(i) = 0 Then
                        If i = 53 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No1(CanvasWork, i)
                        End If
                        If i = 54 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No2(CanvasWork, i)
                        End If
                        If i = 55 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No3(CanvasWork, i)
                        End If
                        If i = 56 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No4(CanvasWork, i)
                        End If
                    End If
                    ' This branch repeats the BonBon = 0 branch exactly, so an exploding enemy in
                    ' this stage keeps its normal movement and drawing here.
                    If ch_Teki1_1_BonBon(i) > 0 Then
                        If i = 53 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No1(CanvasWork, i)
                        End If
                        If i = 54 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No2(CanvasWork, i)
                        End If
                        If i = 55 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No3(CanvasWork, i)
                        End If
                        If i = 56 Then
                            Teki1_1_Kaihei2_8(i)
                            Display_Ptn_Teki_56_No4(CanvasWork, i)
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Parks every particle of every enemy slot at (-2550, -3550) with zero velocity and an
    ''' inactive flag, then zeroes each slot's particle count. Both array dimensions must accept
    ''' index 64.
    ''' </summary>
    Public Sub InitTeki1_1_Bakuhatuen1_1_0()
        Dim i, j As Integer
        For i = 0 To 64
            For j = 0 To 64
                ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) = -2550
                ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) = -3550
                ch_Teki1_1_Bakuhatuen1_1_0_dx(i, j) = 0
                ch_Teki1_1_Bakuhatuen1_1_0_dy(i, j) = 0
                ch_Teki1_1_Bakuhatuen1_1_0_bonbon(i, j) = 0
                ch_Teki1_1_Bakuhatuen1_1_0_active(i, j) = 0
            Next
            ch_Teki1_1_Bakuhatuen1_1_0_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Each call first respawns, then advances, every particle of every slot. BonBon_Cnt is read
    ''' for indices up to 64, so that array must also span 65 entries.
    ''' </summary>
    Public Sub MoveTeki1_1_Bakuhatuen1_1_0()
        Dim i, j As Integer
        For i = 0 To 64
            For j = 0 To 64

                ' While the slot's countdown is in 1 to 22 and the enemy is still active, every
                ' inactive particle is re-armed on each call. Particles that leave the area are
                ' therefore replaced until the countdown ends.
                If ch_Teki1_1_BonBon_Cnt(i) >= 1 And ch_Teki1_1_BonBon_Cnt(i) <= 22 Then
                    If ch_Teki1_1_Bakuhatuen1_1_0_active(i, j) = 0 And ch_Teki1_1_Active(i) = 1 Then

                        ' The spawn point is offset 15 in x and y from the enemy's stored
                        ' position.
                        ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) = ch_Teki1_1_Px(i) + 15
                        ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) = ch_Teki1_1_Py(i) + 15
                        ' If Next(n) yields 0 to n-1 as System.Random does, dx falls in -22 to 24
                        ' and dy in -64 to 10. Most particles therefore start moving upward with a
                        ' sideways spread.
                        ch_Teki1_1_Bakuhatuen1_1_0_dx(i, j) = Rnd.Next(24) - Rnd.Next(24) + 1
                        ch_Teki1_1_Bakuhatuen1_1_0_dy(i, j) = -Rnd.Next(64) + Rnd.Next(12) - 1
                        ch_Teki1_1_Bakuhatuen1_1_0_bonbon(i, j) = 0
                        ch_Teki1_1_Bakuhatuen1_1_0_active(i, j) = 1

                    End If
                End If
                If ch_Teki1_1_Bakuhatuen1_1_0_active(i, j) = 1 Then

                    ' Position is updated before a zero velocity is replaced. A particle drawn
                    ' with dx 0 stays still on this call and moves 20 right on every later call;
                    ' dy 0 becomes 20 upward.
                    ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) += ch_Teki1_1_Bakuhatuen1_1_0_dx(i, j)
                    ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) += ch_Teki1_1_Bakuhatuen1_1_0_dy(i, j)
                    If ch_Teki1_1_Bakuhatuen1_1_0_dx(i, j) = 0 Then ch_Teki1_1_Bakuhatuen1_1_0_dx(i, j) = 20
                    If ch_Teki1_1_Bakuhatuen1_1_0_dy(i, j) = 0 Then ch_Teki1_1_Bakuhatuen1_1_0_dy(i, j) = -20
                    ' A particle is culled once it is 100 beyond the play area: x at or below
                    ' WG-100 or at or above B270+100+WG, or y at or below -100 or at or above
                    ' B480+100. After parking it becomes inactive and can be respawned on the next
                    ' call if the countdown is still running.
                    If ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) <= (-100 + WG) Or ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) >= (B270 + 100 + WG) Or ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) <= -100 Or ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) >= (B480 + 100) Then
                        ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) = -2550
                        ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) = -3550
                        ch_Teki1_1_Bakuhatuen1_1_0_active(i, j) = 0
                    End If

                End If

            Next
        Next
    End Sub
    ''' <summary>
    ''' Draws active particles onto CanvasWork through one Graphics object that the Using block
    ''' disposes. Only slots 0 to 56 are drawn, so particles belonging to slots 57 to 64 move but
    ''' never appear.
    ''' </summary>
    Public Sub DisplayTeki1_1_Bakuhatuen1_1_0(ByVal CanvasWork As Bitmap)
        Dim i, j As Integer
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)
        For i = 0 To 64
            For j = 0 To 64

                If ch_Teki1_1_Bakuhatuen1_1_0_active(i, j) = 1 Then


                    If i >= 0 And i <= 56 Then

                        ' First phase, with counter 1 to 11: the particle index j picks a fixed
                        ' size band. j 0 to 15 draws 20px, 16 to 31 draws 40px, 32 to 47 draws
                        ' 60px, and 48 to 64 draws 80px. Each is centred on the particle by
                        ' subtracting half its size (10, 20, 30 or 40). Each band copies an 80 by
                        ' 80 source cell at x 80, 160, 240 or 400 from one of two sheets.
                        If ch_Teki1_1_BonBon_Cnt(i) >= 1 And ch_Teki1_1_BonBon_Cnt(i) <= 11 Then

                            If j >= 0 And j <= 15 Then
                                gCanvas.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) - (80 \ 8), ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) - (80 \ 8)), New Size(20, 20)), New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                            If j >= 16 And j <= 31 Then
                                gCanvas.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) - (80 \ 4), ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) - (80 \ 4)), New Size(40, 40)), New Rectangle(New Point(160, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                            If j >= 32 And j <= 47 Then
                                gCanvas.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) - ((80 \ 8) * 3), ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) - ((80 \ 8) * 3)), New Size(60, 60)), New Rectangle(New Point(240, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                            If j >= 48 And j <= 55 Then
                                gCanvas.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) - ((80 \ 4) * 2), ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) - ((80 \ 4) * 2)), New Size(80, 80)), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                            If j >= 56 And j <= 64 Then
                                gCanvas.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) - ((80 \ 4) * 2), ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) - ((80 \ 4) * 2)), New Size(80, 80)), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                        End If
                        ' Second phase, with counter 12 to 22: let k = counter - 12. Each band
                        ' shrinks by 2k, 4k, 6k or 8k and its offset grows by half that amount, so
                        ' the sprite stays centred. For example, j = 20 at counter 15 gives k = 3,
                        ' size 40-12 = 28 and offset -20+6 = -14. At counter 22, k = 10 and every
                        ' band reaches size 0.
                        If ch_Teki1_1_BonBon_Cnt(i) >= 12 And ch_Teki1_1_BonBon_Cnt(i) <= 22 Then

                            If j >= 0 And j <= 15 Then
                                gCanvas.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) - (80 \ 8) + (ch_Teki1_1_BonBon_Cnt(i) - 12), ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) - (80 \ 8) + (ch_Teki1_1_BonBon_Cnt(i) - 12)), New Size(20 - (2 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), 20 - (2 * (ch_Teki1_1_BonBon_Cnt(i) - 12)))), New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                            If j >= 16 And j <= 31 Then
                                gCanvas.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) - (80 \ 4) + (2 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) - (80 \ 4) + (2 * (ch_Teki1_1_BonBon_Cnt(i) - 12))), New Size(40 - (4 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), 40 - (4 * (ch_Teki1_1_BonBon_Cnt(i) - 12)))), New Rectangle(New Point(160, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                            If j >= 32 And j <= 47 Then
                                gCanvas.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) - ((80 \ 8) * 3) + (3 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) - ((80 \ 8) * 3) + (3 * (ch_Teki1_1_BonBon_Cnt(i) - 12))), New Size(60 - (6 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), 60 - (6 * (ch_Teki1_1_BonBon_Cnt(i) - 12)))), New Rectangle(New Point(240, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                            If j >= 48 And j <= 55 Then
                                gCanvas.DrawImage(PicZbak5b_y.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) - ((80 \ 4) * 2) + (4 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) - ((80 \ 4) * 2) + (4 * (ch_Teki1_1_BonBon_Cnt(i) - 12))), New Size(80 - (8 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), 80 - (8 * (ch_Teki1_1_BonBon_Cnt(i) - 12)))), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                            If j >= 56 And j <= 64 Then
                                gCanvas.DrawImage(PicZbak5b.Image, New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) - ((80 \ 4) * 2) + (4 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) - ((80 \ 4) * 2) + (4 * (ch_Teki1_1_BonBon_Cnt(i) - 12))), New Size(80 - (8 * (ch_Teki1_1_BonBon_Cnt(i) - 12)), 80 - (8 * (ch_Teki1_1_BonBon_Cnt(i) - 12)))), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            End If
                        End If

                    End If


                End If

            Next
        Next
        End Using
    End Sub

    ''' <summary>
    ''' Stage-1 timetable, active only when m_Back_No is 1. Each spawn fires only on a call made
    ''' while m_GameTime equals its tick exactly, so a tick value the caller skips would drop that
    ''' spawn. Every x is measured from (B270-30)/2 + WG, with the offsets placing enemies left or
    ''' right of it.
    ''' </summary>
    Public Sub Put_GameNo01()

        If m_Back_No = 1 Then
            ' The arguments are: the enemy slot, x, the y of -300, and the pair 4, 4 passed
            ' unchanged to PutTeki1_1p.
            If m_GameTime = 600 Then PutTeki1_1p(0, ((B270 - 30) / 2) + WG, -300, 4, 4)
            If m_GameTime = 630 Then PutTeki1_1p(1, ((B270 - 30) / 2) + WG, -300, 4, 4)
            If m_GameTime = 660 Then PutTeki1_1p(2, ((B270 - 30) / 2) + WG, -300, 4, 4)
            If m_GameTime = 700 Then PutTeki1_1p(3, ((B270 - 30) / 2) + WG, -300, 4, 4)

            If m_GameTime = 750 Then PutTeki1_1p(4, ((B270 - 30) / 2) + WG - 120, -300, 4, 4)
            If m_GameTime = 800 Then PutTeki1_1p(5, ((B270 - 30) / 2) + WG + 120, -300, 4, 4)

            If m_GameTime = 850 Then PutTeki1_1p(6, ((B270 - 30) / 2) + WG, -300, 4, 4)
            If m_GameTime = 910 Then PutTeki1_1p(7, ((B270 - 30) / 2) + WG - 190, -300, 4, 4)
            If m_GameTime = 970 Then PutTeki1_1p(8, ((B270 - 30) / 2) + WG + 190, -300, 4, 4)

            ' Slots 9 to 14 differ from the rest: they use y 300 instead of -300, with slots 9 to
            ' 11 placed 380 to the left and slots 12 to 14 placed 380 to the right of the shared
            ' base.
            If m_GameTime = 1030 Then PutTeki1_1p(9, ((B270 - 30) / 2) - 380 + WG, 300, 4, 4)
            If m_GameTime = 1090 Then PutTeki1_1p(10, ((B270 - 30) / 2) - 380 + WG, 300, 4, 4)
            If m_GameTime = 1150 Then PutTeki1_1p(11, ((B270 - 30) / 2) - 380 + WG, 300, 4, 4)

            ' Tick 1150 fires two spawns in source order, slot 11 then slot 12. Tick 1250 does the
            ' same with slot 14 then slot 51.
            If m_GameTime = 1150 Then PutTeki1_1p(12, ((B270 - 30) / 2) + 380 + WG, 300, 4, 4)
            If m_GameTime = 1200 Then PutTeki1_1p(13, ((B270 - 30) / 2) + 380 + WG, 300, 4, 4)
            If m_GameTime = 1250 Then PutTeki1_1p(14, ((B270 - 30) / 2) + 380 + WG, 300, 4, 4)

            If m_GameTime = 1250 Then PutTeki1_1p(51, ((B270 - 30) / 2) + WG + 10, -300, 4, 4)
            If m_GameTime = 1300 Then PutTeki1_1p(15, ((B270 - 30) / 2) + WG + 80, -300, 4, 4)
            If m_GameTime = 1350 Then PutTeki1_1p(16, ((B270 - 30) / 2) + WG + 80 - 150, -300, 4, 4)
            If m_GameTime = 1350 Then PutTeki1_1p(17, ((B270 - 30) / 2) + WG + 80 + 150, -300, 4, 4)
            If m_GameTime = 1400 Then PutTeki1_1p(18, ((B270 - 30) / 2) + WG + 80, -300, 4, 4)

            If m_GameTime = 1450 Then PutTeki1_1p(25, ((B270 - 30) / 2) + WG + 20, -300, 4, 4)
            If m_GameTime = 1500 Then PutTeki1_1p(19, ((B270 - 30) / 2) + WG + 20 - 160, -300, 4, 4)
            If m_GameTime = 1500 Then PutTeki1_1p(20, ((B270 - 30) / 2) + WG + 20 + 160, -300, 4, 4)

            If m_GameTime = 1650 Then PutTeki1_1p(26, ((B270 - 30) / 2) + WG + 20, -300, 4, 4)
            If m_GameTime = 1700 Then PutTeki1_1p(21, ((B270 - 30) / 2) + WG + 20 - 160, -300, 4, 4)
            If m_GameTime = 1700 Then PutTeki1_1p(22, ((B270 - 30) / 2) + WG + 20 + 160, -300, 4, 4)

            If m_GameTime = 1850 Then PutTeki1_1p(27, ((B270 - 30) / 2) + WG + 20, -300, 4, 4)
            If m_GameTime = 1900 Then PutTeki1_1p(23, ((B270 - 30) / 2) + WG + 20 - 160, -300, 4, 4)
            If m_GameTime = 1900 Then PutTeki1_1p(24, ((B270 - 30) / 2) + WG + 20 + 160, -300, 4, 4)

            If m_GameTime = 1950 Then PutTeki1_1p(28, ((B270 - 30) / 2) + WG, -300, 4, 4)
            ' The colon joins two calls under one If, so both enemies of the pair spawn on the
            ' same tick, mirrored 160 to either side.
            If m_GameTime = 2000 Then PutTeki1_1p(29, ((B270 - 30) / 2) + WG - 160, -300, 4, 4) : PutTeki1_1p(30, ((B270 - 30) / 2) + WG + 160, -300, 4, 4)

            If m_GameTime = 2050 Then PutTeki1_1p(31, ((B270 - 30) / 2) + WG - 120, -300, 4, 4) : PutTeki1_1p(32, ((B270 - 30) / 2) + WG + 120, -300, 4, 4)
            If m_GameTime = 2100 Then PutTeki1_1p(33, ((B270 - 30) / 2) + WG - 120, -300, 4, 4) : PutTeki1_1p(34, ((B270 - 30) / 2) + WG + 120, -300, 4, 4)

            If m_GameTime = 2150 Then PutTeki1_1p(35, ((B270 - 30) / 2) + WG - 160, -300, 4, 4) : PutTeki1_1p(36, ((B270 - 30) / 2) + WG + 160, -300, 4, 4)
            If m_GameTime = 2200 Then PutTeki1_1p(37, ((B270 - 30) / 2) + WG, -300, 4, 4)
            If m_GameTime = 2250 Then PutTeki1_1p(38, ((B270 - 30) / 2) + WG, -300, 4, 4)

            If m_GameTime = 2350 Then PutTeki1_1p(39, ((B270 - 30) / 2) + WG - 180, -300, 4, 4)
            If m_GameTime = 2450 Then PutTeki1_1p(40, ((B270 - 30) / 2) + WG + 180, -300, 4, 4)
            If m_GameTime = 2550 Then PutTeki1_1p(41, ((B270 - 30) / 2) + WG, -300, 4, 4)

            If m_GameTime = 2750 Then PutTeki1_1p(42, ((B270 - 30) / 2) + WG + 10 - 160, -300, 4, 4) : PutTeki1_1p(43, ((B270 - 30) / 2) + WG + 10 + 160, -300, 4, 4)
            ' From here on, single enemies at +10 alternate with mirrored pairs at +10 ± 160, 50
            ' or 150 ticks apart.
            If m_GameTime = 2800 Then PutTeki1_1p(48, ((B270 - 30) / 2) + WG + 10, -300, 4, 4)
            If m_GameTime = 2950 Then PutTeki1_1p(44, ((B270 - 30) / 2) + WG + 10 - 160, -300, 4, 4) : PutTeki1_1p(45, ((B270 - 30) / 2) + WG + 10 + 160, -300, 4, 4)
            If m_GameTime = 3000 Then PutTeki1_1p(49, ((B270 - 30) / 2) + WG + 10, -300, 4, 4)
            If m_GameTime = 3150 Then PutTeki1_1p(46, ((B270 - 30) / 2) + WG + 10 - 160, -300, 4, 4) : PutTeki1_1p(47, ((B270 - 30) / 2) + WG + 10 + 160, -300, 4, 4)
            If m_GameTime = 3200 Then PutTeki1_1p(50, ((B270 - 30) / 2) + WG + 10, -300, 4, 4)


            If m_GameTime = 3300 Then PutTeki1_1p(52, ((B270 - 30) / 2) + WG + 10, -300, 4, 4)
            If m_GameTime = 3370 Then PutTeki1_1p(53, ((B270 - 30) / 2) + WG + 10 - 160, -300, 4, 4) : PutTeki1_1p(54, ((B270 - 30) / 2) + WG + 10 + 160, -300, 4, 4)
            If m_GameTime = 3450 Then PutTeki1_1p(55, ((B270 - 30) / 2) + WG + 10, -300, 4, 4)
            ' Although written last, tick 3330 comes before 3370 and 3450, so slot 56 spawns
            ' earlier than slots 53 to 55. Line order does not matter because every tick is
            ' distinct. Slot 56 alone gets offset +40 and passes 2, 2 instead of 4, 4.
            If m_GameTime = 3330 Then PutTeki1_1p(56, ((B270 - 30) / 2) + WG + 40, -300, 2, 2)

        End If
    End Sub

End Class
