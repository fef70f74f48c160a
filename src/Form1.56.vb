' Each call advances every active object in a 65-row by 40-column grid by one step. For an active
' cell, m_Back_No and the cell's row pick a steering profile: the per-cell counter in the _drt
' array drives the heading in the _dr array through a straight start, a fast turn and a slow
' drift, and the cycle repeats after 301 steps. The position then moves along that heading, scaled
' by the per-cell _dx and _dy speeds. Cells past the play-area margins are parked and deactivated.
' A cell whose position lies in a box offset from the player position sets ch_Jiki1_1_BonBon to 1.
' Steering must come before movement, and movement before the bounds and hit tests.
Imports LaserVulcan01.My.Resources
Imports System.Runtime.InteropServices
Imports System.Media
Imports Microsoft.VisualBasic.Devices
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The loops run over rows 0 to 64 and columns 0 to 39. Every per-cell array used here must
    ''' therefore be sized to at least (64, 39), or an IndexOutOfRangeException is thrown. Cells
    ''' whose active flag is anything but 1 are left completely untouched: position, heading and
    ''' counter all keep their values.
    ''' </summary>
    Public Sub MoveTeki1_1_BW_V2_Val1_0_0()
        Dim ir, ic As Integer

        For ir = 0 To 64
            ' Columns 0-19 and 20-39 form two halves. Most profiles below steer these halves in
            ' mirror image, one turning by negative steps and the other by positive steps.
            For ic = 0 To 39

                ' Only cells whose flag is exactly 1 are steered, moved and tested. A cell cleared
                ' by the bounds check later in this block still reaches the hit test in the same
                ' pass.
                If ch_Teki1_1_BW_V2_Val1_0_0_active(ir, ic) = 1 Then

#Region "移動量を決める　画面を戻る方向へ動く1"
                    ' The four m_Back_No blocks test different values, so at most one of them runs
                    ' per call. For any other value no row is steered, and every active cell keeps
                    ' moving along its stored heading.
                    If m_Back_No = 1 Then

                        ' Within one block the row groups never overlap, so a steered cell's
                        ' counter rises by exactly one per call. Rows in no group keep a constant
                        ' heading and a frozen counter.
                        If ir = 19 Or ir = 21 Or ir = 23 Or ir = 42 Or ir = 44 Or ir = 46 Then

                            ' The counter is incremented before it is tested. A cell starting from
                            ' 0 therefore sees tick 1 on its first call. The bands below then give
                            ' ticks 1-3 straight, ticks 4-24 a fast turn and ticks 25-300 a slow
                            ' turn.
                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                ' Ticks 1-3 snap the heading to 3π/2. There Cos is 0 and Sin is
                                ' -1, so x does not change and y changes by minus dy on each call.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2
                                ' Worked example: 21 ticks (4 to 24) of -π/20 turn the heading by
                                ' -21π/20. That takes it from 3π/2 = 30π/20 down to 9π/20, about
                                ' 81 degrees.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 24 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 20
                                ' After that, 276 ticks of -π/200 add a further -1.38π. The
                                ' heading keeps curving slowly rather than settling on one
                                ' direction.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 25 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 200
                                ' When the counter reaches 301 it is reset to 0 without touching
                                ' the heading. That step therefore moves along the last drifted
                                ' angle. The next call is tick 1 again, which snaps the heading
                                ' back, so one full cycle lasts 301 calls.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            ' For this row set the right half turns in the same direction as the
                            ' left half. The sign is chosen by which of the two alternating row
                            ' sets the row belongs to, not by the column.
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 24 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 25 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 200
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If

                        ' The interleaved rows 20, 22, 24, 43, 45 and 47 use the same timing with
                        ' the opposite sign. After the fast phase they end at 3π/2 + 21π/20 =
                        ' 51π/20, the same direction as 11π/20 (99 degrees). Neighbouring rows
                        ' thus leave the fast phase at 81 and 99 degrees, mirror images in x.
                        If ir = 20 Or ir = 22 Or ir = 24 Or ir = 43 Or ir = 45 Or ir = 47 Then

                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 24 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 25 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 200
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 24 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 25 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 200
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If

                        ' From here on the sign depends on the column half: the left half turns by
                        ' negative steps and the right half by positive steps. The fast phase
                        ' covers ticks 4-23, which is 20 ticks of π/20, exactly π. Both halves
                        ' therefore end it at π/2, since 5π/2 points the same way, and only the
                        ' slow drift separates them.
                        If ir >= 25 And ir <= 27 Then

                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 20
                                ' The slow phase starts one tick earlier here, at tick 24. Its
                                ' π/225 per tick over 277 ticks (24 to 300) adds about 1.23π.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 225
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 225
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If

                        ' Rows 48-50 repeat the rows 25-27 profile with a gentler drift of π/600
                        ' per tick. That is about 0.46π over the same 277 ticks.
                        If ir >= 48 And ir <= 50 Then

                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 600
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 600
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If

                        ' Rows 53-56 start 10 degrees (π/18) off vertical, at 260 degrees on the
                        ' left and 280 on the right. Nineteen ticks (4 to 22) of 9 degrees add 171
                        ' degrees, so the left half ends the fast phase at 89 degrees and the
                        ' right half at 451, which is 91 degrees.
                        If ir >= 53 And ir <= 56 Then

                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 - Math.PI / 18
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 22 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 20
                                ' The drift starts at tick 23 and runs for 278 ticks of π/450,
                                ' about 0.62π in total.
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 23 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 450
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 + Math.PI / 18
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 22 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 23 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 450
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If

                    End If
#End Region

#Region "移動量を決める　画面を戻る方向へ動く2"
                    ' Mode 2 steers more row groups than mode 1, and several of them use tilted
                    ' starting angles.
                    If m_Back_No = 2 Then

                        ' In Visual Basic And binds tighter than Or, so this condition means rows
                        ' 5-9 or rows 15-19. Both sides are always evaluated, which only costs
                        ' integer comparisons here.
                        If ir >= 5 And ir <= 9 Or
                           ir >= 15 And ir <= 19 Then

                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 - Math.PI / 18
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 22 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 23 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 450
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 + Math.PI / 18
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 22 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 23 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 450
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If

                        ' Rows 20-23 use exactly the same 10-degree tilted profile as rows 5-9 and
                        ' 15-19.
                        If ir >= 20 And ir <= 23 Then

                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 - Math.PI / 18
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 22 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 23 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 450
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 + Math.PI / 18
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 22 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 23 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 450
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If

                        ' Rows 36-38 start vertical and drift by π/600 per tick after the π turn.
                        ' This matches rows 48-50 in mode 1.
                        If ir >= 36 And ir <= 38 Then

                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 600
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 600
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If

                        ' Rows 39-42 have the same vertical start and π turn. Their drift is π/300
                        ' per tick, about 0.92π over ticks 24 to 300.
                        If ir >= 39 And ir <= 42 Then

                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 300
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 23 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 300
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If

                        ' This condition covers rows 43 through 52. They start 20 degrees (π/9)
                        ' off vertical and take 18 ticks (4 to 21) of 9 degrees, 162 in total. The
                        ' left half ends at 270 - 20 - 162 = 88 degrees and the right half at 92.
                        If ir >= 43 And ir <= 47 Or ir >= 48 And ir <= 52 Then

                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 - Math.PI / 9
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 21 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 22 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 225
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 + Math.PI / 9
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 21 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 22 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 225
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If

                        ' Row 55 starts at 240 degrees (4π/3) on the left and 300 degrees (5π/3)
                        ' on the right. It turns 8 degrees (2π/45) per tick for 18 ticks, 144 in
                        ' total, so the left ends at 96 degrees and the right at 444, which is 84
                        ' degrees.
                        If ir = 55 Then

                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = Math.PI * 4 / 3
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 21 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI * 2 / 45
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 22 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 225
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = Math.PI * 5 / 3
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 21 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI * 2 / 45
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 22 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 225
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If

                        ' Row 56 starts at 270 - 40 = 230 degrees on the left. Its fast turn is
                        ' 29π/600, 8.7 degrees per tick, so 18 ticks give 156.6 and it ends near
                        ' 73.4 degrees; the right half mirrors this to about 106.6. It then drifts
                        ' 0.7 degrees (7π/1800) per tick.
                        If ir = 56 Then

                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 - Math.PI * 2 / 9
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 21 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI * 29 / 600
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 22 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI * 7 / 1800
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 + Math.PI * 2 / 9
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 21 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI * 29 / 600
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 22 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI * 7 / 1800
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If

                    End If
#End Region

#Region "移動量を決める　画面を戻る方向へ動く3"
                    ' Mode 3 steers only rows 43-47 and row 56, so every other active row flies
                    ' straight. Rows 43-47 use the mode 2 rows 43-52 profile, whose π/225 drift
                    ' over 279 ticks gives about 1.24π.
                    If m_Back_No = 3 Then

                        If ir >= 43 And ir <= 47 Then

                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 - Math.PI / 9
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 21 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 22 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 225
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 + Math.PI / 9
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 21 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 22 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 225
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If

                        ' In mode 3, row 56 uses the 20-degree start and the 9-degree fast turn.
                        ' Its slow drift is π/150 per tick, which over the 279 ticks from 22 to
                        ' 300 adds 1.86π.
                        If ir = 56 Then

                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 - Math.PI / 9
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 21 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 22 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 150
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 + Math.PI / 9
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 21 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 22 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 150
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If

                    End If
#End Region

#Region "移動量を決める　画面を戻る方向へ動く4"
                    ' Mode 4 steers only row 56, using the same profile as row 56 in mode 3.
                    If m_Back_No = 4 Then

                        If ir = 56 Then

                            ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) += 1
                            If ic >= 0 And ic <= 19 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 - Math.PI / 9
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 21 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 22 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) -= Math.PI / 150
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If
                            If ic >= 20 And ic <= 39 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 3 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) = 3 * Math.PI / 2 + Math.PI / 9
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 21 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 20
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 22 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) <= 300 Then ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic) += Math.PI / 150
                                If ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) >= 301 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ir, ic) = 0
                            End If

                        End If
                    End If
#End Region


                    '===========================================================================
                    ch_Teki1_1_BW_V2_Val1_0_0_x(ir, ic) += ch_Teki1_1_BW_V2_Val1_0_0_dx(ir, ic) * Math.Cos(ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic))
                    ' The heading is one radian angle used for both axes: the x step above is dx
                    ' times Cos and this y step is dy times Sin. With dx = dy = 4, heading π/2
                    ' gives a step of about (0, +4) and heading 3π/2 gives about (0, -4).
                    ch_Teki1_1_BW_V2_Val1_0_0_y(ir, ic) += ch_Teki1_1_BW_V2_Val1_0_0_dy(ir, ic) * Math.Sin(ch_Teki1_1_BW_V2_Val1_0_0_dr(ir, ic))
                    '===========================================================================


#Region "画面外チェック_非表示"
                    ' A cell is removed when it goes past these limits. The limits are 330 beyond
                    ' the left edge (offset by WG) and 330 beyond the right edge (B270 + WG), and
                    ' 60 above 0 and 60 below B480. Because the tests use <= and >=, reaching a
                    ' limit exactly counts as outside. For example, with WG = 0, x = -330 is
                    ' removed but x = -329 stays.
                    If ch_Teki1_1_BW_V2_Val1_0_0_x(ir, ic) <= -330 + WG _
                Or ch_Teki1_1_BW_V2_Val1_0_0_x(ir, ic) >= B270 + WG + 330 _
                Or ch_Teki1_1_BW_V2_Val1_0_0_y(ir, ic) <= -60 _
                Or ch_Teki1_1_BW_V2_Val1_0_0_y(ir, ic) >= B480 + 60 _
                Then
                        ' A removed cell is parked at fixed coordinates with zero speed and its
                        ' active flag cleared. Later calls skip it until the flag is set to 1
                        ' again. Its heading and counter are left as they were.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(ir, ic) = B270 + 2550
                        ch_Teki1_1_BW_V2_Val1_0_0_y(ir, ic) = (B480 - 10) / 2
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(ir, ic) = 0
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(ir, ic) = 0
                        ch_Teki1_1_BW_V2_Val1_0_0_active(ir, ic) = 0
                    End If

#End Region

                    'collision====================================================
                    If ch_Teki1_1_BW_V2_Val1_0_0_x(ir, ic) > 0 Then
                        ' The hit test is skipped when x <= 0. Otherwise it runs when the player's
                        ' active flag is 1 or the hit flag is still 0; since Or is used, either
                        ' condition alone is enough. It also runs for a cell parked earlier in
                        ' this same call, using the parked coordinates.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is inclusive: x from Px + 20 to Px + 50 and y from Py +
                            ' 30 to Py + 70. With the player at (100, 200), a cell at (120, 270)
                            ' hits and one at (151, 250) does not.
                            If ch_Teki1_1_BW_V2_Val1_0_0_x(ir, ic) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_V2_Val1_0_0_x(ir, ic) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_y(ir, ic) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_V2_Val1_0_0_y(ir, ic) <= ch_Jiki1_1_Py + 70 Then
                                    ' This method only ever sets the flag, never clears it. The
                                    ' cell stays active and keeps moving, so the same cell can set
                                    ' the flag again on later calls.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                    '===================================================================

                End If

            Next
        Next

    End Sub

End Class
