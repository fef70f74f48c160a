' Spawns, resets and draws paired sprite objects belonging to enemy groups, each tracked in
' parallel two-dimensional arrays indexed by group (0 to 64) and slot (0 to 39) holding position,
' velocity, angle, counters and flags. InitTeki1_1_BW_V2_Val3_0_0 clears every Val3 slot and each
' group's counter. SetTeki1_1_BW_V2_Val3_0_0 is run once per call for a group and advances that
' group's counter. At fixed counter values it calls PutTeki1_1_BW_V2_Val3_0_0 through SetPtn4,
' which activates a left and a right slot placed relative to the group's Px/Py.
' DrawTeki1_1_BW_V2_Val2_0_0 renders the active entries of the Val2 arrays onto a bitmap, rotating
' each about its own position. m_Back_No decides which groups and sprite images each method
' handles.
Imports System.Threading 'Sleepを使用するのに必要

Imports Microsoft.VisualBasic.ApplicationServices

Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Imports System.Runtime.Serialization.Formatters.Binary



Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renders every Val2 entry that has active = 1 and bonbon = 0 onto CanvasWork, using the group
    ''' range and sprite image chosen by m_Back_No. Each entry gets its own Graphics object and
    ''' rotation matrix, and both are disposed before the next entry. Values of m_Back_No outside 1
    ''' to 4 draw nothing.
    ''' </summary>
    Public Sub DrawTeki1_1_BW_V2_Val2_0_0(CanvasWork As Bitmap)

        Dim g1 As Drawing2D.Matrix
        Dim g00 As Graphics
        Dim i As Integer
        Dim k As Integer


        ' For background 1 only group 56 is scanned. Its 40 slots cover both the left slots (0 to
        ' 19) and the right slots (20 to 39).
        If (m_Back_No = 1) Then

            For i = 56 To 56

                For k = 0 To 39

                    ' An entry is drawn only while it is active and bonbon is still 0. Entries
                    ' with any other bonbon value are left for other code to handle.
                    If (ch_Teki1_1_BW_V2_Val2_0_0_active(i, k) = 1) Then
                        If (ch_Teki1_1_BW_V2_Val2_0_0_bonbon(i, k) = 0) Then

                            g1 = New Drawing2D.Matrix
                            ' dr is stored in radians, and RotateAt takes degrees, so the angle is
                            ' dr in degrees minus 90, rounded by CInt. For example, dr = 3π/2
                            ' gives 270 - 90 = 180 degrees. Rotation is about the entry's own (x,
                            ' y), so the sprite turns in place.
                            g1.RotateAt(CInt(-180 + 90 + ch_Teki1_1_BW_V2_Val2_0_0_dr(i, k) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(i, k), ch_Teki1_1_BW_V2_Val2_0_0_y(i, k)))
                            ' The transform must be set before DrawImage, because it applies only
                            ' to drawing done through this Graphics object.
                            g00 = Graphics.FromImage(CanvasWork)
                            g00.Transform = g1
                            ' The destination rectangle is offset by half the sprite size, 16 and
                            ' 21, so the 32x42 image is centred on (x, y). The source rectangle is
                            ' the same size, so the image is copied without scaling.
                            g00.DrawImage(PicSt1_Fbs0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(i, k) - 16, ch_Teki1_1_BW_V2_Val2_0_0_y(i, k) - 21), New Size(32, 42)), New Rectangle(New Point(0, 0), New Size(32, 42)), GraphicsUnit.Pixel)
                            g00.Dispose()
                            g1.Dispose()

                            ' A stf value of 10 is cleared back to 0 once the entry has been drawn
                            ' for this call. Other stf values are left unchanged.
                            If (ch_Teki1_1_BW_V2_Val2_0_0_stf(i, k) = 10) Then

                                ch_Teki1_1_BW_V2_Val2_0_0_stf(i, k) = 0

                            End If

                        End If

                    End If

                Next

            Next

        End If

        ' For background 2, groups 36 to 47 are drawn first and groups 55 and 56 after them. The
        ' later groups are therefore painted on top where the two sets overlap.
        If (m_Back_No = 2) Then

            For i = 36 To 47

                For k = 0 To 39

                    If (ch_Teki1_1_BW_V2_Val2_0_0_active(i, k) = 1) Then
                        If (ch_Teki1_1_BW_V2_Val2_0_0_bonbon(i, k) = 0) Then

                            g1 = New Drawing2D.Matrix
                            g1.RotateAt(CInt(-180 + 90 + ch_Teki1_1_BW_V2_Val2_0_0_dr(i, k) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(i, k), ch_Teki1_1_BW_V2_Val2_0_0_y(i, k)))
                            g00 = Graphics.FromImage(CanvasWork)
                            g00.Transform = g1

                            ' Within 36 to 47 the group number picks the sprite: 36 to 38 use a
                            ' 16x48 image, 39 to 42 a 24x44 image, and 43 to 47 a 16x54 image.
                            ' Each image is centred on (x, y) by half its width and height.
                            If (i >= 36 And i <= 38) Then

                                g00.DrawImage(PicSt2_Sfs1_5_Val02.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(i, k) - 8, ch_Teki1_1_BW_V2_Val2_0_0_y(i, k) - 24), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)

                            End If

                            If (i >= 39 And i <= 42) Then

                                g00.DrawImage(PicSt2_Sfs2_5_Val02.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(i, k) - 12, ch_Teki1_1_BW_V2_Val2_0_0_y(i, k) - 22), New Size(24, 44)), New Rectangle(New Point(0, 0), New Size(24, 44)), GraphicsUnit.Pixel)

                            End If

                            If (i >= 43 And i <= 47) Then

                                g00.DrawImage(PicSt2_Sfs3_9_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(i, k) - 8, ch_Teki1_1_BW_V2_Val2_0_0_y(i, k) - 27), New Size(16, 54)), New Rectangle(New Point(0, 0), New Size(16, 54)), GraphicsUnit.Pixel)

                            End If
                            g00.Dispose()
                            g1.Dispose()

                            If (ch_Teki1_1_BW_V2_Val2_0_0_stf(i, k) = 10) Then

                                ch_Teki1_1_BW_V2_Val2_0_0_stf(i, k) = 0

                            End If

                        End If

                    End If

                Next

            Next

            ' The second pass covers only groups 55 and 56, each with its own image.
            For i = 55 To 56

                For k = 0 To 39

                    If (ch_Teki1_1_BW_V2_Val2_0_0_active(i, k) = 1) Then
                        If (ch_Teki1_1_BW_V2_Val2_0_0_bonbon(i, k) = 0) Then

                            g1 = New Drawing2D.Matrix
                            g1.RotateAt(CInt(-180 + 90 + ch_Teki1_1_BW_V2_Val2_0_0_dr(i, k) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(i, k), ch_Teki1_1_BW_V2_Val2_0_0_y(i, k)))
                            g00 = Graphics.FromImage(CanvasWork)
                            g00.Transform = g1

                            ' Group 55 draws a 16x44 image offset by (8, 22). Group 56 draws a
                            ' 14x42 image offset by (7, 21). Both are centred on the entry's
                            ' position.
                            If (i = 55) Then

                                g00.DrawImage(PicSt2_Mbs0_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(i, k) - 8, ch_Teki1_1_BW_V2_Val2_0_0_y(i, k) - 22), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)

                            End If

                            If (i = 56) Then

                                g00.DrawImage(PicSt2_Fbs2_6_Val02.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(i, k) - 7, ch_Teki1_1_BW_V2_Val2_0_0_y(i, k) - 21), New Size(14, 42)), New Rectangle(New Point(0, 0), New Size(14, 42)), GraphicsUnit.Pixel)

                            End If
                            g00.Dispose()
                            g1.Dispose()

                            If (ch_Teki1_1_BW_V2_Val2_0_0_stf(i, k) = 10) Then

                                ch_Teki1_1_BW_V2_Val2_0_0_stf(i, k) = 0

                            End If

                        End If

                    End If

                Next

            Next

        End If

        ' Background 3 again handles only group 56, with a 16x50 image centred by (8, 25).
        If (m_Back_No = 3) Then

            For i = 56 To 56

                For k = 0 To 39

                    If (ch_Teki1_1_BW_V2_Val2_0_0_active(i, k) = 1) Then
                        If (ch_Teki1_1_BW_V2_Val2_0_0_bonbon(i, k) = 0) Then

                            g1 = New Drawing2D.Matrix
                            g1.RotateAt(CInt(-180 + 90 + ch_Teki1_1_BW_V2_Val2_0_0_dr(i, k) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(i, k), ch_Teki1_1_BW_V2_Val2_0_0_y(i, k)))
                            g00 = Graphics.FromImage(CanvasWork)
                            g00.Transform = g1

                            g00.DrawImage(PicSt3_Fbs0_14_Val01.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(i, k) - 8, ch_Teki1_1_BW_V2_Val2_0_0_y(i, k) - 25), New Size(16, 50)), New Rectangle(New Point(0, 0), New Size(16, 50)), GraphicsUnit.Pixel)
                            g00.Dispose()
                            g1.Dispose()

                            If (ch_Teki1_1_BW_V2_Val2_0_0_stf(i, k) = 10) Then

                                ch_Teki1_1_BW_V2_Val2_0_0_stf(i, k) = 0

                            End If

                        End If

                    End If

                Next

            Next

        End If

        ' Background 4 handles only group 56, with a 16x48 image centred by (8, 24).
        If (m_Back_No = 4) Then

            For i = 56 To 56

                For k = 0 To 39

                    If (ch_Teki1_1_BW_V2_Val2_0_0_active(i, k) = 1) Then
                        If (ch_Teki1_1_BW_V2_Val2_0_0_bonbon(i, k) = 0) Then

                            g1 = New Drawing2D.Matrix
                            g1.RotateAt(CInt(-180 + 90 + ch_Teki1_1_BW_V2_Val2_0_0_dr(i, k) * 180 / Math.PI), New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(i, k), ch_Teki1_1_BW_V2_Val2_0_0_y(i, k)))
                            g00 = Graphics.FromImage(CanvasWork)
                            g00.Transform = g1

                            g00.DrawImage(PicSt4_Fbs0_6_Val02.Image, New Rectangle(New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(i, k) - 8, ch_Teki1_1_BW_V2_Val2_0_0_y(i, k) - 24), New Size(16, 48)), New Rectangle(New Point(0, 0), New Size(16, 48)), GraphicsUnit.Pixel)
                            g00.Dispose()
                            g1.Dispose()

                            If (ch_Teki1_1_BW_V2_Val2_0_0_stf(i, k) = 10) Then

                                ch_Teki1_1_BW_V2_Val2_0_0_stf(i, k) = 0

                            End If

                        End If

                    End If

                Next

            Next

        End If
    End Sub


    ''' <summary>
    ''' Resets all 65 x 40 Val3 slots to inactive, with zero motion and flags. Each slot is parked
    ''' at a fixed spot derived from B270 and B480. The per-group spawn counter is also zeroed, so
    ''' the next SetTeki1_1_BW_V2_Val3_0_0 call starts a new cycle.
    ''' </summary>
    Sub InitTeki1_1_BW_V2_Val3_0_0()

        Dim i As Integer
        Dim k As Integer

        For i = 0 To 64

            For k = 0 To 39

                ' Inactive slots keep this parked position until PutTeki1_1_BW_V2_Val3_0_0
                ' overwrites it.
                ch_Teki1_1_BW_V2_Val3_0_0_x(i, k) = (B270 + 2550)
                ch_Teki1_1_BW_V2_Val3_0_0_y(i, k) = (B480 - 10) / 2
                ch_Teki1_1_BW_V2_Val3_0_0_dx(i, k) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_dy(i, k) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_dr(i, k) = 0.0
                ch_Teki1_1_BW_V2_Val3_0_0_drt(i, k) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_acnt(i, k) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_stf(i, k) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_bonbon(i, k) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_bonbon_cnt(i, k) = 0
                ch_Teki1_1_BW_V2_Val3_0_0_active(i, k) = 0

            Next

            ' cnt is one value per group rather than per slot, and it drives the spawn timing in
            ' SetTeki1_1_BW_V2_Val3_0_0.
            ch_Teki1_1_BW_V2_Val3_0_0_cnt(i) = 0

        Next

    End Sub

    ''' <summary>
    ''' Activates slot (Kazu0, Kazu1) if it is not already active. The slot's start position comes
    ''' from the group's Px/Py plus group-specific offsets and Rt1 terms. Slots 0 to 19 are placed
    ''' on the left side of the group and slots 20 to 39 on the right, with the offsets mirrored.
    ''' Every activated slot gets dx = dy = 15 and an angle of 3π/2.
    ''' </summary>
    Sub PutTeki1_1_BW_V2_Val3_0_0(Kazu0 As Integer, Kazu1 As Integer)

        ' An active slot is never respawned or repositioned. A call for a slot that is still
        ' active does nothing at all.
        If (ch_Teki1_1_BW_V2_Val3_0_0_active(Kazu0, Kazu1) = 0) Then

            If (m_Back_No = 1) Then
                If (Kazu0 = 56) Then

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then

                        ' The left and right formulas mirror each other around Px + 15. With all
                        ' Rt1 terms at 0, the left x is Px - 20 and the right x is Px + 50. The
                        ' constants reduce to y = Py - 60 for both sides.
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 3.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.8 * ch_Teki1_1_Rt1_4(Kazu0) - 0.8 * ch_Teki1_1_Rt1_5(Kazu0) - 2.2 * ch_Teki1_1_Rt1_6(Kazu0) - 10 * ch_Teki1_1_Rt1_7(Kazu0) + 35
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 5 + 32 - 15

                    End If

                    If (Kazu1 >= 20 And Kazu1 <= 39) Then

                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 3.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.8 * ch_Teki1_1_Rt1_4(Kazu0) + 0.8 * ch_Teki1_1_Rt1_5(Kazu0) + 2.2 * ch_Teki1_1_Rt1_6(Kazu0) + 10 * ch_Teki1_1_Rt1_7(Kazu0) + 35
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 26 - 20 - 31 + 5 + 32 - 15

                    End If

                    ' Both checks cover the full slot range 0 to 39, so every slot in the group
                    ' gets the same speed and angle whichever side it is on.
                    If (Kazu1 >= 0 And Kazu1 <= 39) Then

                        ch_Teki1_1_BW_V2_Val3_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val3_0_0_dy(Kazu0, Kazu1) = 15

                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 39) Then

                        ' 270 * 2π / 360 = 3π/2 radians. Under DrawTeki1_1_BW_V2_Val2_0_0's angle
                        ' formula this value becomes a 180-degree rotation.
                        ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) = 270 * 2 * Math.PI / 360

                    End If

                End If
            End If

            If (m_Back_No = 2) Then
                ' Background 2 uses four separate group ranges. Each has its own horizontal spread
                ' and height relative to Px/Py.
                If (Kazu0 >= 36 And Kazu0 <= 38) Then

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then

                        ' This reduces to left x = Px - 10 and right x = Px + 40, each pushed
                        ' further outward by 1.2 * Rt1_2 + 3.7 * Rt1_3. y is Py - 55.
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 10 - 25) - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 25
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25

                    End If

                    If (Kazu1 >= 20 And Kazu1 <= 39) Then

                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 10 + 25) + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 25
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25

                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 39) Then

                        ch_Teki1_1_BW_V2_Val3_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val3_0_0_dy(Kazu0, Kazu1) = 15

                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 39) Then

                        ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) = 270 * 2 * Math.PI / 360

                    End If

                End If

                If (Kazu0 >= 39 And Kazu0 <= 42) Then

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then

                        ' For groups 39 to 42 the constants give left x = Px - 113 and right x =
                        ' Px + 143, before the Rt1 terms push each further outward. y is Py - 19.
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 83 - 98) - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 98 - 30
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 26 + 10

                    End If

                    If (Kazu1 >= 20 And Kazu1 <= 39) Then

                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 83 + 98) + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 98 + 30
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 + 26 + 10

                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 39) Then

                        ch_Teki1_1_BW_V2_Val3_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val3_0_0_dy(Kazu0, Kazu1) = 15

                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 39) Then

                        ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) = 270 * 2 * Math.PI / 360

                    End If

                End If

                If (Kazu0 >= 48 And Kazu0 <= 52) Then

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then

                        ' For groups 48 to 52 the constants give left x = Px - 112 and right x =
                        ' Px + 146, before the Rt1 terms. Here Rt1_3 has weight 1 instead of 3.7.
                        ' y is Py - 204.
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 35 - 50) - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - ch_Teki1_1_Rt1_3(Kazu0) + 25 - 52
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 - 43 - 81 - 25

                    End If

                    If (Kazu1 >= 20 And Kazu1 <= 39) Then

                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 35 + 50) + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + ch_Teki1_1_Rt1_3(Kazu0) + 25 + 40 + 66
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 20 - 25 - 43 - 81 - 25

                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 39) Then

                        ch_Teki1_1_BW_V2_Val3_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val3_0_0_dy(Kazu0, Kazu1) = 15

                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 39) Then

                        ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) = 270 * 2 * Math.PI / 360

                    End If

                End If

                If (Kazu0 = 56) Then

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then

                        ' For group 56 the left x is Px - 10 + 4.6 * Rt1_10, so the Rt1_10 term
                        ' moves the point in the same direction on both sides.
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 10) + 4.6 * ch_Teki1_1_Rt1_10(Kazu0)
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 60 - 48 - 192 - 10

                    End If

                    If (Kazu1 >= 20 And Kazu1 <= 39) Then

                        ' The right x is Px + 40 + 4.6 * Rt1_10, the pod's right edge. Both
                        ' sides add the same Rt1_10 term, so this pair shifts together rather than
                        ' spreading apart. y for both sides is Py - 325.
                        ch_Teki1_1_BW_V2_Val3_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 10) + 4.6 * ch_Teki1_1_Rt1_10(Kazu0) + 50
                        ch_Teki1_1_BW_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 60 - 48 - 192 - 10

                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 39) Then

                        ch_Teki1_1_BW_V2_Val3_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_BW_V2_Val3_0_0_dy(Kazu0, Kazu1) = 15

                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 39) Then

                        ch_Teki1_1_BW_V2_Val3_0_0_dr(Kazu0, Kazu1) = 270 * 2 * Math.PI / 360

                    End If

                End If
            End If

            ' These resets run for every newly activated slot, even when no branch above matched
            ' m_Back_No and Kazu0. In that case the slot keeps whatever x, y, dx, dy and dr it
            ' already held.
            ch_Teki1_1_BW_V2_Val3_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val3_0_0_acnt(Kazu0, Kazu1) = 0

            ' Every new slot starts with stf = 1. The drawing routine only clears a stf value of
            ' 10.
            ch_Teki1_1_BW_V2_Val3_0_0_stf(Kazu0, Kazu1) = 1

            ch_Teki1_1_BW_V2_Val3_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val3_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' active is set last, after all the slot's other fields are filled in.
            ch_Teki1_1_BW_V2_Val3_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Places a single slot i when the group counter reaches 5 * i. For example, slot 3 is placed
    ''' at count 15.
    ''' </summary>
    Sub SetPtn1Teki1_1_BW_V2_Val3_0_0(Kazu0 As Integer, i As Integer)

        If (ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) = 5 * i) Then

            PutTeki1_1_BW_V2_Val3_0_0(Kazu0, i)

        End If

    End Sub


    ''' <summary>
    ''' Places the mirrored pair i and 20 + i when the group counter equals 4 * i. For example,
    ''' count 12 places slots 3 and 23.
    ''' </summary>
    Sub SetPtn4Teki1_1_BW_V2_Val3_0_0(Kazu0 As Integer, i As Integer)

        If (ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) = 4 * i) Then

            PutTeki1_1_BW_V2_Val3_0_0(Kazu0, i)
            PutTeki1_1_BW_V2_Val3_0_0(Kazu0, 20 + i)

        End If

    End Sub


    ''' <summary>
    ''' Advances the group's counter by one and, for groups handled on the current background, tries
    ''' every pair 0 to 19 against it. At most one pair matches any given count. Groups not listed
    ''' for the current m_Back_No still have their counter incremented but never spawn, and their
    ''' counter is never reset here.
    ''' </summary>
    Sub SetTeki1_1_BW_V2_Val3_0_0(Kazu0 As Integer)

        Dim i As Integer


        ' The increment happens before the checks, so the counter is at least 1 when compared. The
        ' first pair placed in a cycle is i = 1 at count 4, and the last is i = 19 at count 76.
        ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) += 1

        If (m_Back_No = 1) Then
            If (Kazu0 = 56) Then

                For i = 0 To 19

                    SetPtn4Teki1_1_BW_V2_Val3_0_0(Kazu0, i)

                Next

                ' 3 + 36 + 37 = 76, the same count at which pair 19 is placed. That pair fires
                ' first in the loop above, then the counter wraps to 0, giving a cycle of 76
                ' calls.
                If (ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) >= (3 + 36 + 37)) Then

                    ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) = 0

                End If

            End If
        End If

        If (m_Back_No = 2) Then
            ' The same four group ranges set up in PutTeki1_1_BW_V2_Val3_0_0 for background 2
            ' spawn here, using the same 4-count spacing and 76-count wrap.
            If ((Kazu0 >= 36 And Kazu0 <= 38) Or (Kazu0 >= 39 And Kazu0 <= 42) Or (Kazu0 >= 48 And Kazu0 <= 52) Or (Kazu0 = 56)) Then

                For i = 0 To 19

                    SetPtn4Teki1_1_BW_V2_Val3_0_0(Kazu0, i)

                Next

                If (ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) >= (3 + 36 + 37)) Then

                    ch_Teki1_1_BW_V2_Val3_0_0_cnt(Kazu0) = 0

                End If

            End If
        End If

    End Sub

End Class
