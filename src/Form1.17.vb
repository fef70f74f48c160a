' Draws up to 57 indexed objects held in the shared ch_Teki1_1_* arrays onto a caller-supplied
' bitmap, but only while m_Back_No is 2. It also retires objects whose BonBon value is positive.
' Each index range selects a fixed sprite layout built from Px/Py plus offsets scaled by the Rt1_*
' arrays, and BkfCnt1_1 stretches some strips upward from a fixed bottom edge. Rotated groups use
' Matrix.RotateAt on extra Graphics objects over the same bitmap, while flat sprites go through
' one untransformed Graphics, so call order decides which sprite covers which. When a retiring
' object's counter reaches 22, it is parked, deactivated, counted and scored into the total picked
' by m_Jiki_No.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' CanvasWork is drawn into in place. Apart from the Teki1_1_Kaihei* and Display_Ptn_* calls,
    ''' the only field writes are in the retire branch near the end. For any m_Back_No other than 2,
    ''' the method does nothing beyond creating and disposing gCanvas.
    ''' </summary>
    Public Sub DisplayTeki_0_56_St2(ByVal CanvasWork As Bitmap)
        ' The Using block disposes gCanvas even if a draw throws. gCanvas never receives a
        ' Transform, so every unrotated sprite below goes through it at plain bitmap coordinates.
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)
        '★敵の描写_0_56_ステージ２
        If m_Back_No = 2 Then
            ' The index picks the layout: 0-4 and 10-14, 5-9 and 15-19, 20-23, 24-29, 30-35
            ' (delegated), 36-52 (with sub-ranges 36-38, 39-42, 43-47, 48-52), 53-54, 55 and 56.
            ' The top-level ranges do not overlap, so each index gets exactly one layout.
            For j2 As Integer = 0 To 56
                ' Only a value of exactly 1 is handled. Any other value skips both the drawing
                ' block and the retire block for that index.
                If ch_Teki1_1_Active(j2) = 1 Then
                    ' Drawing happens only while BonBon is 0. The positive case is a separate If
                    ' after this block, not an Else branch.
                    If ch_Teki1_1_BonBon(j2) = 0 Then
                        If (j2 >= 0 And j2 <= 4) Or (j2 >= 10 And j2 <= 14) Then
                            ' The 100x100 underlay is drawn first so that the rotated parts drawn
                            ' next cover it. It is centred on Px+15, Py+15.
                            gCanvas.DrawImage(PicBack0_0_0_Obj0_0_0.Image, ch_Teki1_1_Px(j2) - 35, ch_Teki1_1_Py(j2) - 35, 100, 100)
                            Dim gr1 As Graphics
                            Dim mx1 As New Matrix()
                            ' The pivot (Px+15, Py+15) is the centre of the 40x40 PicSzak1_0
                            ' sprite drawn at (Px-5, Py-5), so Mr1_1 turns the group about its own
                            ' middle. GDI+ angles are in degrees, and positive values turn
                            ' clockwise on a y-down bitmap.
                            mx1.RotateAt(0 + ch_Teki1_1_Mr1_1(j2), New Point(ch_Teki1_1_Px(j2) + 15, ch_Teki1_1_Py(j2) + 15))
                            ' Each rotated group gets its own Graphics, so its Transform cannot
                            ' leak into the unrotated draws. Those draws go through the
                            ' untransformed gCanvas. Don't reuse gr1 for them.
                            gr1 = Graphics.FromImage(CanvasWork)
                            gr1.Transform = mx1
                            ' The destination height is 5*BkfCnt1_1 and its top is Py+5 minus that
                            ' height, so the bottom edge stays at Py+5 while the strip grows
                            ' upward. For example, BkfCnt1_1 = 3 gives a 15-pixel strip from Py-10
                            ' to Py+5. The full 32x42 source is always squeezed into that height.
                            gr1.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(j2) - 1, ch_Teki1_1_Py(j2) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(j2)), New Size(32, 5 * ch_Teki1_1_BkfCnt1_1(j2))), New Rectangle(New Point(0, 0), New Size(32, 42)), GraphicsUnit.Pixel)
                            ' Drawn after the strip, so the body covers the strip's lower end.
                            gr1.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(j2) - 5, ch_Teki1_1_Py(j2) - 5, 40, 40)
                            gr1.Dispose()
                            mx1.Dispose()
                        End If
                        If (j2 >= 5 And j2 <= 9) Or (j2 >= 15 And j2 <= 19) Then
                            ' The helper runs before any draw in this group, and the draws below
                            ' read Rt1_2, Rt1_3 and BkfCnt1_1 after it returns.
                            Call Teki1_1_Kaihei2_4(j2)
                            ' This line and the next form a mirrored pair: the left x is
                            ' Px-19-0.2*Rt1_2 and the right x is Px+15+0.2*Rt1_2. With Rt1_2 = 10,
                            ' they land at Px-21 and Px+17, so Rt1_2 spreads the pair apart
                            ' evenly. CInt rounds to the nearest pixel, with ties going to even.
                            gCanvas.DrawImage(PicSt2_Hou0_3.Image, CInt(ch_Teki1_1_Px(j2) - 2 - 17 - 0.2 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 35 + 70 - 30 + 3 * ch_Teki1_1_Rt1_2(j2), 34, 94)
                            gCanvas.DrawImage(PicSt2_Hou0_3.Image, CInt(ch_Teki1_1_Px(j2) - 2 + 17 + 0.2 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 35 + 70 - 30 + 3 * ch_Teki1_1_Rt1_2(j2), 34, 94)
                            ' The side pieces move outward 3.1 pixels per unit of Rt1_2. For
                            ' example, Rt1_2 = 10 puts the left one at Px-66 and the right one at
                            ' Px+46, both 31 pixels past their rest positions.
                            gCanvas.DrawImage(PicSt2_Hou0_4.Image, CInt(ch_Teki1_1_Px(j2) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 35 + 30, 50, 40)
                            gCanvas.DrawImage(PicSt2_Hou0_5.Image, CInt(ch_Teki1_1_Px(j2) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 35 + 30, 50, 40)
                            Dim gr2 As Graphics
                            Dim mx2 As New Matrix()
                            ' The pivot works out to (Px-35-3.1*Rt1_2, Py). That is the bottom
                            ' centre of the 24-wide strip drawn at x Px-47-3.1*Rt1_2, so the -24
                            ' degree tilt swings the strip about its base.
                            mx2.RotateAt(-24, New Point(CInt(ch_Teki1_1_Px(j2) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(j2) - 20 + 8 + 12), ch_Teki1_1_Py(j2) - 35 + 30 - 12 + 17))
                            gr2 = Graphics.FromImage(CanvasWork)
                            gr2.Transform = mx2
                            ' The top is Py-12*BkfCnt1_1 and the height is 12*BkfCnt1_1, so the
                            ' bottom edge stays fixed at Py. For example, BkfCnt1_1 = 2 spans
                            ' Py-24 to Py.
                            gr2.DrawImage(PicSt2_Hou0_6_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(j2) - 20 + 8), ch_Teki1_1_Py(j2) - 35 + 30 - 12 + 17 - 12 * ch_Teki1_1_BkfCnt1_1(j2), 24, 12 * ch_Teki1_1_BkfCnt1_1(j2))
                            gCanvas.DrawImage(PicSt2_Hou0_6_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(j2) - 20 + 8), ch_Teki1_1_Py(j2) - 35 + 30 - 12 + 17 - 12 * ch_Teki1_1_BkfCnt1_1(j2), 24, 12 * ch_Teki1_1_BkfCnt1_1(j2))
                            ' The 40x98 piece is drawn after its strip, so it covers the strip
                            ' where they overlap. It is placed 20 pixels left of the matching
                            ' Hou0_4 piece.
                            gCanvas.DrawImage(PicSt2_Hou0_6.Image, CInt(ch_Teki1_1_Px(j2) - 10 - 25 - 3.1 * ch_Teki1_1_Rt1_2(j2) - 20), ch_Teki1_1_Py(j2) - 35 + 30 - 12, 40, 98)
                            Dim gr3 As Graphics
                            Dim mx3 As New Matrix()
                            ' This mirrors the mx2 group: the pivot x is Px+65+3.1*Rt1_2 (the
                            ' bottom centre of the right-hand strip) and the angle is +24 instead
                            ' of -24.
                            mx3.RotateAt(24, New Point(CInt(ch_Teki1_1_Px(j2) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(j2) + 50 - 20 + 8 + 12), ch_Teki1_1_Py(j2) - 35 + 30 - 12 + 17))
                            gr3 = Graphics.FromImage(CanvasWork)
                            gr3.Transform = mx3
                            gr3.DrawImage(PicSt2_Hou0_6_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(j2) + 50 - 20 + 8), ch_Teki1_1_Py(j2) - 35 + 30 - 12 + 17 - 12 * ch_Teki1_1_BkfCnt1_1(j2), 24, 12 * ch_Teki1_1_BkfCnt1_1(j2))
                            gCanvas.DrawImage(PicSt2_Hou0_6_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(j2) + 50 - 20 + 8), ch_Teki1_1_Py(j2) - 35 + 30 - 12 + 17 - 12 * ch_Teki1_1_BkfCnt1_1(j2), 24, 12 * ch_Teki1_1_BkfCnt1_1(j2))
                            gCanvas.DrawImage(PicSt2_Hou0_6.Image, CInt(ch_Teki1_1_Px(j2) - 10 + 25 + 3.1 * ch_Teki1_1_Rt1_2(j2) + 50 - 20), ch_Teki1_1_Py(j2) - 35 + 30 - 12, 40, 98)
                            ' In this layout, the 100x100 underlay comes after the side pieces, so
                            ' it covers their inner ends but lies beneath the upper pair and the
                            ' rotated body drawn next.
                            gCanvas.DrawImage(PicBack0_0_0_Obj0_0_0.Image, ch_Teki1_1_Px(j2) - 35, ch_Teki1_1_Py(j2) - 35, 100, 100)
                            ' The upper pair rises 2 pixels per unit of Rt1_3, with its image top
                            ' at Py-87-2*Rt1_3. The strip's bottom edge sits 17 pixels below that
                            ' top and grows upward by 12*BkfCnt1_1. The two pieces spread 0.5
                            ' pixel per unit of Rt1_2 each way.
                            gCanvas.DrawImage(PicSt2_Hou0_6_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 5 - 20 - 0.5 * ch_Teki1_1_Rt1_2(j2) + 8), ch_Teki1_1_Py(j2) - 35 - 72 + 20 - 2 * ch_Teki1_1_Rt1_3(j2) + 17 - 12 * ch_Teki1_1_BkfCnt1_1(j2), 24, 12 * ch_Teki1_1_BkfCnt1_1(j2))
                            gCanvas.DrawImage(PicSt2_Hou0_6.Image, CInt(ch_Teki1_1_Px(j2) - 5 - 20 - 0.5 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 35 - 72 + 20 - 2 * ch_Teki1_1_Rt1_3(j2), 40, 98)
                            gCanvas.DrawImage(PicSt2_Hou0_6_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 5 + 20 + 0.5 * ch_Teki1_1_Rt1_2(j2) + 8), ch_Teki1_1_Py(j2) - 35 - 72 + 20 - 2 * ch_Teki1_1_Rt1_3(j2) + 17 - 12 * ch_Teki1_1_BkfCnt1_1(j2), 24, 12 * ch_Teki1_1_BkfCnt1_1(j2))
                            gCanvas.DrawImage(PicSt2_Hou0_6.Image, CInt(ch_Teki1_1_Px(j2) - 5 + 20 + 0.5 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 35 - 72 + 20 - 2 * ch_Teki1_1_Rt1_3(j2), 40, 98)
                            Dim gr4 As Graphics
                            Dim mx4 As New Matrix()
                            ' This uses the same angle and pivot as mx1, so the body of this
                            ' layout turns exactly like the 0-4/10-14 body.
                            mx4.RotateAt(0 + ch_Teki1_1_Mr1_1(j2), New Point(ch_Teki1_1_Px(j2) + 15, ch_Teki1_1_Py(j2) + 15))
                            gr4 = Graphics.FromImage(CanvasWork)
                            gr4.Transform = mx4
                            gr4.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(j2) - 1, ch_Teki1_1_Py(j2) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(j2)), New Size(32, 5 * ch_Teki1_1_BkfCnt1_1(j2))), New Rectangle(New Point(0, 0), New Size(32, 42)), GraphicsUnit.Pixel)
                            ' The random vertical jitter applies only while Py lies between 50 and
                            ' B480-80 inclusive. Outside that band, the piece is drawn at its
                            ' fixed offset.
                            If ch_Teki1_1_Py(j2) >= 50 And ch_Teki1_1_Py(j2) <= B480 - 80 Then
                                ' The base top is Py+27, and Rnd.Next(12) is subtracted on every
                                ' call, so the piece shifts up by a different amount each frame.
                                gr4.DrawImage(PicSt2_Hou0_2.Image, ch_Teki1_1_Px(j2), ch_Teki1_1_Py(j2) - 5 + 32 - Rnd.Next(12), 30, 78)
                            Else
                                ' This is the same sprite as the jittered branch, at the fixed top
                                ' Py+27.
                                gr4.DrawImage(PicSt2_Hou0_2.Image, ch_Teki1_1_Px(j2), ch_Teki1_1_Py(j2) - 5 + 32, 30, 78)
                            End If
                            ' The body is drawn last in the gr4 group, so it covers the strip and
                            ' the piece below it.
                            gr4.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(j2) - 5, ch_Teki1_1_Py(j2) - 5, 40, 40)
                            ' All three Graphics and Matrix pairs of this group are released
                            ' together here, after the final gr4 draw. None of them is wrapped in
                            ' Using.
                            gr2.Dispose()
                            mx2.Dispose()
                            gr3.Dispose()
                            mx3.Dispose()
                            gr4.Dispose()
                            mx4.Dispose()
                        End If
                        If j2 >= 20 And j2 <= 23 Then
                            ' This is the same helper the 5-9/15-19 layout calls, run before the
                            ' draws that read Rt1_2 and Rt1_3.
                            Call Teki1_1_Kaihei2_4(j2)
                            Dim gr5 As Graphics
                            Dim mx5 As New Matrix()
                            ' The angle is -90+Mr1_1, so with Mr1_1 at 0 the whole group is drawn
                            ' a quarter turn counterclockwise about (Px+15, Py+15). Every draw of
                            ' this layout goes through gr5, so all of its parts rotate together.
                            mx5.RotateAt(-90 + ch_Teki1_1_Mr1_1(j2), New Point(ch_Teki1_1_Px(j2) + 15, ch_Teki1_1_Py(j2) + 15))
                            gr5 = Graphics.FromImage(CanvasWork)
                            gr5.Transform = mx5
                            gr5.DrawImage(PicSt2_Sfs0_2.Image, CInt(ch_Teki1_1_Px(j2) + 6 - 9 - 0.2 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 5 + 14, 18, 60)
                            gr5.DrawImage(PicSt2_Sfs0_2.Image, CInt(ch_Teki1_1_Px(j2) + 6 + 9 + 0.2 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 5 + 14, 18, 60)
                            ' A 6x36 source is squeezed into a 6-wide strip of height 5*BkfCnt1_1.
                            ' Its bottom edge stays at Py+14 as it grows.
                            gr5.DrawImage(PicSt2_Sfs0_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(j2) + 12, ch_Teki1_1_Py(j2) + 5 + 9 - 5 * ch_Teki1_1_BkfCnt1_1(j2)), New Size(6, 5 * ch_Teki1_1_BkfCnt1_1(j2))), New Rectangle(New Point(0, 0), New Size(6, 36)), GraphicsUnit.Pixel)
                            gr5.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(j2) - 5, ch_Teki1_1_Py(j2) - 5, 40, 40)
                            ' The outer pair combines two spreads. For example, Rt1_2 = 10 and
                            ' Rt1_3 = 5 put the left piece at Px-3-12-8 = Px-23 and the right one
                            ' at Px+15+12+8 = Px+35.
                            gr5.DrawImage(PicSt2_Sfs0_3.Image, CInt(ch_Teki1_1_Px(j2) + 6 - 9 - 1.2 * ch_Teki1_1_Rt1_2(j2) - 1.6 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 + 43, 18, 90)
                            gr5.DrawImage(PicSt2_Sfs0_3.Image, CInt(ch_Teki1_1_Px(j2) + 6 + 9 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 1.6 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 + 43, 18, 90)
                            gr5.DrawImage(PicSt2_Sfs0_4.Image, CInt(ch_Teki1_1_Px(j2) + 6 - 9 - 0.6 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 63, 18, 90)
                            gr5.DrawImage(PicSt2_Sfs0_4.Image, CInt(ch_Teki1_1_Px(j2) + 6 + 9 + 0.6 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 63, 18, 90)
                            ' The left strip uses Bkf00 and the right uses Bkf01. Both have bottom
                            ' edges fixed at Py-22 and grow upward by 9*BkfCnt1_1, and each sits 8
                            ' pixels inside its 50x50 piece's left edge.
                            gr5.DrawImage(PicSt2_Sfs0_1_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(j2) + 8), ch_Teki1_1_Py(j2) - 10 - 20 + 8 - 9 * ch_Teki1_1_BkfCnt1_1(j2), 34, 9 * ch_Teki1_1_BkfCnt1_1(j2))
                            gr5.DrawImage(PicSt2_Sfs0_1.Image, CInt(ch_Teki1_1_Px(j2) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 10 - 20, 50, 50)
                            gr5.DrawImage(PicSt2_Sfs0_1_Bkf01.Image, CInt(ch_Teki1_1_Px(j2) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 8), ch_Teki1_1_Py(j2) - 10 - 20 + 8 - 9 * ch_Teki1_1_BkfCnt1_1(j2), 34, 9 * ch_Teki1_1_BkfCnt1_1(j2))
                            gr5.DrawImage(PicSt2_Sfs0_1.Image, CInt(ch_Teki1_1_Px(j2) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 10 - 20, 50, 50)
                            ' The rotated Graphics and matrix are released as soon as the layout's
                            ' last draw is done.
                            gr5.Dispose()
                            mx5.Dispose()
                        End If
                        If j2 >= 24 And j2 <= 29 Then
                            ' This layout has no rotation. The strip's bottom edge stays at Py-5
                            ' and grows upward by 7*BkfCnt1_1, and the 50x50 body drawn next
                            ' covers its lower end.
                            gCanvas.DrawImage(PicSzak2_0_BKf00.Image, ch_Teki1_1_Px(j2) - 10 + 8, ch_Teki1_1_Py(j2) - 10 + 5 - 7 * ch_Teki1_1_BkfCnt1_1(j2), 34, 7 * ch_Teki1_1_BkfCnt1_1(j2))
                            gCanvas.DrawImage(PicSzak2_0.Image, ch_Teki1_1_Px(j2) - 10, ch_Teki1_1_Py(j2) - 10, 50, 50)
                        End If
                        If j2 >= 30 And j2 <= 32 Then
                            ' Drawing is handed to another method, which receives the bitmap
                            ' rather than gCanvas.
                            Call Display_Ptn_Teki_30_35_No2(CanvasWork, j2)
                        End If
                        If j2 >= 33 And j2 <= 35 Then
                            ' This is the same call as for 30-32, so indices 30-35 all share one
                            ' drawing routine.
                            Call Display_Ptn_Teki_30_35_No2(CanvasWork, j2)
                        End If
                        If j2 >= 36 And j2 <= 52 Then
                            ' This helper runs for every index 36-52, before any draw. Indices
                            ' 48-52 also run Teki1_1_Kaihei9_10 next.
                            Call Teki1_1_Kaihei2_8(j2)
                            If j2 >= 48 And j2 <= 52 Then
                                Call Teki1_1_Kaihei9_10(j2)
                                ' The column is drawn through gCanvas before the gr6 group, so the
                                ' rotated body drawn afterwards covers it. The two lowest segments
                                ' never move sideways.
                                gCanvas.DrawImage(PicSt1_Tfs5_7.Image, ch_Teki1_1_Px(j2) + 5, ch_Teki1_1_Py(j2) - 15 - 60 + 64, 20, 30)
                                gCanvas.DrawImage(PicSt1_Tfs5_7.Image, ch_Teki1_1_Px(j2) + 5, ch_Teki1_1_Py(j2) - 15 - 60 + 32, 20, 30)
                                ' Each segment is 32 pixels higher than the last, and its sideways
                                ' offset uses coefficients 0.1, 0.3, 0.7, 1.3, 2.1, 3.1 and 4.3 of
                                ' Rt1_10. The differences grow by 0.2 each step, so the column
                                ' bends along a curve. For example, Rt1_10 = 10 shifts the
                                ' segments by 1, 3, 7, 13, 21, 31 and 43 pixels.
                                gCanvas.DrawImage(PicSt1_Tfs5_7.Image, CInt(ch_Teki1_1_Px(j2) + 5 + 0.1 * ch_Teki1_1_Rt1_10(j2)), ch_Teki1_1_Py(j2) - 15 - 60, 20, 30)
                                gCanvas.DrawImage(PicSt1_Tfs5_7.Image, CInt(ch_Teki1_1_Px(j2) + 5 + 0.3 * ch_Teki1_1_Rt1_10(j2)), ch_Teki1_1_Py(j2) - 15 - 60 - 32, 20, 30)
                                gCanvas.DrawImage(PicSt1_Tfs5_7.Image, CInt(ch_Teki1_1_Px(j2) + 5 + 0.7 * ch_Teki1_1_Rt1_10(j2)), ch_Teki1_1_Py(j2) - 15 - 60 - 64, 20, 30)
                                gCanvas.DrawImage(PicSt1_Tfs5_7.Image, CInt(ch_Teki1_1_Px(j2) + 5 + 1.3 * ch_Teki1_1_Rt1_10(j2)), ch_Teki1_1_Py(j2) - 15 - 60 - 96, 20, 30)
                                gCanvas.DrawImage(PicSt1_Tfs5_7.Image, CInt(ch_Teki1_1_Px(j2) + 5 + 2.1 * ch_Teki1_1_Rt1_10(j2)), ch_Teki1_1_Py(j2) - 15 - 60 - 128, 20, 30)
                                gCanvas.DrawImage(PicSt1_Tfs5_7.Image, CInt(ch_Teki1_1_Px(j2) + 5 + 3.1 * ch_Teki1_1_Rt1_10(j2)), ch_Teki1_1_Py(j2) - 15 - 60 - 160, 20, 30)
                                gCanvas.DrawImage(PicSt1_Tfs5_7.Image, CInt(ch_Teki1_1_Px(j2) + 5 + 4.3 * ch_Teki1_1_Rt1_10(j2)), ch_Teki1_1_Py(j2) - 15 - 60 - 192, 20, 30)
                                ' The tip sits at the same height as the topmost segment, offset
                                ' 4.6*Rt1_10. For example, Rt1_10 = 10 places it at Px+41.
                                gCanvas.DrawImage(PicSzak1_0.Image, CInt(ch_Teki1_1_Px(j2) - 5 + 4.6 * ch_Teki1_1_Rt1_10(j2)), ch_Teki1_1_Py(j2) - 15 - 60 - 192, 40, 40)
                            End If
                            Dim gr6 As Graphics
                            Dim mx6 As New Matrix()
                            ' This uses the same -90+Mr1_1 turn and pivot as the 20-23 layout.
                            mx6.RotateAt(-90 + ch_Teki1_1_Mr1_1(j2), New Point(ch_Teki1_1_Px(j2) + 15, ch_Teki1_1_Py(j2) + 15))
                            gr6 = Graphics.FromImage(CanvasWork)
                            gr6.Transform = mx6
                            gr6.DrawImage(PicSt2_Sfs0_2.Image, CInt(ch_Teki1_1_Px(j2) + 6 - 9 - 0.2 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 5 + 14, 18, 60)
                            gr6.DrawImage(PicSt2_Sfs0_2.Image, CInt(ch_Teki1_1_Px(j2) + 6 + 9 + 0.2 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 5 + 14, 18, 60)
                            ' Each sub-range picks its own strip: 36-38 squeeze a 10x42 source,
                            ' while 39-42 and 43-47 squeeze 12x56 sources. Indices 48-52 draw no
                            ' strip here. All of them keep their bottom edge at Py+14.
                            If j2 >= 36 And j2 <= 38 Then
                                gr6.DrawImage(PicSt2_Sfs1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(j2) + 10, ch_Teki1_1_Py(j2) + 5 + 9 - 6 * ch_Teki1_1_BkfCnt1_1(j2)), New Size(10, 6 * ch_Teki1_1_BkfCnt1_1(j2))), New Rectangle(New Point(0, 0), New Size(10, 42)), GraphicsUnit.Pixel)
                            End If
                            If j2 >= 39 And j2 <= 42 Then
                                gr6.DrawImage(PicSt2_Sfs2_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(j2) + 9, ch_Teki1_1_Py(j2) + 5 + 9 - 7 * ch_Teki1_1_BkfCnt1_1(j2)), New Size(12, 7 * ch_Teki1_1_BkfCnt1_1(j2))), New Rectangle(New Point(0, 0), New Size(12, 56)), GraphicsUnit.Pixel)
                            End If
                            If j2 >= 43 And j2 <= 47 Then
                                gr6.DrawImage(PicSt2_Sfs3_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(j2) + 9, ch_Teki1_1_Py(j2) + 5 + 9 - 7 * ch_Teki1_1_BkfCnt1_1(j2)), New Size(12, 7 * ch_Teki1_1_BkfCnt1_1(j2))), New Rectangle(New Point(0, 0), New Size(12, 56)), GraphicsUnit.Pixel)
                            End If
                            ' The body is drawn over the sub-range strip, so the strip shows only
                            ' above it.
                            gr6.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(j2) - 5, ch_Teki1_1_Py(j2) - 5, 40, 40)
                            gr6.DrawImage(PicSt2_Sfs0_3.Image, CInt(ch_Teki1_1_Px(j2) + 6 - 9 - 1.2 * ch_Teki1_1_Rt1_2(j2) - 1.6 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 + 43, 18, 90)
                            gr6.DrawImage(PicSt2_Sfs0_3.Image, CInt(ch_Teki1_1_Px(j2) + 6 + 9 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 1.6 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 + 43, 18, 90)
                            gr6.DrawImage(PicSt2_Sfs0_4.Image, CInt(ch_Teki1_1_Px(j2) + 6 - 9 - 0.6 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 63, 18, 90)
                            gr6.DrawImage(PicSt2_Sfs0_4.Image, CInt(ch_Teki1_1_Px(j2) + 6 + 9 + 0.6 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 63, 18, 90)
                            ' The 36-38 side strips sit 13 pixels inside each 50x50 side piece,
                            ' with bottom edges fixed at Py-21. They are drawn before the pieces
                            ' so the pieces cover them.
                            If j2 >= 36 And j2 <= 38 Then
                                gr6.DrawImage(PicSt2_Sfs1_1_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(j2) + 13), ch_Teki1_1_Py(j2) - 10 - 20 + 9 - 12 * ch_Teki1_1_BkfCnt1_1(j2), 24, 12 * ch_Teki1_1_BkfCnt1_1(j2))
                            End If
                            ' The 39-42 side strips are 20 wide and sit 15 pixels in. They follow
                            ' the same fixed-bottom rule as the 36-38 strips.
                            If j2 >= 39 And j2 <= 42 Then
                                gr6.DrawImage(PicSt2_Sfs2_1_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(j2) + 15), ch_Teki1_1_Py(j2) - 10 - 20 + 9 - 12 * ch_Teki1_1_BkfCnt1_1(j2), 20, 12 * ch_Teki1_1_BkfCnt1_1(j2))
                            End If
                            gr6.DrawImage(PicSt2_Sfs0_1.Image, CInt(ch_Teki1_1_Px(j2) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 10 - 20, 50, 50)
                            If j2 >= 36 And j2 <= 38 Then
                                gr6.DrawImage(PicSt2_Sfs1_1_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 13), ch_Teki1_1_Py(j2) - 10 - 20 + 9 - 12 * ch_Teki1_1_BkfCnt1_1(j2), 24, 12 * ch_Teki1_1_BkfCnt1_1(j2))
                            End If
                            If j2 >= 39 And j2 <= 42 Then
                                gr6.DrawImage(PicSt2_Sfs2_1_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 15), ch_Teki1_1_Py(j2) - 10 - 20 + 9 - 12 * ch_Teki1_1_BkfCnt1_1(j2), 20, 12 * ch_Teki1_1_BkfCnt1_1(j2))
                            End If
                            gr6.DrawImage(PicSt2_Sfs0_1.Image, CInt(ch_Teki1_1_Px(j2) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(j2)), ch_Teki1_1_Py(j2) - 10 - 20, 50, 50)
                            If j2 >= 39 And j2 <= 42 Then
                                ' The two 196x48 panels meet at Px+15 when Rt1_2 and Rt1_3 are 0,
                                ' because the left panel's right edge is Px-181+196. For example,
                                ' Rt1_3 = 10 opens a 74-pixel gap between them.
                                gr6.DrawImage(PicSt2_Sfs2_7.Image, CInt(ch_Teki1_1_Px(j2) - 83 - 98 - 1.2 * ch_Teki1_1_Rt1_2(j2) - 3.7 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 26, 196, 48)
                                gr6.DrawImage(PicSt2_Sfs2_8.Image, CInt(ch_Teki1_1_Px(j2) - 83 + 98 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 3.7 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 26, 196, 48)
                            End If
                            ' Indices 43-52 add two hinged wings, each drawn on its own rotated
                            ' Graphics. They are drawn between the gr6 parts above and below, so
                            ' they layer between them.
                            If j2 >= 43 And j2 <= 52 Then
                                Dim gr7 As Graphics
                                Dim mx7 As New Matrix()
                                ' The pivot x equals the left wing's right edge (its x plus 190)
                                ' and the pivot y is 20 pixels below its top. The angle is
                                ' -110+11*Rt1_3, so Rt1_3 = 0 folds the wing to -110 degrees and
                                ' Rt1_3 = 10 brings it level.
                                mx7.RotateAt(-110 + 11 * ch_Teki1_1_Rt1_3(j2), New Point(CInt(ch_Teki1_1_Px(j2) - 80 - 95 - 1.2 * ch_Teki1_1_Rt1_2(j2) - 3.7 * ch_Teki1_1_Rt1_3(j2) + 190), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 26 - 53 + 20))
                                gr7 = Graphics.FromImage(CanvasWork)
                                gr7.Transform = mx7
                                gr7.DrawImage(PicSt2_Sfs3_9.Image, CInt(ch_Teki1_1_Px(j2) - 80 - 95 - 1.2 * ch_Teki1_1_Rt1_2(j2) - 3.7 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 26 - 53, 190, 88)
                                Dim gr8 As Graphics
                                Dim mx8 As New Matrix()
                                ' This mirrors mx7: the pivot is the right wing's left edge and
                                ' the angle is 110-11*Rt1_3.
                                mx8.RotateAt(110 - 11 * ch_Teki1_1_Rt1_3(j2), New Point(CInt(ch_Teki1_1_Px(j2) - 80 + 95 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 3.7 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 26 - 53 + 20))
                                gr8 = Graphics.FromImage(CanvasWork)
                                gr8.Transform = mx8
                                gr8.DrawImage(PicSt2_Sfs3_10.Image, CInt(ch_Teki1_1_Px(j2) - 80 + 95 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 3.7 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 26 - 53, 190, 88)
                                ' The wing Graphics are released right after their single draw,
                                ' while gr6 remains in use for the rest of the layout.
                                gr7.Dispose()
                                mx7.Dispose()
                                gr8.Dispose()
                                mx8.Dispose()
                            End If
                            ' For 48-52, three tiers push outward by 1.2*Rt1_2, 3.7*Rt1_3,
                            ' 3.1*Rt1_4 and, for the outer tier, 3.3*Rt1_5. Each part is drawn
                            ' after its strip and before any part that must cover it.
                            If j2 >= 48 And j2 <= 52 Then
                                gr6.DrawImage(PicSt2_Sfs0_3.Image, CInt(ch_Teki1_1_Px(j2) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(j2) - 3.7 * ch_Teki1_1_Rt1_3(j2) - 3.1 * ch_Teki1_1_Rt1_4(j2) + 16), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 48 + 84, 18, 90)
                                gr6.DrawImage(PicSt2_Sfs4_12.Image, CInt(ch_Teki1_1_Px(j2) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(j2) - 3.7 * ch_Teki1_1_Rt1_3(j2) - 3.1 * ch_Teki1_1_Rt1_4(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 48, 50, 100)
                                gr6.DrawImage(PicSt2_Sfs0_3.Image, CInt(ch_Teki1_1_Px(j2) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 3.7 * ch_Teki1_1_Rt1_3(j2) + 3.1 * ch_Teki1_1_Rt1_4(j2) + 16), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 48 + 84, 18, 90)
                                gr6.DrawImage(PicSt2_Sfs4_12.Image, CInt(ch_Teki1_1_Px(j2) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 3.7 * ch_Teki1_1_Rt1_3(j2) + 3.1 * ch_Teki1_1_Rt1_4(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 48, 50, 100)
                                ' For example, with all four Rt values at 10, the outer left strip
                                ' starts at Px-85-113+17 = Px-181. Its bottom edge is fixed at
                                ' Py+40 and it grows upward by 8*BkfCnt1_1.
                                gr6.DrawImage(PicSt2_Sfs4_11_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(j2) - 3.7 * ch_Teki1_1_Rt1_3(j2) - 3.1 * ch_Teki1_1_Rt1_4(j2) - 3.3 * ch_Teki1_1_Rt1_5(j2) + 17), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 48 + 28 + 19 - 8 * ch_Teki1_1_BkfCnt1_1(j2), 66, 8 * ch_Teki1_1_BkfCnt1_1(j2))
                                gr6.DrawImage(PicSt2_Sfs0_3.Image, CInt(ch_Teki1_1_Px(j2) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(j2) - 3.7 * ch_Teki1_1_Rt1_3(j2) - 3.1 * ch_Teki1_1_Rt1_4(j2) - 3.3 * ch_Teki1_1_Rt1_5(j2) + 25 + 16), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 48 + 28 + 33 + 84, 18, 90)
                                gr6.DrawImage(PicSt2_Sfs4_12.Image, CInt(ch_Teki1_1_Px(j2) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(j2) - 3.7 * ch_Teki1_1_Rt1_3(j2) - 3.1 * ch_Teki1_1_Rt1_4(j2) - 3.3 * ch_Teki1_1_Rt1_5(j2) + 25), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 48 + 28 + 33, 50, 100)
                                gr6.DrawImage(PicSt2_Sfs3_11.Image, CInt(ch_Teki1_1_Px(j2) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(j2) - 3.7 * ch_Teki1_1_Rt1_3(j2) - 3.1 * ch_Teki1_1_Rt1_4(j2) - 3.3 * ch_Teki1_1_Rt1_5(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 48 + 28, 100, 50)
                                gr6.DrawImage(PicSt2_Sfs4_11_Bkf01.Image, CInt(ch_Teki1_1_Px(j2) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 3.7 * ch_Teki1_1_Rt1_3(j2) + 3.1 * ch_Teki1_1_Rt1_4(j2) + 3.3 * ch_Teki1_1_Rt1_5(j2) + 17), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 48 + 28 + 19 - 8 * ch_Teki1_1_BkfCnt1_1(j2), 66, 8 * ch_Teki1_1_BkfCnt1_1(j2))
                                gr6.DrawImage(PicSt2_Sfs0_3.Image, CInt(ch_Teki1_1_Px(j2) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 3.7 * ch_Teki1_1_Rt1_3(j2) + 3.1 * ch_Teki1_1_Rt1_4(j2) + 3.3 * ch_Teki1_1_Rt1_5(j2) + 25 + 16), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 48 + 28 + 33 + 84, 18, 90)
                                gr6.DrawImage(PicSt2_Sfs4_12.Image, CInt(ch_Teki1_1_Px(j2) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 3.7 * ch_Teki1_1_Rt1_3(j2) + 3.1 * ch_Teki1_1_Rt1_4(j2) + 3.3 * ch_Teki1_1_Rt1_5(j2) + 25), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 48 + 28 + 33, 50, 100)
                                gr6.DrawImage(PicSt2_Sfs3_11.Image, CInt(ch_Teki1_1_Px(j2) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 3.7 * ch_Teki1_1_Rt1_3(j2) + 3.1 * ch_Teki1_1_Rt1_4(j2) + 3.3 * ch_Teki1_1_Rt1_5(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25 + 48 + 28, 100, 50)
                            End If
                            ' This pair is drawn for every index 36-52, after the sub-range side
                            ' parts, so it covers them. It spreads by 1.2*Rt1_2 + 3.7*Rt1_3.
                            gr6.DrawImage(PicSt2_Sfs1_5.Image, CInt(ch_Teki1_1_Px(j2) - 10 - 25 - 1.2 * ch_Teki1_1_Rt1_2(j2) - 3.7 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25, 50, 100)
                            gr6.DrawImage(PicSt2_Sfs1_6.Image, CInt(ch_Teki1_1_Px(j2) - 10 + 25 + 1.2 * ch_Teki1_1_Rt1_2(j2) + 3.7 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25, 50, 100)
                            If j2 >= 43 And j2 <= 47 Then
                                ' Here Rt1_3 counts one pixel per unit, not the 3.7 used by the
                                ' pair just drawn. As a result, these pieces open out less than
                                ' that pair.
                                gr6.DrawImage(PicSt2_Sfs3_11_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(j2) - ch_Teki1_1_Rt1_3(j2) + 17), ch_Teki1_1_Py(j2) - 10 - 20 - 25 - 43 + 19 - 12 * ch_Teki1_1_BkfCnt1_1(j2), 66, 12 * ch_Teki1_1_BkfCnt1_1(j2))
                                gr6.DrawImage(PicSt2_Sfs3_11.Image, CInt(ch_Teki1_1_Px(j2) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(j2) - ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25 - 43, 100, 50)
                                gr6.DrawImage(PicSt2_Sfs3_11_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(j2) + ch_Teki1_1_Rt1_3(j2) + 17), ch_Teki1_1_Py(j2) - 10 - 20 - 25 - 43 + 19 - 12 * ch_Teki1_1_BkfCnt1_1(j2), 66, 12 * ch_Teki1_1_BkfCnt1_1(j2))
                                gr6.DrawImage(PicSt2_Sfs3_11.Image, CInt(ch_Teki1_1_Px(j2) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(j2) + ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25 - 43, 100, 50)
                            End If
                            If j2 >= 48 And j2 <= 52 Then
                                ' The top tier for 48-52 sits 81 pixels above the 43-47 tier. Its
                                ' strip has its bottom fixed at Py-162 and grows by 18*BkfCnt1_1.
                                gr6.DrawImage(PicSt2_Sfs4_12_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(j2) - ch_Teki1_1_Rt1_3(j2) + 25 + 10), ch_Teki1_1_Py(j2) - 10 - 20 - 25 - 43 - 81 + 19 - 18 * ch_Teki1_1_BkfCnt1_1(j2), 30, 18 * ch_Teki1_1_BkfCnt1_1(j2))
                                gr6.DrawImage(PicSt2_Sfs4_13.Image, CInt(ch_Teki1_1_Px(j2) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(j2) - ch_Teki1_1_Rt1_3(j2) + 25 - 52), ch_Teki1_1_Py(j2) - 10 - 20 - 25 - 43 - 81 - 25, 66, 76)
                                gr6.DrawImage(PicSt2_Sfs4_12.Image, CInt(ch_Teki1_1_Px(j2) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(j2) - ch_Teki1_1_Rt1_3(j2) + 25), ch_Teki1_1_Py(j2) - 10 - 20 - 25 - 43 - 81, 50, 100)
                                gr6.DrawImage(PicSt2_Sfs3_11.Image, CInt(ch_Teki1_1_Px(j2) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(j2) - ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25 - 43, 100, 50)
                                gr6.DrawImage(PicSt2_Sfs4_12_Bkf00.Image, CInt(ch_Teki1_1_Px(j2) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(j2) + ch_Teki1_1_Rt1_3(j2) + 25 + 10), ch_Teki1_1_Py(j2) - 10 - 20 - 25 - 43 - 81 + 19 - 18 * ch_Teki1_1_BkfCnt1_1(j2), 30, 18 * ch_Teki1_1_BkfCnt1_1(j2))
                                gr6.DrawImage(PicSt2_Sfs4_14.Image, CInt(ch_Teki1_1_Px(j2) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(j2) + ch_Teki1_1_Rt1_3(j2) + 25 + 40), ch_Teki1_1_Py(j2) - 10 - 20 - 25 - 43 - 81 - 25, 66, 76)
                                gr6.DrawImage(PicSt2_Sfs4_12.Image, CInt(ch_Teki1_1_Px(j2) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(j2) + ch_Teki1_1_Rt1_3(j2) + 25), ch_Teki1_1_Py(j2) - 10 - 20 - 25 - 43 - 81, 50, 100)
                                gr6.DrawImage(PicSt2_Sfs3_11.Image, CInt(ch_Teki1_1_Px(j2) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(j2) + ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 20 - 25 - 43, 100, 50)
                            End If
                            ' gr6 is released only after every sub-range draw above, including
                            ' those made after gr7 and gr8 were closed.
                            gr6.Dispose()
                            mx6.Dispose()
                        End If
                        If j2 = 53 Or j2 = 54 Then
                            ' Indices 53-54 use their own helper before drawing, and the whole
                            ' layout goes through gCanvas with no rotation.
                            Call Teki1_1_Kaihei2_6(j2)
                            gCanvas.DrawImage(PicSt2_Mbs0_0_Bkf00o.Image, New Rectangle(New Point(ch_Teki1_1_Px(j2) + 4, ch_Teki1_1_Py(j2) - 5 + 8 - 6 * ch_Teki1_1_BkfCnt1_1(j2)), New Size(22, 6 * ch_Teki1_1_BkfCnt1_1(j2))), New Rectangle(New Point(0, 0), New Size(22, 44)), GraphicsUnit.Pixel)
                            gCanvas.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(j2) - 5, ch_Teki1_1_Py(j2) - 5, 40, 40)
                            ' The side pods rise 5.6 pixels per unit of Rt1_3 and spread by Rt1_2
                            ' each way. For example, Rt1_3 = 5 lifts their top from Py+8 to Py-20
                            ' after rounding. Each strip's bottom edge stays 6 pixels below its
                            ' pod's top.
                            gCanvas.DrawImage(PicSt2_Mbs0_0_Bkf01o.Image, New Rectangle(New Point(ch_Teki1_1_Px(j2) - 10 - 25 - ch_Teki1_1_Rt1_2(j2) + 9, CInt(ch_Teki1_1_Py(j2) - 10 - 28 + 56 - 5.6 * ch_Teki1_1_Rt1_3(j2) + 6 - 8 * ch_Teki1_1_BkfCnt1_1(j2))), New Size(32, 8 * ch_Teki1_1_BkfCnt1_1(j2))), New Rectangle(New Point(0, 0), New Size(32, 66)), GraphicsUnit.Pixel)
                            gCanvas.DrawImage(PicSzak2_0.Image, ch_Teki1_1_Px(j2) - 10 - 25 - ch_Teki1_1_Rt1_2(j2), CInt(ch_Teki1_1_Py(j2) - 10 - 28 + 56 - 5.6 * ch_Teki1_1_Rt1_3(j2)), 50, 50)
                            gCanvas.DrawImage(PicSt2_Mbs0_0_Bkf02o.Image, New Rectangle(New Point(ch_Teki1_1_Px(j2) - 10 + 25 + ch_Teki1_1_Rt1_2(j2) + 9, CInt(ch_Teki1_1_Py(j2) - 10 - 28 + 56 - 5.6 * ch_Teki1_1_Rt1_3(j2) + 6 - 8 * ch_Teki1_1_BkfCnt1_1(j2))), New Size(32, 8 * ch_Teki1_1_BkfCnt1_1(j2))), New Rectangle(New Point(0, 0), New Size(32, 66)), GraphicsUnit.Pixel)
                            gCanvas.DrawImage(PicSzak2_0.Image, ch_Teki1_1_Px(j2) - 10 + 25 + ch_Teki1_1_Rt1_2(j2), CInt(ch_Teki1_1_Py(j2) - 10 - 28 + 56 - 5.6 * ch_Teki1_1_Rt1_3(j2)), 50, 50)
                        End If
                        If j2 = 55 Then
                            Call Teki1_1_Kaihei2_8(j2)
                            ' Index 55 has one fixed, unrotated layout whose parts spread only
                            ' through Rt1_2, Rt1_3 and Rt1_4. Later draws cover earlier ones.
                            gCanvas.DrawImage(PicSt2_Mbs0_0.Image, ch_Teki1_1_Px(j2) + 1, ch_Teki1_1_Py(j2) - 5 + 29, 28, 64)
                            gCanvas.DrawImage(PicSt2_Mbs0_0_Bkf00o.Image, New Rectangle(New Point(ch_Teki1_1_Px(j2) + 4, ch_Teki1_1_Py(j2) - 5 + 8 - 6 * ch_Teki1_1_BkfCnt1_1(j2)), New Size(22, 6 * ch_Teki1_1_BkfCnt1_1(j2))), New Rectangle(New Point(0, 0), New Size(22, 44)), GraphicsUnit.Pixel)
                            gCanvas.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(j2) - 5, ch_Teki1_1_Py(j2) - 5, 40, 40)
                            gCanvas.DrawImage(PicSt2_Mbs0_0_Bkf01.Image, ch_Teki1_1_Px(j2) - 10 - 25 - ch_Teki1_1_Rt1_2(j2) + 1 + 8, ch_Teki1_1_Py(j2) - 10 - 28 - 52 + 17 - 14 * ch_Teki1_1_BkfCnt1_1(j2), 32, 14 * ch_Teki1_1_BkfCnt1_1(j2))
                            gCanvas.DrawImage(PicSt2_Mbs0_1.Image, ch_Teki1_1_Px(j2) - 10 - 25 - ch_Teki1_1_Rt1_2(j2) + 1, ch_Teki1_1_Py(j2) - 10 - 28 - 52, 48, 98)
                            gCanvas.DrawImage(PicSt2_Mbs0_0_Bkf01.Image, ch_Teki1_1_Px(j2) - 10 + 25 + ch_Teki1_1_Rt1_2(j2) + 1 + 8, ch_Teki1_1_Py(j2) - 10 - 28 - 52 + 17 - 14 * ch_Teki1_1_BkfCnt1_1(j2), 32, 14 * ch_Teki1_1_BkfCnt1_1(j2))
                            gCanvas.DrawImage(PicSt2_Mbs0_1.Image, ch_Teki1_1_Px(j2) - 10 + 25 + ch_Teki1_1_Rt1_2(j2) + 1, ch_Teki1_1_Py(j2) - 10 - 28 - 52, 48, 98)
                            gCanvas.DrawImage(PicSzak2_0.Image, ch_Teki1_1_Px(j2) - 10 - 25 - ch_Teki1_1_Rt1_2(j2), ch_Teki1_1_Py(j2) - 10 - 28, 50, 50)
                            gCanvas.DrawImage(PicSzak2_0.Image, ch_Teki1_1_Px(j2) - 10 + 25 + ch_Teki1_1_Rt1_2(j2), ch_Teki1_1_Py(j2) - 10 - 28, 50, 50)
                            ' The outer pieces spread by Rt1_2 + 1.7*Rt1_3 + 2.7*Rt1_4. For
                            ' example, all three at 10 move each piece 54 pixels outward from its
                            ' rest position.
                            gCanvas.DrawImage(PicSt2_Mbs0_4.Image, CInt(ch_Teki1_1_Px(j2) - 23 - 38 - ch_Teki1_1_Rt1_2(j2) - 1.7 * ch_Teki1_1_Rt1_3(j2) - 2.7 * ch_Teki1_1_Rt1_4(j2)), ch_Teki1_1_Py(j2) - 10 - 28 + 28 - 88, 76, 120)
                            gCanvas.DrawImage(PicSt2_Mbs0_5.Image, CInt(ch_Teki1_1_Px(j2) - 23 + 38 + ch_Teki1_1_Rt1_2(j2) + 1.7 * ch_Teki1_1_Rt1_3(j2) + 2.7 * ch_Teki1_1_Rt1_4(j2)), ch_Teki1_1_Py(j2) - 10 - 28 + 28 - 88, 76, 120)
                            gCanvas.DrawImage(PicSt2_Mbs0_2.Image, CInt(ch_Teki1_1_Px(j2) - 21 - 36 - ch_Teki1_1_Rt1_2(j2) - 1.7 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 28 + 28, 72, 104)
                            gCanvas.DrawImage(PicSt2_Mbs0_3.Image, CInt(ch_Teki1_1_Px(j2) - 21 + 36 + ch_Teki1_1_Rt1_2(j2) + 1.7 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 28 + 28, 72, 104)
                            ' The lower pods move 1.2 pixels per unit of Rt1_3. The 22x220 pieces
                            ' below hang 25 pixels under each pod's top and follow the same x
                            ' shift plus 14.
                            gCanvas.DrawImage(PicSzak2_0.Image, CInt(ch_Teki1_1_Px(j2) - 10 - 25 - ch_Teki1_1_Rt1_2(j2) - 1.2 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 28 + 28 + 88, 50, 50)
                            gCanvas.DrawImage(PicSzak2_0.Image, CInt(ch_Teki1_1_Px(j2) - 10 + 25 + ch_Teki1_1_Rt1_2(j2) + 1.2 * ch_Teki1_1_Rt1_3(j2)), ch_Teki1_1_Py(j2) - 10 - 28 + 28 + 88, 50, 50)
                            gCanvas.DrawImage(PicSt2_Mbs0_6.Image, CInt(ch_Teki1_1_Px(j2) - 10 - 25 - ch_Teki1_1_Rt1_2(j2) - 1.2 * ch_Teki1_1_Rt1_3(j2) + 14), ch_Teki1_1_Py(j2) - 10 - 28 + 28 + 88 + 25, 22, 220)
                            gCanvas.DrawImage(PicSt2_Mbs0_6.Image, CInt(ch_Teki1_1_Px(j2) - 10 + 25 + ch_Teki1_1_Rt1_2(j2) + 1.2 * ch_Teki1_1_Rt1_3(j2) + 14), ch_Teki1_1_Py(j2) - 10 - 28 + 28 + 88 + 25, 22, 220)
                        End If
                        If j2 = 56 Then
                            Call Teki1_1_Kaihei2_8(j2)
                            ' The helper runs first, then drawing is handed to the index-56
                            ' routine along with the bitmap.
                            Call Display_Ptn_Teki_56_No2(CanvasWork, j2)
                        End If
                    End If
                    ' For a positive BonBon, the object stays in place while a counter runs, and
                    ' it is retired once the counter reaches 22.
                    If ch_Teki1_1_BonBon(j2) > 0 Then
                        ' Dx and Dy are cleared on every call while the count runs.
                        ch_Teki1_1_Dx(j2) = 0
                        ch_Teki1_1_Dy(j2) = 0
                        ch_Teki1_1_BonBon_Cnt(j2) += 1
                        ' The test is >= rather than =, so any count of 22 or more retires the
                        ' object on this call.
                        If ch_Teki1_1_BonBon_Cnt(j2) >= 22 Then
                            ' The position is moved to x 3550 and a y derived from B270 and WG.
                            ' The / operator yields a Double there, and CInt rounds it, with
                            ' halves going to even.
                            ch_Teki1_1_Px(j2) = 3550
                            ch_Teki1_1_Py(j2) = CInt((B270 - 30) / 2 + WG)
                            ' Inside this method, m_Back_No is always 2 here, so only the index
                            ' test matters. Mrt1_1 and Mr1_1 are reset for indices 0-9 alone.
                            If m_Back_No >= 1 And m_Back_No <= 7 Then
                                If j2 >= 0 And j2 <= 9 Then
                                    ch_Teki1_1_Mrt1_1(j2) = 0
                                    ch_Teki1_1_Mr1_1(j2) = 0
                                End If
                            End If
                            ' The counter is left at 23, above the threshold, while BonBon and
                            ' Active are cleared.
                            ch_Teki1_1_BonBon_Cnt(j2) = 23
                            ch_Teki1_1_BonBon(j2) = 0
                            ' With Active at 0, the test at the top of the loop skips this index
                            ' on later calls until something sets it back to 1.
                            ch_Teki1_1_Active(j2) = 0
                            ' The score is (36+2*j2)*m_Jiki_No*m_Back_No, and m_Back_No is 2 here.
                            ' For example, j2 = 0 with m_Jiki_No = 1 adds 72, and j2 = 56 with
                            ' m_Jiki_No = 3 adds 888. Only the total matching m_Jiki_No changes.
                            If m_Jiki_No = 1 Then
                                m_Score_p1 += (32 + 2 * (2 + j2)) * m_Jiki_No * m_Back_No
                            End If
                            If m_Jiki_No = 2 Then
                                m_Score_p2 += (32 + 2 * (2 + j2)) * m_Jiki_No * m_Back_No
                            End If
                            If m_Jiki_No = 3 Then
                                m_Score_p3 += (32 + 2 * (2 + j2)) * m_Jiki_No * m_Back_No
                            End If
                            ' This counter goes up once per retirement, even when m_Jiki_No is
                            ' outside 1-3 and no score is added.
                            m_Gekituisuu += 1
                        End If
                    End If
                End If
            Next
        End If
        End Using
    End Sub


End Class
