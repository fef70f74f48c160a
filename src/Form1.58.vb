' Spawns pairs of entries into two-dimensional slot arrays, indexed by a group number Kazu0 and a
' slot number Kazu1, on a counter-driven schedule. SetTeki1_1_BW_V2_Val2_0_0 is the per-call
' driver: it advances the group's counter and, through SetPtn4Teki1_1_BW_V2_Val2_0_0, hands
' matching slot pairs to PutTeki1_1_BW_V2_Val2_0_0. PutTeki1_1_BW_V2_Val2_0_0 picks a start
' position from m_Back_No and Kazu0, plus fixed speeds, then clears the per-slot state and marks
' the slot active. Slots 0 to 19 are placed on one side and slots 20 to 39 on the mirrored side,
' both offset from the group's ch_Teki1_1_Px and ch_Teki1_1_Py anchor.
Option Strict On

Imports System
Imports System.Drawing.Drawing2D
Imports System.Media

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '<<<< 11>>>>

    '>>>>11
    '<<<< 23>>>>

    '>>>>23
    '<<<< 34>>>>
    Public Sub PutTeki1_1_BW_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Only a slot whose active flag is 0 is initialized. An already active slot keeps its
        ' position and counters untouched, so repeated calls for the same slot do nothing until
        ' that flag is 0 again.
        If ch_Teki1_1_BW_V2_Val2_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Layout 1 exists only for group 56. Its y is Py - 5 - 26 - 20 - 31 + 5 + 32 - 57,
            ' which is Py - 102 for both sides.
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The left side starts at Px - 85, minus twice the weighted sum S =
                        ' 0.3·Rt1_2 + 1.6·Rt1_3 + 1.4·Rt1_4 + 0.4·Rt1_5 + 0.45·Rt1_6, so larger
                        ' Rt1 values push it further left.
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 35 - 1 * 50) - 2 * 0.3 * ch_Teki1_1_Rt1_2(Kazu0) - 2 * 1.6 * ch_Teki1_1_Rt1_3(Kazu0) - 2 * 1.4 * ch_Teki1_1_Rt1_4(Kazu0) - 2 * 0.4 * ch_Teki1_1_Rt1_5(Kazu0) - 2 * 0.45 * ch_Teki1_1_Rt1_6(Kazu0)
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 5 - 1 * 26 - 1 * 20 - 1 * 31 + 5 + 32 - 57)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' The right side works out to Px + 115 + 2·S, so every pair is symmetric
                        ' about Px + 15. The same midpoint of Px + 15 holds in every branch below.
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 35 + 1 * 50) + 2 * 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 2 * 1.6 * ch_Teki1_1_Rt1_3(Kazu0) + 2 * 1.4 * ch_Teki1_1_Rt1_4(Kazu0) + 2 * 0.4 * ch_Teki1_1_Rt1_5(Kazu0) + 2 * 0.45 * ch_Teki1_1_Rt1_6(Kazu0) + 1 * 50 * 2
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 5 - 1 * 26 - 1 * 20 - 1 * 31 + 5 + 32 - 57)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' Every layout gives the same speeds of 15 on both axes, so only the start
                        ' position differs between branches.
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 1 * 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 1 * 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' dr is set to 1.5·π, about 4.712, in every branch.
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1 * 1.5 * (Math.PI)
                    End If
                End If
            End If
            ' Layout 2 has five group ranges: 36–38, 39–42, 43–47, 55 and 56. This is the same set
            ' that SetTeki1_1_BW_V2_Val2_0_0 schedules for m_Back_No = 2.
            If m_Back_No = 2 Then
                If Kazu0 >= 36 And Kazu0 <= 38 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Here S = 1.2·Rt1_2 + 3.7·Rt1_3. The left x reduces to Px - 10 - S and
                        ' the right x to Px + 40 + S, with y = Py - 55.
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 10 - 1 * 25) - 1 * 2 * 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 2 * 1.85 * ch_Teki1_1_Rt1_3(Kazu0) + 1 * 25 * 1 'è„îºï™
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 10 - 1 * 20 - 1 * 25)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 10 + 1 * 25) + 1 * 2 * 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 2 * 1.85 * ch_Teki1_1_Rt1_3(Kazu0) + 1 * 25 * 1 'è„îºï™
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 10 - 1 * 20 - 1 * 25)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 1 * 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 1 * 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1 * 1.5 * (Math.PI)
                    End If
                End If
                ' For groups 39–42, the left x is Px - 63 - S and the right x is Px + 93 + S, with
                ' y = Py - 55 + 33 = Py - 22.
                If Kazu0 >= 39 And Kazu0 <= 42 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 83 - 1 * 98) - 1 * 2 * 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 2 * 1.85 * ch_Teki1_1_Rt1_3(Kazu0) + 1 * 98 * 1 + 1 * 20 * 1 'è¨íÜñ⁄Ç0Ç»ÇÁéOâÒì]Ç∑ÇÈÅ∫èKâ~.
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 10 - 1 * 20 - 1 * 25 + 1 * 26 + 1 * 7)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 83 + 1 * 98) + 1 * 2 * 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 2 * 1.85 * ch_Teki1_1_Rt1_3(Kazu0) + 1 * 98 * 1 - 1 * 20 * 1 'è¨íÜñ⁄Ç0Ç»ÇÁéOâÒì]Ç∑ÇÈÅ∫èKâ~.
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 10 - 1 * 20 - 1 * 25 + 1 * 26 + 1 * 7)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 1 * 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 1 * 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1 * 1.5 * (Math.PI)
                    End If
                End If
                ' For groups 43–47, the left x is Px - 110 - S and the right x is Px + 140 + S,
                ' with y = Py - 55 + 26 - 53 + 20 = Py - 62.
                If Kazu0 >= 43 And Kazu0 <= 47 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 80 - 1 * 95) - 1 * 2 * 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 2 * 1.85 * ch_Teki1_1_Rt1_3(Kazu0) + 1 * 95 * 1 - 1 * 30 * 1 'è¨íÜñ⁄Ç0Ç»ÇÁéOâÒì]Ç∑ÇÈÅ∫èKâ~.
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 10 - 1 * 20 - 1 * 25 + 1 * 26 - 1 * 53 + 1 * 20)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 80 + 1 * 95) + 1 * 2 * 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 2 * 1.85 * ch_Teki1_1_Rt1_3(Kazu0) + 1 * 95 * 1 + 1 * 30 * 1 'è¨íÜñ⁄Ç0Ç»ÇÁéOâÒì]Ç∑ÇÈÅ∫èKâ~.
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 10 - 1 * 20 - 1 * 25 + 1 * 26 - 1 * 53 + 1 * 20)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 1 * 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 1 * 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1 * 1.5 * (Math.PI)
                    End If
                End If
                ' Group 55 uses S = Rt1_2 + 1.7·Rt1_3. The left x is Px - 63 - S and the right x
                ' is Px + 93 + S. Its y is Py + 3, the only layout that starts below the anchor.
                If Kazu0 = 55 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 21 - 1 * 36 - ch_Teki1_1_Rt1_2(Kazu0)) - 2 * 0.85 * ch_Teki1_1_Rt1_3(Kazu0) - 3 * 2 'è¨íÜñ⁄Ç0Ç»ÇÁéOâÒì]Ç∑ÇÈÅ∫èKâ~.
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 10 - 1 * 28 + 1 * 28 + 1 * 13)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 21 + 1 * 36 + ch_Teki1_1_Rt1_2(Kazu0)) + 2 * 0.85 * ch_Teki1_1_Rt1_3(Kazu0) + 1 * 36 * 2 + 3 * 2 'è¨íÜñ⁄Ç0Ç»ÇÁéOâÒì]Ç∑ÇÈÅ∫èKâ~.
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 10 - 1 * 28 + 1 * 28 + 1 * 13)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 1 * 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 1 * 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1 * 1.5 * (Math.PI)
                    End If
                End If
                ' Group 56 under layout 2 uses S = 0.8·Rt1_2 + 1.4·Rt1_3 + 8.2·Rt1_4 + 3.5·Rt1_5.
                ' This gives Px - 25 - S and Px + 55 + S, with y = Py - 140.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 55 - 1 * 70) - 1 * 0.4 * 2 * ch_Teki1_1_Rt1_2(Kazu0) - 2 * 0.7 * ch_Teki1_1_Rt1_3(Kazu0) - 2 * 4.1 * ch_Teki1_1_Rt1_4(Kazu0) - 2 * 1.75 * ch_Teki1_1_Rt1_5(Kazu0) + 1 * 70 * 1 + 1 * 30 * 1 'è¨íÜñ⁄Ç0Ç»ÇÁéOâÒì]Ç∑ÇÈÅ∫èKâ~.
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 5 - 1 * 41 - 1 * 35 - 1 * 35 - 1 * 24)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 55 + 1 * 70) + 1 * 0.4 * 2 * ch_Teki1_1_Rt1_2(Kazu0) + 2 * 0.7 * ch_Teki1_1_Rt1_3(Kazu0) + 2 * 4.1 * ch_Teki1_1_Rt1_4(Kazu0) + 2 * 1.75 * ch_Teki1_1_Rt1_5(Kazu0) + 1 * 70 * 1 - 1 * 30 * 1 'è¨íÜñ⁄Ç0Ç»ÇÁéOâÒì]Ç∑ÇÈÅ∫èKâ~.
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 5 - 1 * 41 - 1 * 35 - 1 * 35 - 1 * 24)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 1 * 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 1 * 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1 * 1.5 * (Math.PI)
                    End If
                End If
            End If
            ' Layout 3 covers only group 56, with S = 0.4·Rt1_2 + 4.8·Rt1_3 + 4·Rt1_4. The left x
            ' is Px - 105 - S and the right x is Px + 135 + S, with y = Py - 109.
            If m_Back_No = 3 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 45 - 1 * 60 - 1 * 2 * 0.2 * ch_Teki1_1_Rt1_2(Kazu0) - 2 * 2.4 * ch_Teki1_1_Rt1_3(Kazu0) - 2 * 2 * ch_Teki1_1_Rt1_4(Kazu0)) - 1 * 15 * 2 + 1 * 30 'è¨íÜñ⁄Ç0Ç»ÇÁéOâÒì]Ç∑ÇÈÅ∫èKâ~.
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 15 - 1 * 38 - 1 * 32 - 1 * 24)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 45 + 1 * 60 + 1 * 2 * 0.2 * ch_Teki1_1_Rt1_2(Kazu0) + 2 * 2.4 * ch_Teki1_1_Rt1_3(Kazu0) + 2 * 2 * ch_Teki1_1_Rt1_4(Kazu0)) + 1 * 30 * 4 - 1 * 15 * 2 + 1 * 30 'è¨íÜñ⁄Ç0Ç»ÇÁéOâÒì]Ç∑ÇÈÅ∫èKâ~.
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 15 - 1 * 38 - 1 * 32 - 1 * 24)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 1 * 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 1 * 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1 * 1.5 * (Math.PI)
                    End If
                End If
            End If
            ' Layout 4 covers only group 56, with S = 0.8·Rt1_2 + 4.1·Rt1_3 + 3·Rt1_4 + 8.7·Rt1_5.
            ' The sides sit at Px - 30 - S and Px + 60 + S. Its y is Py - 5 - 111 - 61 + 57 - 33 -
            ' 58 = Py - 211, the highest start of all layouts.
            If m_Back_No = 4 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 30 - 1 * 45 - 1 * 2 * 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 2 * 2.05 * ch_Teki1_1_Rt1_3(Kazu0) - 2 * 1.5 * ch_Teki1_1_Rt1_4(Kazu0)) - 1 * 4.35 * 2 * ch_Teki1_1_Rt1_5(Kazu0) + 1 * 45 'è¨íÜñ⁄Ç0Ç»ÇÁéOâÒì]Ç∑ÇÈÅ∫èKâ~.
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 5 - 1 * 111 - 1 * 61 + 1 * 57 - 1 * 33 - 1 * 58)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 1 * 30 + 1 * 45 + 1 * 2 * 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 2 * 2.05 * ch_Teki1_1_Rt1_3(Kazu0) + 2 * 1.5 * ch_Teki1_1_Rt1_4(Kazu0)) + 1 * 4.35 * 2 * ch_Teki1_1_Rt1_5(Kazu0) + 1 * 45 'è¨íÜñ⁄Ç0Ç»ÇÁéOâÒì]Ç∑ÇÈÅ∫èKâ~.
                        ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 1 * 5 - 1 * 111 - 1 * 61 + 1 * 57 - 1 * 33 - 1 * 58)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 1 * 15
                        ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 1 * 15
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = 1 * 1.5 * (Math.PI)
                    End If
                End If
            End If
            ' These resets run for any inactive slot, even when no layout branch matched. In that
            ' case x, y, dx, dy and dr keep whatever the slot held before, but the slot is still
            ' activated.
            ch_Teki1_1_BW_V2_Val2_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val2_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val2_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' The active flag is set last, after all other fields are filled. From then on the
            ' guard above blocks re-initialization of this slot.
            ch_Teki1_1_BW_V2_Val2_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Places slot i alone when the group counter equals 5·i, so counter values 5, 10, 15 map to
    ''' slots 1, 2, 3. At most one slot matches any counter value.
    ''' </summary>
    Public Sub SetPtn1Teki1_1_BW_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_V2_Val2_0_0(Kazu0, i)
        End If
    End Sub
    ''' <summary>
    ''' Places slot i and its mirror 20 + i together when the counter equals 4·i. A left and right
    ''' pair therefore appear on the same call, one pair every 4 counts.
    ''' </summary>
    Public Sub SetPtn4Teki1_1_BW_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 4 * i Then
            PutTeki1_1_BW_V2_Val2_0_0(Kazu0, i)
            PutTeki1_1_BW_V2_Val2_0_0(Kazu0, 20 + i)
        End If
    End Sub
    ''' <summary>
    ''' Advances the counter for group Kazu0 by one per call, before any check, so the schedule
    ''' always tests the new value. For any m_Back_No or Kazu0 not listed below, only this increment
    ''' takes effect.
    ''' </summary>
    Public Sub SetTeki1_1_BW_V2_Val2_0_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) + 1
        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                ' Since 4·i is distinct for each i, at most one pair fires per call. For example,
                ' a counter of 8 matches i = 2 and places slots 2 and 22.
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val2_0_0(Kazu0, i)
                Next i
                ' The wrap test comes after the loop, so at a counter of 76 (19·4) the pair 19 and
                ' 39 is placed first and then the counter returns to 0. The next call makes it 1,
                ' which matches no pair, and the schedule repeats every 76 calls.
                If ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) >= 19 * 4 Then
                    ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' The group test mirrors the ranges handled in layout 2 of PutTeki1_1_BW_V2_Val2_0_0. A
        ' group outside it has no position branch there, so it is not scheduled here.
        If m_Back_No = 2 Then
            If (Kazu0 >= 36 And Kazu0 <= 47) Or Kazu0 = 55 Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val2_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) >= 19 * 4 Then
                    ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' Layout 3 uses the same four-count pair schedule and 76-count wrap as the other layouts,
        ' but only for group 56.
        If m_Back_No = 3 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val2_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) >= 19 * 4 Then
                    ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' Layout 4 repeats that same schedule for group 56. Each group keeps its own counter, so
        ' groups never share timing.
        If m_Back_No = 4 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val2_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) >= 19 * 4 Then
                    ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

    '>>>>34
End Class
