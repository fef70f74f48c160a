' Moves, hit-tests and draws objects held in the ch_Teki1_1_C_V2_Val00_0_0 arrays, where each slot
' (i, j) in a 65-by-40 range has its own position, speed, heading in radians, frame counter and
' active flag. MoveTeki1_1_C_V2_Val00_0_0 advances every active slot, and m_Back_No decides which
' rows steer and how. It parks slots that leave the play area and sets ch_Jiki1_1_BonBon on
' contact. DrawTeki1_1_C_V2_Val00_0_0 reads the same x, y, dr and active values to draw rotated
' sprites for the rows that m_Back_No selects. InitTeki1_1_C_V2_Val0_0_0 clears the
' ch_Teki1_1_C_V2_Val0_0_0 arrays to the same parked, inactive values the move step assigns.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '次のコードは、Designer で必要です。

    Public Sub MoveTeki1_1_C_V2_Val00_0_0()
        Dim i As Integer
        Dim j As Integer

        ' The loops cover rows 0 to 64 and columns 0 to 39. Only rows 56 and 39–47 steer below;
        ' every other active row keeps its current heading and flies straight.
        For i = 0 To 20 * 3 + 4
            For j = 0 To 19 + 20
                ' Inactive slots are neither moved nor hit-tested.
                If (ch_Teki1_1_C_V2_Val00_0_0_active(i, j) = 1) Then
                    If (m_Back_No = 2) Then
                        ' With m_Back_No = 2, only row 56 steers. drt counts calls since the
                        ' pattern started: call 1 sets the launch heading, calls 2–13 turn
                        ' sharply, calls 14–300 turn gently, and at 301 drt goes back to 0 so the
                        ' next call relaunches.
                        If (i = 20 * 2 + 16) Then
                            ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) + 1
                            ' Columns 0–19 start at 140° and lose 4° a call for 12 calls, which
                            ' reaches 92°. They then lose 0.6° a call for 287 calls, ending near
                            ' -80.2° before the reset.
                            If (0 <= j And j <= 19) Then
                                If (ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = 1) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = 140.0# * Math.PI / 180.0#
                                End If
                                If (2 <= ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) And ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) <= 13) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) - 4.0# * Math.PI / 180.0#
                                End If
                                If (14 <= ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) And ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) - 0.6# * Math.PI / 180.0#
                                End If
                                ' On call 301 no turn is applied. drt becomes 0, so the next
                                ' increment makes it 1 and snaps the heading back to its start
                                ' angle.
                                If (ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = 0
                                End If
                            End If
                            ' Columns 20–39 mirror columns 0–19 about 90°: they start at 40°, rise
                            ' 4° a call to 88°, then rise 0.6° a call to about 260.2°.
                            If (20 <= j And j <= 19 + 20) Then
                                If (ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = 1) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = 40.0# * Math.PI / 180.0#
                                End If
                                If (2 <= ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) And ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) <= 13) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) + 4.0# * Math.PI / 180.0#
                                End If
                                If (14 <= ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) And ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) + 0.6# * Math.PI / 180.0#
                                End If
                                If (ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    ' With m_Back_No = 3, rows 39–47 and row 56 steer, and every one of them
                    ' starts at 90°.
                    If (m_Back_No = 3) Then
                        ' In rows 39–47, columns 0–19 gain 0.8° for 12 calls (90° to 99.6°), then
                        ' lose 0.4° a call for 287 calls, ending near -15.2°. Columns 20–39 mirror
                        ' this and end near 195.2°.
                        If (39 <= i And i <= 47) Then
                            ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) + 1
                            If (0 <= j And j <= 19) Then
                                If (ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = 1) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = 90.0# * Math.PI / 180.0#
                                End If
                                If (2 <= ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) And ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) <= 13) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) + 0.8# * Math.PI / 180.0#
                                End If
                                If (14 <= ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) And ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) - 0.4# * Math.PI / 180.0#
                                End If
                                If (ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = 0
                                End If
                            End If
                            If (20 <= j And j <= 19 + 20) Then
                                If (ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = 1) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = 90.0# * Math.PI / 180.0#
                                End If
                                If (2 <= ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) And ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) <= 13) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) - 0.8# * Math.PI / 180.0#
                                End If
                                If (14 <= ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) And ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) + 0.4# * Math.PI / 180.0#
                                End If
                                If (ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                        ' Row 56 here keeps turning one way: columns 0–19 gain 0.8° on each of
                        ' calls 2 to 300, so 90° grows to about 329.2°. Columns 20–39 turn the
                        ' other way, to about -149.2°.
                        If (i = 20 * 2 + 16) Then
                            ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) + 1
                            If (0 <= j And j <= 19) Then
                                If (ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = 1) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = 90.0# * Math.PI / 180.0#
                                End If
                                If (2 <= ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) And ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) <= 13) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) + 0.8# * Math.PI / 180.0#
                                End If
                                If (14 <= ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) And ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) + 0.8# * Math.PI / 180.0#
                                End If
                                If (ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = 0
                                End If
                            End If
                            If (20 <= j And j <= 19 + 20) Then
                                If (ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = 1) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = 90.0# * Math.PI / 180.0#
                                End If
                                If (2 <= ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) And ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) <= 13) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) - 0.8# * Math.PI / 180.0#
                                End If
                                If (14 <= ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) And ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) <= 300) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) = ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) - 0.8# * Math.PI / 180.0#
                                End If
                                If (ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) >= 301) Then
                                    ch_Teki1_1_C_V2_Val00_0_0_drt(i, j) = 0
                                End If
                            End If
                        End If
                    End If
                    ' The heading is in radians, and dx and dy are converted to Double and scale
                    ' the cosine and sine separately. For example, a slot with dx = 3, dy = 3 and
                    ' dr = 90° moves about 0 in x and 3 in y per call.
                    ch_Teki1_1_C_V2_Val00_0_0_x(i, j) = ch_Teki1_1_C_V2_Val00_0_0_x(i, j) + CDbl(ch_Teki1_1_C_V2_Val00_0_0_dx(i, j)) * Math.Cos(ch_Teki1_1_C_V2_Val00_0_0_dr(i, j))
                    ch_Teki1_1_C_V2_Val00_0_0_y(i, j) = ch_Teki1_1_C_V2_Val00_0_0_y(i, j) + CDbl(ch_Teki1_1_C_V2_Val00_0_0_dy(i, j)) * Math.Sin(ch_Teki1_1_C_V2_Val00_0_0_dr(i, j))

                    ' Slots are retired only once they pass 130 units beyond either horizontal
                    ' edge (shifted by WG) or 60 units beyond the top or bottom.
                    If (ch_Teki1_1_C_V2_Val00_0_0_x(i, j) <= -130 + WG Or ch_Teki1_1_C_V2_Val00_0_0_x(i, j) >= B270 + WG + 130 Or ch_Teki1_1_C_V2_Val00_0_0_y(i, j) <= -60.0# Or ch_Teki1_1_C_V2_Val00_0_0_y(i, j) >= B480 + 60) Then
                        ' A retired slot is parked at B270 + 2550 and (B480 - 10) / 2, with zero
                        ' speed and active cleared. dr and drt keep their last values.
                        ch_Teki1_1_C_V2_Val00_0_0_x(i, j) = B270 + 2550
                        ch_Teki1_1_C_V2_Val00_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_C_V2_Val00_0_0_dx(i, j) = 0
                        ch_Teki1_1_C_V2_Val00_0_0_dy(i, j) = 0
                        ch_Teki1_1_C_V2_Val00_0_0_active(i, j) = 0
                    End If
                    ' The hit test still runs in the same call for a slot that was just parked,
                    ' using its parked coordinates.
                    If (0 < ch_Teki1_1_C_V2_Val00_0_0_x(i, j)) Then
                        ' Because of the Or, the test runs when either ch_Jiki1_1_Active is 1 or
                        ' ch_Jiki1_1_BonBon is still 0.
                        If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                            ' The slot's point is checked against a 30-by-40 box offset from
                            ' ch_Jiki1_1_Px/Py. With Px = 100 and Py = 200, a hit needs x in
                            ' 120–150 and y in 230–270.
                            If (ch_Teki1_1_C_V2_Val00_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V2_Val00_0_0_x(i, j) <= ch_Jiki1_1_Px + 30 + 20) Then
                                If (ch_Teki1_1_C_V2_Val00_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V2_Val00_0_0_y(i, j) <= ch_Jiki1_1_Py + 30 + 40) Then
                                    ' Only the flag is set; the slot stays active and keeps
                                    ' moving.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Draws onto CanvasWork. Only slots with active 1 and bonbon 0 are drawn, and only in the rows
    ''' that steer under the current m_Back_No.
    ''' </summary>
    Public Sub DrawTeki1_1_C_V2_Val00_0_0(ByVal CanvasWork As Bitmap)
        Dim i As Integer
        Dim j As Integer
        Dim grp As Graphics
        Dim mtx As System.Drawing.Drawing2D.Matrix
        ' Background 2 draws only row 56.
        If (m_Back_No = 2) Then
            For i = 56 To 56 + 0
                For j = 0 To 39
                    If (ch_Teki1_1_C_V2_Val00_0_0_active(i, j) = 1) Then
                        If (ch_Teki1_1_C_V2_Val00_0_0_bonbon(i, j) = 0) Then
                            mtx = New Drawing2D.Matrix()
                            ' The rotation is dr in degrees minus 90, rounded by CInt to whole
                            ' degrees and pivoting on the slot position. A slot heading 90° is
                            ' drawn unrotated, and one at 140° is turned 50°.
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val00_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val00_0_0_y(i, j))))
                            ' A new Graphics and Matrix are created and disposed for each sprite,
                            ' so each transform applies to that sprite alone.
                            grp = Graphics.FromImage(CanvasWork)
                            grp.Transform = mtx
                            ' The source and destination rectangles are both 10 by 32, so the
                            ' image's top-left part is copied unscaled. It is placed at (x - 5, y
                            ' - 16), which puts the slot position at its centre.
                            grp.DrawImage(PicSt2_Fbs2_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val00_0_0_x(i, j) - 5), CInt(ch_Teki1_1_C_V2_Val00_0_0_y(i, j) - 8 * 2)), New Size(5 * 2, 8 * 4)), New Rectangle(New Point(0, 0), New Size(5 * 2, 8 * 4)), GraphicsUnit.Pixel)
                            grp.Dispose()
                            mtx.Dispose()
                            ' stf is not advanced in this code; here it is only put back to 0 once
                            ' it equals 10.
                            If (ch_Teki1_1_C_V2_Val00_0_0_stf(i, j) = 5 * 2) Then
                                ch_Teki1_1_C_V2_Val00_0_0_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
        ' Background 3 draws rows 39–47 first and then row 56.
        If (m_Back_No = 3) Then
            For i = 39 To 39 + 8
                For j = 0 To 39
                    If (ch_Teki1_1_C_V2_Val00_0_0_active(i, j) = 1) Then
                        If (ch_Teki1_1_C_V2_Val00_0_0_bonbon(i, j) = 0) Then
                            mtx = New Drawing2D.Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val00_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val00_0_0_y(i, j))))
                            grp = Graphics.FromImage(CanvasWork)
                            grp.Transform = mtx
                            ' Rows 39–42 use an 18-by-52 sprite centred on the slot. 9 / 2 * 2 is
                            ' floating-point 9 and 13 / 2 * 4 is 26, so its top-left is (x - 9, y
                            ' - 26).
                            If (39 <= i And i <= 39 + 3) Then
                                grp.DrawImage(PicSt3_Sfs2_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val00_0_0_x(i, j) - 9 / 2 * 2), CInt(ch_Teki1_1_C_V2_Val00_0_0_y(i, j) - 13 / 2 * 4)), New Size(9 * 2, 13 * 2 * 2)), New Rectangle(New Point(0, 0), New Size(9 * 2, 13 * 2 * 2)), GraphicsUnit.Pixel)
                            End If
                            ' Rows 43–47 use a 14-by-46 sprite, also centred, at (x - 7, y - 23).
                            If (43 <= i And i <= 43 + 4) Then
                                grp.DrawImage(PicSt3_Sfs3_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val00_0_0_x(i, j) - 7), CInt(ch_Teki1_1_C_V2_Val00_0_0_y(i, j) - 23)), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
                            End If
                            grp.Dispose()
                            mtx.Dispose()
                            If (ch_Teki1_1_C_V2_Val00_0_0_stf(i, j) = 5 * 2) Then
                                ch_Teki1_1_C_V2_Val00_0_0_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
            ' Row 56 is drawn last, over rows 39–47 where they overlap, as a 16-by-40 sprite at (x
            ' - 8, y - 20).
            For i = 56 To 56 + 0
                For j = 0 To 39
                    If (ch_Teki1_1_C_V2_Val00_0_0_active(i, j) = 1) Then
                        If (ch_Teki1_1_C_V2_Val00_0_0_bonbon(i, j) = 0) Then
                            mtx = New Drawing2D.Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val00_0_0_dr(i, j) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_C_V2_Val00_0_0_x(i, j)), CInt(ch_Teki1_1_C_V2_Val00_0_0_y(i, j))))
                            grp = Graphics.FromImage(CanvasWork)
                            grp.Transform = mtx
                            grp.DrawImage(PicSt3_Fbs0_12_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V2_Val00_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V2_Val00_0_0_y(i, j) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                            grp.Dispose()
                            mtx.Dispose()
                            If (ch_Teki1_1_C_V2_Val00_0_0_stf(i, j) = 5 * 2) Then
                                ch_Teki1_1_C_V2_Val00_0_0_stf(i, j) = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Resets every slot of the ch_Teki1_1_C_V2_Val0_0_0 arrays over the same 65-by-40 range the
    ''' move loop walks.
    ''' </summary>
    Public Sub InitTeki1_1_C_V2_Val0_0_0()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To 20 * 3 + 4
            For j = 0 To 19 + 20
                ' The parked position is the same one the move step gives to slots leaving the
                ' area: B270 + 2550 across and (B480 - 10) / 2 down.
                ch_Teki1_1_C_V2_Val0_0_0_x(i, j) = B270 + 2550
                ch_Teki1_1_C_V2_Val0_0_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_C_V2_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_dr(i, j) = 0.0#
                ch_Teki1_1_C_V2_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(i, j) = 0
                ' Each slot ends with active at 0 and its heading, counters and speeds all at
                ' zero.
                ch_Teki1_1_C_V2_Val0_0_0_active(i, j) = 0
            Next
            ' The row's cnt entry is cleared once, after all 40 columns of that row.
            ch_Teki1_1_C_V2_Val0_0_0_cnt(i) = 0
        Next
    End Sub

End Class
