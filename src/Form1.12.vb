' Animates and draws enemy sprites made of several pieces on a shared bitmap, with all state kept
' in form-level arrays indexed by the enemy slot ti1_1. The Teki1_1_Kaihei*, Tama1_1_KakuDo2 and
' Kaihei9_10 routines each advance a step counter once per call, and only while the enemy's Py
' lies inside a vertical band. From the counter's phase they ramp one or more offset arrays up and
' back down. The two Display_Ptn routines call Teki1_1_Kaihei2_3 before drawing, so each draw call
' moves the animation one step. They then scale piece positions by the offsets it produced and
' draw everything inside a rotation about the enemy's centre.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '------------------------------------------- /Teki/


    '爆発パターン2
    Sub Teki1_1_Kaihei2_3(ByVal ti1_1 As Integer)
        ' Outside Py 60..860 nothing runs, so the counter and offsets freeze at their current
        ' values until the enemy re-enters the band.
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
            ' Rt1_1 is the phase counter for one cycle; after this increment it takes the values 1
            ' to 81.
            ch_Teki1_1_Rt1_1(ti1_1) += 1
            ' The phases are 10 calls long with 10-call pauses between them: Rt1_2 rises by 10,
            ' then Rt1_3 rises by 10, then Rt1_3 falls back, then Rt1_2 falls back, so both return
            ' to their starting values each cycle.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            ' Reaching 81 resets the counter to 0, so one full cycle is 81 in-band calls and the
            ' next call starts again at phase 1.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 Then ch_Teki1_1_Rt1_1(ti1_1) = 0
        End If
    End Sub
    Sub Teki1_1_Kaihei2_4(ByVal ti1_1 As Integer)
        ' Same scheme as Teki1_1_Kaihei2_3 with three offsets: Rt1_2, Rt1_3 and Rt1_4 rise in
        ' turn, then fall in reverse order.
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
            ch_Teki1_1_Rt1_1(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_4(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_4(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            ' Six 10-step phases each followed by a 10-call pause give 120 steps; the reset at 121
            ' makes the cycle 121 calls.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 Then ch_Teki1_1_Rt1_1(ti1_1) = 0
        End If
    End Sub
    Sub Teki1_1_Kaihei2_5(ByVal ti1_1 As Integer)
        ' Four offsets, Rt1_2 to Rt1_5, rise in that order and then fall in reverse, each moving
        ' by 10 over its phase.
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
            ch_Teki1_1_Rt1_1(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_4(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_5(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rt1_5(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
                ch_Teki1_1_Rt1_4(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            ' Eight phases of 20 calls end at 160, so the reset at 161 gives a 161-call cycle.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 161 Then ch_Teki1_1_Rt1_1(ti1_1) = 0
        End If
    End Sub
    Sub Teki1_1_Kaihei2_6(ByVal ti1_1 As Integer)
        ' Five offsets, Rt1_2 to Rt1_6, follow the same staggered up-then-down order, and the
        ' cycle resets at 201.
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
            ch_Teki1_1_Rt1_1(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_4(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_5(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rt1_6(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
                ch_Teki1_1_Rt1_6(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then
                ch_Teki1_1_Rt1_5(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then
                ch_Teki1_1_Rt1_4(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 161 And ch_Teki1_1_Rt1_1(ti1_1) <= 170 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 181 And ch_Teki1_1_Rt1_1(ti1_1) <= 190 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 201 Then ch_Teki1_1_Rt1_1(ti1_1) = 0
        End If
    End Sub
    Sub Teki1_1_Kaihei9_10(ByVal ti1_1 As Integer)
        ' The lower bound here is 40 rather than the 60 used by the other routines, so this
        ' counter also advances in the band 40..59.
        If ch_Teki1_1_Py(ti1_1) >= 40 And ch_Teki1_1_Py(ti1_1) <= 860 Then
            ' Rt1_10 moves in a triangle wave: +2 per call to +20 by step 10, back to 0 by step
            ' 20, down to -20 by step 30, and back to 0 by step 40.
            ch_Teki1_1_Rt1_9(ti1_1) += 1
            If ch_Teki1_1_Rt1_9(ti1_1) >= 1 And ch_Teki1_1_Rt1_9(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_10(ti1_1) += 2
            End If
            If ch_Teki1_1_Rt1_9(ti1_1) >= 11 And ch_Teki1_1_Rt1_9(ti1_1) <= 20 Then
                ch_Teki1_1_Rt1_10(ti1_1) -= 2
            End If
            If ch_Teki1_1_Rt1_9(ti1_1) >= 21 And ch_Teki1_1_Rt1_9(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_10(ti1_1) -= 2
            End If
            If ch_Teki1_1_Rt1_9(ti1_1) >= 31 And ch_Teki1_1_Rt1_9(ti1_1) <= 40 Then
                ch_Teki1_1_Rt1_10(ti1_1) += 2
            End If
            ' Steps 41 and later reset Rt1_9 to 0 without touching Rt1_10, so each period is 41
            ' calls and Rt1_10 is 0 at its boundary.
            If ch_Teki1_1_Rt1_9(ti1_1) >= 41 Then ch_Teki1_1_Rt1_9(ti1_1) = 0

        End If
    End Sub
    Sub Teki1_1_Kaihei2_8(ByVal ti1_1 As Integer)
        ' Seven offsets, Rt1_2 to Rt1_8, rise in order and then fall in reverse; fourteen phases
        ' of 20 calls end at 280, hence the reset at 281.
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= 860 Then
            ch_Teki1_1_Rt1_1(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_Rt1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then
                ch_Teki1_1_Rt1_3(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 50 Then
                ch_Teki1_1_Rt1_4(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 70 Then
                ch_Teki1_1_Rt1_5(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rt1_6(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then
                ch_Teki1_1_Rt1_7(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 And ch_Teki1_1_Rt1_1(ti1_1) <= 130 Then
                ch_Teki1_1_Rt1_8(ti1_1) += 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 141 And ch_Teki1_1_Rt1_1(ti1_1) <= 150 Then
                ch_Teki1_1_Rt1_8(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 161 And ch_Teki1_1_Rt1_1(ti1_1) <= 170 Then
                ch_Teki1_1_Rt1_7(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 181 And ch_Teki1_1_Rt1_1(ti1_1) <= 190 Then
                ch_Teki1_1_Rt1_6(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 201 And ch_Teki1_1_Rt1_1(ti1_1) <= 210 Then
                ch_Teki1_1_Rt1_5(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 221 And ch_Teki1_1_Rt1_1(ti1_1) <= 230 Then
                ch_Teki1_1_Rt1_4(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 241 And ch_Teki1_1_Rt1_1(ti1_1) <= 250 Then
                ch_Teki1_1_Rt1_3(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 261 And ch_Teki1_1_Rt1_1(ti1_1) <= 270 Then
                ch_Teki1_1_Rt1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rt1_1(ti1_1) >= 281 Then ch_Teki1_1_Rt1_1(ti1_1) = 0
        End If
    End Sub

    '自機弾角度2
    Sub Tama1_1_KakuDo2(ByVal ti1_1 As Integer)
        ' The upper bound depends on the form field B480, unlike the fixed 860 used in the
        ' routines above.
        If ch_Teki1_1_Py(ti1_1) >= 60 And ch_Teki1_1_Py(ti1_1) <= B480 + 60 Then
            ' Rot1_1 counts 1 to 361, and Rot1_2 traces a triangle wave: up to +90 by step 90,
            ' back to 0 by 180, down to -90 by 270, and back to 0 by 360.
            ch_Teki1_1_Rot1_1(ti1_1) += 1
            If ch_Teki1_1_Rot1_1(ti1_1) >= 1 And ch_Teki1_1_Rot1_1(ti1_1) <= 90 Then
                ch_Teki1_1_Rot1_2(ti1_1) += 1
            End If
            If ch_Teki1_1_Rot1_1(ti1_1) >= 91 And ch_Teki1_1_Rot1_1(ti1_1) <= 180 Then
                ch_Teki1_1_Rot1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rot1_1(ti1_1) >= 181 And ch_Teki1_1_Rot1_1(ti1_1) <= 270 Then
                ch_Teki1_1_Rot1_2(ti1_1) -= 1
            End If
            If ch_Teki1_1_Rot1_1(ti1_1) >= 271 And ch_Teki1_1_Rot1_1(ti1_1) <= 360 Then
                ch_Teki1_1_Rot1_2(ti1_1) += 1
            End If
            ' The reset at 361 makes the period 361 calls, with Rot1_2 back at 0 at each boundary.
            If ch_Teki1_1_Rot1_1(ti1_1) >= 361 Then ch_Teki1_1_Rot1_1(ti1_1) = 0
        End If
    End Sub

    ' 敵パターン 30 35 No2 ---------------------------------------------
    Sub Display_Ptn_Teki_30_35_No2(ByVal CanvasWork As Bitmap, ByVal ti1_1 As Integer)

        '敵共通処理
        Call Teki1_1_Kaihei2_3(ti1_1)


        Dim g As Graphics
        Dim mt As Drawing2D.Matrix
        mt = New Drawing2D.Matrix
        ' The pivot (Px+15, Py+15) is the centre of the 40x40 body drawn at (Px-5, Py-5), so every
        ' piece turns about the body by 180 plus Mr1_1 degrees.
        mt.RotateAt(180 + ch_Teki1_1_Mr1_1(ti1_1), New Point(ch_Teki1_1_Px(ti1_1) + 15, ch_Teki1_1_Py(ti1_1) + 15)) '角度回転
        g = Graphics.FromImage(CanvasWork)
        ' Setting the transform before any DrawImage call puts every piece below through the same
        ' rotation.
        g.Transform = mt
        ' This pair mirrors about Px+6 and spreads apart by 0.2 px per Rt1_2 step; at Rt1_2 = 10
        ' the pieces sit at Px-5 and Px+17. The terms multiplied by 0 add nothing, and CSng
        ' converts the Double sum for the Single overload.
        g.DrawImage(PicSt2_Sfs0_2.Image, CSng(ch_Teki1_1_Px(ti1_1) + 6 - 9 - 0 * ch_Teki1_1_Rt1_1(ti1_1) - 0 * ch_Teki1_1_Rt1_1(ti1_1) - 0.2 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 + 14, 18, 60)
        g.DrawImage(PicSt2_Sfs0_2.Image, CSng(ch_Teki1_1_Px(ti1_1) + 6 + 9 + 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0.2 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 + 14, 18, 60)
        ' The top edge moves up by 5*BkfCnt1_1 while the height grows by the same amount, so the
        ' bottom stays at Py+14. For example, BkfCnt1_1 = 3 gives y = Py-1 and height 15, and the
        ' full 6x36 source is stretched into that box.
        g.DrawImage(PicSt2_Sfs0_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(ti1_1) + 12, ch_Teki1_1_Py(ti1_1) + 5 + 9 - 0 - 0 * ch_Teki1_1_Rt1_1(ti1_1) - 5 * ch_Teki1_1_BkfCnt1_1(ti1_1)), New Size(6, 0 + 5 * ch_Teki1_1_BkfCnt1_1(ti1_1))), New Rectangle(0, 0, 6, 36), GraphicsUnit.Pixel)
        ' The body is drawn after the pieces above and before the ones below, so it covers the
        ' first group and is covered by the second.
        g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(ti1_1) - 5, ch_Teki1_1_Py(ti1_1) - 5, 40, 40)
        ' This pair spreads with both offsets: at Rt1_2 = 10 and Rt1_3 = 10 the left one moves
        ' 12+16 = 28 px left to Px-31, and its mirror moves to Px+43.
        g.DrawImage(PicSt2_Sfs0_3.Image, CSng(ch_Teki1_1_Px(ti1_1) + 6 - 9 + 0 * ch_Teki1_1_Rt1_1(ti1_1) - 0 * ch_Teki1_1_Rt1_1(ti1_1) - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) - 1.6 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 10 - 20 + 43, 18, 90)
        g.DrawImage(PicSt2_Sfs0_3.Image, CSng(ch_Teki1_1_Px(ti1_1) + 6 + 9 - 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 1.6 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 10 - 20 + 43, 18, 90)
        ' Uses the same 18x90 size as the pair above but sits 106 px higher (Py-93 against Py+13),
        ' with a spread of 0.6 px per Rt1_2 step.
        g.DrawImage(PicSt2_Sfs0_4.Image, CSng(ch_Teki1_1_Px(ti1_1) + 6 - 9 - 0 * ch_Teki1_1_Rt1_1(ti1_1) - 0 * ch_Teki1_1_Rt1_1(ti1_1) - 0.6 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 10 - 20 - 63, 18, 90)
        g.DrawImage(PicSt2_Sfs0_4.Image, CSng(ch_Teki1_1_Px(ti1_1) + 6 + 9 + 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0.6 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 10 - 20 - 63, 18, 90)
        ' This is drawn before the 50x50 piece at the same x-offset (+8), which covers it where
        ' the two overlap. Its bottom stays at Py-22 while its height of 9*BkfCnt1_1 grows upward.
        g.DrawImage(PicSt2_Sfs0_1_Bkf00.Image, CSng(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) - 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 8), ch_Teki1_1_Py(ti1_1) - 10 - 20 + 8 - 9 * ch_Teki1_1_BkfCnt1_1(ti1_1), 34, 0 + 9 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        g.DrawImage(PicSt2_Sfs0_1.Image, CSng(ch_Teki1_1_Px(ti1_1) - 10 - 25 + 0 * ch_Teki1_1_Rt1_1(ti1_1) - 0 * ch_Teki1_1_Rt1_1(ti1_1) - 1.2 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 10 - 20, 50, 50)
        g.DrawImage(PicSt2_Sfs0_1_Bkf01.Image, CSng(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) + 1.2 * ch_Teki1_1_Rt1_2(ti1_1) + 8), ch_Teki1_1_Py(ti1_1) - 10 - 20 + 8 - 9 * ch_Teki1_1_BkfCnt1_1(ti1_1), 34, 0 + 9 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        g.DrawImage(PicSt2_Sfs0_1.Image, CSng(ch_Teki1_1_Px(ti1_1) - 10 + 25 - 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) + 1.2 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 10 - 20, 50, 50)
        ' The Graphics object and the matrix are created again on every call, so both are released
        ' here once drawing is done.
        g.Dispose()
        mt.Dispose()
    End Sub

    ' 敵パターン 33 38 No3 ---------------------------------------------
    Sub Display_Ptn_Teki_33_38_No3(ByVal CanvasWork As Bitmap, ByVal ti1_1 As Integer)

        '敵共通処理
        Call Teki1_1_Kaihei2_3(ti1_1)


        Dim g As Graphics
        Dim mt As Drawing2D.Matrix
        mt = New Drawing2D.Matrix
        ' Same pivot and angle as pattern 30 35, so the 40x40 body at (Px-5, Py-5) stays the
        ' centre of rotation.
        mt.RotateAt(180 + ch_Teki1_1_Mr1_1(ti1_1), New Point(ch_Teki1_1_Px(ti1_1) + 15, ch_Teki1_1_Py(ti1_1) + 15)) '角度回転
        g = Graphics.FromImage(CanvasWork)
        g.Transform = mt
        ' All terms are Integer, so no CSng is needed. The pair sits at Px-7 and Px+19 and slides
        ' down 2 px per Rt1_3 step, up to 20 px lower at Rt1_3 = 10.
        g.DrawImage(PicSt3_Sfs0_2.Image, ch_Teki1_1_Px(ti1_1) + 6 - 9 - 0 * ch_Teki1_1_Rt1_1(ti1_1) - 0 * ch_Teki1_1_Rt1_1(ti1_1) - 4, ch_Teki1_1_Py(ti1_1) - 5 + 31 - 20 + 2 * ch_Teki1_1_Rt1_3(ti1_1), 18, 0 + 1 * 36)
        g.DrawImage(PicSt3_Sfs0_2.Image, ch_Teki1_1_Px(ti1_1) + 6 + 9 + 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) + 4, ch_Teki1_1_Py(ti1_1) - 5 + 31 - 20 + 2 * ch_Teki1_1_Rt1_3(ti1_1), 18, 0 + 1 * 36)
        ' The bottom edge stays at Py+3 as the 8-wide bar grows upward by 4 px per BkfCnt1_1; the
        ' full 8x30 source is stretched to fit.
        g.DrawImage(PicSt3_Sfs0_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(ti1_1) + 11, ch_Teki1_1_Py(ti1_1) - 15 + 18 - 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) - 4 * ch_Teki1_1_BkfCnt1_1(ti1_1)), New Size(8, 0 + 4 * ch_Teki1_1_BkfCnt1_1(ti1_1))), New Rectangle(0, 0, 8, 30), GraphicsUnit.Pixel)
        g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(ti1_1) - 5, ch_Teki1_1_Py(ti1_1) - 5, 40, 40)
        ' Drawn just before the matching 60x60 piece at x+6, with its bottom at that piece's top
        ' plus 14 and its height of 10*BkfCnt1_1 growing upward, so the piece covers it where they
        ' overlap.
        g.DrawImage(PicSt3_Sfs0_1_Bkf00.Image, CSng(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) - 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + 6), CSng(ch_Teki1_1_Py(ti1_1) - 15 - 38 + 76 - 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) - 6.6 * ch_Teki1_1_Rt1_3(ti1_1) + 14 - 10 * ch_Teki1_1_BkfCnt1_1(ti1_1)), 48, 0 + 10 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        ' The 60x60 pieces move apart by 0.4 px per Rt1_2 step and rise by 6.6 px per Rt1_3 step.
        ' At Rt1_2 = 10 and Rt1_3 = 10 the left one sits at (Px-49, Py-43) and the right one at
        ' (Px+19, Py-43).
        g.DrawImage(PicSzak3_0.Image, CSng(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) - 0.4 * ch_Teki1_1_Rt1_2(ti1_1)), CSng(ch_Teki1_1_Py(ti1_1) - 15 - 38 + 76 - 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) - 6.6 * ch_Teki1_1_Rt1_3(ti1_1)), 60, 60)
        g.DrawImage(PicSt3_Sfs0_1_Bkf01.Image, CSng(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + 6), CSng(ch_Teki1_1_Py(ti1_1) - 15 - 38 + 76 - 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) - 6.6 * ch_Teki1_1_Rt1_3(ti1_1) + 14 - 10 * ch_Teki1_1_BkfCnt1_1(ti1_1)), 48, 0 + 10 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        g.DrawImage(PicSzak3_0.Image, CSng(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0.4 * ch_Teki1_1_Rt1_2(ti1_1)), CSng(ch_Teki1_1_Py(ti1_1) - 15 - 38 + 76 - 0 * ch_Teki1_1_Rt1_1(ti1_1) + 0 * ch_Teki1_1_Rt1_1(ti1_1) - 6.6 * ch_Teki1_1_Rt1_3(ti1_1)), 60, 60)
        ' Released as in pattern 30 35, since a new Graphics and matrix are made for each call.
        g.Dispose()
        mt.Dispose()
    End Sub

End Class
