' Moves a grid of 65 groups by 40 entries per call, steering some groups, then advancing, culling
' and hit-testing every active entry. Each active entry keeps a tick counter (drt) and a heading
' in radians (dr). m_Back_No picks which groups are steered, and each steered group runs a
' three-phase turn: hold a fixed angle, turn fast, then turn slowly. Entries 0 to 19 turn one way
' and entries 20 to 39 mirror them. After moving, an entry that leaves the bounds is parked and
' deactivated, and one that lands inside the box around ch_Jiki1_1_Px/Py sets ch_Jiki1_1_BonBon to
' 1.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Each call advances every active entry by exactly one step, so the per-entry tick counters
	''' count calls to this method.
	''' </summary>
	Public Sub MoveTeki1_1_BW_V2_Val2_0_0()
		'----------------------------------------------------------------------
		'  Val2_0_0用
		'----------------------------------------------------------------------
		Dim Group_No As Integer
		Dim Char_No As Integer
		' The loops cover indices 0..64 and 0..39, so every ch_Teki1_1_BW_V2_Val2_0_0 array must
		' be at least 65 by 40.
		For Group_No = 0 To 64
			For Char_No = 0 To 39
				' Inactive entries are skipped entirely: their counter, heading and position stay
				' frozen.
				If ch_Teki1_1_BW_V2_Val2_0_0_active(Group_No, Char_No) = 1 Then

					' Only one m_Back_No block can match. Groups it does not name keep their
					' current dr and drt, so they travel in a straight line.
					If m_Back_No = 1 Then

						If Group_No = 56 Then
							' The counter is increased before the range tests, so an entry whose
							' counter reads 0 enters ticks 1 to 3 on this call.
							ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) += 1

							' Entries 0 to 19 subtract from the heading, and entries 20 to 39 add
							' the same amounts from a base mirrored about 270 degrees.
							If Char_No >= 0 And Char_No <= 19 Then
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 3 Then
									' Ticks 1 to 3 overwrite whatever heading the entry had with
									' 250 degrees, given in radians by the degrees/180*pi
									' conversion.
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) = 250.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 13 Then
									' Ticks 4 to 13 make 10 steps of 16 degrees, so 250 - 160
									' leaves the heading at 90 degrees when the fast turn ends.
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) -= 16.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 14 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 300 Then
									' Ticks 14 to 300 make 287 steps of 1.4 degrees, a further
									' 401.8 degrees, ending near -311.8 degrees. The angle is
									' never wrapped, but cos and sin do not need it to be.
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) -= 1.4 / 180.0# * Math.PI
								End If
								' Tick 301 applies no turn and resets the counter, so the next
								' call restarts at the base angle. Each entry therefore repeats a
								' 301-call cycle.
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 301 Then
									ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) = 0
								End If
							End If

							' Mirror half. 290 is as far above 270 as 250 is below it, and the
							' turns are added, so after tick 13 the heading is 290 + 160 = 450,
							' which is the same direction as 90 degrees.
							If Char_No >= 20 And Char_No <= 39 Then
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 3 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) = 290.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 13 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) += 16.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 14 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 300 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) += 1.4 / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 301 Then
									ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) = 0
								End If
							End If

						End If

					End If

					If m_Back_No = 2 Then

						' Groups 36 to 38; group 56 is steered by the 55-or-56 block below.
						If Group_No >= 36 And Group_No <= 38 Then
							ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) += 1
							' Same three phases with a longer fast turn. Ticks 4 to 23 are 20
							' steps.
							If Char_No >= 0 And Char_No <= 19 Then
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 3 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) = 250.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 23 Then
									' 20 steps of 8 degrees: 250 - 160 gives 90 degrees, and the
									' mirror half gets 290 + 160 = 450, also 90.
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) -= 8.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 300 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) -= 1.4 / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 301 Then
									ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) = 0
								End If
							End If
							If Char_No >= 20 And Char_No <= 39 Then
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 3 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) = 290.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 23 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) += 8.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 300 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) += 1.4 / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 301 Then
									ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) = 0
								End If
							End If
						End If

						' Groups 39 to 42 start both halves straight at 270 degrees and turn by 9
						' degrees for 20 steps, so they reach 90 and 450 degrees.
						If Group_No >= 39 And Group_No <= 42 Then
							ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) += 1
							If Char_No >= 0 And Char_No <= 19 Then
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 3 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) = 270.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 23 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) -= 9.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 300 Then
									' A slower 0.6-degree drift than groups 36 to 38, covering 277
									' * 0.6 = 166.2 degrees by tick 300.
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) -= 0.6 / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 301 Then
									ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) = 0
								End If
							End If
							If Char_No >= 20 And Char_No <= 39 Then
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 3 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) = 270.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 23 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) += 9.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 300 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) += 0.6 / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 301 Then
									ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) = 0
								End If
							End If
						End If

						' The fast phase here ends at tick 21, so it is 18 steps. 250 - 162 gives
						' 88 degrees, and the mirror 290 + 162 = 452 gives 92 degrees.
						If Group_No >= 43 And Group_No <= 47 Then
							ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) += 1
							If Char_No >= 0 And Char_No <= 19 Then
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 3 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) = 250.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 21 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) -= 9.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 22 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 300 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) -= 0.8 / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 301 Then
									ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) = 0
								End If
							End If
							If Char_No >= 20 And Char_No <= 39 Then
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 3 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) = 290.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 21 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) += 9.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 22 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 300 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) += 0.8 / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 301 Then
									ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) = 0
								End If
							End If
						End If

						' Group 56 under m_Back_No 2 uses this block only. 240 - 18*8 = 96
						' degrees, and the mirror 300 + 144 = 444 gives 84 degrees.
						If Group_No = 55 Or Group_No = 56 Then

							ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) += 1

							If Char_No >= 0 And Char_No <= 19 Then
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 3 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) = 240.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 21 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) -= 8.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 22 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 300 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) -= 0.8 / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 301 Then
									ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) = 0
								End If
							End If

							If Char_No >= 20 And Char_No <= 39 Then
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 3 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) = 300.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 21 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) += 8.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 22 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 300 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) += 0.8 / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 301 Then
									ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) = 0
								End If
							End If
						End If

					End If

					' Only group 56 is steered here. 230 - 18*9 = 68 degrees, and the mirror 310 +
					' 162 = 472 gives 112 degrees. The slow drift is 1.2 degrees per tick.
					If m_Back_No = 3 Then

						If Group_No = 56 Then

							ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) += 1
							If Char_No >= 0 And Char_No <= 19 Then
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 3 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) = 230.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 21 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) -= 9.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 22 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 300 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) -= 1.2 / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 301 Then
									ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) = 0
								End If
							End If
							If Char_No >= 20 And Char_No <= 39 Then
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 3 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) = 310.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 21 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) += 9.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 22 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 300 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) += 1.2 / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 301 Then
									ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) = 0
								End If
							End If

						End If

					End If

					If m_Back_No = 4 Then

						' Both halves start at 270 and turn 20 steps of 9 degrees, ending at 90
						' and 450 degrees. 1.2 degrees per tick follows until tick 300.
						If Group_No = 56 Then
							ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) += 1
							If Char_No >= 0 And Char_No <= 19 Then
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 3 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) = 270.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 23 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) -= 9.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 300 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) -= 1.2 / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 301 Then
									ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) = 0
								End If
							End If
							If Char_No >= 20 And Char_No <= 39 Then
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 1 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 3 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) = 270.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 4 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 23 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) += 9.0# / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 24 And ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) <= 300 Then
									ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No) += 1.2 / 180.0# * Math.PI
								End If
								If ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) >= 301 Then
									ch_Teki1_1_BW_V2_Val2_0_0_drt(Group_No, Char_No) = 0
								End If
							End If
						End If

					End If

					' 位 置 移 動

					ch_Teki1_1_BW_V2_Val2_0_0_x(Group_No, Char_No) += ch_Teki1_1_BW_V2_Val2_0_0_dx(Group_No, Char_No) * Math.Cos(ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No))
					' x and y take separate speeds (dx, dy) against one heading, so unequal speeds
					' stretch the path along one axis.
					ch_Teki1_1_BW_V2_Val2_0_0_y(Group_No, Char_No) += ch_Teki1_1_BW_V2_Val2_0_0_dy(Group_No, Char_No) * Math.Sin(ch_Teki1_1_BW_V2_Val2_0_0_dr(Group_No, Char_No))

					' Culling window. It uses a 330-unit margin left and right of a range shifted
					' by WG and widened by B270, and a 60-unit margin above 0 and below B480.
					' Reaching a boundary value counts as outside.
					If ch_Teki1_1_BW_V2_Val2_0_0_x(Group_No, Char_No) <= (-330 + WG) Or
					   ch_Teki1_1_BW_V2_Val2_0_0_x(Group_No, Char_No) >= (B270 + WG + 330) Or
					   ch_Teki1_1_BW_V2_Val2_0_0_y(Group_No, Char_No) <= (-60) Or
					   ch_Teki1_1_BW_V2_Val2_0_0_y(Group_No, Char_No) >= (B480 + 60) Then
						' A culled entry is parked at fixed coordinates with zero speed. Clearing
						' active on the next line stops later calls from moving it until something
						' sets active back to 1.
						ch_Teki1_1_BW_V2_Val2_0_0_x(Group_No, Char_No) = (B270 + 2550)
						ch_Teki1_1_BW_V2_Val2_0_0_y(Group_No, Char_No) = (B480 - 10) / 2
						ch_Teki1_1_BW_V2_Val2_0_0_dx(Group_No, Char_No) = 0
						ch_Teki1_1_BW_V2_Val2_0_0_dy(Group_No, Char_No) = 0
						' The hit test below still runs on this call using the parked coordinates,
						' because nothing skips it after a cull.
						ch_Teki1_1_BW_V2_Val2_0_0_active(Group_No, Char_No) = 0

					End If

					' 自機に当たったか

					If ch_Teki1_1_BW_V2_Val2_0_0_x(Group_No, Char_No) > 0 Then
						' The box test runs when ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is
						' still 0. Either condition alone is enough.
						If (ch_Jiki1_1_Active = 1) Or (ch_Jiki1_1_BonBon = 0) Then
							' The hit box is 20 to 50 units right of ch_Jiki1_1_Px and 30 to 70
							' units below ch_Jiki1_1_Py, both ends inclusive. For example, with Px
							' = 100 an entry at x = 120 qualifies and one at x = 119 does not.
							If (ch_Teki1_1_BW_V2_Val2_0_0_x(Group_No, Char_No) >= ch_Jiki1_1_Px + 20) And (ch_Teki1_1_BW_V2_Val2_0_0_x(Group_No, Char_No) <= ch_Jiki1_1_Px + 50) Then
								If (ch_Teki1_1_BW_V2_Val2_0_0_y(Group_No, Char_No) >= ch_Jiki1_1_Py + 30) And (ch_Teki1_1_BW_V2_Val2_0_0_y(Group_No, Char_No) <= ch_Jiki1_1_Py + 70) Then
									' Only sets the flag, and this method never clears it. The
									' entry that hit stays active and keeps moving on later calls.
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
