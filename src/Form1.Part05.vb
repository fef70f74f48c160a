' Draws one instance of the enemy chosen by ti1_1 onto the caller's bitmap, building it from many
' image parts placed relative to ch_Teki1_1_Px and ch_Teki1_1_Py. Left and right parts come in
' mirrored pairs about the vertical axis Px + 15: the left copy subtracts spread terms built from
' Rt1_2, Rt1_3 and Rt1_4 and the right copy adds them, so larger values push each pair apart.
' Unrotated parts go through graphics1. Each rotating part gets its own Graphics whose Matrix
' turns about a pivot computed from the same offsets. Parts are painted in call order, so later
' ones overlap earlier ones, and every Graphics and Matrix made here is disposed at the end.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '==================================================================
    '　変数宣言
    '==================================================================

    '==================================================================
    '　描画  DisplayGraphics
    '　敵キャラ１－１：Teki1_1
    '==================================================================

    '------------------------------------------------------------------
    '　描画：Display_GameMain  DisplayGraphics  ゲーム画面
    '------------------------------------------------------------------
    Public Sub Display_Ptn_Teki_56_No3(ByVal CanvasWork As Bitmap, ByVal ti1_1 As Integer)

        ' Teki1_1_Kaihei9_10 runs with the same index before anything is drawn, so every
        ' coordinate below reads the ch_Teki1_1_* arrays at ti1_1 after that call.
        Teki1_1_Kaihei9_10(ti1_1)

        '「===[ 振り回し衝撃波 ]」

        Dim graphics1 As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)

        'Cyudanライン
        graphics1.DrawImage(PicSt3_Fbs0_12.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 - 60 - 1.1 * ch_Teki1_1_Rt1_2(ti1_1) - 0.6 * ch_Teki1_1_Rt1_3(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 5 - 41 - 21 + (45 + 21 + 21) + 35, _
            120, _
            80)

        ' Mirror of the previous strip. With d = 1.1*Rt1_2 + 0.6*Rt1_3, x is Px + 15 + d here and
        ' Px - 105 - d on the left. For Px = 300, Rt1_2 = 10 and Rt1_3 = 0 that gives 326 and 184,
        ' whose 120-wide centres 386 and 244 average to 315 = Px + 15. CInt rounds the fractional
        ' product to the nearest even integer on a .5 tie.
        graphics1.DrawImage(PicSt3_Fbs0_13.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 + 60 + 1.1 * ch_Teki1_1_Rt1_2(ti1_1) + 0.6 * ch_Teki1_1_Rt1_3(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 5 - 41 - 21 + (45 + 21 + 21) + 35, _
            120, _
            80)


        ' The y folds to Py + 20, above the strips at Py + 55. This 60-wide pair spreads by
        ' 1.1*Rt1_2 only, so Rt1_3 moves the outer strips but not these.
        graphics1.DrawImage(PicSt3_Fbs0_11.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 1.1 * ch_Teki1_1_Rt1_2(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 5 - 41 - 21 + (45 + 21 + 21), _
            60, _
            60)


        graphics1.DrawImage(PicSt3_Fbs0_11.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 1.1 * ch_Teki1_1_Rt1_2(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 5 - 41 - 21 + (45 + 21 + 21), _
            60, _
            60)

        ' Body column centred on Px + 15 (x = Px - 15, width 60), spanning Py - 67 to Py + 53.
        graphics1.DrawImage(PicSt3_Fbs0_10.Image, _
            ch_Teki1_1_Px(ti1_1) - 15, _
            ch_Teki1_1_Py(ti1_1) - 5 - 41 - 21, _
            60, _
            120)

        ' Spans Py - 115 to Py + 5 and is drawn after the previous column, so it covers their
        ' overlap.
        graphics1.DrawImage(PicSt3_Sfs2_3.Image, _
            ch_Teki1_1_Px(ti1_1) - 15, _
            ch_Teki1_1_Py(ti1_1) - 5 - (45 + 8 + 7 + 50), _
            60, _
            60 * 2)

        ' Height is 9 * BkfCnt1_1 and y is lowered by the same amount, so the bottom edge stays at
        ' Py - 138 and the bar grows upward. For BkfCnt1_1 = 3 it spans Py - 165 to Py - 138.
        graphics1.DrawImage(PicSt3_Fbs0_4_Bkf00.Image, _
            ch_Teki1_1_Px(ti1_1) + 7, _
            ch_Teki1_1_Py(ti1_1) - 5 - (45 + 8 + 7 + 50) - 30 + 7 - 9 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
            16, _
            9 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        'handai2  OK
        graphics1.DrawImage(PicSt3_Sfs2_4.Image, ch_Teki1_1_Px(ti1_1) - 45, ch_Teki1_1_Py(ti1_1) - 5 - (45 + 8 + 7 + 50) - 30, 60 * 2, 60)

        '左手の先端３
        graphics1.DrawImage(PicSt3_Fbs0_16.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 55 - 70 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) - 8.3 * ch_Teki1_1_Rt1_3(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 5 - (45 + 8 + 7 + 50) - 30 - 136 - 58, _
            70 * 2, _
            148 * 2)

        ' Mirror of the left tip: both are 140x296 at Py - 339, spread by 0.6*Rt1_2 + 8.3*Rt1_3,
        ' so Rt1_3 moves these tips far more than the body parts.
        graphics1.DrawImage(PicSt3_Fbs0_17.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 55 + 70 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 8.3 * ch_Teki1_1_Rt1_3(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 5 - (45 + 8 + 7 + 50) - 30 - 136 - 58, _
            70 * 2, _
            148 * 2)


        '（五）左手の先端２ 　スプライトシートAA
        graphics1.DrawImage(PicSt3_Fbs0_15_Bkf00.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 - 60 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 12), _
            ch_Teki1_1_Py(ti1_1) - 5 - (45 + 8 + 7 + 50) - 30 - 136 + 39 - 13 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
            48 * 2, _
            13 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        ' Drawn after the overlay above, so this 120x200 plate covers it wherever the plate is
        ' opaque. The 96-wide overlay at +12 is centred in this strip, and its bottom stays at Py
        ' - 242 while its 13 * BkfCnt1_1 height grows upward.
        graphics1.DrawImage(PicSt3_Fbs0_15.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 - 60 - 0.6 * ch_Teki1_1_Rt1_2(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 5 - (45 + 8 + 7 + 50) - 30 - 136, _
            60 * 2, _
            100 * 2)

        '（五）右手の先端２ 　スプライトシートAA
        graphics1.DrawImage(PicSt3_Fbs0_15_Bkf01.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 + 60 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1) + 12), _
            ch_Teki1_1_Py(ti1_1) - 5 - (45 + 8 + 7 + 50) - 30 - 136 + 39 - 13 * ch_Teki1_1_BkfCnt1_1(ti1_1), _
            48 * 2, _
            13 * ch_Teki1_1_BkfCnt1_1(ti1_1))

        ' The right overlay before this also uses +12, because that offset is measured from each
        ' strip's own left edge.
        graphics1.DrawImage(PicSt3_Fbs0_15.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 + 60 + 0.6 * ch_Teki1_1_Rt1_2(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 5 - (45 + 8 + 7 + 50) - 30 - 136, _
            60 * 2, _
            100 * 2)

        ' At y = Py + 6 + 2*Rt1_3, these parts slide down as Rt1_3 grows. Their x values Px - 7
        ' and Px + 19 put their centres 13 pixels either side of Px + 15.
        graphics1.DrawImage(PicSt3_Sfs0_2.Image, _
            ch_Teki1_1_Px(ti1_1) + 6 - 9 - 4, _
            ch_Teki1_1_Py(ti1_1) - 5 + 31 - 20 + 2 * ch_Teki1_1_Rt1_3(ti1_1), _
            18, _
            18 * 2)

        graphics1.DrawImage(PicSt3_Sfs0_2.Image, _
            ch_Teki1_1_Px(ti1_1) + 6 + 9 + 4, _
            ch_Teki1_1_Py(ti1_1) - 5 + 31 - 20 + 2 * ch_Teki1_1_Rt1_3(ti1_1), _
            18, _
            18 * 2)

        ' Core part centred on (Px + 15, Py + 15), the same point matrix6 uses as its pivot below.
        graphics1.DrawImage(PicSzak1_0.Image, _
            ch_Teki1_1_Px(ti1_1) - 5, _
            ch_Teki1_1_Py(ti1_1) - 5, _
            40, _
            40)

        ' Pair at Py - 53 spread by 0.4*Rt1_2; every arm part below reuses this 0.4 term in its
        ' offset.
        graphics1.DrawImage(PicSzak3_0.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 15 - 38, _
            60, _
            60)

        graphics1.DrawImage(PicSzak3_0.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 15 - 38, _
            60, _
            60)


        'マズルフラッシュ
        graphics1.DrawImage(PicSt3_Sfs3_8.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1) - (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) - 3.4 * ch_Teki1_1_Rt1_4(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 + 1 * 8, _
            60, _
            50 * 4)


        ' Both flashes add 4.8*Rt1_3 and 3.4*Rt1_4 to the 0.4*Rt1_2 spread. The covers drawn next
        ' omit the Rt1_4 term, so Rt1_4 shifts the flashes relative to them.
        graphics1.DrawImage(PicSt3_Sfs3_8.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) + 3.4 * ch_Teki1_1_Rt1_4(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 + 1 * 8, _
            60, _
            50 * 4)

        ' Drawn after the flashes and 8 pixels higher (Py - 85 against Py - 77), so it overlaps
        ' their upper part.
        graphics1.DrawImage(PicSt3_Sfs2_3.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1) - (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32, _
            60, _
            60 * 2)

        graphics1.DrawImage(PicSt3_Sfs2_3.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32, _
            60, _
            60 * 2)


        '右腕
        '===============================================================
        graphics1.DrawImage(PicSt3_Sfs2_6.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1) - (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1)), _
            ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2, _
            60 * 2, _
            30 * 2)

        ' Call the right-arm base A = Px - 105 - 0.4*Rt1_2 - 4.8*Rt1_3 - 4*Rt1_4; it is repeated
        ' in every right-arm call below. This piece starts at A - 30, so its 60-pixel width is
        ' centred on A. Any change to the formula must be copied to each call and to the matching
        ' pivots.
        graphics1.DrawImage(PicSt3_Fbs0_14.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1) - (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) - 15 * 2), _
            ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2, _
            30 * 2, _
            100 * 2)


        '「右手の剣先」  回転
        Dim graphics2 As Graphics
        ' Each rotated part gets its own Matrix and Graphics because Transform applies to
        ' everything drawn through that Graphics. Reusing graphics1 would also rotate the parts it
        ' draws later.
        Dim matrix2 As New System.Drawing.Drawing2D.Matrix()

        ' The pivot is (A, Py + 58) and the sprite below is drawn at (A - 30, Py + 58) with width
        ' 60, so it swings about its top-centre. The angle is in degrees: Rt1_10 = 5 turns it -10
        ' degrees, and the left copy uses +2*Rt1_10 to swing the opposite way.
        matrix2.RotateAt(CSng(-2 * ch_Teki1_1_Rt1_10(ti1_1)), _
                            New System.Drawing.Point( _
                     CInt(ch_Teki1_1_Px(ti1_1) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1) - (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) - 15 * 2 + 30), _
                     ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2 + 167))

        ' 中心点を移動できる

        graphics2 = System.Drawing.Graphics.FromImage(CanvasWork)
        ' The transform must be set before drawing; anything drawn through graphics2 before this
        ' point would not be rotated.
        graphics2.Transform = matrix2


        ' Same rectangle as the unrotated piece above, but 167 pixels lower, hanging from the
        ' pivot.
        graphics2.DrawImage(PicSt3_Fbs0_14.Image, _
                    CInt(ch_Teki1_1_Px(ti1_1) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1) - (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) - 15 * 2), _
                    ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2 + 167, _
                    30 * 2, _
                    100 * 2)


        '======================================================================
        '「右腕」    回転

        Dim graphics3 As Graphics
        Dim matrix3 As New System.Drawing.Drawing2D.Matrix()

        ' The pivot (A + 60, Py - 53) is the centre of the 60x60 wrist part drawn below, so the
        ' tip and wrist turn together about that point by Mr1_2 degrees.
        matrix3.RotateAt(CSng(0 + ch_Teki1_1_Mr1_2(ti1_1)), _
                            New System.Drawing.Point( _
                    CInt(ch_Teki1_1_Px(ti1_1) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1) - (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) + 15 * 2 + 15 * 2), _
                    ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2 + 26 + 30))

        graphics3 = System.Drawing.Graphics.FromImage(CanvasWork)
        graphics3.Transform = matrix3

        '「右手の剣先」
        If (ch_Teki1_1_Py(ti1_1) >= 50 And ch_Teki1_1_Py(ti1_1) <= (B480 - 100)) Then
            ' This image, lifted by a random amount from Rnd.Next(12), is used only while Py lies
            ' in 50..B480 - 100 inclusive. Outside that band the Fbs0_1 image is drawn at a fixed
            ' y.
            graphics3.DrawImage(PicSt3_Sfs3_1_Hou01.Image, _
                    CInt(ch_Teki1_1_Px(ti1_1) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1) - (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) + 15 * 2 + 17), _
                    ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2 + 26 + 49 - Rnd.Next(3 * 4), _
                    13 * 2, _
                    24 * 2 * 2)
        Else
            ' Same rectangle as the in-band branch, without the random offset.
            graphics3.DrawImage( _
            PicSt3_Fbs0_1_Hou01.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1) - (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) + 15 * 2 + 17), _
                    ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2 + 26 + 49, _
                    13 * 2, _
                    24 * 2 * 2)
        End If


        '手首のまるみ
        graphics3.DrawImage(PicSzak3_0.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 - 60 - 0.4 * ch_Teki1_1_Rt1_2(ti1_1) - (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) - 4 * ch_Teki1_1_Rt1_4(ti1_1) + 15 * 2), _
               ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2 + 26, _
               15 * 2 * 2, _
               15 * 2 * 2)

        'ZZ赤
        graphics1.DrawImage(PicSt3_Sfs2_7.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1)), _
          ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2, _
          60 * 2, _
          30 * 2)


        ' --- 左手の残り  PicSt3_Sfs2_7 手首

        graphics1.DrawImage(PicSt3_Fbs0_14.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 120 - 15 * 2), _
          ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2, _
          30 * 2, _
          100 * 2)


        '"回転　左手"

        Dim graphics4 As Graphics
        Dim matrix4 As New System.Drawing.Drawing2D.Matrix()

        ' Mirror of matrix2. With B = Px + 15 + 0.4*Rt1_2 + 4.8*Rt1_3 + 4*Rt1_4, the pivot is (B +
        ' 120, Py + 58), which is A reflected about Px + 15, and the angle sign is flipped.
        matrix4.RotateAt(CSng(2 * ch_Teki1_1_Rt1_10(ti1_1)), _
                           New System.Drawing.Point( _
                    CInt(ch_Teki1_1_Px(ti1_1) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 120 - 15 * 2 + 15 * 2), _
                    ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2 + 167))

        ' 中心点を移動できる

        graphics4 = System.Drawing.Graphics.FromImage(CanvasWork)
        graphics4.Transform = matrix4

        graphics4.DrawImage(PicSt3_Fbs0_14.Image, _
                    CInt(ch_Teki1_1_Px(ti1_1) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 120 - 15 * 2), _
                    ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2 + 167, _
                    30 * 2, _
                    100 * 2)


        '「Udeh1 Hou」

        Dim graphics5 As Graphics
        Dim matrix5 As New System.Drawing.Drawing2D.Matrix()

        ' The pivot (B + 60, Py - 53) centres the left wrist. It turns by +Mr1_3, the same sign
        ' convention as +Mr1_2 on the right, so equal values rotate both wrists the same direction
        ' rather than mirrored.
        matrix5.RotateAt(CSng(0 + ch_Teki1_1_Mr1_3(ti1_1)), _
                    New System.Drawing.Point( _
                    CInt(ch_Teki1_1_Px(ti1_1) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 15 * 2 + 15 * 2), _
                    ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2 + 26 + 30))

        '中心点を原点に移動する
        graphics5 = System.Drawing.Graphics.FromImage(CanvasWork)
        graphics5.Transform = matrix5

        ' Same band test and random offset as the right tip.
        If (ch_Teki1_1_Py(ti1_1) >= 50 And ch_Teki1_1_Py(ti1_1) <= (B480 - 100)) Then
            graphics5.DrawImage( _
            PicSt3_Sfs3_1_Hou01.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 15 * 2 + 17), _
                        ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2 + 26 + 49 - Rnd.Next(3 * 4), _
                        13 * 2, _
                        24 * 2 * 2)
        Else
            graphics5.DrawImage( _
            PicSt3_Fbs0_1_Hou01.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 15 * 2 + 17), _
                        ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2 + 26 + 49, _
                        13 * 2, _
                        24 * 2 * 2)
        End If


        ' Drawn after the tip through the same rotated Graphics, so the wrist ball covers the
        ' tip's upper end.
        graphics5.DrawImage(PicSzak3_0.Image, _
            CInt(ch_Teki1_1_Px(ti1_1) - 45 + 60 + 0.4 * ch_Teki1_1_Rt1_2(ti1_1) + (1.2 * 4) * ch_Teki1_1_Rt1_3(ti1_1) + 4 * ch_Teki1_1_Rt1_4(ti1_1) + 15 * 2), _
                    ch_Teki1_1_Py(ti1_1) - 15 - 38 - 1 * 32 - 12 * 2 + 26, _
                    15 * 2 * 2, _
                    15 * 2 * 2)


        '==========================================================================

        '＜マズルフラッシュ１－籠手口＞
        '【回転】
        Dim graphics6 As Graphics
        Dim matrix6 As New System.Drawing.Drawing2D.Matrix()

        ' The pivot (Px + 15, Py + 15) is the centre of the core part drawn earlier and of the
        ' 60x60 part drawn last here, so the flash turns about that point by Mr1_1 degrees.
        matrix6.RotateAt(CSng(0 + ch_Teki1_1_Mr1_1(ti1_1)), _
        New System.Drawing.Point(CInt(ch_Teki1_1_Px(ti1_1) + CInt(15 * 1)), _
                                             CInt(ch_Teki1_1_Py(ti1_1) + CInt(15 * 1))))

        graphics6 = System.Drawing.Graphics.FromImage(CanvasWork)
        graphics6.Transform = matrix6

        '【通常状態】

        If (ch_Teki1_1_Py(ti1_1) >= 40 And ch_Teki1_1_Py(ti1_1) <= (B480 - 120)) Then
            ' The band here is 40..B480 - 120, reaching higher but stopping earlier at the bottom
            ' than the arm tips' band. Both branches draw the same image; only this one adds the
            ' random offset.
            graphics6.DrawImage(PicSt3_Sfs3_1_Hou00.Image, _
                 ch_Teki1_1_Px(ti1_1) + 4, _
                 ch_Teki1_1_Py(ti1_1) - 15 + 55 - Rnd.Next(3 * 4), _
                 22, _
                 162)
        Else
            graphics6.DrawImage(PicSt3_Sfs3_1_Hou00.Image, _
                 ch_Teki1_1_Px(ti1_1) + 4, _
                 ch_Teki1_1_Py(ti1_1) - 15 + 55, _
                 22, _
                 162)
        End If


        'CS3   左籠手
        graphics6.DrawImage(PicSzak3_0.Image, _
            ch_Teki1_1_Px(ti1_1) - 15, _
            ch_Teki1_1_Py(ti1_1) - 15, _
            15 * 2 * 2, _
            15 * 2 * 2)

        ' Only the Graphics and Matrix objects created here are disposed. CanvasWork comes from
        ' the caller and the Pic* images are not disposed here.
        graphics1.Dispose()
        graphics2.Dispose() : matrix2.Dispose()
        graphics3.Dispose() : matrix3.Dispose()
        graphics4.Dispose() : matrix4.Dispose()
        graphics5.Dispose() : matrix5.Dispose()
        graphics6.Dispose() : matrix6.Dispose()

    End Sub


End Class 'Form1
