' Moves every active enemy shot held in 65-by-40 grids of parallel arrays forward by one tick,
' bends some shots along curved paths, and tests each shot against the player. For each active
' slot, the current m_Back_No and the row index i choose a turning schedule. The slot's drt entry
' counts ticks, and the heading dr is rewritten from that count. Rows with no schedule keep their
' heading and fly straight. Position then advances by dx*cos(dr) and dy*sin(dr), shots that leave
' the play area are parked and switched off, and a point-in-box test against ch_Jiki1_1_Px and
' ch_Jiki1_1_Py can set ch_Jiki1_1_BonBon to 1. The arrays are shared form state, so whatever
' launches a shot must set its active flag, position, speeds and counter before this runs; a
' counter of 0 makes the first tick 1, which applies the start heading.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call moves every active slot exactly once, and all turn rates below are degrees per
    ''' call. The shape of a curve is therefore fixed in calls, and its speed on screen depends on
    ''' how often the caller runs this.
    ''' </summary>
    Public Sub MoveTeki1_1_C_V2_Val2_0_0()

        Dim i As Integer
        Dim j As Integer

        ' Both For bounds are inclusive in VB, so every array indexed here needs at least 65 rows
        ' and 40 columns, or an IndexOutOfRangeException is thrown. The row i selects the
        ' schedule, and the column j selects the turn direction.
        For i = 0 To 64
            For j = 0 To 39
                ' A slot whose flag is anything other than 1 is skipped entirely, so its drt, dr
                ' and position stay frozen until it is launched again.
                If ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 1 Then
                    '戦闘ループ開始
                    If m_Back_No = 1 Then
                        '砂嵐並木02
                        If i >= 38 And i <= 41 Then
                            '写真(左曲がり)
                            ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) += 1
                            ' Columns 0-19 and 20-39 run the same schedule with opposite turn
                            ' signs. From a 90-degree start, turning by +a gives cos(90+a) =
                            ' -cos(90-a) with the same sine, so when dx is equal each left-column
                            ' shot mirrors its right-column twin across a vertical line through
                            ' the start point.
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ' Ticks 1 to 3 pin the heading at pi/2. There cos is about 0
                                    ' and sin is 1, so the shot first moves only along y, by dy
                                    ' per call. This step also restores the start heading each
                                    ' time the counter wraps back to 0.
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = (90.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 74 Then
                                    ' This range and the next both add 1.3 degrees, so ticks 4 to
                                    ' 400 act as one stretch. That is 397 ticks times 1.3, or
                                    ' 516.1 degrees, which leaves the heading at 606.1 degrees
                                    ' just before the wrap.
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += (1.3 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += (1.3 / 180.0) * Math.PI
                                End If
                                ' On tick 401 the heading is left alone and only the counter is
                                ' cleared. The next call raises it to 1 and reapplies 90 degrees,
                                ' so the pattern repeats every 401 calls.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If

                            If j >= 20 And j <= 39 Then
                                '写真(右曲がり)
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = (90.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 74 Then
                                    ' This is the mirror of the left-turn stretch: 397 ticks at
                                    ' -1.3 degrees take the heading from 90 to -426.1 degrees.
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= (1.3 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= (1.3 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    ' Each background value has its own If rather than ElseIf, but a single
                    ' m_Back_No can match only one block. A value outside 1 to 4 steers no shots,
                    ' so every active shot flies straight.
                    If m_Back_No = 2 Then
                        '砂嵐並木01
                        If i >= 39 And i <= 42 Then
                            '写真(左曲がり)
                            ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) += 1
                            ' Rows 39 to 42 use the same 1.3-degree schedule that rows 38 to 41
                            ' use when m_Back_No is 1.
                            If j >= 0 And j <= 19 Then
                                ' Only drt = 1 passes both tests here, so ticks 2 and 3 keep the
                                ' heading from tick 1. That heading is still 90 degrees, because
                                ' nothing else changes dr before tick 4.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = (90.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += (1.3 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += (1.3 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                '写真(右曲がり)
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = (90.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 74 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= (1.3 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= (1.3 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If

                        '並木01
                        If (i >= 43 And i <= 47) Or (i >= 48 And i <= 52) Then
                            '100型ATCE
                            ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) += 1
                            ' Rows 43 to 52 use a two-phase pattern. Ticks 4 to 13 turn +3 degrees
                            ' per tick, 30 degrees in all, reaching 120. Ticks 14 to 300 then turn
                            ' back by 1.8 degrees per tick: 287 ticks give 516.6 degrees, ending
                            ' at -396.6.
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = (90.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 13 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += (3.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 14 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= (1.8 / 180.0) * Math.PI
                                End If
                                ' This counter wraps at 301 instead of 401, so the pattern repeats
                                ' every 301 calls.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If

                            If j >= 20 And j <= 39 Then
                                '写真(右曲がり)
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = (90.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 13 Then
                                    ' The right-column mirror swings out to 60 degrees, then
                                    ' climbs 516.6 degrees to 576.6 before the wrap.
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= (3.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 14 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += (1.8 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If


                        ' Row 56 turns slowly at 0.9 degrees per tick from tick 4 to tick 400.
                        ' That is 397 ticks, or 357.3 degrees, so the shot ends 2.7 degrees short
                        ' of a full circle from its 90-degree start.
                        If i = 56 Then
                            'アリゲーター
                            ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                '写真(左曲がり)
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = (90.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += (0.9 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If

                            If j >= 20 And j <= 39 Then
                                '写真(右曲がり)
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = (90.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 400 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= (0.9 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 401 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If

                    If m_Back_No = 3 Then
                        '崖01
                        If i >= 39 And i <= 42 Then
                            '100型ATCE
                            ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) += 1
                            ' Under m_Back_No 3, rows 39 to 42 use the two-phase pattern with a
                            ' gentler return. The heading goes from 90 to 120 degrees, then 287
                            ' ticks times 1.2 degrees, or 344.4, bring it to -224.4.
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = (90.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 13 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += (3.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 14 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= (1.2 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If

                            If j >= 20 And j <= 39 Then
                                '写真(右曲がり)
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = (90.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 13 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= (3.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 14 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += (1.2 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If

                        If i = 56 Then
                            'アリゲーター
                            ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                '写真(左曲がり)
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = (90.0 / 180.0) * Math.PI
                                End If
                                ' Both ranges here subtract 1.2 degrees, so ticks 4 to 300 form
                                ' one 297-tick turn of 356.4 degrees, from 90 down to -266.4. The
                                ' left column turns the opposite way from row 56 under m_Back_No
                                ' 2.
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 13 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= (1.2 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 14 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= (1.2 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If

                            If j >= 20 And j <= 39 Then
                                '写真(右曲がり)
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = (90.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 13 Then
                                    ' The right-column mirror climbs from 90 to 446.4 degrees over
                                    ' the same 297 ticks.
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += (1.2 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 14 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += (1.2 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If

                        End If


                    End If


                    If m_Back_No = 4 Then
                        ' Under m_Back_No 4 only row 56 is steered, and every other active row
                        ' flies straight.
                        If i = 56 Then
                            'アリゲーター
                            ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                '写真(左曲がり)
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ' The left column starts at 110 degrees and the right column
                                    ' at 70, which are symmetric about 90, so the pair still
                                    ' mirrors. In VB, / always returns Double, so the literal 110
                                    ' gives the same result as 110.0. With 297 ticks at 1.5
                                    ' degrees, or 445.5 degrees, the headings end at -335.5 and
                                    ' 515.5.
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = (110 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 13 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= (1.5 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 14 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) -= (1.5 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If


                            If j >= 20 And j <= 39 Then
                                '写真(右曲がり)
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) = (70.0 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 13 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += (1.5 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 14 And ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_dr(i, j) += (1.5 / 180.0) * Math.PI
                                End If
                                If ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_C_V2_Val2_0_0_drt(i, j) = 0
                                End If
                            End If

                        End If


                    End If


                    ' dx scales only the cosine part and dy only the sine part. When they are
                    ' equal, the speed along the curve is constant; when they differ, the path is
                    ' stretched along one axis. Math.Cos(Math.PI / 2) is about 6e-17 rather than
                    ' exactly 0, so at 90 degrees x moves by a negligible amount while y gains the
                    ' full dy.
                    ch_Teki1_1_C_V2_Val2_0_0_x(i, j) += ch_Teki1_1_C_V2_Val2_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_C_V2_Val2_0_0_dr(i, j))
                    ch_Teki1_1_C_V2_Val2_0_0_y(i, j) += ch_Teki1_1_C_V2_Val2_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_C_V2_Val2_0_0_dr(i, j))


                    ' The retirement box reaches 130 past the left and right limits, shifted by
                    ' WG, and 60 past the top and bottom. A shot can therefore be partly out of
                    ' view before it is removed. For example, with WG = 0 and B270 = 500, a shot
                    ' retires at x <= -130 or x >= 630.
                    If ch_Teki1_1_C_V2_Val2_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_C_V2_Val2_0_0_x(i, j) >= (B270 + WG + 130) Or
                         ch_Teki1_1_C_V2_Val2_0_0_y(i, j) <= -60 Or ch_Teki1_1_C_V2_Val2_0_0_y(i, j) >= (B480 + 60) Then
                        ' A retired slot is moved to a fixed parking point and given zero speed,
                        ' and the cleared flag makes later calls skip it. drt and dr are not reset
                        ' here, so the code that launches a shot again must set them.
                        ch_Teki1_1_C_V2_Val2_0_0_x(i, j) = (B270 + 2550)
                        ch_Teki1_1_C_V2_Val2_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_C_V2_Val2_0_0_dx(i, j) = 0
                        ch_Teki1_1_C_V2_Val2_0_0_dy(i, j) = 0
                        ch_Teki1_1_C_V2_Val2_0_0_active(i, j) = 0
                    End If
                    '当り判定(白機)
                    If ch_Teki1_1_C_V2_Val2_0_0_x(i, j) > 0 Then
                        ' The hit test runs even for a slot retired just above, using its parking
                        ' coordinates. Shots at x <= 0 never hit. The Or lets the test run while
                        ' the player is active or not yet hit, and the test stops only once BonBon
                        ' is 1 and Active is not 1.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The shot is tested as a single point against a 30-by-40 rectangle
                            ' offset from the player's origin, with both edges inclusive. For
                            ' example, with Px = 100 and Py = 200, the shot hits for x from 120 to
                            ' 150 and y from 230 to 270.
                            If ch_Teki1_1_C_V2_Val2_0_0_x(i, j) >= (ch_Jiki1_1_Px + 20) And ch_Teki1_1_C_V2_Val2_0_0_x(i, j) <= (ch_Jiki1_1_Px + 50) Then
                                If ch_Teki1_1_C_V2_Val2_0_0_y(i, j) >= (ch_Jiki1_1_Py + 30) And ch_Teki1_1_C_V2_Val2_0_0_y(i, j) <= (ch_Jiki1_1_Py + 70) Then
                                    ' A hit only sets the player's flag. The shot stays active and
                                    ' keeps moving, so it can set the same flag again on later
                                    ' calls.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                    '戦闘ループ終了
                End If
            Next
        Next

    End Sub

End Class
