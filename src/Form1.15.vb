' Draws one composite sprite for entry ti1_1 onto CanvasWork by stamping many picture-box images
' at positions worked out from that entry's Px/Py anchor, its Rt1_* values and its BkfCnt1_1
' count. Nearly every piece is drawn as a left/right pair mirrored about the vertical line x = Px
' + 15, and the Rt terms push the two halves apart by equal amounts. Teki1_1_Kaihei9_10 runs
' before anything is drawn. Each later draw paints over the earlier ones, so the order of the
' calls sets the layering. Two strips go through their own rotated Graphics objects, and all other
' pieces go through one untransformed Graphics.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports Microsoft
Imports System.Convert
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CanvasWork is drawn into in place, and ti1_1 picks the element read from every ch_Teki1_1_*
    ''' array, so it must be a valid index for all of them.
    ''' </summary>
    Public Sub Display_Ptn_Teki_56_No4(ByVal CanvasWork As System.Drawing.Bitmap, ByVal ti1_1 As Integer)
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)
        ' This runs before any coordinate is read, so whatever it changes in the ch_Teki1_1_*
        ' arrays for ti1_1 is what this frame is drawn with.
        Teki1_1_Kaihei9_10(ti1_1)
        ' Mirror example: with Px = 400 and Rt1_2 = 10, the left piece starts at 400 - 93 - 108 -
        ' 18 = 181 and the right at 433. With width 216 their centres are 289 and 541, whose
        ' midpoint 415 is Px + 15. Each unit of Rt1_2 moves each half 1.8 px outward, and CInt
        ' rounds the Double sum, halves to even, before drawing.
        gCanvas.DrawImage(PicSt4_Fbs0_15.Image, CInt(ch_Teki1_1_Px(ti1_1) - 93 - 108 - 1.8 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 + 19, 216, 486)
        gCanvas.DrawImage(PicSt4_Fbs0_16.Image, CInt(ch_Teki1_1_Px(ti1_1) - 93 + 108 + 1.8 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 + 19, 216, 486)
        ' Besides widening this pair, Rt1_3 also moves it down 5 px per unit.
        gCanvas.DrawImage(PicSt4_Fbs0_3.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) - 0.4 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 38 + 32 - 5 - 50 + 5 * ch_Teki1_1_Rt1_3(ti1_1), 70, 140)
        gCanvas.DrawImage(PicSt4_Fbs0_3.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 0.4 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 38 + 32 - 5 - 50 + 5 * ch_Teki1_1_Rt1_3(ti1_1), 70, 140)
        ' A 60 px wide image placed at Px - 15 is centred on Px + 15, the same axis the pairs
        ' mirror about.
        gCanvas.DrawImage(PicSt4_Fbs0_5.Image, ch_Teki1_1_Px(ti1_1) - 15, ch_Teki1_1_Py(ti1_1) - 5 - 111, 60, 120)
        gCanvas.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(ti1_1) - 5, ch_Teki1_1_Py(ti1_1) - 5, 40, 40)
        gCanvas.DrawImage(PicSzak2_0.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 - 25 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 38, 50, 50)
        gCanvas.DrawImage(PicSzak2_0.Image, CInt(ch_Teki1_1_Px(ti1_1) - 10 + 25 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 38, 50, 50)
        ' Rt1_4 moves this pair down 2 px per unit, while the Fbs0_4 pieces below move 4 px per
        ' unit.
        gCanvas.DrawImage(PicSzak3_0.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) - 3.5 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 38 + 32 - 20 + 2 * ch_Teki1_1_Rt1_4(ti1_1), 60, 60)
        gCanvas.DrawImage(PicSzak3_0.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 3.5 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 38 + 32 - 20 + 2 * ch_Teki1_1_Rt1_4(ti1_1), 60, 60)
        ' The Bkf00 strip is 38 px wide and sits 11 px right of its 60 px wide Fbs0_4 piece, so
        ' the two share a centre. It starts 91 px below that piece's top, and its height grows by
        ' 20 px per BkfCnt1_1, so a count of 3 gives 60 px. It is drawn first, so Fbs0_4 lies over
        ' it.
        gCanvas.DrawImage(PicSt4_Fbs0_4_Bkf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) - 0.9 * ch_Teki1_1_Rt1_3(ti1_1) + 11), ch_Teki1_1_Py(ti1_1) - 5 - 38 + 32 - 5 + 33 - 40 + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 91, 38, 20 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        gCanvas.DrawImage(PicSt4_Fbs0_4.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.7 * ch_Teki1_1_Rt1_2(ti1_1) - 0.9 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 38 + 32 - 5 + 33 - 40 + 4 * ch_Teki1_1_Rt1_4(ti1_1), 60, 120)
        gCanvas.DrawImage(PicSt4_Fbs0_4_Bkf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 0.9 * ch_Teki1_1_Rt1_3(ti1_1) + 11), ch_Teki1_1_Py(ti1_1) - 5 - 38 + 32 - 5 + 33 - 40 + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 91, 38, 20 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        gCanvas.DrawImage(PicSt4_Fbs0_4.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.7 * ch_Teki1_1_Rt1_2(ti1_1) + 0.9 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 38 + 32 - 5 + 33 - 40 + 4 * ch_Teki1_1_Rt1_4(ti1_1), 60, 120)
        ' From here the outward offsets build on 0.8*Rt1_2 + 4.1*Rt1_3, and later pieces add
        ' Rt1_4, Rt1_5 and Rt1_6 terms on top. Pieces with more terms therefore spread faster as
        ' those values grow.
        gCanvas.DrawImage(PicSt4_Fbs0_7.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1) - 4.1 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57, 70, 90)
        gCanvas.DrawImage(PicSt4_Fbs0_8.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1) + 4.1 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57, 70, 90)
        gCanvas.DrawImage(PicSt4_Fbs0_19.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1) - 4.1 * ch_Teki1_1_Rt1_3(ti1_1) - 3 * ch_Teki1_1_Rt1_4(ti1_1) - 3.5 * ch_Teki1_1_Rt1_5(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33 + 13, 60, 160)
        gCanvas.DrawImage(PicSt4_Fbs0_19.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1) + 4.1 * ch_Teki1_1_Rt1_3(ti1_1) + 3 * ch_Teki1_1_Rt1_4(ti1_1) + 3.5 * ch_Teki1_1_Rt1_5(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33 + 13, 60, 160)
        gCanvas.DrawImage(PicSt4_Fbs0_9.Image, CInt(ch_Teki1_1_Px(ti1_1) - 45 - 60 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1) - 4.1 * ch_Teki1_1_Rt1_3(ti1_1) - 3 * ch_Teki1_1_Rt1_4(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33, 120, 60)
        gCanvas.DrawImage(PicSt4_Fbs0_10.Image, CInt(ch_Teki1_1_Px(ti1_1) - 45 + 60 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1) + 4.1 * ch_Teki1_1_Rt1_3(ti1_1) + 3 * ch_Teki1_1_Rt1_4(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33, 120, 60)
        gCanvas.DrawImage(PicSt4_Fbs0_17.Image, CInt(ch_Teki1_1_Px(ti1_1) - 41 - 56 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1) - 4.1 * ch_Teki1_1_Rt1_3(ti1_1) - 3 * ch_Teki1_1_Rt1_4(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33 - 166, 112, 236)
        gCanvas.DrawImage(PicSt4_Fbs0_18.Image, CInt(ch_Teki1_1_Px(ti1_1) - 41 + 56 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1) + 4.1 * ch_Teki1_1_Rt1_3(ti1_1) + 3 * ch_Teki1_1_Rt1_4(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33 - 166, 112, 236)
        ' Example with Rt1_5 = 2: this pair moves 17.4 px outward per side from that term, against
        ' 16.8 px for the rotated strips and Fbs0_11.
        gCanvas.DrawImage(PicSt4_Fbs0_13.Image, CInt(ch_Teki1_1_Px(ti1_1) - 19 - 34 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1) - 4.1 * ch_Teki1_1_Rt1_3(ti1_1) - 3 * ch_Teki1_1_Rt1_4(ti1_1) - 8.7 * ch_Teki1_1_Rt1_5(ti1_1) - 2.3 * ch_Teki1_1_Rt1_6(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33 - 58 + 39, 68, 278)
        gCanvas.DrawImage(PicSt4_Fbs0_14.Image, CInt(ch_Teki1_1_Px(ti1_1) - 19 + 34 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1) + 4.1 * ch_Teki1_1_Rt1_3(ti1_1) + 3 * ch_Teki1_1_Rt1_4(ti1_1) + 8.7 * ch_Teki1_1_Rt1_5(ti1_1) + 2.3 * ch_Teki1_1_Rt1_6(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33 - 58 + 39, 68, 278)
        Dim grp1 As Graphics
        Dim mtx1 As New System.Drawing.Drawing2D.Matrix()
        ' The pivot is the top centre of the 30 x 200 strip drawn next (its x plus 15, and its top
        ' y), so the strip swings about its upper end. The angle is -2 * Rt1_10 degrees here and
        ' +2 * Rt1_10 for the right strip, so Rt1_10 = 5 turns them -10 and +10 degrees as mirror
        ' images. A positive angle turns clockwise on this y-down surface.
        mtx1.RotateAt(-2 * ch_Teki1_1_Rt1_10(ti1_1), New Point(CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1) - 4.1 * ch_Teki1_1_Rt1_3(ti1_1) - 3 * ch_Teki1_1_Rt1_4(ti1_1) - 8.4 * ch_Teki1_1_Rt1_5(ti1_1) + 15 + 15), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33 - 58 + 71 + 179))
        ' This needs its own Graphics so the rotation applies only to this one piece. Every other
        ' piece is drawn through the untransformed gCanvas.
        grp1 = Graphics.FromImage(CanvasWork)
        grp1.Transform = mtx1
        grp1.DrawImage(PicSt4_Fbs0_12.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1) - 4.1 * ch_Teki1_1_Rt1_3(ti1_1) - 3 * ch_Teki1_1_Rt1_4(ti1_1) - 8.4 * ch_Teki1_1_Rt1_5(ti1_1) + 15), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33 - 58 + 71 + 179, 30, 200)
        grp1.Dispose()
        mtx1.Dispose()
        Dim grp2 As Graphics
        Dim mtx2 As New System.Drawing.Drawing2D.Matrix()
        mtx2.RotateAt(2 * ch_Teki1_1_Rt1_10(ti1_1), New Point(CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1) + 4.1 * ch_Teki1_1_Rt1_3(ti1_1) + 3 * ch_Teki1_1_Rt1_4(ti1_1) + 8.4 * ch_Teki1_1_Rt1_5(ti1_1) + 15 + 15), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33 - 58 + 71 + 179))
        grp2 = Graphics.FromImage(CanvasWork)
        grp2.Transform = mtx2
        grp2.DrawImage(PicSt4_Fbs0_12.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1) + 4.1 * ch_Teki1_1_Rt1_3(ti1_1) + 3 * ch_Teki1_1_Rt1_4(ti1_1) + 8.4 * ch_Teki1_1_Rt1_5(ti1_1) + 15), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33 - 58 + 71 + 179, 30, 200)
        grp2.Dispose()
        mtx2.Dispose()
        ' This 60 x 200 piece is drawn after the rotated strips and shares their centre line. It
        ' spans from 179 px above their pivot to 21 px below it, so it covers the joint they turn
        ' about.
        gCanvas.DrawImage(PicSt4_Fbs0_11.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1) - 4.1 * ch_Teki1_1_Rt1_3(ti1_1) - 3 * ch_Teki1_1_Rt1_4(ti1_1) - 8.4 * ch_Teki1_1_Rt1_5(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33 - 58 + 71, 60, 200)
        gCanvas.DrawImage(PicSt4_Fbs0_11.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1) + 4.1 * ch_Teki1_1_Rt1_3(ti1_1) + 3 * ch_Teki1_1_Rt1_4(ti1_1) + 8.4 * ch_Teki1_1_Rt1_5(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33 - 58 + 71, 60, 200)
        ' Fbs0_6 is drawn twice per side. Here its top is at Py - 211 and it carries the offsets
        ' through Rt1_5; the last pair has its top 76 px higher, at Py - 287, and is offset only
        ' by Rt1_2.
        gCanvas.DrawImage(PicSt4_Fbs0_6.Image, CInt(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1) - 4.1 * ch_Teki1_1_Rt1_3(ti1_1) - 3 * ch_Teki1_1_Rt1_4(ti1_1) - 8.7 * ch_Teki1_1_Rt1_5(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33 - 58, 90, 150)
        gCanvas.DrawImage(PicSt4_Fbs0_6.Image, CInt(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1) + 4.1 * ch_Teki1_1_Rt1_3(ti1_1) + 3 * ch_Teki1_1_Rt1_4(ti1_1) + 8.7 * ch_Teki1_1_Rt1_5(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 + 57 - 33 - 58, 90, 150)
        ' These last four draws land on top of everything else, and their x depends only on Rt1_2,
        ' so Rt1_3 through Rt1_6 do not move them.
        gCanvas.DrawImage(PicSt4_Fbs0_5.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61, 60, 120)
        gCanvas.DrawImage(PicSt4_Fbs0_5.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61, 60, 120)
        gCanvas.DrawImage(PicSt4_Fbs0_6.Image, CInt(ch_Teki1_1_Px(ti1_1) - 30 - 45 - 0.8 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 - 110, 90, 150)
        gCanvas.DrawImage(PicSt4_Fbs0_6.Image, CInt(ch_Teki1_1_Px(ti1_1) - 30 + 45 + 0.8 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 111 - 61 - 110, 90, 150)
        End Using
    End Sub
End Class
