' Paints one animation frame of the selected ship onto a bitmap supplied by the caller. The ship
' type comes from m_Jiki_No, and every position, stretch amount, frame index and strip length
' comes from form fields, not parameters, so those fields must be set before each call. Layers are
' drawn back to front: the *_Bkf00 strips first, then any *_Op0 sprites, then the main PicJikiN
' sprite, so each later image covers the earlier ones where they overlap. When D2_1D is 1, each
' sprite is split into a left and a right half that stretch independently; otherwise sprites are
' copied at their fixed size. An m_Jiki_No other than 1, 2 or 3 leaves the bitmap unchanged.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Color
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws straight into CanvasWork and neither resizes nor disposes it. The bitmap stays with
    ''' the caller, who must provide it and show it afterwards.
    ''' </summary>
    Public Sub Display_Jiki1_1(ByVal CanvasWork As Bitmap)
        ' If any Pic control's Image is Nothing, DrawImage throws; the Using block still disposes
        ' the Graphics on that path.
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)
        ' Ship 1 has no option sprites, only two strips and the main sprite.
        If m_Jiki_No = 1 Then
            ' In split mode, the left half of every sprite uses Sx1_1/Sy1_1 and the right half
            ' uses Sx1_2/Sy1_2.
            If (D2_1D = 1) Then
                ' Left strip worked through with Sx1_1 = 8, Sy1_1 = 4 and BkfCnt1_1 = 5: x = Px -
                ' 4 + 9.5 = Px + 5.5, width 10 + 2 = 12, y = Py + 2 + 46 = Py + 48, height 8 + 4 +
                ' 30 = 42. The 10x50 source is stretched to fit, and CInt rounds the half-pixel
                ' offsets.
                gCanvas.DrawImage(PicJiki1_Bkf00.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1 / 2 + 7.5 + 2), CInt(ch_Jiki1_1_Py + ch_Jiki1_1_Sy1_1 / 2 + 50 - 4)), New Size(CInt(10 + ch_Jiki1_1_Sx1_1 / 4), 8 + ch_Jiki1_1_Sy1_1 + (6 * ch_Jiki1_1_BkfCnt1_1))), New Rectangle(New Point(0, 0), New Size(10, 50)), GraphicsUnit.Pixel)
                ' Right strip moves right by Sx1_2/8 while it widens by Sx1_2/4. For example,
                ' Sx1_2 = 8 shifts it 1 pixel and makes it 12 wide.
                gCanvas.DrawImage(PicJiki1_Bkf00.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 25 + 7.5 - 2 + ch_Jiki1_1_Sx1_2 / 8), CInt(ch_Jiki1_1_Py + ch_Jiki1_1_Sy1_2 / 2 + 50 - 4)), New Size(CInt(10 + ch_Jiki1_1_Sx1_2 / 4), 8 + ch_Jiki1_1_Sy1_2 + (6 * ch_Jiki1_1_BkfCnt1_1))), New Rectangle(New Point(0, 0), New Size(10, 50)), GraphicsUnit.Pixel)
                ' Left half keeps its right edge at Px + 25, so all horizontal stretch grows
                ' leftward. The top rises by Sy1_1/2 while the height grows by Sy1_1, so Sy1_1 =
                ' 10 spans Py - 10 to Py + 60 instead of Py - 5 to Py + 55. The source row is 60 *
                ' Acn; Acn = 2 reads rows 120 to 179. Option Strict Off lets the Double from "/ 2"
                ' convert implicitly, rounding as CInt does.
                gCanvas.DrawImage(PicJiki1.Image, New Rectangle(New Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_1 / 2 - 5), New Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)), New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)
                ' Right half starts at Px + 25 and grows rightward, using source columns 25 to 49.
                ' The two halves always meet at Px + 25, but they differ in height when Sy1_1 and
                ' Sy1_2 differ.
                gCanvas.DrawImage(PicJiki1.Image, New Rectangle(New Point(ch_Jiki1_1_Px + 25, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_2 / 2 - 5), New Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)), New Rectangle(New Point(25, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)
            Else
                ' Unstretched strips are 10 wide and 6 pixels tall per BkfCnt1_1 (a count of 4
                ' gives 24). They start at Py + 46, which is 9 pixels above the main sprite's
                ' bottom edge, and the main sprite drawn next covers that overlap.
                gCanvas.DrawImage(PicJiki1_Bkf00.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 7.5 + 2), ch_Jiki1_1_Py + 46), New Size(10, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 0), New Size(10, 50)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki1_Bkf00.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 25 + 7.5 - 2), ch_Jiki1_1_Py + 46), New Size(10, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 0), New Size(10, 50)), GraphicsUnit.Pixel)
                ' Whole 50x60 frame copied 1:1, with its top 5 pixels above Py.
                gCanvas.DrawImage(PicJiki1.Image, New Rectangle(New Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py - 5), New Size(50, 60)), New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(50, 60)), GraphicsUnit.Pixel)
            End If

        End If
        ' Ship 2 adds two option sprites. Op1_1_Px/Op1_1_Py at indices 0 and 1 act as their centre
        ' points.
        If m_Jiki_No = 2 Then
            If (D2_1D = 1) Then
                ' Option strips ignore the stretch values, so they match the non-split branch
                ' exactly: left edge at OpPx - 5, top at OpPy + 10. Their source moves down 40
                ' rows per Acn step, the same step the option sprites use.
                gCanvas.DrawImage(PicJiki2_Op0_Bkf00.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10 + 5, ch_Jiki1_1_Op1_1_Py(0) - 20 + 30), New Size(10, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 60)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0_Bkf00.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10 + 5, ch_Jiki1_1_Op1_1_Py(1) - 20 + 30), New Size(10, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 60)), GraphicsUnit.Pixel)

                ' Each 20-wide option frame is split into 10-wide halves that stretch with the
                ' main sprite's values. The left half's right edge stays at OpPx, so Sx1_1 = 6
                ' spans OpPx - 16 to OpPx. The right half starts at OpPx. The top rises by half of
                ' Sy while the height grows by Sy.
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10 - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Op1_1_Py(0) - ch_Jiki1_1_Sy1_1 / 2 - 20), New Size(10 + ch_Jiki1_1_Sx1_1, 40 + ch_Jiki1_1_Sy1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10 + 10, ch_Jiki1_1_Op1_1_Py(0) - ch_Jiki1_1_Sy1_2 / 2 - 20), New Size(10 + ch_Jiki1_1_Sx1_2, 40 + ch_Jiki1_1_Sy1_2)), New Rectangle(New Point(10, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10 - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Op1_1_Py(1) - ch_Jiki1_1_Sy1_1 / 2 - 20), New Size(10 + ch_Jiki1_1_Sx1_1, 40 + ch_Jiki1_1_Sy1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10 + 10, ch_Jiki1_1_Op1_1_Py(1) - ch_Jiki1_1_Sy1_2 / 2 - 20), New Size(10 + ch_Jiki1_1_Sx1_2, 40 + ch_Jiki1_1_Sy1_2)), New Rectangle(New Point(10, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)

                ' Same placement formula as ship 1's split strips, but the source region here is
                ' 10x60 instead of 10x50.
                gCanvas.DrawImage(PicJiki2_Bkf00.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1 / 2 + 7.5 + 2), CInt(ch_Jiki1_1_Py + ch_Jiki1_1_Sy1_1 / 2 + 50 - 4)), New Size(CInt(10 + ch_Jiki1_1_Sx1_1 / 4), 8 + ch_Jiki1_1_Sy1_1 + (6 * ch_Jiki1_1_BkfCnt1_1))), New Rectangle(New Point(0, 0), New Size(10, 60)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Bkf00.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 25 + 7.5 - 2 + ch_Jiki1_1_Sx1_2 / 8), CInt(ch_Jiki1_1_Py + ch_Jiki1_1_Sy1_2 / 2 + 50 - 4)), New Size(CInt(10 + ch_Jiki1_1_Sx1_2 / 4), 8 + ch_Jiki1_1_Sy1_2 + (6 * ch_Jiki1_1_BkfCnt1_1))), New Rectangle(New Point(0, 0), New Size(10, 60)), GraphicsUnit.Pixel)

                ' Main sprite is drawn last, so it covers both the options and the strips.
                gCanvas.DrawImage(PicJiki2.Image, New Rectangle(New Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_1 / 2 - 5), New Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)), New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2.Image, New Rectangle(New Point(ch_Jiki1_1_Px + 25, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_2 / 2 - 5), New Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)), New Rectangle(New Point(25, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)
            Else
                ' Drawn before the options so that each option covers the top 10 pixels of its own
                ' strip.
                gCanvas.DrawImage(PicJiki2_Op0_Bkf00.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10 + 5, ch_Jiki1_1_Op1_1_Py(0) - 20 + 30), New Size(10, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 60)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0_Bkf00.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10 + 5, ch_Jiki1_1_Op1_1_Py(1) - 20 + 30), New Size(10, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 60)), GraphicsUnit.Pixel)

                ' Unsplit options copy a 20x40 frame centred on (OpPx, OpPy).
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10, ch_Jiki1_1_Op1_1_Py(0) - 20), New Size(20, 40)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(20, 40)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10, ch_Jiki1_1_Op1_1_Py(1) - 20), New Size(20, 40)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(20, 40)), GraphicsUnit.Pixel)

                ' These strips sit 4 pixels in from the sprite edges instead of 2: x is Px + 11.5
                ' and Px + 28.5, which puts them 17 pixels apart versus 21 for ship 1. The source
                ' height here is 56.
                gCanvas.DrawImage(PicJiki2_Bkf00.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 7.5 + 4), ch_Jiki1_1_Py + 46), New Size(10, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 0), New Size(10, 56)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Bkf00.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 25 + 7.5 - 4), ch_Jiki1_1_Py + 46), New Size(10, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 0), New Size(10, 56)), GraphicsUnit.Pixel)

                gCanvas.DrawImage(PicJiki2.Image, New Rectangle(New Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py - 5), New Size(50, 60)), New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(50, 60)), GraphicsUnit.Pixel)
            End If

        End If
        ' Ship 3 has four options at indices 0 to 3. Its strips and main sprite come from PicJiki3
        ' images, but its option sprites come from PicJiki2_Op0.
        If m_Jiki_No = 3 Then
            If (D2_1D = 1) Then
                ' In split mode all four option strips are drawn before any option sprite, so no
                ' strip covers an option.
                gCanvas.DrawImage(PicJiki3_Op0_Bkf00.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10 + 5, ch_Jiki1_1_Op1_1_Py(0) - 20 + 30), New Size(10, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 60)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki3_Op0_Bkf00.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10 + 5, ch_Jiki1_1_Op1_1_Py(1) - 20 + 30), New Size(10, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 60)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki3_Op0_Bkf00.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(2) - 10 + 5, ch_Jiki1_1_Op1_1_Py(2) - 20 + 30), New Size(10, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 60)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki3_Op0_Bkf00.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(3) - 10 + 5, ch_Jiki1_1_Op1_1_Py(3) - 20 + 30), New Size(10, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 60)), GraphicsUnit.Pixel)

                ' Option frames are taken from ship 2's image; only the strips and main sprite are
                ' ship 3's own.
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10 - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Op1_1_Py(0) - ch_Jiki1_1_Sy1_1 / 2 - 20), New Size(10 + ch_Jiki1_1_Sx1_1, 40 + ch_Jiki1_1_Sy1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10 + 10, ch_Jiki1_1_Op1_1_Py(0) - ch_Jiki1_1_Sy1_2 / 2 - 20), New Size(10 + ch_Jiki1_1_Sx1_2, 40 + ch_Jiki1_1_Sy1_2)), New Rectangle(New Point(10, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10 - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Op1_1_Py(1) - ch_Jiki1_1_Sy1_1 / 2 - 20), New Size(10 + ch_Jiki1_1_Sx1_1, 40 + ch_Jiki1_1_Sy1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10 + 10, ch_Jiki1_1_Op1_1_Py(1) - ch_Jiki1_1_Sy1_2 / 2 - 20), New Size(10 + ch_Jiki1_1_Sx1_2, 40 + ch_Jiki1_1_Sy1_2)), New Rectangle(New Point(10, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(2) - 10 - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Op1_1_Py(2) - ch_Jiki1_1_Sy1_1 / 2 - 20), New Size(10 + ch_Jiki1_1_Sx1_1, 40 + ch_Jiki1_1_Sy1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(2) - 10 + 10, ch_Jiki1_1_Op1_1_Py(2) - ch_Jiki1_1_Sy1_2 / 2 - 20), New Size(10 + ch_Jiki1_1_Sx1_2, 40 + ch_Jiki1_1_Sy1_2)), New Rectangle(New Point(10, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(3) - 10 - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Op1_1_Py(3) - ch_Jiki1_1_Sy1_1 / 2 - 20), New Size(10 + ch_Jiki1_1_Sx1_1, 40 + ch_Jiki1_1_Sy1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(3) - 10 + 10, ch_Jiki1_1_Op1_1_Py(3) - ch_Jiki1_1_Sy1_2 / 2 - 20), New Size(10 + ch_Jiki1_1_Sx1_2, 40 + ch_Jiki1_1_Sy1_2)), New Rectangle(New Point(10, 40 * ch_Jiki1_1_Acn), New Size(10, 40)), GraphicsUnit.Pixel)

                ' Ship 3's main strips are 14 wide, with a 14x64 source. With zero stretch, the
                ' left strip lands at Px + 9.5 and the right at Px + 26.5.
                gCanvas.DrawImage(PicJiki3_Bkf00.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1 / 2 + 5.5 + 4), CInt(ch_Jiki1_1_Py + ch_Jiki1_1_Sy1_1 / 2 + 50 - 4)), New Size(CInt(14 + ch_Jiki1_1_Sx1_1 / 4), 8 + ch_Jiki1_1_Sy1_1 + (6 * ch_Jiki1_1_BkfCnt1_1))), New Rectangle(New Point(0, 0), New Size(14, 64)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki3_Bkf00.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 25 + 5.5 - 4 + ch_Jiki1_1_Sx1_2 / 8), CInt(ch_Jiki1_1_Py + ch_Jiki1_1_Sy1_2 / 2 + 50 - 4)), New Size(CInt(14 + ch_Jiki1_1_Sx1_2 / 4), 8 + ch_Jiki1_1_Sy1_2 + (6 * ch_Jiki1_1_BkfCnt1_1))), New Rectangle(New Point(0, 0), New Size(14, 64)), GraphicsUnit.Pixel)

                gCanvas.DrawImage(PicJiki3.Image, New Rectangle(New Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_1 / 2 - 5), New Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)), New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki3.Image, New Rectangle(New Point(ch_Jiki1_1_Px + 25, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_2 / 2 - 5), New Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)), New Rectangle(New Point(25, 60 * ch_Jiki1_1_Acn), New Size(25, 60)), GraphicsUnit.Pixel)
            Else
                ' In this branch each strip and its option are drawn in pairs by index. Where they
                ' overlap, a later strip can cover an earlier option, for example strip 1 over
                ' option 0. The strips are 12 wide, starting at OpPx - 6, with a 12x48 source.
                gCanvas.DrawImage(PicJiki3_Op0_Bkf00.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10 + 4, ch_Jiki1_1_Op1_1_Py(0) - 20 + 30), New Size(12, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(12, 48)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(0) - 10, ch_Jiki1_1_Op1_1_Py(0) - 20), New Size(20, 40)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(20, 40)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki3_Op0_Bkf00.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10 + 4, ch_Jiki1_1_Op1_1_Py(1) - 20 + 30), New Size(12, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(12, 48)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(1) - 10, ch_Jiki1_1_Op1_1_Py(1) - 20), New Size(20, 40)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(20, 40)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki3_Op0_Bkf00.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(2) - 10 + 4, ch_Jiki1_1_Op1_1_Py(2) - 20 + 30), New Size(12, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(12, 48)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(2) - 10, ch_Jiki1_1_Op1_1_Py(2) - 20), New Size(20, 40)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(20, 40)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki3_Op0_Bkf00.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(3) - 10 + 4, ch_Jiki1_1_Op1_1_Py(3) - 20 + 30), New Size(12, 6 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(12, 48)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki2_Op0.Image, New Rectangle(New Point(ch_Jiki1_1_Op1_1_Px(3) - 10, ch_Jiki1_1_Op1_1_Py(3) - 20), New Size(20, 40)), New Rectangle(New Point(0, 40 * ch_Jiki1_1_Acn), New Size(20, 40)), GraphicsUnit.Pixel)

                ' These strips grow 7 pixels per BkfCnt1_1 instead of 6, so a count of 4 gives 28.
                gCanvas.DrawImage(PicJiki3_Bkf00.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 5.5 + 4), ch_Jiki1_1_Py + 46), New Size(14, 7 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 0), New Size(14, 64)), GraphicsUnit.Pixel)
                gCanvas.DrawImage(PicJiki3_Bkf00.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Px + 25 + 5.5 - 4), ch_Jiki1_1_Py + 46), New Size(14, 7 * ch_Jiki1_1_BkfCnt1_1)), New Rectangle(New Point(0, 0), New Size(14, 64)), GraphicsUnit.Pixel)

                ' Unsplit main sprite is drawn last, on top of every option and strip.
                gCanvas.DrawImage(PicJiki3.Image, New Rectangle(New Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py - 5), New Size(50, 60)), New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(50, 60)), GraphicsUnit.Pixel)
            End If

        End If
        End Using
    End Sub

End Class
