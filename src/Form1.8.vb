' Moves every active standard shot forward by one step per call. For each shot slot it picks a
' heading in radians from three things: the pattern m_Jiki_No, the shot type ch_Jiki1_1_Shot1_1_No
' and the band the slot index falls in. It then adds Dx times the cosine and Dy times the sine of
' that heading to the slot's position. Some bands keep a fixed heading, while others are steered
' by the per-slot step counter Drt through a start angle, a fast turn and a slower turn, and every
' steered band returns its counter to 0 after step 300. A slot that passes the limits built from
' WG, B270 and B480 is parked at -5550 and deactivated. Each shot that was active at the start of
' its turn is then box-tested against enemy slots 0 to 64, which sets ch_Teki1_1_BonBon and the
' hit matrix ch_Jiki1_1_Shot1_1_Stb and clears Active on a scoring hit; all state lives in
' form-level arrays, so a shot only keeps flying while the method is called again each step.
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; its results are the updated shot arrays (Px, Py, Dr,
    ''' Drt, Dx, Dy, Active, Stb) and ch_Teki1_1_BonBon. It reads the enemy positions ch_Teki1_1_Px
    ''' and ch_Teki1_1_Py but never changes them. Every array it indexes must reach the indexes used
    ''' here: shot arrays up to ch_Jiki1_1_Shot1_1_MAX, enemy arrays up to 64, and Stb up to that
    ''' MAX in its first dimension and 64 in its second. Otherwise the indexing fails at run time
    ''' part-way through a frame, after some slots have already moved.
    ''' </summary>
    Public Sub MoveJiki1_1Shot1_1()

        'スタンダードショット
        Dim int_Shot_No As Integer
        ' The For bound is inclusive, so slots run from 0 through ch_Jiki1_1_Shot1_1_MAX. The slot
        ' number alone decides which band, and so which flight path, a shot gets. A shot stored in
        ' slot 65, for example, follows the rules of the 60–79 band whatever fired it.
        For int_Shot_No = 0 To ch_Jiki1_1_Shot1_1_MAX

            ' Only a slot whose Active is exactly 1 is moved, steered or hit-tested; any other
            ' value leaves every field of that slot unchanged for this call. The flag is read
            ' once, here. A slot cleared later in this same pass, by the bounds test or by a hit,
            ' still runs to the end of its loop body.
            If (ch_Jiki1_1_Shot1_1_Active(int_Shot_No) = 1) Then
                'ショットは動作中であれば、

                If (m_Jiki_No = 1) Then
                    'パターン１はショットの速度一定

                    ch_Jiki1_1_Shot1_1_Dx(int_Shot_No) = 30
                    ' Pattern 1 sets both speeds to 30 on every call, so any other value stored in
                    ' Dx or Dy earlier is overwritten before use. The move multiplies Dx by the
                    ' cosine and Dy by the sine of one heading, so equal speeds give a step 30
                    ' units long in any direction. At 264 degrees, for example, X changes by about
                    ' -3.1 and Y by about -29.8. Unlike patterns 2 and 3, this pattern does not
                    ' advance Drt at this level; only the steered blocks below increment it
                    ' themselves.
                    ch_Jiki1_1_Shot1_1_Dy(int_Shot_No) = 30

                    ' For types 1 to 5 the listed bands get a fixed heading, re-applied on each
                    ' call, and Drt is never touched. Slots 0–19 get 270 degrees, the next two
                    ' bands 264 and 276, then 258 and 282, and the two bands from slot 100 up 246
                    ' and 294. Each pair sits 6, 12 or 24 degrees either side of 270, and the five
                    ' type values behave the same in this pattern.
                    If (ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 5) Then
                        '正面、拡散1、拡散2、放射１/２、放射２/２は、
                        '長さが同じである

                        If (int_Shot_No >= 0 And int_Shot_No <= 19) Then
                            '正面
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.71238898038469
                        End If
                        ' 4.60766922526503 radians is 264 degrees, 6 less than the front heading.
                        ' At 270 degrees the cosine is 0, so front shots change only Py, by -30
                        ' per call; this band's negative cosine makes its shots drift toward lower
                        ' X by about 3.1 per call.
                        If (int_Shot_No >= 20 And int_Shot_No <= 39) Then
                            '拡散１
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.60766922526503
                        End If
                        ' The upper bound here is ch_Teki1_1_C_V3_Val0_0_0_MAX rather than a
                        ' literal, so the band's size follows that value. The bands are separate
                        ' If statements, not ElseIf, so an index that fell inside two bands would
                        ' be handled by both in turn, and the later block's heading would be the
                        ' one the move uses.
                        If (int_Shot_No >= 40 And int_Shot_No <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                            '拡散２
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.817108735504349
                        End If
                        ' 4.50294947014537 radians is 258 degrees, 12 below the front heading.
                        ' That gives about -6.2 in X and -29.3 in Y per call, so this band fans
                        ' out twice as fast as the 264-degree band.
                        If (int_Shot_No >= 60 And int_Shot_No <= 79) Then
                            '放射１/２
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.50294947014537
                        End If
                        ' Bounded by ch_Teki1_1_C_V5_Val0_0_0_MAX; 4.921828490624009 radians is
                        ' 282 degrees, the mirror of the 258-degree band across the 270-degree
                        ' line. It gives the same -29.3 in Y and about +6.2 in X.
                        If (int_Shot_No >= 80 And int_Shot_No <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                            '放射２/２
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.921828490624009
                        End If
                        ' Bounded by ch_Teki1_1_CLR_V6_Val0_0_0_MAX; 4.293509959906051 radians is
                        ' 246 degrees, 24 off the front heading. That is about -12.2 in X and
                        ' -27.4 in Y per call, the widest of the fixed headings in this pattern.
                        If (int_Shot_No >= 100 And int_Shot_No <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                            'レーザー
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.293509959906051
                        End If
                        ' This band runs to the last slot, ch_Jiki1_1_Shot1_1_MAX.
                        ' 5.131268000863329 radians is 294 degrees, which mirrors the 246-degree
                        ' band and gives about +12.2 in X. If MAX is below 120, this block never
                        ' runs.
                        If (int_Shot_No >= 120 And int_Shot_No <= ch_Jiki1_1_Shot1_1_MAX) Then
                            'レーザー
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 5.131268000863329
                        End If

                    End If

                    ' Type 6 in pattern 1 keeps the five lower bands on the same fixed headings as
                    ' types 1 to 5 and steers only the two bands from slot 100 up. Those blocks
                    ' advance Drt themselves, so a slot's counter only moves while that slot is in
                    ' a steered band of the current pattern and type. Because Drt persists, a slot
                    ' whose pattern or type changes in flight resumes its arc from the stored
                    ' count rather than from step 1.
                    If (ch_Jiki1_1_Shot1_1_No = 6) Then
                        '正面、拡散1、拡散2、放射１/２、放射２/２は、
                        '快速
                        If (int_Shot_No >= 0 And int_Shot_No <= 19) Then
                            '正面
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.71238898038469
                        End If
                        If (int_Shot_No >= 20 And int_Shot_No <= 39) Then
                            '拡散１
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.60766922526503
                        End If
                        If (int_Shot_No >= 40 And int_Shot_No <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                            '拡散２
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.817108735504349
                        End If
                        If (int_Shot_No >= 60 And int_Shot_No <= 79) Then
                            '放射１/２
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.50294947014537
                        End If
                        If (int_Shot_No >= 80 And int_Shot_No <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                            '放射２/２
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.921828490624009
                        End If
                        If (int_Shot_No >= 100 And int_Shot_No <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                            'レーザー
                            ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) += 1
                            ' Drt is incremented before it is tested, so counting from 0 the first
                            ' call sees 1. Steps 1 to 4 hold 130 degrees (2.2689280275926285
                            ' radians). At 130 degrees the sine is positive, so these steps add
                            ' about +23 to Py and about -19.3 to X, the opposite Y direction to
                            ' the 270-degree front shots.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 2.2689280275926285
                            End If
                            ' Steps 5 to 14 add 15 degrees (0.2617993877991494 radians) per call.
                            ' Ten steps take the heading from 130 to 280 degrees, swinging it
                            ' round by 150 to just past the front direction.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 14) Then
                                '下降中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.2617993877991494
                            End If
                            ' Steps 15 to 300 keep turning, now by 1 degree per call
                            ' (0.017453292519943295 radians). That is 286 steps, taking 280 to 566
                            ' degrees by step 300.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 15 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ' Dr is never wrapped into 0–360 degrees; Math.Cos and Math.Sin
                                ' are periodic, so 566 degrees moves the shot exactly as 206
                                ' would.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            ' On step 301 no turning block matches, so that call moves at the
                            ' step-300 heading before the counter is set back to 0.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ' The next call counts to 1 and snaps Dr back to 130 degrees, so
                                ' for a shot that stays active long enough the whole arc repeats
                                ' every 301 calls.
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' This band mirrors the band above. Each heading here is 180 degrees minus
                        ' its partner there, which keeps the sine and flips the cosine, so these
                        ' shots copy the same Y motion with X reversed.
                        If (int_Shot_No >= 120 And int_Shot_No <= ch_Jiki1_1_Shot1_1_MAX) Then
                            'レーザー
                            ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) += 1
                            ' Steps 1 to 4 hold 50 degrees (0.8726646259971648 radians), which is
                            ' 180 minus 130. That gives about +19.3 in X and the same +23 in Y.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 0.8726646259971648
                            End If
                            ' Ten steps of -15 degrees take 50 to -100, the mirror of 280 in the
                            ' other laser band.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 14) Then
                                '下降中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.2617993877991494
                            End If
                            ' 286 steps of -1 degree take -100 to -386 by step 300; -386 is 180
                            ' minus 566, so the mirror holds to the end of the arc.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 15 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            ' The reset works as in the band above: step 301 keeps the last
                            ' heading, and the next call restarts at 50 degrees.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                    End If

                    ' Type 7 in pattern 1 keeps the front band and both bands after it on fixed
                    ' headings. It steers the 60–79 band and the band after it, as well as the two
                    ' bands from slot 100 up, and each steered block advances its own Drt.
                    If (ch_Jiki1_1_Shot1_1_No = 7) Then
                        '正面、拡散1、拡散2、放射１/２、放射２/２は、

                        If (int_Shot_No >= 0 And int_Shot_No <= 19) Then
                            '正面
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.71238898038469
                        End If
                        ' The headings of this band and the next match types 1 to 5 (264 and 276
                        ' degrees), so type 7 changes only the later bands.
                        If (int_Shot_No >= 20 And int_Shot_No <= 39) Then
                            '拡散１
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.60766922526503
                        End If
                        If (int_Shot_No >= 40 And int_Shot_No <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                            '拡散２
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.817108735504349
                        End If
                        If (int_Shot_No >= 60 And int_Shot_No <= 79) Then
                            '放射１/２
                            ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) += 1
                            ' Counting from 0, this block advances Drt and then checks whether the
                            ' slot is in steps 1 to 4.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' 2.443460952792061 radians is 140 degrees, which gives about -23
                                ' in X and +19.3 in Y per call for the first four steps.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 2.443460952792061
                            End If
                            ' Steps 5 to 12 add 18 degrees (0.3141592653589793 radians) per call.
                            ' Eight steps take 140 to 284 degrees, 14 past the front heading.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.3141592653589793
                            End If
                            ' Steps 13 to 300 add 1 degree per call. That is 288 steps, ending at
                            ' 572 degrees, which points as 212 would.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            ' After step 300 the counter wraps. The call at 301 keeps the previous
                            ' heading, and the next call restarts this arc at 140 degrees.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' The band after 80 is bounded by ch_Teki1_1_C_V5_Val0_0_0_MAX. It mirrors
                        ' the 60–79 arc so that the two bands sweep in opposite X directions.
                        If (int_Shot_No >= 80 And int_Shot_No <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                            '放射２/２
                            ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) += 1
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' 0.6981317007977318 radians is 40 degrees, which is 180 minus
                                ' 140, so the first four steps go about +23 in X and +19.3 in Y.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 0.6981317007977318
                            End If
                            ' Eight steps of -18 degrees take 40 to -104, the mirror of 284 in the
                            ' other band.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.3141592653589793
                            End If
                            ' 288 steps of -1 degree take -104 to -392 by step 300, the mirror of
                            ' 572.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            ' The wrap after step 300 restarts this arc at 40 degrees on the
                            ' following call.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If


                        ' The two bands from slot 100 up in type 7 run exactly the arcs of type 6:
                        ' 130 degrees for four steps, ten turns of +15, then +1 per call until the
                        ' reset after 300.
                        If (int_Shot_No >= 100 And int_Shot_No <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                            'レーザー
                            ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) += 1
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 2.2689280275926285
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 14) Then
                                '下降中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.2617993877991494
                            End If
                            ' This phase keeps adding 1 degree per call, from 280 at step 15 to
                            ' 566 at step 300, the same as in type 6.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 15 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' Mirror arc as in type 6: 50 degrees for four steps, ten turns of -15 to
                        ' -100, then -1 per call to -386.
                        If (int_Shot_No >= 120 And int_Shot_No <= ch_Jiki1_1_Shot1_1_MAX) Then
                            'レーザー
                            ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) += 1
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 0.8726646259971648
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 14) Then
                                ' This is the ten-call fast turn (steps 5 to 14) that brings 50
                                ' degrees to -100.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.2617993877991494

                            End If
                            ' -1 degree per call from step 15 through 300, with the same reset
                            ' after 301 as the other arcs.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 15 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                    End If

                    ' Type 8 in pattern 1 leaves only slots 0–19 on a fixed heading. The band from
                    ' 20 and every band after it are steered, each block incrementing its own Drt.
                    If (ch_Jiki1_1_Shot1_1_No = 8) Then
                        '正面、拡散1、拡散2、放射１/２、放射２/２は、

                        If (int_Shot_No >= 0 And int_Shot_No <= 19) Then
                            '正面
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.71238898038469
                        End If
                        ' This band now turns from a wide start instead of holding 264 degrees as
                        ' it does in types 1 to 7.
                        If (int_Shot_No >= 20 And int_Shot_No <= 39) Then
                            '拡散１
                            ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) += 1
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' 2.6179938779914944 radians is 150 degrees, which gives about -26
                                ' in X and +15 in Y for steps 1 to 4.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 2.6179938779914944
                            End If
                            ' Five steps of +27 degrees (0.47123889803846897 radians) on steps 5
                            ' to 9 take 150 to 285. That is the largest turn per call in pattern
                            ' 1.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 9) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.47123889803846897
                            End If
                            ' From step 10 the turn drops to 1 degree per call. 291 steps bring
                            ' 285 to 576 degrees by step 300.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 10 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            ' The counter wraps after step 300, and the next call restarts this
                            ' arc at 150 degrees.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 40 And int_Shot_No <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                            '拡散２
                            ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) += 1
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' 0.5235987755982988 radians is 30 degrees, which is 180 minus
                                ' 150, so this band mirrors the one above in X.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 0.5235987755982988
                            End If
                            ' Five steps of -27 degrees take 30 to -105, mirroring 285.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 9) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.47123889803846897
                            End If
                            ' 291 steps of -1 degree take -105 to -396 at step 300, which is 180
                            ' minus 576.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 10 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            ' As in every steered block, the step at 301 keeps the last heading
                            ' and the following call restarts the arc at 30 degrees.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' The 60–79 band in type 8 repeats the type 7 arc: 140 degrees, +18 eight
                        ' times to 284, then +1 per call to 572.
                        If (int_Shot_No >= 60 And int_Shot_No <= 79) Then
                            '放射１/２
                            ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) += 1
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 2.443460952792061
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.3141592653589793
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' The mirror band, as in type 7, runs 40 degrees, then -18 eight times to
                        ' -104, then -1 per call to -392.
                        If (int_Shot_No >= 80 And int_Shot_No <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                            '放射２/２
                            ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) += 1
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 0.6981317007977318
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.3141592653589793
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If

                        ' The two bands from slot 100 up again follow the 130- and 50-degree arcs,
                        ' so in pattern 1 all three steered types share the same motion for these
                        ' bands.
                        If (int_Shot_No >= 100 And int_Shot_No <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                            'レーザー
                            ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) += 1
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 2.2689280275926285
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 14) Then
                                '下降中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.2617993877991494
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 15 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' This is the mirror half of the shared arcs: 50 degrees, then -15 ten
                        ' times, then -1 per call.
                        If (int_Shot_No >= 120 And int_Shot_No <= ch_Jiki1_1_Shot1_1_MAX) Then
                            'レーザー
                            ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) += 1
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 0.8726646259971648
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 14) Then
                                '下降中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.2617993877991494
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 15 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                    End If
                End If

                ' Pattern 2 uses the same 30 speeds. Unlike pattern 1, it advances Drt once per
                ' call for every active slot before any band block reads it, so none of the band
                ' blocks below increments it again.
                If (m_Jiki_No = 2) Then
                    'パターン2
                    ch_Jiki1_1_Shot1_1_Dx(int_Shot_No) = 30
                    ch_Jiki1_1_Shot1_1_Dy(int_Shot_No) = 30
                    ' This increment runs for every slot, including slots 0–19, which never reset,
                    ' so their counter keeps rising while active; their fixed heading ignores it.
                    ' It also runs whatever the type value holds, even outside 1 to 8.
                    ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) += 1

                    ' For types 1 to 5, pattern 2 starts each band after slot 19 near its
                    ' pattern-1 heading and then lets it drift. The 5–12 and 13–300 phases use the
                    ' same step, so together they form one steady drift from step 5 to step 300.
                    If (ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 5) Then
                        '正面、拡散1、拡散2、放射１/２、放射２/２は、
                        '長さが同じである
                        If (int_Shot_No >= 0 And int_Shot_No <= 19) Then
                            '正面
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.71238898038469
                        End If
                        If (int_Shot_No >= 20 And int_Shot_No <= 39) Then
                            '拡散１
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' 4.677482395344803 radians is 268 degrees, 2 off the front
                                ' heading, held for steps 1 to 4.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.677482395344803
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ' Eight steps of -1 degree bring 268 to 260 by step 12.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ' 288 more steps of -1 degree take 260 to -28 by step 300, a total
                                ' turn of 296 degrees before the reset returns the heading to 268.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 40 And int_Shot_No <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                            '拡散２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' 4.747295565424577 radians is 272 degrees, 2 degrees the other
                                ' side of 270.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.747295565424577
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ' The heading rises by 1 degree per call here and again in the
                                ' next phase, so 272 grows by 296 to 568 by step 300.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 60 And int_Shot_No <= 79) Then
                            '放射１/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' This band starts at 264 degrees and drifts twice as fast as the
                                ' band from 20, at -2 degrees per call (0.03490658503988659
                                ' radians).
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.60766922526503
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ' Over steps 5 to 300, 296 calls of -2 degrees take 264 to -328.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 80 And int_Shot_No <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                            '放射２/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' The mirror starts at 276 degrees and gains 2 per call from step
                                ' 5, giving 276 + 592 = 868 degrees by step 300.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.817108735504349
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If

                        If (int_Shot_No >= 100 And int_Shot_No <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' The band from slot 100 starts at 246 degrees and drifts -2 per
                                ' call, reaching 246 - 592 = -346 by step 300.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.293509959906051
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 120 And int_Shot_No <= ch_Jiki1_1_Shot1_1_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' The last band starts at 294 degrees and drifts +2 per call,
                                ' reaching 886 by step 300.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 5.131268000863329
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.03490658503988659
                            End If
                            ' The reset after 300 returns all of these drifting bands to their
                            ' start headings on the following call.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If

                    End If

                    ' Type 6 in pattern 2 keeps the types 1 to 5 drift for the bands from 20 to
                    ' the one before 100. It swaps in the 130- and 50-degree arcs from pattern 1
                    ' type 6 for the two bands from slot 100, driven by this pattern's shared
                    ' counter.
                    If (ch_Jiki1_1_Shot1_1_No = 6) Then
                        '正面、拡散1、拡散2、放射１/２、放射２/２は、
                        '快速
                        If (int_Shot_No >= 0 And int_Shot_No <= 19) Then
                            '正面
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.71238898038469
                        End If
                        ' Same drift as types 1 to 5: 268 degrees for four steps, then -1 per call
                        ' to -28 by step 300.
                        If (int_Shot_No >= 20 And int_Shot_No <= 39) Then
                            '拡散１
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.677482395344803
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' Same as types 1 to 5: 272 degrees, then +1 per call to 568.
                        If (int_Shot_No >= 40 And int_Shot_No <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                            '拡散２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.747295565424577
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' Same as types 1 to 5: 264 degrees, then -2 per call to -328.
                        If (int_Shot_No >= 60 And int_Shot_No <= 79) Then
                            '放射１/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.60766922526503
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' Same as types 1 to 5: 276 degrees, then +2 per call to 868.
                        If (int_Shot_No >= 80 And int_Shot_No <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                            '放射２/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.817108735504349
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' This arc matches pattern 1 type 6: 130 degrees, ten turns of +15 to 280,
                        ' then +1 per call to 566. Drt was already advanced at the top of this
                        ' pattern, so the timing is identical even though no increment appears in
                        ' this block.
                        If (int_Shot_No >= 100 And int_Shot_No <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 2.2689280275926285
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 14) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.2617993877991494

                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 15 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' The mirror arc runs 50 degrees, then -15 ten times to -100, then -1 per
                        ' call to -386. It is driven by the shared counter.
                        If (int_Shot_No >= 120 And int_Shot_No <= ch_Jiki1_1_Shot1_1_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 0.8726646259971648
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 14) Then
                                '下降中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.2617993877991494
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 15 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If

                    End If

                    ' Type 7 in pattern 2 keeps the 268/272-degree drift of types 1 to 5 for the
                    ' two bands after slot 19. It uses the 140- and 40-degree arcs from pattern 1
                    ' type 7 for the next two bands, and the same arcs as type 6 for the bands
                    ' from 100.
                    If (ch_Jiki1_1_Shot1_1_No = 7) Then
                        '正面、拡散1、拡散2、放射１/２、放射２/２は、
                        '快速


                        If (int_Shot_No >= 0 And int_Shot_No <= 19) Then
                            '正面
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.71238898038469
                        End If
                        ' Same drift as types 1 to 5: 268 degrees, then -1 per call.
                        If (int_Shot_No >= 20 And int_Shot_No <= 39) Then
                            '拡散１
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.677482395344803
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' Same drift as types 1 to 5: 272 degrees, then +1 per call.
                        If (int_Shot_No >= 40 And int_Shot_No <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                            '拡散２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.747295565424577
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 60 And int_Shot_No <= 79) Then
                            '放射１/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' This band swings back instead of drifting: 140 degrees for steps
                                ' 1 to 4, +18 per call to 284 by step 12, then +1 per call to 572
                                ' by step 300.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 2.443460952792061
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.3141592653589793
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then

                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 80 And int_Shot_No <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                            '放射２/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' The mirror runs 40 degrees, then -18 per call to -104, then -1
                                ' per call to -392.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 0.6981317007977318
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.3141592653589793
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' This arc is the same as in type 6: 130 degrees, then +15 ten times, then
                        ' +1 per call.
                        If (int_Shot_No >= 100 And int_Shot_No <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 2.2689280275926285
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 14) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.2617993877991494
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 15 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' The mirror arc is the same as in type 6: 50 degrees, then -15 ten times,
                        ' then -1 per call.
                        If (int_Shot_No >= 120 And int_Shot_No <= ch_Jiki1_1_Shot1_1_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 0.8726646259971648
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 14) Then
                                '下降中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.2617993877991494
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 15 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                    End If

                    ' Type 8 in pattern 2 matches pattern 1 type 8 step for step, but it is driven
                    ' by the shared counter. The band from 20 and its mirror use 150 and 30
                    ' degrees with 27-degree turns, the 60–79 band and its mirror use 140 and 40,
                    ' and the two bands from 100 use 130 and 50.
                    If (ch_Jiki1_1_Shot1_1_No = 8) Then
                        '正面、拡散1、拡散2、放射１/２、放射２/２は、

                        If (int_Shot_No >= 0 And int_Shot_No <= 19) Then
                            '正面
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.71238898038469
                        End If
                        If (int_Shot_No >= 20 And int_Shot_No <= 39) Then
                            '拡散１
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' 150 degrees for steps 1 to 4, then +27 per call on steps 5 to 9
                                ' to reach 285, then +1 per call to reach 576 by step 300.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 2.6179938779914944
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 9) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.47123889803846897
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 10 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 40 And int_Shot_No <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                            '拡散２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' 30 degrees for steps 1 to 4, then -27 per call to reach -105,
                                ' then -1 per call to reach -396.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 0.5235987755982988
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 9) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.47123889803846897
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 10 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 60 And int_Shot_No <= 79) Then
                            '放射１/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' 140 degrees, then +18 eight times to reach 284, then +1 per call
                                ' to reach 572.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 2.443460952792061
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.3141592653589793
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 80 And int_Shot_No <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                            '放射２/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' 40 degrees, then -18 eight times to reach -104, then -1 per call
                                ' to reach -392.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 0.6981317007977318
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.3141592653589793
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                '角度を戻す
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' Same arc as types 6 and 7 of this pattern: 130 degrees, then +15 ten
                        ' times, then +1 per call.
                        If (int_Shot_No >= 100 And int_Shot_No <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 2.2689280275926285
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 14) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.2617993877991494
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 15 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' Mirror arc: 50 degrees, then -15 ten times, then -1 per call, as in
                        ' types 6 and 7.
                        If (int_Shot_No >= 120 And int_Shot_No <= ch_Jiki1_1_Shot1_1_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 0.8726646259971648
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 14) Then
                                '下降中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.2617993877991494
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 15 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.017453292519943295
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                    End If

                End If


                ' Pattern 3, like pattern 2, sets speeds of 30 and advances Drt once per call for
                ' every active slot before the band blocks read it.
                If (m_Jiki_No = 3) Then
                    'パターン3
                    ch_Jiki1_1_Shot1_1_Dx(int_Shot_No) = 30
                    ch_Jiki1_1_Shot1_1_Dy(int_Shot_No) = 30
                    ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) += 1

                    ' For types 1 to 5, each band after slot 19 turns one way during steps 5 to 12
                    ' and then reverses for steps 13 to 300. The shot therefore bends outward
                    ' first and then curls back past its start heading, turning through several
                    ' full circles.
                    If (ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 5) Then
                        '正面、拡散1、拡散2、放射１/２、放射２/２は、
                        '長さが同じである
                        If (int_Shot_No >= 0 And int_Shot_No <= 19) Then
                            '正面
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.71238898038469
                        End If
                        If (int_Shot_No >= 20 And int_Shot_No <= 39) Then
                            '拡散１
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' Steps 1 to 4 hold 268 degrees, as in pattern 2.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.677482395344803
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ' Eight steps of -3 degrees (0.05235987755982988 radians) take 268
                                ' to 244 by step 12.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.05235987755982988
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ' The sign flips to +3 per call for 288 steps, so 244 rises to
                                ' 1108 degrees by step 300. That is 864 degrees of turning, more
                                ' than two full circles at a steady rate.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.05235987755982988
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 40 And int_Shot_No <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                            '拡散２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' The mirror band starts at 272 degrees for steps 1 to 4.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.747295565424577
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ' +3 per call takes 272 to 296 by step 12. The next phase then
                                ' takes -3 per call down to -568 by step 300.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.05235987755982988
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.05235987755982988
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 60 And int_Shot_No <= 79) Then
                            '放射１/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' This band starts at 264 degrees for steps 1 to 4.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.60766922526503
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ' Eight steps of -6 degrees (0.10471975511965977 radians) take 264
                                ' to 216.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.10471975511965977
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ' The reversal here is +5 per call (0.08726646259971647 radians)
                                ' for 288 steps, so 216 rises to 1656 degrees. The outward and
                                ' return rates differ, so the curl does not retrace the first
                                ' bend.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.08726646259971647
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 80 And int_Shot_No <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                            '放射２/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' The mirror band starts at 276 degrees.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.817108735504349
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ' +6 per call takes 276 to 324 by step 12. The next phase then
                                ' takes -5 per call down to -1116.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.10471975511965977
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.08726646259971647
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 100 And int_Shot_No <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' The band from slot 100 starts at 246 degrees.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.293509959906051
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ' Eight steps of -4 degrees (0.06981317007977318 radians) take 246
                                ' to 214.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.06981317007977318
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ' +5 per call for 288 steps takes 214 to 1654 by step 300.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.08726646259971647
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 120 And int_Shot_No <= ch_Jiki1_1_Shot1_1_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ' The last band starts at 294 degrees.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 5.131268000863329
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ' +4 per call takes 294 to 326 by step 12. The next phase then
                                ' takes -5 per call down to -1114.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.06981317007977318
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.08726646259971647
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If

                    End If

                    ' Type 6 in pattern 3 reuses the bending arcs of types 1 to 5 for the bands
                    ' from 20 to the one before 100. It gives the two bands from slot 100 a new
                    ' arc whose start heading is applied on one step instead of four.
                    If (ch_Jiki1_1_Shot1_1_No = 6) Then
                        '正面、拡散1、拡散2、放射１/２、放射２/２は、
                        '快速
                        If (int_Shot_No >= 0 And int_Shot_No <= 19) Then
                            '正面
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.71238898038469
                        End If
                        ' Same as types 1 to 5: 268 degrees, then -3 per call to 244, then +3 per
                        ' call to 1108.
                        If (int_Shot_No >= 20 And int_Shot_No <= 39) Then
                            '拡散１
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.677482395344803
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.05235987755982988
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.05235987755982988
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' Same as types 1 to 5: 272 degrees, then +3 per call to 296, then -3 per
                        ' call to -568.
                        If (int_Shot_No >= 40 And int_Shot_No <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                            '拡散２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.747295565424577
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.05235987755982988
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.05235987755982988
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' Same as types 1 to 5: 264 degrees, then -6 per call to 216, then +5 per
                        ' call to 1656.
                        If (int_Shot_No >= 60 And int_Shot_No <= 79) Then
                            '放射１/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.60766922526503
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.10471975511965977
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.08726646259971647
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' Same as types 1 to 5: 276 degrees, then +6 per call to 324, then -5 per
                        ' call to -1116.
                        If (int_Shot_No >= 80 And int_Shot_No <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                            '放射２/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.817108735504349
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.10471975511965977
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.08726646259971647
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' The start heading of 90 degrees (1.5707963267948966 radians) is set only
                        ' when Drt equals exactly 1. At 90 degrees the cosine is 0 and the sine is
                        ' 1, so that first step adds 30 to Py with no change in X.
                        If (int_Shot_No >= 100 And int_Shot_No <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 1) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 1.5707963267948966
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 2 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 11) Then
                                ' Steps 2 to 11 add 18 degrees ten times, turning 90 into 270, the
                                ' front heading, by step 11.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.3141592653589793
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 12 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ' From step 12 to step 300 the heading gains 2 degrees per call.
                                ' That is 289 steps, reaching 848 degrees.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ' After the wrap, the next call counts to 1 and re-applies 90
                                ' degrees.
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' This band mirrors the one above, starting from the same 90 degrees,
                        ' since 180 minus 90 is 90.
                        If (int_Shot_No >= 120 And int_Shot_No <= ch_Jiki1_1_Shot1_1_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 1) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 1.5707963267948966
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 2 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 11) Then
                                ' Ten steps of -18 degrees take 90 to -90, which points the same
                                ' way as 270, so both bands reach the front direction together at
                                ' step 11.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.3141592653589793
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 12 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ' Then -2 per call for 289 steps takes -90 to -668, the mirror of
                                ' 848, so the two bands peel apart in opposite turns.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                    End If

                    ' Type 7 in pattern 3 keeps the bending arcs of types 1 to 5 for the two bands
                    ' after slot 19. It gives the next two bands 90-degree starts applied on one
                    ' step, and uses the type 6 arcs for the bands from 100.
                    If (ch_Jiki1_1_Shot1_1_No = 7) Then
                        '正面、拡散1、拡散2、放射１/２、放射２/２は、
                        '快速


                        If (int_Shot_No >= 0 And int_Shot_No <= 19) Then
                            '正面
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.71238898038469
                        End If

                        ' Same as types 1 to 5: 268 degrees, then -3 per call, then +3 per call.
                        If (int_Shot_No >= 20 And int_Shot_No <= 39) Then
                            '拡散１
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.677482395344803
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.05235987755982988
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.05235987755982988
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' Same as types 1 to 5: 272 degrees, then +3 per call, then -3 per call.
                        If (int_Shot_No >= 40 And int_Shot_No <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                            '拡散２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 1 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 4) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.747295565424577
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 5 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 12) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.05235987755982988
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 13 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.05235987755982988
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' When Drt is exactly 1 the heading is set to 90 degrees, as in the bands
                        ' from 100.
                        If (int_Shot_No >= 60 And int_Shot_No <= 79) Then
                            '放射１/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 1) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 1.5707963267948966
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 2 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 9) Then
                                ' Eight steps of +23 degrees (0.40142572795869574 radians) on
                                ' steps 2 to 9 take 90 to 274, which is 4 past the front heading.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.40142572795869574
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 10 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ' Then +2 per call for 291 steps (10 to 300) takes 274 to 856.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' The mirror band also starts at 90 degrees when Drt is exactly 1.
                        If (int_Shot_No >= 80 And int_Shot_No <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                            '放射２/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 1) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 1.5707963267948966
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 2 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 9) Then
                                ' Eight steps of -23 degrees take 90 to -94, the mirror of 274.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.40142572795869574
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 10 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ' Then -2 per call for 291 steps takes -94 to -676, which is 180
                                ' minus 856.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        ' Same arc as type 6: 90 degrees, then +18 ten times to 270, then +2 per
                        ' call to 848.
                        If (int_Shot_No >= 100 And int_Shot_No <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 1) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 1.5707963267948966
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 2 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 11) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.3141592653589793
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 12 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If

                        End If
                        ' Mirror arc as in type 6: 90 degrees, then -18 ten times to -90, then -2
                        ' per call to -668.
                        If (int_Shot_No >= 120 And int_Shot_No <= ch_Jiki1_1_Shot1_1_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 1) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 1.5707963267948966
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 2 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 11) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.3141592653589793
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 12 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                    End If

                    ' Type 8 in pattern 3 steers every band except slots 0–19, and every steered
                    ' band starts from 90 degrees on step 1.
                    If (ch_Jiki1_1_Shot1_1_No = 8) Then
                        '正面、拡散1、拡散2、放射１/２、放射２/２は、

                        If (int_Shot_No >= 0 And int_Shot_No <= 19) Then
                            '正面
                            ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 4.71238898038469
                        End If
                        If (int_Shot_No >= 20 And int_Shot_No <= 39) Then
                            '拡散１
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 1) Then
                                ' When Drt is exactly 1, the band from 20 starts at 90 degrees.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 1.5707963267948966
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 2 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 6) Then
                                ' Five steps of +36 degrees (0.6283185307179586 radians) on steps
                                ' 2 to 6 turn 90 into exactly 270 by step 6. This band reaches the
                                ' front heading sooner than any other band that starts at 90.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.6283185307179586
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 7 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ' Then +2 per call for 294 steps (7 to 300) takes 270 to 858.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 40 And int_Shot_No <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
                            '拡散２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 1) Then
                                ' The mirror band also starts at 90 degrees when Drt is exactly 1.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 1.5707963267948966
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 2 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 6) Then
                                ' Five steps of -36 degrees take 90 to -90 by step 6.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.6283185307179586
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 7 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ' Then -2 per call for 294 steps takes -90 to -678.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 60 And int_Shot_No <= 79) Then
                            '放射１/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 1) Then
                                ' The 60–79 band repeats the type 7 arc of this pattern.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 1.5707963267948966
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 2 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 9) Then
                                ' Eight steps of +23 degrees take 90 to 274, and +2 per call
                                ' follows from step 10.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.40142572795869574
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 10 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 80 And int_Shot_No <= ch_Teki1_1_C_V5_Val0_0_0_MAX) Then
                            '放射２/２
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 1) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 1.5707963267948966
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 2 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 9) Then
                                ' Eight steps of -23 degrees take 90 to -94, and -2 per call
                                ' follows from step 10.
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.40142572795869574
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 10 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 100 And int_Shot_No <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 1) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 1.5707963267948966
                            End If
                            ' Same arc as types 6 and 7: 90 degrees, then +18 ten times to 270,
                            ' then +2 per call.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 2 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 11) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.3141592653589793
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 12 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) += 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                        If (int_Shot_No >= 120 And int_Shot_No <= ch_Jiki1_1_Shot1_1_MAX) Then
                            'レーザー
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 1) Then
                                '上昇中
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) = 1.5707963267948966
                            End If
                            ' Same mirror arc as types 6 and 7: 90 degrees, then -18 ten times to
                            ' -90, then -2 per call.
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 2 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 11) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.3141592653589793
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 12 And ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) <= 300) Then
                                ch_Jiki1_1_Shot1_1_Dr(int_Shot_No) -= 0.03490658503988659
                            End If
                            If (ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) >= 301) Then
                                ch_Jiki1_1_Shot1_1_Drt(int_Shot_No) = 0
                            End If
                        End If
                    End If
                End If

                'X座標は加算減算
                ch_Jiki1_1_Shot1_1_Px(int_Shot_No) += ch_Jiki1_1_Shot1_1_Dx(int_Shot_No) * Math.Cos(ch_Jiki1_1_Shot1_1_Dr(int_Shot_No))
                'Y座標は加算減算
                ch_Jiki1_1_Shot1_1_Py(int_Shot_No) += ch_Jiki1_1_Shot1_1_Dy(int_Shot_No) * Math.Sin(ch_Jiki1_1_Shot1_1_Dr(int_Shot_No))

                ' Px and Py were just advanced by Dx times the cosine and Dy times the sine of Dr.
                ' The slot is parked once Px reaches -300 + WG or B270 + 300 + WG, or once Py
                ' reaches -100 or B480 + 300; the limits themselves count as outside. The low Py
                ' limit has no B or WG term. For example, a front shot at Py -80 moving -30 lands
                ' on -110 and is removed in that same call.
                If (ch_Jiki1_1_Shot1_1_Px(int_Shot_No) <= -300 + WG Or ch_Jiki1_1_Shot1_1_Px(int_Shot_No) >= B270 + 300 + WG Or ch_Jiki1_1_Shot1_1_Py(int_Shot_No) <= -100 Or ch_Jiki1_1_Shot1_1_Py(int_Shot_No) >= B480 + 300) Then
                    'ショットがボードの外に出た場合は、

                    ch_Jiki1_1_Shot1_1_Px(int_Shot_No) = -5550 'オフボードへ
                    ch_Jiki1_1_Shot1_1_Py(int_Shot_No) = -5550
                    ' Clearing Active stops all movement from the next call on. The hit loop below
                    ' still runs for this slot in the current call, using the parked coordinates,
                    ' because Active was only checked at the top.
                    ch_Jiki1_1_Shot1_1_Active(int_Shot_No) = 0 '不稼働
                End If

                'ショットと帰着点の当たり判定
                Dim int_Moto_No As Integer
                ' Each shot is tested against enemy slots 0 to 64 in order. Overlap is a box test
                ' with inclusive edges: the shot spans Px to Px+30 and Py to Py+30, and the enemy
                ' spans its Px to Px+30 and Py to Py+60. A shot at X 100 and an enemy at X 130
                ' touch exactly and count as overlapping in X. A scoring hit clears Active, but
                ' the loop does not exit, so one shot can mark several enemies in the same call.
                For int_Moto_No = 0 To 64
                    '本体--帰着点（当たり判定）
                    '帰着点は手前にあり、ビームの下にいる

                    If (int_Moto_No >= 0 And int_Moto_No <= 54) Then
                        '中ボス１（複数）

                        If (ch_Teki1_1_Py(int_Moto_No) >= 190 And _
                            ch_Jiki1_1_Shot1_1_Px(int_Shot_No) + 30 >= ch_Teki1_1_Px(int_Moto_No) And _
                            ch_Jiki1_1_Shot1_1_Px(int_Shot_No) <= ch_Teki1_1_Px(int_Moto_No) + 30 And _
                            ch_Jiki1_1_Shot1_1_Py(int_Shot_No) + 30 >= ch_Teki1_1_Py(int_Moto_No) And _
                            ch_Jiki1_1_Shot1_1_Py(int_Shot_No) <= ch_Teki1_1_Py(int_Moto_No) + 60) Then

                            'レーザー時に当たっていない
                            If (m_Laser_On = 0) Then
                                'ボーナス
                                ch_Teki1_1_BonBon(int_Moto_No) = 1
                            End If
                            'ヒット、当たり
                            'ショットは消える
                            ch_Jiki1_1_Shot1_1_Active(int_Shot_No) = 0
                            '当たっている
                            ch_Jiki1_1_Shot1_1_Stb(int_Shot_No, int_Moto_No) = 1
                        End If
                    End If
                    ' Slot 55 has the same box and effects as slots 0–54: a scoring hit clears
                    ' Active, sets Stb, and sets BonBon only while m_Laser_On is 0. It scores only
                    ' when its Py is at least 360, instead of 190. With Py above 190 and below
                    ' 360, neither this block nor the low-Py block below reacts, so shots pass it
                    ' without effect there.
                    If (int_Moto_No = 55) Then
                        '中ボスボス（単独）
                        If (ch_Teki1_1_Py(int_Moto_No) >= 360 And _
                            ch_Jiki1_1_Shot1_1_Px(int_Shot_No) + 30 >= ch_Teki1_1_Px(int_Moto_No) And _
                            ch_Jiki1_1_Shot1_1_Px(int_Shot_No) <= ch_Teki1_1_Px(int_Moto_No) + 30 And _
                            ch_Jiki1_1_Shot1_1_Py(int_Shot_No) + 30 >= ch_Teki1_1_Py(int_Moto_No) And _
                            ch_Jiki1_1_Shot1_1_Py(int_Shot_No) <= ch_Teki1_1_Py(int_Moto_No) + 60) Then

                            'レーザー時に当たっていない
                            If (m_Laser_On = 0) Then
                                'ボーナス
                                ch_Teki1_1_BonBon(int_Moto_No) = 1
                            End If
                            'ヒット、当たり
                            'ショットは消える
                            ch_Jiki1_1_Shot1_1_Active(int_Shot_No) = 0
                            '当たっている
                            ch_Jiki1_1_Shot1_1_Stb(int_Shot_No, int_Moto_No) = 1
                        End If
                    End If
                    ' Slots 56 and 57 score only when their Py is at least 580. With Py above 190
                    ' and below 580, no block in this loop fires for them, so an overlapping shot
                    ' is neither consumed nor recorded.
                    If (int_Moto_No = 56 Or int_Moto_No = 57) Then
                        '中ボスボス（複数）
                        If (ch_Teki1_1_Py(int_Moto_No) >= 580 And _
                            ch_Jiki1_1_Shot1_1_Px(int_Shot_No) + 30 >= ch_Teki1_1_Px(int_Moto_No) And _
                            ch_Jiki1_1_Shot1_1_Px(int_Shot_No) <= ch_Teki1_1_Px(int_Moto_No) + 30 And _
                            ch_Jiki1_1_Shot1_1_Py(int_Shot_No) + 30 >= ch_Teki1_1_Py(int_Moto_No) And _
                            ch_Jiki1_1_Shot1_1_Py(int_Shot_No) <= ch_Teki1_1_Py(int_Moto_No) + 60) Then

                            'レーザー時に当たっていない
                            If (m_Laser_On = 0) Then
                                'ボーナス
                                ch_Teki1_1_BonBon(int_Moto_No) = 1
                            End If
                            'ヒット、当たり
                            'ショットは消える
                            ch_Jiki1_1_Shot1_1_Active(int_Shot_No) = 0
                            '当たっている
                            ch_Jiki1_1_Shot1_1_Stb(int_Shot_No, int_Moto_No) = 1
                        End If
                    End If
                    ' This band names slots up to 424, but the loop stops at 64, so only slots 58
                    ' to 64 are checked here. Unlike the bands above, it sets BonBon on every
                    ' scoring hit whatever m_Laser_On holds.
                    If (int_Moto_No >= 58 And int_Moto_No <= 424) Then
                        '中ボス子（複数）

                        If (ch_Teki1_1_Py(int_Moto_No) >= 190 And _
                            ch_Jiki1_1_Shot1_1_Px(int_Shot_No) + 30 >= ch_Teki1_1_Px(int_Moto_No) And _
                            ch_Jiki1_1_Shot1_1_Px(int_Shot_No) <= ch_Teki1_1_Px(int_Moto_No) + 30 And _
                            ch_Jiki1_1_Shot1_1_Py(int_Shot_No) + 30 >= ch_Teki1_1_Py(int_Moto_No) And _
                            ch_Jiki1_1_Shot1_1_Py(int_Shot_No) <= ch_Teki1_1_Py(int_Moto_No) + 60) Then

                            'ボーナス
                            ch_Teki1_1_BonBon(int_Moto_No) = 1
                            'ヒット、当たり
                            'ショットは消える
                            ch_Jiki1_1_Shot1_1_Active(int_Shot_No) = 0
                            '当たっている
                            ch_Jiki1_1_Shot1_1_Stb(int_Shot_No, int_Moto_No) = 1
                        End If
                    End If

                    ' Enemies whose Py is 190 or less are only recorded in Stb; the shot stays
                    ' active and no bonus is set. At Py exactly 190, slots 0–54 and 58–64 match
                    ' both this block and their scoring block, so the shot is consumed and Stb is
                    ' set by both. This method only ever sets Stb and BonBon to 1 and never clears
                    ' them.
                    If (int_Moto_No >= 0 And int_Moto_No <= 424) Then
                        '下ダミー
                        If (ch_Teki1_1_Py(int_Moto_No) <= 190 And _
                             ch_Jiki1_1_Shot1_1_Px(int_Shot_No) + 30 >= ch_Teki1_1_Px(int_Moto_No) And _
                             ch_Jiki1_1_Shot1_1_Px(int_Shot_No) <= ch_Teki1_1_Px(int_Moto_No) + 30 And _
                             ch_Jiki1_1_Shot1_1_Py(int_Shot_No) + 30 >= ch_Teki1_1_Py(int_Moto_No) And _
                             ch_Jiki1_1_Shot1_1_Py(int_Shot_No) <= ch_Teki1_1_Py(int_Moto_No) + 60) Then

                            '当たっている
                            ch_Jiki1_1_Shot1_1_Stb(int_Shot_No, int_Moto_No) = 1
                        End If
                    End If
                Next int_Moto_No
            End If
        Next int_Shot_No

    End Sub


End Class
