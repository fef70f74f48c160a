' Spawns mirrored pairs of objects around an owner's position, chosen by the current background
' number m_Back_No and the owner index Kazu0, into the ch_Teki1_1_C_V2_Val1_0_0_* arrays indexed
' by (Kazu0, Kazu1). SetTeki1_1_C_V2_Val1_0_0 runs once per call for an owner: it advances that
' owner's counter, and its SetPtn helper calls PutTeki1_1_C_V2_Val1_0_0 whenever the counter hits
' a multiple of the step. PutTeki1_1_C_V2_Val1_0_0 fills position, step size and angle from
' ch_Teki1_1_Px/Py and the ch_Teki1_1_Rt1_n values of the same owner, resets the per-slot state
' and marks the slot active. Slots 0 to 19 form the left half of each pair and slots 20 to 39 the
' right half.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Initialises one slot (Kazu0, Kazu1) only if it is currently inactive, so a slot that is
    ''' still active is left untouched until something else clears its active flag back to 0.
    ''' </summary>
    Public Sub PutTeki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' The geometry below depends on m_Back_No and Kazu0; the state reset and activation at the
        ' end run for every inactive slot, whatever those values are.
        If ch_Teki1_1_C_V2_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                ' Background 1 covers owners 38 to 41 here and owner 56 further down, which are
                ' the same owners SetTeki1_1_C_V2_Val1_0_0 drives for this background.
                If (Kazu0 >= 38 And Kazu0 <= 41) Then
                    ' Val1
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left slot: the constants sum to -5, so x = Px - 5 - 3.5*Rt1_2; the right
                        ' slot below gives Px + 35 + 3.5*Rt1_2, and the pair is mirrored about Px
                        ' + 15.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 3.5 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ' Constants sum to +21, so both halves of the pair sit at Py + 21.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 + 80
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 3.5 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 + 80
                    End If
                    ' Every owner branch sets the step sizes dx and dy for all 40 slots; the value
                    ' is 12 in every branch except background 4, which uses 11.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Val1
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    ' Val1
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' 90 degrees converted to radians, about 1.5708, the same angle for every
                        ' slot and background.
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = 90.0 * Math.PI / 180.0
                    End If
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The constants net to -20, so x = Px - 20 minus a weighted sum of Rt1_2
                        ' to Rt1_7; the right slot nets to +50 plus the same sum, keeping the pair
                        ' centred on Px + 15.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.8 * ch_Teki1_1_Rt1_4(Kazu0) - 0.8 * ch_Teki1_1_Rt1_5(Kazu0) - 2.2 * ch_Teki1_1_Rt1_6(Kazu0) - 10 * ch_Teki1_1_Rt1_7(Kazu0) + 29 + 6
                        ' The constants sum to +62, giving y = Py + 62.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 5 + 32 - 15 + 70 + 52
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.8 * ch_Teki1_1_Rt1_4(Kazu0) + 0.8 * ch_Teki1_1_Rt1_5(Kazu0) + 2.2 * ch_Teki1_1_Rt1_6(Kazu0) + 10 * ch_Teki1_1_Rt1_7(Kazu0) + 29 + 6
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 5 + 32 - 15 + 70 + 52
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Val1
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    ' Val1
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = 90.0 * Math.PI / 180.0
                    End If
                End If
            End If
            If m_Back_No = 2 Then
                ' Together these ranges cover owners 20 to 23 and 36 to 52; the same list plus
                ' owner 56 gates the spawn loop in SetTeki1_1_C_V2_Val1_0_0.
                If (Kazu0 >= 20 And Kazu0 <= 23) Or (Kazu0 >= 36 And Kazu0 <= 38) Or (Kazu0 >= 39 And Kazu0 <= 42) Or (Kazu0 >= 43 And Kazu0 <= 47) Or (Kazu0 >= 48 And Kazu0 <= 52) Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Nets to Px + 6 - 1.2*Rt1_2 - 1.6*Rt1_3, while the right slot is Px + 24
                        ' plus the same terms; y nets to Py + 103.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 6 - 9 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 1.6 * ch_Teki1_1_Rt1_3(Kazu0) + 9
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 + 43 + 90
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 6 + 9 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 1.6 * ch_Teki1_1_Rt1_3(Kazu0) + 9
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 + 43 + 90
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Val1
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    ' Val1
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = 90.0 * Math.PI / 180.0
                    End If
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Left x = Px - 10 - 0.8*Rt1_2, right x = Px + 40 + 0.8*Rt1_2, and y = Py
                        ' + 4 for both.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 + 50
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 + 50
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Val1
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    ' Val1
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = 90.0 * Math.PI / 180.0
                    End If
                End If
            End If
            If m_Back_No = 3 Then
                If (Kazu0 >= 30 And Kazu0 <= 32) Then
                    ' Val1
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ' Constants give Py + 83, and Rt1_3 pulls both halves upward by 6.6 per
                        ' unit; x is Px - 15 or Px + 45 offset by 0.4*Rt1_2.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 + 76 - 6.6 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 + 76 - 6.6 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Val1
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    ' Val1
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = 90.0 * Math.PI / 180.0
                    End If
                End If
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.8 * ch_Teki1_1_Rt1_3(Kazu0) - 3.4 * ch_Teki1_1_Rt1_4(Kazu0) + 30
                        ' Constants sum to +123; the x spread grows with Rt1_2, Rt1_3 and Rt1_4.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 + 8 + 200
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 4.8 * ch_Teki1_1_Rt1_3(Kazu0) + 3.4 * ch_Teki1_1_Rt1_4(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 + 8 + 200
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Val1
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    ' Val1
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = 90.0 * Math.PI / 180.0
                    End If
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ' y = Py + 80 with x at Px - 15 - 1.1*Rt1_2 or Px + 45 + 1.1*Rt1_2.
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 21 + 87 + 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 21 + 87 + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Val1
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    ' Val1
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = 90.0 * Math.PI / 180.0
                    End If
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Background 4 has only owner 56: the left x nets to Px - 35 and the right
                        ' to Px + 65, both widened by Rt1_2 and Rt1_3, and y = Py + 32 + 2*Rt1_4.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.7 * ch_Teki1_1_Rt1_2(Kazu0) - 3.5 * ch_Teki1_1_Rt1_3(Kazu0) + 10
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 38 + 32 - 20 + 2 * ch_Teki1_1_Rt1_4(Kazu0) + 63
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.7 * ch_Teki1_1_Rt1_2(Kazu0) + 3.5 * ch_Teki1_1_Rt1_3(Kazu0) + 60 - 10
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 38 + 32 - 20 + 2 * ch_Teki1_1_Rt1_4(Kazu0) + 63
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Val1
                        ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    ' Val1
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = 90.0 * Math.PI / 180.0
                    End If
                End If
            End If
            ' Clears the per-slot counters and flags so a reused slot does not carry over state
            ' from its previous activation.
            ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ' Val1
            ch_Teki1_1_C_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ' Set last, so later calls skip this slot through the guard at the top until the flag
            ' is cleared elsewhere.
            ch_Teki1_1_C_V2_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Places only slot i, at the moment the owner's counter equals 5*i.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Places the mirrored pair i and 20 + i together when the counter equals 5*i; for example, a
    ''' counter of 35 places slots 7 and 27.
    ''' </summary>
    Public Sub SetPtn5Teki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Same as the five-step pair spawn but on a three-count spacing, so a counter of 9 places
    ''' slots 3 and 23.
    ''' </summary>
    Public Sub SetPtn3Teki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Per-call driver for one owner: it advances the counter, then spawns at most one pair,
    ''' because only one i in 0 to 19 can satisfy counter = 5*i.
    ''' </summary>
    Public Sub SetTeki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer)
        ' The increment comes before the checks, so the first call after a reset sees a counter of
        ' 1 rather than 0.
        ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If (Kazu0 >= 38 And Kazu0 <= 41) Or Kazu0 = 56 Then
                ' Scans all 20 pair indices; at counter values 5, 10, up to 95 this places pairs 1
                ' through 19 in turn.
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next
                ' When the counter reaches 95, pair 19 has just been placed and the counter wraps
                ' to 0, so the cycle repeats every 95 calls.
                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            If (Kazu0 >= 20 And Kazu0 <= 23) Or (Kazu0 >= 36 And Kazu0 <= 38) Or (Kazu0 >= 39 And Kazu0 <= 42) Or (Kazu0 >= 43 And Kazu0 <= 47) Or (Kazu0 >= 48 And Kazu0 <= 52) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 3 Then
            If (Kazu0 >= 30 And Kazu0 <= 32) Or (Kazu0 >= 43 And Kazu0 <= 47) Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 4 Then
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' Val1
    End Sub

End Class
