' Moves every active cell of a 65-by-40 grid of projectiles forward by one tick. In selected rows,
' a per-cell counter drives the heading through a cycle: the heading is snapped to a start angle,
' turned quickly, then turned slowly, and the cycle repeats every 301 ticks. m_Back_No picks which
' row groups turn and at what rates. Each active cell then moves along its heading by its dx/dy
' step sizes, is parked and deactivated once it leaves a box built from WG, B270 and B480, and is
' hit-tested against a box offset from ch_Jiki1_1_Px/Py, which sets ch_Jiki1_1_BonBon. Each call
' is one tick, so every phase length below counts calls.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its only effect is on the ch_Teki1_1_BW_V2_Val0_0_0_
    ''' arrays (active, drt, dr, x, y, dx, dy) and on ch_Jiki1_1_BonBon. Every one of those arrays
    ''' must be at least 65 by 40, because the loops index up to 64 and 39. Only cells whose active
    ''' flag is exactly 1 are touched.
    ''' </summary>
    Public Sub MoveTeki1_1_BW_V2_Val0_0_0()
        Dim i As Integer
        Dim j As Integer
        ' Row index i decides which turn schedule applies under the current m_Back_No. Rows
        ' outside every listed group still move and are hit-tested, but they keep their current
        ' heading.
        For i = 0 To 64
            ' Column index j splits each row into halves 0–19 and 20–39. In most groups the halves
            ' start at angles mirrored about 270° and turn with opposite signs, so they fan out
            ' symmetrically.
            For j = 0 To 39
                ' Any other flag value skips the cell entirely, including movement, the bounds
                ' check and the hit test.
                If ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 1 Then
                    ' Each value of m_Back_No from 1 to 4 has its own row groups, and any other
                    ' value applies no turning, so cells fly straight. The groups are separate If
                    ' blocks rather than ElseIf, so their row ranges must not overlap, or a cell's
                    ' counter would advance twice in one call. As written, no row appears in two
                    ' groups under the same value.
                    If m_Back_No = 1 Then
                        ' Rows 15–18. Every group follows the same counter pattern: ticks 1–3 snap
                        ' dr to a start angle in radians (fed to Math.Cos/Math.Sin below), then
                        ' phases of fast turn, correction and slow drift follow, and tick 301
                        ' resets the counter.
                        If i >= 15 And i <= 18 Then
                            ' The counter is incremented before the phases are tested, so a cell
                            ' arriving with drt 0 is on tick 1 during this call. Only cells in
                            ' scheduled rows advance; a cell in an unlisted row keeps its drt
                            ' unchanged.
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                ' Because the snap repeats for three ticks, any turn applied
                                ' elsewhere during ticks 1–3 would be overwritten.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ' Starts the left half at 220°. Trace: 220° held for ticks
                                    ' 1–3, then 20 ticks of −9° reach 40°, 10 ticks of +5° reach
                                    ' 90°, and 267 ticks of +2° end at 624°. dr is never wrapped
                                    ' into 0–2π; Cos and Sin accept any angle, and the next snap
                                    ' discards the accumulated value.
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 3.839724354387525
                                End If
                                ' The phase ranges do not overlap, so each call applies at most
                                ' one turn step per cell.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.15707963267948966
                                End If
                                ' Correction phase: 10 ticks turning back at 5° per tick.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 33 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.08726646259971647
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 34 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.03490658503988659
                                End If
                                ' Every phase ends at 300, so tick 301 applies no turn and only
                                ' sets the counter to 0. The cycle is therefore 301 calls long
                                ' before the start angle is applied again.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            ' The right half mirrors the left about 270°. It starts at 320° and
                            ' every step has the opposite sign, so the same trace ends at −84°,
                            ' the mirror of 624°.
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 5.585053606381854
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 33 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.08726646259971647
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 34 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.03490658503988659
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Rows 19, 21, 23, 42, 44 and 46. Both column halves start at 270° and
                        ' both turn negatively, so here the direction split is by row rather than
                        ' by column, paired with the group below. The fast phase runs over ticks
                        ' 4–24, one tick longer than in most groups.
                        If i = 19 Or i = 21 Or i = 23 Or i = 42 Or i = 44 Or i = 46 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ' 270° (3π/2) gives a cosine of 0 and a sine of −1, so the
                                    ' cell starts with no x motion and a y step of −dy.
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                ' Trace: 21 ticks of −9° take 270° to 81°. Then 276 ticks of −0.9°
                                ' from tick 25 to 300 end near −167.4°.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 24 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.15707963267948966
                                End If
                                ' From tick 25 the drift is a tenth of the fast step: 0.9° against
                                ' 9°.
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 25 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 24 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 25 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Rows 20, 22, 24, 43, 45 and 47 interleave with the group above. They use
                        ' the same start angle and rates with the opposite sign, so neighbouring
                        ' rows curve away from each other.
                        If i = 20 Or i = 22 Or i = 24 Or i = 43 Or i = 45 Or i = 47 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 24 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 25 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 24 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 25 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Rows 25–27 start at 270°. After 20 fast ticks of 9°, the left half
                        ' reaches 90° and the right half 450°, and each then drifts 0.8° per tick
                        ' in the same direction for ticks 24–300.
                        If i >= 25 And i <= 27 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ' 0.8° per tick over 277 ticks adds 221.6° of slow turn,
                                    ' ending the left half near −131.6°.
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.013962634015954637
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.013962634015954637
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Rows 38–41 follow the same three-phase shape as rows 15–18, but with
                        ' starts of 230° and 310°, fast steps of 10°, and phases at ticks 4–23,
                        ' 24–34 and 35–300.
                        If i >= 38 And i <= 41 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ' Left-half trace: 230° drops to 30° after the fast phase,
                                    ' rises to 85° after 11 ticks of +5°, and reaches 617° after
                                    ' 266 ticks of +2°.
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.014257279586958
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.17453292519943295
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 34 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.08726646259971647
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 35 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.03490658503988659
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ' The right half starts at 310°, the mirror of 230° about
                                    ' 270°, and ends at −77°, the mirror of 617°.
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 5.410520681182422
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.17453292519943295
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 34 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.08726646259971647
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 35 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.03490658503988659
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' VB's And binds tighter than Or, so this reads (48–50) or (51–55), which
                        ' is every row from 48 to 55 inclusive.
                        If i >= 48 And i <= 50 Or i >= 51 And i <= 55 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.013962634015954637
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.013962634015954637
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Row 56 gets the gentlest drift under this value: 0.6° per tick after the
                        ' fast phase.
                        If i = 56 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ' 0.6° per tick over the 277 ticks from 24 to 300 totals
                                    ' 166.2°.
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.010471975511965976
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.010471975511965976
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    ' Under value 2 the starts are mostly tilted off 270°, and the fast steps are
                    ' mostly 8°. Rows 5–9 are turned here, which value 1 does not do.
                    If m_Back_No = 2 Then
                        ' Rows 5–9 and 15–19. Left-half trace: 260° for ticks 1–3, then 20 ticks
                        ' of −8° to 100°, then 277 ticks of −1.1° to about −204.7°.
                        If i >= 5 And i <= 9 Or i >= 15 And i <= 19 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.537856055185257
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.019198621771937627
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ' 280° is the mirror of 260° about 270°. With opposite-signed
                                    ' steps, the right half ends near 744.7°.
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.886921905584122
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.019198621771937627
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Rows 20–23 and 36–38 start both halves at 270° and then split by column
                        ' sign: 9° fast steps, then 0.9° drift.
                        If i >= 20 And i <= 23 Or i >= 36 And i <= 38 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Rows 24–29 start at 250° on the left and 290° on the right, with 8° fast
                        ' steps and then 0.9° drift. Row 55 below repeats this schedule exactly.
                        If i >= 24 And i <= 29 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ' Left-half trace: 250° drops to 90° after 20 ticks of −8°,
                                    ' then to about −159.3° after 277 ticks of −0.9°.
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.363323129985823
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 5.061454830783555
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Covers rows 39–52 plus 56, because the Or-chained ranges 39–42, 43–47
                        ' and 48–52 meet end to end. Rows 53 and 54 are not turned under this
                        ' value.
                        If i >= 39 And i <= 42 Or i >= 43 And i <= 47 Or i >= 48 And i <= 52 Or i = 56 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.010471975511965976
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.010471975511965976
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Row 55 has its own block and uses the same schedule as rows 24–29.
                        If i = 55 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.363323129985823
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 5.061454830783555
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    ' Every group under value 3 uses 8° fast steps and 0.9° drift.
                    If m_Back_No = 3 Then
                        ' Rows 20–29 and 39–47 use mirrored starts of 250° and 290° with opposite
                        ' turn signs.
                        If i >= 20 And i <= 29 Or i >= 39 And i <= 42 Or i >= 43 And i <= 47 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.363323129985823
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 5.061454830783555
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Rows 30–32 start both halves at 290°, and both turn positively, so
                        ' unlike the other value-3 groups the halves do not mirror. Trace: 290°
                        ' rises to 450° after the fast phase, then to about 699.3° after 277 ticks
                        ' of +0.9°.
                        If i >= 30 And i <= 32 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 5.061454830783555
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 5.061454830783555
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Under value 3, row 56 uses the same schedule as rows 20–29.
                        If i = 56 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.363323129985823
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 5.061454830783555
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.13962634015954636
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.015707963267948967
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    ' Value 4 turns only row 56: a 270° start for both halves, 9° fast steps, then
                    ' 1° drift.
                    If m_Back_No = 4 Then
                        If i = 56 Then
                            ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) += 1
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ' 1° per tick across ticks 24–300 adds 277° in all.
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) -= 0.017453292519943295
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 3 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) = 4.71238898038469
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 23 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) <= 300 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j) += 0.017453292519943295
                                End If
                                If ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) >= 301 Then
                                    ch_Teki1_1_BW_V2_Val0_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    ' Each tick moves x by dx·cos(dr) and y by dy·sin(dr), so dx and dy are
                    ' separate per-axis scales rather than a speed and an angle. Example: at dr
                    ' 220° with dx = dy = 5, x drops by about 3.83 and y by about 3.21.
                    ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) += (ch_Teki1_1_BW_V2_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j)))
                    ' Cells in rows that no group covers under the current m_Back_No move here
                    ' with whatever dr they already held.
                    ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) += (ch_Teki1_1_BW_V2_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_BW_V2_Val0_0_0_dr(i, j)))
                    ' A cell leaves when x is at or past −330+WG or B270+WG+330, or when y is at
                    ' or past −60 or B480+60. Because the tests use <= and >=, touching an edge
                    ' counts as leaving; for example, with WG at 0, a cell at x −330 is removed.
                    If ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) <= (-330 + WG) Or ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) >= (B270 + WG + 330) Or ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) <= (-60) Or ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) >= (B480 + 60) Then
                        ' A cell that leaves is parked at x B270+2550 and y (B480−10)/2.
                        ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) = (B270 + 2550)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) = ((B480 - 10) / 2)
                        ' Zeroing both step sizes keeps the parked cell still even if its flag
                        ' were set back to 1 without new dx and dy.
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(i, j) = 0
                        ' Clearing the flag stops later calls from moving or testing the cell. drt
                        ' and dr are not reset here. The hit test below still runs for this cell
                        ' on this pass, using the parked coordinates.
                        ch_Teki1_1_BW_V2_Val0_0_0_active(i, j) = 0
                    End If
                    ' Cells at x 0 or to its left are never hit-tested.
                    If ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) > 0 Then
                        ' Testing continues while ch_Jiki1_1_Active is 1, even if BonBon is
                        ' already 1; otherwise it runs only while BonBon is still 0. VB's Or does
                        ' not short-circuit, so both fields are read every time.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans 30 units in x, from Px+20 to Px+50 inclusive, and
                            ' 40 units in y, from Py+30 to Py+70. Example: with Px 100 and Py 200,
                            ' the box is x 120–150 and y 230–270, so a cell at (135, 250) counts
                            ' as a hit.
                            If ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) >= (ch_Jiki1_1_Px + 20) And ch_Teki1_1_BW_V2_Val0_0_0_x(i, j) <= (ch_Jiki1_1_Px + 50) Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) >= (ch_Jiki1_1_Py + 30) And ch_Teki1_1_BW_V2_Val0_0_0_y(i, j) <= (ch_Jiki1_1_Py + 70) Then
                                    ' A hit only sets the flag: the cell stays active and keeps
                                    ' moving, and nothing here sets BonBon back to 0.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
End Class
