Partial Public Class Form1
    Inherits Form

    '自キャラ
    'Teki10------------------------------------
    Public Sub MoveTeki1_1_CLR_V10_Val0_0_0()
        ' i picks one of 65 groups and j one bullet slot inside it; both index every per-bullet
        ' array used below (active, drt, dr, x, y, dx, dy), so each array must accept i up to 64
        ' and j up to ch_Teki1_1_CLR_V10_Val0_0_0_MAX.
        Dim i, j As Integer
        ' The group index runs 0 to 64 inclusive, 65 rows.
        For i = 0 To 8 * 8  '配置
            ' The bound is inclusive, so a MAX of 199 gives 200 slots per group; the last steering
            ' band below also ends at this same constant.
            For j = 0 To ch_Teki1_1_CLR_V10_Val0_0_0_MAX
                ' Only an exact 1 counts as live; a slot holding any other value gets no turn, no
                ' move, no counter tick and no hit test this frame, so its drt and position stay
                ' frozen.
                If ch_Teki1_1_CLR_V10_Val0_0_0_active(i, j) = 1 Then
                    ' Only background 2 steers; on any other background drt is not advanced and
                    ' every bullet flies straight along its current dr.
                    If m_Back_No = 2 Then
                        ' VB evaluates And before Or, so this reads (5 to 9) or (15 to 19); groups
                        ' 10 to 14, and every other group but 56, keep their heading unchanged.
                        If i >= 5 And i <= 9 Or i >= 15 And i <= 19 Then
                            ' The counter ticks before any band check, so a slot whose drt starts
                            ' at 0 reads 1 on its first steered frame and takes the band's start
                            ' angle at once. Parking further down leaves drt as it is, so a slot
                            ' made active again resumes its old count unless something else clears
                            ' it.
                            ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) += 1
                            ' The band tests are separate Ifs, not ElseIf, so every band is
                            ' checked for every j. Some upper bounds are other constants, and they
                            ' decide whether neighbouring bands overlap or leave gaps: a j in two
                            ' bands gets both turns each frame and the later start angle on frames
                            ' 1 to 3, while a j in no band never reaches the reset at 301, so its
                            ' drt keeps rising.
                            If j >= 0 And j <= 19 Then
                                ' Frames 1 to 3 hold the start angle, frames 4 to 13 turn 3
                                ' degrees each, and frames 14 to 300 turn 1.3 each; for this band
                                ' that is 90 + 30 = 120 degrees at frame 13 and 120 + 287 × 1.3 =
                                ' 493.1 degrees at frame 300.
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = Math.PI / 2
                                ' Angles are held in radians: 3 × π / 180 is about 0.0524 per
                                ' frame here, and 1.3 × π / 180 on the next line is about 0.0227.
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 3 * Math.PI / 180
                                ' At drt = 301 none of the three range checks match, so that frame
                                ' adds no turn and the bullet moves on its frame-300 heading
                                ' before the counter is cleared.
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1.3 * Math.PI / 180
                                ' Resetting to 0 makes next frame's increment give 1, so the
                                ' bullet snaps back to its start angle and the pattern repeats
                                ' every 301 frames.
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' Same schedule as j 0 to 19 but starting 8 degrees further round: 98
                            ' + 30 = 128 degrees at frame 13 and 128 + 373.1 = 501.1 degrees at
                            ' frame 300.
                            If j >= 20 And j <= 39 Then
                                ' Assigning rather than adding on frames 1 to 3 holds the heading
                                ' fixed for those frames and discards whatever angle the previous
                                ' cycle left, so each cycle starts from the same value.
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 98 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1.3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' The top of this band is ch_Teki1_1_C_V3_Val0_0_0_MAX, not a literal,
                            ' so its reach depends on that constant; the start angle is 106
                            ' degrees, giving 136 at frame 13 and 509.1 at frame 300.
                            If j >= 40 And j <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 106 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1.3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' Start angle 114 degrees: 144 at frame 13 and 144 + 373.1 = 517.1 at
                            ' frame 300.
                            If j >= 60 And j <= 79 Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 114 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1.3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' The upper bound again comes from another constant,
                            ' ch_Teki1_1_C_V5_Val0_0_0_MAX; the start angle is 122 degrees, 152 at
                            ' frame 13.
                            If j >= 80 And j <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 122 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1.3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' The upper bound is ch_Teki1_1_CLR_V6_Val0_0_0_MAX; if it exceeds
                            ' 119, slots from 120 on also match the next band, and both blocks
                            ' then adjust the same dr each frame.
                            If j >= 100 And j <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                                ' The bands for j 100 to 199 turn the other way, starting at 90,
                                ' 82, 74, 66 and 58 degrees, mirroring the 90 to 122 start angles
                                ' of j 0 to 99.
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = Math.PI / 2
                                ' Subtracting turns these bullets the opposite way to the j 0 to
                                ' 99 bands: 90 − 30 = 60 degrees at frame 13.
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 3 * Math.PI / 180
                                ' No wrap into 0 to 2π is done; dr can reach 60 − 373.1 = −313.1
                                ' degrees by frame 300, which Math.Cos and Math.Sin accept because
                                ' they are periodic.
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1.3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' The bound comes from ch_Jiki1_1_Shot1_1_MAX; start 82 degrees, down
                            ' to 52 at frame 13 and 52 − 373.1 = −321.1 at frame 300.
                            If j >= 120 And j <= ch_Jiki1_1_Shot1_1_MAX Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 82 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1.3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' Start angle 74 degrees: 44 at frame 13 and −329.1 at frame 300.
                            If j >= 140 And j <= 159 Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 74 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1.3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' Start angle 66 degrees: 36 at frame 13 and −337.1 at frame 300.
                            If j >= 160 And j <= 179 Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 66 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1.3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' The last band closes at the outer loop's own bound, so every j from
                            ' 180 to the end of the group is steered; start 58 degrees, 28 at
                            ' frame 13 and −345.1 at frame 300.
                            If j >= 180 And j <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 58 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1.3 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                        ' Group 56 fans out from 110 degrees for j 0 to 99 and from 70 degrees for
                        ' j 100 to 199, with the same rate in both phases; for j 0 to 19 the
                        ' heading falls to 110 − 297 × 0.5 = −38.5 degrees by frame 300.
                        If i = 8 * 7 Then
                            ' Group 56 keeps its own counter on the same 301-frame cycle as groups
                            ' 5 to 9 and 15 to 19.
                            ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) += 1
                            ' Only i = 56 enters this block, and 56 lies outside 5 to 9 and 15 to
                            ' 19, so the two steering blocks never both run for one slot and drt
                            ' ticks once per frame. From frame 4 on the turn is steady over 297
                            ' frames.
                            If j >= 0 And j <= 19 Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 110 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 0.5 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 0.5 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' 1 degree per frame: 110 − 297 = −187 degrees at frame 300.
                            If j >= 20 And j <= 39 Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 110 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' The bound comes from ch_Teki1_1_C_V3_Val0_0_0_MAX, as in the band
                            ' set above; 1.5 degrees per frame gives 110 − 445.5 = −335.5 at frame
                            ' 300.
                            If j >= 40 And j <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 110 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1.5 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 1.5 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' 2 degrees per frame: 110 − 594 = −484 degrees at frame 300.
                            If j >= 60 And j <= 79 Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 110 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 2 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 2 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' 2.4 degrees per frame gives −602.8 at frame 300. Rates rise with the
                            ' slot band, so the fan spreads: at frame 13, j 0 to 19 sits at 105
                            ' degrees and j 80 to 99 at 110 − 24 = 86.
                            If j >= 80 And j <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 110 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 2.4 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) -= 2.4 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' From 70 degrees the turn goes the other way at 0.4 per frame: 70 +
                            ' 118.8 = 188.8 degrees at frame 300.
                            If j >= 100 And j <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 70 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 0.4 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 0.4 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' 1 degree per frame: 70 + 297 = 367 degrees at frame 300.
                            If j >= 120 And j <= ch_Jiki1_1_Shot1_1_MAX Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 70 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' 1.5 degrees per frame: 70 + 445.5 = 515.5 degrees at frame 300.
                            If j >= 140 And j <= 159 Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 70 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1.5 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 1.5 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' 2 degrees per frame: 70 + 594 = 664 degrees at frame 300.
                            If j >= 160 And j <= 179 Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 70 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 2 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 2 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                            ' This band ends at the outer loop's bound, like the last band above;
                            ' 2.4 degrees per frame gives 70 + 712.8 = 782.8 at frame 300.
                            If j >= 180 And j <= ch_Teki1_1_CLR_V10_Val0_0_0_MAX Then
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 3 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) = 70 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 13 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 2.4 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 14 And ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) <= 300 Then ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j) += 2.4 * Math.PI / 180
                                If ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) >= 301 Then ch_Teki1_1_CLR_V10_Val0_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If
                    ' dx and dy are separate Integer speeds, so unequal values stretch the arc;
                    ' Math.Cos(Math.PI / 2) is about 6e-17, not 0, so a bullet heading at 90
                    ' degrees drifts only negligibly in x.
                    ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) += ch_Teki1_1_CLR_V10_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j))
                    ' At a 90-degree heading Sin is 1, so y grows by the full dy each frame.
                    ' Steering changes only dr, so dx and dy stay the per-axis scales and only the
                    ' split between the axes shifts; the new position is what the bounds test
                    ' below checks.
                    ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) += ch_Teki1_1_CLR_V10_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_CLR_V10_Val0_0_0_dr(i, j))
                    ' The margin is 60 on every side; the x window is shifted by WG while the y
                    ' window starts at 0.
                    If ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) <= -60 + WG Or ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) >= B270 + WG + 60 _
                    Or ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) >= B480 + 60 Then
                        ' Parking happens before the hit test below, so that test sees this
                        ' far-off position this frame instead of the exit point.
                        ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) = B270 + 2550 'MoveYes
                        ' / is floating division here; with B480 = 480 the bullet rests at y =
                        ' 235.
                        ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) = (B480 - 10) / 2
                        ' With dx and dy zeroed, a slot made active again without fresh speeds
                        ' would stay put at the parking spot.
                        ch_Teki1_1_CLR_V10_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_CLR_V10_Val0_0_0_dy(i, j) = 0
                        ' Once 0, the bullet is skipped entirely until something sets active back
                        ' to 1.
                        ch_Teki1_1_CLR_V10_Val0_0_0_active(i, j) = 0 'BonBonNo
                    End If
                    ' A bullet at x ≤ 0 never registers a hit, even if it lies inside the player
                    ' box.
                    If ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) > 0 Then
                        ' The test runs while the player is active even if already hit, and while
                        ' not yet hit even if inactive.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The box is offset from the player position: with Px = 100 and Py =
                            ' 200, a hit needs x from 120 to 150 and y from 230 to 270, edges
                            ' included.
                            If ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_CLR_V10_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                ' The nested Ifs act as one four-sided test. The flag is only ever
                                ' set to 1 here, never cleared, so several bullets hitting in one
                                ' frame still leave it at 1.
                                If ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_CLR_V10_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ' The bullet stays active after a hit and can set the flag
                                    ' again on later frames.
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
