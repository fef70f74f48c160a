' Composes one multi-part sprite onto the caller's bitmap for the entry at index ti1_1. It reads
' the anchor from ch_Teki1_1_Px/Py and the spread from the Rt1_2 to Rt1_7 and BkfCnt1_1 arrays at
' that index. Parts are drawn in sequence, so each later DrawImage paints over the earlier ones.
' After the first three images every part is a left/right pair mirrored about Px + 15, the
' horizontal centre of the 40-pixel core image. Each Rt value adds to a pair's offset with a fixed
' weight, so raising one pushes apart every pair whose formula includes it.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    '//--------------------------------------


#Region "Windows フォーム デザイナ生成コード "

#End Region

    ''' <summary>
    ''' ti1_1 must be a valid index into every ch_Teki1_1_* array used here. The Using block
    ''' disposes the Graphics but leaves CanvasWork to the caller, who sees all parts drawn onto it
    ''' when this returns.
    ''' </summary>
    Public Sub Display_Ptn_Teki_56_No1(ByVal CanvasWork As Bitmap, ByVal ti1_1 As Integer)
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)
        ' The jitter only applies while Py is in 100..500 inclusive. Each jittered DrawImage calls
        ' Rnd.Next(12) separately, so left and right copies shake independently of each other.
        If ch_Teki1_1_Py(ti1_1) >= 100 And ch_Teki1_1_Py(ti1_1) <= 500 Then
            ' With Rnd as a Random, Next(12) is 0 to 11, so the top edge lands between Py+17 and
            ' Py+28; outside the band it stays at Py+28.
            gCanvas.DrawImage(PicSt1_Fbs0_0_Hou00.Image, ch_Teki1_1_Px(ti1_1), ch_Teki1_1_Py(ti1_1) - 5 + 33 - Rnd.Next(12), 30, 52)
        Else
            gCanvas.DrawImage(PicSt1_Fbs0_0_Hou00.Image, ch_Teki1_1_Px(ti1_1), ch_Teki1_1_Py(ti1_1) - 5 + 33, 30, 52)
        End If
        ' The height is 6 per BkfCnt1_1 and the top moves up by the same amount, so the bottom
        ' edge stays fixed at Py+31. For example, BkfCnt1_1 = 3 gives top Py+13 and height 18.
        gCanvas.DrawImage(PicSt1_Fbs0_0_Bkf00.Image, ch_Teki1_1_Px(ti1_1) + 12, ch_Teki1_1_Py(ti1_1) - 5 + 36 - 6 * ch_Teki1_1_BkfCnt1_1(ti1_1), 6, 6 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        ' Drawn at Px-5 with width 40, so its centre is Px+15, the axis every later pair mirrors
        ' about.
        gCanvas.DrawImage(PicSt1_Fbs0_0.Image, ch_Teki1_1_Px(ti1_1) - 5, ch_Teki1_1_Py(ti1_1) - 5, 40, 40)
        ' The pair centres sit 20 + 0.6*Rt1_2 either side of Px+15. For example, Rt1_2 = 10 moves
        ' each copy 6 pixels outward. CInt rounds fractional offsets to the nearest integer, with
        ' halves going to even.
        gCanvas.DrawImage(PicSt1_Fbs0_0.Image, CInt(ch_Teki1_1_Px(ti1_1) - 5 - 20 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26, 40, 40)
        gCanvas.DrawImage(PicSt1_Fbs0_0.Image, CInt(ch_Teki1_1_Px(ti1_1) - 5 + 20 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26, 40, 40)
        ' This is the lower of two stacked pairs at Py-107; the upper pair sits 69 higher at
        ' Py-176, so the two 80-tall images overlap by 11 pixels.
        gCanvas.DrawImage(PicSt1_Fbs0_2.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 56, 30, 80)
        gCanvas.DrawImage(PicSt1_Fbs0_2.Image, CInt(ch_Teki1_1_Px(ti1_1) + 15 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 56, 30, 80)
        gCanvas.DrawImage(PicSt1_Fbs0_2.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 0.3 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 56 - 69, 30, 80)
        gCanvas.DrawImage(PicSt1_Fbs0_2.Image, CInt(ch_Teki1_1_Px(ti1_1) + 15 + 0.3 * ch_Teki1_1_Rt1_2(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 56 - 69, 30, 80)
        ' Offsets of ±(30 + 0.6*Rt1_2 + 3.2*Rt1_3) from Px+15, at top Py-51.
        gCanvas.DrawImage(PicSt1_Fbs0_1.Image, CInt(ch_Teki1_1_Px(ti1_1) - 15 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 3.2 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20, 30, 80)
        gCanvas.DrawImage(PicSt1_Fbs0_1.Image, CInt(ch_Teki1_1_Px(ti1_1) + 15 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 3.2 * ch_Teki1_1_Rt1_3(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20, 30, 80)
        ' Each 238-wide image is centred 118 pixels either side of Px+15 before the Rt terms, with
        ' its top at Py-77.
        gCanvas.DrawImage(PicSt1_Fbs0_7.Image, CInt(ch_Teki1_1_Px(ti1_1) - 104 - 118 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 3.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 0.8 * ch_Teki1_1_Rt1_5(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5, 238, 58)
        gCanvas.DrawImage(PicSt1_Fbs0_8.Image, CInt(ch_Teki1_1_Px(ti1_1) - 104 + 118 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 3.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 0.8 * ch_Teki1_1_Rt1_5(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5, 238, 58)
        If ch_Teki1_1_Py(ti1_1) >= 100 And ch_Teki1_1_Py(ti1_1) <= 500 Then
            ' The +3 centres the 64-wide image under the 70-wide PicSt1_Fbs0_9 drawn at the same
            ' base x. The top is Py+17 minus 0 to 11.
            gCanvas.DrawImage(PicSt1_Fbs0_9_Hou00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 3.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 0.8 * ch_Teki1_1_Rt1_5(ti1_1) - 2.2 * ch_Teki1_1_Rt1_6(ti1_1) + 3), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 + 62 - Rnd.Next(12), 64, 146)
            gCanvas.DrawImage(PicSt1_Fbs0_9_Hou00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 3.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 0.8 * ch_Teki1_1_Rt1_5(ti1_1) + 2.2 * ch_Teki1_1_Rt1_6(ti1_1) + 3), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 + 62 - Rnd.Next(12), 64, 146)
        Else
            gCanvas.DrawImage(PicSt1_Fbs0_9_Hou00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 3.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 0.8 * ch_Teki1_1_Rt1_5(ti1_1) - 2.2 * ch_Teki1_1_Rt1_6(ti1_1) + 3), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 + 62, 64, 146)
            gCanvas.DrawImage(PicSt1_Fbs0_9_Hou00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 3.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 0.8 * ch_Teki1_1_Rt1_5(ti1_1) + 2.2 * ch_Teki1_1_Rt1_6(ti1_1) + 3), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 + 62, 64, 146)
        End If
        gCanvas.DrawImage(PicSt1_Fbs0_9.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 3.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 0.8 * ch_Teki1_1_Rt1_5(ti1_1) - 2.2 * ch_Teki1_1_Rt1_6(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32, 70, 80)
        gCanvas.DrawImage(PicSt1_Fbs0_9.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 3.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 0.8 * ch_Teki1_1_Rt1_5(ti1_1) + 2.2 * ch_Teki1_1_Rt1_6(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32, 70, 80)
        gCanvas.DrawImage(PicSt1_Fbs0_10_Bkf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 3.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 0.8 * ch_Teki1_1_Rt1_5(ti1_1) - 0.9 * ch_Teki1_1_Rt1_6(ti1_1) + 35), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 - 57 + 12 - 15 * ch_Teki1_1_BkfCnt1_1(ti1_1), 30, 15 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        gCanvas.DrawImage(PicSt1_Fbs0_10_Bkf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 3.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 0.8 * ch_Teki1_1_Rt1_5(ti1_1) + 0.9 * ch_Teki1_1_Rt1_6(ti1_1) + 35), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 - 57 + 12 - 15 * ch_Teki1_1_BkfCnt1_1(ti1_1), 30, 15 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        gCanvas.DrawImage(PicSt1_Fbs0_10.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 - 50 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 3.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 0.8 * ch_Teki1_1_Rt1_5(ti1_1) - 0.9 * ch_Teki1_1_Rt1_6(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 - 57, 100, 60)
        gCanvas.DrawImage(PicSt1_Fbs0_10.Image, CInt(ch_Teki1_1_Px(ti1_1) - 35 + 50 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 3.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 0.8 * ch_Teki1_1_Rt1_5(ti1_1) + 0.9 * ch_Teki1_1_Rt1_6(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 - 57, 100, 60)
        If ch_Teki1_1_Py(ti1_1) >= 100 And ch_Teki1_1_Py(ti1_1) <= 500 Then
            ' The +29 centres the 12-wide image inside the 70-wide outer PicSt1_Fbs0_9. Rt1_7 has
            ' weight 10 and moves only this outer set.
            gCanvas.DrawImage(PicSt1_Fbs0_9_Hou01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 3.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 0.8 * ch_Teki1_1_Rt1_5(ti1_1) - 2.2 * ch_Teki1_1_Rt1_6(ti1_1) - 10 * ch_Teki1_1_Rt1_7(ti1_1) + 29), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 - 15 + 70 - Rnd.Next(12), 12, 52)
            gCanvas.DrawImage(PicSt1_Fbs0_9_Hou01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 3.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 0.8 * ch_Teki1_1_Rt1_5(ti1_1) + 2.2 * ch_Teki1_1_Rt1_6(ti1_1) + 10 * ch_Teki1_1_Rt1_7(ti1_1) + 29), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 - 15 + 70 - Rnd.Next(12), 12, 52)
        Else
            gCanvas.DrawImage(PicSt1_Fbs0_9_Hou01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 3.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 0.8 * ch_Teki1_1_Rt1_5(ti1_1) - 2.2 * ch_Teki1_1_Rt1_6(ti1_1) - 10 * ch_Teki1_1_Rt1_7(ti1_1) + 29), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 - 15 + 70, 12, 52)
            gCanvas.DrawImage(PicSt1_Fbs0_9_Hou01.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 3.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 0.8 * ch_Teki1_1_Rt1_5(ti1_1) + 2.2 * ch_Teki1_1_Rt1_6(ti1_1) + 10 * ch_Teki1_1_Rt1_7(ti1_1) + 29), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 - 15 + 70, 12, 52)
        End If
        ' The +15 centres the 40-wide bar within 70. The bottom stays at Py-49 while the height
        ' grows by 13 per BkfCnt1_1.
        gCanvas.DrawImage(PicSt1_Fbs0_9_Bkf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 3.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 0.8 * ch_Teki1_1_Rt1_5(ti1_1) - 2.2 * ch_Teki1_1_Rt1_6(ti1_1) - 10 * ch_Teki1_1_Rt1_7(ti1_1) + 15), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 - 15 + 11 - 13 * ch_Teki1_1_BkfCnt1_1(ti1_1), 40, 13 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        gCanvas.DrawImage(PicSt1_Fbs0_9_Bkf00.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 3.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 0.8 * ch_Teki1_1_Rt1_5(ti1_1) + 2.2 * ch_Teki1_1_Rt1_6(ti1_1) + 10 * ch_Teki1_1_Rt1_7(ti1_1) + 15), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 - 15 + 11 - 13 * ch_Teki1_1_BkfCnt1_1(ti1_1), 40, 13 * ch_Teki1_1_BkfCnt1_1(ti1_1))
        gCanvas.DrawImage(PicSt1_Fbs0_9.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 - 35 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 3.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1) - 0.8 * ch_Teki1_1_Rt1_5(ti1_1) - 2.2 * ch_Teki1_1_Rt1_6(ti1_1) - 10 * ch_Teki1_1_Rt1_7(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 - 15, 70, 80)
        gCanvas.DrawImage(PicSt1_Fbs0_9.Image, CInt(ch_Teki1_1_Px(ti1_1) - 20 + 35 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 3.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1) + 0.8 * ch_Teki1_1_Rt1_5(ti1_1) + 2.2 * ch_Teki1_1_Rt1_6(ti1_1) + 10 * ch_Teki1_1_Rt1_7(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 + 5 + 32 - 15, 70, 80)
        ' These are separate left and right images, PicSt1_Fbs0_3 and PicSt1_Fbs0_4, at ±40 from
        ' Px+15 and top Py-82. They are drawn last among the low parts, so they overlap what is
        ' beneath them.
        gCanvas.DrawImage(PicSt1_Fbs0_3.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 - 40 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 3.2 * ch_Teki1_1_Rt1_3(ti1_1) - 2.8 * ch_Teki1_1_Rt1_4(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31, 80, 70)
        gCanvas.DrawImage(PicSt1_Fbs0_4.Image, CInt(ch_Teki1_1_Px(ti1_1) - 25 + 40 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 3.2 * ch_Teki1_1_Rt1_3(ti1_1) + 2.8 * ch_Teki1_1_Rt1_4(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31, 80, 70)
        ' The tall 58×238 pair runs from Py-311 down to Py-73, at ±28 from Px+15. Rt1_4 has only
        ' weight 0.9 here, so this pair spreads less than the 2.8-weighted parts.
        gCanvas.DrawImage(PicSt1_Fbs0_5.Image, CInt(ch_Teki1_1_Px(ti1_1) - 14 - 28 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 3.2 * ch_Teki1_1_Rt1_3(ti1_1) - 0.9 * ch_Teki1_1_Rt1_4(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 - 229, 58, 238)
        gCanvas.DrawImage(PicSt1_Fbs0_6.Image, CInt(ch_Teki1_1_Px(ti1_1) - 14 + 28 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 3.2 * ch_Teki1_1_Rt1_3(ti1_1) + 0.9 * ch_Teki1_1_Rt1_4(ti1_1)), ch_Teki1_1_Py(ti1_1) - 5 - 26 - 20 - 31 - 229, 58, 238)
        End Using
    End Sub
End Class
