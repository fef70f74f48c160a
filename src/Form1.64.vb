' Runs stage-specific enemy shot schedules for stages 3 and 4, and draws a vertical staff-roll
' column. Each Put_Teki1_1_Tama sub works only when m_Back_No matches its stage. Inside, a run of
' blocks checks m_Game_Level, m_GameTime and each listed enemy's position in ch_Teki1_1_Px and
' ch_Teki1_1_Py. It calls a pattern's Set routine for every index that passes, then calls that
' pattern's Move routine once, whether or not any Set call happened. The Draw_Ptn_Kz_Str subs
' stretch one image into a column of thirteen copies on a bitmap, placed from ch_StaffRoll1_1_Px
' and Py, but only while m_Kz_Stfr_On equals 1.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	
    '七大叙事詩
    Public Sub Put_Teki1_1_Tama_No3()
        ' Stage gate: when m_Back_No is anything but 3, the sub does nothing at all, including
        ' every Move call below, so these patterns are advanced only while stage 3 is active.
        If m_Back_No = 3 Then

            'Atom-Satan Age  イベントB{襲撃}
            '******************************

            '---#358:410:10:弾401:条件ランダム(1/16)・条件敵位置・消滅敵1-36・攻撃500---
            'TekiWaza_Skilも
            'アトムサタンエイジ=△三角対空型
            'core0:原子核青:INVINCIBLE0000:INVINCILEON
            'frame1:円環白:INVINCILEOFF
            'text0o1:387VA:015
            'text0o2:387:010
            '亜空虚像=青丸銀核
            '天腕=光武赤黒
            '裂傷=龍爪赤黒
            '孔雀波紋=黒孔雀波紋

            If m_Game_Level >= 1 Then
                ' Each If block declares its own i. VB scopes a Dim inside an If block to that
                ' block, so the repeated declarations in this sub don't clash.
                Dim i As Integer
                ' Indices 39 to 47 inclusive give nine enemies. Each one is tested on its own, so
                ' in one pass some may get a Set call while others in the range don't.
                For i = 39 To 47                                             '３WAY・敵数9。敵１番号39から47 
                    ' The time window is inclusive: at m_GameTime 200 or 4200 the test passes, and
                    ' at 199 or 4201 it fails. VB's And evaluates both sides, which does no harm
                    ' here because both sides are plain comparisons.
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        ' Vertical gate: Py must be at least 60 and at most B480 - 100, so enemies
                        ' near the top or bottom edge don't trigger this pattern.
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            ' The same Set routine is called once for each passing index, and the
                            ' block below calls it again for index 56, so one pass can feed it up
                            ' to ten times.
                            SetTeki1_1_C_V2_Val00_0_0(i)
                        End If
                    End If
                Next i
            End If


            If m_Game_Level >= 1 Then
                Dim i As Integer
                ' A For range with equal bounds runs exactly once with i = 56. This lets the
                ' single enemy use the same gate code as the multi-enemy ranges.
                For i = 56 To 56                                             '円周直下撃ち・敵３番号56
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            SetTeki1_1_C_V2_Val00_0_0(i)
                        End If
                    End If

                Next i
            End If
            ' Runs once per pass, after both Set blocks for this pattern and outside every level,
            ' time and position check. It still runs when m_Game_Level is below 1 or m_GameTime is
            ' past 4200; only the stage gate stops it.
            MoveTeki1_1_C_V2_Val00_0_0()                   '一斉射撃重複 2012/2/20	複数格納 


            '---#361:410:36:弾402:条件50%亜空撃ち・円21中央・消滅敵29・攻撃500---

            'アトムサタンエイジ=△三角対空型
            'text0o1:387VA:015
            'text0o2:387:010

            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 0 To 19                                              '2WAY・敵数20。敵１番号0から19
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        ' The bottom limit here is B480 + 120 rather than B480 - 100, so an enemy
                        ' up to 220 units further down still qualifies for these three Set calls.
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 + 120 Then
                            ' The three Set variants are called in order _0, _1, _2 for the same
                            ' index, and each has its own mover after the four feeding blocks.
                            SetTeki1_1_C_V1_Val0_0_0(i)                      '（自機狙い弾）敵１
                            SetTeki1_1_C_V1_Val0_0_1(i)                      '（自機狙い弾）敵１
                            SetTeki1_1_C_V1_Val0_0_2(i)                      '（自機狙い弾）敵１
                        End If
                    End If

                Next i
            End If

            'アトムサタンエイジ=△三角対空型
            'text0o1:387VA:015
            'text0o2:387:010

            If m_Game_Level >= 1 Then
                Dim i As Integer
                ' Indices 20 to 38 give nineteen enemies. This range feeds only the _0 variant;
                ' the other ranges also feed _1 and _2.
                For i = 20 To 38                                             '3WAY・敵数19。敵１番号20から38 
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 + 120 Then
                            SetTeki1_1_C_V1_Val0_0_0(i)                      '（自機狙い弾）敵１
                        End If
                    End If

                Next i
            End If

            'アトムサタンエイジ=△三角対空型
            'text0o1:387VA:015
            'text0o2:387:010

            If m_Game_Level >= 1 Then
                Dim i As Integer
                ' The same nine indices were checked at the first block with the tighter B480 -
                ' 100 limit. An enemy between B480 - 100 and B480 + 120 gets only these calls, not
                ' the earlier pattern.
                For i = 39 To 47                                             '3WAY・敵数9。敵１番号39から47 
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 + 120 Then
                            SetTeki1_1_C_V1_Val0_0_0(i)                      '（自機狙い弾）敵１
                            SetTeki1_1_C_V1_Val0_0_1(i)                      '（自機狙い弾）敵１
                            SetTeki1_1_C_V1_Val0_0_2(i)                      '（自機狙い弾）敵１
                        End If
                    End If

                Next i
            End If

            'アトムサタンエイジ=△三角対空型
            'text0o1:387VA:015
            'text0o2:387:010

            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 56 To 56                                             '円周直下撃ち・敵３番号56
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        ' Index 56 passes through every pattern group in this sub, so in one pass
                        ' it can get Set calls from several patterns at once.
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 + 120 Then
                            SetTeki1_1_C_V1_Val0_0_0(i)                      '（自機狙い弾）敵１
                            SetTeki1_1_C_V1_Val0_0_1(i)                      '（自機狙い弾）敵１
                            SetTeki1_1_C_V1_Val0_0_2(i)                      '（自機狙い弾）敵１
                        End If
                    End If

                Next i
            End If


            ' The three movers run after all four feeding blocks (0–19, 20–38, 39–47 and 56), so
            ' each advances whatever those blocks fed this pass, in the order _0, _1, _2.
            MoveTeki1_1_C_V1_Val0_0_0()                            '個別移動処理:敵１ 到達点未設定・パワーＰ設置・（自機狙い弾）敵１・直進弾
            MoveTeki1_1_C_V1_Val0_0_1()                            '個別移動処理:敵１ 到達点未設定・パワーＰ設置・（自機狙い弾）敵１・直進弾
            MoveTeki1_1_C_V1_Val0_0_2()                            '個別移動処理:敵１ 到達点未設定・パワーＰ設置・（自機狙い弾）敵１・直進弾


            '---#363:410:38:弾403:条件50%亜空撃ち・規則弾3中10・消滅敵20-36・攻撃500---

            'アトムサタンエイジ=△三角対空型
            'text0o1:387VA:015
            'text0o2:387:010

            If m_Game_Level >= 1 Then
                Dim i As Integer
                ' Indices 20 to 32 give thirteen enemies, a subset of the 20–38 range used above.
                For i = 20 To 32                                             '3WAY・敵数13。敵１番号20から32 
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            SetTeki1_1_C_V2_Val0_0_0(i)                      '３WAY弾(前方向>再誘導前進)敵１
                        End If
                    End If

                Next i
            End If

            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 56 To 56                                             '円周直下撃ち・敵３番号56
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        ' Uses the tighter B480 - 100 bottom limit again, unlike the B480 + 120 of
                        ' the previous group.
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            SetTeki1_1_C_V2_Val0_0_0(i)                      '３WAY弾(前方向>再誘導前進)敵１
                        End If
                    End If

                Next i
            End If
            ' Runs after both of its feeding blocks (20–32 and 56) and before the circle-pattern
            ' group starts.
            MoveTeki1_1_C_V2_Val0_0_0()                          '個別移動処理:敵１ 到達点未設定・パワーＰ設置・３WAY弾(前方向>再誘導前進)敵１・１匹再誘導
            'アトムサタンエイジ=△三角対空型
            'text0o1:387VA:015
            'text0o2:387:010

            If m_Game_Level >= 1 Then
                Dim i As Integer
                ' Indices 30 to 32 give three enemies; the next block adds 43 to 47 (five more) to
                ' the same circle pattern.
                For i = 30 To 32                                             '円周撃ち・敵４番号30-32
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            SetTeki1_1_C_V2_Val1_0_0(i)
                        End If                      '円周撃ち ゲームスタート().敵１位置().敵弾１位置()
                    End If

                Next i
            End If
            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 43 To 47                                             '円周撃ち・敵４番号43-47
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            ' An enemy in 43–47 can also have passed the earlier 39–47 blocks this
                            ' pass, so it may feed several patterns in the same pass.
                            SetTeki1_1_C_V2_Val1_0_0(i)                      '円周撃ち ゲームスタート().敵１位置().敵弾１位置()
                        End If

                    End If

                Next i
            End If

            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 56 To 56                                             '円周直下撃ち・敵３番号56
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            SetTeki1_1_C_V2_Val1_0_0(i)                      '円周撃ち ゲームスタート().敵１位置().敵弾１位置()
                        End If

                    End If

                Next i
            End If

            ' Runs after all three Val1 feeding blocks (30–32, 43–47 and 56).
            MoveTeki1_1_C_V2_Val1_0_0()                          '個別移動処理:敵１ 到達点未設定・パワーＰ設置・円周撃ち・直進弾


            'アトムサタンエイジ=△三角対空型
            'text0o1:387VA:015
            'text0o2:387:010

            If m_Game_Level >= 1 Then
                Dim i As Integer
                ' Only indices 39 to 42 feed this two-way pattern; 43 to 47 were given to the
                ' circle pattern above.
                For i = 39 To 42                                             '2WAY・敵数4。敵１番号39から42 
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            SetTeki1_1_C_V2_Val2_0_0(i)
                        End If                      '２WAY弾(前方向)敵１
                    End If

                Next i
            End If

            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 56 To 56                                             '円周直下撃ち・敵３番号56
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            SetTeki1_1_C_V2_Val2_0_0(i)                      '２WAY弾(前方向)敵１
                        End If

                    End If

                Next i
            End If
            ' Runs after its two feeding blocks, in the same Set-then-Move order as the groups
            ' above.
            MoveTeki1_1_C_V2_Val2_0_0()                          '個別移動処理:敵１ 到達点未設定・パワーＰ設置・２WAY弾(前方向)敵１・直進弾


            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            ' Val3 is fed only by index 56 in this sub.
                            SetTeki1_1_C_V2_Val3_0_0(i)
                        End If
                    End If

                Next i
            End If
            ' Runs on every stage-3 pass even when index 56 fails the gate, so earlier Val3 state
            ' keeps being advanced.
            MoveTeki1_1_C_V2_Val3_0_0()                          '個別移動処理:敵１ 到達点未設定・パワーＰ設置・２WAY弾(前方向)敵１・直進弾

            'アトムサタンエイジ=△三角対空型
            'text0o1:387VA:015
            'text0o2:387:010
            '亜空虚像=青丸銀核
            '天腕=光武赤黒

            '---#382:410:149:弾409:エネミー位置・直進・消滅敵27-36・攻撃500---

            '直進弾		2011/12/11
            '<TekiWaza_Skill>

            'text0o1:387:015
            'text0o2:387VA:010

            If m_Game_Level >= 5 Then
                ' Level gate of 5: at levels 1 to 4 these Set calls are skipped, while the movers
                ' just below still run.
                Dim i As Integer
                For i = 56 To 56                                             '天腕
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            ' The two variants are fed in order _0 then _1 for the same enemy, and
                            ' their movers run in the same order.
                            SetTeki1_1_V18_108_En_Val0_0_0(i)                      '２段弾 109核中
                            SetTeki1_1_V18_108_En_Val0_0_1(i)                      '２段弾 109核中
                        End If
                    End If

                Next i
            End If

            ' Placed right after its single feeding block, before the Val1 pair is fed.
            MoveTeki1_1_V18_108_En_Val0_0_0()           '個別移動処理:敵１ 到達点未設定・パワーＰ設置・２段弾 109核中・エネミー位置
            MoveTeki1_1_V18_108_En_Val0_0_1()           '個別移動処理:敵１ 到達点未設定・パワーＰ設置・２段弾 109核中・エネミー位置

            '---#383:410:150:弾410:エネミー位置・直進・消滅敵27-36・攻撃700---

            '２段直進弾		2011/12/11
            '<TekiWaza_Skill>

            'text0o1:387:015
            'text0o2:387VA:010			2012/8/2	2012/12/5		2014/5/16		2015/2/15		2020/08/14

            If m_Game_Level >= 5 Then
                Dim i As Integer
                For i = 56 To 56                                             '天腕
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            ' This Val1 pair uses the same index, level and gates as the Val0 pair
                            ' above, so both pairs trigger together or not at all.
                            SetTeki1_1_V18_108_En_Val1_0_0(i)                      '２段弾 109核中
                            SetTeki1_1_V18_108_En_Val1_0_1(i)                      '２段弾 109核中
                        End If
                    End If

                Next i
            End If

            ' Both Val1 movers run on every stage-3 pass, whatever the level.
            MoveTeki1_1_V18_108_En_Val1_0_0()           '個別移動処理:敵１ 到達点未設定・パワーＰ設置・２段弾 109核中・エネミー位置
            MoveTeki1_1_V18_108_En_Val1_0_1()           '個別移動処理:敵１ 到達点未設定・パワーＰ設置・２段弾 109核中・エネミー位置

            '---#402:410:448:弾411:自機狙わず円中・1周期・消滅敵21-32・攻撃500---
            'TekiWaza_Skilも

            'アトムサタンエイジ=△三角対空型
            'core0:原子核青:INVINCIBLE0000:INVINCILEON
            'frame1:円環白:INVINCILEOFF
            'text0o1:387VA:015
            'text0o2:387:010
            '亜空虚像=青丸銀核
            '天腕=光武赤黒
            '裂傷=龍爪赤黒
            '孔雀波紋=黒孔雀波紋

            If m_Game_Level >= 5 Then
                Dim i As Integer
                ' Indices 20 to 32 feed the V36 pattern here, and the next block adds 39 to 42.
                For i = 20 To 32                                             '円周撃ち・敵４番号20‐32
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            SetTeki1_1_V36_Val0_0_0(i)                      '円周撃ち ゲームスタート().敵１位置().敵弾１位置()
                        End If

                    End If
                Next i
            End If
            If m_Game_Level >= 5 Then
                Dim i As Integer
                For i = 39 To 42                                             '円周撃ち・敵３番号39‐42
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            SetTeki1_1_V36_Val0_0_0(i)                      '円周撃ち ゲームスタート().敵１位置().敵弾１位置()
                        End If

                    End If
                Next i
            End If
            ' Both V36 movers run on every pass of stage 3, in the order _0 then _1, after the two
            ' feeding blocks.
            MoveTeki1_1_V36_Val0_0_0()                 '個別移動処理:敵１ 到達点未設定・パワーＰ設置・円周撃ち・直進弾
            MoveTeki1_1_V36_Val0_0_1()                 '個別移動処理:敵１ 到達点未設定・パワーＰ設置・円周撃ち・直進弾

            '---#241:410:22:弾301:エネミー位置・条件ランダム(4/16)・条件敵位置・消滅敵18-38・攻撃500---
            'TekiWaza_Skilも


            '亜空虚像=青丸銀核
            '天腕=光武赤黒

            '<TekiWaza_Skill>

            'アトムサタンエイジ=△三角対空型
            'text0o1:387VA:015
            'text0o2:387:010

            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 39 To 47
                    ' This pattern's window ends at 5200 rather than 4200, so it keeps triggering
                    ' for 1000 time units after the other stage-3 patterns stop.
                    If m_GameTime >= 200 And m_GameTime <= 5200 Then        'ゲーム時間による制限
                        ' Box gate: Px must lie between 80 + WG and B270 - 80 + WG, and Py between
                        ' 70 and B480 - 70. For example, with a WG of 10, Px must be from 90 to
                        ' B270 - 70.
                        If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= B270 - 80 + WG And ch_Teki1_1_Py(i) >= 70 And ch_Teki1_1_Py(i) <= B480 - 70 Then
                            SetTeki1_1_YW_V2_Val0_0_0(i)
                            '３段弾(自機狙い弾)
                        End If
                    End If

                Next i
            End If
            ' The yellow three-stage mover runs once after the 39–47 block, outside its level,
            ' time and box checks.
            MoveTeki1_1_YW_V2_Val0_0_0()    '個別移動処理:敵１ 到達点未設定・パワーＰ設置・３段弾(自機狙い弾)・黄色

            '七大叙事詩移行完成型機材が復活している。｛37}　　
            'アトムサタンエイジ=△三角対空型
            'text0o1:387VA:015
            'text0o2:387:010

            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 20 To 32
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        ' A tighter box than the yellow pattern: Py must be from 130 to B480 -
                        ' 170, while the horizontal bounds stay the same.
                        If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= B270 - 80 + WG And ch_Teki1_1_Py(i) >= 130 And ch_Teki1_1_Py(i) <= B480 - 170 Then
                            SetTeki1_1_BW_V2_Val0_0_0(i)
                            '３段弾(自機狙い弾)
                        End If
                    End If

                Next i

            End If
            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 39 To 47
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= B270 - 80 + WG And ch_Teki1_1_Py(i) >= 130 And ch_Teki1_1_Py(i) <= B480 - 170 Then
                            ' Indices 39–47 feed the same BW Val0 routine as 20–32 above, so up to
                            ' twenty-two enemies can feed it in one pass.
                            SetTeki1_1_BW_V2_Val0_0_0(i)
                            '３段弾(自機狙い弾)
                        End If
                    End If

                Next i
            End If

            'アトムサタンエイジ=△三角対空型
            'text0o1:387VA:015
            'text0o2:387:010

            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 56 To 56                                             '円周直下撃ち・敵３番号56
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        ' For index 56 the bottom limit is B480 + 170 instead of B480 - 170. The
                        ' boss-slot enemy therefore keeps firing 340 units further down than the
                        ' numbered groups.
                        If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= B270 - 80 + WG And ch_Teki1_1_Py(i) >= 130 And ch_Teki1_1_Py(i) <= B480 + 170 Then
                            ' Index 56 feeds all three BW variants in one pass. Their movers run
                            ' separately: Val0 just below, Val1 after the 43–47 block, and Val2
                            ' last.
                            SetTeki1_1_BW_V2_Val0_0_0(i)                      '３WAY弾(前方向>再誘導前進)敵１
                            SetTeki1_1_BW_V2_Val1_0_0(i)                      '３WAY弾(前方向>再誘導前進)敵１
                            SetTeki1_1_BW_V2_Val2_0_0(i)                      '３WAY弾(前方向>再誘導前進)敵１
                        End If
                    End If

                Next i
            End If
            ' Only the Val0 mover runs at this point. The Val1 mover waits until the 43–47 block
            ' has also made its Set calls.
            MoveTeki1_1_BW_V2_Val0_0_0()    '個別移動処理:敵１ 到達点未設定・パワーＰ設置・３段弾(自機狙い弾)・水色


            'アトムサタンエイジ=△三角対空型
            'text0o1:387VA:015
            'text0o2:387:010

            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 43 To 47                                             '円周撃ち・敵４番号43-47
                    If m_GameTime >= 200 And m_GameTime <= 4200 Then        'ゲーム時間による制限
                        ' The same box as the 20–32 and 39–47 BW blocks, applied to indices 43 to
                        ' 47 for the Val1 variant.
                        If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= B270 - 80 + WG And ch_Teki1_1_Py(i) >= 130 And ch_Teki1_1_Py(i) <= B480 - 170 Then
                            '放射_左右半々敵１青色_フ水色
                            SetTeki1_1_BW_V2_Val1_0_0(i)
                        End If
                    End If

                Next i
            End If

            ' Runs after both Val1 feeders, index 56 above and indices 43–47 just before, so all
            ' of this pass's Set calls are in place before it moves them.
            MoveTeki1_1_BW_V2_Val1_0_0()      '個別移動処理:敵１ 到達点未設定・パワーＰ設置・放射_左右半々敵１青色_フ水色・水色

            'アトムサタンエイジ=△三角対空型
            'text0o1:387VA:015
            'text0o2:387:010

            '---#579:410:107:弾(全体なめらか誘導5/10)	2012/1/25	2013/1/11

            '弾2連射重複型	2013/1/11

            '天腕=光武赤黒

            '<TekiWaza_Skill>

            '2WAY弾(前方向)敵１
            MoveTeki1_1_BW_V2_Val2_0_0()        '個別移動処理:敵１ 到達点未設定・パワーＰ設置・放射_左右半々敵１水色・水色


        End If

    End Sub

    ''' <summary>
    ''' Stage-4 schedule: only index 56 feeds patterns here, with a time window of 200 to 5200
    ''' instead of 4200. Each pattern's Set block is followed at once by its own Move call, which
    ''' runs on every stage-4 pass whatever the level or position.
    ''' </summary>
    Public Sub Put_Teki1_1_Tama_No4()
        If m_Back_No = 4 Then

            'あらら＜ゲーム展開用｛38｝：テストパターン・母ちゃん戦
            'core0:原子核青:INVINCIBLE0000:INVINCILEON
            'frame1:円環白:INVINCILEOFF
            '亜空虚像=青丸銀核
            '天腕=光武赤黒
            '裂傷=龍爪赤黒
            '孔雀波紋=黒孔雀波紋
            'ａ！ウルぷす！＝降ル星スピニング★オリノ人Ｔ

            '---#241:410:22:弾301:エネミー位置・条件ランダム(4/16)・条件敵位置・消滅敵18-38・攻撃500---
            'TekiWaza_Skilも

            '''---#414:410:460:弾305:ランダム誘導5/10	2011/11/20	2015/12/25---
            'TekiWaza_Skilも

            '2011/12/25,B2のＵ字弾

            '---#436:410:482:弾307:ランダム誘導5/10	2011/10/30	2015/12/26---

            If m_Game_Level >= 1 Then
                ' The loop runs once, for index 56, the only enemy used throughout stage 4.
                Dim i As Integer
                For i = 56 To 56                                             '円周直下撃ち・敵３番号56
                    If m_GameTime >= 200 And m_GameTime <= 5200 Then        'ゲーム時間による制限
                        ' Stage 4's first pattern requires Py of at least 100, while most later
                        ' blocks here allow 60.
                        If ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            SetTeki1_1_C_V1_Val0_0_0(i)                      '（自機狙い弾）敵１
                        End If
                    End If

                Next i
            End If

            ' This mover runs before the _1 and _2 variants are fed. Each variant is processed in
            ' its own Set-then-Move step rather than grouped as in stage 3.
            MoveTeki1_1_C_V1_Val0_0_0()                            '個別移動処理:敵１ 到達点未設定・パワーＰ設置・（自機狙い弾）敵１・直進弾


            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 56 To 56                                             '円周直下撃ち・敵３番号56
                    If m_GameTime >= 200 And m_GameTime <= 5200 Then        'ゲーム時間による制限
                        ' The _1 and _2 variants use the looser B480 + 120 bottom limit, so they
                        ' can trigger at positions where _0 cannot.
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 + 120 Then
                            SetTeki1_1_C_V1_Val0_0_1(i)                      '（自機狙い弾）敵１
                            SetTeki1_1_C_V1_Val0_0_2(i)                      '（自機狙い弾）敵１
                        End If
                    End If

                Next i
            End If

            ' The _1 then _2 movers run after their shared feeding block, on every stage-4 pass.
            MoveTeki1_1_C_V1_Val0_0_1()                            '個別移動処理:敵１ 到達点未設定・パワーＰ設置・（自機狙い弾）敵１・直進弾
            MoveTeki1_1_C_V1_Val0_0_2()                            '個別移動処理:敵１ 到達点未設定・パワーＰ設置・（自機狙い弾）敵１・直進弾

            'text0o1:387:015
            'core0:原子核青:INVINCIBLE0000:INVINCILEON
            'frame1:円環白:INVINCILEOFF
            '天腕=光武赤黒

            '弾309使用中
            '亜空虚像=青丸銀核
            '天腕=光武赤黒
            '裂傷=龍爪赤黒
            '孔雀波紋=黒孔雀波紋

            '---#509:410:555:弾309:エネミー位置・50%敵位置・360°押し出し・消滅敵26‐36・攻撃500---

            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 56 To 56                                             '円周直下撃ち・敵３番号56
                    If m_GameTime >= 200 And m_GameTime <= 5200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            ' This is the same C_V2 Val0 routine stage 3 uses, but it is gated
                            ' here by the 5200 time limit.
                            SetTeki1_1_C_V2_Val0_0_0(i)
                        End If                      '規則弾点群 ゲームスタート().敵１位置().敵弾１位置()
                    End If

                Next i
            End If
            ' Runs on every stage-4 pass, right after its feeding block.
            MoveTeki1_1_C_V2_Val0_0_0()                          '個別移動処理:敵１ 到達点未設定・パワーＰ設置・規則弾点群・直進弾

            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 5200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            ' Val1, Val2 and Val3 below each follow the same pattern: one gated
                            ' Set for index 56, then an unconditional mover.
                            SetTeki1_1_C_V2_Val1_0_0(i)
                        End If
                    End If

                Next i
            End If
            MoveTeki1_1_C_V2_Val1_0_0()                          '個別移動処理:敵１ 到達点未設定・パワーＰ設置・量産お持ち帰り・直進弾

            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 5200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            ' Same gates as the Val1 block, so within one pass Val1, Val2 and Val3
                            ' either all trigger or all skip.
                            SetTeki1_1_C_V2_Val2_0_0(i)
                        End If
                    End If

                Next i
            End If
            MoveTeki1_1_C_V2_Val2_0_0()                          '個別移動処理:敵１ 到達点未設定・パワーＰ設置・量産お持ち帰り・直進弾

            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 5200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            ' Stage 3 feeds Val3 too, but under the 4200 limit; here the limit is
                            ' 5200.
                            SetTeki1_1_C_V2_Val3_0_0(i)
                        End If
                    End If

                Next i
            End If
            MoveTeki1_1_C_V2_Val3_0_0()                          '個別移動処理:敵１ 到達点未設定・パワーＰ設置・量産お持ち帰り・直進弾


            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 5200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            ' CLR_V6 appears only in stage 4 in this sub pair, with the same
                            ' index-56 gates as the C_V2 blocks.
                            SetTeki1_1_CLR_V6_Val0_0_0(i)
                        End If
                    End If

                Next i
            End If

            ' Runs unconditionally within the stage-4 branch, like every other mover here.
            MoveTeki1_1_CLR_V6_Val0_0_0()                        '個別移動処理:敵１ 到達点未設定・パワーＰ設置・量産お持ち帰り・直進弾

            '---#362:410:37:弾306:条件50%亜空撃ち・消滅敵36-47・攻撃500---

            '---#363:410:38:弾403:条件50%亜空撃ち・規則弾3中10・消滅敵20-36・攻撃500---

            '天腕=光武赤黒

            '亜空虚像=青丸銀核
            '天腕=光武赤黒
            '裂傷=龍爪赤黒
            '孔雀波紋=黒孔雀波紋

            'TekiWaza_Skilも

            '<TekiWaza_Skill>

            If m_Game_Level >= 5 Then
                ' These paired Set calls are fed only at level 5 or above, with the time window
                ' stretched to 5200.
                Dim i As Integer
                For i = 56 To 56                                             '天腕
                    If m_GameTime >= 200 And m_GameTime <= 5200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            SetTeki1_1_V18_108_En_Val0_0_0(i)                      '２段弾 109核中
                            SetTeki1_1_V18_108_En_Val0_0_1(i)                      '２段弾 109核中
                        End If
                    End If

                Next i
            End If

            ' The two movers run in the same _0 then _1 order as their Set calls, whatever the
            ' level.
            MoveTeki1_1_V18_108_En_Val0_0_0()           '個別移動処理:敵１ 到達点未設定・パワーＰ設置・２段弾 109核中・エネミー位置
            MoveTeki1_1_V18_108_En_Val0_0_1()           '個別移動処理:敵１ 到達点未設定・パワーＰ設置・２段弾 109核中・エネミー位置

            '---#383:410:150:弾410:エネミー位置・直進・消滅敵27-36・攻撃700---

            '２段直進弾		2011/12/11
            '<TekiWaza_Skill>

            'text0o1:387:015
            'text0o2:387VA:010			2012/8/2	2012/12/5		2014/5/16		2015/2/15		2020/08/14

            If m_Game_Level >= 5 Then
                Dim i As Integer
                For i = 56 To 56                                             '天腕
                    If m_GameTime >= 200 And m_GameTime <= 5200 Then        'ゲーム時間による制限
                        If ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            ' Val1 shares every gate with the Val0 pair above, so both pairs
                            ' trigger in the same passes.
                            SetTeki1_1_V18_108_En_Val1_0_0(i)                      '２段弾 109核中
                            SetTeki1_1_V18_108_En_Val1_0_1(i)                      '２段弾 109核中
                        End If
                    End If

                Next i
            End If

            ' Both Val1 movers run every stage-4 pass, after their feeding block.
            MoveTeki1_1_V18_108_En_Val1_0_0()           '個別移動処理:敵１ 到達点未設定・パワーＰ設置・２段弾 109核中・エネミー位置
            MoveTeki1_1_V18_108_En_Val1_0_1()           '個別移動処理:敵１ 到達点未設定・パワーＰ設置・２段弾 109核中・エネミー位置

            '''---#409:410:455:弾308:エネミー位置・直進・消滅敵28-36・攻撃500---

            If m_Game_Level >= 5 Then
                Dim i As Integer
                For i = 56 To 56                                             '円周撃ち・敵番号56
                    If m_GameTime >= 200 And m_GameTime <= 5200 Then        'ゲーム時間による制限
                        ' This V36 block needs Py of at least 90, a stricter top limit than the 60
                        ' used by its neighbours.
                        If ch_Teki1_1_Py(i) >= 90 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                            SetTeki1_1_V36_Val0_0_0(i)
                        End If
                    End If

                Next i
            End If

            ' Both V36 movers run here, in the order _0 then _1, as in stage 3.
            MoveTeki1_1_V36_Val0_0_0()
            MoveTeki1_1_V36_Val0_0_1()

            'サタン 9色
            'アトムサタンエイジ=△三角対空型
            'text0o1:387VA:015
            'text0o2:387:010

            '七大叙事詩移行完成型機材が復活している。｛37}　　

            '---#242:410:23:弾302:エネミー位置・条件ランダム(1/16)・条件敵位置・消滅敵18-38・攻撃500---

            If m_Game_Level >= 1 Then
                Dim i As Integer
                For i = 56 To 56
                    If m_GameTime >= 200 And m_GameTime <= 5200 Then        'ゲーム時間による制限
                        ' Box gate with the widened B480 + 170 bottom limit, matching stage 3's
                        ' index-56 BW block.
                        If ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= B270 - 80 + WG And ch_Teki1_1_Py(i) >= 130 And ch_Teki1_1_Py(i) <= B480 + 170 Then
                            ' All three BW variants are fed together for index 56, before any of
                            ' their movers run.
                            SetTeki1_1_BW_V2_Val0_0_0(i)                      '３WAY弾(前方向>再誘導前進)敵１
                            SetTeki1_1_BW_V2_Val1_0_0(i)                      '３WAY弾(前方向>再誘導前進)敵１
                            SetTeki1_1_BW_V2_Val2_0_0(i)                      '３WAY弾(前方向>再誘導前進)敵１
                        End If
                    End If

                Next i
            End If

            ' Unlike stage 3, all three BW movers are grouped here, so each runs right after the
            ' single block that fed them.
            MoveTeki1_1_BW_V2_Val0_0_0()    '個別移動処理:敵１ 到達点未設定・パワーＰ設置・３段弾(自機狙い弾)・水色
            MoveTeki1_1_BW_V2_Val1_0_0()      '個別移動処理:敵１ 到達点未設定・パワーＰ設置・放射_左右半々敵１青色_フ水色・水色
            MoveTeki1_1_BW_V2_Val2_0_0()        '個別移動処理:敵１ 到達点未設定・パワーＰ設置・放射_左右半々敵１水色・水色

        End If

    End Sub

    '七大叙事詩スタッフロール(縦)
    '|↓の↓↓|｣ .゙.゙.゙
    Sub Draw_Ptn_Kz_Str_J1_0(ByVal CanvasWork As System.Drawing.Bitmap, ByVal Img01 As System.Drawing.Image)

        ' Drawing happens only when m_Kz_Stfr_On equals exactly 1; any other value leaves
        ' CanvasWork untouched.
        If m_Kz_Stfr_On = 1 Then
            Dim i As Integer
            ' The Using block disposes the Graphics object when the loop ends, even if DrawImage
            ' throws. CanvasWork and Img01 stay owned by the caller.
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                ' 0 To 12 is inclusive, so thirteen copies are drawn. Each copy is stretched to
                ' 180 by 120, and rows sit 160 apart, leaving a 40-unit gap. Tops run from Py - 50
                ' at i = 0 to Py + 1870 at i = 12. The left edge is Px - 56.
                For i = 0 To 12 '縦１２
                    'キャラクタ表示
                    g.DrawImage(Img01, ch_StaffRoll1_1_Px - 28 - 28, ch_StaffRoll1_1_Py + 160 * i - 50, 90 + 30 + 60, 120)
                Next i
            End Using
        End If

    End Sub

    '↓の↓↓/|｣ .゙.゙.゙

    Sub Draw_Ptn_Kz_Str_J2_0(ByVal CanvasWork As System.Drawing.Bitmap, ByVal Img01 As System.Drawing.Image)
        ' Same on-flag rule as the first pattern: only the value 1 draws.
        If m_Kz_Stfr_On = 1 Then
            Dim i As Integer
            ' Each call creates and disposes its own Graphics on the caller's bitmap.
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                ' Same thirteen rows, but the left edge is Px - 106 and the width 240. The
                ' horizontal centre moves from Px + 34 in the first pattern to Px + 14 here, while
                ' the rows keep 120 height and 160 spacing.
                For i = 0 To 12 '縦１２
                    'キャラクタ表示
                    g.DrawImage(Img01, ch_StaffRoll1_1_Px - 28 - 28 - 50, ch_StaffRoll1_1_Py + 160 * i - 50, 90 + 30 + 60 + 60, 120)
                Next i
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Draws a third vertical variant of the staff-roll column, using the same flag check and
    ''' disposal as the other two. Each copy is 160 by 150 with its left edge at Px - 108, so its
    ''' centre sits at Px - 28. Row tops run from Py - 65 at i = 0 to Py + 1855 at i = 12, leaving
    ''' only a 10-unit gap between copies.
    ''' </summary>
    Sub Draw_Ptn_Kz_Str_J3_0(ByVal CanvasWork As System.Drawing.Bitmap, ByVal Img01 As System.Drawing.Image)
        If m_Kz_Stfr_On = 1 Then
            Dim i As Integer
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                For i = 0 To 12 '縦１２
                    'キャラクタ表示
                    g.DrawImage(Img01, ch_StaffRoll1_1_Px - 56 - 28 - 24, ch_StaffRoll1_1_Py + 160 * i - 65, 90 + 30 + 40, 150)
                Next i
            End Using
        End If

    End Sub


End Class
