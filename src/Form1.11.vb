Imports System
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Imports System.Media
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves one enemy by one frame. ti1_1 indexes every ch_Teki1_1_* array, and the path is chosen
    ''' by which index range it falls in and by the stage in m_Back_No. ti1_1 must be inside the
    ''' bounds of those arrays, or the first read throws. An enemy whose Active is not 1 is left
    ''' untouched: no move, no bounds check, no contact test.
    ''' </summary>
    Sub MoveTeki1_1(ByVal ti1_1 As Integer)
        ' Everything below, including the timed BonBon sets and the contact test, happens only for
        ' active enemies.
        If ch_Teki1_1_Active(ti1_1) = 1 Then

            ' The wobble runs only while Py is between 30 and B480 + 300. Outside that band
            ' BkfCnt1_1 keeps whatever value it had.
            If ch_Teki1_1_Py(ti1_1) >= 30 And ch_Teki1_1_Py(ti1_1) <= B480 + 300 Then
                ' Sprite wobble counter. BkfCt1_1 steps 1 to 20 and resets on 20. BkfCnt1_1 rises
                ' by 1 for 10 frames and then falls by 1 for 10, so it swings 0 to +10 above its
                ' starting value and returns every 20 frames. If BkfCt1_1 starts below 0 or above
                ' 20 it never advances.
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 0 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then
                    ' Counting starts from whatever value this enemy's counter already holds. With
                    ' BkfCt1_1 at 0, the first call moves it to 1, so BkfCnt1_1 starts rising on
                    ' that same frame.
                    ch_Teki1_1_BkfCt1_1(ti1_1) += 1
                End If
                ' This is the rising half of the swing. The test reads the counter after the
                ' increment above, so counter values 1 to 10 each add one, ten steps in all.
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 1 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 10 Then
                    ch_Teki1_1_BkfCnt1_1(ti1_1) += 1
                End If
                ' This is the falling half. At value 20 this branch still runs before the reset
                ' below, so the tenth decrement happens on the same frame the counter wraps.
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 11 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then
                    ch_Teki1_1_BkfCnt1_1(ti1_1) -= 1
                End If
                ' The reset runs after both branches have used the value. It leaves 0, which
                ' neither branch accepts, but the increment at the top of the next call accepts 0
                ' and turns it back into 1.
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 20 Then
                    ch_Teki1_1_BkfCt1_1(ti1_1) = 0
                End If
            End If

            ' The Sx and Sy offset sweep runs only while D2_1D is exactly 100. For any other value
            ' the four offsets stay frozen at whatever point of the sweep they had reached.
            If D2_1D = 100 Then
                ' Sxyt1_1 is only read and reset at 40 in this method, so these offsets change
                ' only while other code steps it. Over one 40-step sweep, Sx1_1 and Sy1_1 move
                ' +20, then -40, then +20, netting 0. Sx1_2 and Sy1_2 move the opposite way by the
                ' same amounts.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 1 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 10 Then
                    ' Steps 1 to 10 push the first pair by +2 per step, so after step 10 Sx1_1 and
                    ' Sy1_1 are 20 above their value before step 1.
                    ch_Teki1_1_Sx1_1(ti1_1) += 2
                    ch_Teki1_1_Sy1_1(ti1_1) += 2
                    ' The second pair always moves by the negated amount. Through every branch
                    ' here, the sums Sx1_1 + Sx1_2 and Sy1_1 + Sy1_2 therefore keep the same
                    ' totals.
                    ch_Teki1_1_Sx1_2(ti1_1) -= 2
                    ch_Teki1_1_Sy1_2(ti1_1) -= 2
                End If
                ' Steps 11 to 20 undo the first leg, bringing both pairs back to their starting
                ' values at step 20.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 11 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 20 Then
                    ch_Teki1_1_Sx1_1(ti1_1) -= 2
                    ch_Teki1_1_Sy1_1(ti1_1) -= 2
                    ch_Teki1_1_Sx1_2(ti1_1) += 2
                    ch_Teki1_1_Sy1_2(ti1_1) += 2
                End If
                ' Steps 21 to 30 carry on in the same direction as 11 to 20, so at step 30 Sx1_1
                ' and Sy1_1 sit 20 below where the sweep began.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 21 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 30 Then
                    ch_Teki1_1_Sx1_1(ti1_1) -= 2
                    ch_Teki1_1_Sy1_1(ti1_1) -= 2
                    ch_Teki1_1_Sx1_2(ti1_1) += 2
                    ch_Teki1_1_Sy1_2(ti1_1) += 2
                End If
                ' Steps 31 to 40 return the offsets to the start. The sweep nets 0 only because
                ' each of the four bands is exactly 10 steps of 2. Changing one band's width or
                ' step size leaves a drift that grows with every sweep.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 31 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 40 Then
                    ch_Teki1_1_Sx1_1(ti1_1) += 2
                    ch_Teki1_1_Sy1_1(ti1_1) += 2
                    ch_Teki1_1_Sx1_2(ti1_1) -= 2
                    ch_Teki1_1_Sy1_2(ti1_1) -= 2
                End If
                ' The reset is tested after the 31 to 40 branch, so step 40 still applies its +2
                ' before Sxyt1_1 goes to 0. Since 0 matches no band, the offsets then rest until
                ' something steps the counter again.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 40 Then
                    ch_Teki1_1_Sxyt1_1(ti1_1) = 0

                End If
            End If

            ' Indices 126 to 165 form two groups of 20 whose path depends on the stage. Stages 100
            ' to 700 use a pinned column. Every other m_Back_No value, including 1 to 5, uses the
            ' weaving arc in the Else branch.
            If ti1_1 >= 126 And ti1_1 <= 165 Then

                ' Both ends are inclusive, so stages 100 and 700 also take the column path.
                If m_Back_No >= 100 And m_Back_No <= 700 Then

                    ' For the 100 to 700 stage range, these enemies are pinned each frame to a
                    ' column that moves opposite to the ship. If ch_Jiki1_1_Px grows by 10, their
                    ' Px shrinks by 10. The two groups sit 300 apart, at -150 and +150 around the
                    ' same center.
                    If ti1_1 >= 126 And ti1_1 <= 145 Then
                        ' Worked example with B270 = 270 and ship Px 100: (270 - 30) / 2 = 120,
                        ' then 120 - 150 - 100 + 250 = 120. The / operator produces a Double, so
                        ' an even B270 gives a centre with a half-unit fraction, for example 271
                        ' gives 120.5.
                        ch_Teki1_1_Px(ti1_1) = ((B270 - 30) / 2) - 150 - ch_Jiki1_1_Px + 250
                    End If
                    If ti1_1 >= 146 And ti1_1 <= 165 Then
                        ' The same example for this group gives 120 + 150 - 100 + 250 = 420, which
                        ' is 300 to the right of the first group.
                        ch_Teki1_1_Px(ti1_1) = ((B270 - 30) / 2) + 150 - ch_Jiki1_1_Px + 250
                    End If


                    ' Only Py advances, so for these stages the column position above is the
                    ' enemy's whole horizontal motion.
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                Else

                    ' This is the first weave group. The counter, angle and position are all per
                    ' index. Enemies in the group stay in formation only if they were given the
                    ' same starting counter, angle and Dy.
                    If ti1_1 >= 126 And ti1_1 <= 145 Then
                        ' Counter runs 1 to 121 and then restarts at 0, a 121-frame cycle. Frame
                        ' 121 changes nothing.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                            ' Starting from 0, the counter reads 1 on the first call, so the first
                            ' angle band applies immediately.
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        ' Mr1_1 swings +90, back to 0, on to -90, and back to 0, in steps of 3 per
                        ' frame. Because the swing nets to 0, the weave repeats without drifting.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ' After frame 30, Mr1_1 is 90 above its start, so the heading is 180
                            ' degrees. With Dy = 4 the step is about (-2, 0): the enemy is moving
                            ' sideways toward lower Px.
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        ' Frames 31 to 60 bring Mr1_1 back to its start, so at frame 60 the enemy
                        ' again moves straight along +Py.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        ' Frames 61 to 90 take the angle 90 below the start. The heading is then 0
                        ' degrees and, with Dy = 4, the step is about (+2, 0), the opposite side
                        ' from frame 30.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        ' Frames 91 to 120 return the angle to its start, which closes the weave.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        ' Because the test is >= rather than =, any counter value above 121 that
                        ' other code placed here is also caught and wrapped to 0 on this call.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' Arc motion with a heading of 90 + Mr1_1 degrees. This works out to x
                        ' step -Dy/2 times sin(Mr1_1) and y step 1.54 times Dy times cos(Mr1_1).
                        ' With Dy = 4 and Mr1_1 = 30, Px changes by -1 and Py by about +5.33. At
                        ' Mr1_1 = 0 the enemy moves along +Py only.
                        ch_Teki1_1_Px(ti1_1) += (ch_Teki1_1_Dy(ti1_1) / 2) * Math.Cos((90 * Math.PI / 180) + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ' Both axes scale with Dy, so a negative Dy reverses the whole weave. The
                        ' Py factor of 1.54 against the Px factor of 0.5 makes the forward speed
                        ' up to 3.08 times the sideways speed. At Mr1_1 = 0, cos of 90 degrees in
                        ' floating point leaves a Px change of about 1e-16 per frame rather than
                        ' exactly 0.
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin((90 * Math.PI / 180) + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                    ' This is the second weave group. It uses the same counter length and the same
                    ' position formula as 126 to 145; only the sign of each angle step differs.
                    If ti1_1 >= 146 And ti1_1 <= 165 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                            ' This counter is the same 121-frame cycle as in the first group. The
                            ' two groups therefore stay mirrored only while their counters hold
                            ' the same value.
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        ' Mirror of the 126 to 145 group. The same swing starts toward -90, so the
                        ' two groups weave in opposite directions.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ' After frame 30, Mr1_1 is 90 below its start, so the heading is 0
                            ' degrees. With Dy = 4 the step is about (+2, 0), on the opposite side
                            ' from the first group at the same moment.
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ' Frames 31 to 60 bring this group back to moving along +Py.
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ' Frames 61 to 90 swing the heading to 180 degrees, so with Dy = 4 the
                            ' step is about (-2, 0).
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ' Frames 91 to 120 return the angle to its start, so each cycle ends
                            ' with no net turn.
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                            ' The wrap behaves as in the first group: any value of 121 or more
                            ' goes to 0.
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' The formula is duplicated from the first group. A change to the 0.5 or
                        ' 1.54 scale has to be made in both places to keep the two groups
                        ' symmetric.
                        ch_Teki1_1_Px(ti1_1) += (ch_Teki1_1_Dy(ti1_1) / 2) * Math.Cos((90 * Math.PI / 180) + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin((90 * Math.PI / 180) + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If

            End If
            ' VB binds And tighter than Or, so each "a And b Or c And d" reads as (a And b) Or (c
            ' And d). The listed ranges join into one span, 170 to 259. Neither And nor Or
            ' short-circuits, so every comparison is evaluated.
            If ti1_1 >= 170 And ti1_1 <= 178 Or ti1_1 >= 179 And ti1_1 <= 187 Or ti1_1 >= 188 And ti1_1 <= 196 Or ti1_1 >= 197 And ti1_1 <= 205 Or ti1_1 >= 206 And ti1_1 <= 214 Or ti1_1 >= 215 And ti1_1 <= 223 Or ti1_1 >= 224 And ti1_1 <= 232 Or ti1_1 >= 233 And ti1_1 <= 241 Or ti1_1 >= 242 And ti1_1 <= 250 Or ti1_1 >= 251 And ti1_1 <= 259 Then
                ' Straight-line mover: the path stays a line for as long as Dx and Dy are
                ' unchanged by other code.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ' Motion comes from the stored velocity alone. With Dx = 0 and Dy = 5, for
                ' example, the enemy gains 5 in Py every frame and keeps its Px.
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
            ' The joined ranges cover 260 to 304, moved in a straight line like the group above.
            If ti1_1 >= 260 And ti1_1 <= 268 Or ti1_1 >= 269 And ti1_1 <= 277 Or ti1_1 >= 278 And ti1_1 <= 286 Or ti1_1 >= 287 And ti1_1 <= 295 Or ti1_1 >= 296 And ti1_1 <= 304 Then
                ' This is the same step as the 170 to 259 block. The two index spans do not
                ' overlap, so no enemy here is stepped twice by these two blocks.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
            ' The joined ranges cover 305 to 322.
            If ti1_1 >= 305 And ti1_1 <= 310 Or ti1_1 >= 311 And ti1_1 <= 316 Or ti1_1 >= 317 And ti1_1 <= 322 Then
                ' Indices 305 to 322 take the same straight step as the blocks above.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
            ' Indices 329 to 334 are left out of these ranges and have their own block below, so
            ' no index in 323 to 358 is stepped twice.
            If ti1_1 >= 323 And ti1_1 <= 328 Or ti1_1 >= 335 And ti1_1 <= 340 Or ti1_1 >= 341 And ti1_1 <= 346 Or ti1_1 >= 347 And ti1_1 <= 352 Or ti1_1 >= 353 And ti1_1 <= 358 Then
                ' The counter runs 1 to 241 and wraps at 241, a 241-frame cycle. Over frames 1 to
                ' 120, Mr1_1 rises 30, falls 60 and rises 30 again, netting 0, and frames 121 to
                ' 240 leave it untouched.
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 241 Then
                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                End If
                ' The +1 and -1 bands are each 30 frames wide, and that equal width is what keeps
                ' Mr1_1 from drifting between cycles.
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                    ch_Teki1_1_Mr1_1(ti1_1) += 1
                End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                    ch_Teki1_1_Mr1_1(ti1_1) -= 1
                End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                    ch_Teki1_1_Mr1_1(ti1_1) -= 1
                End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                    ch_Teki1_1_Mr1_1(ti1_1) += 1
                End If
                ' The wrap runs on the same frame the counter first reaches 241, so none of the
                ' angle bands above ever sees the value 241.
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                End If

                ' Position advances only by Dx and Dy here, so this group moves in a straight line
                ' whatever the counter and Mr1_1 do.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If

            ' Indices 329 to 334 move in a straight line like their neighbours, but keep a short
            ' 41-frame angle cycle that is counted only inside a Py band.
            If ti1_1 >= 329 And ti1_1 <= 334 Then
                ' Only the counter work is gated on Py between 80 and B480 + 200. The position
                ' step below is taken on every frame, inside or outside that band.
                If ch_Teki1_1_Py(ti1_1) >= 80 And ch_Teki1_1_Py(ti1_1) <= B480 + 200 Then
                    ' The counter runs 1 to 41 and wraps at 41. Mr1_1 rises 10 over frames 1 to
                    ' 10, holds for 11 to 20, falls 10 over 21 to 30 and holds for 31 to 40,
                    ' netting 0.
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 41 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) += 1
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 10 Then
                        ch_Teki1_1_Mr1_1(ti1_1) += 1
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 21 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                        ch_Teki1_1_Mr1_1(ti1_1) -= 1
                    End If
                    ' Outside the Py band the counter is frozen, so an enemy that re-enters the
                    ' band resumes the cycle where it stopped rather than from 0.
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 41 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) = 0
                    End If
                End If
                ' Mr1_1 takes no part in this step; the path is the straight line given by Dx and
                ' Dy.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If

            ' The joined ranges cover 359 to 373, all straight-line movers.
            If ti1_1 >= 359 And ti1_1 <= 361 Or ti1_1 >= 362 And ti1_1 <= 364 Or ti1_1 >= 365 And ti1_1 <= 367 Or ti1_1 >= 368 And ti1_1 <= 370 Or ti1_1 >= 371 And ti1_1 <= 373 Then
                ' Indices 359 to 373 take the same straight step, one Dx and one Dy per frame.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If

            ' The joined ranges cover 374 to 394.
            If ti1_1 >= 374 And ti1_1 <= 376 Or ti1_1 >= 377 And ti1_1 <= 379 Or ti1_1 >= 380 And ti1_1 <= 382 Or ti1_1 >= 383 And ti1_1 <= 385 Or ti1_1 >= 386 And ti1_1 <= 388 Or ti1_1 >= 389 And ti1_1 <= 391 Or ti1_1 >= 392 And ti1_1 <= 394 Then
                ' Indices 374 to 394 take the same straight step.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If

            ' The joined ranges cover 395 to 462. The last range is wider than the others.
            If ti1_1 >= 395 And ti1_1 <= 400 Or ti1_1 >= 401 And ti1_1 <= 406 Or ti1_1 >= 407 And ti1_1 <= 412 Or ti1_1 >= 413 And ti1_1 <= 418 Or ti1_1 >= 419 And ti1_1 <= 424 Or ti1_1 >= 425 And ti1_1 <= 462 Then
                ' Indices 395 to 462 take the same straight step; with Dx = -2 and Dy = 3, for
                ' example, Px falls 2 and Py rises 3 per frame.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If

            ' Indices 166 to 180 are pinned to three columns for stages 1 to 7. Indices 170 to 180
            ' also matched the straight-line block above on this call. For them, Py has already
            ' been advanced by Dy once and is advanced again below, and that block's Px step is
            ' replaced by the column position.
            If ti1_1 >= 166 And ti1_1 <= 180 Then

                ' For any m_Back_No outside 1 to 7, indices 166 to 169 are not moved in this
                ' method. Indices 170 to 180 then keep only the straight-line step above.
                If m_Back_No >= 1 And m_Back_No <= 7 Then

                    If ti1_1 >= 166 And ti1_1 <= 170 Then
                        ' Worked example with B270 = 270 and ship Px 100: 120 - 100 + 250 = 270.
                        ' The other two columns sit 30 to either side, at 240 and 300.
                        ch_Teki1_1_Px(ti1_1) = ((B270 - 30) / 2) - ch_Jiki1_1_Px + 250
                    End If
                    If ti1_1 >= 171 And ti1_1 <= 175 Then
                        ch_Teki1_1_Px(ti1_1) = ((B270 - 30) / 2) - 30 - ch_Jiki1_1_Px + 250
                    End If
                    If ti1_1 >= 176 And ti1_1 <= 180 Then
                        ch_Teki1_1_Px(ti1_1) = ((B270 - 30) / 2) + 30 - ch_Jiki1_1_Px + 250
                    End If

                    ' Only Py advances here. Px is recomputed from the ship on every frame, so the
                    ' three columns follow the ship in the opposite direction.
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                End If
            End If

            ' Stage 1 patterns for indices 0 to 125. The whole block runs only when m_Back_No is
            ' 1, so only branches whose tests accept 1 take effect inside it.
            If m_Back_No = 1 Then
                ' In stage 1 each index 0 to 125 is taken by exactly one group below: 0-8, 9-11,
                ' 12-14, 15-27, 28-41, 42-55, 56, 57, 58-75, 76-80, 81-85, 86-90, 91-95, 96-100,
                ' 101-105, 106-110, 111-115, 116-120 and 121-125.
                If ti1_1 >= 0 And ti1_1 <= 125 Then

                    If m_Back_No >= 1 Then

                        ' Indices 0 to 8, 15 to 27 and 42 to 55 share one looping curve; the last
                        ' two ranges join into 42 to 55.
                        If ti1_1 >= 0 And ti1_1 <= 8 Or ti1_1 >= 15 And ti1_1 <= 27 Or ti1_1 >= 42 And ti1_1 <= 50 Or ti1_1 >= 51 And ti1_1 <= 55 Then

                            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                                ' Stage 1 curve. The frame counter climbs while it is 0 to 120 and
                                ' stops at 121. Over the first 120 frames Mr1_1 goes +90, then on
                                ' to +180, back to +90, and back to 0. After that the counter
                                ' holds at 121, so the 121 to 240 branch adds 3 degrees every
                                ' frame and the enemy keeps turning in a loop.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                ' At frame 60, Mr1_1 is 180 above its start, so the heading has
                                ' reversed to -Px. With Dy = 4 the step is (-2, about 0).
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                ' Frames 61 to 120 bring the angle back to its start, after which
                                ' the steady +3 turn below takes over for good.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                ' Because the counter sticks at 121, this band runs on every later
                                ' call. At 3 degrees per frame the enemy completes a full turn
                                ' every 120 frames.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                ' The increment above stops at 121, so this wrap only fires for a
                                ' counter value of 241 or more that other code puts there.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ' Heading is Mr1_1 measured from the +Px axis. The x step is half
                                ' of Dy and the y step is 1.54 times Dy, so the loop is stretched
                                ' along Py. With Dy = 4: at Mr1_1 = 0 the step is (+2, 0), and at
                                ' 90 it is about (0, +6.16).
                                ch_Teki1_1_Px(ti1_1) += (ch_Teki1_1_Dy(ti1_1) / 2) * Math.Cos(0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ' With Dy = 4, each 120-frame turn traces an ellipse about 2 *
                                ' 6.16 * 120 / 2π ≈ 235 units across along Py and about 2 * 2 *
                                ' 120 / 2π ≈ 76 along Px.
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            End If
                            If m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ch_Teki1_1_Px(ti1_1) += (ch_Teki1_1_Dy(ti1_1) / 2) * Math.Cos(180 * Math.PI / 180 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(180 * Math.PI / 180 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            End If

                        End If
                    End If

                    ' Indices 28 to 41 use the same swing-then-loop angle pattern as the group
                    ' above. Here the cycle repeats every 241 frames, and the step takes its
                    ' magnitudes from Dx and Dy directly.
                    If m_Back_No >= 1 Then

                        If ti1_1 >= 28 And ti1_1 <= 41 Then

                            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                ' 241-frame cycle: the counter reaches 241 and resets the same
                                ' frame. Mr1_1 goes +90, +180, +90 and 0 over the first 120
                                ' frames, then gains 360 over frames 121 to 240, so each cycle
                                ' ends one full loop further round.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ' Unlike the 0 to 8 group, x speed comes from Dx and y speed from
                                ' Dy, with no 1/2 or 1.54 scaling.
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ' Worked example with Dx = 3 and Dy = 4: Mr1_1 = 90 gives about
                                ' (0, +4), and Mr1_1 = 180 gives about (-3, 0). During frames 121
                                ' to 240 the loop spans about 2 * 3 * 120 / 2π ≈ 115 along Px and
                                ' 153 along Py.
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            End If
                            If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Or m_Back_No = 10 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(180 * Math.PI / 180 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(180 * Math.PI / 180 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            End If

                        End If
                    End If
                    ' Indices 96 to 100 bend through a fixed total turn and then fly straight.
                    If ti1_1 >= 96 And ti1_1 <= 100 Then

                        If m_Back_No >= 1 Then
                            ' Mr1_1 turns at -2 per frame for frames 1 to 60 and at -4 for frames
                            ' 61 to 90, then at -1 for frames 91 to 120. That totals -60, -120,
                            ' -240 and then -270, where it stays once the counter holds at 121.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ' The counter sticks at 121, so the final angle is kept on every
                                ' later call and the enemy stops turning.
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            ' Frames 31 to 60 repeat the -2 step. The split into two bands has no
                            ' effect on the sum.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ' The turn rate doubles to -4 for frames 61 to 90, which tightens
                                ' the bend in the middle of the manoeuvre.
                                ch_Teki1_1_Mr1_1(ti1_1) -= 4
                                ch_Teki1_1_Dy(ti1_1) -= 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 1
                                ch_Teki1_1_Dy(ti1_1) -= 1
                            End If
                            ' The counter never climbs past 121 on its own, so this wrap only
                            ' takes effect for a value of 320 or more placed by other code.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ' Dx and Dy are recomputed from Mr1_1 right here, so the Dy changes
                            ' made above do not reach the position step. With Mr1_1 = 0 the step
                            ' is (9, 0). At -90 it is about (0, -4), so the x speed is 9 and the y
                            ' speed is 4.
                            ch_Teki1_1_Dx(ti1_1) = 9 * Math.Cos(0 + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))

                            ' Worked values: at Mr1_1 = -240 the step is about (-4.5, +3.46). At
                            ' the final -270 it is about (0, +4), so the enemy ends moving
                            ' straight along +Py at speed 4.
                            ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(0 + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))

                            ' Dx and Dy are stored as well as applied, so any code that reads them
                            ' after this call sees this frame's velocity.
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        End If
                    End If

                    ' Indices 101 to 105 mirror 96 to 100, following the same turn schedule with
                    ' the opposite sign.
                    If ti1_1 >= 101 And ti1_1 <= 105 Then

                        If m_Back_No >= 1 Then
                            ' Mirror of the previous block. Mr1_1 turns the opposite way and the
                            ' base heading is 180 degrees.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ' The turn rate doubles here too, to +4 for frames 61 to 90.
                                ch_Teki1_1_Mr1_1(ti1_1) += 4
                                ch_Teki1_1_Dy(ti1_1) -= 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 1
                                ch_Teki1_1_Dy(ti1_1) -= 1
                            End If
                            ' As in the mirror block, this wrap is reached only when the counter
                            ' is set to 320 or more outside this code.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ' The x magnitude here is 6, not the 9 used by the mirror block, so
                            ' this arc is narrower. With Mr1_1 = 0 the step is (-6, 0).
                            ch_Teki1_1_Dx(ti1_1) = 6 * Math.Cos(180 * Math.PI / 180 + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))

                            ' The final Mr1_1 is +270, giving a heading of 450 degrees, the same
                            ' as 90. The step settles near (0, +4), matching the exit direction of
                            ' the mirror block.
                            ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(180 * Math.PI / 180 + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))

                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        End If
                    End If

                    ' Indices 9 to 11, 106 to 110 and 116 to 120 turn at a steady 1 degree per
                    ' frame for as long as they stay active.
                    If ti1_1 >= 9 And ti1_1 <= 11 Or ti1_1 >= 116 And ti1_1 <= 120 Or ti1_1 >= 106 And ti1_1 <= 110 Then
                        If m_Back_No >= 1 Then
                            ' Same hold at 121 as above. Mr1_1 rises by 1 per frame for the first
                            ' 120 frames, then keeps rising by 1 per frame because the counter
                            ' stays in the 121 to 180 band. The heading keeps turning and does not
                            ' settle.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            ' All three bands add 1, so the rate does not change at frame 61 or
                            ' frame 121.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 1
                            End If
                            ' This wrap is reached only for counter values of 320 or more set
                            ' elsewhere.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            If m_Back_No = 1 Then
                                ' Velocity is rebuilt from the angle every frame. Any Dx or Dy set
                                ' before this point is overwritten before it is used. With Mr1_1 =
                                ' 0 the heading is -60 degrees, giving Dx = 1.5 and Dy about
                                ' -3.46. At Mr1_1 = 60 it is Dx = 3, Dy = 0. At 150 it is Dx about
                                ' 0, Dy = 4.
                                ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos((-60 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                                ' After Mr1_1 = 150 the heading keeps turning: 240 gives about
                                ' (-3, 0) and 330 about (0, -4). The velocity therefore traces a
                                ' full ellipse every 360 frames, with Px speed at most 3 and Py
                                ' speed at most 4.
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin((-60 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            End If

                            If m_Back_No = 2 Or m_Back_No = 3 Then
                                If ti1_1 = 7 Then
                                    ch_Teki1_1_Dx(ti1_1) = 6 * Math.Cos((-60 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                                    ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin((-60 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                                End If
                                If ti1_1 = 8 Then
                                    ch_Teki1_1_Dx(ti1_1) = 4 * Math.Cos((-60 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                                    ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin((-60 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                                End If
                                If ti1_1 = 9 Or ti1_1 = 10 Then
                                    ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos((-60 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                                    ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin((-60 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                                End If
                            End If

                            ' This applies the rebuilt velocity. Dx and Dy keep this frame's
                            ' values after the call.
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        End If
                    End If

                    ' This is the mirror set. Indices 12 to 14, 111 to 115 and 121 to 125 turn the
                    ' other way at the same rate.
                    If ti1_1 >= 12 And ti1_1 <= 14 Or ti1_1 >= 121 And ti1_1 <= 125 Or ti1_1 >= 111 And ti1_1 <= 115 Then
                        If m_Back_No >= 1 Then
                            ' Mirror of the block above. Mr1_1 falls by 1 per frame and keeps
                            ' falling once the counter holds at 121.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            If m_Back_No = 1 Then
                                ' The base heading is 240 degrees. With Mr1_1 = 0, Dx = -1.5 and
                                ' Dy about -3.46. At Mr1_1 = -60 the heading is 180 degrees,
                                ' giving Dx = -3 and Dy = 0.
                                ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos((240 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                                ' At Mr1_1 = -150 the heading is 90 degrees, giving Dx about 0 and
                                ' Dy = 4. The magnitudes 3 and 4 make the path an ellipse with
                                ' more reach along Py than along Px.
                                ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin((240 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            End If

                            If m_Back_No = 2 Or m_Back_No = 3 Then
                                If ti1_1 = 11 Then
                                    ch_Teki1_1_Dx(ti1_1) = 6 * Math.Cos((240 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                                    ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin((240 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                                End If
                                If ti1_1 = 12 Then
                                    ch_Teki1_1_Dx(ti1_1) = 4 * Math.Cos((240 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                                    ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin((240 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                                End If
                                If ti1_1 = 13 Or ti1_1 = 14 Then
                                    ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos((240 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                                    ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin((240 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                                End If
                            End If

                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        End If
                    End If

                    If ti1_1 = 500 Then
                        If m_Back_No >= 1 Then

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 1
                                ch_Teki1_1_Dy(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 1
                                ch_Teki1_1_Dy(ti1_1) += 1
                            End If

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ch_Teki1_1_Dx(ti1_1) = 8 * Math.Cos(0 + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(0 + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))

                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        End If
                    End If

                    If ti1_1 = 510 Then
                        If m_Back_No >= 1 Then

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 1
                                ch_Teki1_1_Dy(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 1
                                ch_Teki1_1_Dy(ti1_1) += 1
                            End If

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ch_Teki1_1_Dx(ti1_1) = 8 * Math.Cos(180 * Math.PI / 180 + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin(180 * Math.PI / 180 + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))

                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        End If
                    End If

                    ' This block handles index 56. The first alternative, m_Back_No >= 1, already
                    ' holds whenever the enclosing stage test passed, so the other alternatives do
                    ' not change the result.
                    If ti1_1 = 56 Then
                        If m_Back_No >= 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 241 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            ' Same 241-frame cycle. Mr1_1 swings +90, back to 0, -90 and back to
                            ' 0, then turns a full +360 over frames 121 to 240.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            ' Unlike the groups whose counter sticks at 121, this counter climbs
                            ' to 241 and wraps. This index therefore repeats the swing and the
                            ' loop every 241 frames.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                            ' The heading is 90 + Mr1_1 and the step length is Dy on both axes.
                            ' With Mr1_1 = 0 the enemy moves along +Py by Dy, and at Mr1_1 = 90 it
                            ' moves along -Px by Dy.
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ' Worked example with Dy = 4: Mr1_1 = 180 gives a heading of 270
                            ' degrees and a step of about (0, -4). During frames 121 to 240 the
                            ' path is a circle of radius about 4 * 120 / 2π ≈ 76.
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                        End If
                    End If

                    ' Index 57 runs the same schedule and formula as index 56. The two move
                    ' identically when given the same starting counter, angle and Dy.
                    If ti1_1 = 57 Then
                        If m_Back_No >= 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 241 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                        End If
                    End If

                    ' Indices 58 to 75 weave without looping in stage 1.
                    If ti1_1 >= 58 And ti1_1 <= 75 Then
                        If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            ' 121-frame cycle. Mr1_1 swings +90, 0, -90, 0 and ends where it
                            ' began, so the path is a steady weave.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ' Worked example with Dy = 4: at frame 30, Mr1_1 is +90, the heading
                            ' is 180 degrees and the step is about (-4, 0). At frame 90 it is -90,
                            ' the heading is 0 and the step is about (+4, 0).
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                        End If
                        If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 181 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 6
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 181 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                        End If
                    End If

                    ' Indices 76 to 80 loop one full turn per 271-frame cycle, in the negative
                    ' direction.
                    If ti1_1 >= 76 And ti1_1 <= 80 Then

                        If m_Back_No >= 1 Then

                            ' 271-frame cycle, resetting on 271.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            ' Frames 91 to 120 fall inside both the 91 to 120 and the 91 to 270
                            ' bands, so the +2 and -2 cancel there. The totals are +60, 0, -60, 0
                            ' (no change), then -300 over frames 121 to 270, for -360 per cycle:
                            ' one full loop clockwise in Mr1_1.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            ' This band and the 91 to 270 band below both match frames 91 to 120.
                            ' Both run, in order, so their steps add.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 270 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            ' Increments stop once the counter passes 271, so this wrap runs on
                            ' the frame the counter first reaches 271.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ' Worked example with Dy = 4: Mr1_1 = 0 gives about (0, +4), and Mr1_1
                            ' = -90 gives a heading of 0 and about (+4, 0).
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                        End If
                    End If

                    ' Indices 81 to 85 loop one full turn per cycle in the positive direction.
                    If ti1_1 >= 81 And ti1_1 <= 85 Then

                        If m_Back_No >= 1 Then

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            ' Here both bands add, giving +4 per frame over frames 91 to 120. The
                            ' totals are +60, 0, -60, +60, then +360 by frame 270, for +360 per
                            ' cycle: one full loop.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 270 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ' This group shares the 90-degree base and the first 90 frames of
                            ' schedule with 76 to 80. The two groups move together until frame 91
                            ' and then turn in opposite directions.
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                        End If
                    End If

                    ' Indices 86 to 90 run the 81 to 85 angle schedule on a 270-degree base, so
                    ' they start out moving along -Py.
                    If ti1_1 >= 86 And ti1_1 <= 90 Then

                        If m_Back_No >= 1 Then

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            ' Same Mr1_1 sequence as the 81 to 85 group, +360 per 271-frame cycle.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 270 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ' The base heading is 270 degrees and the axes use Dx and Dy
                            ' separately. With Mr1_1 = 0, Px is unchanged and Py falls by Dy, the
                            ' reverse of the 90-degree groups.
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos((270 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ' Worked example with Dx = 3 and Dy = 4: Mr1_1 = 90 makes the heading
                            ' 360 degrees, giving about (+3, 0). Mr1_1 = 180 gives about (0, +4).
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((270 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                        End If
                    End If

                    ' Indices 91 to 95 run the 76 to 80 schedule on the 270-degree base.
                    If ti1_1 >= 91 And ti1_1 <= 95 Then

                        If m_Back_No >= 1 Then

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            ' Same Mr1_1 sequence as the 76 to 80 group, -360 per cycle, but on
                            ' the 270-degree base.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 270 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 2
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos((270 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ' Each axis takes its magnitude separately from Dx and Dy. An enemy
                            ' with Dx = 0 therefore moves only along Py, whatever the angle.
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((270 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                        End If
                    End If

                End If

            End If

            ' Stage 2 patterns for indices 0 to 56.
            If m_Back_No = 2 Then
                If m_Back_No = 2 Then
                    ' Stage 2 takes each index 0 to 56 in exactly one group: 0-4, 5-9, 10-14,
                    ' 15-19, 20-29, 30-32, 33-35, 36-55 and 56. Indices 57 to 125 are not moved in
                    ' this method for stage 2.
                    If ti1_1 >= 0 And ti1_1 <= 4 Then
                        ' The counters advance only while Py is between 60 and B480 + 160. The
                        ' position step below still runs outside that band, using whatever Rot1_2
                        ' last held.
                        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= B480 + 160 Then
                            ' Sideways step for this group. Rot1_2 is set to 6 when the counter
                            ' reaches 11 and to -6 at 31, and it keeps its last value between
                            ' those points. Over a 41-frame cycle that is +6 for 20 frames and -6
                            ' for 21, a drift of about -6 in Px per cycle.
                            ch_Teki1_1_Rot1_1(ti1_1) += 1
                            ' Rot1_1 has no lower-bound check. Starting from 0, frames 1 to 10
                            ' match no band, so for those frames the sideways step uses whatever
                            ' value Rot1_2 started with.
                            If ch_Teki1_1_Rot1_1(ti1_1) >= 11 And ch_Teki1_1_Rot1_1(ti1_1) <= 20 Then
                                ch_Teki1_1_Rot1_2(ti1_1) = 6
                            End If
                            If ch_Teki1_1_Rot1_1(ti1_1) >= 31 And ch_Teki1_1_Rot1_1(ti1_1) <= 40 Then
                                ch_Teki1_1_Rot1_2(ti1_1) = -6
                            End If

                            ' The wrap lands on 0, and the increment on the next in-band call
                            ' makes it 1, which gives the 41-frame cycle.
                            If ch_Teki1_1_Rot1_1(ti1_1) >= 41 Then
                                ch_Teki1_1_Rot1_1(ti1_1) = 0

                            End If
                            ' Mr1_1 cycles here, but the position step below reads only Rot1_2 and
                            ' Dy. The angle therefore does not shape this group's path within this
                            ' method.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            ' Over 120 frames the angle swings -90, back, +90 and back, netting 0,
                            ' and the counter wraps at 121.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                        End If
                        ' Outside the band Rot1_2 is frozen. An enemy that leaves the band
                        ' mid-cycle keeps drifting sideways at its last Rot1_2 until it returns or
                        ' is retired.
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Rot1_2(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If


                    ' Indices 10 to 14 mirror 0 to 4, with Rot1_2 and Mr1_1 steps of the opposite
                    ' sign.
                    If ti1_1 >= 10 And ti1_1 <= 14 Then
                        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= B480 + 160 Then
                            ch_Teki1_1_Rot1_1(ti1_1) += 1
                            ' Mirror of the 0 to 4 group: -6 first, then +6, a drift of about +6
                            ' per cycle.
                            If ch_Teki1_1_Rot1_1(ti1_1) >= 11 And ch_Teki1_1_Rot1_1(ti1_1) <= 20 Then
                                ch_Teki1_1_Rot1_2(ti1_1) = -6
                            End If
                            If ch_Teki1_1_Rot1_1(ti1_1) >= 31 And ch_Teki1_1_Rot1_1(ti1_1) <= 40 Then
                                ch_Teki1_1_Rot1_2(ti1_1) = 6
                            End If
                            If ch_Teki1_1_Rot1_1(ti1_1) >= 41 Then
                                ch_Teki1_1_Rot1_1(ti1_1) = 0
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                        End If
                        ' If the two groups start their Rot1_1 counters together, their Rot1_2
                        ' values stay opposite. Once both have been set, their Px gap changes by
                        ' 12 each frame.
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Rot1_2(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                    ' Indices 30 to 32 take the -60 degree arc with a steady turn of 1 degree per
                    ' frame, as in stage 1.
                    If ti1_1 >= 30 And ti1_1 <= 32 Then

                        If m_Back_No = 2 Then
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 1
                            End If
                            ' This wrap is reached only by a counter value of 320 or more set
                            ' elsewhere, because the increment stops at 121.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ' Stage 2 copy of the -60 degree arc. Dx and Dy are rebuilt from Mr1_1
                            ' every frame.
                            ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos((-60 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ' The angle keeps rising by 1 after frame 120, so the velocity goes
                            ' round a full ellipse every 360 frames. Px speed peaks at 3 and Py
                            ' speed at 4.
                            ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin((-60 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        End If
                    End If
                    ' Indices 33 to 35 mirror 30 to 32, with Mr1_1 falling by 1 per frame.
                    If ti1_1 >= 33 And ti1_1 <= 35 Then
                        If m_Back_No = 2 Then
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ' Stage 2 copy of the 240-degree arc.
                            ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos((240 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ' Dx is rebuilt here before it is used on every call, so any initial
                            ' Dx given to these enemies has no effect on their path.
                            ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin((240 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))

                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        End If
                    End If

                    ' Indices 5 to 9 run the same angle cycle as 0 to 4 but without the Py band,
                    ' so the counter advances on every call, on screen or off.
                    If ti1_1 >= 5 And ti1_1 <= 9 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        ' Px moves by Rot1_2, which this group never sets in this method. Its
                        ' sideways speed is whatever other code left in Rot1_2.
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Rot1_2(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If

                    ' Indices 15 to 19 mirror 5 to 9 in the sign of the angle swing.
                    If ti1_1 >= 15 And ti1_1 <= 19 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        ' Same as the 5 to 9 group: the sideways speed comes from a Rot1_2 set
                        ' elsewhere.
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Rot1_2(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If


                    ' Indices 20 to 29 move straight along Py by Dy each frame.
                    If ti1_1 >= 20 And ti1_1 <= 29 Then
                        ' Mr1_1 is forced to 90 every frame, overriding any value set elsewhere.
                        ch_Teki1_1_Mr1_1(ti1_1) = 90
                        ' cos of 90 degrees in floating point is about 6.1e-17, not 0. Px
                        ' therefore moves by a negligible Dx times 6.1e-17, and Py moves by Dy.
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                    End If
                    ' Indices 36 to 55 use the same forced 90-degree heading as 20 to 29.
                    If ti1_1 >= 36 And ti1_1 <= 55 Then
                        ch_Teki1_1_Mr1_1(ti1_1) = 90
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                    End If
                    ' Index 56 is handled on its own, with a speed that halves inside the Py band
                    ' from 30 to B480.
                    If ti1_1 = 56 Then
                        If m_Back_No = 2 Then
                            ' The enemy moves at half speed while Py is between 30 and B480, and
                            ' at full speed above or below that band. With Dy = 4 that is 2 per
                            ' frame on screen and 4 outside.
                            If ch_Teki1_1_Py(ti1_1) >= 30 And ch_Teki1_1_Py(ti1_1) <= B480 Then
                                ' Worked example with Dy = 4 and B480 = 480: the enemy moves 4 per
                                ' frame until Py reaches 30, then 2 per frame until Py passes 480,
                                ' then 4 again.
                                ch_Teki1_1_Px(ti1_1) += 0.5 * ch_Teki1_1_Dy(ti1_1) * Math.Cos((90 * Math.PI / 180))
                                ch_Teki1_1_Py(ti1_1) += 0.5 * ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 * Math.PI / 180))
                            Else
                                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos((90 * Math.PI / 180))
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 * Math.PI / 180))
                            End If
                        End If
                    End If

                End If
            End If

            ' Stage 3 patterns.
            If m_Back_No = 3 Then
                ' Indices 0 to 9 run three angle counters. Mr1_2 falls 360 and Mr1_3 rises 360
                ' over each 121-frame cycle, and none of the three angles feeds this block's
                ' position step. In stage 3 no group takes indices 48 to 55 or 57 to 105, so this
                ' method does not move those enemies in this stage.
                If ti1_1 >= 0 And ti1_1 <= 9 Then
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) += 1
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                        ch_Teki1_1_Mr1_1(ti1_1) -= 3
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                        ch_Teki1_1_Mr1_1(ti1_1) += 3
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                        ch_Teki1_1_Mr1_1(ti1_1) += 3
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                        ch_Teki1_1_Mr1_1(ti1_1) -= 3
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) = 0
                    End If
                    ' Each counter is stored separately, so Mrt1_2 and Mrt1_3 stay in step with
                    ' Mrt1_1 only if all three start at the same value.
                    If ch_Teki1_1_Mrt1_2(ti1_1) >= 0 And ch_Teki1_1_Mrt1_2(ti1_1) <= 121 Then
                        ch_Teki1_1_Mrt1_2(ti1_1) += 1
                    End If
                    If ch_Teki1_1_Mrt1_2(ti1_1) >= 1 And ch_Teki1_1_Mrt1_2(ti1_1) <= 120 Then
                        ' 120 frames of 3 degrees make exactly 360, so Mr1_2 returns to an
                        ' equivalent angle at the end of every cycle while its stored value keeps
                        ' falling.
                        ch_Teki1_1_Mr1_2(ti1_1) -= 3
                    End If
                    If ch_Teki1_1_Mrt1_2(ti1_1) >= 121 Then
                        ch_Teki1_1_Mrt1_2(ti1_1) = 0
                    End If

                    If ch_Teki1_1_Mrt1_3(ti1_1) >= 0 And ch_Teki1_1_Mrt1_3(ti1_1) <= 121 Then
                        ch_Teki1_1_Mrt1_3(ti1_1) += 1
                    End If
                    If ch_Teki1_1_Mrt1_3(ti1_1) >= 1 And ch_Teki1_1_Mrt1_3(ti1_1) <= 120 Then
                        ' Mr1_3 turns the opposite way at the same rate, also reaching a full 360
                        ' per cycle.
                        ch_Teki1_1_Mr1_3(ti1_1) += 3
                    End If
                    If ch_Teki1_1_Mrt1_3(ti1_1) >= 121 Then
                        ch_Teki1_1_Mrt1_3(ti1_1) = 0
                    End If

                    ' As in stage 2, the sideways speed is whatever Rot1_2 holds. Nothing in stage
                    ' 3 here assigns it.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Rot1_2(ti1_1)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                End If
                ' Indices 10 to 19 run the same three counters with the Mr1_1 swing reversed.
                If ti1_1 >= 10 And ti1_1 <= 19 Then
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) += 1
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                        ch_Teki1_1_Mr1_1(ti1_1) += 3
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                        ch_Teki1_1_Mr1_1(ti1_1) -= 3
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                        ch_Teki1_1_Mr1_1(ti1_1) -= 3
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                        ch_Teki1_1_Mr1_1(ti1_1) += 3
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) = 0
                    End If
                    If ch_Teki1_1_Mrt1_2(ti1_1) >= 0 And ch_Teki1_1_Mrt1_2(ti1_1) <= 121 Then
                        ch_Teki1_1_Mrt1_2(ti1_1) += 1
                    End If
                    If ch_Teki1_1_Mrt1_2(ti1_1) >= 1 And ch_Teki1_1_Mrt1_2(ti1_1) <= 120 Then
                        ch_Teki1_1_Mr1_2(ti1_1) -= 3
                    End If
                    If ch_Teki1_1_Mrt1_2(ti1_1) >= 121 Then
                        ch_Teki1_1_Mrt1_2(ti1_1) = 0
                    End If

                    If ch_Teki1_1_Mrt1_3(ti1_1) >= 0 And ch_Teki1_1_Mrt1_3(ti1_1) <= 121 Then
                        ch_Teki1_1_Mrt1_3(ti1_1) += 1
                    End If
                    If ch_Teki1_1_Mrt1_3(ti1_1) >= 1 And ch_Teki1_1_Mrt1_3(ti1_1) <= 120 Then
                        ch_Teki1_1_Mr1_3(ti1_1) += 3
                    End If
                    If ch_Teki1_1_Mrt1_3(ti1_1) >= 121 Then
                        ch_Teki1_1_Mrt1_3(ti1_1) = 0
                    End If
                    ' Same as the 0 to 9 group: sideways by the stored Rot1_2, forward by Dy.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Rot1_2(ti1_1)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                End If


                ' The two ranges join into 20 to 32, and these indices loop on the 241-frame
                ' schedule.
                If ti1_1 >= 20 And ti1_1 <= 29 Or ti1_1 >= 30 And ti1_1 <= 32 Then
                    If m_Back_No = 3 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 241 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' Same 241-frame loop as stage 1 index 56: a swing that nets 0, then a
                        ' full +360 turn.
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                        ' Worked example with Dy = 4: Mr1_1 = 90 gives a heading of 180 degrees
                        ' and a step of about (-4, 0).
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                    End If
                End If

                ' Indices 33 to 35, 106 to 110 and 116 to 120 take the -60 degree arc, turning at
                ' 1 degree per frame.
                If ti1_1 >= 33 And ti1_1 <= 35 Or ti1_1 >= 116 And ti1_1 <= 120 Or ti1_1 >= 106 And ti1_1 <= 110 Then
                    If m_Back_No = 3 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        If m_Back_No = 3 Then
                            ' Stage 3 copy of the -60 degree arc with the rising Mr1_1.
                            ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos((-60 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin((-60 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                        End If

                        ' This applies the velocity rebuilt above; Dx and Dy hold this frame's
                        ' values after the call.
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

                ' Indices 36 to 38, 111 to 115 and 121 to 125 take the mirror arc on the
                ' 240-degree base.
                If ti1_1 >= 36 And ti1_1 <= 38 Or ti1_1 >= 121 And ti1_1 <= 125 Or ti1_1 >= 111 And ti1_1 <= 115 Then
                    If m_Back_No = 3 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        If m_Back_No = 3 Then
                            ' Stage 3 copy of the 240-degree arc with the falling Mr1_1.
                            ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos((240 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin((240 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                        End If

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

                ' The two ranges join into 39 to 47. The three counters run as for 0 to 9, but the
                ' step here ignores Rot1_2 and moves along Py only.
                If ti1_1 >= 39 And ti1_1 <= 42 Or ti1_1 >= 43 And ti1_1 <= 47 Then
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) += 1
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                        ch_Teki1_1_Mr1_1(ti1_1) -= 3
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                        ch_Teki1_1_Mr1_1(ti1_1) += 3
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                        ch_Teki1_1_Mr1_1(ti1_1) += 3
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                        ch_Teki1_1_Mr1_1(ti1_1) -= 3
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) = 0
                    End If
                    If ch_Teki1_1_Mrt1_2(ti1_1) >= 0 And ch_Teki1_1_Mrt1_2(ti1_1) <= 121 Then
                        ch_Teki1_1_Mrt1_2(ti1_1) += 1
                    End If
                    If ch_Teki1_1_Mrt1_2(ti1_1) >= 1 And ch_Teki1_1_Mrt1_2(ti1_1) <= 120 Then
                        ch_Teki1_1_Mr1_2(ti1_1) -= 3
                    End If
                    If ch_Teki1_1_Mrt1_2(ti1_1) >= 121 Then
                        ch_Teki1_1_Mrt1_2(ti1_1) = 0
                    End If

                    If ch_Teki1_1_Mrt1_3(ti1_1) >= 0 And ch_Teki1_1_Mrt1_3(ti1_1) <= 121 Then
                        ch_Teki1_1_Mrt1_3(ti1_1) += 1
                    End If
                    If ch_Teki1_1_Mrt1_3(ti1_1) >= 1 And ch_Teki1_1_Mrt1_3(ti1_1) <= 120 Then
                        ch_Teki1_1_Mr1_3(ti1_1) += 3
                    End If
                    If ch_Teki1_1_Mrt1_3(ti1_1) >= 121 Then
                        ch_Teki1_1_Mrt1_3(ti1_1) = 0
                    End If

                    ' A fixed 90-degree heading: movement is along Py by Dy, with a negligible Px
                    ' term as explained for stage 2.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos((90 * Math.PI / 180))
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 * Math.PI / 180))
                End If

                ' Index 56 in stage 3 runs the three counters of the 0 to 9 group and then the
                ' half-speed step.
                If ti1_1 = 56 Then
                    If m_Back_No = 3 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        If ch_Teki1_1_Mrt1_2(ti1_1) >= 0 And ch_Teki1_1_Mrt1_2(ti1_1) <= 121 Then
                            ch_Teki1_1_Mrt1_2(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_2(ti1_1) >= 1 And ch_Teki1_1_Mrt1_2(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_2(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_2(ti1_1) >= 121 Then
                            ch_Teki1_1_Mrt1_2(ti1_1) = 0
                        End If

                        If ch_Teki1_1_Mrt1_3(ti1_1) >= 0 And ch_Teki1_1_Mrt1_3(ti1_1) <= 121 Then
                            ch_Teki1_1_Mrt1_3(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_3(ti1_1) >= 1 And ch_Teki1_1_Mrt1_3(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_3(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_3(ti1_1) >= 121 Then
                            ch_Teki1_1_Mrt1_3(ti1_1) = 0
                        End If

                        ' Same half-speed rule as stage 2 index 56.
                        If ch_Teki1_1_Py(ti1_1) >= 30 And ch_Teki1_1_Py(ti1_1) <= B480 Then
                            ' Worked example with Dy = 6: the enemy moves 6 per frame before Py
                            ' reaches 30, 3 per frame inside the band and 6 again beyond B480.
                            ch_Teki1_1_Px(ti1_1) += 0.5 * ch_Teki1_1_Dy(ti1_1) * Math.Cos((90 * Math.PI / 180))
                            ch_Teki1_1_Py(ti1_1) += 0.5 * ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 * Math.PI / 180))
                        Else
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos((90 * Math.PI / 180))
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 * Math.PI / 180))
                        End If
                    End If
                End If
            End If

            ' Stage 4 patterns.
            If m_Back_No = 4 Then
                ' Stage 4 takes each index 0 to 56 in exactly one group. Indices 0-19 and 50-55
                ' move straight, 20-43 and 56 loop, and 44-46 and 47-49 take the two arcs.
                If ti1_1 >= 0 And ti1_1 <= 19 Or ti1_1 >= 50 And ti1_1 <= 55 Then
                    ' Straight along Py. Mr1_1 is forced to 90 each frame, as in stage 2.
                    ch_Teki1_1_Mr1_1(ti1_1) = 90
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180)
                End If
                ' The four ranges join into 20 to 43, plus index 56.
                If ti1_1 >= 20 And ti1_1 <= 25 Or ti1_1 >= 26 And ti1_1 <= 28 Or ti1_1 >= 29 And ti1_1 <= 40 Or ti1_1 >= 41 And ti1_1 <= 43 Or ti1_1 = 56 Then
                    If m_Back_No = 4 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 241 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        ' Same 241-frame loop: the swing nets 0, then +360 over frames 121 to 240.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' Worked example with Dy = 4: at frame 90, Mr1_1 is 90 below its start,
                        ' the heading is 0 degrees and the step is about (+4, 0).
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Cos((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                    End If
                End If

                ' Indices 44 to 46 take the -60 degree arc with a steady turn of 1 degree per
                ' frame.
                If ti1_1 >= 44 And ti1_1 <= 46 Then
                    If m_Back_No = 4 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        ' This wrap is reached only for a counter of 320 or more set elsewhere.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        If m_Back_No = 4 Then
                            ' Stage 4 copy of the -60 degree arc.
                            ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos((-60 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin((-60 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                        End If

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

                ' Indices 47 to 49 take the 240-degree mirror arc.
                If ti1_1 >= 47 And ti1_1 <= 49 Then
                    If m_Back_No = 4 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        If m_Back_No = 4 Then
                            ' Stage 4 copy of the 240-degree arc.
                            ch_Teki1_1_Dx(ti1_1) = 3 * Math.Cos((240 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                            ch_Teki1_1_Dy(ti1_1) = 4 * Math.Sin((240 * Math.PI / 180) + ((ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                        End If

                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

            End If


            ' Stage 5 applies one straight step to all of 0 to 56. As in stages 2 and 4, indices
            ' 57 to 125 are not moved in this method for this stage.
            If m_Back_No = 5 Then
                If ti1_1 >= 0 And ti1_1 <= 56 Then
                    ' Stage 5: indices 0 to 56 all move straight along Py by Dy.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos((90 * Math.PI / 180))
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 * Math.PI / 180))
                End If
            End If

            ' Stage 1 sets the BonBon flag on indices 0 to 55 at game time 3500.
            If m_Back_No = 1 Then
                ' BonBon is set only on the exact tick 3500, and only for enemies that are active
                ' then. If m_GameTime skips that value, or an enemy is inactive on that frame, it
                ' is not set.
                If m_GameTime = 3500 Then
                    ' Index 56 lies outside this range and is not flagged by the timed set.
                    If ti1_1 >= 0 And ti1_1 <= 55 Then
                        ' Only the per-enemy flag is written here. Active and the position are
                        ' left as they were, so the enemy still passes through the bounds and
                        ' contact checks below.
                        ch_Teki1_1_BonBon(ti1_1) = 1
                    End If
                End If
            End If
            ' Stages 2 and 3 share one tick. Stages 4 and above have no timed set in this method.
            If m_Back_No = 2 Or m_Back_No = 3 Then
                ' The same exact-tick rule applies at 3800 for stages 2 and 3.
                If m_GameTime = 3800 Then
                    If ti1_1 >= 0 And ti1_1 <= 55 Then
                        ch_Teki1_1_BonBon(ti1_1) = 1
                    End If
                End If
            End If

            ' The bounds check runs before the contact test, so an enemy that left the area this
            ' frame is contact-tested at its parked position, not where it left. The top limit of
            ' -2600 is much further out than the side and bottom limits. An enemy can sit far
            ' above Py 0 without being retired, but it is reset as soon as it passes B480 + 470.
            If ch_Teki1_1_Px(ti1_1) <= -600 Or ch_Teki1_1_Px(ti1_1) >= B270 + 600 Or ch_Teki1_1_Py(ti1_1) <= -2600 Or ch_Teki1_1_Py(ti1_1) >= B480 + 470 Then
                ' The enemy is parked at the horizontal midpoint (B270 - 30) / 2 with Py set to
                ' Er6550, and Active is cleared. Later calls skip it until something sets Active
                ' back to 1.
                ch_Teki1_1_Px(ti1_1) = ((B270 - 30) / 2)
                ' Er6550 is read here, not computed. The contact test below uses this Py value, so
                ' whether a parked enemy can touch the ship depends on Er6550 and the ship's
                ' position.
                ch_Teki1_1_Py(ti1_1) = Er6550
                ' Clearing Active makes the guard at the top of this method skip the enemy from
                ' the next call on. Its other arrays keep their current values until something
                ' resets them.
                ch_Teki1_1_Active(ti1_1) = 0

            End If

            ' Contact test. It checks one point of the enemy, (Px + 15, Py + 15), against the
            ' ship's box: 0 to 50 across from ch_Jiki1_1_Px and 20 to 80 down from ch_Jiki1_1_Py,
            ' all edges inclusive. For example, with the ship at (100, 200), a hit needs enemy Px
            ' from 85 to 135 and enemy Py from 205 to 265.
            If ch_Teki1_1_Px(ti1_1) + 15 <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_Px(ti1_1) + 15 >= ch_Jiki1_1_Px And ch_Teki1_1_Py(ti1_1) + 15 <= ch_Jiki1_1_Py + 80 And ch_Teki1_1_Py(ti1_1) + 15 >= ch_Jiki1_1_Py + 20 Then
                ' A hit sets BonBon on both the enemy and the ship. Active is not cleared here, so
                ' the enemy is still moved on later frames until other code or the bounds check
                ' retires it.
                ch_Teki1_1_BonBon(ti1_1) = 1
                ' The ship flag is a single shared field, so a hit from any enemy on a frame sets
                ' the same flag. Setting it again on later frames changes nothing further here.
                ch_Jiki1_1_BonBon = 1
            End If
        End If


    End Sub

End Class
