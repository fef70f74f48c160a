' When m_Back_No is 1, runs a fixed sequence of Tama patterns over the ch_Teki1_1 slot arrays,
' each pattern in two phases: Set calls for the slots that pass a check, then one Move call for
' that pattern. A slot passes when m_GameTime is inside the pattern's window (from 200 up to 3200,
' 4200 or 5200, depending on the slot range) and ch_Teki1_1_Py lies inside a vertical band; the YW
' and BW patterns also need ch_Teki1_1_Px inside a horizontal band shifted by WG. Move calls are
' not gated by level, time or position, so they run on every call while m_Back_No is 1. Patterns
' run in source order, so one pattern's Set and Move both finish before the next pattern's checks
' begin.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "宣言部"
    'メインルーチンでの使用変数などを宣言する

    Sub Put_Teki1_1_Tama_No1()
        'Tama定型No1 V1を出します

        If m_Back_No = 1 Then
            If m_Game_Level >= 1 Then '思考Lv1
                ' Slots 0 to 18 pass when m_GameTime is from 200 to 3200 inclusive and Py is from
                ' 100 to B480 - 100 inclusive. For example, Py = 100 passes and Py = 99 does not.
                For I = 0 To 18 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V1_Val0_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                ' Slots 51 to 56 have the longest window, ending at 5200. At m_GameTime = 3500,
                ' slots 0 to 18 have already stopped passing, while these slots still pass.
                For I = 51 To 56
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V1_Val0_0_0(I)
                    End If
                Next I
            End If
            ' One Move call covers all V1 spawns from both loops above, and it still runs after
            ' the windows close.
            MoveTeki1_1_C_V1_Val0_0_0()

            'Tama定型No3 V3を出します
            If m_Game_Level >= 1 Then '思考Lv1
                ' V3 uses a lower Py floor of 60 instead of 100, and its window ends at 4200, for
                ' slots 48 to 50 only.
                For I = 48 To 50
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V3_Val0_0_0(I)
                    End If
                Next I
            End If
            MoveTeki1_1_C_V3_Val0_0_0()
            'Tama定型No5 V5を出します
            If m_Game_Level >= 1 Then '思考Lv1
                ' V5 uses exactly the same slots and condition as V3, so the two patterns always
                ' spawn from the same slots in the same calls.
                For I = 48 To 50
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V5_Val0_0_0(I)
                    End If
                Next I
            End If
            MoveTeki1_1_C_V5_Val0_0_0()
            'Tama定型No2 V2を出します
            If m_Game_Level >= 1 Then '思考Lv1
                ' V2 is built from five slot ranges, each with its own bounds: 0–18 and 25–27 use
                ' window 3200 with floor 100; 38–41 use window 3200 with floor 60; 48–50 use 4200
                ' with floor 60; 51–56 use 5200 with floor 60.
                For I = 0 To 18 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val0_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                For I = 25 To 27 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val0_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                For I = 38 To 41 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val0_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                For I = 48 To 50 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val0_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                For I = 51 To 56 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val0_0_0(I)
                    End If
                Next I
            End If
            ' A single Move call follows all five V2 ranges, so every V2 Set made this call
            ' happens before any V2 movement.
            MoveTeki1_1_C_V2_Val0_0_0()
            'Tama定型No2 V2-1側面性を出します
            If m_Game_Level >= 1 Then '思考Lv1
                ' Val1 is set only for slots 38 to 41 here and for slot 56 below. Other V2 slots
                ' never get this variant.
                For I = 38 To 41 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val1_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                For I = 56 To 56 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val1_0_0(I)
                    End If
                Next I
            End If
            MoveTeki1_1_C_V2_Val1_0_0()
            'Tama定型No2 V2-2側面性を出します
            If m_Game_Level >= 1 Then '思考Lv1
                ' Val2 of V2 uses the same slots and check as the 38–41 Val1 pass, so it comes
                ' from a subset of the slots that get Val1.
                For I = 38 To 41 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_C_V2_Val2_0_0(I)
                    End If
                Next I
            End If
            MoveTeki1_1_C_V2_Val2_0_0()
            'Tama定型No6 V6を出します
            If m_Game_Level >= 1 Then '思考Lv1
                ' CLR_V6 is set for three groups with different bounds: slots 25–27 use floor 100
                ' and window 3200, slots 48–50 use floor 60 and 4200, and slot 56 uses floor 60
                ' and 5200.
                For I = 25 To 27 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_CLR_V6_Val0_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                For I = 48 To 50 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_CLR_V6_Val0_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                For I = 56 To 56 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_CLR_V6_Val0_0_0(I)
                    End If
                Next I
            End If
            MoveTeki1_1_CLR_V6_Val0_0_0()
            'Tama定型No18内向No108Enを出します
            If m_Game_Level >= 5 Then '思考Lv5
                For I = 48 To 50 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_V18_108_En_Val0_0_0(I)
                        SetTeki1_1_V18_108_En_Val0_0_1(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 5 Then '思考Lv5
                For I = 51 To 56 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_V18_108_En_Val0_0_0(I)
                        SetTeki1_1_V18_108_En_Val0_0_1(I)
                    End If
                Next I
            End If
            ' Both Move calls run even at levels below 5, so they are made whether or not either
            ' variant was set this call.
            MoveTeki1_1_V18_108_En_Val0_0_0()
            MoveTeki1_1_V18_108_En_Val0_0_1()
            'Tama定型No36内向を出します
            If m_Game_Level >= 5 Then '思考Lv5
                ' V36 needs level 5 and covers slots 38–41, 48–50 and 51–56, whose windows end at
                ' 3200, 4200 and 5200 respectively.
                For I = 38 To 41
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_V36_Val0_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 5 Then '思考Lv5
                For I = 48 To 50
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_V36_Val0_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 5 Then '思考Lv5
                For I = 51 To 56
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 60 And ch_Teki1_1_Py(I) <= B480 - 100 Then
                        SetTeki1_1_V36_Val0_0_0(I)
                    End If
                Next I
            End If
            ' Two Move calls follow, for Val0_0_0 and Val0_0_1, while the Set loops above call
            ' only Val0_0_0.
            MoveTeki1_1_V36_Val0_0_0()
            MoveTeki1_1_V36_Val0_0_1()
            'Tama定型No2 YW_V2鋭い追尾性を出します
            If m_Game_Level >= 1 Then '思考Lv1
                ' The YW and BW patterns use a tighter box than the others: Px from 80 + WG to
                ' B270 - 80 + WG, and Py from 130 to B480 - 170. Changing WG shifts only the
                ' horizontal band. YW is checked for slot 56 alone.
                For I = 56 To 56 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_YW_V2_Val0_0_0(I)
                    End If
                Next I
            End If
            MoveTeki1_1_YW_V2_Val0_0_0()
            'Tama定型No2 YW_V2鋭い追尾性を出します
            If m_Game_Level >= 1 Then '思考Lv1
                ' The three YW variants repeat the same check in separate passes, each followed by
                ' its own Move. Variant _0 is therefore set and moved before variant _1 is even
                ' set.
                For I = 56 To 56 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_YW_V2_Val0_0_1(I)
                    End If
                Next I
            End If
            MoveTeki1_1_YW_V2_Val0_0_1()
            'Tama定型No2 YW_V2鋭い追尾性を出します
            If m_Game_Level >= 1 Then '思考Lv1
                For I = 56 To 56 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_YW_V2_Val0_0_2(I)
                    End If
                Next I
            End If
            MoveTeki1_1_YW_V2_Val0_0_2()
            'Tama定型No2 BW_V2鋭い追尾性を出します
            If m_Game_Level >= 1 Then '思考Lv1
                ' Slots 15 to 18 get only BW Val0, and their window ends at 3200, earlier than
                ' every other BW range.
                For I = 15 To 18 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 3200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                ' For slots 19–24, 25–27, 42–47 and 48–50, each passing slot gets both Val0 and
                ' Val1 in one step, with the window ending at 4200.
                For I = 19 To 24 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                        SetTeki1_1_BW_V2_Val1_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                For I = 25 To 27 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                        SetTeki1_1_BW_V2_Val1_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                ' Slots 38 to 41 get only Val0 here, although their window also runs to 4200.
                For I = 38 To 41 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                For I = 42 To 47 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                        SetTeki1_1_BW_V2_Val1_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                For I = 48 To 50 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 4200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                        SetTeki1_1_BW_V2_Val1_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                ' This range overlaps the next one. Slots 51 and 52 get only Val0, while slots 53
                ' to 56 can get Val0 here and Val1 in the next loop, in two separate passes.
                For I = 51 To 56 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val0_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                For I = 53 To 56 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val1_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                ' Val2 and Val3 are checked only for slot 56, so slot 56 is the one slot that can
                ' receive all four BW variants in one call.
                For I = 56 To 56 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val2_0_0(I)
                    End If
                Next I
            End If
            If m_Game_Level >= 1 Then '思考Lv1
                For I = 56 To 56 Step 1
                    If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 80 + WG And ch_Teki1_1_Px(I) <= B270 - 80 + WG And ch_Teki1_1_Py(I) >= 130 And ch_Teki1_1_Py(I) <= B480 - 170 Then
                        SetTeki1_1_BW_V2_Val3_0_0(I)
                    End If
                Next I
            End If
            ' The four BW Move calls run in variant order after every BW Set, so a variant set in
            ' this call is moved once in this same call.
            MoveTeki1_1_BW_V2_Val0_0_0()
            MoveTeki1_1_BW_V2_Val1_0_0()
            MoveTeki1_1_BW_V2_Val2_0_0()
            MoveTeki1_1_BW_V2_Val3_0_0()
        End If
    End Sub

#End Region

End Class
