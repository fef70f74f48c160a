' Runs a pool of moving sprites kept in parallel ch_Teki1_1_C_V5_Val0_0_0_* arrays, indexed by a
' source number Kazu0 and a slot number Kazu1, shared across Form1. SetTeki… advances a per-source
' counter on each call; when m_Back_No is 1 and the source is 48 to 50, it uses SetPtn5… and
' PutTeki… to arm five slots at once, one from each block of 20. A slot is armed only while its
' active flag is 0, so a slot in flight keeps its state until MoveTeki… clears that flag.
' MoveTeki… steps each active slot along its heading dr, steers it by its block's schedule, parks
' and deactivates it off screen, and sets ch_Jiki1_1_BonBon on overlap with the ch_Jiki1_1 box.
' DrawTeki… paints the active slots rotated to their heading, and InitTeki1_1_CLR_V6… resets the
' separate CLR_V6 arrays to the same parked state.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Arms one slot; if the slot is already active, the call does nothing.
    ''' </summary>
    Sub PutTeki1_1_C_V5_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)

        If ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 1 Then
                If Kazu0 >= 48 And Kazu0 <= 50 Then
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                        ' The constants fold to Px + 15 + 4.6 * Rt1_10, so Px 100 with Rt1_10 10
                        ' gives x = 161.
                        ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 5) + 4.6 * ch_Teki1_1_Rt1_10(Kazu0) + 20
                        ' -15 + 60 + 192 + 40 folds to Py + 277.
                        ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 + 60 + 192 + 40)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                        ' With a speed of 10 on both axes and dr = PI/2, each MoveTeki… tick adds
                        ' about 0 to x and 10 to y, so the slot starts straight down the screen.
                        ch_Teki1_1_C_V5_Val0_0_0_dx(Kazu0, Kazu1) = 10
                        ch_Teki1_1_C_V5_Val0_0_0_dy(Kazu0, Kazu1) = 10
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                        ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
            End If

            ' These resets and the activation run whenever the slot was inactive, whether or not
            ' the guarded block above wrote the position.
            ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    Sub SetPtn5Teki1_1_C_V5_Val0_0_0(Kazu0 As Integer, i As Integer)
        ' Fires only on the tick where the counter equals 5 * i; for example, counter 10 with i =
        ' 2 arms slots 2, 22, 42, 62 and 82, one in each steering block of MoveTeki….
        If ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i + 0 * 20)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i + 1 * 20)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i + 2 * 20)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i + 3 * 20)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i + 4 * 20)
        End If
    End Sub

    Sub SetTeki1_1_C_V5_Val0_0_0(Kazu0 As Integer)
        ' The counter is incremented before any comparison, so the first value tested after a wrap
        ' is 1.
        ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            If Kazu0 >= 48 And Kazu0 <= 50 Then
                ' Every call tests all 20 values of i, but the counter holds a single value, so at
                ' most one wave of five is armed per call.
                For i = 0 To 20 - 1
                    SetPtn5Teki1_1_C_V5_Val0_0_0(Kazu0, i)
                Next

                ' At 95, i = 19 has already fired earlier in this call, and then the counter wraps
                ' to 0; the spawn cycle repeats every 95 calls.
                If ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) >= 100 - 5 Then
                    ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

    Sub MoveTeki1_1_C_V5_Val0_0_0()
        ' Steering is limited to sources 48 to 50, but movement, culling and the hit test run for
        ' every active slot of sources 0 to 64.
        For Kazu0 = 0 To 64
            For Kazu1 = 0 To ch_Teki1_1_C_V5_Val0_0_0_MAX
                If ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                    If m_Back_No = 1 Then
                        If Kazu0 >= 48 And Kazu0 <= 50 Then
                            '追加
                            ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) += 1  'ゼロクリアを忘れない

                            ' drt is the per-slot steering timer that PutTeki… zeroes; each Kazu1
                            ' range below has its own heading schedule.
                            If Kazu1 >= 0 * 20 And Kazu1 <= 1 * 20 - 1 Then
                                If ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) <= 4 Then
                                    ' Block 0 to 19 holds PI/2 for the whole 300-tick cycle, so it
                                    ' keeps going straight down.
                                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                                ElseIf ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 5 And ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) <= 300 Then
                                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                                End If
                                If ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 301 Then
                                    ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If

                            If Kazu1 >= 1 * 20 And Kazu1 <= 2 * 20 - 1 Then
                                If ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) <= 4 Then
                                    ' Ticks 1 to 4 snap the heading to this fixed start angle,
                                    ' which overrides the PI/2 that PutTeki… set.
                                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = 1.43116998663535
                                ElseIf ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 5 And ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) <= 300 Then
                                    ' 0.2 degree is PI/900, about 0.000349 rad per tick; over
                                    ' ticks 5 to 300 that adds up to 296 * 0.2 = 59.2 degrees.
                                    ' Lowering dr raises cos(dr), so this block bends toward +x.
                                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) -= (Math.PI / 180 * 0.2)
                                End If
                                ' Once drt reaches 301 it drops to 0, and the next tick's value of
                                ' 1 reapplies the start angle, so the curve restarts every 300
                                ' ticks.
                                If ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 301 Then
                                    ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If

                            If Kazu1 >= 2 * 20 And Kazu1 <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                                If ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) <= 4 Then
                                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = 1.710422666954443
                                ElseIf ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 5 And ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) <= 300 Then
                                    ' Raising dr makes cos(dr) more negative, so this block bends
                                    ' toward -x.
                                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) += (Math.PI / 180 * 0.2)
                                End If
                                If ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 301 Then
                                    ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If

                            If Kazu1 >= 3 * 20 And Kazu1 <= 4 * 20 - 1 Then
                                If ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) <= 4 Then
                                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = 1.2915436464758039
                                ElseIf ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 5 And ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) <= 300 Then
                                    ' This block turns the same way as the 20 to 39 block, but
                                    ' from its own start angle.
                                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) -= (Math.PI / 180 * 0.2)
                                End If
                                If ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 301 Then
                                    ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If

                            If Kazu1 >= 4 * 20 And Kazu1 <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                                If ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) <= 4 Then
                                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = 1.8500490071139892
                                ElseIf ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 5 And ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) <= 300 Then
                                    ' This block turns the same way as the 40 block, but from its
                                    ' own start angle.
                                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) += (Math.PI / 180 * 0.2)
                                End If
                                If ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) >= 301 Then
                                    ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
                                End If
                            End If
                        End If
                    End If

                    '追加
                    ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_C_V5_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1))
                    ' The heading is in radians, and positive sin moves down the screen.
                    ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_C_V5_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1))

                    ' The play-area margins are 130 px on each side of x (offset by WG) and 60 px
                    ' above and below y.
                    If ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) <= 0 - 130 + WG Or ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) >= B270 + WG + 130 _
                        Or ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) <= 0 - 60 Or ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) >= B480 + 60 Then

                        '消去
                        ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
                        ' These parking values match the ones InitTeki1_1_CLR_V6… writes, and zero
                        ' speed keeps a parked slot still.
                        ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                        ch_Teki1_1_C_V5_Val0_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_C_V5_Val0_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 0

                    End If

                    ' The hit test still runs on the tick a slot is parked, but the parked x of
                    ' B270 + 2550 is far right of the ch_Jiki1_1 box. A hit sets the flag without
                    ' deactivating the slot, so one slot can set the flag again on later ticks.
                    If ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans Px + 20 to Px + 50 in x and Py + 30 to Py + 70 in
                            ' y.
                            If ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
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
    ''' Paints only sources 48 to 50, and only slots that are active and whose own bonbon flag is 0.
    ''' </summary>
    Sub DrawTeki1_1_C_V5_Val0_0_0(CanvasWork As Bitmap)
        If m_Back_No = 1 Then
            For Kazu0 = 48 To 50
                For Kazu1 = 0 To ch_Teki1_1_C_V5_Val0_0_0_MAX
                    If ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

                        If ch_Teki1_1_C_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 Then

                            Dim g As Drawing.Graphics
                            Dim m As New Drawing2D.Matrix()
                            ' The heading is converted to degrees and shifted by -90, and CInt
                            ' rounds it to a whole degree; dr = PI/2 gives 0, so the sprite is
                            ' drawn unrotated. The rotation pivots on the slot position.
                            m.RotateAt(CInt(-90 + ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Drawing.Point(ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            ' Copies the 14x38 source region into a rectangle centred on (x, y),
                            ' with 7 px on each side of x and 19 px above and below y.
                            g.DrawImage(PicSt1_Tfs5_8_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) - 7, ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) - 38 / 2), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                            ' A new Graphics and Matrix are made and disposed for each slot, so
                            ' one slot's rotation never carries over to the next drawn slot.
                            g.Dispose()
                            m.Dispose()

                            ' stf is cleared only after it has reached 10; PutTeki… arms it at 1.
                            If ch_Teki1_1_C_V5_Val0_0_0_stf(Kazu0, Kazu1) = 10 Then
                                ch_Teki1_1_C_V5_Val0_0_0_stf(Kazu0, Kazu1) = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Puts every slot of all 65 sources into the same parked, inactive state that MoveTeki… uses
    ''' when it culls a slot.
    ''' </summary>
    Sub InitTeki1_1_CLR_V6_Val0_0_0()
        For Kazu0 = 0 To 64
            For Kazu1 = 0 To ch_Teki1_1_CLR_V6_Val0_0_0_MAX
                ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = B270 + 2550
                ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = (B480 - 10) / 2
                ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_CLR_V6_Val0_0_0_active(Kazu0, Kazu1) = 0
            Next
            ' Zeroing the per-source counter restarts that source's spawn cycle.
            ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) = 0
        Next
    End Sub
End Class
