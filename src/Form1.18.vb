' Draws every active enemy slot onto a shared bitmap while m_Back_No is 3, and runs the hit
' countdown for slots whose ch_Teki1_1_BonBon value is positive. All per-enemy state sits in
' parallel arrays indexed by slot number 0 to 56: position, spread offsets (Rt1_*), rotation
' angles (Mr1_*), a height counter (BkfCnt1_1) and the explosion fields. The slot number alone
' selects the sprite layout, and some ranges hand off to Display_Ptn_Teki_33_38_No3 or
' Display_Ptn_Teki_56_No3. Unrotated parts go through one Graphics object, and each rotated part
' gets a short-lived Graphics carrying a Matrix that turns it about its own centre. Draw order
' sets layering, because each later DrawImage paints over earlier ones.
Imports System.Console

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects CanvasWork to be a live bitmap and draws on it in place. Besides drawing, it also
    ''' changes state: it clears velocities, moves slots, deactivates them, adds to a player's score
    ''' and increments m_Gekituisuu.
    ''' </summary>
    Sub DisplayTeki_0_56_St3(ByVal CanvasWork As Bitmap)
        ' The Using block releases gCanvas at End Using, even if a draw throws. Every unrotated
        ' part in all branches shares this one object.
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)
        '*******************************************************
        '　敵キャラの表示
        '*******************************************************
        If m_Back_No = 3 Then

            ' Covers all 57 slots, 0 to 56. Slots 48 to 55 match none of the drawing ranges below,
            ' so nothing is drawn for them, but they still reach the explosion handling further
            ' down.
            For i = 0 To 56

                ' Only a value of exactly 1 counts as active. Any other value skips both the
                ' drawing and the explosion countdown for that slot.
                If ch_Teki1_1_Active(i) = 1 Then
                    ' A slot is drawn only while BonBon is 0. A slot that has been hit is not
                    ' drawn here and goes only through the countdown below.
                    If ch_Teki1_1_BonBon(i) = 0 Then

                        ' The two tests together cover slots 0 to 19.
                        If (i >= 0 And i <= 9) Or (i >= 10 And i <= 19) Then

                            ' Runs for the slot before any of its parts are drawn, so every
                            ' coordinate below is read after the call returns.
                            Teki1_1_Kaihei2_4(i)

                            'スタート  ＃2（城壁（滑らかに動く）） ,
                            'キャラクター数10   [0,9]  sfs0    鳥型　同時に9個表示  
                            '             キャラクター数10   [10,19]  sfs0    鳥型　同時に9個表示  


                            gCanvas.DrawImage(PicSt2_Hou0_3.Image,
                                                CInt(ch_Teki1_1_Px(i) - 2 - 17 - 0.2 * ch_Teki1_1_Rt1_2(i)),
                                                ch_Teki1_1_Py(i) - 35 + 70 - 30 + 3 * ch_Teki1_1_Rt1_2(i),
                                                34, 94)

                            ' This is the mirror of the draw above. Both are 34 wide, and their x
                            ' positions are Px-19-0.2*Rt and Px+15+0.2*Rt, which puts the centres
                            ' at Px-2 and Px+32, the same distance either side of Px+15. A larger
                            ' Rt1_2 pushes the pair apart evenly.
                            gCanvas.DrawImage(PicSt2_Hou0_3.Image,
                                                CInt(ch_Teki1_1_Px(i) - 2 + 17 + 0.2 * ch_Teki1_1_Rt1_2(i)),
                                                ch_Teki1_1_Py(i) - 35 + 70 - 30 + 3 * ch_Teki1_1_Rt1_2(i),
                                                34, 94)


                            ' The left and right side plates move apart three times faster with
                            ' Rt1_2 than the pair above (3.1 against 0.2 per unit). For example,
                            ' Rt1_2 = 10 adds about 31 pixels on each side.
                            gCanvas.DrawImage(PicSt2_Hou0_4.Image,
                                                 CInt(ch_Teki1_1_Px(i) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(i)),
                                                 ch_Teki1_1_Py(i) - 35 + 30,
                                                 50, 40)
                            gCanvas.DrawImage(PicSt2_Hou0_5.Image,
                                                CInt(ch_Teki1_1_Px(i) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(i)),
                                                ch_Teki1_1_Py(i) - 35 + 30,
                                                50, 40)

                            ' Holds the -24 degree tilt for the left upper part. It is disposed
                            ' only after every Graphics that used it has been released.
                            Dim znm As New System.Drawing.Drawing2D.Matrix()

                            'A_Mr (時計回り)
                            znm.RotateAt(-24.0F,
                                         New Point(CInt(ch_Teki1_1_Px(i) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(i) - 20 + 8 + 12),
                                                         ch_Teki1_1_Py(i) - 35 + 30 - 12 + 17))

                            ' Graphics.FromImage returns a new Graphics with an identity transform
                            ' each time. The rotation set in a With block therefore applies only
                            ' to the draws inside it, and every draw through gCanvas is
                            ' unrotated.
                            With Graphics.FromImage(CanvasWork)
                                ' The matrix is applied only to this temporary Graphics, so just
                                ' the draws inside this With block are rotated.
                                .Transform = znm
                                ' The height scales with BkfCnt1_1, and the y offset subtracts the
                                ' same 12*BkfCnt1_1. The bottom edge therefore stays fixed at
                                ' Py-35+30-12+17 = Py while the part grows upward. For example,
                                ' BkfCnt1_1 = 3 gives a strip 36 pixels tall covering Py-36 to Py.
                                .DrawImage(PicSt2_Hou0_6_Bkf00.Image,
                                CInt(ch_Teki1_1_Px(i) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(i) - 20 + 8),
                                ch_Teki1_1_Py(i) - 35 + 30 - 12 + 17 - 12 * ch_Teki1_1_BkfCnt1_1(i), 24, 12 * ch_Teki1_1_BkfCnt1_1(i))
                                ' Releases the temporary Graphics. A new one with its own
                                ' transform is created for each rotated group.
                                .Dispose()
                            End With


                            'A_Mr (時計回り)
                            gCanvas.DrawImage(PicSt2_Hou0_6_Bkf00.Image,
                                                   CInt(ch_Teki1_1_Px(i) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(i) - 20 + 8),
                                                   ch_Teki1_1_Py(i) - 35 + 30 - 12 + 17 - 12 * ch_Teki1_1_BkfCnt1_1(i), 24, 12 * ch_Teki1_1_BkfCnt1_1(i))
                            'A_Mr (時計回り)
                            gCanvas.DrawImage(PicSt2_Hou0_6.Image,
                                                     CInt(ch_Teki1_1_Px(i) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(i) - 20),
                                                     ch_Teki1_1_Py(i) - 35 + 30 - 12, 40, 98)

                            ' The pivot works out to the centre of the 40x40 PicSzak1_0 drawn
                            ' below: the x base plus 20, and the y base plus 20. The left turret
                            ' therefore spins in place by ch_Teki1_1_Mr1_2 degrees.
                            Dim zn1m As New System.Drawing.Drawing2D.Matrix()
                            '　A_Mrt（時計回り）
                            zn1m.RotateAt(0 + ch_Teki1_1_Mr1_2(i), New Point(CInt(ch_Teki1_1_Px(i) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(i) - 20 + 20),
                                                                             ch_Teki1_1_Py(i) - 35 + 30 - 12 + 40 + 20))

                            ' This block draws two parts under the same rotation, so the part
                            ' attached to the turret and the turret itself turn together.
                            With Graphics.FromImage(CanvasWork)
                                .Transform = zn1m
                                ' The random jitter is applied only while Py lies in the band from
                                ' 50 to B480-50. Outside that band the part is drawn at its
                                ' resting offset.
                                If ch_Teki1_1_Py(i) >= 50 And ch_Teki1_1_Py(i) <= B480 - 50 Then
                                    ' Rnd.Next(12) returns 0 to 11, so the part shifts up by a
                                    ' different amount of up to 11 pixels on each call.
                                    .DrawImage(PicSt2_Hou0_7.Image, CInt(ch_Teki1_1_Px(i) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(i) - 20 + 13), ch_Teki1_1_Py(i) - 35 + 30 - 12 + 40 + 32 - Rnd.Next(12), 14, 60)
                                Else
                                    .DrawImage(PicSt2_Hou0_7.Image, CInt(ch_Teki1_1_Px(i) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(i) - 20 + 13), ch_Teki1_1_Py(i) - 35 + 30 - 12 + 40 + 32, 14, 60)
                                End If
                                ' This is drawn after the part above it in the same rotated group,
                                ' so it covers any overlap.
                                .DrawImage(PicSzak1_0.Image, CInt(ch_Teki1_1_Px(i) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(i) - 20), ch_Teki1_1_Py(i) - 35 + 30 - 12 + 40, 40, 40)
                                .Dispose()
                            End With

                            ' This is the right-hand mirror of the earlier -24 degree matrix. It
                            ' uses +24 degrees about the bottom centre of the matching right-hand
                            ' part, which tilts the two sides in opposite directions.
                            Dim zn2m As New System.Drawing.Drawing2D.Matrix()
                            '　A_Mrt（時計回り）

                            zn2m.RotateAt(24.0F, New Point(CInt(ch_Teki1_1_Px(i) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(i) + 50 - 20 + 8 + 12),
                                                           ch_Teki1_1_Py(i) - 35 + 30 - 12 + 17))

                            ' The x positions here add +50 and mirror the left group's
                            ' subtraction, so the right assembly follows Rt1_2 outward the same
                            ' way as the left.
                            With Graphics.FromImage(CanvasWork)
                                .Transform = zn2m
                                .DrawImage(PicSt2_Hou0_6_Bkf00.Image,
                                   CInt(ch_Teki1_1_Px(i) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(i) + 50 - 20 + 8),
                                   ch_Teki1_1_Py(i) - 35 + 30 - 12 + 17 - 12 * ch_Teki1_1_BkfCnt1_1(i), 24, 12 * ch_Teki1_1_BkfCnt1_1(i))
                                .Dispose()
                            End With

                            'A_Mr (時計回り)
                            gCanvas.DrawImage(PicSt2_Hou0_6_Bkf00.Image,
                                                  CInt(ch_Teki1_1_Px(i) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(i) + 50 - 20 + 8),
                                                  ch_Teki1_1_Py(i) - 35 + 30 - 12 + 17 - 12 * ch_Teki1_1_BkfCnt1_1(i), 24, 12 * ch_Teki1_1_BkfCnt1_1(i))
                            'A_Mr (時計回り)
                            gCanvas.DrawImage(PicSt2_Hou0_6.Image,
                                                    CInt(ch_Teki1_1_Px(i) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(i) + 50 - 20),
                                                    ch_Teki1_1_Py(i) - 35 + 30 - 12, 40, 98)

                            ' This pivot is the centre of the right-hand 40x40 turret, and the
                            ' turret turns by ch_Teki1_1_Mr1_3. The left one uses Mr1_2, so the
                            ' two can aim independently.
                            Dim zn3m As New System.Drawing.Drawing2D.Matrix()
                            '　A_Mrt（時計回り）
                            zn3m.RotateAt(0 + ch_Teki1_1_Mr1_3(i), New Point(CInt(ch_Teki1_1_Px(i) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(i) + 50 - 20 + 20),
                                                                             ch_Teki1_1_Py(i) - 35 + 30 - 12 + 40 + 20))

                            ' This block repeats the left turret's sequence under zn3m: the same
                            ' jitter band and the same draw order, with mirrored x.
                            With Graphics.FromImage(CanvasWork)
                                .Transform = zn3m
                                ' This uses the same 50 to B480-50 band as the left turret, so
                                ' both turrets start and stop jittering at the same heights.
                                If ch_Teki1_1_Py(i) >= 50 And ch_Teki1_1_Py(i) <= B480 - 50 Then
                                    .DrawImage(PicSt2_Hou0_7.Image, CInt(ch_Teki1_1_Px(i) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(i) + 50 - 20 + 13), ch_Teki1_1_Py(i) - 35 + 30 - 12 + 40 + 32 - Rnd.Next(12), 14, 60)
                                Else
                                    .DrawImage(PicSt2_Hou0_7.Image, CInt(ch_Teki1_1_Px(i) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(i) + 50 - 20 + 13), ch_Teki1_1_Py(i) - 35 + 30 - 12 + 40 + 32, 14, 60)
                                End If
                                .DrawImage(PicSzak1_0.Image, CInt(ch_Teki1_1_Px(i) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(i) + 50 - 20), ch_Teki1_1_Py(i) - 35 + 30 - 12 + 40, 40, 40)
                                .Dispose()
                            End With

                            'A_Mrt (時計回り)
                            gCanvas.DrawImage(PicBack0_0_0_Obj0_0_1.Image,
                                            ch_Teki1_1_Px(i) - 35,
                                            ch_Teki1_1_Py(i) - 35,
                                            100, 100)
                            ' The upper pair moves up by 2 pixels per unit of Rt1_3 and apart by
                            ' 0.5 per unit of Rt1_2. The strip keeps the same bottom-anchored
                            ' height scaling as the other BkfCnt1_1 parts.
                            gCanvas.DrawImage(PicSt2_Hou0_6_Bkf00.Image,
                                                     CInt(ch_Teki1_1_Px(i) - 5 - 20 - 0.5 * ch_Teki1_1_Rt1_2(i) + 8),
                                                     ch_Teki1_1_Py(i) - 35 - 72 + 20 - 2 * ch_Teki1_1_Rt1_3(i) + 17 - 12 * ch_Teki1_1_BkfCnt1_1(i), 24, 12 * ch_Teki1_1_BkfCnt1_1(i))

                            ' The 40x98 part is drawn after its strip, so it covers the strip
                            ' where they overlap.
                            gCanvas.DrawImage(PicSt2_Hou0_6.Image,
                                                    CInt(ch_Teki1_1_Px(i) - 5 - 20 - 0.5 * ch_Teki1_1_Rt1_2(i)),
                                                    ch_Teki1_1_Py(i) - 35 - 72 + 20 - 2 * ch_Teki1_1_Rt1_3(i), 40, 98)

                            ' Its x is the mirror of the left strip about Px+3 (Px-17 and Px+23
                            ' before the Rt1_2 term).
                            gCanvas.DrawImage(PicSt2_Hou0_6_Bkf00.Image,
                                                     CInt(ch_Teki1_1_Px(i) - 5 + 20 + 0.5 * ch_Teki1_1_Rt1_2(i) + 8),
                                                     ch_Teki1_1_Py(i) - 35 - 72 + 20 - 2 * ch_Teki1_1_Rt1_3(i) + 17 - 12 * ch_Teki1_1_BkfCnt1_1(i), 24, 12 * ch_Teki1_1_BkfCnt1_1(i))

                            ' This is the right-hand twin of the earlier 40x98 part and shares its
                            ' y formula, so both rise together with Rt1_3.
                            gCanvas.DrawImage(PicSt2_Hou0_6.Image,
                                                    CInt(ch_Teki1_1_Px(i) - 5 + 20 + 0.5 * ch_Teki1_1_Rt1_2(i)),
                                                    ch_Teki1_1_Py(i) - 35 - 72 + 20 - 2 * ch_Teki1_1_Rt1_3(i), 40, 98)

                            ' The pivot Px+15, Py+15 is the centre of the 40x40 PicSzak1_0 drawn
                            ' at Px-5, Py-5. The central turret therefore turns in place by
                            ' ch_Teki1_1_Mr1_1.
                            Dim znm4 As New System.Drawing.Drawing2D.Matrix()

                            '　A_Mrt（時計回り）
                            znm4.RotateAt(0 + ch_Teki1_1_Mr1_1(i),
                                 New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))

                            With Graphics.FromImage(CanvasWork)
                                .Transform = znm4
                                ' This overload stretches the whole 32x42 source region into a
                                ' destination 32 wide and 5*BkfCnt1_1 tall. The destination's top
                                ' is lifted by that same height, so its bottom stays at Py+5.
                                .DrawImage(PicSzak1_0_Bkf00.Image,
                                New Rectangle(New Point(ch_Teki1_1_Px(i) - 1, ch_Teki1_1_Py(i) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(i)), New Size(32, 5 * ch_Teki1_1_BkfCnt1_1(i))),
                                    New Rectangle(New Point(0, 0), New Size(32, 42)), GraphicsUnit.Pixel)

                                ' The band here is 40 to B480-80, narrower at the bottom than the
                                ' side turrets' band, so this part stops jittering sooner near the
                                ' lower limit.
                                If ch_Teki1_1_Py(i) >= 40 And ch_Teki1_1_Py(i) <= B480 - 80 Then
                                    .DrawImage(PicSt2_Hou0_2.Image, ch_Teki1_1_Px(i), ch_Teki1_1_Py(i) - 5 + 32 - Rnd.Next(12), 30, 78)

                                Else
                                    .DrawImage(PicSt2_Hou0_2.Image, ch_Teki1_1_Px(i), ch_Teki1_1_Py(i) - 5 + 32, 30, 78)
                                End If

                                ' This is drawn last in the group, so the central turret covers
                                ' the strip and the part beneath it.
                                .DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5, 40, 40)
                                .Dispose()
                            End With
                            ' All five matrices are released here, after their last use, at the
                            ' end of this branch.
                            znm.Dispose()
                            zn1m.Dispose()
                            zn2m.Dispose()
                            zn3m.Dispose()
                            znm4.Dispose()

                        End If
                        'その1----------------------------------------
                        If i >= 20 And i <= 29 Then


                            ' A rotation angle of 0 leaves the matrix as the identity, so the
                            ' parts in this branch are drawn without any turn.
                            Dim znm As New System.Drawing.Drawing2D.Matrix()

                            '　A_Mrt(時計回り）
                            znm.RotateAt(0,
                                     New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))

                            'スタート  ＃3（城壁（普通に動く）） ,
                            'キャラクター数10　[20,29]  sfs0    豚型　同時に9個表示  

                            With Graphics.FromImage(CanvasWork)
                                ' Both parts below centre on Px+15: the 60x60 image at Px-15
                                ' directly, and the 40-wide strip at Px-5.
                                .Transform = znm
                                ' The 40x60 source is squeezed or stretched to a height of
                                ' 8*BkfCnt1_1, with the bottom kept at Py-1.
                                .DrawImage(PicSzak3_0_Bkf00.Image,
                                    New Rectangle(New Point(ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 15 + 14 - 8 * ch_Teki1_1_BkfCnt1_1(i)), New Size(40, 8 * ch_Teki1_1_BkfCnt1_1(i))),
                                        New Rectangle(New Point(0, 0), New Size(40, 60)), GraphicsUnit.Pixel)
                                .DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 15, 60, 60)

                                .Dispose()
                            End With
                            ' This matrix is declared inside the If, so it is separate from the
                            ' matrices of the first branch even though it shares the name znm.
                            znm.Dispose()

                        End If
                        'その2--------------------------------

                        If i >= 30 And i <= 32 Then
                            ' Called before drawing, like the first branch, so the positions read
                            ' below come after that call.
                            Teki1_1_Kaihei2_4(i)

                            ' This again uses an identity rotation (angle 0). Everything in this
                            ' block lands where it would through gCanvas.
                            Dim znm As New System.Drawing.Drawing2D.Matrix()

                            '　A_Mrt(時計回り）
                            znm.RotateAt(0, New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))

                            'スタート  ＃3（城壁（普通に動く）） ,
                            'キャラクター数10　[30,39]  sfs0    豚型　同時に9個表示  

                            With Graphics.FromImage(CanvasWork)
                                .Transform = znm
                                ' The pair sits at Px-7 and Px+19 and is 18 wide, which puts the
                                ' centres at Px+2 and Px+28, symmetric about Px+15. Rt1_3 lowers
                                ' both by 2 pixels per unit.
                                .DrawImage(PicSt3_Sfs0_2.Image, ch_Teki1_1_Px(i) + 6 - 9 - 4, ch_Teki1_1_Py(i) - 5 + 31 - 20 + 2 * ch_Teki1_1_Rt1_3(i), 18, 36)
                                .DrawImage(PicSt3_Sfs0_2.Image, ch_Teki1_1_Px(i) + 6 + 9 + 4, ch_Teki1_1_Py(i) - 5 + 31 - 20 + 2 * ch_Teki1_1_Rt1_3(i), 18, 36)

                                'A_Mrt （時計回り）
                                .DrawImage(PicSt3_Sfs0_0_Bkf00.Image,
                                              New Rectangle(New Point(ch_Teki1_1_Px(i) + 11, ch_Teki1_1_Py(i) - 15 + 18 - 4 * ch_Teki1_1_BkfCnt1_1(i)), New Size(8, 4 * ch_Teki1_1_BkfCnt1_1(i))),
                                                  New Rectangle(New Point(0, 0), New Size(8, 30)), GraphicsUnit.Pixel)

                                ' This is drawn after the narrow strip so the 40x40 sprite covers
                                ' it.
                                .DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5, 40, 40)

                                'A_Mrt （時計回り）
                                .DrawImage(PicSt3_Sfs0_1_Bkf00.Image,
                                                            CInt(ch_Teki1_1_Px(i) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(i) + 6),
                                                            CInt(ch_Teki1_1_Py(i) - 15 - 38 + 76 - 6.6 * ch_Teki1_1_Rt1_3(i) + 14 - 10 * ch_Teki1_1_BkfCnt1_1(i)),
                                                            48, 10 * ch_Teki1_1_BkfCnt1_1(i))
                                ' The side sprites rise by 6.6 pixels per unit of Rt1_3 and spread
                                ' by 0.4 per unit of Rt1_2. For example, Rt1_3 = 5 lifts them 33
                                ' pixels.
                                .DrawImage(PicSzak3_0.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(i)),
                                                                       CInt(ch_Teki1_1_Py(i) - 15 - 38 + 76 - 6.6 * ch_Teki1_1_Rt1_3(i)),
                                                                  60, 60)
                                'A_Mrt（時計回り）

                                .DrawImage(PicSt3_Sfs0_1_Bkf01.Image,
                             CInt(ch_Teki1_1_Px(i) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(i) + 6),
                            CInt(ch_Teki1_1_Py(i) - 15 - 38 + 76 - 6.6 * ch_Teki1_1_Rt1_3(i) + 14 - 10 * ch_Teki1_1_BkfCnt1_1(i)), 48, 10 * ch_Teki1_1_BkfCnt1_1(i))
                                ' This mirrors the left side sprite. Its strip uses
                                ' PicSt3_Sfs0_1_Bkf01, a different image from the left side's
                                ' Bkf00.
                                .DrawImage(PicSzak3_0.Image, CInt(ch_Teki1_1_Px(i) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(i)),
                                                                       CInt(ch_Teki1_1_Py(i) - 15 - 38 + 76 - 6.6 * ch_Teki1_1_Rt1_3(i)), 60, 60)
                                .Dispose()
                            End With
                            ' The only matrix created in this branch, released after its single
                            ' use.
                            znm.Dispose()

                        End If
                        'その3----------------------------------

                        If i >= 33 And i <= 35 Then
                            ' Slots 33 to 35 are drawn entirely by this helper, which receives the
                            ' bitmap and the slot index.
                            Display_Ptn_Teki_33_38_No3(CanvasWork, i)
                        End If
                        'その4--------------------------------

                        If i >= 36 And i <= 38 Then
                            ' Slots 36 to 38 go to the same helper as 33 to 35. Any difference
                            ' between the two ranges has to come from the slot index inside that
                            ' helper.
                            Display_Ptn_Teki_33_38_No3(CanvasWork, i)

                        End If
                        'その5--------------------------------

                        If i >= 39 And i <= 42 Then
                            ' Called before drawing for slots 39 to 42. The 43 to 47 range uses
                            ' the same routine.
                            Teki1_1_Kaihei2_6(i)
                            'スタート  ＃3（城壁（普通に動く）） ,
                            'キャラクター数7  [39,42]  sta02    鳥型　同時に4個表示  

                            gCanvas.DrawImage(PicSt3_Sfs2_5.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(i) - 1.3 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 15 - 38 - 32 + 90, 60, 200)

                            ' The two 60x200 columns have centres at Px-15 and Px+45 (before the
                            ' spread terms), symmetric about Px+15. They spread by 0.4*Rt1_2 plus
                            ' 1.3*Rt1_3 on each side.
                            gCanvas.DrawImage(PicSt3_Sfs2_5.Image, CInt(ch_Teki1_1_Px(i) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(i) + 1.3 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 15 - 38 - 32 + 90, 60, 200)

                            ' A 60-wide image at Px-15 is centred on Px+15, the same axis every
                            ' symmetric pair in this branch is built around.
                            gCanvas.DrawImage(PicSt3_Sfs2_3.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 5 - 110, 60, 120)

                            ' The 84-wide strip at Px-27 is also centred on Px+15. Its height
                            ' grows by 13 per unit of BkfCnt1_1 upward from a fixed bottom.
                            gCanvas.DrawImage(PicSt3_Sfs2_4_Bkf00.Image,
                                    ch_Teki1_1_Px(i) - 27,
                                    ch_Teki1_1_Py(i) - 5 - 110 - 30 + 16 - 13 * ch_Teki1_1_BkfCnt1_1(i),
                                    84, 13 * ch_Teki1_1_BkfCnt1_1(i))

                            ' This is drawn after the strip so the 120x60 piece covers the strip's
                            ' lower part.
                            gCanvas.DrawImage(PicSt3_Sfs2_4.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 5 - 110 - 30, 120, 60)


                            ' This reuses the symmetric pair from the 30 to 32 branch, but here it
                            ' is drawn unrotated through gCanvas.
                            gCanvas.DrawImage(PicSt3_Sfs0_2.Image, ch_Teki1_1_Px(i) + 6 - 9 - 4, ch_Teki1_1_Py(i) - 5 + 31 - 20 + 2 * ch_Teki1_1_Rt1_3(i), 18, 36)
                            gCanvas.DrawImage(PicSt3_Sfs0_2.Image, ch_Teki1_1_Px(i) + 6 + 9 + 4, ch_Teki1_1_Py(i) - 5 + 31 - 20 + 2 * ch_Teki1_1_Rt1_3(i), 18, 36)


                            ' These three sprites have no rotation in this branch: the centre one
                            ' and the two shoulder sprites spread by 0.4*Rt1_2.
                            gCanvas.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5, 40, 40)
                            gCanvas.DrawImage(PicSzak3_0.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 - 38, 60, 60)
                            gCanvas.DrawImage(PicSzak3_0.Image, CInt(ch_Teki1_1_Px(i) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 - 38, 60, 60)

                            ' The pivot is the centre of the 50x50 PicSzak2_0 at Px-10, which is
                            ' Px+15, Py+15. The central turret turns by Mr1_1.
                            Dim znm4 As New System.Drawing.Drawing2D.Matrix()

                            '　A_Mrt（時計回り）
                            znm4.RotateAt(0 + ch_Teki1_1_Mr1_1(i),
                                 New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))

                            With Graphics.FromImage(CanvasWork)
                                .Transform = znm4

                                ' The band here is 40 to B480-120, the narrowest lower limit used
                                ' for a central turret in this file.
                                If ch_Teki1_1_Py(i) >= 40 And ch_Teki1_1_Py(i) <= B480 - 120 Then
                                    .DrawImage(PicSt3_Sfs2_1_Hou00.Image, ch_Teki1_1_Px(i) - 10 + 15, ch_Teki1_1_Py(i) - 10 + 34 - Rnd.Next(12), 20, 112)

                                Else
                                    .DrawImage(PicSt3_Sfs2_1_Hou00.Image, ch_Teki1_1_Px(i) - 10 + 15, ch_Teki1_1_Py(i) - 10 + 34, 20, 112)

                                End If
                                ' Drawn after the part beneath it, so the turret covers the
                                ' overlap. Both parts share the Mr1_1 rotation.
                                .DrawImage(PicSzak2_0.Image, ch_Teki1_1_Px(i) - 10, ch_Teki1_1_Py(i) - 10, 50, 50)


                                .Dispose()
                            End With

                            '======================================================================================
                            gCanvas.DrawImage(PicSt3_Sfs2_3.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(i) - 4.8 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 15 - 38 - 32, 60, 120)
                            ' The second 60x120 column moves out by 4.8 per unit of Rt1_3 on top
                            ' of the 0.4*Rt1_2 spread, much more than the 1.3 used for the lower
                            ' columns.
                            gCanvas.DrawImage(PicSt3_Sfs2_3.Image, CInt(ch_Teki1_1_Px(i) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(i) + 4.8 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 15 - 38 - 32, 60, 120)

                            ' The left and right 120x60 pieces have centres at Px-45 and Px+75
                            ' before the spread terms, symmetric about Px+15. Rt1_4 adds another 4
                            ' pixels of spread per unit.
                            gCanvas.DrawImage(PicSt3_Sfs2_6.Image, CInt(ch_Teki1_1_Px(i) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(i) - 4.8 * ch_Teki1_1_Rt1_3(i) - 4 * ch_Teki1_1_Rt1_4(i)),
                                                             ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24, 120, 60)

                            ' The pivot is the centre of the 50x50 turret drawn in this block: the
                            ' x base plus 35+25, and the y base plus 26+25. The turret turns with
                            ' Mr1_2.
                            Dim znm As New System.Drawing.Drawing2D.Matrix()

                            '　A_Mrt(時計回り）
                            znm.RotateAt(0 + ch_Teki1_1_Mr1_2(i), New Point(CInt(ch_Teki1_1_Px(i) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(i) - 4.8 * ch_Teki1_1_Rt1_3(i) - 4 * ch_Teki1_1_Rt1_4(i) + 35 + 25),
                            ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26 + 25))

                            ' The part and the turret share this rotation, and the turret is drawn
                            ' second so it sits on top.
                            With Graphics.FromImage(CanvasWork)
                                .Transform = znm
                                ' The side turrets use the 50 to B480-100 band, not the 40 to
                                ' B480-120 band of the central turret. This lets them jitter at
                                ' different heights.
                                If ch_Teki1_1_Py(i) >= 50 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                    .DrawImage(PicSt3_Sfs2_1_Hou01.Image, CInt(ch_Teki1_1_Px(i) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(i) - 4.8 * ch_Teki1_1_Rt1_3(i) - 4 * ch_Teki1_1_Rt1_4(i) + 35 + 14),
                                                                      ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26 + 49 - Rnd.Next(12), 22, 54)
                                Else
                                    .DrawImage(PicSt3_Sfs2_1_Hou01.Image, CInt(ch_Teki1_1_Px(i) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(i) - 4.8 * ch_Teki1_1_Rt1_3(i) - 4 * ch_Teki1_1_Rt1_4(i) + 35 + 14),
                                                                      ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26 + 49, 22, 54)
                                End If
                                .DrawImage(PicSzak2_0.Image, CInt(ch_Teki1_1_Px(i) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(i) - 4.8 * ch_Teki1_1_Rt1_3(i) - 4 * ch_Teki1_1_Rt1_4(i) + 35),
                                                                  ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26, 50, 50)
                                .Dispose()
                            End With
                            '=====================================================================================
                            gCanvas.DrawImage(PicSt3_Sfs2_7.Image, CInt(ch_Teki1_1_Px(i) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(i) + 4.8 * ch_Teki1_1_Rt1_3(i) + 4 * ch_Teki1_1_Rt1_4(i)),
                                                             ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24, 120, 60)

                            ' This pivot is the centre of the right 50x50 turret, which turns by
                            ' Mr1_3, independent of the left turret's Mr1_2.
                            Dim zn2m As New System.Drawing.Drawing2D.Matrix()

                            '　A_Mrt(時計回り）
                            zn2m.RotateAt(0 + ch_Teki1_1_Mr1_3(i), New Point(CInt(ch_Teki1_1_Px(i) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(i) + 4.8 * ch_Teki1_1_Rt1_3(i) + 4 * ch_Teki1_1_Rt1_4(i) + 35 + 25),
                            ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26 + 25))

                            ' This block repeats the left side-turret sequence with mirrored x, so
                            ' changes to one side usually need the same change on the other.
                            With Graphics.FromImage(CanvasWork)
                                .Transform = zn2m
                                If ch_Teki1_1_Py(i) >= 50 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                    .DrawImage(PicSt3_Sfs2_1_Hou01.Image, CInt(ch_Teki1_1_Px(i) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(i) + 4.8 * ch_Teki1_1_Rt1_3(i) + 4 * ch_Teki1_1_Rt1_4(i) + 35 + 14),
                                                                      ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26 + 49 - Rnd.Next(12), 22, 54)
                                Else
                                    .DrawImage(PicSt3_Sfs2_1_Hou01.Image, CInt(ch_Teki1_1_Px(i) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(i) + 4.8 * ch_Teki1_1_Rt1_3(i) + 4 * ch_Teki1_1_Rt1_4(i) + 35 + 14),
                                                                      ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26 + 49, 22, 54)
                                End If
                                .DrawImage(PicSzak2_0.Image, CInt(ch_Teki1_1_Px(i) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(i) + 4.8 * ch_Teki1_1_Rt1_3(i) + 4 * ch_Teki1_1_Rt1_4(i) + 35),
                                                                  ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26, 50, 50)
                                .Dispose()
                            End With
                            ' The three matrices of this branch are released together after all
                            ' their Graphics objects are disposed.
                            znm4.Dispose()
                            znm.Dispose()
                            zn2m.Dispose()
                        End If
                        'その5--------------------------------

                        If i >= 43 And i <= 47 Then
                            ' Called before drawing, as for 39 to 42. This branch then adds extra
                            ' columns and strips on top of the shared layout.
                            Teki1_1_Kaihei2_6(i)
                            'スタート  ＃3（城壁（普通に動く）） ,
                            'キャラクター数7  [39,42]  sta02    鳥型　同時に4個表示  

                            gCanvas.DrawImage(PicSt3_Sfs2_5.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(i) - 1.3 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 15 - 38 - 32 + 90, 60, 200)

                            gCanvas.DrawImage(PicSt3_Sfs2_5.Image, CInt(ch_Teki1_1_Px(i) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(i) + 1.3 * ch_Teki1_1_Rt1_3(i)), ch_Teki1_1_Py(i) - 15 - 38 - 32 + 90, 60, 200)

                            gCanvas.DrawImage(PicSt3_Sfs2_3.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 5 - 110, 60, 120)

                            ' The 16-wide strip at Px+7 is centred on Px+15. It grows upward by 9
                            ' pixels per unit of BkfCnt1_1.
                            gCanvas.DrawImage(PicSt3_Sfs3_4_BKf00.Image,
                                   ch_Teki1_1_Px(i) + 7,
                                   ch_Teki1_1_Py(i) - 5 - 110 - 30 + 7 - 9 * ch_Teki1_1_BkfCnt1_1(i),
                                   16, 9 * ch_Teki1_1_BkfCnt1_1(i))


                            gCanvas.DrawImage(PicSt3_Sfs2_4.Image, ch_Teki1_1_Px(i) - 45, ch_Teki1_1_Py(i) - 5 - 110 - 30, 120, 60)

                            ' The tall columns spread by 2.4 per unit of Rt1_2 and rise by 2 per
                            ' unit of Rt1_3. Each strip's bottom stays at 22 pixels below its
                            ' column's top.
                            gCanvas.DrawImage(PicSt3_Sfs3_9_BKf00.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - 2.4 * ch_Teki1_1_Rt1_2(i) + 19),
                                                                   ch_Teki1_1_Py(i) - 5 - 110 - 30 - 132 + 20 - 2 * ch_Teki1_1_Rt1_3(i) + 22 - 12 * ch_Teki1_1_BkfCnt1_1(i), 22, 12 * ch_Teki1_1_BkfCnt1_1(i))

                            ' Each column is drawn after its strip and covers it. The right-hand
                            ' pair below repeats this order.
                            gCanvas.DrawImage(PicSt3_Sfs3_9.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - 2.4 * ch_Teki1_1_Rt1_2(i)),
                                                             ch_Teki1_1_Py(i) - 5 - 110 - 30 - 132 + 20 - 2 * ch_Teki1_1_Rt1_3(i), 60, 200)

                            ' Its x mirrors the left strip about Px+15 (Px-26 and Px+34 before the
                            ' spread term, each 22 wide).
                            gCanvas.DrawImage(PicSt3_Sfs3_9_BKf00.Image, CInt(ch_Teki1_1_Px(i) - 15 + 30 + 2.4 * ch_Teki1_1_Rt1_2(i) + 19),
                                                                   ch_Teki1_1_Py(i) - 5 - 110 - 30 - 132 + 20 - 2 * ch_Teki1_1_Rt1_3(i) + 22 - 12 * ch_Teki1_1_BkfCnt1_1(i), 22, 12 * ch_Teki1_1_BkfCnt1_1(i))

                            gCanvas.DrawImage(PicSt3_Sfs3_9.Image, CInt(ch_Teki1_1_Px(i) - 15 + 30 + 2.4 * ch_Teki1_1_Rt1_2(i)),
                                                             ch_Teki1_1_Py(i) - 5 - 110 - 30 - 132 + 20 - 2 * ch_Teki1_1_Rt1_3(i), 60, 200)


                            ' The same symmetric 18x36 pair as in earlier branches, drawn
                            ' unrotated.
                            gCanvas.DrawImage(PicSt3_Sfs0_2.Image, ch_Teki1_1_Px(i) + 6 - 9 - 4, ch_Teki1_1_Py(i) - 5 + 31 - 20 + 2 * ch_Teki1_1_Rt1_3(i), 18, 36)
                            gCanvas.DrawImage(PicSt3_Sfs0_2.Image, ch_Teki1_1_Px(i) + 6 + 9 + 4, ch_Teki1_1_Py(i) - 5 + 31 - 20 + 2 * ch_Teki1_1_Rt1_3(i), 18, 36)


                            ' The centre and shoulder sprites are drawn unrotated before the later
                            ' columns, so those columns can cover them.
                            gCanvas.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(i) - 5, ch_Teki1_1_Py(i) - 5, 40, 40)
                            gCanvas.DrawImage(PicSzak3_0.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 - 38, 60, 60)
                            gCanvas.DrawImage(PicSzak3_0.Image, CInt(ch_Teki1_1_Px(i) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(i)), ch_Teki1_1_Py(i) - 15 - 38, 60, 60)


                            ' These 60x200 columns spread by 0.4, 4.8 and 3.4 per unit of Rt1_2,
                            ' Rt1_3 and Rt1_4, and are centred symmetrically about Px+15.
                            gCanvas.DrawImage(PicSt3_Sfs3_8.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(i) - 4.8 * ch_Teki1_1_Rt1_3(i) - 3.4 * ch_Teki1_1_Rt1_4(i)),
                                                             ch_Teki1_1_Py(i) - 15 - 38 - 32 + 8, 60, 200)


                            gCanvas.DrawImage(PicSt3_Sfs3_8.Image, CInt(ch_Teki1_1_Px(i) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(i) + 4.8 * ch_Teki1_1_Rt1_3(i) + 3.4 * ch_Teki1_1_Rt1_4(i)),
                                                             ch_Teki1_1_Py(i) - 15 - 38 - 32 + 8, 60, 200)


                            'PicSt3_Sfs2_3を別の座標に移動
                            gCanvas.DrawImage(PicSt3_Sfs2_3.Image, CInt(ch_Teki1_1_Px(i) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(i) - 4.8 * ch_Teki1_1_Rt1_3(i)),
                                                                      ch_Teki1_1_Py(i) - 15 - 38 - 32, 60, 120)


                            ' Mirror of the moved PicSt3_Sfs2_3 column above, using the same 4.8
                            ' per unit spread of Rt1_3.
                            gCanvas.DrawImage(PicSt3_Sfs2_3.Image, CInt(ch_Teki1_1_Px(i) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(i) + 4.8 * ch_Teki1_1_Rt1_3(i)),
                                                                      ch_Teki1_1_Py(i) - 15 - 38 - 32, 60, 120)

                            ' The pivot Px+15, Py+15 is the centre of the 60x60 PicSzak3_0 at
                            ' Px-15, so the central turret turns by Mr1_1.
                            Dim znm As New System.Drawing.Drawing2D.Matrix()
                            '　A_Mrt(時計回り）
                            znm.RotateAt(0 + ch_Teki1_1_Mr1_1(i), New Point(ch_Teki1_1_Px(i) + 15, ch_Teki1_1_Py(i) + 15))
                            With Graphics.FromImage(CanvasWork)
                                .Transform = znm


                                ' Uses the 40 to B480-120 band, the same as the central turret of
                                ' slots 39 to 42.
                                If ch_Teki1_1_Py(i) >= 40 And ch_Teki1_1_Py(i) <= B480 - 120 Then
                                    .DrawImage(PicSt3_Sfs3_1_Hou00.Image, ch_Teki1_1_Px(i) + 4, ch_Teki1_1_Py(i) - 15 + 55 - Rnd.Next(12), 22, 116)

                                Else
                                    .DrawImage(PicSt3_Sfs3_1_Hou00.Image, ch_Teki1_1_Px(i) + 4, ch_Teki1_1_Py(i) - 15 + 55, 22, 116)

                                End If

                                ' Drawn after the part below it so the turret covers the part in
                                ' the same rotation.
                                .DrawImage(PicSzak3_0.Image, ch_Teki1_1_Px(i) - 15, ch_Teki1_1_Py(i) - 15, 60, 60)

                                .Dispose()
                            End With
                            '======================================================================================
                            gCanvas.DrawImage(PicSt3_Sfs2_6.Image, CInt(ch_Teki1_1_Px(i) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(i) - 4.8 * ch_Teki1_1_Rt1_3(i) - 4 * ch_Teki1_1_Rt1_4(i)),
                                                             ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24, 120, 60)

                            ' The pivot is the centre of the 60x60 turret in this block: the x
                            ' base plus 30+30, and the y base plus 26+30.
                            Dim znm2 As New System.Drawing.Drawing2D.Matrix()

                            '　A_Mrt(時計回り）
                            znm2.RotateAt(0 + ch_Teki1_1_Mr1_2(i), New Point(CInt(ch_Teki1_1_Px(i) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(i) - 4.8 * ch_Teki1_1_Rt1_3(i) - 4 * ch_Teki1_1_Rt1_4(i) + 30 + 30),
                              ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26 + 30))


                            ' This group uses the larger 26x70 part and the 60x60 turret, where
                            ' the 39 to 42 branch uses 22x54 and 50x50.
                            With Graphics.FromImage(CanvasWork)
                                .Transform = znm2
                                ' Same 50 to B480-100 band as the other side turrets.
                                If ch_Teki1_1_Py(i) >= 50 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                    .DrawImage(PicSt3_Sfs3_1_Hou01.Image,
                                               CInt(ch_Teki1_1_Px(i) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(i) - 4.8 * ch_Teki1_1_Rt1_3(i) - 4 * ch_Teki1_1_Rt1_4(i) + 30 + 17),
                                               ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26 + 49 - Rnd.Next(12), 26, 70)
                                Else
                                    .DrawImage(PicSt3_Sfs3_1_Hou01.Image,
                                               CInt(ch_Teki1_1_Px(i) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(i) - 4.8 * ch_Teki1_1_Rt1_3(i) - 4 * ch_Teki1_1_Rt1_4(i) + 30 + 17),
                                               ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26 + 49, 26, 70)
                                End If
                                .DrawImage(PicSzak3_0.Image,
                                           CInt(ch_Teki1_1_Px(i) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(i) - 4.8 * ch_Teki1_1_Rt1_3(i) - 4 * ch_Teki1_1_Rt1_4(i) + 30),
                                           ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26, 60, 60)

                                .Dispose()
                            End With


                            '=====================================================================================
                            gCanvas.DrawImage(PicSt3_Sfs2_7.Image, CInt(ch_Teki1_1_Px(i) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(i) + 4.8 * ch_Teki1_1_Rt1_3(i) + 4 * ch_Teki1_1_Rt1_4(i)),
                                                             ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24, 120, 60)

                            ' This pivot centres on the right 60x60 turret, which turns by Mr1_3.
                            Dim zn2m As New System.Drawing.Drawing2D.Matrix()
                            '　A_Mrt(時計回り）
                            zn2m.RotateAt(0 + ch_Teki1_1_Mr1_3(i),
                                          New Point(CInt(ch_Teki1_1_Px(i) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(i) + 4.8 * ch_Teki1_1_Rt1_3(i) + 4 * ch_Teki1_1_Rt1_4(i) + 30 + 30),
                                   ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26 + 30))
                            With Graphics.FromImage(CanvasWork)
                                .Transform = zn2m
                                ' The band and jitter match the left turret, so both side turrets
                                ' behave alike at any height.
                                If ch_Teki1_1_Py(i) >= 50 And ch_Teki1_1_Py(i) <= B480 - 100 Then
                                    .DrawImage(PicSt3_Sfs3_1_Hou01.Image, CInt(ch_Teki1_1_Px(i) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(i) + 4.8 * ch_Teki1_1_Rt1_3(i) + 4 * ch_Teki1_1_Rt1_4(i) + 30 + 17),
                                                                      ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26 + 49 - Rnd.Next(12), 26, 70)

                                Else
                                    .DrawImage(PicSt3_Sfs3_1_Hou01.Image, CInt(ch_Teki1_1_Px(i) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(i) + 4.8 * ch_Teki1_1_Rt1_3(i) + 4 * ch_Teki1_1_Rt1_4(i) + 30 + 17),
                                                     ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26 + 49, 26, 70)

                                End If
                                .DrawImage(PicSzak3_0.Image, CInt(ch_Teki1_1_Px(i) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(i) + 4.8 * ch_Teki1_1_Rt1_3(i) + 4 * ch_Teki1_1_Rt1_4(i) + 30),
                                           ch_Teki1_1_Py(i) - 15 - 38 - 32 - 24 + 26, 60, 60)
                                .Dispose()
                            End With
                            ' Releases the three matrices of this branch after their last use.
                            znm.Dispose()
                            znm2.Dispose()
                            zn2m.Dispose()
                        End If
                        'その5--------------------------------

                        If i = 56 Then

                            ' Only slot 56 reaches this branch. Its update routine runs before
                            ' Display_Ptn_Teki_56_No3 draws it.
                            Teki1_1_Kaihei2_8(i)
                            'スタート  ＃3（城壁（普通に動く）） ,
                            'キャラクター数7  [39,42]  sta02    鳥型　同時に4個表示  
                            Display_Ptn_Teki_56_No3(CanvasWork, i)


                        End If
                    End If
                    ' This is a separate If rather than an Else, so it checks BonBon again after
                    ' the drawing branch has run.
                    If ch_Teki1_1_BonBon(i) > 0 Then

                        '爆破中   スター位置は取得できているので处理を判断
                        ch_Teki1_1_Dx(i) = 0 : ch_Teki1_1_Dy(i) = 0
                        ' The counter goes up by one on each pass through this method. If it
                        ' started at 0, the countdown ends on the 22nd pass.
                        ch_Teki1_1_BonBon_Cnt(i) += 1
                        ' On reaching 22 the slot is retired: it is moved, has its angles reset
                        ' for low slots, is deactivated and is scored.
                        If ch_Teki1_1_BonBon_Cnt(i) >= 22 Then
                            ' Moves the slot to the fixed position x 3550, y (B270-30)/2+WG.
                            ch_Teki1_1_Px(i) = 3550 : ch_Teki1_1_Py(i) = (B270 - 30) / 2 + WG
                            ' m_Back_No is always 3 inside this method, so this test always
                            ' passes. Slots 0 to 9 therefore always get Mrt1_1 and Mr1_1 cleared
                            ' here.
                            If m_Back_No >= 1 And m_Back_No <= 7 Then
                                If i >= 0 And i <= 9 Then
                                    ch_Teki1_1_Mrt1_1(i) = 0 : ch_Teki1_1_Mr1_1(i) = 0
                                End If
                            End If

                            ' Setting Active to 0 stops the slot from being drawn or counted down
                            ' on later passes. Leaving the counter at 23 keeps it past the
                            ' threshold.
                            ch_Teki1_1_BonBon_Cnt(i) = 23 : ch_Teki1_1_BonBon(i) = 0 : ch_Teki1_1_Active(i) = 0
                            ' The points grow with slot index, player number and m_Back_No. For
                            ' example, slot 5, player 2 and m_Back_No 3 give (32+7*2)*2*3 = 276.
                            ' Only values 1 to 3 of m_Jiki_No add to a score.
                            If m_Jiki_No = 1 Then m_Score_p1 += (32 + (2 + i) * 2) * m_Jiki_No * m_Back_No
                            If m_Jiki_No = 2 Then m_Score_p2 += (32 + (2 + i) * 2) * m_Jiki_No * m_Back_No
                            If m_Jiki_No = 3 Then m_Score_p3 += (32 + (2 + i) * 2) * m_Jiki_No * m_Back_No

                            ' The count goes up once for each slot that finishes its countdown,
                            ' whether or not any score was added.
                            m_Gekituisuu += 1
                        End If
                    End If

                End If

            Next i
        End If

        End Using
    End Sub
End Class
