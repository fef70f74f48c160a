' Places entries in the two-dimensional ch_Teki1_1_C_V2_Val2_0_0 slot arrays, indexed by a group
' Kazu0 and a slot Kazu1 from 0 to 39, paced by a per-group tick counter. SetTeki1_1_C_V2_Val2_0_0
' advances the group's counter once per call and, for the group numbers listed under the current
' m_Back_No, lets SetPtn5 test each of 20 step indexes. On a matching count,
' PutTeki1_1_C_V2_Val2_0_0 fills slot i and its mirror 20 + i. PutTeki only fills slots whose
' active flag is 0. It takes the start position from the group's ch_Teki1_1_Px/Py and Rt1 values,
' sets fixed dx, dy and dr, clears the per-slot counters and marks the slot active.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Slots 0–19 get the smaller x and slots 20–39 the mirrored larger x, with the same y. The Rt1
    ''' terms widen the gap between the two sides as those values grow.
    ''' </summary>
    Public Sub PutTeki1_1_C_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' A slot whose active flag isn't 0 is left untouched, so calling again for a live slot
        ' neither moves it nor resets its counters.
        If ch_Teki1_1_C_V2_Val2_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 1 Then
                '補給期TCH002B_1
                If Kazu0 >= 38 And Kazu0 <= 41 Then
                    '中央
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The constants collapse to Px - 5 - 3.5*Rt1_2, and y to Py + 21. With
                        ' Rt1_2 = 2 the left x is Px - 12.
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 3.5 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 + 80
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' The mirror of the line above collapses to Px + 35 + 3.5*Rt1_2. Both
                        ' sides sit 20 + 3.5*Rt1_2 from Px + 15; with Rt1_2 = 2 that is Px + 42
                        ' against Px - 12.
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 3.5 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 + 80
                    End If
                    ' The range check covers both halves, so every slot from 0 to 39 gets the same
                    ' dx and dy. A Kazu1 outside that range gets no values here.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
            End If

            If m_Back_No = 2 Then
                '面3 hs TCH002B_1
                If Kazu0 >= 39 And Kazu0 <= 47 Then
                    '中央
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Collapses to Px - 10 - 1.2*Rt1_2 - 3.7*Rt1_3, and y to Py + 45. The
                        ' right side below is Px + 40 plus the same Rt1 terms.
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 100
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 100
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If

                '面3 hs HEX003C
                If Kazu0 >= 48 And Kazu0 <= 52 Then
                    '中央
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Adds a third spread term from Rt1_4, giving Px - 10 - 1.2*Rt1_2 -
                        ' 3.7*Rt1_3 - 3.1*Rt1_4. The y offset sums to Py + 167, well below the
                        ' groups 39–47.
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) - 3.1 * ch_Teki1_1_Rt1_4(Kazu0) + 16 + 9
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 48 + 84 + 90
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 3.1 * ch_Teki1_1_Rt1_4(Kazu0) + 16 + 9
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 48 + 84 + 90
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If

                ' Group 56 is handled separately in each of stages 2, 3 and 4, with different
                ' offsets in each.
                If Kazu0 = 56 Then
                    '中央
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Collapses to Px - 35 - 0.8*Rt1_2 - 1.4*Rt1_3, and y to Py - 31. The
                        ' right side is Px + 65 plus the same terms.
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.4 * ch_Teki1_1_Rt1_3(Kazu0) + 50
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 + 50
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.4 * ch_Teki1_1_Rt1_3(Kazu0) + 50
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 + 50
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If

                End If

            End If

            If m_Back_No = 3 Then
                '面4 E_E_9 TCH002B_1  '今迄隊形Kazu

                If Kazu0 >= 39 And Kazu0 <= 42 Then
                    '中央
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Collapses to Px - 15 - 0.4*Rt1_2, with y = Py + 7. The right side is Px
                        ' + 45 + 0.4*Rt1_2.
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If

                If Kazu0 = 56 Then
                    '中央
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Adds 4.8*Rt1_3 to the spread, and y sums to Py + 35.
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.8 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 + 120
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.8 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 + 120
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
            End If

            If m_Back_No = 4 Then
                '面7 hs TCH002B_1

                If Kazu0 = 56 Then
                    '中央
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' No +108 cancels the -108 here, so the left x is Px - 201 - 1.8*Rt1_2.
                        ' The right side collapses to Px + 231 + 1.8*Rt1_2, centring the pair on
                        ' Px + 15. y sums to Py + 389.
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 93 - 108 - 1.8 * ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 + 19 + 486
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 93 + 108 + 1.8 * ch_Teki1_1_Rt1_2(Kazu0) + 216
                        ch_Teki1_1_C_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 + 19 + 486
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val2_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val2_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If

            End If

            ' These resets run for any inactive slot, even when no stage branch above matched. In
            ' that case x, y, dx, dy and dr keep whatever the arrays already held.
            ch_Teki1_1_C_V2_Val2_0_0_drt(Kazu0, Kazu1) = 0

            ch_Teki1_1_C_V2_Val2_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val2_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Set last, so any later PutTeki call for this slot stops at the active check.
            ch_Teki1_1_C_V2_Val2_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub


    ''' <summary>
    ''' Fills only slot i with no mirror, using the same spacing of 5 counts as SetPtn5.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V2_Val2_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val2_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Fires when the group counter equals 5*i. For example, at count 35, i = 7 fills slots 7 and
    ''' 27 together.
    ''' </summary>
    Public Sub SetPtn5Teki1_1_C_V2_Val2_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val2_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val2_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' The same pairing as SetPtn5 but on a spacing of 3 counts, so step 19 falls on count 57.
    ''' </summary>
    Public Sub SetPtn3Teki1_1_C_V2_Val2_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_V2_Val2_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val2_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Called once per tick for group Kazu0. The counter is shared by all 40 slots of the group and
    ''' paces which pair is filled.
    ''' </summary>
    Public Sub SetTeki1_1_C_V2_Val2_0_0(Kazu0 As Integer)

        ' The increment comes before the step checks, so the value the loop compares is already
        ' the new count.
        ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            '補給期TCH002B_1
            If Kazu0 >= 38 And Kazu0 <= 41 Then
                '上部
                For i As Integer = 0 To 19
                    ' For any count, at most one i satisfies count = 5*i, so each tick fills at
                    ' most one pair.
                    SetPtn5Teki1_1_C_V2_Val2_0_0(Kazu0, i)
                Next
                ' The 20 steps at spacing 5 end at count 95 (i = 19). Resetting there restarts the
                ' cycle instead of letting the count pass every step.
                If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 0
            End If

        End If

        ' And binds tighter than Or, so the condition below means groups 39–52 or group 56. These
        ' are the same groups that PutTeki positions for this stage.
        If m_Back_No = 2 Then
            '面3 hs TCH002B_1
            If Kazu0 >= 39 And Kazu0 <= 42 Or Kazu0 >= 43 And Kazu0 <= 47 Or Kazu0 >= 48 And Kazu0 <= 52 Or Kazu0 = 56 Then
                '下部
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val2_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 0
            End If
        End If

        ' Groups 39–42 and 56 match the two branches PutTeki has for stage 3.
        If m_Back_No = 3 Then
            '面4 E_E_9 TCH002B_1
            If Kazu0 >= 39 And Kazu0 <= 42 Or Kazu0 = 56 Then
                '下部
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val2_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 0
            End If
        End If

        ' Only group 56 has positions for stage 4. Any other group number leaves its counter
        ' increasing without reset.
        If m_Back_No = 4 Then
            '面7 hs TCH002B_1
            If Kazu0 = 56 Then
                '下部
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val2_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V2_Val2_0_0_cnt(Kazu0) = 0
            End If

        End If


    End Sub


End Class
