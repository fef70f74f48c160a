' Fires and advances enemy bullet patterns for the ch_Teki1_1 enemies, but only while m_Back_No
' equals 2. Each pattern group follows the same scheme: loops over fixed index ranges call a Set
' routine for every enemy whose position and m_GameTime fall inside that group's windows, then the
' group's Move routine (or routines) runs once. Most groups need m_Game_Level of at least 1. The
' V18_108_En and V36 groups need at least 5. The groups run in a fixed order, so one enemy index
' can seed several patterns in a single call.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Move calls are not inside any level or time check, so each pattern's Move routine runs on
    ''' every call while m_Back_No is 2. This holds even when no Set call fired, or after a group's
    ''' time window has closed.
    ''' </summary>
    Sub Put_Teki1_1_Tama_No2()

        ' The whole body sits under this check. For any other m_Back_No, nothing in this method is
        ' fired or moved, not even bullets already seeded.
        If m_Back_No = 2 Then

            ' VB's And does not short-circuit, so every comparison in these conditions is
            ' evaluated for each index. ch_Teki1_1_Px and ch_Teki1_1_Py must accept indices up to
            ' 56, the highest index any loop here uses.
            If m_Game_Level >= 1 Then
                For I = 0 To 56
                    ' This group's y window runs from 60 to B480 + 120. Every later group stops at
                    ' B480 - 100 or less, so this group keeps firing over 220 more units of y. The
                    ' time window is 200 to 4200, both ends inclusive.
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 + 120 Then
                        ' Every index from 0 to 56 can seed this pattern. It is the only group
                        ' here whose loop starts at 0.
                        SetTeki1_1_C_V1_Val0_0_0(I)
                    End If
                Next I
            End If

            ' This Move runs after the Set loop above. The same Set-then-Move order repeats for
            ' each pattern group down the method.
            MoveTeki1_1_C_V1_Val0_0_0()

            If m_Game_Level >= 1 Then
                ' A range of 56 To 56 runs its body exactly once with I = 56. The same
                ' single-index form is used for index 56, and once for 55, in later groups.
                For I = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val00_0_0(I)
                    End If
                Next I
            End If

            MoveTeki1_1_C_V2_Val00_0_0()

            If m_Game_Level >= 1 Then
                ' V2_Val0_0_0 is seeded from four separate index ranges before its one Move at the
                ' end. The ranges 5–9, 15–19 and 20–23 stop at m_GameTime 3200, while 36–56 runs
                ' to 4200. At m_GameTime 3500, for example, only indices 36 to 56 can still seed
                ' this pattern.
                For I = 5 To 9
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val0_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 15 To 19
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val0_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 20 To 23
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val0_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 36 To 56
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val0_0_0(I)
                    End If
                Next I
            End If

            MoveTeki1_1_C_V2_Val0_0_0()

            ' Indices 20–23 and 56 already took part in V2_Val0_0_0 above. When both windows pass,
            ' an index seeds V2_Val1_0_0 as well in the same call.
            If m_Game_Level >= 1 Then
                For I = 20 To 23
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val1_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                ' This range stops at 52, so indices 53 and 54 never seed V2_Val1_0_0. Index 56 is
                ' handled by the single-index loop below.
                For I = 36 To 52
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val1_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val1_0_0(I)
                    End If
                Next I
            End If

            MoveTeki1_1_C_V2_Val1_0_0()

            ' V2_Val2_0_0 uses a narrower range than Val1: it starts at 39 rather than 36, plus
            ' index 56.
            If m_Game_Level >= 1 Then
                For I = 39 To 52
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val2_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val2_0_0(I)
                    End If
                Next I
            End If

            MoveTeki1_1_C_V2_Val2_0_0()

            If m_Game_Level >= 1 Then
                ' Only indices 48 to 52 seed V2_Val3_0_0, and its Move runs right after.
                For I = 48 To 52
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val3_0_0(I)
                    End If
                Next I
            End If

            MoveTeki1_1_C_V2_Val3_0_0()

            If m_Game_Level >= 1 Then
                ' The CLR_V6 and CLR_V10 groups are the only ones whose time window reaches 5200.
                ' They keep firing after every 3200 and 4200 window below has closed.
                For I = 24 To 29
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_CLR_V6_Val0_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_CLR_V6_Val0_0_0(I)
                    End If
                Next I
            End If

            MoveTeki1_1_CLR_V6_Val0_0_0()

            If m_Game_Level >= 1 Then
                ' CLR_V10 uses indices 5–9, 15–19 and 56. All three share the same time and y
                ' windows before one Move call.
                For I = 5 To 9
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_CLR_V10_Val0_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 15 To 19
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_CLR_V10_Val0_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_CLR_V10_Val0_0_0(I)
                    End If
                Next I
            End If

            MoveTeki1_1_CLR_V10_Val0_0_0()

            If m_Game_Level >= 1 Then
                For I = 36 To 38
                    ' The YW groups also check x. It must lie at least 80 units inside both edges
                    ' of the band from WG to B270 + WG. The y window is 70 to B480 - 70, trimmed
                    ' by 70 at each end instead of 60 and 100.
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 70 And ch_Teki1_1_Py(I) <= B480 - 70 Then
                        SetTeki1_1_YW_V2_Val0_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                ' For 39–47 and 56, one passing check seeds all three YW variants. For 36–38 and
                ' 48–52, it seeds only Val0_0_0.
                For I = 39 To 47
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 70 And ch_Teki1_1_Py(I) <= B480 - 70 Then
                        SetTeki1_1_YW_V2_Val0_0_0(I)
                        SetTeki1_1_YW_V2_Val0_0_1(I)
                        SetTeki1_1_YW_V2_Val0_0_2(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 48 To 52
                    ' For 48–52 the YW window runs to m_GameTime 4200, while 36–47 stop at 3200.
                    ' Index 56 runs to 5200.
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 70 And ch_Teki1_1_Py(I) <= B480 - 70 Then
                        SetTeki1_1_YW_V2_Val0_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 70 And ch_Teki1_1_Py(I) <= B480 - 70 Then
                        SetTeki1_1_YW_V2_Val0_0_0(I)
                        SetTeki1_1_YW_V2_Val0_0_1(I)
                        SetTeki1_1_YW_V2_Val0_0_2(I)
                    End If
                Next I
            End If

            ' All three YW Move routines run in sequence, whichever variants were seeded in this
            ' call.
            MoveTeki1_1_YW_V2_Val0_0_0()
            MoveTeki1_1_YW_V2_Val0_0_1()
            MoveTeki1_1_YW_V2_Val0_0_2()

            ' The V18_108_En groups need level 5 or higher. Below that, their Set calls never
            ' fire, but the Move calls at 229–252 still run.
            If m_Game_Level >= 5 Then
                For I = 20 To 23
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_V18_108_En_Val0_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 5 Then
                ' Indices 39 to 52 seed both the Val0_0_0 and Val0_0_1 variants for each enemy
                ' that passes.
                For I = 39 To 52
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_V18_108_En_Val0_0_0(I)
                        SetTeki1_1_V18_108_En_Val0_0_1(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 5 Then
                For I = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_V18_108_En_Val0_0_0(I)
                        SetTeki1_1_V18_108_En_Val0_0_1(I)
                    End If
                Next I
            End If

            MoveTeki1_1_V18_108_En_Val0_0_0()
            MoveTeki1_1_V18_108_En_Val0_0_1()

            ' The Val1 and Val2 patterns of V18_108_En come only from index 56. That index can
            ' therefore seed five V18_108_En routines in one call when level, time and y all pass.
            If m_Game_Level >= 5 Then
                For I = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_V18_108_En_Val1_0_0(I)
                        SetTeki1_1_V18_108_En_Val1_0_1(I)
                    End If
                Next I
            End If

            MoveTeki1_1_V18_108_En_Val1_0_0()
            MoveTeki1_1_V18_108_En_Val1_0_1()

            If m_Game_Level >= 5 Then
                For I = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_V18_108_En_Val2_0_0(I)
                    End If
                Next I
            End If

            MoveTeki1_1_V18_108_En_Val2_0_0()

            ' V36 covers indices 5–9, 15–19, 20–29, 36–52 and 55–56, also gated on level 5. The
            ' 20–29 range overlaps with groups that split it into 20–23 and 24–29.
            If m_Game_Level >= 5 Then
                For I = 5 To 9
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_V36_Val0_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 5 Then
                For I = 15 To 19
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_V36_Val0_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 5 Then
                For I = 20 To 29
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_V36_Val0_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 5 Then
                For I = 36 To 52
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        ' Only V36_Val0_0_0 is seeded in this method. Both V36 Move routines still
                        ' run below.
                        SetTeki1_1_V36_Val0_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 5 Then
                For I = 55 To 56
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_V36_Val0_0_0(I)
                    End If
                Next I
            End If

            MoveTeki1_1_V36_Val0_0_0()
            ' MoveTeki1_1_V36_Val0_0_1 runs here after Val0_0_0, although no V36_Val0_0_1 Set call
            ' appears in this method.
            MoveTeki1_1_V36_Val0_0_1()

            If m_Game_Level >= 1 Then
                For I = 5 To 9
                    ' The BW groups use the tightest window in the method. X is 80 units inside
                    ' the WG band, and y runs from 130 to B480 - 170. An enemy near the top or
                    ' bottom that still fires other patterns can skip these.
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        ' For 5–9, 15–19 and 20–23, a passing index seeds BW Val0 and Val1
                        ' together.
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                        SetTeki1_1_BW_V2_Val1_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 15 To 19
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                        SetTeki1_1_BW_V2_Val1_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 20 To 23
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                        SetTeki1_1_BW_V2_Val1_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 24 To 29
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        ' Indices 24 to 29 seed only BW Val0_0_0.
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 36 To 42
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        ' BW combinations differ by range. 36–42 and 56 seed all four variants,
                        ' 43–47 and 55 seed Val0 to Val2, and 48–52 seed Val0, Val1 and Val3,
                        ' skipping Val2.
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                        SetTeki1_1_BW_V2_Val1_0_0(I)
                        SetTeki1_1_BW_V2_Val2_0_0(I)
                        SetTeki1_1_BW_V2_Val3_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 43 To 47
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                        SetTeki1_1_BW_V2_Val1_0_0(I)
                        SetTeki1_1_BW_V2_Val2_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 48 To 52
                    ' Only 48–52, 55 and 56 keep BW firing up to m_GameTime 4200. Every other BW
                    ' range stops at 3200.
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                        SetTeki1_1_BW_V2_Val1_0_0(I)
                        SetTeki1_1_BW_V2_Val3_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 55 To 55
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                        SetTeki1_1_BW_V2_Val1_0_0(I)
                        SetTeki1_1_BW_V2_Val2_0_0(I)
                    End If
                Next I
            End If

            If m_Game_Level >= 1 Then
                For I = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                        SetTeki1_1_BW_V2_Val1_0_0(I)
                        SetTeki1_1_BW_V2_Val2_0_0(I)
                        SetTeki1_1_BW_V2_Val3_0_0(I)
                    End If
                Next I
            End If

            ' All four BW Move routines run after every BW Set loop has finished. These are the
            ' last pattern updates in the method.
            MoveTeki1_1_BW_V2_Val0_0_0()
            MoveTeki1_1_BW_V2_Val1_0_0()
            MoveTeki1_1_BW_V2_Val2_0_0()
            MoveTeki1_1_BW_V2_Val3_0_0()

        End If

    End Sub
End Class
