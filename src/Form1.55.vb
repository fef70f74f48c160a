' Keeps a pool of 65 by 40 slots in parallel arrays on Form1, indexed by a group number Kazu0 and
' a slot number Kazu1, and fills those slots in mirrored pairs over time.
' InitTeki1_1_BW_V2_Val1_0_0 clears every slot and every group counter, so it must run before the
' other methods rely on the active flags. SetTeki1_1_BW_V2_Val1_0_0 is called once per tick for a
' group; it advances that group's counter and, through SetPtn4Teki1_1_BW_V2_Val1_0_0, hands slot
' numbers to PutTeki1_1_BW_V2_Val1_0_0 at fixed counter values. PutTeki1_1_BW_V2_Val1_0_0 turns a
' free slot on at a position derived from the group's ch_Teki1_1_Px/Py and Rt1 arrays. Which
' groups take part, and the offsets used, both depend on the shared m_Back_No value.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Loops over all 65 groups (0 to 64) and all 40 slots (0 to 39). Each slot is parked at one
    ''' fixed position with zero motion and active = 0, and each group counter is set to 0. Calling
    ''' it again fully restarts every group's spawn cycle.
    ''' </summary>
    Public Sub InitTeki1_1_BW_V2_Val1_0_0()
        For k0 As Integer = 0 To 64
            For k1 As Integer = 0 To 39
                ' Every slot starts at the same x, taken from B270, so a slot that Put later turns
                ' on without a matching branch keeps this position.
                ch_Teki1_1_BW_V2_Val1_0_0_x(k0, k1) = B270 + 2550
                ' The parked y is half of (B480 - 10). With B480 = 490, for example, this gives
                ' 240.
                ch_Teki1_1_BW_V2_Val1_0_0_y(k0, k1) = (B480 - 10) / 2
                ' The motion fields dx, dy, dr and drt are zeroed here. Put overwrites dx, dy and
                ' dr only inside its matched branches.
                ch_Teki1_1_BW_V2_Val1_0_0_dx(k0, k1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_dy(k0, k1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_dr(k0, k1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_drt(k0, k1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_acnt(k0, k1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_stf(k0, k1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_bonbon(k0, k1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_bonbon_cnt(k0, k1) = 0
                ' active = 0 marks the slot free. Put tests this flag and acts only on slots where
                ' it is 0.
                ch_Teki1_1_BW_V2_Val1_0_0_active(k0, k1) = 0
            Next k1
            ' This per-group counter drives the timing in Set. Resetting it makes the next Set
            ' call see a count of 1.
            ch_Teki1_1_BW_V2_Val1_0_0_cnt(k0) = 0
        Next k0
    End Sub

    ''' <summary>
    ''' Turns on slot (Kazu0, Kazu1) if it is free. Within a matched group, slots 0 to 19 take a
    ''' left-hand x and slots 20 to 39 take a mirrored right-hand x, and both halves share the same
    ''' y. All positions are read from the group's current ch_Teki1_1_Px/Py and Rt1_n values at the
    ''' moment of the call.
    ''' </summary>
    Public Sub PutTeki1_1_BW_V2_Val1_0_0(Kazu0 As Integer, Kazu1 As Integer)
        ' An already-active slot is left untouched, so repeated calls for the same slot cannot
        ' reset its position or counters until its active flag is cleared again.
        If ch_Teki1_1_BW_V2_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Exactly one m_Back_No block can match. Inside it, the Kazu0 ranges do not overlap,
            ' so at most one position branch runs per call.
            If (m_Back_No = 1) Then
                ' m_Back_No 1 uses five group ranges: 19-24, 25-27, 42-47, 48-50 and 53-56. The
                ' 19-24 and 42-47 ranges share identical formulas.
                If (Kazu0 >= 19 And Kazu0 <= 24) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ' Worked example: with Px = 100, Py = 200 and Rt1_2 = 10, left slots get x
                        ' = 100-5-20-35+20 = 60 and y = 200-5+27-11-22+22 = 211. The right-slot
                        ' formula gives x = 170 for the same inputs. Both are 55 away from Px+15,
                        ' so a larger Rt1_2 spreads the pair wider.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 3.5 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 27 - 11 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0)
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 3.5 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 27 - 11 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0)
                    End If
                    ' Every matched branch sets the same dx, dy and dr for all 40 slots, so only
                    ' the start position differs between groups and back numbers.
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ' dr is the same literal in every branch of this method.
                        ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
                If (Kazu0 >= 25 And Kazu0 <= 27) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ' Here Rt1_3 is added as a second spread term on top of Rt1_2. The y
                        ' offset is a fixed 79 above Py (y = Py - 84 + 2.2 * Rt1_2) rather than
                        ' the 11 of the 19-24 branch.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 31 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0)
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 31 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0)
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
                If (Kazu0 >= 42 And Kazu0 <= 47) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 3.5 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 27 - 11 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0)
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 3.5 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 27 - 11 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0)
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
                If (Kazu0 >= 48 And Kazu0 <= 50) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ' In this branch x is centred on Px+1, with the left and right forms
                        ' mirrored by ±(14 + Rt1_2 + 1.7*Rt1_3) before the trailing +14. The y
                        ' does not depend on any Rt1 value.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 1 - 14 - ch_Teki1_1_Rt1_2(Kazu0) - 1.7 * ch_Teki1_1_Rt1_3(Kazu0) + 14
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 96
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 1 + 14 + ch_Teki1_1_Rt1_2(Kazu0) + 1.7 * ch_Teki1_1_Rt1_3(Kazu0) + 14
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 96
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
                If (Kazu0 >= 53 And Kazu0 <= 56) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ' Three Rt1 terms widen the pair. The right-hand form adds an extra 58 -
                        ' 7, so the two halves are not symmetric about Px-14.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 14 - 28 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) - 0.9 * ch_Teki1_1_Rt1_4(Kazu0) + 7
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 - 229
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ' With all Rt1 values at 0, the left x is Px-35 and this x is Px+65.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 14 + 28 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 0.9 * ch_Teki1_1_Rt1_4(Kazu0) + 58 - 7
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 - 229
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
            End If
            ' m_Back_No 2 covers groups 5-9, 15-19, 20-23, 36-42, 43-52, 55 and 56.
            If (m_Back_No = 2) Then
                ' y here is Py-47 for both halves. The right-hand x carries an extra +70 beyond
                ' the mirror of the left term.
                If ((Kazu0 >= 5 And Kazu0 <= 9) Or (Kazu0 >= 15 And Kazu0 <= 19)) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(Kazu0) - 20
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 35 + 30 - 12
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(Kazu0) + 50 - 20 + 40
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 35 + 30 - 12
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
                ' Uses a smaller Rt1_2 weight (1.2) than the 5-19 branch. The right-hand x adds 50
                ' beyond the mirrored offset.
                If (Kazu0 >= 20 And Kazu0 <= 23) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
                ' The two joined ranges cover 36 to 42 without a gap, and group 42 is handled only
                ' here, not in the next branch.
                If ((Kazu0 >= 36 And Kazu0 <= 38) Or (Kazu0 >= 39 And Kazu0 <= 42)) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 25
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 25
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
                ' The two joined ranges cover 43 to 52. Right-hand slots get an extra +100, so
                ' with zero Rt1 values the pair sits at Px-85 and Px+115.
                If ((Kazu0 >= 43 And Kazu0 <= 47) Or (Kazu0 >= 48 And Kazu0 <= 52)) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 - 43
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + ch_Teki1_1_Rt1_3(Kazu0) + 100
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 - 43
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
                ' Group 55 gets its own formula with Rt1_2, Rt1_3 and Rt1_4 terms. Its y reduces
                ' to Py-98.
                If (Kazu0 = 55) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 23 - 38 - ch_Teki1_1_Rt1_2(Kazu0) - 1.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2.7 * ch_Teki1_1_Rt1_4(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 28 + 28 - 88
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 23 + 38 + ch_Teki1_1_Rt1_2(Kazu0) + 1.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2.7 * ch_Teki1_1_Rt1_4(Kazu0) + 76
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 28 + 28 - 88
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
                If (Kazu0 = 56) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 71 - 86 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.4 * ch_Teki1_1_Rt1_3(Kazu0) - 2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.2 * ch_Teki1_1_Rt1_5(Kazu0)
                        ' Only this branch includes ch_Teki1_1_C_V5_Val0_0_0_MAX in the y, so
                        ' changing that value moves group 56's spawn height when m_Back_No is 2.
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 - ch_Teki1_1_C_V5_Val0_0_0_MAX - 123
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 71 + 86 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.4 * ch_Teki1_1_Rt1_3(Kazu0) + 2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.2 * ch_Teki1_1_Rt1_5(Kazu0) + 172
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 - ch_Teki1_1_C_V5_Val0_0_0_MAX - 123
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
            End If
            ' m_Back_No 3 spawns only for groups 43-47 and 56, matching the group list checked in
            ' Set.
            If (m_Back_No = 3) Then
                If (Kazu0 >= 43 And Kazu0 <= 47) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ' With zero Rt1 values, left x = Px-6 and right x = Px+36, and y = Py-109
                        ' for both halves.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.8 * ch_Teki1_1_Rt1_3(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0) + 60 + 39
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 - 24
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.8 * ch_Teki1_1_Rt1_3(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 60 - 39
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 - 24
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
                If (Kazu0 = 56) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 8.3 * ch_Teki1_1_Rt1_3(Kazu0) + 6
                        ' Group 56 with m_Back_No 3 starts 339 above Py, and its x spread grows
                        ' mostly with Rt1_3 (weight 8.3).
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 110 - 30 - 136 - 58
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 8.3 * ch_Teki1_1_Rt1_3(Kazu0) + 140 - 6
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 110 - 30 - 136 - 58
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
            End If
            ' m_Back_No 4 spawns only for group 56.
            If (m_Back_No = 4) Then
                If (Kazu0 = 56) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 41 - 56 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 4.1 * ch_Teki1_1_Rt1_3(Kazu0) - 3 * ch_Teki1_1_Rt1_4(Kazu0)
                        ' The y terms sum to Py-319. The right-hand x adds 112 beyond the mirrored
                        ' offset.
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 57 - 33 - 166
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 41 + 56 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 4.1 * ch_Teki1_1_Rt1_3(Kazu0) + 3 * ch_Teki1_1_Rt1_4(Kazu0) + 112
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 57 - 33 - 166
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 15
                    End If
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then
                        ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
                    End If
                End If
            End If
            ' These resets run for any free slot, even one whose group or back number matched no
            ' branch above. Such a slot is turned on with whatever x, y, dx, dy and dr it already
            ' held.
            ch_Teki1_1_BW_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ' stf is set to 1 and the bonbon fields are cleared on every spawn, so per-slot state
            ' from an earlier use of the slot does not carry over.
            ch_Teki1_1_BW_V2_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Marking the slot active last means a second Put on it is ignored until something
            ' clears the flag.
            ch_Teki1_1_BW_V2_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Places one slot, i, when the group counter equals 5*i. For example, i = 3 fires only at
    ''' count 15.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_BW_V2_Val1_0_0(Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_V2_Val1_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Places a mirrored pair: slot i from the left half and slot 20+i from the right half. This
    ''' happens on the tick where the group counter equals 4*i.
    ''' </summary>
    Public Sub SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0 As Integer, ByVal i As Integer)
        ' Example: i = 5 matches when the counter is 20, spawning slots 5 and 25 together. If
        ' either slot is still active, Put skips that one alone.
        If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 4 * i Then
            PutTeki1_1_BW_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_BW_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Advances one group's counter by one tick and spawns the pairs whose time has come. The group
    ''' only cycles if it is listed for the current m_Back_No; these lists match the ranges
    ''' PutTeki1_1_BW_V2_Val1_0_0 handles.
    ''' </summary>
    Public Sub SetTeki1_1_BW_V2_Val1_0_0(Kazu0 As Integer)
        ' The increment happens before any comparison, so after a reset or Init the first count
        ' tested in a call is 1.
        ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) += 1
        If (m_Back_No = 1) Then
            ' For groups not listed here, the counter still increases on every call but is never
            ' wrapped by this method.
            If ((Kazu0 >= 19 And Kazu0 <= 24) Or (Kazu0 >= 25 And Kazu0 <= 27) Or (Kazu0 >= 42 And Kazu0 <= 47) Or (Kazu0 >= 48 And Kazu0 <= 50) Or (Kazu0 >= 53 And Kazu0 <= 56)) Then
                ' All 20 pair indices are tested each tick, but since 4*i values are distinct, at
                ' most one pair can match a given count.
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
                Next i
                ' Count 76 is the last match (i = 19). Wrapping to 0 right after the loop makes
                ' the cycle 76 calls long. Using >= also catches a counter that passed 76 before
                ' its group became listed.
                If (ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 76) Then
                    ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' Same loop and wrap as for m_Back_No 1, over the larger group list used by Put's
        ' m_Back_No 2 block.
        If (m_Back_No = 2) Then
            If ((Kazu0 >= 5 And Kazu0 <= 9) Or (Kazu0 >= 15 And Kazu0 <= 19) Or (Kazu0 >= 20 And Kazu0 <= 23) Or (Kazu0 >= 36 And Kazu0 <= 38) Or (Kazu0 >= 39 And Kazu0 <= 42) Or (Kazu0 >= 43 And Kazu0 <= 47) Or (Kazu0 >= 48 And Kazu0 <= 52) Or (Kazu0 = 55) Or (Kazu0 = 56)) Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
                Next i
                If (ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 76) Then
                    ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' Only groups 43-47 and 56 cycle for m_Back_No 3.
        If (m_Back_No = 3) Then
            If ((Kazu0 >= 43 And Kazu0 <= 47) Or (Kazu0 = 56)) Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
                Next i
                If (ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 76) Then
                    ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' Only group 56 cycles for m_Back_No 4.
        If (m_Back_No = 4) Then
            If (Kazu0 = 56) Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
                Next i
                If (ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 76) Then
                    ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
End Class
