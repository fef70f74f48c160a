' Draws one multi-part figure for entry ti1_1 onto a caller-supplied bitmap by layering many
' sprite images taken from the form's picture boxes. Every position is an offset from that entry's
' ch_Teki1_1_Px and ch_Teki1_1_Py values. The ch_Teki1_1_Rt1_* values widen these offsets, so the
' paired left and right pieces spread apart as those values grow. Teki1_1_Kaihei9_10 runs first
' for the same index, then the draws follow in a fixed order because later images paint over
' earlier ones.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region "Kaihei プログラム"
    ''' <summary>
    ''' ti1_1 indexes every ch_Teki1_1_* array read here, so it must be a valid index in each of
    ''' them; CanvasWork is drawn on but not disposed here, so the caller keeps it.
    ''' </summary>
    Public Sub Display_Ptn_Teki_56_No2(ByVal CanvasWork As Bitmap, ByVal ti1_1 As Integer)
        ' The Using block disposes only the Graphics object at End Using; what was drawn stays on
        ' CanvasWork.
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)
        ' Runs before any DrawImage, so every position computed below reads the per-index values
        ' as they stand after this call.
        Teki1_1_Kaihei9_10((ti1_1))

            ' A column of nine 20x30 PicSt2_Fbs2_14 segments climbs in 32-pixel steps, from 59
            ' above Py here to 315 above Py at the last one; this segment and the next have no
            ' sideways offset.
            gCanvas.DrawImage(PicSt2_Fbs2_14.Image, ch_Teki1_1_Px((ti1_1)) + 5, ch_Teki1_1_Py((ti1_1)) - 15 - 60 - 48 + 64, 20, 30)

            gCanvas.DrawImage(PicSt2_Fbs2_14.Image, ch_Teki1_1_Px((ti1_1)) + 5, ch_Teki1_1_Py((ti1_1)) - 15 - 60 - 48 + 32, 20, 30)
            ' From here each higher segment shifts right by a larger multiple of
            ' ch_Teki1_1_Rt1_10, with gaps 0.1, 0.2, 0.4, 0.6, 0.8, 1.0 and 1.2, so the column
            ' bends more toward its top; with Rt1_10 = 10 the top segment sits 43 pixels right of
            ' the bottom two.
            gCanvas.DrawImage(PicSt2_Fbs2_14.Image, CSng(ch_Teki1_1_Px((ti1_1)) + 5 + 0.1 * ch_Teki1_1_Rt1_10((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 15 - 60 - 48, 20, 30)
            gCanvas.DrawImage(PicSt2_Fbs2_14.Image, CSng(ch_Teki1_1_Px((ti1_1)) + 5 + 0.3 * ch_Teki1_1_Rt1_10((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 15 - 60 - 48 - 32, 20, 30)
            gCanvas.DrawImage(PicSt2_Fbs2_14.Image, CSng(ch_Teki1_1_Px((ti1_1)) + 5 + 0.7 * ch_Teki1_1_Rt1_10((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 15 - 60 - 48 - 64, 20, 30)
            gCanvas.DrawImage(PicSt2_Fbs2_14.Image, CSng(ch_Teki1_1_Px((ti1_1)) + 5 + 1.3 * ch_Teki1_1_Rt1_10((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 15 - 60 - 48 - 96, 20, 30)
            gCanvas.DrawImage(PicSt2_Fbs2_14.Image, CSng(ch_Teki1_1_Px((ti1_1)) + 5 + 2.1 * ch_Teki1_1_Rt1_10((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 15 - 60 - 48 - 128, 20, 30)
            gCanvas.DrawImage(PicSt2_Fbs2_14.Image, CSng(ch_Teki1_1_Px((ti1_1)) + 5 + 3.1 * ch_Teki1_1_Rt1_10((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 15 - 60 - 48 - 160, 20, 30)
            gCanvas.DrawImage(PicSt2_Fbs2_14.Image, CSng(ch_Teki1_1_Px((ti1_1)) + 5 + 4.3 * ch_Teki1_1_Rt1_10((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 15 - 60 - 48 - 192, 20, 30)


            ' The bar's top y subtracts the same 6 * BkfCnt1_1 that sets its height, so its bottom
            ' edge stays at Py - 318 and it grows upward; BkfCnt1_1 = 3 gives an 18-pixel bar, and
            ' 0 gives a zero-height draw.
            gCanvas.DrawImage(PicSt2_Fbs2_1_Bkf02.Image, _
            CSng(ch_Teki1_1_Px((ti1_1)) - 10 + 4.6 * ch_Teki1_1_Rt1_10((ti1_1)) + 9), _
            ch_Teki1_1_Py((ti1_1)) - 15 - 60 - 48 - 192 - 10 + 7 - 6 * ch_Teki1_1_BkfCnt1_1((ti1_1)), 32, 6 * ch_Teki1_1_BkfCnt1_1((ti1_1)))

            ' Drawn after the bar, so this 50x50 image covers the bar where they overlap; its 4.6
            ' factor carries the column's bend one step past the top segment's 4.3.
            gCanvas.DrawImage(PicSzak2_0.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 10 + 4.6 * ch_Teki1_1_Rt1_10((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 15 - 60 - 48 - 192 - 10, 50, 50)


            ' The central images at the anchor point carry no Rt offsets, so they stay put while
            ' the side pieces spread.
            gCanvas.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px((ti1_1)) - 5, ch_Teki1_1_Py((ti1_1)) - 5, 40, 40)
            gCanvas.DrawImage(PicSt2_Fbs2_3.Image, ch_Teki1_1_Px((ti1_1)) - 10, ch_Teki1_1_Py((ti1_1)) - 5 - 33, 50, 50)

            ' Both pieces of each pair share a base x and subtract or add the same spread terms,
            ' so they move apart by equal amounts; this pair also drops by 2 * Rt1_3.
            gCanvas.DrawImage(PicSt2_Fbs2_8.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 21 - 36 - 0.6 * ch_Teki1_1_Rt1_2((ti1_1)) - 3.6 * ch_Teki1_1_Rt1_3((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 + 23 + 25 - 20 + 2 * ch_Teki1_1_Rt1_3((ti1_1)), 72, 62)
            gCanvas.DrawImage(PicSt2_Fbs2_9.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 21 + 36 + 0.6 * ch_Teki1_1_Rt1_2((ti1_1)) + 3.6 * ch_Teki1_1_Rt1_3((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 + 23 + 25 - 20 + 2 * ch_Teki1_1_Rt1_3((ti1_1)), 72, 62)
            '24*2=48
            gCanvas.DrawImage(PicSt2_Fbs2_2.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 9 - 24 - 0.6 * ch_Teki1_1_Rt1_2((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 + 23 - 20 + 2 * ch_Teki1_1_Rt1_3((ti1_1)), 48, 50)
            gCanvas.DrawImage(PicSt2_Fbs2_2.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 9 + 24 + 0.6 * ch_Teki1_1_Rt1_2((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 + 23 - 20 + 2 * ch_Teki1_1_Rt1_3((ti1_1)), 48, 50)

            ' Same bottom-anchored bar as at the top of the column: 8 * BkfCnt1_1 high with its
            ' bottom edge fixed at Py - 30, sitting 42 pixels into the left PicSzak2_0 that is
            ' drawn right after it and covers it.
            gCanvas.DrawImage(PicSt2_Fbs2_1_Bkf00.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 10 - 25 - 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) + 42), ch_Teki1_1_Py((ti1_1)) - 5 - 41 + 16 - 8 * ch_Teki1_1_BkfCnt1_1((ti1_1)), 5, 8 * ch_Teki1_1_BkfCnt1_1((ti1_1)))
            gCanvas.DrawImage(PicSzak2_0.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 10 - 25 - 0.8 * ch_Teki1_1_Rt1_2((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 - 41, 50, 50)

            ' This bar sits 3 pixels into the right PicSzak2_0, so both bars lie toward the side
            ' facing the other piece of the pair.
            gCanvas.DrawImage(PicSt2_Fbs2_1_Bkf01.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 10 + 25 + 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) + 3), ch_Teki1_1_Py((ti1_1)) - 5 - 41 + 16 - 8 * ch_Teki1_1_BkfCnt1_1((ti1_1)), 5, 8 * ch_Teki1_1_BkfCnt1_1((ti1_1)))
            gCanvas.DrawImage(PicSzak2_0.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 10 + 25 + 0.8 * ch_Teki1_1_Rt1_2((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 - 41, 50, 50)

            ' These bars are 10 wide and 9 * BkfCnt1_1 high with the bottom fixed at Py - 59,
            ' placed 84 pixels into the left 100-wide sprite and 6 into the right one.
            gCanvas.DrawImage(PicSt2_Fbs2_4_Bkf00.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) - 1.4 * ch_Teki1_1_Rt1_3((ti1_1)) + 84), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35 + 22 - 9 * ch_Teki1_1_BkfCnt1_1((ti1_1)), 10, 9 * ch_Teki1_1_BkfCnt1_1((ti1_1)))
            gCanvas.DrawImage(PicSt2_Fbs2_4.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) - 1.4 * ch_Teki1_1_Rt1_3((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35, 100, 50)

            gCanvas.DrawImage(PicSt2_Fbs2_4_Bkf00.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) + 1.4 * ch_Teki1_1_Rt1_3((ti1_1)) + 6), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35 + 22 - 9 * ch_Teki1_1_BkfCnt1_1((ti1_1)), 10, 9 * ch_Teki1_1_BkfCnt1_1((ti1_1)))
            gCanvas.DrawImage(PicSt2_Fbs2_4.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) + 1.4 * ch_Teki1_1_Rt1_3((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35, 100, 50)

            ' Rt1_4 enters this pair with factor 8.2 but with only 2 in the 172x200 pair and the
            ' lower PicSt2_Fbs2_5 pair further down, so the same value pushes these pieces much
            ' farther out.
            gCanvas.DrawImage(PicSt2_Fbs2_5.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) - 1.4 * ch_Teki1_1_Rt1_3((ti1_1)) - 8.2 * ch_Teki1_1_Rt1_4((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35 - 35, 60, 120)
            gCanvas.DrawImage(PicSt2_Fbs2_5.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) + 1.4 * ch_Teki1_1_Rt1_3((ti1_1)) + 8.2 * ch_Teki1_1_Rt1_4((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35 - 35, 60, 120)
            ' This pair adds the Rt1_5 and Rt1_6 terms on top of the others; its y nets 27 below
            ' the Py - 116 base, that is Py - 89.
            gCanvas.DrawImage(PicSt2_Fbs2_10.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 15 - 25 - 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) - 1.4 * ch_Teki1_1_Rt1_3((ti1_1)) - 8.2 * ch_Teki1_1_Rt1_4((ti1_1)) - 3.5 _
                * ch_Teki1_1_Rt1_5((ti1_1)) - 2.8 * ch_Teki1_1_Rt1_6((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35 - 35 - 24 + 51, 50, 114)
            gCanvas.DrawImage(PicSt2_Fbs2_11.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 15 + 25 + 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) + 1.4 * ch_Teki1_1_Rt1_3((ti1_1)) + 8.2 * ch_Teki1_1_Rt1_4((ti1_1)) + 3.5 _
                * ch_Teki1_1_Rt1_5((ti1_1)) + 2.8 * ch_Teki1_1_Rt1_6((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35 - 35 - 24 + 51, 50, 114)

            ' Drawn after PicSt2_Fbs2_10 and 11, so these 140x70 pieces cover them where they
            ' overlap.
            gCanvas.DrawImage(PicSt2_Fbs2_6.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 55 - 70 - 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) - 1.4 * ch_Teki1_1_Rt1_3((ti1_1)) - 8.2 * ch_Teki1_1_Rt1_4((ti1_1)) - 3.5 _
                * ch_Teki1_1_Rt1_5((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35 - 35 - 24, 140, 70)
            gCanvas.DrawImage(PicSt2_Fbs2_7.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 55 + 70 + 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) + 1.4 * ch_Teki1_1_Rt1_3((ti1_1)) + 8.2 * ch_Teki1_1_Rt1_4((ti1_1)) + 3.5 _
                * ch_Teki1_1_Rt1_5((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35 - 35 - 24, 140, 70)

            ' The y here depends on ch_Teki1_1_C_V5_Val0_0_0_MAX, which is not indexed by ti1_1,
            ' so this pair and the two below rise by the same amount for every entry as that value
            ' grows.
            gCanvas.DrawImage(PicSt2_Fbs2_12.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 71 - 86 - 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) - 1.4 * ch_Teki1_1_Rt1_3((ti1_1)) - 2 * ch_Teki1_1_Rt1_4((ti1_1)) - 3.2 _
                * ch_Teki1_1_Rt1_5((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35 - ch_Teki1_1_C_V5_Val0_0_0_MAX - 123, 172, 200)
            gCanvas.DrawImage(PicSt2_Fbs2_13.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 71 + 86 + 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) + 1.4 * ch_Teki1_1_Rt1_3((ti1_1)) + 2 * ch_Teki1_1_Rt1_4((ti1_1)) + 3.2 _
                * ch_Teki1_1_Rt1_5((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35 - ch_Teki1_1_C_V5_Val0_0_0_MAX - 123, 172, 200)

            ' Bars 40 wide and 22 * BkfCnt1_1 high have their bottom fixed 33 pixels below the top
            ' of the PicSt2_Fbs2_5 drawn next, sit 10 pixels in from its left edge, and are drawn
            ' first so that sprite covers them.
            gCanvas.DrawImage(PicSt2_Fbs2_5_Bkf00.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) - 1.4 * ch_Teki1_1_Rt1_3((ti1_1)) - 2 * ch_Teki1_1_Rt1_4((ti1_1)) + 10), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35 - ch_Teki1_1_C_V5_Val0_0_0_MAX + 33 - 11 * 2 * ch_Teki1_1_BkfCnt1_1((ti1_1)), 40, 11 * 2 * ch_Teki1_1_BkfCnt1_1((ti1_1)))
            gCanvas.DrawImage(PicSt2_Fbs2_5.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) - 1.4 * ch_Teki1_1_Rt1_3((ti1_1)) - 2 * ch_Teki1_1_Rt1_4((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35 - ch_Teki1_1_C_V5_Val0_0_0_MAX, 60, 120)

            gCanvas.DrawImage(PicSt2_Fbs2_5_Bkf00.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) + 1.4 * ch_Teki1_1_Rt1_3((ti1_1)) + 2 * ch_Teki1_1_Rt1_4((ti1_1)) + 10), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35 - ch_Teki1_1_C_V5_Val0_0_0_MAX + 33 - 11 * 2 * ch_Teki1_1_BkfCnt1_1((ti1_1)), 40, 11 * 2 * ch_Teki1_1_BkfCnt1_1((ti1_1)))
            gCanvas.DrawImage(PicSt2_Fbs2_5.Image, CSng(ch_Teki1_1_Px((ti1_1)) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2((ti1_1)) + 1.4 * ch_Teki1_1_Rt1_3((ti1_1)) + 2 * ch_Teki1_1_Rt1_4((ti1_1))), ch_Teki1_1_Py((ti1_1)) - 5 - 41 - 35 - ch_Teki1_1_C_V5_Val0_0_0_MAX, 60, 120)

        End Using
    End Sub
#End Region
End Class
