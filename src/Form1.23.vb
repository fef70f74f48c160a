' Runs a pool of projectiles stored as 65 source rows of 20 slots each, held in parallel arrays
' shared across the form. InitTeki parks every slot and clears its counters. SetTeki, called per
' source row, advances that row's counter and asks PutTeki to launch a slot on a fixed cadence.
' PutTeki places the projectile at a point set from the source's position and angle. MoveTeki
' advances, retires and hit-tests active slots, and DrawTeki paints them rotated onto a bitmap.
' Only m_Back_No values 3 and 4 launch or draw anything, and the _2 array set is only reset here.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets all 65 rows by 20 slots to the parked, inactive state and zeroes each row's launch
    ''' counter; it must run before SetTeki or MoveTeki rely on the arrays.
    ''' </summary>
    Public Sub InitTeki1_1_C_V1_Val0_0_1()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To 64
            For j = 0 To 19
                ' This parked position matches the one MoveTeki writes when it retires a
                ' projectile, so a reset slot and a retired slot look the same.
                ch_Teki1_1_C_V1_Val0_0_1_x(i, j) = B270 + 2550
                ch_Teki1_1_C_V1_Val0_0_1_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_C_V1_Val0_0_1_dx(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_1_dy(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_1_dr(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_1_drt(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_1_acnt(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_1_stf(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_1_bonbon(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_1_bonbon_cnt(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_1_active(i, j) = 0
            Next j
            ch_Teki1_1_C_V1_Val0_0_1_cnt(i) = 0
        Next i
    End Sub

    ''' <summary>
    ''' Launches slot Kazu1 of source row Kazu0; both indexes must be inside 0..64 and 0..19, or the
    ''' first array access throws.
    ''' </summary>
    Public Sub PutTeki1_1_C_V1_Val0_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' An active slot is left alone, so a launch request for a projectile still in flight is
        ' dropped rather than restarting it.
        If ch_Teki1_1_C_V1_Val0_0_1_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 3 Then
                ' VB's And binds tighter than Or, so this test reduces to rows 0 through 19.
                If Kazu0 >= 0 And Kazu0 <= 9 Or Kazu0 >= 10 And Kazu0 <= 19 Then
                    ' The spawn point is the source position shifted by fixed offsets and a term
                    ' scaled by Rt1_2, then 72 units along the heading PI/2 + Mr1_2 degrees. With
                    ' Mr1_2 = 0, cos is 0 and sin is 1, so x gets no radial part and y gets +72.
                    ch_Teki1_1_C_V1_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(Kazu0) - 20 + 20 + 72 * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_2(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 + 30 - 12 + 40 + 20 + 72 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_2(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_1_dx(Kazu0, Kazu1) = 9
                        ch_Teki1_1_C_V1_Val0_0_1_dy(Kazu0, Kazu1) = 9
                    End If
                    ' The heading stored in dr, in radians, is the same angle used to offset the
                    ' spawn point, so the projectile flies outward along that line.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V1_Val0_0_1_dr(Kazu0, Kazu1) = Math.PI / 2 + ch_Teki1_1_Mr1_2(Kazu0) * Math.PI / 180
                End If
                ' Rows 39-42 use a 74-unit offset and speed 10; rows 43-47 and row 56 below use
                ' longer offsets of 89 and 112 with speed 11.
                If Kazu0 >= 39 And Kazu0 <= 42 Then
                    ch_Teki1_1_C_V1_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.8 * ch_Teki1_1_Rt1_3(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0) + 35 + 25 + 74 * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_2(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 - 24 + 26 + 25 + 74 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_2(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_1_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V1_Val0_0_1_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V1_Val0_0_1_dr(Kazu0, Kazu1) = Math.PI / 2 + ch_Teki1_1_Mr1_2(Kazu0) * Math.PI / 180
                End If
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    ch_Teki1_1_C_V1_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.8 * ch_Teki1_1_Rt1_3(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0) + 30 + 30 + 89 * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_2(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 - 24 + 26 + 30 + 89 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_2(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_1_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V1_Val0_0_1_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V1_Val0_0_1_dr(Kazu0, Kazu1) = Math.PI / 2 + ch_Teki1_1_Mr1_2(Kazu0) * Math.PI / 180
                End If
                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 4.8 * ch_Teki1_1_Rt1_3(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0) + 30 + 30 + 112 * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_2(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 38 - 32 - 24 + 26 + 30 + 112 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_2(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_1_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V1_Val0_0_1_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V1_Val0_0_1_dr(Kazu0, Kazu1) = Math.PI / 2 + ch_Teki1_1_Mr1_2(Kazu0) * Math.PI / 180
                End If
            End If
            If m_Back_No = 4 Then
                If Kazu0 = 56 Then
                    ch_Teki1_1_C_V1_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 4.1 * ch_Teki1_1_Rt1_3(Kazu0) - 3 * ch_Teki1_1_Rt1_4(Kazu0) - 8.4 * ch_Teki1_1_Rt1_5(Kazu0) + 15 + 15 + 200 * Math.Cos(Math.PI / 2 - 2 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_C_V1_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 111 - 61 + 57 - 33 - 58 + 71 + 179 + 200 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_2(Kazu0) * Math.PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_V1_Val0_0_1_dx(Kazu0, Kazu1) = 11
                        ch_Teki1_1_C_V1_Val0_0_1_dy(Kazu0, Kazu1) = 11
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_V1_Val0_0_1_dr(Kazu0, Kazu1) = Math.PI / 2 - 2 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180
                End If
            End If
            ' These resets run for every launch, whichever row branch matched. stf starts at 1,
            ' and active = 1 makes MoveTeki and DrawTeki pick the slot up.
            ch_Teki1_1_C_V1_Val0_0_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V1_Val0_0_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V1_Val0_0_1_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V1_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V1_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V1_Val0_0_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Launches slot i when the row counter equals i + 3*i, that is 4*i; for example i = 3 fires at
    ''' count 12. SetTeki in this file calls only the 5-step variant.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_C_V1_Val0_0_1(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V1_Val0_0_1_cnt(Kazu0) = i + 3 * i Then PutTeki1_1_C_V1_Val0_0_1(Kazu0, i)
    End Sub

    ''' <summary>
    ''' Launches slot i when the row counter equals 5*i, giving one launch attempt every five
    ''' counts.
    ''' </summary>
    Public Sub SetPtn5Teki1_1_C_V1_Val0_0_1(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V1_Val0_0_1_cnt(Kazu0) = 5 * i Then PutTeki1_1_C_V1_Val0_0_1(Kazu0, i)
    End Sub

    ''' <summary>
    ''' Called once per tick for a source row. It advances the row's counter and tries to launch
    ''' whichever slot is due, then wraps the counter so launches repeat.
    ''' </summary>
    Public Sub SetTeki1_1_C_V1_Val0_0_1(ByVal Kazu0 As Integer)
        ' The increment comes before the checks, so the first call after InitTeki compares against
        ' 1, not 0.
        ch_Teki1_1_C_V1_Val0_0_1_cnt(Kazu0) += 1
        If m_Back_No = 3 Then
            If Kazu0 >= 0 And Kazu0 <= 19 Or Kazu0 >= 39 And Kazu0 <= 42 Or Kazu0 >= 43 And Kazu0 <= 47 Or Kazu0 = 56 Then
                ' Only the slot whose 5*i equals the current count is launched. Count 5 tries slot
                ' 1, count 10 tries slot 2, and count 95 tries slot 19.
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V1_Val0_0_1(Kazu0, i)
                Next i
                ' After count 95 is handled the counter returns to 0, so one cycle is 95 calls.
                If ch_Teki1_1_C_V1_Val0_0_1_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V1_Val0_0_1_cnt(Kazu0) = 0
            End If
        End If
        ' Backdrop 4 runs the same cadence, but only for row 56.
        If m_Back_No = 4 Then
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_C_V1_Val0_0_1(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V1_Val0_0_1_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_V1_Val0_0_1_cnt(Kazu0) = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Advances every active projectile by one step, retires any that leave the field, and sets the
    ''' player's hit flag on contact; it is meant to be called once per tick.
    ''' </summary>
    Public Sub MoveTeki1_1_C_V1_Val0_0_1()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To 64
            For j = 0 To 19
                If ch_Teki1_1_C_V1_Val0_0_1_active(i, j) = 1 Then
                    ' Each step adds dx*cos(dr) and dy*sin(dr). With dx = dy = 9 and dr = PI/2, x
                    ' changes by 0 and y grows by 9 per call.
                    ch_Teki1_1_C_V1_Val0_0_1_x(i, j) = ch_Teki1_1_C_V1_Val0_0_1_x(i, j) + ch_Teki1_1_C_V1_Val0_0_1_dx(i, j) * Math.Cos(ch_Teki1_1_C_V1_Val0_0_1_dr(i, j))
                    ch_Teki1_1_C_V1_Val0_0_1_y(i, j) = ch_Teki1_1_C_V1_Val0_0_1_y(i, j) + ch_Teki1_1_C_V1_Val0_0_1_dy(i, j) * Math.Sin(ch_Teki1_1_C_V1_Val0_0_1_dr(i, j))
                    ' The margins of 130 horizontally and 60 vertically let the sprite leave the
                    ' view before it is retired. Retiring clears position, speed and active but
                    ' leaves dr as it was.
                    If ch_Teki1_1_C_V1_Val0_0_1_x(i, j) <= -130 + WG Or ch_Teki1_1_C_V1_Val0_0_1_x(i, j) >= B270 + WG + 130 Or ch_Teki1_1_C_V1_Val0_0_1_y(i, j) <= -60 Or ch_Teki1_1_C_V1_Val0_0_1_y(i, j) >= B480 + 60 Then
                        ch_Teki1_1_C_V1_Val0_0_1_x(i, j) = B270 + 2550
                        ch_Teki1_1_C_V1_Val0_0_1_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_C_V1_Val0_0_1_dx(i, j) = 0
                        ch_Teki1_1_C_V1_Val0_0_1_dy(i, j) = 0
                        ch_Teki1_1_C_V1_Val0_0_1_active(i, j) = 0
                    End If
                    ' The hit test is skipped when x is not positive.
                    If ch_Teki1_1_C_V1_Val0_0_1_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans Px+20..Px+50 across and Py+30..Py+70 down from the
                            ' player's origin. A hit only sets ch_Jiki1_1_BonBon to 1; the
                            ' projectile itself stays active.
                            If ch_Teki1_1_C_V1_Val0_0_1_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V1_Val0_0_1_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V1_Val0_0_1_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V1_Val0_0_1_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Draws active projectiles whose bonbon flag is 0 onto CanvasWork. Each row range has its own
    ''' sprite, and the ranges differ by m_Back_No.
    ''' </summary>
    Public Sub DrawTeki1_1_C_V1_Val0_0_1(ByVal CanvasWork As Bitmap)
        Dim i As Integer
        Dim j As Integer
        Dim grp As Graphics
        Dim mtx As Matrix
        If m_Back_No = 3 Then
            For i = 0 To 19
                For j = 0 To 19
                    If ch_Teki1_1_C_V1_Val0_0_1_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_1_bonbon(i, j) = 0 Then
                            ' A new Matrix and Graphics are made for each projectile and disposed
                            ' right after the draw, so no transform carries over to the next
                            ' sprite.
                            mtx = New Matrix()
                            ' The rotation in degrees is dr converted from radians minus 90 and
                            ' rounded by CInt. A heading straight down, dr = PI/2, gives 0, so the
                            ' sprite art faces down unrotated.
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_1_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_1_y(i, j))))
                            grp = Graphics.FromImage(CanvasWork)
                            grp.Transform = mtx
                            ' The destination rectangle is centred on the projectile, shifted by
                            ' half the 18x38 size, and the source rectangle is the same size from
                            ' the image's top-left, so the sprite is drawn at one-to-one scale.
                            If i >= 0 And i <= 9 Or i >= 10 And i <= 19 Then grp.DrawImage(PicSt2_Hou0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_1_x(i, j) - 9), CInt(ch_Teki1_1_C_V1_Val0_0_1_y(i, j) - 19)), New Size(18, 38)), New Rectangle(New Point(0, 0), New Size(18, 38)), GraphicsUnit.Pixel)
                            grp.Dispose()
                            mtx.Dispose()
                            ' A stf value of 10 is cleared to 0 once the sprite is drawn; other
                            ' values are left unchanged.
                            If ch_Teki1_1_C_V1_Val0_0_1_stf(i, j) = 10 Then ch_Teki1_1_C_V1_Val0_0_1_stf(i, j) = 0
                        End If
                    End If
                Next j
            Next i
            ' This loop covers rows 39 to 47 but draws only for 39-42 and 43-47, each with its own
            ' sprite and size.
            For i = 39 To 47
                For j = 0 To 19
                    If ch_Teki1_1_C_V1_Val0_0_1_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_1_bonbon(i, j) = 0 Then
                            mtx = New Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_1_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_1_y(i, j))))
                            grp = Graphics.FromImage(CanvasWork)
                            grp.Transform = mtx
                            If i >= 39 And i <= 42 Then grp.DrawImage(PicSt3_Sfs2_1_Hou01_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_1_x(i, j) - 9), CInt(ch_Teki1_1_C_V1_Val0_0_1_y(i, j) - 22)), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                            If i >= 43 And i <= 47 Then grp.DrawImage(PicSt3_Sfs3_1_Hou01_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_1_x(i, j) - 11), CInt(ch_Teki1_1_C_V1_Val0_0_1_y(i, j) - 26)), New Size(22, 52)), New Rectangle(New Point(0, 0), New Size(22, 52)), GraphicsUnit.Pixel)
                            grp.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_1_stf(i, j) = 10 Then ch_Teki1_1_C_V1_Val0_0_1_stf(i, j) = 0
                        End If
                    End If
                Next j
            Next i
            ' Row 56 is drawn on its own loop with a 22x42 sprite.
            For i = 56 To 56
                For j = 0 To 19
                    If ch_Teki1_1_C_V1_Val0_0_1_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_1_bonbon(i, j) = 0 Then
                            mtx = New Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_1_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_1_y(i, j))))
                            grp = Graphics.FromImage(CanvasWork)
                            grp.Transform = mtx
                            grp.DrawImage(PicSt3_Fbs0_1_Hou01_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_1_x(i, j) - 11), CInt(ch_Teki1_1_C_V1_Val0_0_1_y(i, j) - 21)), New Size(22, 42)), New Rectangle(New Point(0, 0), New Size(22, 42)), GraphicsUnit.Pixel)
                            grp.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_1_stf(i, j) = 10 Then ch_Teki1_1_C_V1_Val0_0_1_stf(i, j) = 0
                        End If
                    End If
                Next j
            Next i
        End If
        ' On backdrop 4 only row 56 is drawn, with a narrower 14x40 sprite centred the same way.
        If m_Back_No = 4 Then
            For i = 56 To 56
                For j = 0 To 19
                    If ch_Teki1_1_C_V1_Val0_0_1_active(i, j) = 1 Then
                        If ch_Teki1_1_C_V1_Val0_0_1_bonbon(i, j) = 0 Then
                            mtx = New Matrix()
                            mtx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_1_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_1_y(i, j))))
                            grp = Graphics.FromImage(CanvasWork)
                            grp.Transform = mtx
                            grp.DrawImage(PicSt4_Fbs0_12_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_1_x(i, j) - 7), CInt(ch_Teki1_1_C_V1_Val0_0_1_y(i, j) - 20)), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                            grp.Dispose()
                            mtx.Dispose()
                            If ch_Teki1_1_C_V1_Val0_0_1_stf(i, j) = 10 Then ch_Teki1_1_C_V1_Val0_0_1_stf(i, j) = 0
                        End If
                    End If
                Next j
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Applies the same parked, inactive reset to the separate _2 array set and clears its per-row
    ''' counters.
    ''' </summary>
    Public Sub InitTeki1_1_C_V1_Val0_0_2()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To 64
            For j = 0 To 19
                ch_Teki1_1_C_V1_Val0_0_2_x(i, j) = B270 + 2550
                ch_Teki1_1_C_V1_Val0_0_2_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_C_V1_Val0_0_2_dx(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_2_dy(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_2_dr(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_2_drt(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_2_acnt(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_2_stf(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_2_bonbon(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_2_bonbon_cnt(i, j) = 0
                ch_Teki1_1_C_V1_Val0_0_2_active(i, j) = 0
            Next j
            ch_Teki1_1_C_V1_Val0_0_2_cnt(i) = 0
        Next i
    End Sub
End Class
