Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Per-tick update of the player ship. It runs the scripted intro by m_GameTime, then moves by
    ''' velocity, places the side pods, runs down four timers, clamps the position, steps two
    ''' animation counters and handles a pending hit. Nothing happens while m_Back_No is negative.
    ''' </summary>
    Sub MoveJiki1_1()

        If m_Back_No >= 0 Then

            ' The timed intro only runs while Active is 1 or 2. The later blocks do not check
            ' Active.
            If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_Active = 2 Then

                If m_GameTime >= 1 And m_GameTime <= 180 Then
                    ' This X is the midpoint of the clamp range WG to WG + B270 - 50, so the ship
                    ' starts centred.
                    ch_Jiki1_1_Px = (B270 - 50) / 2 + WG
                    ch_Jiki1_1_Py = B480 - 100
                End If
                If m_GameTime >= 181 And m_GameTime <= 200 Then
                    ch_Jiki1_1_Px = (B270 - 50) / 2 + WG
                    ' The climb speeds up by 5 each tick. Over ticks 181-200 the ship rises 5 × (0
                    ' + 1 + … + 19) = 950.
                    ch_Jiki1_1_Py -= 5 * (m_GameTime - 181)
                End If
                ' For ticks 201-220 the ship is held at B480 + 280, which is the start of the rise
                ' at 221.
                If m_GameTime >= 201 And m_GameTime <= 220 Then
                    ch_Jiki1_1_Px = (B270 - 50) / 2 + WG
                    ch_Jiki1_1_Py = B480 + 280
                End If

                ' Seventy ticks at -6 each lift the ship 420, from B480 + 280 up to B480 - 140.
                If m_GameTime >= 221 And m_GameTime <= 290 Then

                    ' Dx is forced to 0 so the rise is straight up.
                    ch_Jiki1_1_Dx = 0

                    ' Any other m_Back_No keeps whatever Dy it already had.
                    If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                        ch_Jiki1_1_Dy = -6
                    End If

                    If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                        ch_Jiki1_1_Dy = -6
                    End If

                    ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                    ch_Jiki1_1_Py += ch_Jiki1_1_Dy

                End If
                ' Runs after this tick's move, so the ship stops from tick 291 onward.
                If m_GameTime = 290 Then ch_Jiki1_1_Dy = 0

            End If

            ' For these m_Back_No values, the move block below lifts the ship 10 per tick. Over
            ' 300 ticks that is 3000. The 260 top clamp ends at tick 3900, so nothing stops this
            ' climb.
            If m_Back_No = 1 Or m_Back_No = 4 Or m_Back_No = 5 Then

                If m_GameTime >= 4701 And m_GameTime <= 5000 Then ch_Jiki1_1_Dy = -10

            End If

            ' Same climb as above, but 300 ticks earlier.
            If m_Back_No = 2 Or m_Back_No = 3 Then

                If m_GameTime >= 4401 And m_GameTime <= 4700 Then ch_Jiki1_1_Dy = -10

            End If

            ' From tick 291 the ship moves by Dx and Dy for any m_Back_No of 1 or more. When
            ' m_Back_No is 0, the ship is never moved here after the intro.
            If m_Back_No >= 1 Then

                If m_GameTime >= 291 Then
                    ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                    ch_Jiki1_1_Py += ch_Jiki1_1_Dy
                End If

            End If

            ' "And" binds tighter than "Or". The pod arrays need at least 2 elements when
            ' m_Jiki_No is 2, and at least 4 when it is 3.
            If m_GameTime >= 1 And m_GameTime <= 200 Or _
               m_GameTime >= 221 And m_GameTime <= 5200 Then

                ' The pods sit at 25 ± 60 across from Px and 50 below Py. With Px = 100, that
                ' gives 65 and 185. Any other m_Jiki_No leaves the pods untouched. During ticks
                ' 201-220 the pods also stay where tick 200 put them.
                If m_Jiki_No = 2 Then
                    ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 25 - 60
                    ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 50
                    ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 25 + 60
                    ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 50
                End If

                ' The outer pair sits at 25 ± 120 across and 70 below.
                If m_Jiki_No = 3 Then
                    ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 25 - 60
                    ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 50
                    ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 25 + 60
                    ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 50
                    ch_Jiki1_1_Op1_1_Px(2) = ch_Jiki1_1_Px + 25 - 120
                    ch_Jiki1_1_Op1_1_Py(2) = ch_Jiki1_1_Py + 70
                    ch_Jiki1_1_Op1_1_Px(3) = ch_Jiki1_1_Px + 25 + 120
                    ch_Jiki1_1_Op1_1_Py(3) = ch_Jiki1_1_Py + 70
                End If

            End If

            ' Each of the four timers drops by one per tick and stops at zero.
            ch_Jiki1_1_Sx1_1 -= 1
            If ch_Jiki1_1_Sx1_1 <= 0 Then ch_Jiki1_1_Sx1_1 = 0
            ch_Jiki1_1_Sy1_1 -= 1
            If ch_Jiki1_1_Sy1_1 <= 0 Then ch_Jiki1_1_Sy1_1 = 0
            ch_Jiki1_1_Sx1_2 -= 1
            If ch_Jiki1_1_Sx1_2 <= 0 Then ch_Jiki1_1_Sx1_2 = 0
            ch_Jiki1_1_Sy1_2 -= 1
            If ch_Jiki1_1_Sy1_2 <= 0 Then ch_Jiki1_1_Sy1_2 = 0

            ' Clamps start only at tick 221, so the off-screen intro positions are never pulled
            ' back.
            If m_GameTime >= 221 Then

                ' Keeps Px inside WG to WG + B270 - 50.
                If ch_Jiki1_1_Px <= WG Then ch_Jiki1_1_Px = WG
                If ch_Jiki1_1_Px >= WG + B270 - 50 Then ch_Jiki1_1_Px = WG + B270 - 50

                If m_GameTime >= 221 And m_GameTime <= 3900 Then
                    If ch_Jiki1_1_Py <= 260 Then ch_Jiki1_1_Py = 260
                End If

                ' Inside this block the test is true only for ticks 221-290. It allows the low
                ' start at B480 + 280.
                If m_GameTime >= 0 And m_GameTime <= 290 Then
                    If ch_Jiki1_1_Py >= B480 + 320 Then ch_Jiki1_1_Py = B480 + 320
                End If

                ' From tick 291 the ship cannot go below B480 - 60. The rise ends at B480 - 140,
                ' which is inside that limit.
                If m_GameTime >= 291 Then
                    If ch_Jiki1_1_Py >= B480 - 60 Then ch_Jiki1_1_Py = B480 - 60
                End If

            End If

            ' When m_Back_No is 0, this animation runs only during ticks 151-200. For other values
            ' it runs from tick 71 on.
            If (m_Back_No = 0 And m_GameTime >= 151 And m_GameTime <= 200) Or _
                (m_Back_No >= 1 And m_GameTime >= 71) Then

                ' Ticks 1-10 raise the counter and ticks 11-20 lower it. It returns to its start
                ' value every 20 ticks.
                If ch_Jiki1_1_BkfCt1_1 >= 0 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                    ch_Jiki1_1_BkfCt1_1 += 1
                End If
                If ch_Jiki1_1_BkfCt1_1 >= 1 And ch_Jiki1_1_BkfCt1_1 <= 10 Then
                    ch_Jiki1_1_BkfCnt1_1 += 1
                End If
                If ch_Jiki1_1_BkfCt1_1 >= 11 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                    ch_Jiki1_1_BkfCnt1_1 -= 1
                End If
                ' After the reset to 0, the next tick's increment makes Ct 1 again.
                If ch_Jiki1_1_BkfCt1_1 >= 20 Then
                    ch_Jiki1_1_BkfCt1_1 = 0
                End If

            End If


            If m_Jiki_Tenmetu = 1 Then
                ' This is an 18-tick cycle, 9 ticks up then 9 ticks down.
                If ch_Jiki1_1_Acnt >= 1 And ch_Jiki1_1_Acnt <= 9 Then
                    ch_Jiki1_1_Acn += 1
                End If
                If ch_Jiki1_1_Acnt >= 10 And ch_Jiki1_1_Acnt <= 18 Then
                    ch_Jiki1_1_Acn -= 1
                End If
                ' Resetting before the increment makes Acnt run 1 to 18.
                If ch_Jiki1_1_Acnt >= 18 Then ch_Jiki1_1_Acnt = 0
                ch_Jiki1_1_Acnt += 1
            Else
                ' Only Acn is cleared. Acnt keeps its value, so flashing picks up mid-cycle when
                ' it is switched back on.
                ch_Jiki1_1_Acn = 0
            End If

            ' While m_Muteki_Mode is nonzero, a pending hit is frozen. Its count does not advance.
            If m_Muteki_Mode = 0 Then

                If ch_Jiki1_1_BonBon > 0 Then

                    ' The count runs from 1 at the first tick of a hit up to 101, where the hit is
                    ' cleared. Recovery therefore takes 100 ticks.
                    If ch_Jiki1_1_BonBon_Cnt >= 0 And ch_Jiki1_1_BonBon_Cnt <= 101 Then ch_Jiki1_1_BonBon_Cnt += 1
                    ' The count reaches 21 only once per hit, so a hit costs exactly one life.
                    If ch_Jiki1_1_BonBon_Cnt = 21 Then
                        m_Jiki_Suu -= 1
                        ' On the last life the hit is cleared at once, Active becomes 2 and
                        ' ch_GameOver_Scnt restarts.
                        If m_Jiki_Suu = 0 Then
                            ch_Jiki1_1_BonBon_Cnt = 0
                            ch_Jiki1_1_BonBon = 0
                            ch_Jiki1_1_Active = 2
                            ch_GameOver_Scnt = 0
                        End If
                    End If

                    If ch_Jiki1_1_BonBon_Cnt >= 101 Then
                        ch_Jiki1_1_BonBon_Cnt = 0
                        ch_Jiki1_1_BonBon = 0
                    End If

                End If

            End If

        End If

    End Sub

End Class
