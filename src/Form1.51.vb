' Initialises entries of the ch_Teki1_1_BW_V2_Val0_0_0 slot arrays, each indexed by an owner Kazu0
' and a slot Kazu1. Each entry is placed relative to the owner's ch_Teki1_1_Px and ch_Teki1_1_Py
' coordinates, with an offset chosen by m_Back_No and by the range Kazu0 falls in. Slots 0 to 19
' get a left-hand x and slots 20 to 39 a right-hand x with the same y, so the two halves form a
' left and right set around the owner. The two SetPtn methods gate placement on the owner's
' ch_Teki1_1_BW_V2_Val0_0_0_cnt counter, so calling them repeatedly as the counter advances places
' each slot only when the counter matches. The active array is the shared state that stops a slot
' from being placed twice: PutTeki1_1_BW_V2_Val0_0_0 skips a slot whose flag is non-zero and sets
' the flag to 1 as its last step.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills position (x, y), step (dx, dy) and angle dr for slot (Kazu0, Kazu1), then resets its
    ''' counters and flags. Position depends on three things: m_Back_No picks a block, Kazu0 picks a
    ''' range within that block, and Kazu1 picks the left (0 to 19) or right (20 to 39) formula.
    ''' Many formulas also scale ch_Teki1_1_Rt1_2, ch_Teki1_1_Rt1_3 or ch_Teki1_1_Rt1_4 of the
    ''' owner, so the gap between the left and right positions changes with those values.
    ''' </summary>
    Public Sub PutTeki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' Only an inactive slot is placed; an already active slot keeps its position and counters,
        ' so a second call for the same slot does nothing.
        If ch_Teki1_1_BW_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            ' The m_Back_No blocks below are separate If statements, and within each block the
            ' Kazu0 ranges do not overlap, so at most one formula set applies. If m_Back_No or
            ' Kazu0 matches none of them, x, y, dx, dy and dr keep whatever they held before, yet
            ' the slot is still reset and activated at the end.
            If Me.m_Back_No = 1 Then

                ' Kazu0 15 to 18: both sides share y = Py - 5, and x is Px - 5 on the left and Px
                ' + 35 on the right, a fixed 40 apart with no Rt term.
                If Kazu0 >= 15 And Kazu0 <= 18 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (15) - 20
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (15) - 20
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (15) + 20
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (15) - 20
                    End If

                    ' dx and dy are 15 in every branch of every block. This check and the next
                    ' repeat the same 0 to 39 test, so a Kazu1 outside that range gets no dx, dy
                    ' or dr here.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    ' dr is an angle in radians: pi/2 here and in the 19 to 24 range, and 3*pi/2
                    ' in every other branch of the method.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (1.0 / 2.0)
                    End If
                End If
                ' Kazu0 19 to 24: the -20 and +20 cancel on the left, giving x = Px - 5 -
                ' 0.3*Rt1_2 and y = Py - 31; the right is x = Px + 35 + 0.3*Rt1_2. With Rt1_2 = 10
                ' the sides sit at Px - 8 and Px + 38.
                If Kazu0 >= 19 And Kazu0 <= 24 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (5) - 20 - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 26
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (5) + 20 + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 26
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (1.0 / 2.0)
                    End If
                End If
                ' Kazu0 25 to 27: y = Py - 225; left x = Px - 0.8*Rt1_2 (the -15 and the +6 + 9
                ' cancel), right x = Px + 30 + 0.8*Rt1_2.
                If Kazu0 >= 25 And Kazu0 <= 27 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15) - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 6 + 9
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 26 - 60 - 134
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (15) + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 6 + 9
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 26 - 60 - 134
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
                ' Kazu0 38 to 41: y = Py - 59; left x = Px - 30 - 3.5*Rt1_2, right x = Px + 60 +
                ' 3.5*Rt1_2, so with Rt1_2 = 4 the sides are at Px - 44 and Px + 74.
                If Kazu0 >= 38 And Kazu0 <= 41 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (5) - 20 - 3.5 * ch_Teki1_1_Rt1_2(Kazu0) - 5
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 24 - 30
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (5) + 20 + 3.5 * ch_Teki1_1_Rt1_2(Kazu0) + 45
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 24 - 30
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
                ' Kazu0 42 to 47: same x as the 19 to 24 range (Px - 5 - 0.3*Rt1_2 and Px + 35 +
                ' 0.3*Rt1_2) but y = Py - 120.
                If Kazu0 >= 42 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (5) - 20 - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 6 + 14
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 26 - 89
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (5) + 20 + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 6 + 14
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 26 - 89
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
                ' Kazu0 48 to 50: y = Py - 79; left x = Px + 1 - 0.9*Rt1_2, right x = Px + 29 +
                ' 0.9*Rt1_2.
                If Kazu0 >= 48 And Kazu0 <= 50 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (1) - 14 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 14
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 24 - 50
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (1) + 14 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 14
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 24 - 50
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
                ' Kazu0 51 to 56: y = Py - 176; left x = Px - 0.3*Rt1_2, right x = Px + 30 +
                ' 0.3*Rt1_2. Kazu0 values below 15 or from 28 to 37 match no range in this block.
                If Kazu0 >= 51 And Kazu0 <= 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15) - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 15
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 26 - 20 - 56 - 69
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (15) + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 15
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 26 - 20 - 56 - 69
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
            End If

            ' In this block y also depends on ch_Teki1_1_Rt1_3 for the first range and on
            ' ch_Teki1_1_C_V5_Val0_0_0_MAX for Kazu0 = 56.
            If Me.m_Back_No = 2 Then

                ' VB gives And higher precedence than Or, so this reads as (5 to 9) or (15 to 19);
                ' And and Or evaluate every operand, which has no side effect here. Left x = Px -
                ' 25 - 0.5*Rt1_2, right x = Px + 55 + 0.5*Rt1_2, y = Py - 87 - 2*Rt1_3.
                If Kazu0 >= 5 And Kazu0 <= 9 Or Kazu0 >= 15 And Kazu0 <= 19 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (5) - 20 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 72 + 20 - 2 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (5) + 20 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 72 + 20 - 2 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
                ' The four sub-ranges from 36 to 52 are contiguous, so this matches 20 to 23 or 36
                ' to 52. y = Py - 93; left x = Px + 6 - 0.6*Rt1_2, right x = Px + 24 + 0.6*Rt1_2.
                If Kazu0 >= 20 And Kazu0 <= 23 Or Kazu0 >= 36 And Kazu0 <= 38 Or Kazu0 >= 39 And Kazu0 <= 42 Or Kazu0 >= 43 And Kazu0 <= 47 Or Kazu0 >= 48 And Kazu0 <= 52 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (6) - 9 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 9
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (10) - 20 - 63
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (6) + 9 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 9
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (10) - 20 - 63
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
                ' Kazu0 24 to 29: fixed offsets only, with the left side at (Px - 10, Py - 10) and
                ' the right side 50 further along x at Px + 40.
                If Kazu0 >= 24 And Kazu0 <= 29 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (10)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (10) + 50
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
                ' Kazu0 55: y = Py - 90; left x = Px - 34 - Rt1_2, right x = Px + 64 + Rt1_2, so
                ' with Rt1_2 = 6 the sides are 110 apart.
                If Kazu0 = 55 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (10) - 25 - ch_Teki1_1_Rt1_2(Kazu0) + 1
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (10) - 28 - 52
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (10) + 25 + ch_Teki1_1_Rt1_2(Kazu0) + 1 + 48
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (10) - 28 - 52
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
                ' Kazu0 56: three Rt terms set the spread. Left x = Px - 45 minus S and right x =
                ' Px + 75 plus S, where S = 0.8*Rt1_2 + 1.4*Rt1_3 + 2*Rt1_4; with S = 10 the sides
                ' are at Px - 55 and Px + 85. y = Py - 81 - ch_Teki1_1_C_V5_Val0_0_0_MAX, so that
                ' value is subtracted from both y values alike.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15) - 30 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.4 * ch_Teki1_1_Rt1_3(Kazu0) - 2 * ch_Teki1_1_Rt1_4(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 41 - 35 - ch_Teki1_1_C_V5_Val0_0_0_MAX
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15) + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.4 * ch_Teki1_1_Rt1_3(Kazu0) + 2 * ch_Teki1_1_Rt1_4(Kazu0) + (15 * 4)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 41 - 35 - ch_Teki1_1_C_V5_Val0_0_0_MAX
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
            End If

            If Me.m_Back_No = 3 Then

                ' Kazu0 20 to 29: the left side is at (Px - 15, Py - 15) and the right side at Px
                ' + 45 with the same y; there is no Rt term.
                If Kazu0 >= 20 And Kazu0 <= 29 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15) + (15 * 4)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15)
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
                ' Kazu0 30 to 32: y = Py + 23 - 6.6*Rt1_3, the only formula in the method whose
                ' constant y offset is positive. Left x = Px - 45 - 0.4*Rt1_2, right x = Px + 75 +
                ' 0.4*Rt1_2.
                If Kazu0 >= 30 And Kazu0 <= 32 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15) - 30 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15) - 38 + 76 - 6.6 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15) + 30 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + (15 * 4)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15) - 38 + 76 - 6.6 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
                ' Kazu0 39 to 42: fixed offsets, with y = Py - 145, left x = Px - 45 and right x =
                ' Px + 75, so the sides are 120 apart.
                If Kazu0 >= 39 And Kazu0 <= 42 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15) - 30
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 110 - 30
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15) - 30 + (15 * 8)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 110 - 30
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
                ' Kazu0 43 to 47: the y constants sum to -229, so y = Py - 229 - 2*Rt1_3. Left x =
                ' Px - 35 - 2.4*Rt1_2, right x = Px + 65 + 2.4*Rt1_2.
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15) - 30 - 2.4 * ch_Teki1_1_Rt1_2(Kazu0) + 10
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 110 - 30 - 132 + 20 - 2 * ch_Teki1_1_Rt1_3(Kazu0) + 28
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15) + 30 + 2.4 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 110 - 30 - 132 + 20 - 2 * ch_Teki1_1_Rt1_3(Kazu0) + 28
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
                ' Kazu0 56: y = Py - 281; left x = Px - 105 - 0.6*Rt1_2, right x = Px + 135 +
                ' 0.6*Rt1_2.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15) - 30 - 60 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 110 - 30 - 136
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15) + 30 + 60 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + (15 * 4)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 110 - 30 - 136
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
            End If

            ' Only Kazu0 = 56 is given a position for this m_Back_No: y = Py - 287, left x = Px -
            ' 30 - 0.8*Rt1_2, right x = Px + 60 + 0.8*Rt1_2. Any other owner keeps its old slot
            ' values.
            If Me.m_Back_No = 4 Then

                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (30) - 45 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 45
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 111 - 61 - 110
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (30) + 45 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 45
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5) - 111 - 61 - 110
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (15)
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (15)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * (3.0 / 2.0)
                    End If
                End If
            End If

            ' These resets run for every inactive slot, whether or not a position branch matched,
            ' including a Kazu1 outside 0 to 39.
            ch_Teki1_1_BW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1

            ch_Teki1_1_BW_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ' The flag is set last, after every other field is written, so any later call for this
            ' slot sees it as taken and returns without change.
            ch_Teki1_1_BW_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Places one slot per matching counter value: slot i is placed when the owner counter equals
    ''' 5*i, so slot 0 goes at count 0, slot 3 at count 15 and slot 19 at count 95. i is passed
    ''' straight through as Kazu1, so i from 0 to 19 fills only left-hand positions.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' This is an equality test, not >=, so if no call is made while the counter equals 5*i,
        ' this method does not place that slot.
        If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_V2_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Places slots in left and right pairs every 4 counts. When the counter equals 4*i, slot i and
    ''' slot 20 + i are placed together; for example, i = 2 at count 8 places slots 2 and 22. For i
    ''' from 0 to 19 the pair covers one left-hand slot and the matching right-hand slot; an i of 20
    ''' or more pushes 20 + i past 39, where no position is set.
    ''' </summary>
    Public Sub SetPtn4Teki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 4 * i Then
            PutTeki1_1_BW_V2_Val0_0_0(Kazu0, i)
            ' Each call is guarded separately by the active flag, so if slot 20 + i is already
            ' active, only slot i is placed.
            PutTeki1_1_BW_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub
End Class
