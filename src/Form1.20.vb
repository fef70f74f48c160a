' Schedules the enemy spawns for stages 2 to 5, and resets the enemy-pool arrays that those spawns
' fill. Each Put_GameNoNN routine acts only when m_Back_No equals its stage number. It then
' compares m_GameTime against fixed tick values and calls PutTeki1_1p with a slot number, an x
' built from the centre expression (B270 - 30) / 2 + WG plus an offset, a y, and two trailing
' numbers. Every test is an equality, so a spawn fires only on a call whose m_GameTime matches
' exactly, and the blocks are independent, so their order in the source does not change the
' result. InitTeki1_1_C_V1_Val0_0_0 returns every slot of the ch_Teki1_1_C_V1_Val0_0_0_ arrays to
' a parked, inactive state.
Option Strict Off
Option Explicit On


Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Media

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------------------------
    Sub Put_GameNo02()
        '----------------------------------------------------------------------------------


        If m_Back_No = 2 Then
            ' The first argument picks the slot. This stage pairs slots 0–4 with slots 10–14,
            ' placed 200 either side of the centre, with one pair every 50 ticks from 600 to 800.
            If m_GameTime = 600 Then
                ' The centre works out like this: if B270 were 630 and WG were 0, then (630 - 30)
                ' / 2 = 300, so this call gets x 100 and its partner gets 500. The "/" operator
                ' yields a Double, and Option Strict Off lets it narrow implicitly if PutTeki1_1p
                ' takes integral parameters.
                PutTeki1_1p(0, (B270 - 30) / 2 - 200 + WG, -300, 4, 4)
                PutTeki1_1p(10, (B270 - 30) / 2 + 200 + WG, -300, 4, 4)
            End If
            If m_GameTime = 650 Then
                PutTeki1_1p(1, (B270 - 30) / 2 - 200 + WG, -300, 4, 4)
                PutTeki1_1p(11, (B270 - 30) / 2 + 200 + WG, -300, 4, 4)
            End If
            If m_GameTime = 700 Then
                PutTeki1_1p(2, (B270 - 30) / 2 - 200 + WG, -300, 4, 4)
                PutTeki1_1p(12, (B270 - 30) / 2 + 200 + WG, -300, 4, 4)
            End If
            If m_GameTime = 750 Then
                PutTeki1_1p(3, (B270 - 30) / 2 - 200 + WG, -300, 4, 4)
                PutTeki1_1p(13, (B270 - 30) / 2 + 200 + WG, -300, 4, 4)
            End If
            If m_GameTime = 800 Then
                PutTeki1_1p(4, (B270 - 30) / 2 - 200 + WG, -300, 4, 4)
                PutTeki1_1p(14, (B270 - 30) / 2 + 200 + WG, -300, 4, 4)
            End If

            ' Slots 20–29 come next in a centre, wide pair, centre pattern. The pair offsets are
            ' ±160 at 900 and 1150 and ±80 at 1100, with no spawn at 1000.
            If m_GameTime = 850 Then
                PutTeki1_1p(20, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            ' Both members of a pair are tested against the same tick inside one block, so they
            ' are always placed on the same call.
            If m_GameTime = 900 Then
                PutTeki1_1p(21, (B270 - 30) / 2 + WG - 160, -300, 4, 4)
                PutTeki1_1p(22, (B270 - 30) / 2 + WG + 160, -300, 4, 4)
            End If

            If m_GameTime = 950 Then
                PutTeki1_1p(23, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            If m_GameTime = 1050 Then
                PutTeki1_1p(24, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            If m_GameTime = 1100 Then
                PutTeki1_1p(25, (B270 - 30) / 2 + WG - 80, -300, 4, 4)
                PutTeki1_1p(26, (B270 - 30) / 2 + WG + 80, -300, 4, 4)
            End If

            If m_GameTime = 1150 Then
                PutTeki1_1p(27, (B270 - 30) / 2 + WG - 160, -300, 4, 4)
                PutTeki1_1p(28, (B270 - 30) / 2 + WG + 160, -300, 4, 4)
            End If

            If m_GameTime = 1200 Then
                PutTeki1_1p(29, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            ' Slots 30–32 enter 400 left of centre at 1300, 1380 and 1460, using y 300 instead of
            ' the -300 used almost everywhere else.
            If m_GameTime = 1300 Then
                PutTeki1_1p(30, (B270 - 30) / 2 - 400 + WG, 300, 4, 4)
            End If

            If m_GameTime = 1380 Then
                PutTeki1_1p(31, (B270 - 30) / 2 - 400 + WG, 300, 4, 4)
            End If

            If m_GameTime = 1460 Then
                PutTeki1_1p(32, (B270 - 30) / 2 - 400 + WG, 300, 4, 4)
            End If

            ' These ticks repeat the three above. Because the blocks are separate, slot 30 and
            ' slot 33 are both placed at 1300, one on each side, and the same holds for 31/34 and
            ' 32/35.
            If m_GameTime = 1300 Then
                PutTeki1_1p(33, (B270 - 30) / 2 + 400 + WG, 300, 4, 4)
            End If

            If m_GameTime = 1380 Then
                PutTeki1_1p(34, (B270 - 30) / 2 + 400 + WG, 300, 4, 4)
            End If

            If m_GameTime = 1460 Then
                PutTeki1_1p(35, (B270 - 30) / 2 + 400 + WG, 300, 4, 4)
            End If

            ' Slots 5–8 and 15–18 alternate here at 80-tick spacing. The single spawns are centred
            ' and the pairs sit ±170 and ±210 out.
            If m_GameTime = 1400 Then
                PutTeki1_1p(5, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            If m_GameTime = 1560 Then
                PutTeki1_1p(15, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            If m_GameTime = 1640 Then
                PutTeki1_1p(6, (B270 - 30) / 2 + WG - 170, -300, 4, 4)
                PutTeki1_1p(16, (B270 - 30) / 2 + WG + 170, -300, 4, 4)
            End If

            If m_GameTime = 1720 Then
                PutTeki1_1p(7, (B270 - 30) / 2 + WG - 210, -300, 4, 4)
                PutTeki1_1p(17, (B270 - 30) / 2 + WG + 210, -300, 4, 4)
            End If

            If m_GameTime = 1800 Then
                PutTeki1_1p(8, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            If m_GameTime = 1880 Then
                PutTeki1_1p(18, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If


            ' Two separate blocks test 1980, so slots 36 and 37 appear together at ±130. The
            ' effect is the same as writing one block with two calls.
            If m_GameTime = 1980 Then
                PutTeki1_1p(36, (B270 - 30) / 2 - 130 + WG, -300, 4, 4)
            End If

            If m_GameTime = 1980 Then
                PutTeki1_1p(37, (B270 - 30) / 2 + 130 + WG, -300, 4, 4)
            End If


            ' Slots 38–47 follow one per 70 ticks from 2050 to 2680, each placed at the centre or
            ' at one of the offsets ±150, ±140 or -70.
            If m_GameTime = 2050 Then
                PutTeki1_1p(38, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If
            If m_GameTime = 2120 Then
                PutTeki1_1p(39, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            If m_GameTime = 2190 Then
                PutTeki1_1p(40, (B270 - 30) / 2 + WG - 150, -300, 4, 4)
            End If
            If m_GameTime = 2260 Then
                PutTeki1_1p(41, (B270 - 30) / 2 + WG + 150, -300, 4, 4)
            End If

            If m_GameTime = 2330 Then
                PutTeki1_1p(42, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            If m_GameTime = 2400 Then
                PutTeki1_1p(43, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If
            If m_GameTime = 2470 Then
                PutTeki1_1p(44, (B270 - 30) / 2 + WG - 140, -300, 4, 4)
            End If
            If m_GameTime = 2540 Then
                PutTeki1_1p(45, (B270 - 30) / 2 + WG + 140, -300, 4, 4)
            End If
            If m_GameTime = 2610 Then
                PutTeki1_1p(46, (B270 - 30) / 2 + WG - 70, -300, 4, 4)
            End If
            If m_GameTime = 2680 Then
                PutTeki1_1p(47, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If


            ' From 2800 the spacing widens to 130 ticks for slots 48–52, and then a ±160 pair and
            ' a centred slot follow at 3450 and 3480.
            If m_GameTime = 2800 Then
                PutTeki1_1p(48, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If
            If m_GameTime = 2930 Then
                PutTeki1_1p(49, (B270 - 30) / 2 + WG + 140, -300, 4, 4)
            End If
            If m_GameTime = 3060 Then
                PutTeki1_1p(50, (B270 - 30) / 2 + WG - 140, -300, 4, 4)
            End If
            If m_GameTime = 3190 Then
                PutTeki1_1p(51, (B270 - 30) / 2 + WG + 70, -300, 4, 4)
            End If
            If m_GameTime = 3320 Then
                PutTeki1_1p(52, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            If m_GameTime = 3450 Then
                PutTeki1_1p(53, (B270 - 30) / 2 + WG - 160, -300, 4, 4)
                PutTeki1_1p(54, (B270 - 30) / 2 + WG + 160, -300, 4, 4)
            End If

            If m_GameTime = 3480 Then
                PutTeki1_1p(55, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            ' This block is listed last, but 3430 comes before 3450, so slot 56 appears before
            ' slots 53–55. It passes 2, 2 as the last two arguments where the other calls in this
            ' stage pass 4, 4.
            If m_GameTime = 3430 Then
                PutTeki1_1p(56, (B270 - 30) / 2 + WG, -300, 2, 2)
            End If
        End If
    End Sub

    '----------------------------------------------------------------------------------
    Sub Put_GameNo03()
        '----------------------------------------------------------------------------------

        If m_Back_No = 3 Then

            ' Stage 3 reuses the same slot numbering with its own timings. It starts with single
            ' slots 0 and 11 at 600 and 720, then pairs 1/12 at ±170 and 2/13 at ±210.
            If m_GameTime = 600 Then
                PutTeki1_1p(0, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            If m_GameTime = 720 Then
                PutTeki1_1p(11, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            If m_GameTime = 840 Then
                PutTeki1_1p(1, (B270 - 30) / 2 + WG - 170, -300, 4, 4)
                PutTeki1_1p(12, (B270 - 30) / 2 + WG + 170, -300, 4, 4)
            End If
            If m_GameTime = 960 Then
                PutTeki1_1p(2, (B270 - 30) / 2 + WG - 210, -300, 4, 4)
                PutTeki1_1p(13, (B270 - 30) / 2 + WG + 210, -300, 4, 4)
            End If
            If m_GameTime = 1080 Then
                PutTeki1_1p(3, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If
            If m_GameTime = 1200 Then
                PutTeki1_1p(14, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If


            If m_GameTime = 1260 Then
                PutTeki1_1p(20, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            If m_GameTime = 1320 Then
                PutTeki1_1p(21, (B270 - 30) / 2 + WG - 130, -300, 4, 4)
                PutTeki1_1p(22, (B270 - 30) / 2 + WG + 130, -300, 4, 4)
            End If

            If m_GameTime = 1380 Then
                PutTeki1_1p(24, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If


            ' From here several placements add 70 before the offset, so the pattern is mirrored
            ' about centre + 70 rather than the plain centre. For example, slots 31 and 32 land at
            ' centre - 80 and centre + 220.
            If m_GameTime = 1500 Then
                PutTeki1_1p(30, (B270 - 30) / 2 + WG + 70, -300, 4, 4)
            End If

            If m_GameTime = 1600 Then
                PutTeki1_1p(31, (B270 - 30) / 2 + WG + 70 - 150, -300, 4, 4)
                PutTeki1_1p(32, (B270 - 30) / 2 + WG + 70 + 150, -300, 4, 4)
            End If

            ' The side waves here use ±430 and y 300. Each of 1980, 2060 and 2140 is tested twice,
            ' so each of those ticks places one slot on the left and one on the right.
            If m_GameTime = 1980 Then
                PutTeki1_1p(33, (B270 - 30) / 2 - 430 + WG, 300, 4, 4)
            End If

            If m_GameTime = 2060 Then
                PutTeki1_1p(34, (B270 - 30) / 2 - 430 + WG, 300, 4, 4)
            End If

            If m_GameTime = 2140 Then
                PutTeki1_1p(35, (B270 - 30) / 2 - 430 + WG, 300, 4, 4)
            End If

            If m_GameTime = 1980 Then
                PutTeki1_1p(36, (B270 - 30) / 2 + 430 + WG, 300, 4, 4)
            End If

            If m_GameTime = 2060 Then
                PutTeki1_1p(37, (B270 - 30) / 2 + 430 + WG, 300, 4, 4)
            End If

            If m_GameTime = 2140 Then
                PutTeki1_1p(38, (B270 - 30) / 2 + 430 + WG, 300, 4, 4)
            End If


            ' Slot 39 at 2100 falls between the side waves at 2060 and 2140. Its block is
            ' evaluated on the same calls as theirs, and the order in the source is irrelevant.
            If m_GameTime = 2100 Then
                PutTeki1_1p(39, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            If m_GameTime = 2200 Then
                PutTeki1_1p(40, (B270 - 30) / 2 + WG - 100, -300, 4, 4)
            End If
            If m_GameTime = 2300 Then
                PutTeki1_1p(41, (B270 - 30) / 2 + WG + 100, -300, 4, 4)
            End If
            If m_GameTime = 2400 Then
                PutTeki1_1p(42, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            ' Slots 25–29 are placed after slots 39–42 even though their numbers are lower. The
            ' slot number only selects the entry and does not set the spawn order.
            If m_GameTime = 2480 Then
                PutTeki1_1p(25, (B270 - 30) / 2 + WG + 70 - 80, -300, 4, 4)
                PutTeki1_1p(26, (B270 - 30) / 2 + WG + 70 + 80, -300, 4, 4)
            End If

            If m_GameTime = 2560 Then
                PutTeki1_1p(27, (B270 - 30) / 2 + WG + 70 - 150, -300, 4, 4)
                PutTeki1_1p(28, (B270 - 30) / 2 + WG + 70 + 150, -300, 4, 4)
            End If

            If m_GameTime = 2640 Then
                PutTeki1_1p(29, (B270 - 30) / 2 + WG + 70, -300, 4, 4)
            End If



            If m_GameTime = 2800 Then
                PutTeki1_1p(43, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If
            If m_GameTime = 2950 Then
                PutTeki1_1p(44, (B270 - 30) / 2 + WG + 100, -300, 4, 4)
            End If
            If m_GameTime = 3100 Then
                PutTeki1_1p(45, (B270 - 30) / 2 + WG - 100, -300, 4, 4)
            End If
            If m_GameTime = 3250 Then
                PutTeki1_1p(46, (B270 - 30) / 2 + WG + 50, -300, 4, 4)
            End If
            If m_GameTime = 3400 Then
                PutTeki1_1p(47, (B270 - 30) / 2 + WG, -300, 4, 4)
            End If

            ' Slot 56 closes stage 3 at the same tick, centred position and 2, 2 arguments as in
            ' stage 2.
            If m_GameTime = 3430 Then
                PutTeki1_1p(56, (B270 - 30) / 2 + WG, -300, 2, 2)
            End If


        End If
    End Sub


    '----------------------------------------------------------------------------------
    Sub Put_GameNo04()
        '----------------------------------------------------------------------------------

        If m_Back_No = 4 Then
            ' Stage 4 places only slot 56, shifted 70 right of centre.
            If m_GameTime = 3430 Then
                PutTeki1_1p(56, (B270 - 30) / 2 + WG + 70, -300, 2, 2)
            End If

            ' This assignment overwrites the shared counter and moves it from 900 straight to
            ' 3400. Nothing in this routine is tested between those two values. The 3430 test
            ' above runs before this line, so the jump cannot trigger it on the same call.
            If m_GameTime = 900 Then
                m_GameTime = 3400
            End If

        End If

    End Sub


    '----------------------------------------------------------------------------------
    Sub Put_GameNo05()
        '----------------------------------------------------------------------------------

        If m_Back_No = 5 Then

            ' Stage 5 places slots 53–56 one at a time, 1000 ticks apart, all centred at y -510
            ' with 2, 2 as the last arguments.
            If m_GameTime = 1330 Then
                PutTeki1_1p(53, (B270 - 30) / 2 + WG, -510, 2, 2)
            End If

            If m_GameTime = 2330 Then
                PutTeki1_1p(54, (B270 - 30) / 2 + WG, -510, 2, 2)
            End If

            If m_GameTime = 3330 Then
                PutTeki1_1p(55, (B270 - 30) / 2 + WG, -510, 2, 2)
            End If

            If m_GameTime = 4330 Then
                PutTeki1_1p(56, (B270 - 30) / 2 + WG, -510, 2, 2)
            End If

        End If
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------------------------
    Sub InitTeki1_1_C_V1_Val0_0_0()
        '--------------------------------------------------------------------------------------------------------------------------------------------------

        'h:種類
        For h As Integer = 0 To 64
            ' The outer loop covers kinds 0–64 and this one covers entries 0–19, so every array
            ' needs bounds of at least (64, 19). All slot numbers passed to PutTeki1_1p above fall
            ' between 0 and 56, inside the first bound.
            For j As Integer = 0 To 19
                ' x is parked at B270 + 2550 and y at (B480 - 10) / 2. For example, if B480 were
                ' 480, y would be 235. Every entry starts from this same position.
                ch_Teki1_1_C_V1_Val0_0_0_x(h, j) = B270 + 2550
                ch_Teki1_1_C_V1_Val0_0_0_y(h, j) = (B480 - 10) / 2
                ' The dx, dy, dr and drt fields are cleared so that a reused entry carries no
                ' motion from an earlier run.
                ch_Teki1_1_C_V1_Val0_0_0_dx(h, j) = 0
                ch_Teki1_1_C_V1_Val0_0_0_dy(h, j) = 0
                ch_Teki1_1_C_V1_Val0_0_0_dr(h, j) = 0
                ch_Teki1_1_C_V1_Val0_0_0_drt(h, j) = 0
                ' The acnt, stf, bonbon and bonbon_cnt fields are zeroed for every entry, so
                ' nothing carries over between runs.
                ch_Teki1_1_C_V1_Val0_0_0_acnt(h, j) = 0
                ch_Teki1_1_C_V1_Val0_0_0_stf(h, j) = 0
                ch_Teki1_1_C_V1_Val0_0_0_bonbon(h, j) = 0
                ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(h, j) = 0
                ' Zero marks the entry as inactive. This routine sets every entry to zero and
                ' never sets any to another value.
                ch_Teki1_1_C_V1_Val0_0_0_active(h, j) = 0
            Next j
            ' The per-kind count is reset once for each h, after all 20 of its entries have been
            ' cleared.
            ch_Teki1_1_C_V1_Val0_0_0_cnt(h) = 0
        Next h
    End Sub

End Class
