' Spawns, steers and retires moving objects held in parallel two-dimensional arrays indexed by
' (Kazu0, Kazu1). Kazu0 selects an anchor whose position comes from ch_Teki1_1_Px/Py, and Kazu1
' 0–19 and 20–39 form a left and a right column. SetTeki1_1_YW_V2_Val0_0_0 is called per anchor
' and advances that anchor's counter; through SetPtn5 it calls PutTeki1_1_YW_V2_Val0_0_0 for a
' mirrored pair of slots every 5 counts, and Put only fills a slot whose active flag is 0.
' MoveTeki1_1_YW_V2_Val0_0_0 walks every slot, turns each active one along a curve timed by its
' drt counter, advances it by speed times the cosine and sine of its heading, frees it once it
' leaves the bounds and sets ch_Jiki1_1_BonBon when it lands inside a box around ch_Jiki1_1_Px/Py.
' Which anchors take part, and which offsets and turn rates apply, depend on m_Back_No, so Put,
' Set and Move must list the same anchor ranges for each value.
Partial Public Class Form1
    Inherits Form

    '------------------------------------------------


    '----------------------------------------------パーツの設定(Val="0",Kido="0",Len="0")
    Public Sub PutTeki1_1_YW_V2_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)

        ' Only an idle slot is initialised, so calling this for a slot that is still flying does
        ' nothing; a slot becomes idle again when Move sends it out of bounds. If no
        ' m_Back_No/Kazu0 branch below matches, the slot is still activated at the end, keeping
        ' whatever position, speed and heading it last held.
        If ch_Teki1_1_YW_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            ' For m_Back_No 1, anchor 56 is the only one given a start position here.
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then '(D)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then '上段左から
                        ' Left column start is 104 + (87 + 31) = 222 left of the anchor, pushed
                        ' further left by the weighted Rt1_2..Rt1_5 values.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 104 - (87 + 31) - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.8 * ch_Teki1_1_Rt1_4(Kazu0) - 0.8 * ch_Teki1_1_Rt1_5(Kazu0)
                        ' Both columns start at Py - 69 (5 + 26 + 20 + 31 - 5 - 8 = 69).
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5 + 26 + 20 + 31 - 5 - 8)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then '上段右から
                        ' Right column start is Px - 104 + 118 + 238 = Px + 252, plus the same
                        ' weighted terms with the opposite sign. The midpoint of a left/right pair
                        ' is therefore always Px + 15, whatever the Rt1 values are.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 104 + (87 + 31) + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.8 * ch_Teki1_1_Rt1_4(Kazu0) + 0.8 * ch_Teki1_1_Rt1_5(Kazu0) + (238)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5 + 26 + 20 + 31 - 5 - 8)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Speed is 12 per Move tick. Move multiplies it by the cosine and sine of
                        ' dr, so this is the step length along a purely horizontal or vertical
                        ' heading.
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Initial heading of 90 degrees. For every anchor placed here, Move
                        ' overwrites dr on its first tick (drt 1 sets the opening angle) before
                        ' the slot moves, as long as m_Back_No has not changed.
                        ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966 '3.14159265358979 / 2
                    End If

                End If
            End If


            ' m_Back_No 2 places four anchor groups: 36–38, 39–42, 43–52 and 56. Each group has
            ' its own offsets and Rt1 weights, but every layout keeps the pair's midpoint at Px +
            ' 15.
            If m_Back_No = 2 Then
                If Kazu0 >= 36 And Kazu0 <= 38 Then '(D)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then '上段左から
                        ' Left start is Px - 35 and Py - 5 (10 + 20 + 25 - 50 = 5), widened by 1.2
                        ' times Rt1_2 and 3.7 times Rt1_3.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (10 + 25) - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (10 + 20 + 25 - 50)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then '上段右から
                        ' Right start is Px - (10 - 25) + 50 = Px + 65 plus the mirrored weights,
                        ' which gives a base gap of 100 between the columns.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (10 - 25) + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + (50)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (10 + 20 + 25 - 50)

                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966 '3.14159265358979 / 2
                    End If

                End If


                If Kazu0 >= 39 And Kazu0 <= 42 Then '(D)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then '上段左から
                        ' Anchors 39–42: left start is Px - 181 and right start is Px + 15 + 196 =
                        ' Px + 211, both at Py - 5, so the base gap is 392 before the Rt1 terms.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (83 + 98) - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (10 + 20 + 25 - 26 - 24)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then '上段右から
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (83 - 98) + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + (196)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (10 + 20 + 25 - 26 - 24)

                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966 '3.14159265358979 / 2
                    End If

                End If


                ' Anchors 43–47 and 48–52 share one layout: left Px - 175 and right Px + 205, both
                ' at Py - 81 (10 + 20 + 25 - 26 + 53 - 1).
                If (Kazu0 >= 43 And Kazu0 <= 47) _
                    Or (Kazu0 >= 48 And Kazu0 <= 52) Then '(D)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then '上段左から
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (80 + 95) - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (10 + 20 + 25 - 26 + 53 - 1)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then '上段右から
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (80 - 95) + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + (190)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (10 + 20 + 25 - 26 + 53 - 1)

                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966 '3.14159265358979 / 2
                    End If

                End If


                ' Anchor 56 under m_Back_No 2 uses a different layout from m_Back_No 1: left Px -
                ' 125 and right Px + 155, both at Py - 105, with four weighted Rt1 terms.
                If Kazu0 = 56 Then '(D)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then '上段左から
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (55 + 70) - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 1.4 * ch_Teki1_1_Rt1_3(Kazu0) - 8.2 * ch_Teki1_1_Rt1_4(Kazu0) - 3.5 * ch_Teki1_1_Rt1_5(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5 + 41 + 35 + 35 + 24 - 35)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then '上段右から
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (55 - 70) + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 1.4 * ch_Teki1_1_Rt1_3(Kazu0) + 8.2 * ch_Teki1_1_Rt1_4(Kazu0) + 3.5 * ch_Teki1_1_Rt1_5(Kazu0) + (140)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (5 + 41 + 35 + 35 + 24 - 35)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966 '3.14159265358979 / 2
                    End If

                End If

            End If


            ' m_Back_No 3 places anchors 39–47 with one layout: left Px - 105 and right Px + 135,
            ' both at Py - 79 (15 + 38 + 32 + 24 - 30).
            If m_Back_No = 3 Then
                If (Kazu0 >= 39 And Kazu0 <= 42) _
                    Or (Kazu0 >= 43 And Kazu0 <= 47) Then '(D)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then '上段左から
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (45 + 60) - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.8 * ch_Teki1_1_Rt1_3(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15 + 38 + 32 + 24 - 30)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then '上段右から
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (45 - 60) + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.8 * ch_Teki1_1_Rt1_3(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0) + (120)
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15 + 38 + 32 + 24 - 30)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 1.5707963267948966 '3.14159265358979 / 2
                    End If

                End If
            End If


            ' Zeroing the turn counter makes Move restart the curve from its opening angle on the
            ' next tick.
            ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0

            ' These per-slot fields are cleared so that a reused slot does not keep values from
            ' its previous flight.
            ch_Teki1_1_YW_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1 '戦車の誕生開始

            ch_Teki1_1_YW_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Marking the slot active hands it to Move. It also makes later Put calls for this
            ' slot do nothing until the slot leaves the bounds.
            ch_Teki1_1_YW_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub


    '----------------------------------------------パーツの誕生(Val="0",Kido="0",Len="0")


    Public Sub SetPtn1Teki1_1_YW_V2_Val0_0_0(Kazu0 As Integer, i As Integer)

        ' Places only the left-column slot i, when the anchor's counter equals 5 × i; for example,
        ' i = 3 fires at count 15.
        If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_YW_V2_Val0_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Mirrored variant: at count 5 × i it places slot i and its right-column partner 20 + i, so
    ''' both columns grow together.
    ''' </summary>
    Public Sub SetPtn5Teki1_1_YW_V2_Val0_0_0(Kazu0 As Integer, i As Integer)

        If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_YW_V2_Val0_0_0(Kazu0, i)
            PutTeki1_1_YW_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Same pairing as SetPtn5 but on a 3-count spacing; for example, i = 4 fires at count 12.
    ''' </summary>
    Public Sub SetPtn3Teki1_1_YW_V2_Val0_0_0(Kazu0 As Integer, i As Integer)

        If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_YW_V2_Val0_0_0(Kazu0, i)
            PutTeki1_1_YW_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub

    Public Sub SetTeki1_1_YW_V2_Val0_0_0(Kazu0 As Integer)

        ' The counter is incremented before the checks. Starting from 0, the loops below therefore
        ' see counts 1 to 95, and pairs i = 1..19 are offered at counts 5, 10, ..., 95.
        ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            If Kazu0 = 56 Then '(D)
                ' Every i is checked on each call, but the values 5 × i are distinct, so at most
                ' one pair is placed per call.
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
                Next
                ' Resetting at 95 makes the placement cycle repeat every 95 calls. Each slot is
                ' placed again only if it is idle by then, because Put skips active slots.
                If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        ' These anchor ranges match the ones Put has layouts for under m_Back_No 2. An anchor
        ' listed here without a Put layout would be activated without a fresh position.
        If m_Back_No = 2 Then
            If (Kazu0 >= 36 And Kazu0 <= 38) _
                Or (Kazu0 >= 39 And Kazu0 <= 42) _
                Or (Kazu0 >= 43 And Kazu0 <= 47) _
                Or (Kazu0 >= 48 And Kazu0 <= 52) _
                Or Kazu0 = 56 Then '(D)
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If

        ' 39–47 covers the same anchors as Put's two joined ranges for m_Back_No 3.
        If m_Back_No = 3 Then
            If Kazu0 >= 39 And Kazu0 <= 47 Then '(D)
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If


    End Sub

    '----------------------------------------------パーツの移動(Val="0",Kido="0",Len="0")

    Public Sub MoveTeki1_1_YW_V2_Val0_0_0()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer

        ' The loop bounds require every per-slot array to be at least 65 by 40. Active slots on
        ' anchors that no branch steers keep their heading and move in a straight line.
        For Kazu0 = 0 To 64
            For Kazu1 = 0 To 39
                ' Inactive slots are skipped entirely, so their parked values stay untouched until
                ' Put refills them.
                If ch_Teki1_1_YW_V2_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                    ' Turning is timed by drt, which is incremented before the range checks, so
                    ' the first tick after Put sees 1.
                    If m_Back_No = 1 Then
                        If Kazu0 = 56 Then '(D)
                            ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) += 1

                            If Kazu1 >= 0 And Kazu1 <= 19 Then

                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 3 Then
                                    ' The left column is held at 190 degrees (19π/18 rad) for drt
                                    ' 1 to 3.
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 3.3161255787892263
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 13 Then
                                    ' Ten ticks (drt 4–13) of minus 10 degrees turn the heading
                                    ' from 190 to 90 degrees.
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) -= 0.17453292519943295 'ラジアンは180°=3.14159265358979
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ' From drt 14 to 400 the heading shrinks by 1.3 degrees
                                    ' (0.02269 rad) per tick, 387 ticks in all. dr is never
                                    ' wrapped into a fixed range, which Cos and Sin tolerate.
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) -= 0.022689280275926284
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ' After drt 401 the counter restarts. On the next tick drt is
                                    ' 1 again and the heading snaps back to 190 degrees, so each
                                    ' cycle lasts 401 ticks.
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
                                End If

                            End If

                            If Kazu1 >= 20 And Kazu1 <= 39 Then

                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 3 Then
                                    ' The right column mirrors the left: it starts at 350 degrees
                                    ' and rises 10 degrees per tick to 450 (that is, 90 degrees).
                                    ' Its cosines have the opposite sign and its sines are equal,
                                    ' so its path is a left-right mirror image of the left
                                    ' column's.
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 6.108652381980153
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) += 0.17453292519943295
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) += 0.022689280275926284
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
                                End If

                            End If

                        End If


                    End If


                    If m_Back_No = 2 Then
                        ' Under m_Back_No 2, anchors 36–42 and 56 share one curve. The left column
                        ' starts at 180 degrees and loses 9 degrees (π/20) per tick for drt 4–13,
                        ' reaching 90 degrees; the right column starts at 0 and gains the same
                        ' amount.
                        If (Kazu0 >= 36 And Kazu0 <= 38) _
                            Or (Kazu0 >= 39 And Kazu0 <= 42) _
                            Or Kazu0 = 56 Then '(D)
                            ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) += 1

                            If Kazu1 >= 0 And Kazu1 <= 19 Then

                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 3.141592653589793
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ' After the opening swing, the heading turns by 1.3 degrees
                                    ' per tick until drt 400, the same rate as under m_Back_No 1.
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) -= 0.022689280275926284
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
                                End If

                            End If

                            If Kazu1 >= 20 And Kazu1 <= 39 Then

                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 0
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) += 0.022689280275926284
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
                                End If

                            End If

                        End If

                        ' Anchors 43–52 have a longer opening swing. The left column starts at 200
                        ' degrees and the right at -20 degrees, and twenty ticks (drt 4–23) of 5.5
                        ' degrees each bring both to 90 degrees before the 1.3-degree phase starts
                        ' at drt 24.
                        If (Kazu0 >= 43 And Kazu0 <= 47) _
                             Or (Kazu0 >= 48 And Kazu0 <= 52) Then '(D)
                            ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) += 1

                            If Kazu1 >= 0 And Kazu1 <= 19 Then

                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 3.490658503988659
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 23 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) -= 0.09599310885968812
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 24 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) -= 0.022689280275926284
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
                                End If

                            End If


                            If Kazu1 >= 20 And Kazu1 <= 39 Then

                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = -0.3490658503988659
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 23 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) += 0.09599310885968812
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 24 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) += 0.022689280275926284
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
                                End If

                            End If

                        End If


                    End If


                    ' Under m_Back_No 3, anchors 39–47 use the same 180/0-degree start and
                    ' 9-degree opening swing, but then turn more slowly, by 1.1 degrees (0.0192
                    ' rad) per tick from drt 14.
                    If m_Back_No = 3 Then
                        If (Kazu0 >= 39 And Kazu0 <= 42) _
                            Or (Kazu0 >= 43 And Kazu0 <= 47) Then '(D)
                            ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) += 1

                            If Kazu1 >= 0 And Kazu1 <= 19 Then

                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 3.141592653589793
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) -= 0.15707963267948966
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) -= 0.019198621771937627
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
                                End If

                            End If

                            If Kazu1 >= 20 And Kazu1 <= 39 Then

                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 3 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 0
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 13 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) += 0.15707963267948966
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 14 And ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) <= 400 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) += 0.019198621771937627
                                End If
                                If ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) >= 401 Then
                                    ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
                                End If

                            End If

                        End If


                    End If

                    ' Each tick moves the slot by speed times the cosine and sine of its heading.
                    ' At 90 degrees x barely changes and y grows by 12; at 180 degrees x drops by
                    ' 12.
                    ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1))
                    ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1))


                    ' The bounds leave wide margins around the play area: 630 beyond each
                    ' horizontal edge (shifted by WG) and 60 beyond each vertical edge. Any slot
                    ' that crosses them is retired.
                    If ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) <= -630 + WG _
                        Or ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) >= B270 + WG + 630 _
                        Or ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) <= -60 _
                        Or ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) >= B480 + 60 Then
                        ' A retired slot is parked at B270 + 2550 with zero speed and marked idle,
                        ' which lets Put reuse it. The collision test below still runs on the
                        ' parked position in this same iteration.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
                        ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_YW_V2_Val0_0_0_active(Kazu0, Kazu1) = 0
                    End If


                    ' The hit test uses only the point (x, y), which must fall in a 30-wide,
                    ' 40-tall box spanning ch_Jiki1_1_Px + 20..50 and ch_Jiki1_1_Py + 30..70. The
                    ' test runs while ch_Jiki1_1_Active is 1, or while BonBon is still 0.
                    If ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 _
                            And ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 _
                                    And ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
                                    ' The flag is only ever set here, never cleared. The slot
                                    ' stays active after a hit, so it can set the flag again on
                                    ' later ticks.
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
