' Composites every active object slot from 0 to 56 onto a work bitmap, and retires slots whose
' BonBon countdown has run out. A single method walks the shared ch_Teki1_1_* arrays by index. The
' index range alone chooses which layered sprite assembly is built around the slot's Px, Py box,
' usually after calling one of the Teki1_1_Kaihei* routines. A slot with BonBon above zero is not
' drawn; its counter advances until the slot is parked, deactivated and scored. The whole pass
' runs only while m_Back_No is 1, and Option Strict Off lets the Double offset expressions pass
' into Integer Point arguments by implicit conversion.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Px, Py is the top-left of a 30 by 30 box. Its centre, Px + 15, Py + 15, is both the rotation
	''' pivot and the axis about which every left/right pair of pieces below is mirrored. Within a
	''' slot, later DrawImage calls paint over earlier ones, so each exhaust image is drawn before
	''' the piece it trails from.
	''' </summary>
	Public Sub DisplayTeki_0_56_St1(ByVal CanvasWork As Bitmap)
		Dim Bx As Integer
		
		' For any other m_Back_No this call draws nothing and advances no counters.
		If m_Back_No = 1 Then
			
			' Do ... Loop While tests after the body, so slot 0 is always visited and the last
			' slot handled is 56, for 57 slots in all.
			Bx = 0
			Do 
				
				' Inactive slots are skipped entirely: they are neither drawn nor counted down.
				If ch_Teki1_1_Active(Bx) = 1 Then
					
					' Drawing happens only in the BonBon = 0 state. The BonBon > 0 countdown is a
					' separate test further down.
					If ch_Teki1_1_BonBon(Bx) = 0 Then
						' The index ranges are disjoint and each If is tested on its own, so a
						' slot matches exactly one group; every index from 0 to 56 falls in some
						' group.
						If Bx >= 0 And Bx <= 2 Then
							Dim g As Graphics
							Dim gm1 As System.Drawing.Drawing2D.Matrix
							
							gm1 = New System.Drawing.Drawing2D.Matrix()
							' The angle is -90 plus the slot's Mr1_1, turned about the box centre.
							' Mr1_1 is zeroed for slots 0 to 9 when they are retired below.
							gm1.RotateAt((-90 + ch_Teki1_1_Mr1_1(Bx)), New Point(ch_Teki1_1_Px(Bx) + 15, ch_Teki1_1_Py(Bx) + 15))
							g = Graphics.FromImage(CanvasWork)
							g.Transform = gm1
							' The whole 32 by 42 source is squeezed into a 32 by 5*BkfCnt1_1
							' target whose bottom edge stays at Py + 5. For example, BkfCnt1_1 = 4
							' gives a 20-pixel strip from Py - 15 to Py + 5, so the strip
							' lengthens away from the body while its base stays hidden under it.
							g.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(Bx) - 1, ch_Teki1_1_Py(Bx) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(Bx)), New Size(32, 5 * ch_Teki1_1_BkfCnt1_1(Bx))), New Rectangle(New Point(0, 0), New Size(32, 42)), GraphicsUnit.Pixel)
							' The 40 by 40 body at Px - 5, Py - 5 is centred on the box centre and
							' overhangs the 30-pixel box by 5 on each side.
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5, ch_Teki1_1_Py(Bx) - 5, 40, 40)
							' Each slot gets a new Graphics and Matrix on every call, so both are
							' disposed here rather than kept.
							g.Dispose()
							gm1.Dispose()
						End If
						
						If Bx >= 3 And Bx <= 8 Then
							' Kaihei2_3 is called before any coordinate is read, so any per-slot
							' values it changes are already in effect for the draws below.
							Teki1_1_Kaihei2_3(Bx)
							Dim g As Graphics
							Dim gm1 As System.Drawing.Drawing2D.Matrix
							
							gm1 = New System.Drawing.Drawing2D.Matrix()
							gm1.RotateAt((-90 + ch_Teki1_1_Mr1_1(Bx)), New Point(ch_Teki1_1_Px(Bx) + 15, ch_Teki1_1_Py(Bx) + 15))
							g = Graphics.FromImage(CanvasWork)
							g.Transform = gm1
							g.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(Bx) - 1, ch_Teki1_1_Py(Bx) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(Bx)), New Size(32, 5 * ch_Teki1_1_BkfCnt1_1(Bx))), New Rectangle(New Point(0, 0), New Size(32, 42)), GraphicsUnit.Pixel)
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5, ch_Teki1_1_Py(Bx) - 5, 40, 40)
							' The strip is 24 wide at Px - 17 - Rt1_2, which puts its centre at Px
							' - 5 - Rt1_2, the same as the side piece drawn next. Its bottom is at
							' Py - 24, 5 pixels inside that piece's top at Py - 29, so the piece
							' hides the base.
							g.DrawImage(PicSt1_Tfs0_2_Bkf00.Image, ch_Teki1_1_Px(Bx) - 5 - 20 - ch_Teki1_1_Rt1_2(Bx) + 8, ch_Teki1_1_Py(Bx) - 5 - 24 + 5 - 9 * ch_Teki1_1_BkfCnt1_1(Bx), 24, 9 * ch_Teki1_1_BkfCnt1_1(Bx))
							' The side pieces sit at Px - 25 - Rt1_2 and Px + 15 + Rt1_2, mirrored
							' about Px + 15. For example, Rt1_2 = 6 puts their centres at Px - 11
							' and Px + 41, each 26 from the axis.
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5 - 20 - ch_Teki1_1_Rt1_2(Bx), ch_Teki1_1_Py(Bx) - 5 - 24, 40, 40)
							g.DrawImage(PicSt1_Tfs0_2_Bkf00.Image, ch_Teki1_1_Px(Bx) - 5 + 20 + ch_Teki1_1_Rt1_2(Bx) + 8, ch_Teki1_1_Py(Bx) - 5 - 24 + 5 - 9 * ch_Teki1_1_BkfCnt1_1(Bx), 24, 9 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5 + 20 + ch_Teki1_1_Rt1_2(Bx), ch_Teki1_1_Py(Bx) - 5 - 24, 40, 40)
							g.Dispose()
							gm1.Dispose()
						End If
						
						If Bx >= 9 And Bx <= 11 Then
							Teki1_1_Kaihei2_3(Bx)
							Dim g As Graphics
							Dim gm1 As System.Drawing.Drawing2D.Matrix
							
							gm1 = New System.Drawing.Drawing2D.Matrix()
							' Slots 9 to 14 turn by 180 plus Mr1_1 instead of -90 plus Mr1_1. The
							' rest of the assembly is the 3 to 8 layout with extra lower and outer
							' pieces.
							gm1.RotateAt((180 + ch_Teki1_1_Mr1_1(Bx)), New Point(ch_Teki1_1_Px(Bx) + 15, ch_Teki1_1_Py(Bx) + 15))
							g = Graphics.FromImage(CanvasWork)
							g.Transform = gm1
							g.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(Bx) - 1, ch_Teki1_1_Py(Bx) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(Bx)), New Size(32, 5 * ch_Teki1_1_BkfCnt1_1(Bx))), New Rectangle(New Point(0, 0), New Size(32, 42)), GraphicsUnit.Pixel)
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5, ch_Teki1_1_Py(Bx) - 5, 40, 40)
							g.DrawImage(PicSt1_Tfs0_2_Bkf00.Image, ch_Teki1_1_Px(Bx) - 5 - 20 - ch_Teki1_1_Rt1_2(Bx) + 8, ch_Teki1_1_Py(Bx) - 5 - 24 + 5 - 9 * ch_Teki1_1_BkfCnt1_1(Bx), 24, 9 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5 - 20 - ch_Teki1_1_Rt1_2(Bx), ch_Teki1_1_Py(Bx) - 5 - 24, 40, 40)
							g.DrawImage(PicSt1_Tfs0_2_Bkf00.Image, ch_Teki1_1_Px(Bx) - 5 + 20 + ch_Teki1_1_Rt1_2(Bx) + 8, ch_Teki1_1_Py(Bx) - 5 - 24 + 5 - 9 * ch_Teki1_1_BkfCnt1_1(Bx), 24, 9 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5 + 20 + ch_Teki1_1_Rt1_2(Bx), ch_Teki1_1_Py(Bx) - 5 - 24, 40, 40)
							' The fractional factors produce Double values. CSng selects the
							' Single DrawImage overload, so half pixels are kept: Rt1_2 = 5 gives
							' x = Px - 26.5.
							g.DrawImage(PicSt1_Tfs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 40)
							g.DrawImage(PicSt1_Tfs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 40)
							' The 3.5 factor moves the outer pieces much faster than the 0.3
							' pieces. With Rt1_2 = 4 they shift 14 pixels outward against 1.2.
							g.DrawImage(PicSt1_Tfs0_2.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 3.5 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 30, 40, 80)
							g.DrawImage(PicSt1_Tfs0_2.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 3.5 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 30, 40, 80)
							g.Dispose()
							gm1.Dispose()
						End If
						
						' Draws the same assembly, with the same 180 + Mr1_1 angle, as slots 9 to
						' 11.
						If Bx >= 12 And Bx <= 14 Then
							Teki1_1_Kaihei2_3(Bx)
							Dim g As Graphics
							Dim gm1 As System.Drawing.Drawing2D.Matrix
							
							gm1 = New System.Drawing.Drawing2D.Matrix()
							gm1.RotateAt((180 + ch_Teki1_1_Mr1_1(Bx)), New Point(ch_Teki1_1_Px(Bx) + 15, ch_Teki1_1_Py(Bx) + 15))
							g = Graphics.FromImage(CanvasWork)
							g.Transform = gm1
							g.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(Bx) - 1, ch_Teki1_1_Py(Bx) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(Bx)), New Size(32, 5 * ch_Teki1_1_BkfCnt1_1(Bx))), New Rectangle(New Point(0, 0), New Size(32, 42)), GraphicsUnit.Pixel)
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5, ch_Teki1_1_Py(Bx) - 5, 40, 40)
							g.DrawImage(PicSt1_Tfs0_2_Bkf00.Image, ch_Teki1_1_Px(Bx) - 5 - 20 - ch_Teki1_1_Rt1_2(Bx) + 8, ch_Teki1_1_Py(Bx) - 5 - 24 + 5 - 9 * ch_Teki1_1_BkfCnt1_1(Bx), 24, 9 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5 - 20 - ch_Teki1_1_Rt1_2(Bx), ch_Teki1_1_Py(Bx) - 5 - 24, 40, 40)
							g.DrawImage(PicSt1_Tfs0_2_Bkf00.Image, ch_Teki1_1_Px(Bx) - 5 + 20 + ch_Teki1_1_Rt1_2(Bx) + 8, ch_Teki1_1_Py(Bx) - 5 - 24 + 5 - 9 * ch_Teki1_1_BkfCnt1_1(Bx), 24, 9 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5 + 20 + ch_Teki1_1_Rt1_2(Bx), ch_Teki1_1_Py(Bx) - 5 - 24, 40, 40)
							g.DrawImage(PicSt1_Tfs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 40)
							g.DrawImage(PicSt1_Tfs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 40)
							g.DrawImage(PicSt1_Tfs0_2.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 3.5 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 30, 40, 80)
							g.DrawImage(PicSt1_Tfs0_2.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 3.5 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 30, 40, 80)
							g.Dispose()
							gm1.Dispose()
						End If
						
						' No Kaihei routine is called here. An angle of 0 leaves the drawing
						' upright, so Mr1_1 has no effect on these slots.
						If Bx >= 15 And Bx <= 18 Then
							Dim g As Graphics
							Dim gm1 As System.Drawing.Drawing2D.Matrix
							
							gm1 = New System.Drawing.Drawing2D.Matrix()
							gm1.RotateAt(0, New Point(ch_Teki1_1_Px(Bx) + 15, ch_Teki1_1_Py(Bx) + 15))
							g = Graphics.FromImage(CanvasWork)
							g.Transform = gm1
							g.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(Bx) - 1, ch_Teki1_1_Py(Bx) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(Bx)), New Size(32, 5 * ch_Teki1_1_BkfCnt1_1(Bx))), New Rectangle(New Point(0, 0), New Size(32, 42)), GraphicsUnit.Pixel)
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5, ch_Teki1_1_Py(Bx) - 5, 40, 40)
							g.Dispose()
							gm1.Dispose()
						End If
						
						If Bx >= 19 And Bx <= 24 Then
							' Kaihei2_5 is used by the 19 to 24, 25 to 27 and 42 to 47 groups; the
							' 3 to 14 and 38 to 41 groups use Kaihei2_3.
							Teki1_1_Kaihei2_5(Bx)
							Dim g As Graphics
							Dim gm1 As System.Drawing.Drawing2D.Matrix
							
							gm1 = New System.Drawing.Drawing2D.Matrix()
							gm1.RotateAt(0, New Point(ch_Teki1_1_Px(Bx) + 15, ch_Teki1_1_Py(Bx) + 15))
							g = Graphics.FromImage(CanvasWork)
							g.Transform = gm1
							' Unlike the strips above, this one starts at Py + 28 and grows
							' downward with BkfCnt1_1. It is 20 wide at Px + 5, so it is centred
							' on Px + 15.
							g.DrawImage(PicSt1_Tfs1_1_Bkf01.Image, ch_Teki1_1_Px(Bx) + 5, ch_Teki1_1_Py(Bx) - 5 + (25 + 8), 20, 5 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs0_1.Image, ch_Teki1_1_Px(Bx) - 5, ch_Teki1_1_Py(Bx) - 5, 40, 40)
							g.DrawImage(PicSzak1_0.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26, 40, 40)
							g.DrawImage(PicSzak1_0.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26, 40, 40)
							g.DrawImage(PicSt1_Tfs1_1_Bkf02.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(Bx) + 15 + 11), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx) + (25 + 8)), 10, 6 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 40)
							g.DrawImage(PicSt1_Tfs1_1_Bkf02.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(Bx) + 15 - 11), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx) + (25 + 8)), 10, 6 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 40)
							
							' The 34-wide strip at x + 3 is centred on its 40-wide piece. It
							' starts 71 below the piece's top, 9 pixels above the piece's 80-pixel
							' bottom, and grows downward.
							g.DrawImage(PicSt1_Tfs1_1_Bkf00.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 3.5 * ch_Teki1_1_Rt1_2(Bx) + 3), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 11 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Bx) + (20 + 40 + 11)), 34, 11 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs1_6.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 3.5 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 11 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 80)
							g.DrawImage(PicSt1_Tfs1_1_Bkf00.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 3.5 * ch_Teki1_1_Rt1_2(Bx) + 3), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 11 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Bx) + (20 + 40 + 11)), 34, 11 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs1_6.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 3.5 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 11 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 80)
							g.Dispose()
							gm1.Dispose()
						End If
						
						If Bx >= 25 And Bx <= 27 Then
							Teki1_1_Kaihei2_5(Bx)
							Dim g As Graphics
							Dim gm1 As System.Drawing.Drawing2D.Matrix
							
							gm1 = New System.Drawing.Drawing2D.Matrix()
							gm1.RotateAt(0, New Point(ch_Teki1_1_Px(Bx) + 15, ch_Teki1_1_Py(Bx) + 15))
							g = Graphics.FromImage(CanvasWork)
							g.Transform = gm1
							' The 16 by 54 piece at Px + 7 is centred on Px + 15. It spans Py - 46
							' to Py + 8, so the body drawn next covers its lower part.
							g.DrawImage(PicSt1_Tfs1_3.Image, ch_Teki1_1_Px(Bx) + 7, ch_Teki1_1_Py(Bx) - 5 - 41, 16, 54)
							g.DrawImage(PicSt1_Tfs0_1.Image, ch_Teki1_1_Px(Bx) - 5, ch_Teki1_1_Py(Bx) - 5, 40, 40)
							' Each 18 by 144 piece shares a centre with the 30-wide piece beneath
							' it (Px - 0.8*Rt1_2 on the left). It ends at Py - 81, 10 pixels into
							' the top of that piece at Py - 91, which is drawn afterwards and
							' hides the overlap.
							g.DrawImage(PicSt1_Tfs1_5.Image, CSng(ch_Teki1_1_Px(Bx) - 15 - 0.8 * ch_Teki1_1_Rt1_2(Bx) + 6), ch_Teki1_1_Py(Bx) - 5 - 26 - 60 - 134, 18, 144)
							g.DrawImage(PicSt1_Tfs1_5.Image, CSng(ch_Teki1_1_Px(Bx) + 15 + 0.8 * ch_Teki1_1_Rt1_2(Bx) + 6), ch_Teki1_1_Py(Bx) - 5 - 26 - 60 - 134, 18, 144)
							g.DrawImage(PicSt1_Tfs1_4.Image, CSng(ch_Teki1_1_Px(Bx) - 15 - 0.8 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26 - 60, 30, 80)
							g.DrawImage(PicSt1_Tfs1_4.Image, CSng(ch_Teki1_1_Px(Bx) + 15 + 0.8 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26 - 60, 30, 80)
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5 - 20 - ch_Teki1_1_Rt1_2(Bx), ch_Teki1_1_Py(Bx) - 5 - 26, 40, 40)
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5 + 20 + ch_Teki1_1_Rt1_2(Bx), ch_Teki1_1_Py(Bx) - 5 - 26, 40, 40)
							
							g.DrawImage(PicSt1_Tfs1_1_Bkf00.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Bx) + 3), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx) + (20 + 12)), 34, 11 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 40)
							g.DrawImage(PicSt1_Tfs1_1_Bkf00.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Bx) + 3), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx) + (20 + 12)), 34, 11 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 40)
							' A second Graphics with its own matrix tilts this one arm without
							' altering g's transform, which the upright pieces still use.
							Dim g2 As Graphics
							Dim gm2 As System.Drawing.Drawing2D.Matrix
							gm2 = New System.Drawing.Drawing2D.Matrix()
							' The pivot is x + 14 on a 28-wide image at its top y, that is, the
							' arm's top centre, so the +30 degree tilt swings it about its upper
							' end. Option Strict Off rounds the fractional pivot coordinates to
							' Integer for Point.
							gm2.RotateAt(30, New Point(ch_Teki1_1_Px(Bx) - 5 - 20 - ch_Teki1_1_Rt1_2(Bx) - 2.5 * ch_Teki1_1_Rt1_3(Bx) + 6 + 14, ch_Teki1_1_Py(Bx) - 5 - 26 - 31 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Bx) + (20 + 20 + 16)))
							g2 = Graphics.FromImage(CanvasWork)
							g2.Transform = gm2
							g2.DrawImage(PicSt1_Tfs1_7.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - ch_Teki1_1_Rt1_2(Bx) - 2.5 * ch_Teki1_1_Rt1_3(Bx) + 6), CSng(ch_Teki1_1_Py(Bx) - 5 - 26 - 31 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Bx) + (20 + 20 + 16)), 28, 120)
							Dim g3 As Graphics
							Dim gm3 As System.Drawing.Drawing2D.Matrix
							gm3 = New System.Drawing.Drawing2D.Matrix()
							' This is the mirror of the left arm: the same top-centre pivot on the
							' right-hand copy, with the angle negated to -30.
							gm3.RotateAt(-30, New Point(ch_Teki1_1_Px(Bx) - 5 + 20 + ch_Teki1_1_Rt1_2(Bx) + 2.5 * ch_Teki1_1_Rt1_3(Bx) + 6 + 14, ch_Teki1_1_Py(Bx) - 5 - 26 - 31 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Bx) + (20 + 20 + 16)))
							g3 = Graphics.FromImage(CanvasWork)
							g3.Transform = gm3
							g3.DrawImage(PicSt1_Tfs1_7.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + ch_Teki1_1_Rt1_2(Bx) + 2.5 * ch_Teki1_1_Rt1_3(Bx) + 6), CSng(ch_Teki1_1_Py(Bx) - 5 - 26 - 31 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Bx) + (20 + 20 + 16)), 28, 120)
							
							' The upright pieces share each arm's x. Their top is 56 above the
							' arm's top, and since they are 80 tall, the arm begins 24 pixels
							' above their bottom.
							g.DrawImage(PicSt1_Tfs1_6.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - ch_Teki1_1_Rt1_2(Bx) - 2.5 * ch_Teki1_1_Rt1_3(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 - 26 - 31 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 80)
							g.DrawImage(PicSt1_Tfs1_6.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + ch_Teki1_1_Rt1_2(Bx) + 2.5 * ch_Teki1_1_Rt1_3(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 - 26 - 31 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 80)
							' All three Graphics and all three matrices created in this group are
							' released.
							g.Dispose()
							gm1.Dispose()
							g2.Dispose()
							gm2.Dispose()
							g3.Dispose()
							gm3.Dispose()
						End If
						
						' There is no transform and no Kaihei call here. The 100 by 100 image at
						' Px - 35, Py - 35 is centred on Px + 15, Py + 15.
						If Bx >= 28 And Bx <= 37 Then
							Dim g As Graphics
							
							g = Graphics.FromImage(CanvasWork)
							g.DrawImage(PicBack0_0_0_Obj0_0_0.Image, ch_Teki1_1_Px(Bx) - 35, ch_Teki1_1_Py(Bx) - 35, 100, 100)
							g.Dispose()
						End If
						
						If Bx >= 38 And Bx <= 41 Then
							' This is the 9 to 14 assembly with the angle fixed at 0, so Mr1_1
							' does not turn it.
							Teki1_1_Kaihei2_3(Bx)
							Dim g As Graphics
							Dim gm1 As System.Drawing.Drawing2D.Matrix
							gm1 = New System.Drawing.Drawing2D.Matrix()
							gm1.RotateAt(0, New Point(ch_Teki1_1_Px(Bx) + 15, ch_Teki1_1_Py(Bx) + 15))
							g = Graphics.FromImage(CanvasWork)
							g.Transform = gm1
							g.DrawImage(PicSzak1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(Bx) - 1, ch_Teki1_1_Py(Bx) + 5 - 5 * ch_Teki1_1_BkfCnt1_1(Bx)), New Size(32, 5 * ch_Teki1_1_BkfCnt1_1(Bx))), New Rectangle(New Point(0, 0), New Size(32, 42)), GraphicsUnit.Pixel)
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5, ch_Teki1_1_Py(Bx) - 5, 40, 40)
							g.DrawImage(PicSt1_Tfs0_2_Bkf00.Image, ch_Teki1_1_Px(Bx) - 5 - 20 - ch_Teki1_1_Rt1_2(Bx) + 8, ch_Teki1_1_Py(Bx) - 5 - 24 + 5 - 9 * ch_Teki1_1_BkfCnt1_1(Bx), 24, 9 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5 - 20 - ch_Teki1_1_Rt1_2(Bx), ch_Teki1_1_Py(Bx) - 5 - 24, 40, 40)
							g.DrawImage(PicSt1_Tfs0_2_Bkf00.Image, ch_Teki1_1_Px(Bx) - 5 + 20 + ch_Teki1_1_Rt1_2(Bx) + 8, ch_Teki1_1_Py(Bx) - 5 - 24 + 5 - 9 * ch_Teki1_1_BkfCnt1_1(Bx), 24, 9 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5 + 20 + ch_Teki1_1_Rt1_2(Bx), ch_Teki1_1_Py(Bx) - 5 - 24, 40, 40)
							g.DrawImage(PicSt1_Tfs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 40)
							g.DrawImage(PicSt1_Tfs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 40)
							g.DrawImage(PicSt1_Tfs0_2.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 3.5 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 30, 40, 80)
							g.DrawImage(PicSt1_Tfs0_2.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 3.5 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 30, 40, 80)
							g.Dispose()
							gm1.Dispose()
						End If
						
						If Bx >= 42 And Bx <= 47 Then
							Teki1_1_Kaihei2_5(Bx)
							Dim g As Graphics
							Dim gm1 As System.Drawing.Drawing2D.Matrix
							gm1 = New System.Drawing.Drawing2D.Matrix()
							gm1.RotateAt(0, New Point(ch_Teki1_1_Px(Bx) + 15, ch_Teki1_1_Py(Bx) + 15))
							g = Graphics.FromImage(CanvasWork)
							g.Transform = gm1
							g.DrawImage(PicSt1_Tfs4_1_Bkf00.Image, ch_Teki1_1_Px(Bx) + 5, ch_Teki1_1_Py(Bx) - 5 + (25 + 8), 20, 5 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs0_1.Image, ch_Teki1_1_Px(Bx) - 5, ch_Teki1_1_Py(Bx) - 5, 40, 40)
							g.DrawImage(PicSt1_Tfs4_0.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Bx) + 6), ch_Teki1_1_Py(Bx) - 5 - 26 - 89, 28, 120)
							g.DrawImage(PicSt1_Tfs4_0.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Bx) + 6), ch_Teki1_1_Py(Bx) - 5 - 26 - 89, 28, 120)
							g.DrawImage(PicSzak1_0.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26, 40, 40)
							g.DrawImage(PicSzak1_0.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26, 40, 40)
							' The 14-wide strips sit 23 and 3 pixels right of their pieces' x,
							' which places each one 10 pixels inward of its piece's centre.
							g.DrawImage(PicSt1_Tfs4_1_Bkf01.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(Bx) + 13 + 10), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx) + (25 + 8)), 14, 7 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.8 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 40)
							g.DrawImage(PicSt1_Tfs4_1_Bkf01.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(Bx) + 13 - 10), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx) + (25 + 8)), 14, 7 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.8 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 40)
							
							g.DrawImage(PicSt1_Tfs4_1_Bkf02.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 3.5 * ch_Teki1_1_Rt1_2(Bx) + 7), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 11 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Bx) + (20 + 40 + 11)), 26, 11 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs1_6.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 3.5 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 11 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 80)
							g.DrawImage(PicSt1_Tfs4_1_Bkf02.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 3.5 * ch_Teki1_1_Rt1_2(Bx) + 7), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 11 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Bx) + (20 + 40 + 11)), 26, 11 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs1_6.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 3.5 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 11 - 22 + 2.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 80)
							g.Dispose()
							gm1.Dispose()
						End If
						
						If Bx >= 48 And Bx <= 50 Then
							' Two routines run here before drawing. Of this pair, only this group
							' calls Kaihei9_10, and Rt1_10 is read only in this group.
							Teki1_1_Kaihei2_4(Bx)
							Teki1_1_Kaihei9_10(Bx)
							Dim g As Graphics
							g = Graphics.FromImage(CanvasWork)
							' Seven segments step down 32 pixels each, starting at Py + 45. Their
							' sideways shifts grow with factors 0.1 to 4.3 times Rt1_10: Rt1_10 =
							' 10 gives shifts of 1, 3, 7, 13, 21, 31 and 43, so the chain bends
							' into a curve. Each segment opens and disposes its own untransformed
							' Graphics.
							g.DrawImage(PicSt1_Tfs5_7.Image, CSng(ch_Teki1_1_Px(Bx) + 5 + 0.1 * ch_Teki1_1_Rt1_10(Bx)), ch_Teki1_1_Py(Bx) - 15 + (32 * 1 + 28), 20, 30)
							g.Dispose()
							
							g = Graphics.FromImage(CanvasWork)
							g.DrawImage(PicSt1_Tfs5_7.Image, CSng(ch_Teki1_1_Px(Bx) + 5 + 0.3 * ch_Teki1_1_Rt1_10(Bx)), ch_Teki1_1_Py(Bx) - 15 + (32 * 1 + 28) + 32, 20, 30)
							g.Dispose()
							
							g = Graphics.FromImage(CanvasWork)
							g.DrawImage(PicSt1_Tfs5_7.Image, CSng(ch_Teki1_1_Px(Bx) + 5 + 0.7 * ch_Teki1_1_Rt1_10(Bx)), ch_Teki1_1_Py(Bx) - 15 + (32 * 1 + 28) + 32 * 2, 20, 30)
							g.Dispose()
							
							g = Graphics.FromImage(CanvasWork)
							g.DrawImage(PicSt1_Tfs5_7.Image, CSng(ch_Teki1_1_Px(Bx) + 5 + 1.3 * ch_Teki1_1_Rt1_10(Bx)), ch_Teki1_1_Py(Bx) - 15 + (32 * 1 + 28) + 32 * 3, 20, 30)
							g.Dispose()
							
							g = Graphics.FromImage(CanvasWork)
							g.DrawImage(PicSt1_Tfs5_7.Image, CSng(ch_Teki1_1_Px(Bx) + 5 + 2.1 * ch_Teki1_1_Rt1_10(Bx)), ch_Teki1_1_Py(Bx) - 15 + (32 * 1 + 28) + 32 * 4, 20, 30)
							g.Dispose()
							
							g = Graphics.FromImage(CanvasWork)
							g.DrawImage(PicSt1_Tfs5_7.Image, CSng(ch_Teki1_1_Px(Bx) + 5 + 3.1 * ch_Teki1_1_Rt1_10(Bx)), ch_Teki1_1_Py(Bx) - 15 + (32 * 1 + 28) + 32 * 5, 20, 30)
							g.Dispose()
							
							g = Graphics.FromImage(CanvasWork)
							g.DrawImage(PicSt1_Tfs5_7.Image, CSng(ch_Teki1_1_Px(Bx) + 5 + 4.3 * ch_Teki1_1_Rt1_10(Bx)), ch_Teki1_1_Py(Bx) - 15 + (32 * 1 + 28) + 32 * 6, 20, 30)
							g.Dispose()
							
							' This Graphics stays open for the rest of the group and is disposed
							' at the end. No matrix is created for it.
							g = Graphics.FromImage(CanvasWork)
							' The 40-wide end piece sits 10 pixels left of the 20-wide segments.
							' That keeps its centre at Px + 15 + 4.6*Rt1_10, just past the last
							' segment's 4.3 shift, on the same row at Py + 237.
							g.DrawImage(PicSzak1_0.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 4.6 * ch_Teki1_1_Rt1_10(Bx)), ch_Teki1_1_Py(Bx) - 15 + (32 * 1 + 28) + 32 * 6, 40, 40)
							g.DrawImage(PicSt1_Tfs1_3.Image, ch_Teki1_1_Px(Bx) + 7, ch_Teki1_1_Py(Bx) - 5 - 41, 16, 54)
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5, ch_Teki1_1_Py(Bx) - 5, 40, 40)
							g.DrawImage(PicSt1_Tfs5_0.Image, CSng(ch_Teki1_1_Px(Bx) + 1 - 14 - 0.9 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 50, 28, 72)
							g.DrawImage(PicSt1_Tfs5_0.Image, CSng(ch_Teki1_1_Px(Bx) + 1 + 14 + 0.9 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 50, 28, 72)
							g.DrawImage(PicSt1_Tfs4_0.Image, CSng(ch_Teki1_1_Px(Bx) + 1 - 14 - ch_Teki1_1_Rt1_2(Bx) - 1.7 * ch_Teki1_1_Rt1_3(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 96, 28, 120)
							g.DrawImage(PicSt1_Tfs4_0.Image, CSng(ch_Teki1_1_Px(Bx) + 1 + 14 + ch_Teki1_1_Rt1_2(Bx) + 1.7 * ch_Teki1_1_Rt1_3(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 96, 28, 120)
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5 - 20 - ch_Teki1_1_Rt1_2(Bx), ch_Teki1_1_Py(Bx) - 5 - 24, 40, 40)
							g.DrawImage(PicSzak1_0.Image, ch_Teki1_1_Px(Bx) - 5 + 20 + ch_Teki1_1_Rt1_2(Bx), ch_Teki1_1_Py(Bx) - 5 - 24, 40, 40)
							Dim g2 As Graphics
							Dim gm2 As System.Drawing.Drawing2D.Matrix
							gm2 = New System.Drawing.Drawing2D.Matrix()
							' The pivot is 12 pixels right of a 24-wide strip at its top y, that
							' is, the strip's top centre.
							gm2.RotateAt(30, New Point(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Bx) + 8 + 12, ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx) + (25 + 8)))
							g2 = Graphics.FromImage(CanvasWork)
							g2.Transform = gm2
							g2.DrawImage(PicSt1_Tfs5_8_Bkf00.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Bx) + 8), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx) + (25 + 8)), 24, 10 * ch_Teki1_1_BkfCnt1_1(Bx))
							' The same strip is drawn again, upright, through g. Each side
							' therefore shows one tilted copy and one straight copy.
							g.DrawImage(PicSt1_Tfs5_8_Bkf00.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Bx) + 8), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx) + (25 + 8)), 24, 10 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 40)
							Dim g3 As Graphics
							Dim gm3 As System.Drawing.Drawing2D.Matrix
							gm3 = New System.Drawing.Drawing2D.Matrix()
							gm3.RotateAt(-30, New Point(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Bx) + 8 + 12, ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx) + (25 + 8)))
							g3 = Graphics.FromImage(CanvasWork)
							g3.Transform = gm3
							g3.DrawImage(PicSt1_Tfs5_8_Bkf00.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Bx) + 8), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx) + (25 + 8)), 24, 10 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs5_8_Bkf00.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Bx) + 8), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx) + (25 + 8)), 24, 10 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Tfs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Bx)), CSng(ch_Teki1_1_Py(Bx) - 5 + 27 - 12 + 1.2 * ch_Teki1_1_Rt1_2(Bx)), 40, 40)
							
							' The 72-wide pieces start at Px - 57 and Px + 15, so at rest they
							' meet edge to edge at Px + 15. The Rt terms open a mirrored gap
							' between them.
							g.DrawImage(PicSt1_Tfs5_5.Image, CSng(ch_Teki1_1_Px(Bx) - 21 - 36 - 3.5 * ch_Teki1_1_Rt1_2(Bx) - 1.8 * ch_Teki1_1_Rt1_3(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 30 - 21 + 20 + 23, 72, 112)
							g.DrawImage(PicSt1_Tfs5_6.Image, CSng(ch_Teki1_1_Px(Bx) - 21 + 36 + 3.5 * ch_Teki1_1_Rt1_2(Bx) + 1.8 * ch_Teki1_1_Rt1_3(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 30 - 21 + 20 + 23, 72, 112)
							' Both x values reduce to Px - 44 ∓ 59 ∓ the
							' Rt terms. The 118-wide pieces therefore stay mirrored about Px + 15.
							g.DrawImage(PicSt1_Tfs5_3.Image, CSng(ch_Teki1_1_Px(Bx) - (34 + 59) - 10 - 3.5 * ch_Teki1_1_Rt1_2(Bx) - 1.2 * ch_Teki1_1_Rt1_3(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 30 - 21 + 20 + 14, 118, 54)
							g.DrawImage(PicSt1_Tfs5_4.Image, CSng(ch_Teki1_1_Px(Bx) - 44 + 59 + 3.5 * ch_Teki1_1_Rt1_2(Bx) + 1.2 * ch_Teki1_1_Rt1_3(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 30 - 21 + 20 + 14, 118, 54)
							
							' The left 180-wide piece spans Px - 165 to Px + 15 and the right one
							' starts at Px + 15. For example, Rt1_2 = 2 and Rt1_3 = 1 move each
							' piece 10 pixels outward, leaving a 20-pixel gap.
							g.DrawImage(PicSt1_Tfs5_1.Image, CSng(ch_Teki1_1_Px(Bx) - 75 - 90 - 3.5 * ch_Teki1_1_Rt1_2(Bx) - 3 * ch_Teki1_1_Rt1_3(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 30 - 21, 180, 52)
							g.DrawImage(PicSt1_Tfs5_2.Image, CSng(ch_Teki1_1_Px(Bx) - 75 + 90 + 3.5 * ch_Teki1_1_Rt1_2(Bx) + 3 * ch_Teki1_1_Rt1_3(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 30 - 21, 180, 52)
							g.DrawImage(PicSt1_Tfs0_2.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 3.5 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 30, 40, 80)
							g.DrawImage(PicSt1_Tfs0_2.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 3.5 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 24 - 30, 40, 80)
							' Only g, g2, g3 and their two matrices exist in this group, so these
							' five objects are what gets released.
							g.Dispose()
							g2.Dispose()
							gm2.Dispose()
							g3.Dispose()
							gm3.Dispose()
						End If
						
						If Bx >= 51 And Bx <= 55 Then
							' Only the routine called here runs for slots 51 to 55. The rest of
							' the group only draws.
							Teki1_1_Kaihei2_4(Bx)
							Dim g As Graphics
							' While Py lies in 100 to 500 inclusive, Rnd.Next(12) is subtracted
							' from y on each call, so the sprite jitters vertically. Outside that
							' band the sprite is drawn at the fixed offset.
							If ch_Teki1_1_Py(Bx) >= 100 And ch_Teki1_1_Py(Bx) <= 500 Then
								g = Graphics.FromImage(CanvasWork)
								g.DrawImage(PicSt1_Fbs0_0_Hou00.Image, ch_Teki1_1_Px(Bx), ch_Teki1_1_Py(Bx) - 5 + (25 + 8) - Rnd.Next(12), 30, 52)
								g.Dispose()
							Else
								g = Graphics.FromImage(CanvasWork)
								g.DrawImage(PicSt1_Fbs0_0_Hou00.Image, ch_Teki1_1_Px(Bx), ch_Teki1_1_Py(Bx) - 5 + (25 + 8), 30, 52)
								g.Dispose()
							End If
							g = Graphics.FromImage(CanvasWork)
							' The 6-wide strip at Px + 12 is centred on Px + 15. Its bottom stays
							' at Py + 31 while its height, 6*BkfCnt1_1, grows upward.
							g.DrawImage(PicSt1_Fbs0_0_Bkf00.Image, ch_Teki1_1_Px(Bx) + 12, ch_Teki1_1_Py(Bx) - 5 + 36 - 6 * ch_Teki1_1_BkfCnt1_1(Bx), 6, 6 * ch_Teki1_1_BkfCnt1_1(Bx))
							g.DrawImage(PicSt1_Fbs0_0.Image, ch_Teki1_1_Px(Bx) - 5, ch_Teki1_1_Py(Bx) - 5, 40, 40)
							g.DrawImage(PicSt1_Fbs0_0.Image, CSng(ch_Teki1_1_Px(Bx) - 5 - 20 - 0.6 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26, 40, 40)
							g.DrawImage(PicSt1_Fbs0_0.Image, CSng(ch_Teki1_1_Px(Bx) - 5 + 20 + 0.6 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26, 40, 40)
							
							' This pair's top is at Py - 107. The pair below starts 69 higher, at
							' Py - 176, and since both are 80 tall, they overlap by 11 pixels.
							g.DrawImage(PicSt1_Fbs0_2.Image, CSng(ch_Teki1_1_Px(Bx) - 15 - 0.3 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26 - (20 + 36) - 20, 30, 80)
							g.DrawImage(PicSt1_Fbs0_2.Image, CSng(ch_Teki1_1_Px(Bx) + 15 + 0.3 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26 - (20 + 36) - 20, 30, 80)
							
							g.DrawImage(PicSt1_Fbs0_2.Image, CSng(ch_Teki1_1_Px(Bx) - 15 - 0.3 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26 - (20 + 36) - 20 - 50 - 19, 30, 80)
							g.DrawImage(PicSt1_Fbs0_2.Image, CSng(ch_Teki1_1_Px(Bx) + 15 + 0.3 * ch_Teki1_1_Rt1_2(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26 - (20 + 36) - 20 - 50 - 19, 30, 80)
							
							g.DrawImage(PicSt1_Fbs0_1.Image, CSng(ch_Teki1_1_Px(Bx) - 15 - 0.6 * ch_Teki1_1_Rt1_2(Bx) - 3.2 * ch_Teki1_1_Rt1_3(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26 - 20, 30, 80)
							g.DrawImage(PicSt1_Fbs0_1.Image, CSng(ch_Teki1_1_Px(Bx) + 15 + 0.6 * ch_Teki1_1_Rt1_2(Bx) + 3.2 * ch_Teki1_1_Rt1_3(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26 - 20, 30, 80)
							
							' The 80-wide pieces at Px - 65 and Px + 15 are mirrored about Px +
							' 15, and three Rt terms push them apart.
							g.DrawImage(PicSt1_Fbs0_3.Image, CSng(ch_Teki1_1_Px(Bx) - 25 - (20 + 20) - 0.6 * ch_Teki1_1_Rt1_2(Bx) - 3.2 * ch_Teki1_1_Rt1_3(Bx) - 2.8 * ch_Teki1_1_Rt1_4(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26 - 20 - (14 + 16 + 1), 80, 70)
							g.DrawImage(PicSt1_Fbs0_4.Image, CSng(ch_Teki1_1_Px(Bx) - 25 + (20 + 20) + 0.6 * ch_Teki1_1_Rt1_2(Bx) + 3.2 * ch_Teki1_1_Rt1_3(Bx) + 2.8 * ch_Teki1_1_Rt1_4(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26 - 20 - (14 + 16 + 1), 80, 70)
							' Only slots 53 to 55 get these 58 by 238 pieces. They start at Px -
							' 42 and Px + 14, so they are centred at Px - 13 and Px + 43, with a
							' 2-pixel overlap at rest.
							If Bx >= 53 And Bx <= 55 Then
								g.DrawImage(PicSt1_Fbs0_5.Image, CSng(ch_Teki1_1_Px(Bx) - 14 - 28 - 0.6 * ch_Teki1_1_Rt1_2(Bx) - 3.2 * ch_Teki1_1_Rt1_3(Bx) - 0.9 * ch_Teki1_1_Rt1_4(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26 - 20 - (14 + 16 + 1) - 229, 58, 238)
								g.DrawImage(PicSt1_Fbs0_6.Image, CSng(ch_Teki1_1_Px(Bx) - 14 + 28 + 0.6 * ch_Teki1_1_Rt1_2(Bx) + 3.2 * ch_Teki1_1_Rt1_3(Bx) + 0.9 * ch_Teki1_1_Rt1_4(Bx)), ch_Teki1_1_Py(Bx) - 5 - 26 - 20 - (14 + 16 + 1) - 229, 58, 238)
							End If
							g.Dispose()
						End If
						
						' Slot 56 gets its own routine after Kaihei2_8. It is the only slot drawn
						' outside this method.
						If Bx = 56 Then
							Teki1_1_Kaihei2_8(Bx)
							Display_Ptn_Teki_56_No1(CanvasWork, Bx)
						End If
						
					End If
					
					' A slot in this state is frozen: its velocity is zeroed on every call while
					' the counter climbs. Nothing is drawn for it in this method.
					If ch_Teki1_1_BonBon(Bx) > 0 Then
						ch_Teki1_1_Dx(Bx) = 0
						ch_Teki1_1_Dy(Bx) = 0
						ch_Teki1_1_BonBon_Cnt(Bx) += 1
						' The threshold is 22. Starting from 0, the counter retires the slot on
						' its 22nd increment.
						If ch_Teki1_1_BonBon_Cnt(Bx) >= (20 + 1) + 1 Then
							' The slot is parked at x 3550. Its y places a 30-pixel box centred
							' within a span of B270, then shifted by WG.
							ch_Teki1_1_Px(Bx) = 3550
							ch_Teki1_1_Py(Bx) = (B270 - 30) / 2 + WG
							' Inside this method m_Back_No is always 1, so this test always
							' passes. Only slots 0 to 9 have Mrt1_1 and Mr1_1 cleared.
							If m_Back_No >= 1 And m_Back_No <= 7 Then
								
								If Bx >= 0 And Bx <= 9 Then
									ch_Teki1_1_Mrt1_1(Bx) = 0
									ch_Teki1_1_Mr1_1(Bx) = 0
								End If
								
							End If
							
							' The counter is left at 23, above the threshold. If BonBon became
							' positive again with the counter unchanged, the slot would be retired
							' on its first increment.
							ch_Teki1_1_BonBon_Cnt(Bx) = 23
							ch_Teki1_1_BonBon(Bx) = 0
							ch_Teki1_1_Active(Bx) = 0
							' The award is (32 + 2*(2 + Bx)) * m_Jiki_No * m_Back_No, since (1 -
							' 1) is 0. For example, Bx = 5, m_Jiki_No = 2 and m_Back_No = 1 give
							' 46 * 2 = 92. If m_Jiki_No is not 1, 2 or 3, no score field changes.
							If m_Jiki_No = 1 Then
								m_Score_p1 += (32 + 2 * ((1 - 1) + 2 + Bx)) * m_Jiki_No * m_Back_No
							End If
							If m_Jiki_No = 2 Then
								m_Score_p2 += (32 + 2 * ((1 - 1) + 2 + Bx)) * m_Jiki_No * m_Back_No
							End If
							If m_Jiki_No = 3 Then
								m_Score_p3 += (32 + 2 * ((1 - 1) + 2 + Bx)) * m_Jiki_No * m_Back_No
							End If
							' This counter rises on every retirement, whatever m_Jiki_No is.
							m_Gekituisuu += 1
							
						End If
						
					End If
					
				End If
				
				' The increment comes before the Loop While test, so the loop ends after slot 56
				' is handled.
				Bx += 1
			Loop While Bx <= 56
		End If
		
	End Sub

End Class
