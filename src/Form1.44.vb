' Manages a grid of projectile slots, indexed by a source index Kazu0 (0 to 64 in the move loop)
' and a direction index Kazu1 (0 to 35), kept in parallel ch_Teki1_1_V36_Val0_0_1_* arrays.
' PutTeki1_1_V36_Val0_0_1 fills one inactive slot with a start point offset from ch_Teki1_1_Px/Py,
' a speed and an angle, then raises its active flag. MoveTeki1_1_V36_Val0_0_1 steps every active
' slot along its angle, retires slots that leave the play area, and sets ch_Jiki1_1_BonBon when a
' shot enters the rectangle around ch_Jiki1_1_Px/Py. A slot must be placed before it can move, and
' it can be placed again once Move has cleared its flag.
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'Top Down Shooting Game
	
	'Vulcan Game
	'Multi Scroll BackGround
	'Units
	
	'Teki1_1
	
	
	
	Public Sub PutTeki1_1_V36_Val0_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' An occupied slot is left untouched, so calling this again for a live shot neither
		' restarts nor redirects it.
		If ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 0 Then
			' The m_Back_No tests exclude each other, and within each one the Kazu0 ranges do not
			' overlap, so at most one block sets the start values. For a Kazu0 that no block
			' lists, x, y, dx, dy and dr keep whatever the slot last held.
			If m_Back_No = 1 Then
				
				If (Kazu0 >= 38) And (Kazu0 <= 41) Then
					' Example: Kazu0 = 40 gives x = Px + 65 + 3.5 * Rt1_2 and y = Py + 5, since
					' the constants fold to +65 and +5.
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + (3.5 * ch_Teki1_1_Rt1_2(Kazu0)) + 50
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 + 64
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						' 4.71238898038469 is 1.5 * pi, which is 270 degrees, and each Kazu1 step
						' adds 10 degrees, so 0 to 35 spread 36 shots around a full circle. Kazu1
						' = 0 gives cos 0 and sin -1, so y shrinks each step; Kazu1 = 9 gives 360
						' degrees, so x grows by dx.
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
				
				If (Kazu0 >= 48) And (Kazu0 <= 50) Then
					' This start point depends on Rt1_3 as well as Rt1_2, and the constants fold
					' to Px + 105.
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + (3.5 * ch_Teki1_1_Rt1_2(Kazu0)) + (3 * ch_Teki1_1_Rt1_3(Kazu0)) + 90
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 24 - 30 - 21 + 52
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
				
				If (Kazu0 >= 51) And (Kazu0 <= 56) Then
					' Here the start point mixes three Rt1 terms with their own weights, and the
					' constants fold to Px + 95. The y constants fold to Py - 47.
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + (0.6 * ch_Teki1_1_Rt1_2(Kazu0)) + (3.2 * ch_Teki1_1_Rt1_3(Kazu0)) + (2.8 * ch_Teki1_1_Rt1_4(Kazu0)) + 80
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 35
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
				
			End If
			' In this stage the first three blocks use speed 14 and the later blocks use 15.
			If m_Back_No = 2 Then
				
				If (Kazu0 >= 5 And Kazu0 <= 9) Or (Kazu0 >= 15 And Kazu0 <= 19) Then
					' The constants fold to Px + 85 and Py + 32.
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + (3.1 * ch_Teki1_1_Rt1_2(Kazu0)) + 50 - 20 + 40
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 + 30 - 12 + 49
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
				
				If (Kazu0 >= 20 And Kazu0 <= 23) Then
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + (1.2 * ch_Teki1_1_Rt1_2(Kazu0)) + 50
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 + 50
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
				
				If (Kazu0 >= 24 And Kazu0 <= 29) Then
					' Unlike the other blocks, this start point has no Rt1 term and is a fixed
					' offset: Px + 40, Py + 15.
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 25
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 14
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
				
				If (Kazu0 >= 36 And Kazu0 <= 38) Then
					' Apart from their Kazu0 ranges, this block and the next differ only in the
					' final x constant, +25 here and +50 there. Both give y = Py + 45.
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + (1.2 * ch_Teki1_1_Rt1_2(Kazu0)) + (3.7 * ch_Teki1_1_Rt1_3(Kazu0)) + 25
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 100
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
				
				If (Kazu0 >= 39 And Kazu0 <= 47) Then
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + (1.2 * ch_Teki1_1_Rt1_2(Kazu0)) + (3.7 * ch_Teki1_1_Rt1_3(Kazu0)) + 50
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 100
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
				
				If (Kazu0 >= 48 And Kazu0 <= 52) Then
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + (1.2 * ch_Teki1_1_Rt1_2(Kazu0)) + (3.7 * ch_Teki1_1_Rt1_3(Kazu0)) + (3.1 * ch_Teki1_1_Rt1_4(Kazu0)) + (3.3 * ch_Teki1_1_Rt1_5(Kazu0)) + 100
					' The y constants fold to Py + 71.
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 48 + 28 + 50
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
				
				If (Kazu0 = 55) Then
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 21 + 36 + ch_Teki1_1_Rt1_2(Kazu0) + (1.7 * ch_Teki1_1_Rt1_3(Kazu0)) + 72
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 28 + 28 + 52
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
				
				If (Kazu0 = 56) Then
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + (0.8 * ch_Teki1_1_Rt1_2(Kazu0)) + (1.4 * ch_Teki1_1_Rt1_3(Kazu0)) + (8.2 * ch_Teki1_1_Rt1_4(Kazu0)) + 60
					' The y constants fold to Py - 14.
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41 - 35 - 35 + 102
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
				
			End If
			' Every shot set up in this stage and the next uses speed 16.
			If m_Back_No = 3 Then
				
				If (Kazu0 >= 20 And Kazu0 <= 29) Then
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 60
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 40
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 16
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 16
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
				
				If (Kazu0 >= 30 And Kazu0 <= 32) Then
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + (0.4 * ch_Teki1_1_Rt1_2(Kazu0)) + 60
					' Here y depends on Rt1_3: y = Py + 69 - 6.6 * Rt1_3, so a larger Rt1_3 starts
					' the shot higher.
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 + 76 - (6.6 * ch_Teki1_1_Rt1_3(Kazu0)) + 46
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 16
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 16
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
				
				If (Kazu0 >= 39 And Kazu0 <= 42) Then
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + (0.4 * ch_Teki1_1_Rt1_2(Kazu0)) + (4.8 * ch_Teki1_1_Rt1_3(Kazu0)) + 30 + 14
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 + 120
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 16
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 16
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
				
			End If
			If m_Back_No = 4 Then
				If (Kazu0 = 56) Then
					ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + (0.8 * ch_Teki1_1_Rt1_2(Kazu0)) + (4.1 * ch_Teki1_1_Rt1_3(Kazu0)) + (3 * ch_Teki1_1_Rt1_4(Kazu0)) + 60
					' The y constants fold to Py - 103, which places this start point above the
					' source.
					ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 57 - 33 + 50
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 16
						ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 16
					End If
					If (Kazu1 >= 0) And (Kazu1 <= 35) Then
						ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (4.71238898038469 + ((10 * Kazu1) * 3.141592653589793 / 180))
					End If
				End If
			End If
			
			' These counters are reset so that a reused slot does not carry values over from its
			' last flight.
			ch_Teki1_1_V36_Val0_0_1_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_V36_Val0_0_1_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_V36_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
			
			' The flag is set last, after every field is written, so Move never sees a half-filled
			' slot as active.
			ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	
	''' <summary>
	''' Walks all 65 by 36 slots once per call, so each call moves every live shot by one step.
	''' </summary>
	Public Sub MoveTeki1_1_V36_Val0_0_1()
		
		Dim i_Kazu0 As Integer
		Dim i_Kazu1 As Integer
		
		i_Kazu0 = 0
		Do While i_Kazu0 <= 64
			i_Kazu1 = 0
			Do While i_Kazu1 <= 35
				If ch_Teki1_1_V36_Val0_0_1_active(i_Kazu0, i_Kazu1) = 1 Then
					' x and y use separate speeds, dx with the cosine and dy with the sine of the
					' same angle. Put always writes equal values, so the path is a straight line
					' at that angle.
					ch_Teki1_1_V36_Val0_0_1_x(i_Kazu0, i_Kazu1) = ch_Teki1_1_V36_Val0_0_1_x(i_Kazu0, i_Kazu1) + (ch_Teki1_1_V36_Val0_0_1_dx(i_Kazu0, i_Kazu1) * Math.Cos(ch_Teki1_1_V36_Val0_0_1_dr(i_Kazu0, i_Kazu1)))
					ch_Teki1_1_V36_Val0_0_1_y(i_Kazu0, i_Kazu1) = ch_Teki1_1_V36_Val0_0_1_y(i_Kazu0, i_Kazu1) + (ch_Teki1_1_V36_Val0_0_1_dy(i_Kazu0, i_Kazu1) * Math.Sin(ch_Teki1_1_V36_Val0_0_1_dr(i_Kazu0, i_Kazu1)))
					' The side margins are 60 beyond WG and B270 + WG, and the top and bottom
					' margins are 60 beyond 0 and B480. This lets a shot pass fully off the
					' visible area before it is retired.
					If ch_Teki1_1_V36_Val0_0_1_x(i_Kazu0, i_Kazu1) <= (-60 + WG) Or ch_Teki1_1_V36_Val0_0_1_x(i_Kazu0, i_Kazu1) >= (B270 + WG + 60) Or ch_Teki1_1_V36_Val0_0_1_y(i_Kazu0, i_Kazu1) <= -60 Or ch_Teki1_1_V36_Val0_0_1_y(i_Kazu0, i_Kazu1) >= B480 + 60 Then
						' A retired slot is parked at a fixed point far to the right with zero
						' speed, and its active flag is cleared so Put can use it again.
						ch_Teki1_1_V36_Val0_0_1_x(i_Kazu0, i_Kazu1) = B270 + 2550
						ch_Teki1_1_V36_Val0_0_1_y(i_Kazu0, i_Kazu1) = (B480 - 10) / 2
						ch_Teki1_1_V36_Val0_0_1_dx(i_Kazu0, i_Kazu1) = 0
						ch_Teki1_1_V36_Val0_0_1_dy(i_Kazu0, i_Kazu1) = 0
						ch_Teki1_1_V36_Val0_0_1_active(i_Kazu0, i_Kazu1) = 0
					End If
					' This test runs after the boundary check in the same pass, so a slot retired
					' on this step is still tested at its parked position.
					If ch_Teki1_1_V36_Val0_0_1_x(i_Kazu0, i_Kazu1) > 0 Then
						' The hit test runs while ch_Jiki1_1_Active is 1, or while
						' ch_Jiki1_1_BonBon is still 0.
						If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
							' The hit box is 10 units wide (Px + 20 to Px + 30) and 40 units tall
							' (Py + 30 to Py + 70), and both edges are inclusive.
							If ch_Teki1_1_V36_Val0_0_1_x(i_Kazu0, i_Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V36_Val0_0_1_x(i_Kazu0, i_Kazu1) <= ch_Jiki1_1_Px + 30 Then
								If ch_Teki1_1_V36_Val0_0_1_y(i_Kazu0, i_Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V36_Val0_0_1_y(i_Kazu0, i_Kazu1) <= ch_Jiki1_1_Py + 70 Then
									' Only the flag on ch_Jiki1_1 changes here; the shot stays
									' active and keeps moving until the boundary test retires it.
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If
				i_Kazu1 = i_Kazu1 + 1
			Loop 
			i_Kazu0 = i_Kazu0 + 1
		Loop 
	End Sub
End Class
