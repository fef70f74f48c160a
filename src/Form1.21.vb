' Runs a pool of shots indexed by emitter Kazu0 and slot, held in parallel arrays of position,
' speed, direction, timers and an active flag. SetTeki1_1_C_V1_Val0_0_0 steps a per-emitter
' counter and launches a slot on its scheduled tick through PutTeki1_1_C_V1_Val0_0_0, which places
' the shot around the emitter's ch_Teki1_1_Px/Py and angle ch_Teki1_1_Mr1_1, with offsets and
' speeds chosen by m_Back_No and emitter range. MoveTeki1_1_C_V1_Val0_0_0 advances active shots,
' retires those leaving the bounds and raises ch_Jiki1_1_BonBon on contact with the box around
' ch_Jiki1_1_Px/Py. Put fills only slots whose active flag is 0 and Move clears it, so a slot
' still in flight is skipped when its tick recurs.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Launches slot Kazu1 of emitter Kazu0 from the emitter's ch_Teki1_1_Px/Py shifted by 15 on
    ''' both axes, plus a radius r along an angle a, so x = Px + 15 + r*cos(a) and y = Py + 15 +
    ''' r*sin(a). After that the shot travels along dr at speed dx/dy. x and y are written for any
    ''' Kazu1, while speed and direction are set only for slots 0 to 19, the range Move walks.
    ''' </summary>
    Public Sub PutTeki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' An active slot is left untouched, so this call does not restart a shot in flight; Move
        ' clears the flag when the shot leaves the bounds.
        If ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            ' Within each m_Back_No block the emitter index ranges do not overlap, so at most one
            ' placement branch runs per call.
            If m_Back_No = 1 Then

                '外円
                If Kazu0 >= 0 And Kazu0 <= 8 Then
                    ' The start point lies on a radius-15 circle at the emitter's own angle Mr1_1
                    ' degrees, and the shot flies outward along that same angle. Example: Mr1_1 =
                    ' 90 gives cos 0 and sin 1, so the start is (Px + 15, Py + 30).
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 15 * Math.Cos(ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 15 * Math.Sin(ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    ' dx and dy always get the same value, so the launch speed is the same
                    ' whatever the heading.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180
                    End If
                End If

                If Kazu0 >= 9 And Kazu0 <= 14 Then
                    ' Radius 54 with the angle turned back by 90 degrees. Example: Mr1_1 = 30
                    ' gives -60 degrees, cos 0.5 and sin about -0.866, so the start is about (Px +
                    ' 42, Py - 31.8) and the shot flies at -60 degrees.
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 54 * Math.Cos((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 54 * Math.Sin((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If
                End If

                If Kazu0 >= 15 And Kazu0 <= 18 Then
                    ' cos(pi/2) is essentially 0 and sin(pi/2) is 1, so this fixed-angle case
                    ' ignores Mr1_1, starts at (Px + 15, Py + 30) and moves in +y only.
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 15 * Math.Cos(Math.PI / 2)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 15 * Math.Sin(Math.PI / 2)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If

                If Kazu0 >= 51 And Kazu0 <= 56 Then
                    ' Same straight +y launch, but 64 past the offset point: the start is (Px +
                    ' 15, Py + 79).
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 64 * Math.Cos(Math.PI / 2)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 64 * Math.Sin(Math.PI / 2)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If

            End If


            If m_Back_No = 2 Then

                '三角形
                If (Kazu0 >= 0 And Kazu0 <= 4) Or (Kazu0 >= 10 And Kazu0 <= 14) Then
                    ' The angle is Mr1_1 plus 90 degrees, used for both placement and heading, at
                    ' radius 15. Example: Mr1_1 = 0 starts at (Px + 15, Py + 30) heading +y, and
                    ' Mr1_1 = 90 starts at (Px, Py + 15) heading -x.
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 15 * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 15 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180
                    End If
                End If

                If (Kazu0 >= 5 And Kazu0 <= 9) Or (Kazu0 >= 15 And Kazu0 <= 19) Then
                    ' Same rotated angle at radius 90, six times the radius of the branch above,
                    ' with the same heading rule.
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 90 * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 90 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180
                    End If
                End If

                '四角形
                If Kazu0 >= 20 And Kazu0 <= 23 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 15 * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 15 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180
                    End If
                End If

                If Kazu0 >= 24 And Kazu0 <= 29 Then
                    ' Here the angle is Mr1_1 without rotation, at radius 20. Example: Mr1_1 = 0
                    ' starts at (Px + 35, Py + 15) heading +x.
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 20 * Math.Cos(0 + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 20 * Math.Sin(0 + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (0) + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180
                    End If
                End If

                If Kazu0 >= 30 And Kazu0 <= 35 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 54 * Math.Cos((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 54 * Math.Sin((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If
                End If

                ' The three ranges join into 36 through 54, plus 56; index 55 is handled below
                ' with a longer offset. These fixed +y shots use speed 12, and in this m_Back_No
                ' Move later swings the heading of indices 43 to 55.
                If (Kazu0 >= 36 And Kazu0 <= 42) Or (Kazu0 >= 43 And Kazu0 <= 47) Or (Kazu0 >= 48 And Kazu0 <= 54) Or Kazu0 = 56 Then

                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 15 * Math.Cos(Math.PI / 2)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 15 * Math.Sin(Math.PI / 2)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If

                End If

                ' Start (Px + 15, Py + 82), heading +y at speed 12.
                If Kazu0 = 55 Then

                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 67 * Math.Cos(Math.PI / 2)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 67 * Math.Sin(Math.PI / 2)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If

                End If

            End If


            If m_Back_No = 3 Then

                ' The two ranges together cover 0 to 19, launched at radius 90 with the same Mr1_1
                ' plus 90 degrees rule as in m_Back_No 2.
                If (Kazu0 >= 0 And Kazu0 <= 9) Or (Kazu0 >= 10 And Kazu0 <= 19) Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 90 * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 90 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2 + ch_Teki1_1_Mr1_1(Kazu0) * Math.PI / 180
                    End If
                End If


                If Kazu0 >= 20 And Kazu0 <= 32 Then

                    ' Fixed angle, so every Mr1_1 gives the start (Px + 15, Py + 45).
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * Math.Cos(Math.PI / 2)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * Math.Sin(Math.PI / 2)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 12
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き

                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If

                End If

                If Kazu0 >= 33 And Kazu0 <= 38 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 54 * Math.Cos((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 54 * Math.Sin((-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 9
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (-90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If
                End If

                If Kazu0 >= 39 And Kazu0 <= 42 Then
                    ' Radius and speed grow with the index group: 118 at speed 10 here, 138 at
                    ' speed 11 for 43 to 47, and 186 at speed 11 for 56, all on Mr1_1 plus 90
                    ' degrees. Example: Mr1_1 = 0 puts index 40 at (Px + 15, Py + 133).
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 118 * Math.Cos((+90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 118 * Math.Sin((+90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If
                End If

                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 138 * Math.Cos((+90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 138 * Math.Sin((+90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If
                End If


                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 186 * Math.Cos((+90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 186 * Math.Sin((+90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    End If
                End If

            End If


            If m_Back_No = 4 Then

                ' In this m_Back_No only index 56 gets a position here: start (Px + 15, Py + 30),
                ' speed 11, heading +y.
                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 15 * Math.Cos(Math.PI / 2)
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 15 * Math.Sin(Math.PI / 2)

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        'dx y
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then 'R 弾の向き
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If

                End If

            End If


            ' These resets run on every launch of an inactive slot. Zeroing drt makes Move's swing
            ' schedule start at tick 1.
            ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' The flag is set last, after all fields are written. Until Move clears it, later Put
            ' calls for the same pair return at once.
            ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub


    ''' <summary>
    ''' Launches slot i when the emitter's counter equals 4 * i (written as i + 3 * i). For example,
    ''' counter 12 launches slot 3; Put skips it if that slot is still active.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
            PutTeki1_1_C_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub


    ''' <summary>
    ''' Launches slot i when the counter equals 5 * i, so consecutive slots are five ticks apart.
    ''' For example, counter 35 launches slot 7.
    ''' </summary>
    Public Sub SetPtn5Teki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub


    ''' <summary>
    ''' Advances emitter Kazu0's launch counter by one per call and tests all 20 slots against the
    ''' five-tick schedule. The emitters allowed to fire depend on m_Back_No: 0 to 18 and 51 to 56
    ''' for 1, 0 to 56 for 2, 0 to 47 and 56 for 3, and only 56 for 4. For any other emitter the
    ''' counter still rises, but nothing launches or wraps it.
    ''' </summary>
    Public Sub SetTeki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer)
        ' The counter is incremented before the checks, so the value compared on this call is the
        ' previous count plus one.
        ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then

            If (Kazu0 >= 0 And Kazu0 <= 18) Or (Kazu0 >= 51 And Kazu0 <= 56) Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, i)
                Next i
                ' The wrap comes after the loop, so at a count of 95 slot 19 (5 * 19) launches
                ' before the counter returns to 0. The next call then compares 1.
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If

        If m_Back_No = 2 Then

            ' On this background every emitter index from 0 to 56 takes part.
            If (Kazu0 >= 0 And Kazu0 <= 56) Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If


        If m_Back_No = 3 Then

            If (Kazu0 >= 0 And Kazu0 <= 47) Or (Kazu0 = 56) Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If


        If m_Back_No = 4 Then

            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If


    End Sub

    ''' <summary>
    ''' Runs one movement step for every active shot of emitters 0 to 64 and slots 0 to 19. Each
    ''' step applies the optional heading swing, moves the shot in a straight line, checks the
    ''' bounds, then tests contact with the ch_Jiki1_1 box.
    ''' </summary>
    Public Sub MoveTeki1_1_C_V1_Val0_0_0()

        For Kazu0 As Integer = 0 To 64
            For i As Integer = 0 To 20 - 1

                If ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, i) = 1 Then

                    ' In m_Back_No 2, emitters 43 to 55 swing their heading. And binds tighter
                    ' than Or in the condition below, so it reads as 43 to 47 or 48 to 55.
                    If m_Back_No = 2 Then
                        '土星の体は、四角を組み合わせた形にする  '花びらの四角は、４つ入れる

                        If Kazu0 >= 43 And Kazu0 <= 47 Or Kazu0 >= 48 And Kazu0 <= 55 Then

                            ' drt counts this shot's swing ticks. Put reset it to 0, so the first
                            ' step after launch sees 1.
                            ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, i) += 1
                            If Not i < 0 And Not i > 19 Then

                                ' Swing schedule by drt: ticks 1 to 3 hold the heading at pi/2
                                ' (+y), 4 to 10 turn +1.2 degrees per tick, 11 to 24 turn back
                                ' -1.2 degrees per tick, and 25 to 31 turn +1.2 degrees again.
                                ' Each seven-tick leg is 8.4 degrees, so the heading sways from
                                ' pi/2 out to +8.4, across to -8.4 and back to pi/2.
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, i) >= 1 And ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, i) <= 3 Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, i) = Math.PI / 2

                                If ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, i) >= 4 And ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, i) <= 10 Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, i) += Math.PI * (1.2 / 180)

                                If ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, i) >= 11 And ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, i) <= 17 Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, i) -= Math.PI * (1.2 / 180)

                                If ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, i) >= 18 And ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, i) <= 24 Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, i) -= Math.PI * (1.2 / 180)

                                If ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, i) >= 25 And ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, i) <= 31 Then ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, i) += Math.PI * (1.2 / 180)

                                ' Tick 32 leaves the heading alone and sets drt to 3. The next
                                ' tick is therefore 4, and the sway from 4 to 31 repeats without
                                ' repeating the pi/2 hold.
                                If ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, i) >= 32 Then ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, i) = 3
                            End If
                        End If
                    End If


                    ' Speed is applied through cos and sin of dr, so with dx = dy the shot moves
                    ' dx units per call along dr. For example, dx = dy = 9 at dr = pi/2 adds about
                    ' 0 to x and 9 to y.
                    ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, i) += ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, i) * Math.Cos(ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, i))
                    ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, i) += ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, i) * Math.Sin(ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, i))


                    ' Edges count as outside: reaching -130 + WG or B270 + WG + 130 in x, or -60
                    ' or B480 + 60 in y, retires the shot.
                    If ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, i) <= -130 + WG Or ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, i) >= B270 + WG + 130 Or ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, i) <= -60 Or ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, i) >= B480 + 60 Then
                        ' A retired shot is parked at fixed coordinates with zero speed, and its
                        ' active flag is cleared so Put may reuse the slot.
                        ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, i) = B270 + 2550
                        ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, i) = (B480 - 10) / 2
                        ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, i) = 0
                        ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, i) = 0
                        ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, i) = 0
                    End If

                    '自機ボンバーの確認
                    If ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, i) > 0 Then
                        ' Either condition is enough: a shot is tested whenever ch_Jiki1_1_BonBon
                        ' is 0, and also while ch_Jiki1_1_Active is 1 even if BonBon is already
                        ' set.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box runs from Px + 20 to Px + 50 in x and from Py + 30 to Py
                            ' + 70 in y, edges included, a 30 by 40 area. A hit only sets
                            ' ch_Jiki1_1_BonBon to 1; the shot stays active and keeps moving.
                            If ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, i) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, i) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, i) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, i) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If


                End If

            Next i
        Next Kazu0

    End Sub

End Class
