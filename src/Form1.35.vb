' Spawns groups of six slots on a fixed count schedule for an owner indexed by Kazu0. Each slot is
' placed at an offset from that owner's Px and Py plus weighted Rt1_n terms, and gets a step of 14
' and an angle dr. SetTeki1_1_CLR_V6_Val0_0_0 is the entry point: each call advances the owner's
' counter and passes every i from 0 to 19 to SetPtn2Teki1_1_CLR_V6_Val0_0_0, which calls
' PutTeki1_1_CLR_V6_Val0_0_0 once per band of slot indices when the count matches.
' PutTeki1_1_CLR_V6_Val0_0_0 picks its formulas from m_Back_No and the Kazu0 range, then resets
' the slot and marks it active. In every layout, each left-hand band is mirrored by a partner band
' about x = Px + 15.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes slot (Kazu0, Kazu1). The x, y and dr formulas depend on m_Back_No and on the band
    ''' Kazu1 falls in: 0-19, 20-39, 40 up to ch_Teki1_1_C_V3_Val0_0_0_MAX, 60-79, 80 up to
    ''' ch_Teki1_1_C_V5_Val0_0_0_MAX, or 100 up to ch_Teki1_1_CLR_V6_Val0_0_0_MAX. The band tests
    ''' are independent Ifs run in order, so where two ranges overlap, the later assignment wins.
    ''' </summary>
    Public Sub PutTeki1_1_CLR_V6_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Only a slot whose active flag is 0 is written. The closing block that sets active to 1
        ' sits inside this guard, so a slot is set up again only after its flag returns to 0.
        If ch_Teki1_1_CLR_V6_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            ' Mode 1 has layouts for owners 25 to 27, 48 to 50 and 56. Other owners get no
            ' position or angle here but still reach the reset block at the end.
            If m_Back_No = 1 Then
                ' These owners use just two position formulas: a left one for slots 0 up to
                ' ch_Teki1_1_C_V3_Val0_0_0_MAX and a right one for slots 60 up to
                ' ch_Teki1_1_CLR_V6_Val0_0_0_MAX.
                If Kazu0 >= 25 And Kazu0 <= 27 Then
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                        ' The constants fold to x = Px - 73 - Rt1_2 - 2.5*Rt1_3. With Rt1_2 = 10
                        ' and Rt1_3 = 4, x = Px - 93.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 6 + 14 - 68
                        ' The constants fold to y = Py + 92 + 2.2*Rt1_2. Both sides use this same
                        ' y, so the two sides differ only in x.
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 31 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0) + 56 + 120
                    End If
                    If Kazu1 >= 60 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ' Folds to x = Px + 103 + Rt1_2 + 2.5*Rt1_3. With the same Rt1_2 = 10 and
                        ' Rt1_3 = 4 this gives Px + 123, the reflection of Px - 93 about Px + 15.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 6 + 14 + 68
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 31 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0) + 56 + 120
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ' Every band shares dx = dy = 14; only position and dr vary from band to
                        ' band.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' dr is stored in radians, converted as degrees * π / 180. The angles pair
                        ' up, each pair summing to 180° so the angles mirror about the vertical:
                        ' 120° here with 60° for slots 60 to 79, 112° with 68°, and 128° with 52°.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 120 * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 112 * Math.PI / 180
                    End If
                    ' If ch_Teki1_1_C_V3_Val0_0_0_MAX reaches 60, the 60-79 test below overwrites
                    ' these slots with 60°.
                    If Kazu1 >= 40 And Kazu1 <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 128 * Math.PI / 180
                    End If

                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 60 * Math.PI / 180
                    End If
                    If Kazu1 >= 80 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 52 * Math.PI / 180
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 68 * Math.PI / 180
                    End If
                End If
                ' Owners 48 to 50 pair the bands as 0-19 with 20-39, 40 up with 60-79, and 80 up
                ' with 100 up. Each pair sits left and right of Px + 15, at a larger spread for
                ' each later pair, and has its own y.
                If Kazu0 >= 48 And Kazu0 <= 50 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' x = Px - 57 - 3.5*Rt1_2 - 1.8*Rt1_3 and y = Py + 75. The partner band,
                        ' 20 to 39, gets x = Px + 87 + 3.5*Rt1_2 + 1.8*Rt1_3 at the same y.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 - 36 - 3.5 * ch_Teki1_1_Rt1_2(Kazu0) - 1.8 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 - 21 + 43 + 112
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 + 36 + 3.5 * ch_Teki1_1_Rt1_2(Kazu0) + 1.8 * ch_Teki1_1_Rt1_3(Kazu0) + 72
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 - 21 + 43 + 112
                    End If
                    If Kazu1 >= 40 And Kazu1 <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                        ' Here and in the mirrored line for slots 60 to 79, x = Px - 103 -
                        ' 3.5*Rt1_2 - 1.2*Rt1_3.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 44 - 59 - 3.5 * ch_Teki1_1_Rt1_2(Kazu0) - 1.2 * ch_Teki1_1_Rt1_3(Kazu0)
                        ' y folds to Py + 8, which slots 60 to 79 share.
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 - 21 + 34 + 54
                    End If

                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ' Folds to x = Px + 133 + 3.5*Rt1_2 + 1.2*Rt1_3, the reflection about Px +
                        ' 15 of the Px - 103 form above.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 44 + 59 + 3.5 * ch_Teki1_1_Rt1_2(Kazu0) + 1.2 * ch_Teki1_1_Rt1_3(Kazu0) + 118
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 - 21 + 34 + 54
                    End If
                    If Kazu1 >= 80 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                        ' x = Px - 165 - 3.5*Rt1_2 - 3*Rt1_3 and y = Py - 54, the widest pair and
                        ' the smallest y of these owners.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 - 90 - 3.5 * ch_Teki1_1_Rt1_2(Kazu0) - 3 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 - 21 + 26
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ' Folds to x = Px + 195 + 3.5*Rt1_2 + 3*Rt1_3. With both Rt values at 0,
                        ' the pair sits at Px - 165 and Px + 195: 360 apart, centred on Px + 15.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + 3.5 * ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 180
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 - 21 + 26
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Angles for these owners pair 120° with 60°, 150° with 30°, and 180° with
                        ' 0°, matching the left and right position pairs.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 120 * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 60 * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 150 * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 30 * Math.PI / 180
                    End If
                    If Kazu1 >= 80 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ' 1.5708 * 0 * 1 evaluates to 0, so the last band gets dr = 0, the mirror
                        ' of the π set for slots from 80.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 1.5708 * 0 * 1
                    End If
                End If
                ' All three pairs for owner 56 use one weighted sum, S = 0.6*Rt1_2 + 3.2*Rt1_3 +
                ' 2.8*Rt1_4 + 0.8*Rt1_5 + 2.2*Rt1_6. Left bands start from Px - 20 - S and right
                ' bands from Px + 50 + S; the second and third pairs add a shift of 24.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Folds to x = Px - 20 - S. With S = 30, x = Px - 50, and its partner in
                        ' slots 20 to 39 is Px + 80.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) =
                            ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.8 * ch_Teki1_1_Rt1_4(Kazu0) - 0.8 * ch_Teki1_1_Rt1_5(Kazu0) - 2.2 * ch_Teki1_1_Rt1_6(Kazu0) + 3 + 32
                        ' y folds to Py + 163 for the first two bands. Bands from 40 up subtract a
                        ' further 54, giving Py + 109.
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) =
                            ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 5 + 32 + 62 + 146
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) =
                            ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.8 * ch_Teki1_1_Rt1_4(Kazu0) + 0.8 * ch_Teki1_1_Rt1_5(Kazu0) + 2.2 * ch_Teki1_1_Rt1_6(Kazu0) + 3 + 32
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) =
                             ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 5 + 32 + 62 + 146
                    End If
                    If Kazu1 >= 40 And Kazu1 <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                        ' The extra -24 here and +24 for slots 60 to 79 widen the second pair to
                        ' Px - 44 - S and Px + 74 + S.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) =
                            ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.8 * ch_Teki1_1_Rt1_4(Kazu0) - 0.8 * ch_Teki1_1_Rt1_5(Kazu0) - 2.2 * ch_Teki1_1_Rt1_6(Kazu0) + 3 + 32 - 24
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) =
                            ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 5 + 32 + 62 + 146 - 54
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) =
                            ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.8 * ch_Teki1_1_Rt1_4(Kazu0) + 0.8 * ch_Teki1_1_Rt1_5(Kazu0) + 2.2 * ch_Teki1_1_Rt1_6(Kazu0) + 3 + 32 + 24
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) =
                            ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 5 + 32 + 62 + 146 - 54
                    End If
                    If Kazu1 >= 80 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                        ' The third pair reverses the shift: +24 here and -24 for slots from 100.
                        ' This gives Px + 4 - S and Px + 26 + S, narrower than the first pair.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) =
                            ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.8 * ch_Teki1_1_Rt1_4(Kazu0) - 0.8 * ch_Teki1_1_Rt1_5(Kazu0) - 2.2 * ch_Teki1_1_Rt1_6(Kazu0) + 3 + 32 + 24
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) =
                            ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 5 + 32 + 62 + 146 - 54
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) =
                            ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.8 * ch_Teki1_1_Rt1_4(Kazu0) + 0.8 * ch_Teki1_1_Rt1_5(Kazu0) + 2.2 * ch_Teki1_1_Rt1_6(Kazu0) + 3 + 32 - 24
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) =
                            ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 5 + 32 + 62 + 146 - 54
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If

                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ' In this mode every slot of owner 56 gets dr = π/2, about 1.5708.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
            End If


            ' Mode 2 has layouts for owners 24 to 29 and 56.
            If m_Back_No = 2 Then
                If Kazu0 >= 24 And Kazu0 <= 29 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Folds to x = Px - 2 and y = Py + 37. Bands 0-19, 40 up and 80 up share
                        ' this point, while the other three bands share Px + 32. The bands of an
                        ' owner therefore sit at two points 34 apart and otherwise differ only in
                        ' dr.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 17
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 22
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 17
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 22
                    End If
                    If Kazu1 >= 40 And Kazu1 <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 17
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 22
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 17
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 22
                    End If
                    If Kazu1 >= 80 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 17
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 22
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 17
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 22
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If

                    ' The angles repeat the mode 1 set for owners 25 to 27: 120°, 112° and 128°,
                    ' then 60°, 52° and 68° for the later bands.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 120 * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 112 * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 128 * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 60 * Math.PI / 180
                    End If
                    If Kazu1 >= 80 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 52 * Math.PI / 180
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 68 * Math.PI / 180
                    End If
                End If
                ' Owner 56 has two position bands here, using T = 0.8*Rt1_2 + 1.4*Rt1_3 +
                ' 8.2*Rt1_4. Slots up to ch_Teki1_1_C_V3_Val0_0_0_MAX go to Px - 15 - T and slots
                ' from 60 go to Px + 45 + T, both at y = Py + 4.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) =
                                ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.4 * ch_Teki1_1_Rt1_3(Kazu0) - 8.2 * ch_Teki1_1_Rt1_4(Kazu0) + 30
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) =
                                ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 - 35 + 120
                    End If
                    If Kazu1 >= 60 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) =
                                ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.4 * ch_Teki1_1_Rt1_3(Kazu0) + 8.2 * ch_Teki1_1_Rt1_4(Kazu0) + 30
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) =
                                ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 - 35 + 120
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ' In this mode every slot of owner 56 gets dr = π/2.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
            End If


            ' Mode 4 has a layout only for owner 56. For any m_Back_No other than 1, 2 or 4, a
            ' call runs only the reset block below.
            If m_Back_No = 4 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' With U = 0.8*Rt1_2 + 4.1*Rt1_3 + 3*Rt1_4 + 3.5*Rt1_5, x = Px - 15 - U,
                        ' and the partner in slots 20 to 39 is Px + 45 + U. y folds to Py + 20.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 4.1 * ch_Teki1_1_Rt1_3(Kazu0) - 3 * ch_Teki1_1_Rt1_4(Kazu0) - 3.5 * ch_Teki1_1_Rt1_5(Kazu0) + 30
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 57 - 33 + 13 + 160
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 4.1 * ch_Teki1_1_Rt1_3(Kazu0) + 3 * ch_Teki1_1_Rt1_4(Kazu0) + 3.5 * ch_Teki1_1_Rt1_5(Kazu0) + 30
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 57 - 33 + 13 + 160
                    End If
                    If Kazu1 >= 40 And Kazu1 <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                        ' The middle pair keeps only the Rt1_2 term: x = Px - 15 - 0.8*Rt1_2 or Px
                        ' + 45 + 0.8*Rt1_2, with y = Py - 57.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 120
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 120
                    End If
                    If Kazu1 >= 80 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                        ' The outer pair: x = Px - 30 - 0.8*Rt1_2 or Px + 60 + 0.8*Rt1_2, with y =
                        ' Py - 137. For example, Rt1_2 = 10 gives Px - 38 and Px + 68, still
                        ' centred on Px + 15.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 45
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 - 110 + 150
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 45
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 - 110 + 150
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If
                    ' Every band resolves to 90° here, so every slot of owner 56 in this mode gets
                    ' dr = π/2.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                    If Kazu1 >= 80 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 90 * Math.PI / 180
                    End If
                End If
            End If


            ' This block runs for every inactive slot, whether or not a layout above matched. It
            ' zeroes drt, acnt, bonbon and bonbon_cnt and sets stf to 1. Setting active to 1 last
            ' makes the guard skip this slot on later calls.
            ch_Teki1_1_CLR_V6_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V6_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V6_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V6_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V6_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If
    End Sub

    ''' <summary>
    ''' Fires group i when the owner's counter equals 5 * i, placing one slot in each band at
    ''' offsets 0, 20, 40, 60, 80 and 100. For example, a count of 35 places slots 7, 27, 47, 67, 87
    ''' and 107.
    ''' </summary>
    Public Sub SetPtn2Teki1_1_CLR_V6_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) = 5 * i Then
            ' Slots that are still active ignore these calls, so a group can end up only partly
            ' placed.
            Call PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, i)
            Call PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 20 + i)
            Call PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 40 + i)
            Call PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 60 + i)
            Call PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 80 + i)
            Call PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 100 + i)
        End If
    End Sub

    ''' <summary>
    ''' Advances the owner's counter once per call and offers it every group index. Since 5 * i runs
    ''' from 0 to 95 in steps of 5, at most one group fires per call.
    ''' </summary>
    Public Sub SetTeki1_1_CLR_V6_Val0_0_0(ByVal Kazu0 As Integer)
        ' The counter is raised before the checks, so SetPtn2Teki1_1_CLR_V6_Val0_0_0 compares
        ' against the new value.
        ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) += 1
        ' The counter advances for every owner and mode, but it wraps only inside the matching
        ' branches. For any other owner it keeps rising and fires no groups.
        If m_Back_No = 1 Then
            ' These owner ranges match the mode 1 layouts in PutTeki1_1_CLR_V6_Val0_0_0.
            If (Kazu0 >= 25 And Kazu0 <= 27) Or (Kazu0 >= 48 And Kazu0 <= 50) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    Call SetPtn2Teki1_1_CLR_V6_Val0_0_0(Kazu0, i)
                Next
                ' After count 95 has fired group 19, the counter returns to 0. The next call then
                ' tests 1, and the schedule repeats every 95 calls.
                If ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If

        If m_Back_No = 2 Then
            ' Mode 2 schedules owners 24 to 29 and 56, the same owners that have mode 2 layouts.
            If (Kazu0 >= 24 And Kazu0 <= 29) Or (Kazu0 = 56) Then
                For i As Integer = 0 To 19
                    Call SetPtn2Teki1_1_CLR_V6_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If

        If m_Back_No = 4 Then
            ' Only owner 56 is scheduled in mode 4, matching its single layout there.
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    Call SetPtn2Teki1_1_CLR_V6_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If
    End Sub

End Class
