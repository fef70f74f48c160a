' Advances every active entry of a 65-row grid of moving objects by one step, steering some rows
' along scripted curves before they move. For the current m_Back_No, selected rows tick a
' per-entry counter (drt) that picks a heading (dr) in radians: a fixed start angle on the first
' few ticks, then a constant turn per tick, with the cycle restarting after tick 301. Column bands
' within a row get their own start angles and turn rates, often in pairs mirrored about 90
' degrees. Each entry then moves by dx*cos(dr) and dy*sin(dr), is parked and deactivated once it
' leaves the bounds built from WG, B270 and B480, and is finally tested against a box around
' ch_Jiki1_1_Px/Py, latching ch_Jiki1_1_BonBon to 1 on overlap.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    '************************************************************************************************
    '　関数名　：MoveTeki1_1_CLR_V6_Val0_0_0
    '　機能　　：敵の移動と回転を行う
    '　備考　　：
    '************************************************************************************************
    Public Sub MoveTeki1_1_CLR_V6_Val0_0_0()

        ' Row index into the two-dimensional per-entry arrays; rows are what the turning scripts
        ' below are keyed on, so the same column band behaves differently in different rows.
        Dim i_ty As Integer
        ' Column index; column bands of about twenty entries each pick the start angle and turn
        ' rate within a row's script.
        Dim i_tx As Integer

        ' The row range is fixed at 0 to 64, so every per-entry array read here needs a first
        ' dimension of at least 65 elements regardless of how many rows are in use.
        For i_ty = 0 To 64

            ' The column bound is inclusive, so the arrays need a second dimension of at least
            ' ch_Teki1_1_CLR_V6_Val0_0_0_MAX + 1; this same field also caps the last band below.
            For i_tx = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX


                ' Only entries flagged 1 are steered, moved or collision-tested; an inactive entry
                ' keeps its counter, heading and position untouched until something else
                ' reactivates it.
                If ch_Teki1_1_CLR_V6_Val0_0_0_active(i_ty, i_tx) = 1 Then

                    ' m_Back_No chooses which turning script applies this step; only the values 1,
                    ' 2 and 4 have scripts here, and for any other value no counter advances and
                    ' every active entry keeps its current dr, so it moves in a straight line.
                    If m_Back_No = 1 Then

                        ' Rows 25 to 27 share one script. Rows not named under the current
                        ' m_Back_No never increment drt, so their heading stays at whatever dr was
                        ' set to elsewhere.
                        If i_ty >= 25 And i_ty <= 27 Then

                            ' The counter is advanced before the band checks, so an entry whose
                            ' drt starts at 0 sees tick 1 on its first step here and receives its
                            ' start angle immediately.
                            ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) += 1

                            ' In this script each band reassigns its start angle on ticks 1 to 4
                            ' and then turns by 2 degrees per tick on ticks 5 to 300; angles are
                            ' in radians, with (Math.PI * 2 / 360) * n converting n degrees.
                            If i_tx >= 0 And i_tx <= 19 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 4 Then 'カウンタが1～4の場合
                                    ' Math.PI / 1.5 is 120 degrees. Reassigning it on four
                                    ' consecutive ticks keeps the first four moves on a straight
                                    ' 120-degree heading before turning starts.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 1.5)
                                End If

                                ' 296 ticks from 5 to 300 at minus 2 degrees each give minus 592
                                ' degrees, so the heading runs from 120 down to -472 degrees. dr
                                ' is never wrapped into 0..2π; Cos and Sin accept any value, and
                                ' the reset at tick 1 keeps it from growing across cycles.
                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 5 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが5～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 2
                                End If

                                ' On tick 301 none of the angle branches match, so that step keeps
                                ' the last heading; the counter is then set to 0, the next step
                                ' raises it to 1, and the start angle is reapplied, giving a
                                ' 301-step cycle.
                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' Band 20 to 39 starts at 112 degrees and turns the same way as band 0
                            ' to 19; its mirror is band 100 onward, which starts at 68 degrees
                            ' (180 minus 112) and turns the opposite way.
                            If i_tx >= 20 And i_tx <= 39 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 4 Then 'カウンタが1～4の場合
                                    ' 112 degrees. Headings a and 180 - a share the same sine and
                                    ' have opposite cosines, so mirrored bands with equal dx and
                                    ' dy step by the same y amount and opposite x amounts.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI * 2 / 360) * 112
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 5 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが5～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' The upper end of this band is the value of
                            ' ch_Teki1_1_C_V3_Val0_0_0_MAX, not a fixed 59, so which columns fall
                            ' in it depends on that field.
                            If i_tx >= 40 And i_tx <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 4 Then 'カウンタが1～4の場合
                                    ' 128 degrees, mirrored by band 80 onward at 52 degrees with
                                    ' the opposite turn direction.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI * 2 / 360) * 128
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 5 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが5～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' Band 60 to 79 starts at 60 degrees, which is 180 minus band 0's 120,
                            ' and adds 2 degrees per tick where band 0 subtracts, so the two trace
                            ' mirror-image paths.
                            If i_tx >= 60 And i_tx <= 79 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 4 Then 'カウンタが1～4の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI * 2 / 360) * 60
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 5 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが5～300の場合
                                    ' Positive turn: after 296 ticks the heading goes from 60 to
                                    ' 652 degrees, the mirror of band 0's -472 (180 minus 652).
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' The upper end of this band comes from ch_Teki1_1_C_V5_Val0_0_0_MAX,
                            ' so its width depends on that field.
                            If i_tx >= 80 And i_tx <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 4 Then 'カウンタが1～4の場合
                                    ' 52 degrees, the mirror of band 40's 128 degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI * 2 / 360) * 52
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 5 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが5～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' The last band runs up to the loop's own bound, so every column from
                            ' 100 to the end of the row is handled here.
                            If i_tx >= 100 And i_tx <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 4 Then 'カウンタが1～4の場合
                                    ' 68 degrees, the mirror of band 20's 112 degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI * 2 / 360) * 68
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 5 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが5～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                        End If


                        ' Rows 48 to 50 run a separate script under the same background. Bands 0
                        ' to 39 keep the 4-tick start and a single 2-degree rate; bands from 40
                        ' onward use three phases: start angle on ticks 1 to 3, a fast turn on
                        ' ticks 4 to 13, then a slower turn on ticks 14 to 300.
                        If i_ty >= 48 And i_ty <= 50 Then

                            ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) += 1

                            If i_tx >= 0 And i_tx <= 19 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 4 Then 'カウンタが1～4の場合
                                    ' Same 120-degree start and minus 2 degrees per tick as band 0
                                    ' in rows 25 to 27.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 1.5)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 5 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが5～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            If i_tx >= 20 And i_tx <= 39 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 4 Then 'カウンタが1～4の場合
                                    ' 60 degrees turning by plus 2, the mirror of band 0 to 19 in
                                    ' these rows.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI * 2 / 360) * 60
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 5 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが5～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            If i_tx >= 40 And i_tx <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then

                                ' From 150 degrees, ten fast ticks at minus 9 degrees reach 60
                                ' degrees by tick 13; then 287 ticks at minus 1.3 degrees remove
                                ' 373.1 more, ending near -313.1 degrees at tick 300.
                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI * 2 / 360) * 150
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ' The fast phase covers exactly ten ticks (4 to 13), so the
                                    ' total fast turn is ten times this step: 90 degrees here.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 9
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ' The slow phase covers 287 ticks (14 to 300); a non-integer
                                    ' degree step such as 1.3 still works because dr is a
                                    ' floating-point heading.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 1.3
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' Band 60 to 79 mirrors band 40: it starts at 30 degrees (180 minus
                            ' 150) and applies the same 9-degree and 1.3-degree turns with the
                            ' opposite sign.
                            If i_tx >= 60 And i_tx <= 79 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ' Math.PI / 6 is 30 degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 6)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 9
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 1.3
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' From 180 degrees, ten ticks at minus 9 reach 90 degrees by tick 13,
                            ' then 287 ticks at minus 1.8 remove 516.6 more, ending near -426.6
                            ' degrees.
                            If i_tx >= 80 And i_tx <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ' 180 degrees, the mirror of band 100's 0 degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI * 2 / 360) * 180
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 9
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 1.8
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' Band 100 onward mirrors band 80: from 0 degrees it rises to 90 by
                            ' tick 13 and to about 606.6 degrees by tick 300.
                            If i_tx >= 100 And i_tx <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ' Multiplying by 0 yields a heading of 0 radians, so Cos is 1
                                    ' and Sin is 0 on ticks 1 to 3 and the entry moves only along
                                    ' x.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI * 2 / 360) * 0
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 9
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 1.8
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                        End If

                        ' Row 56 under background 1 starts every band at 90 degrees (Math.PI / 2),
                        ' so Cos is near zero and the first moves are almost purely along y; bands
                        ' then fan out by their turn rates.
                        If i_ty = 56 Then

                            ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) += 1

                            ' Bands 0 to 39 use a 4-tick start and a 2-degree rate from tick 5;
                            ' band 0 turns negative and band 20 positive, so the pair mirror each
                            ' other about 90 degrees.
                            If i_tx >= 0 And i_tx <= 19 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 4 Then 'カウンタが1～4の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 5 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが5～300の場合
                                    ' 296 ticks at minus 2 degrees take the heading from 90 to
                                    ' -502 degrees by tick 300.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            If i_tx >= 20 And i_tx <= 39 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 4 Then 'カウンタが1～4の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 5 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが5～300の場合
                                    ' Plus 2 degrees per tick: 90 rises to 682 degrees by tick
                                    ' 300, mirroring band 0.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' For bands from 40 onward the 4 to 13 and 14 to 300 branches apply
                            ' the same step, so the turn is effectively one constant rate from
                            ' tick 4 to tick 300.
                            If i_tx >= 40 And i_tx <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ' 297 ticks (4 to 300) at minus 0.5 degrees remove 148.5
                                    ' degrees, so the heading goes from 90 to -58.5 degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 0.5
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 0.5
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' Mirrors band 40 with plus 0.5 degrees per tick, ending near 238.5
                            ' degrees.
                            If i_tx >= 60 And i_tx <= 79 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 0.5
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 0.5
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' Band 80 uses the faster 2-degree rate, turning negative like band 0;
                            ' 297 ticks take it from 90 to -504 degrees.
                            If i_tx >= 80 And i_tx <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' Mirrors band 80 with plus 2 degrees per tick, reaching about 684
                            ' degrees by tick 300.
                            If i_tx >= 100 And i_tx <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                        End If


                    End If

                    ' Background 2 has two scripts: rows 24 to 29 and row 56. Every band in both
                    ' starts on ticks 1 to 3, so the start angle holds for three moves before
                    ' turning.
                    If m_Back_No = 2 Then

                        ' Rows 24 to 29 reverse their turn partway: a fast turn one way on ticks 4
                        ' to 13, then a slower turn the other way on ticks 14 to 300, giving an
                        ' S-shaped path.
                        If i_ty >= 24 And i_ty <= 29 Then

                            ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) += 1

                            If i_tx >= 0 And i_tx <= 19 Then

                                ' Worked trace for band 0 to 19: 90 degrees on ticks 1 to 3, plus
                                ' 3 per tick for ten ticks to 120 at tick 13, then minus 1.3 per
                                ' tick for 287 ticks, removing 373.1 and ending near -253.1
                                ' degrees.
                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 3
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 1.3
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' Mirrors band 0: same 90-degree start with both turn phases in the
                            ' opposite direction, ending near 433.1 degrees.
                            If i_tx >= 20 And i_tx <= 39 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 3
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 1.3
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' Starts at 100 degrees and follows band 0's pattern, plus 3 then
                            ' minus 1.3; band 60 to 79 is its mirror.
                            If i_tx >= 40 And i_tx <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI * 2 / 360) * 100
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 3
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 1.3
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            If i_tx >= 60 And i_tx <= 79 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ' 80 degrees (180 minus 100); writing the factor first yields
                                    ' the same product as the other lines.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = 80 * (Math.PI * 2 / 360)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 3
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 1.3
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' Starts at 110 degrees with the same plus 3, minus 1.3 pattern;
                            ' mirrored by the last band at 70 degrees.
                            If i_tx >= 80 And i_tx <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI * 2 / 360) * 110
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 3
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 1.3
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            ' 70 degrees with the reversed signs, the mirror of band 80's 110
                            ' degrees.
                            If i_tx >= 100 And i_tx <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI * 2 / 360) * 70
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 3
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 1.3
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If


                        End If

                        ' Row 56 under background 2: every band starts at 90 degrees and turns at
                        ' one constant rate from tick 4, since both later phases use the same
                        ' step; negative bands 0, 20 and 40 mirror positive bands 60, 80 and 100.
                        If i_ty = 56 Then

                            ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) += 1

                            If i_tx >= 0 And i_tx <= 19 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ' 297 ticks at minus 0.6 degrees remove 178.2 degrees, so the
                                    ' heading ends near -88.2 degrees by tick 300.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 0.6
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 0.6
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            If i_tx >= 20 And i_tx <= 39 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ' Double band 0's rate: 297 ticks at minus 1.2 degrees remove
                                    ' 356.4, ending near -266.4 degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 1.2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 1.2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            If i_tx >= 40 And i_tx <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ' Triple band 0's rate: 297 ticks at minus 1.8 degrees remove
                                    ' 534.6, ending near -444.6 degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 1.8
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 1.8
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            If i_tx >= 60 And i_tx <= 79 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ' Mirror of band 0 at plus 0.6 degrees per tick, ending near
                                    ' 268.2 degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 0.6
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 0.6
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            If i_tx >= 80 And i_tx <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ' Mirror of band 20 at plus 1.2 degrees per tick, ending near
                                    ' 446.4 degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 1.2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 1.2
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            If i_tx >= 100 And i_tx <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ' Mirror of band 40 at plus 1.8 degrees per tick, ending near
                                    ' 624.6 degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 1.8
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 1.8
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                        End If


                    End If

                    ' Background 4 steers only row 56; every other row keeps its heading unchanged
                    ' here.
                    If m_Back_No = 4 Then

                        ' All bands start at 90 degrees on ticks 1 to 3 and then turn at one
                        ' constant rate, since both later phases use the same step. Here the
                        ' mirror pairs are adjacent bands: 0 with 20, 40 with 60, and 80 with 100.
                        If i_ty = 56 Then

                            ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) += 1

                            If i_tx >= 0 And i_tx <= 19 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ' 297 ticks at minus 0.6 degrees take the heading from 90 to
                                    ' about -88.2 degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 0.6
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 0.6
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            If i_tx >= 20 And i_tx <= 39 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ' Mirror of band 0: plus 0.6 per tick, ending near 268.2
                                    ' degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 0.6
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 0.6
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            If i_tx >= 40 And i_tx <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ' Plus 1 degree per tick for 297 ticks: 90 becomes 387 degrees
                                    ' by tick 300.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 1
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 1
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            If i_tx >= 60 And i_tx <= 79 Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ' Mirror of band 40: minus 1 degree per tick, ending near -207
                                    ' degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 1
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 1
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            If i_tx >= 80 And i_tx <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ' Plus 1.4 degrees per tick: 297 ticks add 415.8, ending near
                                    ' 505.8 degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 1.4
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) += (Math.PI * 2 / 360) * 1.4
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                            If i_tx >= 100 And i_tx <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 1 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 3 Then 'カウンタが1～3の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) = (Math.PI / 2)
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 4 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 13 Then 'カウンタが4～13の場合
                                    ' Mirror of band 80: minus 1.4 degrees per tick, ending near
                                    ' -325.8 degrees.
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 1.4
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 14 And ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) <= 300 Then 'カウンタが14～300の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx) -= (Math.PI * 2 / 360) * 1.4
                                End If

                                If ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) >= 301 Then 'カウンタが301以上の場合
                                    ch_Teki1_1_CLR_V6_Val0_0_0_drt(i_ty, i_tx) = 0
                                End If


                            End If

                        End If

                    End If

                    ' Movement runs for every active entry, steered or not. dx scales only the
                    ' cosine and dy only the sine, so unequal values stretch the path; for example
                    ' with dx = dy = 3 and dr = π/2, x barely changes (Cos is about 6e-17) and y
                    ' grows by 3.
                    ch_Teki1_1_CLR_V6_Val0_0_0_x(i_ty, i_tx) += ch_Teki1_1_CLR_V6_Val0_0_0_dx(i_ty, i_tx) * Math.Cos(ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx))
                    ' The step uses the heading just updated above, so a start angle assigned on
                    ' tick 1 already affects this step's move.
                    ch_Teki1_1_CLR_V6_Val0_0_0_y(i_ty, i_tx) += ch_Teki1_1_CLR_V6_Val0_0_0_dy(i_ty, i_tx) * Math.Sin(ch_Teki1_1_CLR_V6_Val0_0_0_dr(i_ty, i_tx))

                    ' Out of bounds means at or beyond WG - 130 on the left, B270 + WG + 130 on
                    ' the right, -60 at the top, or B480 + 60 at the bottom; the x limits shift
                    ' with WG while the y limits do not.
                    If ch_Teki1_1_CLR_V6_Val0_0_0_x(i_ty, i_tx) <= -130 + WG Or ch_Teki1_1_CLR_V6_Val0_0_0_x(i_ty, i_tx) >= B270 + WG + 130 Or ch_Teki1_1_CLR_V6_Val0_0_0_y(i_ty, i_tx) <= -60 Or ch_Teki1_1_CLR_V6_Val0_0_0_y(i_ty, i_tx) >= B480 + 60 Then
                        ' Parked coordinates: x at B270 + 2550 and y at (B480 - 10) / 2. Since
                        ' active is cleared too, the parked entry is skipped by later calls until
                        ' it is reset elsewhere.
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(i_ty, i_tx) = (B270 + 2550)
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(i_ty, i_tx) = (B480 - 10) / 2
                        ' Zeroing dx and dy means that even if active is set back to 1 without new
                        ' speeds, the entry stays still until they are assigned.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(i_ty, i_tx) = 0
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(i_ty, i_tx) = 0
                        ' drt and dr are left as they are, so a reactivated entry resumes its
                        ' turning cycle from the stored counter unless that is reset as well.
                        ch_Teki1_1_CLR_V6_Val0_0_0_active(i_ty, i_tx) = 0
                    End If



                    ' The hit test runs right after the bounds check in the same step, so an entry
                    ' parked above is tested at its parked coordinates; entries at or left of x =
                    ' 0 are never tested.
                    If ch_Teki1_1_CLR_V6_Val0_0_0_x(i_ty, i_tx) > 0 Then
                        ' The test runs while the ch_Jiki1_1 object is active or while its BonBon
                        ' flag is still 0; once BonBon is 1 and Active is not 1, further hits are
                        ' ignored.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The box is 30 units wide, from Px + 20 to Px + 50 inclusive; with Px
                            ' = 100 an entry hits only when its x lies between 120 and 150.
                            If ch_Teki1_1_CLR_V6_Val0_0_0_x(i_ty, i_tx) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_CLR_V6_Val0_0_0_x(i_ty, i_tx) <= ch_Jiki1_1_Px + 50 Then
                                ' The box is 40 units tall, from Py + 30 to Py + 70 inclusive;
                                ' with Py = 200 the y range is 230 to 270. Only the entry's single
                                ' point (x, y) is tested, not its size.
                                If ch_Teki1_1_CLR_V6_Val0_0_0_y(i_ty, i_tx) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_CLR_V6_Val0_0_0_y(i_ty, i_tx) <= ch_Jiki1_1_Py + 70 Then
                                    ' The flag is only ever set to 1 here, never cleared, so it
                                    ' latches across steps and across entries; several entries
                                    ' hitting in one step leave the same result as one hit.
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
