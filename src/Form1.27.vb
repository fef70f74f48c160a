' Advances every active enemy bullet in a 65-by-40 grid of slots by one frame: it steers some of
' them, moves them along their heading, retires those that leave the play area, and flags a hit on
' the player's ship. Which first-index ranges are steered, and how, depends on m_Back_No (1 to 4);
' any other value leaves every heading untouched. For a steered slot, drt counts frames and dr
' holds the heading in radians. Each frame the counter is raised first, then its value decides
' whether dr is reset to a start angle, turned by a fixed step, or left alone, and reaching an end
' value rewinds the counter so the pattern repeats. The second index is split into two sides that
' turn in opposite directions, giving mirrored pairs, and movement then scales the cosine and sine
' of dr by the separate speeds dx and dy.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    '------------------------------------------------
    '　龍使い（かなり手こずった！）
    '------------------------------------------------
    Public Sub MoveTeki1_1_C_V2_Val0_0_0()
        ' The first index picks the slot group that the m_Back_No blocks below steer; slots
        ' outside every group for the current background keep whatever heading they already have
        ' and fly straight.
        For ii As Integer = 0 To 64
            ' The second index decides the turning side: most blocks treat 0–19 and 20–39 as
            ' mirrored halves, while the gun blocks interleave ten-slot bands instead.
            For jj As Integer = 0 To 39
                ' Inactive slots are skipped entirely, so their counters do not advance, they do
                ' not move and they cannot hit; within this method a slot only becomes inactive
                ' through the off-screen branch further down.
                If (ch_Teki1_1_C_V2_Val0_0_0_active(ii, jj) = 1) Then
                    '------------------------------------------------
                    '　背景1（グリッド）　７０象限〜
                    '------------------------------------------------
                    If (m_Back_No = 1) Then
                        '目玉　龍使いたちの目玉(15〜18)
                        If (ii >= 15 And ii <= 18) Then
                            ' The counter is raised before any test, so a counter at 0 becomes 1
                            ' on this frame and falls in the first range, which sets the start
                            ' heading; every rewind to 0 below relies on this.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) += 1
                            ' In the first half the heading turns by positive steps; the block for
                            ' 20–39 below uses the same timings with the sign flipped.
                            If (jj >= 0 And jj <= 19) Then
                                ' For frames 1–14 the heading is held at π/2, where the cosine is
                                ' about 0, so the bullet moves only along y by dy per frame.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 14) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                ' Frames 15–74 add 6° each: 60 frames × 6° = 360°, a full loop
                                ' that brings the heading back to 90° by frame 74.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 74) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.10471975511965977 '6度
                                ' Frames 75–400 then drift slowly: 326 frames × 0.3° = 97.8°, so
                                ' the heading ends near 187.8° before the rewind.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.005235987755982988 '0.3度
                                ' On the frame the counter reaches 401 no range above matches, so
                                ' no turn is applied; resetting to 0 makes the next frame count 1
                                ' and snap the heading back to 90°, giving a 401-frame cycle.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                            ' Same timings as the first half but turning the other way, so the
                            ' full loop runs in the opposite direction; two slots that share
                            ' position and speeds trace paths reflected about the vertical.
                            If (jj >= 20 And jj <= 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 14) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 74) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.10471975511965977 '6度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.005235987755982988 '0.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                        End If

                        '翼　１（25〜27）
                        If (ii >= 25 And ii <= 27) Then
                            ' This group has its own counter cycle: start heading for frames 1–4
                            ' only, then a faster turn through frame 74, then the slow 0.3° drift
                            ' to frame 400.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) += 1
                            If (jj >= 0 And jj <= 19) Then
                                ' Start heading 110° for frames 1–4.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 4) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.9198621771937625 '110度
                                ' 70 frames (5–74) × 1° = 70°, taking the heading from 110° down
                                ' to 40° by frame 74.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 5 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 74) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.017453292519943295 '1度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.005235987755982988 '0.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                            If (jj >= 20 And jj <= 39) Then
                                ' 70° is the reflection of 110° about 90°, so this half starts
                                ' mirrored to the first.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 4) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.2217304763960306 '70度
                                ' Adds 70 × 1° = 70°, taking this half from 70° up to 140° by
                                ' frame 74, the mirror of the 40° reached on the other side.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 5 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 74) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.017453292519943295 '1度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.005235987755982988 '0.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                        End If

                        '翼　２
                        If (ii >= 38 And ii <= 41 Or ii = 56) Then
                            ' VB evaluates And before Or, so this selects slots 38–41 together
                            ' with slot 56.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) += 1
                            If (jj >= 0 And jj <= 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 14) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                ' This range and the next apply the same 0.3° step, so the turn is
                                ' one steady phase from frame 15 to 400: 386 × 0.3° = 115.8°.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 74) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.005235987755982988 '0.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.005235987755982988 '0.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                            If (jj >= 20 And jj <= 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 14) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                ' Mirror of the first half: the same 386-frame steady turn,
                                ' subtracted.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 74) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.005235987755982988 '0.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.005235987755982988 '0.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                        End If

                        '翼　３（48〜50）
                        If (ii >= 48 And ii <= 50) Then
                            ' Shorter start phase than the other groups: only frames 1–3 hold the
                            ' start heading before turning begins at frame 4.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) += 1
                            If (jj >= 0 And jj <= 19) Then
                                ' Heading held at 90° for frames 1–3.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                ' Frames 4–14 turn quickly: 11 × 2.5° = 27.5°, reaching 117.5°.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 14) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.04363323129985824 '2.5度
                                ' The turn then reverses at 1.3° per frame through frame 400: 386
                                ' × 1.3° = 501.8°, more than a full turn the other way.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.022689280275926284 '1.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                            If (jj >= 20 And jj <= 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                ' Mirror of the first half: 27.5° the other way, to 62.5° by frame
                                ' 14, then 1.3° per frame back in the opposite sense.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 14) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.04363323129985824 '2.5度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.022689280275926284 '1.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                        End If
                    End If

                    '------------------------------------------------
                    '　背景２（星）　０象限〜
                    '------------------------------------------------
                    If (m_Back_No = 2) Then
                        '銃口　１
                        If (ii >= 5 And ii <= 9 Or ii >= 15 And ii <= 19) Then
                            ' With And binding tighter than Or, this selects the two runs 5–9 and
                            ' 15–19; both use the 2.5°-then-1.3° profile.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) += 1
                            ' The second index is split into interleaved ten-slot bands: 0–9 and
                            ' 20–29 turn one way, 10–19 and 30–39 the other, so the direction
                            ' alternates every ten slots rather than by halves.
                            If (jj >= 0 And jj <= 9 Or jj >= 20 And jj <= 29) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 14) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.04363323129985824 '2.5度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.022689280275926284 '1.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                            ' Opposite band to the one above; together the two band tests cover
                            ' every value from 0 to 39, so every slot in this group is steered.
                            If (jj >= 10 And jj <= 19 Or jj >= 30 And jj <= 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 14) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.04363323129985824 '2.5度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.022689280275926284 '1.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                        End If

                        '銃口　２
                        If (ii >= 20 And ii <= 23) Then
                            ' Slots 20–23 get exactly the same banded profile as the previous
                            ' group; only the first-index range differs.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) += 1
                            ' Same band split as the previous group: 0–9 and 20–29 take the
                            ' positive initial turn.
                            If (jj >= 0 And jj <= 9 Or jj >= 20 And jj <= 29) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 14) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.04363323129985824 '2.5度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.022689280275926284 '1.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                            If (jj >= 10 And jj <= 19 Or jj >= 30 And jj <= 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 14) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.04363323129985824 '2.5度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.022689280275926284 '1.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                        End If

                        '翼　４（36〜42,56）
                        If (ii >= 36 And ii <= 38 Or ii >= 39 And ii <= 42 Or ii = 56) Then
                            ' 36–38 and 39–42 are adjacent, so this covers 36–42 as one run, plus
                            ' slot 56.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) += 1
                            If (jj >= 0 And jj <= 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                ' Single slow phase: from frame 4 to 400, 397 × 0.3° = 119.1° of
                                ' turn before the rewind.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.005235987755982988 '0.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                            If (jj >= 20 And jj <= 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                ' Mirror of the first half: the same 119.1° turned the other way.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.005235987755982988 '0.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                        End If

                        '翼　５
                        If (ii >= 43 And ii <= 47 Or ii >= 48 And ii <= 55) Then
                            ' 43–47 and 48–55 are adjacent, so this covers 43–55 as one run.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) += 1
                            If (jj >= 0 And jj <= 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                ' A wiggle rather than a sweep: +1.2° for 7 frames (4–10), −1.2°
                                ' for 14 frames (11–24), +1.2° for 7 frames (25–31), a net turn of
                                ' zero with a swing of ±8.4° around the starting heading.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 10) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.020943951023931952 '1.2度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 11 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 17) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.020943951023931952 '1.2度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 18 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 24) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.020943951023931952 '1.2度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 25 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 31) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.020943951023931952 '1.2度
                                ' Rewinding to 3 instead of 0 makes the next frame count 4, so the
                                ' wiggle repeats without passing through the 90° reset; the frame
                                ' at 32 applies no turn, making each cycle 29 frames.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 32) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 3 '終端
                            End If
                            If (jj >= 20 And jj <= 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                ' Mirror of the first half: the swing starts in the negative
                                ' direction, so the paired slots wiggle in opposite senses.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 10) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.020943951023931952 '1.2度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 11 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 17) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.020943951023931952 '1.2度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 18 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 24) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.020943951023931952 '1.2度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 25 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 31) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.020943951023931952 '1.2度
                                ' Same rewind to 3 as the first half, keeping both halves on the
                                ' same 29-frame cycle.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 32) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 3 '終端
                            End If
                        End If
                    End If

                    '------------------------------------------------
                    '　背景３　大都会
                    '------------------------------------------------
                    If (m_Back_No = 3) Then
                        '銃口　１
                        If (ii >= 20 And ii <= 29) Then
                            ' Slots 20–29 use the same banded 2.5°-then-1.3° profile as the gun
                            ' groups of the second background.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) += 1
                            ' Same interleaved bands as before: 0–9 and 20–29 turn positive first,
                            ' 10–19 and 30–39 negative.
                            If (jj >= 0 And jj <= 9 Or jj >= 20 And jj <= 29) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 14) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.04363323129985824 '2.5度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.022689280275926284 '1.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                            If (jj >= 10 And jj <= 19 Or jj >= 30 And jj <= 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 14) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.04363323129985824 '2.5度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 15 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.022689280275926284 '1.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                        End If

                        '翼　１
                        If (ii >= 30 And ii <= 32) Then
                            ' Slots 30–32 use the single slow 0.3° phase from frame 4 to 400, as
                            ' in the 36–42 group of the second background.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) += 1
                            If (jj >= 0 And jj <= 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.005235987755982988 '0.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                            If (jj >= 20 And jj <= 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.005235987755982988 '0.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                        End If

                        '翼　３
                        If (ii = 56) Then
                            ' Only slot 56 is steered here, and its two halves start pointing in
                            ' opposite directions instead of both at 90°.
                            ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) += 1
                            If (jj >= 0 And jj <= 19) Then
                                ' 180° gives a cosine of −1, so this half starts moving in the
                                ' negative x direction.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 3.141592653589793 '180度
                                ' 10 frames (4–13) × 9° = 90°, taking the heading from 180° to 90°
                                ' by frame 13.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 13) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.15707963267948966 '9度
                                ' Then 0.8° per frame through frame 400: 387 × 0.8° = 309.6°.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 14 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.013962634015954637 '0.8度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                            If (jj >= 20 And jj <= 39) Then
                                ' This half starts at 0°, moving in the positive x direction, the
                                ' reflection of the 180° start above.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 0 '0度
                                ' Adds 10 × 9° = 90°, so both halves reach the same 90° heading at
                                ' frame 13 before separating again.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 13) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.15707963267948966 '9度
                                ' From frame 14 the halves diverge at 0.8° per frame in opposite
                                ' directions.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 14 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.013962634015954637 '0.8度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                        End If
                    End If

                    '------------------------------------------------
                    '　背景４（）
                    '------------------------------------------------
                    If (m_Back_No = 4) Then
                        ' In this background only slot 56 is steered, with the single slow 0.3°
                        ' phase from frame 4 to 400.
                        If (ii = 56) Then
                            ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) += 1
                            If (jj >= 0 And jj <= 19) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                ' 397 frames × 0.3° = 119.1° of turn per cycle, as in the earlier
                                ' slow groups.
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) += 0.005235987755982988 '0.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                            If (jj >= 20 And jj <= 39) Then
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 3) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) = 1.5707963267948966 '90度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 4 And ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) <= 400) Then ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj) -= 0.005235987755982988 '0.3度
                                If (ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) >= 401) Then ch_Teki1_1_C_V2_Val0_0_0_drt(ii, jj) = 0 '終端
                            End If
                        End If
                    End If

                    '------------------------------------------------
                    '　移動
                    '------------------------------------------------
                    ch_Teki1_1_C_V2_Val0_0_0_x(ii, jj) += ch_Teki1_1_C_V2_Val0_0_0_dx(ii, jj) * Math.Cos(ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj))
                    ' Applied together with the x step above; because dx and dy scale the cosine
                    ' and sine separately, dr only controls direction on its own when dx equals
                    ' dy, and with dx = 0 the heading affects only y.
                    ch_Teki1_1_C_V2_Val0_0_0_y(ii, jj) += ch_Teki1_1_C_V2_Val0_0_0_dy(ii, jj) * Math.Sin(ch_Teki1_1_C_V2_Val0_0_0_dr(ii, jj))

                    '画面からはみ出し
                    If (ch_Teki1_1_C_V2_Val0_0_0_x(ii, jj) <= -130 + WG Or ch_Teki1_1_C_V2_Val0_0_0_x(ii, jj) >= B270 + WG + 130 Or ch_Teki1_1_C_V2_Val0_0_0_y(ii, jj) <= -60 Or ch_Teki1_1_C_V2_Val0_0_0_y(ii, jj) >= B480 + 60) Then
                        ' Reached when x leaves the band from −130 + WG to B270 + WG + 130, or y
                        ' leaves −60 to B480 + 60; the slot is parked at x = B270 + 2550, far past
                        ' the right-hand removal edge, and halfway down at (B480 − 10) / 2.
                        ch_Teki1_1_C_V2_Val0_0_0_x(ii, jj) = B270 + 2550
                        ch_Teki1_1_C_V2_Val0_0_0_y(ii, jj) = (B480 - 10) / 2
                        ' Zeroing both speeds keeps the parked slot from moving if it is processed
                        ' again.
                        ch_Teki1_1_C_V2_Val0_0_0_dx(ii, jj) = 0
                        ch_Teki1_1_C_V2_Val0_0_0_dy(ii, jj) = 0
                        ' From the next frame the activity test skips this slot, but this frame
                        ' continues into the hit test below with the parked coordinates.
                        ch_Teki1_1_C_V2_Val0_0_0_active(ii, jj) = 0
                    End If

                    '------------------------------------------------
                    '　自機に命中（デブリ生成も含む）
                    '------------------------------------------------
                    If (ch_Teki1_1_C_V2_Val0_0_0_x(ii, jj) > 0) Then
                        '自機が現れているか弾が消えているなら…
                        If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                            '当たった場合の処理
                            If (ch_Teki1_1_C_V2_Val0_0_0_x(ii, jj) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V2_Val0_0_0_x(ii, jj) <= ch_Jiki1_1_Px + 50) Then
                                ' The hit box spans Px + 20 to Px + 50 in x (30 wide) and Py + 30
                                ' to Py + 70 in y (40 tall), both ends inclusive; a hit only sets
                                ' BonBon to 1, leaving the bullet active and moving, and this
                                ' method never clears BonBon.
                                If (ch_Teki1_1_C_V2_Val0_0_0_y(ii, jj) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V2_Val0_0_0_y(ii, jj) <= ch_Jiki1_1_Py + 70) Then
                                    '効果音　※デブリ生成の際に音を鳴らす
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
