' Advances every active object in a 65-by-40 grid by one step, curving the paths of certain rows,
' then tests each object against a box around the player. The arrays share the index pair (i, j):
' the active flag, the tick counter drt, the heading dr in radians, the speeds dx and dy, and the
' position x and y. m_Back_No chooses which rows turn and by how much per tick. A turning row sets
' its heading to 90 degrees on ticks 1 to 3, turns by a fixed step on each later tick, and wraps
' its counter so the pattern repeats. Objects that leave the bounds built from WG, B270 and B480
' are parked and switched off, and one that lands inside the player box sets ch_Jiki1_1_BonBon to
' 1.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Each call moves every object by exactly one step, so all turn rates below are in degrees per
	''' call.
	''' </summary>
	Public Sub MoveTeki1_1_C_V2_Val1_0_0()
		Dim i As Integer
		Dim j As Integer
		
		' The loops cover indices 0..64 by 0..39, so the arrays must have at least these bounds.
		For i = 0 To 64
			For j = 0 To 39
				
				' Inactive slots are skipped whole: they do not move, their counters stay as they
				' are, and they take no part in the hit test.
				If ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 1 Then
					
					
					'====
					'移動
					'====
					'ALL
					If m_Back_No = 1 Then
						'[4] OK
						If (i >= 38 And i <= 41) Then
							' The counter goes up before the checks below, so the first call after
							' a reset reads 1 and takes the 90-degree branch.
							ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) + 1
							If j >= 0 And j <= 19 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									' On ticks 1 to 3 the heading is forced to π/2, which aims
									' every object in the row the same way before the turn begins.
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								' Both bands, 4..74 and 75..400, add the same 0.6 degrees, so the
								' turn is even. Over 397 ticks it totals 238.2 degrees, which
								' leaves the heading at 328.2 degrees by tick 400.
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) + Math.PI * (0.6 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) + Math.PI * (0.6 / 180)
								End If
								' The wrap is checked after the turn checks, so tick 401 adds no
								' turn. The next call brings the counter back to 1, which resets
								' the heading, so one full cycle takes 401 calls.
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
							
							' Columns 20..39 run the same timing with the sign of the step
							' flipped, so the two halves of a row curve as mirror images of each
							' other about the 90-degree start.
							If j >= 20 And j <= 39 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) - Math.PI * (0.6 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) - Math.PI * (0.6 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
						End If
						'[1] OK
						If i = 56 Then
							' Row 56 uses a larger 0.9-degree step that turns the opposite way to
							' rows 38..41. For j below 20 it subtracts, giving 90 − 0.9 × 397 =
							' −267.3 degrees at tick 400.
							ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) + 1
							If j >= 0 And j <= 19 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then
									' This subtraction and the one in the next band are equal, so
									' the turn from tick 4 to 400 is continuous.
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) - Math.PI * (0.9 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) - Math.PI * (0.9 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
							
							If j >= 20 And j <= 39 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 74 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) + Math.PI * (0.9 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 400 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) + Math.PI * (0.9 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 401 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
						End If
					End If
					'Line
					If m_Back_No = 2 Then
						'[1L]
						If (i >= 20 And i <= 23) Or (i >= 36 And i <= 38) Or (i >= 39 And i <= 42) Or (i >= 43 And i <= 47) Or (i >= 48 And i <= 52) Then
							' This one condition groups several row ranges that share the same
							' two-phase turn. Rows outside these ranges and outside row 56 keep
							' their counter and heading unchanged, so they travel straight.
							ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) + 1
							If j >= 0 And j <= 19 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								' Ticks 4..13 make a sharp opening turn of 3 degrees × 10 = 30
								' degrees, which takes the heading to 120 degrees.
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 13 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) + Math.PI * (3 / 180)
								End If
								' After the opening, the turn reverses at 1.8 degrees per tick for
								' 287 ticks, which is −516.6 degrees. The heading ends at −396.6
								' degrees, and the counter wraps at 301.
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 14 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 300 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) - Math.PI * (1.8 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
							
							If j >= 20 And j <= 39 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 13 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) - Math.PI * (3 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 14 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 300 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) + Math.PI * (1.8 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
						End If
						'[1L]
						If i = 56 Then
							' Row 56 here turns slowly at 0.6 degrees per tick over the whole
							' 4..300 span, with no separate opening phase.
							ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) + 1
							If j >= 0 And j <= 19 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								' The heading is never normalised, so dr can grow past ±2π. Cos
								' and Sin take any angle, so this does not change the motion.
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 300 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) + Math.PI * (0.6 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
							
							If j >= 20 And j <= 39 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 300 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) - Math.PI * (0.6 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
						End If
					End If
					'Line
					If m_Back_No = 3 Then
						'[1L]
						If (i >= 30 And i <= 32) Then
							' With m_Back_No = 3, three row groups each turn at their own rate:
							' rows 30..32 at 1.7 degrees, rows 43..47 at 1.4 degrees and row 56 at
							' 0.5 degrees. All three wrap at 301.
							ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) + 1
							If j >= 0 And j <= 19 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 300 Then
									' For columns 0..19 this turn subtracts, while row 56 below
									' adds for the same columns, so these groups curve in opposite
									' senses.
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) - Math.PI * (1.7 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
							
							If j >= 20 And j <= 39 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 300 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) + Math.PI * (1.7 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
						End If
						'[1L]
						If (i >= 43 And i <= 47) Then
							' Rows 43..47 follow the same timing as rows 30..32 above but turn
							' more slowly: 1.4 × 297 = 415.8 degrees per cycle instead of 504.9
							' degrees.
							ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) + 1
							If j >= 0 And j <= 19 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 300 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) - Math.PI * (1.4 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
							
							If j >= 20 And j <= 39 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 300 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) + Math.PI * (1.4 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
						End If
						'[1L]
						If i = 56 Then
							' The 0.5-degree step gives row 56 the gentlest curve in this mode,
							' 148.5 degrees per cycle.
							ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) + 1
							If j >= 0 And j <= 19 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 300 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) + Math.PI * (0.5 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
							
							If j >= 20 And j <= 39 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 300 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) - Math.PI * (0.5 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
						End If
					End If
					'Line
					If m_Back_No = 4 Then
						'[1L]
						If i = 56 Then
							' With m_Back_No = 4 only row 56 turns, so all other rows keep their
							' heading. Any value of m_Back_No outside 1..4 leaves every heading as
							' it is.
							ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) + 1
							If j >= 0 And j <= 19 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 300 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) + Math.PI * (0.6 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
							
							If j >= 20 And j <= 39 Then
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 3 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = Math.PI * (90 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) <= 300 Then
									ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val1_0_0_dr(i, j) - Math.PI * (0.6 / 180)
								End If
								If ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val1_0_0_drt(i, j) = 0
								End If
							End If
						End If
					End If
					
					''増分
					ch_Teki1_1_C_V2_Val1_0_0_x(i, j) = ch_Teki1_1_C_V2_Val1_0_0_x(i, j) + ch_Teki1_1_C_V2_Val1_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_C_V2_Val1_0_0_dr(i, j))
					' As with x on the line above, y moves by its own speed times the sine of dr.
					' With dr = π/2 the cosine is 0, so during ticks 1 to 3 an object moves only
					' along y, by dy per call.
					ch_Teki1_1_C_V2_Val1_0_0_y(i, j) = ch_Teki1_1_C_V2_Val1_0_0_y(i, j) + ch_Teki1_1_C_V2_Val1_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_C_V2_Val1_0_0_dr(i, j))
					' The bounds reach 130 units past the horizontal limits (shifted by WG) and 60
					' units past the vertical limits, so an object is removed only once it is well
					' outside that area.
					If ch_Teki1_1_C_V2_Val1_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_C_V2_Val1_0_0_x(i, j) >= B270 + WG + 130 Or ch_Teki1_1_C_V2_Val1_0_0_y(i, j) <= -60 Or ch_Teki1_1_C_V2_Val1_0_0_y(i, j) >= B480 + 60 Then
						' A removed object is parked at a fixed position with zero speed, so it
						' cannot drift while inactive. Its drt and dr are not cleared here.
						ch_Teki1_1_C_V2_Val1_0_0_x(i, j) = B270 + 2550
						ch_Teki1_1_C_V2_Val1_0_0_y(i, j) = (B480 - 10) / 2
						
						ch_Teki1_1_C_V2_Val1_0_0_dx(i, j) = 0
						ch_Teki1_1_C_V2_Val1_0_0_dy(i, j) = 0
						' Clearing the flag takes effect from the next call. The hit test below
						' still runs in this same iteration, using the parked coordinates.
						ch_Teki1_1_C_V2_Val1_0_0_active(i, j) = 0
					End If
					'====
					
					'味方が居ない時は敵は消えない
					If ch_Teki1_1_C_V2_Val1_0_0_x(i, j) > 0 Then
						' A hit is checked only while the player is active or ch_Jiki1_1_BonBon is
						' still 0. The x > 0 guard ignores any object at or left of zero.
						If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
							' The hit box is 30 wide and 40 tall, offset from the player's
							' position. For example, Px = 100 and Py = 200 give x in 120..150 and
							' y in 230..270, both ends included. A hit sets only the flag and does
							' not remove the object.
							If ch_Teki1_1_C_V2_Val1_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V2_Val1_0_0_x(i, j) <= ch_Jiki1_1_Px + 20 + 30 Then
								If ch_Teki1_1_C_V2_Val1_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V2_Val1_0_0_y(i, j) <= ch_Jiki1_1_Py + 30 + 40 Then
									'USEN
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
