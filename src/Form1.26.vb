' Timed spawner for slot arrays indexed by entry Kazu0 and slot Kazu1. Each call to
' SetTeki1_1_C_V2_Val0_0_0 advances that entry's counter, and the SetPtn helpers turn matching
' counter values into calls to PutTeki1_1_C_V2_Val0_0_0. Put fills the slot with a start position
' measured from the entry's Px/Py origin, plus step sizes, an angle and cleared per-slot state.
' Which entries fire, and with which offsets, depends on m_Back_No and on ranges of Kazu0. Slots
' 0–19 and 20–39 are filled as mirrored pairs. A slot is only initialised while its active flag is
' 0, and Put sets that flag to 1.
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills slot (Kazu0, Kazu1) only when its active flag is 0. The branch that sets x, y, dx, dy
    ''' and dr is picked by m_Back_No and then by the range Kazu0 falls in. Kazu1 0–19 takes the
    ''' negative-side x offsets and 20–39 the positive-side ones, so slot i and slot 20+i sit on
    ''' opposite sides of a shared x centre.
    ''' </summary>
    Public Sub PutTeki1_1_C_V2_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)
        ' An active slot is left untouched, so a second request for the same slot before its flag
        ' returns to 0 does nothing.
        If ch_Teki1_1_C_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Within each m_Back_No block the Kazu0 ranges do not overlap, so at most one branch
            ' writes the slot.
            If m_Back_No = 1 Then
                ' Entries 15–18 use fixed offsets with no Rt terms. With Px = 100 and Py = 200,
                ' slot 0 gets x = 97, y = 230 and slot 20 gets x = 133, y = 230.
                If Kazu0 >= 15 And Kazu0 <= 18 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' 15 − 18 gives Px − 3. The mirrored slot below gives Px + 33, so the pair
                        ' is centred on Px + 15.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (15) - (18)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (15) + (15)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (15) + (18)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (15) + (15)
                    End If
                    ' Step sizes here are 10. The other branches of blocks 1 and 2 use 12, and
                    ' blocks 3 and 4 use 11, with dx always equal to dy.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (10)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (10)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' (π/180)·90 converts 90 degrees to radians, so dr is π/2 ≈ 1.5708. Every
                        ' branch in this method uses this same value.
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                ' The x offsets grow with Rt1_2, and y moves 1.2 units per unit of Rt1_2. At Rt1_2
                ' = 0 the constants reduce to x = Px − 25 (slot 0–19), x = Px + 55 (slot 20–39)
                ' and y = Py + 50.
                If Kazu0 >= 25 And Kazu0 <= 27 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Constants sum to −25, and the −0.3·Rt1_2 term pushes this side further
                        ' left as Rt1_2 grows.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-5) + (-20) + ((-0.3) * ch_Teki1_1_Rt1_2(Kazu0))
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (27) - (12) + ((1.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+40)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' Constants sum to +55. Together with the left side at −25 the pair is
                        ' centred on Px + 15, and the +0.3·Rt1_2 term widens it symmetrically.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-5) + (+20) + ((0.3) * ch_Teki1_1_Rt1_2(Kazu0)) + (+40)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (27) - (12) + ((1.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+40)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (12)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (12)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                ' Same shape as the 25–27 branch but shifted: the constants reduce to Px − 5 and
                ' Px + 35, so the pair is still centred on Px + 15, and y = Py + 50 + 1.2·Rt1_2.
                If Kazu0 >= 38 And Kazu0 <= 41 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-5) + (-20) + ((-0.3) * ch_Teki1_1_Rt1_2(Kazu0)) + (+20)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (27) - (12) + ((1.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+40)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-5) + (+20) + ((0.3) * ch_Teki1_1_Rt1_2(Kazu0)) + (+20)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (27) - (12) + ((1.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+40)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (12)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (12)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                ' A much stronger spread of ±3.5 per unit of Rt1_2 and a y that does not depend on
                ' Rt. The constants reduce to x = Px − 5 or Px + 35 and y = Py + 21.
                If Kazu0 >= 48 And Kazu0 <= 50 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Example: Rt1_2 = 2 gives x = Px − 5 − 7 = Px − 12. The mirrored slot
                        ' gets Px + 35 + 7 = Px + 42.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-5) + (-20) + ((-3.5) * ch_Teki1_1_Rt1_2(Kazu0)) + (+20)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (-24) - (30) + (80)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-5) + (+20) + ((3.5) * ch_Teki1_1_Rt1_2(Kazu0)) + (+20)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (-24) - (30) + (80)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (12)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (12)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                ' x here depends on two terms, Rt1_2 (±0.6) and Rt1_3 (±3.2). The constants reduce
                ' to x = Px (slot 0–19) or Px + 30 (slot 20–39) and y = Py + 29.
                If Kazu0 >= 51 And Kazu0 <= 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' −15 and +15 cancel, so with both Rt values at 0 this slot starts exactly
                        ' at Px.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-15) + ((-0.6) * ch_Teki1_1_Rt1_2(Kazu0)) + ((-3.2) * ch_Teki1_1_Rt1_3(Kazu0)) + (+15)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (-26) - (20) + (+80)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (+15) + ((+0.6) * ch_Teki1_1_Rt1_2(Kazu0)) + ((+3.2) * ch_Teki1_1_Rt1_3(Kazu0)) + (+15)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (-26) - (20) + (+80)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (12)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (12)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
            End If
            ' m_Back_No 2 covers the most entry ranges. Many of them share one formula and differ
            ' only in which Kazu0 values take it.
            If m_Back_No = 2 Then
                ' Entries 5–9 and 15–19 share one formula. The constants reduce to x = Px − 2 or
                ' Px + 32 and y = Py + 99, with ±0.2·Rt1_2 on x and +3·Rt1_2 on y.
                If Kazu0 >= 5 And Kazu0 <= 9 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' −17 and +17 cancel, leaving Px − 2 − 0.2·Rt1_2. For example, Rt1_2 = 10
                        ' gives Px − 4 and y = Py + 129.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-2) + (-17) + ((-0.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+17)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-35) + (+70) - (30) + ((+3) * ch_Teki1_1_Rt1_2(Kazu0)) + (+94)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-2) + (+17) + ((+0.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+17)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-35) + (+70) - (30) + ((+3) * ch_Teki1_1_Rt1_2(Kazu0)) + (+94)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (12)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (12)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                If Kazu0 >= 15 And Kazu0 <= 19 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-2) + (-17) + ((-0.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+17)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-35) + (+70) - (30) + ((+3) * ch_Teki1_1_Rt1_2(Kazu0)) + (+94)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-2) + (+17) + ((+0.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+17)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-35) + (+70) - (30) + ((+3) * ch_Teki1_1_Rt1_2(Kazu0)) + (+94)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (12)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (12)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                ' Entries 20–23, 36–38, 39–42, 43–47 and 48–52 all use the same formula. It
                ' reduces to x = Px + 6 or Px + 24 (centred on Px + 15), ±0.2·Rt1_2, and a fixed y
                ' = Py + 69.
                If Kazu0 >= 20 And Kazu0 <= 23 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' +6 − 9 + 9 leaves Px + 6, minus 0.2·Rt1_2.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (+6) + (-9) + ((-0.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+9)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+14) + (+60)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (+6) + (+9) + ((+0.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+9)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+14) + (+60)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (12)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (12)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                If Kazu0 >= 36 And Kazu0 <= 38 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (+6) + (-9) + ((-0.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+9)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+14) + (+60)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (+6) + (+9) + ((+0.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+9)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+14) + (+60)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (12)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (12)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                If Kazu0 >= 39 And Kazu0 <= 42 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (+6) + (-9) + ((-0.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+9)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+14) + (+60)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (+6) + (+9) + ((+0.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+9)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+14) + (+60)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (12)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (12)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (+6) + (-9) + ((-0.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+9)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+14) + (+60)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (+6) + (+9) + ((+0.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+9)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+14) + (+60)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (12)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (12)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                If Kazu0 >= 48 And Kazu0 <= 52 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (+6) + (-9) + ((-0.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+9)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+14) + (+60)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (+6) + (+9) + ((+0.2) * ch_Teki1_1_Rt1_2(Kazu0)) + (+9)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+14) + (+60)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (12)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (12)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                ' For entries 53 and 54, x moves one unit per unit of Rt1_2 and y falls 5.6 per
                ' unit of Rt1_3. The constants reduce to x = Px − 10 or Px + 40 and y = Py + 68.
                If Kazu0 = 53 Or Kazu0 = 54 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' −25 and +25 cancel, giving Px − 10 − Rt1_2.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-10) + (-25) - (ch_Teki1_1_Rt1_2(Kazu0)) + (+25)
                        ' −10 − 28 + 56 + 50 = +68. For example, Rt1_3 = 5 gives y = Py + 68 − 28
                        ' = Py + 40.
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-10) + (-28) + (+56) - ((5.6) * ch_Teki1_1_Rt1_3(Kazu0)) + (+50)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-10) + (+25) + (ch_Teki1_1_Rt1_2(Kazu0)) + (+25)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-10) + (-28) + (+56) - ((5.6) * ch_Teki1_1_Rt1_3(Kazu0)) + (+50)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (12)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (12)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                ' Entry 55 starts well below the others, with a y constant of Py + 323 and no Rt
                ' term in y. The x offset grows with both Rt1_2 (±1) and Rt1_3 (±1.2) from Px − 10
                ' or Px + 40.
                If Kazu0 = 55 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' −10 − 25 + 14 + 11 = −10, so x = Px − 10 − Rt1_2 − 1.2·Rt1_3.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-10) + (-25) - (ch_Teki1_1_Rt1_2(Kazu0)) + ((-1.2) * ch_Teki1_1_Rt1_3(Kazu0)) + (+14) + (+11)
                        ' −10 − 28 + 28 + 88 + 25 + 220 = +323.
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-10) + (-28) + (+28) + (+88) + (+25) + (+220)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-10) + (+25) + (ch_Teki1_1_Rt1_2(Kazu0)) + ((+1.2) * ch_Teki1_1_Rt1_3(Kazu0)) + (+14) + (+11)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-10) + (-28) + (+28) + (+88) + (+25) + (+220)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (12)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (12)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                ' The constants reduce to x = Px − 9 or Px + 39 with ±0.6·Rt1_2, and y = Py + 48 +
                ' 2·Rt1_3.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' −24 and +24 cancel, leaving Px − 9 − 0.6·Rt1_2.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-9) + (-24) + ((-0.6) * ch_Teki1_1_Rt1_2(Kazu0)) + (+24)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+23) - (20) + ((2) * ch_Teki1_1_Rt1_3(Kazu0)) + (+50)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-9) + (+24) + ((0.6) * ch_Teki1_1_Rt1_2(Kazu0)) + (+24)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+23) - (20) + ((2) * ch_Teki1_1_Rt1_3(Kazu0)) + (+50)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (12)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (12)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
            End If
            ' m_Back_No 3 has three branches: 20–29, 30–32 and 56. Step sizes are 11 here.
            If m_Back_No = 3 Then
                ' Fixed offsets: x = Px − 3 or Px + 33 and y = Py + 41, with no Rt terms.
                If Kazu0 >= 20 And Kazu0 <= 29 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (15) + (-18)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (15) + (26)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (15) + (+18)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (15) + (+26)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (11)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (11)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                ' x has no Rt term here: Px + 2 for slots 0–19 and Px + 28 for 20–39. y = Py + 42
                ' + 2·Rt1_3.
                If Kazu0 >= 30 And Kazu0 <= 32 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' +6 − 9 − 4 + 9 = +2.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (+6) + (-9) + (-4) + (+9)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+31) - (20) + ((2) * ch_Teki1_1_Rt1_3(Kazu0)) + (+36)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (+6) + (+9) + (+4) + (+9)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+31) - (20) + ((2) * ch_Teki1_1_Rt1_3(Kazu0)) + (+36)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (11)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (11)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
                ' The widest pair in this method: the constants reduce to x = Px − 105 or Px + 135
                ' and y = Py + 95. Both Rt1_2 (±1.1) and Rt1_3 (±0.6) widen the gap further.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' −45 − 60 = −105, before the −1.1·Rt1_2 and −0.6·Rt1_3 terms.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-45) + (-60) + ((-1.1) * ch_Teki1_1_Rt1_2(Kazu0)) + ((-0.6) * ch_Teki1_1_Rt1_3(Kazu0))
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (-41) + (-21) + (+87) + (+35) + (+40)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' −45 + 60 + 120 = +135, so the pair is centred on Px + 15.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-45) + (+60) + ((+1.1) * ch_Teki1_1_Rt1_2(Kazu0)) + ((+0.6) * ch_Teki1_1_Rt1_3(Kazu0)) + (+120)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (-41) + (-21) + (+87) + (+35) + (+40)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (11)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (11)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
            End If
            ' m_Back_No 4 uses only entry 56, matching the one range SetTeki1_1_C_V2_Val0_0_0
            ' serves for this value.
            If m_Back_No = 4 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' −15 − 30 + 6 = −39, so x = Px − 39 − 0.7·Rt1_2 − 0.9·Rt1_3.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-15) + (-30) + ((-0.7) * ch_Teki1_1_Rt1_2(Kazu0)) + ((-0.9) * ch_Teki1_1_Rt1_3(Kazu0)) + (+6)
                        ' This is the only branch that reads Rt1_4. The constants sum to +107, so
                        ' for example Rt1_4 = 3 gives y = Py + 119.
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (-38) + (+32) - (5) + (+33) - (40) + ((4) * ch_Teki1_1_Rt1_4(Kazu0)) + (+130)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' −15 + 30 + 60 − 6 = +69, which puts the pair's centre at Px + 15.
                        ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-15) + (+30) + ((+0.7) * ch_Teki1_1_Rt1_2(Kazu0)) + ((+0.9) * ch_Teki1_1_Rt1_3(Kazu0)) + (+60) - (6)
                        ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (-38) + (+32) - (5) + (+33) - (40) + ((4) * ch_Teki1_1_Rt1_4(Kazu0)) + (+130)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = (11)
                        ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = (11)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI / 180) * (90)
                    End If
                End If
            End If
            ' This reset runs whenever the slot was inactive, even if no branch above matched
            ' m_Back_No and Kazu0. In that case x, y, dx, dy and dr keep whatever values they held
            ' before.
            ch_Teki1_1_C_V2_Val0_0_0_drt(Kazu0, Kazu1) = (0)
            ch_Teki1_1_C_V2_Val0_0_0_acnt(Kazu0, Kazu1) = (0)
            ' stf starts at 1 while drt, acnt, bonbon and bonbon_cnt start at 0. A reused slot
            ' therefore begins from the same state every time.
            ch_Teki1_1_C_V2_Val0_0_0_stf(Kazu0, Kazu1) = (1)
            ch_Teki1_1_C_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = (0)
            ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = (0)
            ' Set last, after all fields are written. Setting the flag also blocks the guard above
            ' from re-entering this slot until the flag goes back to 0.
            ch_Teki1_1_C_V2_Val0_0_0_active(Kazu0, Kazu1) = (1)
        End If
    End Sub

    ''' <summary>
    ''' Places one slot i when the entry's counter equals 5·i. For example, counter 35 places slot
    ''' 7.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V2_Val0_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = (5 * i) Then
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Places the mirrored pair i and 20 + i when the counter equals 5·i. For example, counter 35
    ''' fills slots 7 and 27 on the same call, and counter 95 fills slots 19 and 39.
    ''' </summary>
    Public Sub SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = (5 * i) Then
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Same pairing as the 5-step pattern but at counter = 3·i, so a pair appears every 3 counts.
    ''' Counter 57 places slots 19 and 39.
    ''' </summary>
    Public Sub SetPtn3Teki1_1_C_V2_Val0_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = (3 * i) Then
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Call once per tick for entry Kazu0. Each call advances the counter once and then checks all
    ''' 20 slot indexes against it. At most one i can match a given counter, so each call places at
    ''' most one pair.
    ''' </summary>
    Public Sub SetTeki1_1_C_V2_Val0_0_0(Kazu0 As Integer)
        ' The increment happens before the pattern checks, so the value tested is the new count.
        ' After a wrap to 0, the next call tests 1.
        ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            ' Entries 15–18 under m_Back_No 1 are the only ones on the 3-step pattern, and they
            ' wrap at 57 instead of 95.
            If Kazu0 >= 15 And Kazu0 <= 18 Then
                ' With counter 3·i matching one i, the pairs appear in order of i as the counter
                ' climbs.
                For i As Integer = 0 To 19
                    SetPtn3Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next
                ' 57 = 3·19 is the last value any i can match. Wrapping there gives a 57-call
                ' cycle, after the pair 19/39 has been placed on the same call.
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= (57) Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = (0)
                End If
            End If
            ' These four ranges match the Rt-based branches of PutTeki1_1_C_V2_Val0_0_0 for
            ' m_Back_No 1.
            If (Kazu0 >= 25 And Kazu0 <= 27) _
            Or (Kazu0 >= 38 And Kazu0 <= 41) _
            Or (Kazu0 >= 48 And Kazu0 <= 50) _
            Or (Kazu0 >= 51 And Kazu0 <= 56) Then
                ' The 5-step pattern spreads the 20 pairs over the cycle, one possible pair every
                ' 5 calls.
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next
                ' 95 = 5·19, so the wrap follows the placement of pair 19/39. This gives a 95-call
                ' cycle.
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= (95) Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = (0)
                End If
            End If
        End If
        ' The listed ranges together cover 5–9, 15–23 and 36–56, which are the ranges that have
        ' formulas under m_Back_No 2 in PutTeki1_1_C_V2_Val0_0_0.
        If m_Back_No = 2 Then
            If (Kazu0 >= 5 And Kazu0 <= 9) _
            Or (Kazu0 >= 15 And Kazu0 <= 19) _
            Or (Kazu0 >= 20 And Kazu0 <= 23) _
            Or (Kazu0 >= 36 And Kazu0 <= 38) _
            Or (Kazu0 >= 39 And Kazu0 <= 42) _
            Or (Kazu0 >= 43 And Kazu0 <= 47) _
            Or (Kazu0 >= 48 And Kazu0 <= 55) _
            Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next
                ' Same 95-call wrap as the 5-step case under m_Back_No 1.
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= (95) Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = (0)
                End If
            End If
        End If
        ' 20–32 joins the 20–29 and 30–32 branches of PutTeki1_1_C_V2_Val0_0_0. Entry 56 is the
        ' third branch.
        If m_Back_No = 3 Then
            If (Kazu0 >= 20 And Kazu0 <= 32) _
            Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= (95) Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = (0)
                End If
            End If
        End If
        ' Only entry 56 advances under m_Back_No 4. Counters of other entries are still
        ' incremented at the top, but nothing is placed for them and they never wrap here.
        If m_Back_No = 4 Then
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= (95) Then
                    ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = (0)
                End If
            End If
        End If
    End Sub

End Class
