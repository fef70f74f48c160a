' For the current stage number in m_Back_No, draws every active slot of the
' ch_Teki1_1_V36_Val0_0_1 grid onto a work bitmap, provided its bonbon flag is 0, as a rotated
' sprite chosen by the slot's row index. A second routine resets every slot of the
' ch_Teki1_1_YW_V2_Val0_0_0 grid to one starting position with motion, counters and flags zeroed.
' Both routines only read or write arrays declared elsewhere in Form1. The drawing routine never
' changes that state. Its result depends on positions, angles and flags set by other code.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Rows are handled in bands: each band of the first index i selects one sprite image, and the
	''' second index j always runs 0 to 35. Only m_Back_No values 1 to 4 are handled; any other
	''' value draws nothing. Rows outside a stage's bands are skipped even when active.
	''' </summary>
	Public Sub DrawTeki1_1_V36_Val0_0_1(ByVal CanvasWork As Bitmap)
		
		Dim i As Integer
		Dim j As Integer
		Dim gs As Graphics
		Dim objMatrix As Drawing2D.Matrix
		
		' Stage 1 draws rows 38–41, 48–50 and 51–56, each band with its own image; rows 42–47 are
		' not drawn here.
		If m_Back_No = 1 Then
			For i = 38 To 41 Step 1
				For j = 0 To 35 Step 1
					If ch_Teki1_1_V36_Val0_0_1_active(i, j) = 1 Then
						If ch_Teki1_1_V36_Val0_0_1_bonbon(i, j) = 0 Then
							objMatrix = New Drawing2D.Matrix
							' dr is in radians; it is converted to degrees, offset by -90 and
							' rounded by CInt. For example, dr = π/2 gives 90 − 90 = 0, so the
							' sprite is unrotated, while dr = 0 gives −90. The pivot is the slot's
							' own (x, y), which is also the sprite's center, so the sprite turns
							' in place.
							objMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j), ch_Teki1_1_V36_Val0_0_1_y(i, j)))
							' A fresh Graphics is made per sprite because each sprite needs its
							' own transform; disposing it and the matrix right after the draw
							' frees their GDI+ resources instead of piling them up across up to 36
							' columns per row.
							gs = Graphics.FromImage(CanvasWork)
							gs.Transform = objMatrix
							' The destination rectangle is shifted back by half its size (11, 16
							' for 22×32), so (x, y) lands at the sprite's center. The source
							' rectangle is the image's top-left 22×32 pixels, drawn at 1:1 scale.
							gs.DrawImage(PicSt1_Tfs0_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 11, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 16), New Size(22, 32)), New Rectangle(New Point(0, 0), New Size(22, 32)), GraphicsUnit.Pixel)
							gs.Dispose()
							objMatrix.Dispose()
						End If
					End If
				Next 
			Next 
			For i = 48 To 50 Step 1
				For j = 0 To 35 Step 1
					If ch_Teki1_1_V36_Val0_0_1_active(i, j) = 1 Then
						If ch_Teki1_1_V36_Val0_0_1_bonbon(i, j) = 0 Then
							objMatrix = New Drawing2D.Matrix
							objMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j), ch_Teki1_1_V36_Val0_0_1_y(i, j)))
							gs = Graphics.FromImage(CanvasWork)
							gs.Transform = objMatrix
							gs.DrawImage(PicSt1_Tfs5_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 10, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 16), New Size(20, 32)), New Rectangle(New Point(0, 0), New Size(20, 32)), GraphicsUnit.Pixel)
							gs.Dispose()
							objMatrix.Dispose()
						End If
					End If
				Next 
			Next 
			For i = 51 To 56 Step 1
				For j = 0 To 35 Step 1
					If ch_Teki1_1_V36_Val0_0_1_active(i, j) = 1 Then
						If ch_Teki1_1_V36_Val0_0_1_bonbon(i, j) = 0 Then
							objMatrix = New Drawing2D.Matrix
							objMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j), ch_Teki1_1_V36_Val0_0_1_y(i, j)))
							gs = Graphics.FromImage(CanvasWork)
							gs.Transform = objMatrix
							gs.DrawImage(PicSt1_Fbs0_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 7, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 14), New Size(14, 28)), New Rectangle(New Point(0, 0), New Size(14, 28)), GraphicsUnit.Pixel)
							gs.Dispose()
							objMatrix.Dispose()
						End If
					End If
				Next 
			Next 
		End If
		
		' Stage 2 uses the widest set of bands: rows 0–19, 20–23, 24–29, 36–52 and 55–56. Rows
		' 30–35, 53 and 54 are not drawn.
		If m_Back_No = 2 Then
			For i = 0 To 19 Step 1
				For j = 0 To 35 Step 1
					If ch_Teki1_1_V36_Val0_0_1_active(i, j) = 1 Then
						If ch_Teki1_1_V36_Val0_0_1_bonbon(i, j) = 0 Then
							objMatrix = New Drawing2D.Matrix
							objMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j), ch_Teki1_1_V36_Val0_0_1_y(i, j)))
							gs = Graphics.FromImage(CanvasWork)
							gs.Transform = objMatrix
							' Only rows 5–9 and 15–19 get an image. For rows 0–4 and 10–14 the
							' Graphics and matrix are still created and disposed, but nothing is
							' drawn.
							If (i >= 5 And i <= 9) Or (i >= 15 And i <= 19) Then gs.DrawImage(PicSt2_Hou0_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 13, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 24), New Size(26, 48)), New Rectangle(New Point(0, 0), New Size(26, 48)), GraphicsUnit.Pixel)
							gs.Dispose()
							objMatrix.Dispose()
						End If
					End If
				Next 
			Next 
			For i = 20 To 23 Step 1
				For j = 0 To 35 Step 1
					If ch_Teki1_1_V36_Val0_0_1_active(i, j) = 1 Then
						If ch_Teki1_1_V36_Val0_0_1_bonbon(i, j) = 0 Then
							objMatrix = New Drawing2D.Matrix
							objMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j), ch_Teki1_1_V36_Val0_0_1_y(i, j)))
							gs = Graphics.FromImage(CanvasWork)
							gs.Transform = objMatrix
							gs.DrawImage(PicSt2_Sfs0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 7, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 20), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
							gs.Dispose()
							objMatrix.Dispose()
						End If
					End If
				Next 
			Next 
			For i = 24 To 29 Step 1
				For j = 0 To 35 Step 1
					If ch_Teki1_1_V36_Val0_0_1_active(i, j) = 1 Then
						If ch_Teki1_1_V36_Val0_0_1_bonbon(i, j) = 0 Then
							objMatrix = New Drawing2D.Matrix
							objMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j), ch_Teki1_1_V36_Val0_0_1_y(i, j)))
							gs = Graphics.FromImage(CanvasWork)
							gs.Transform = objMatrix
							gs.DrawImage(PicSzak2_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 5, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 18), New Size(10, 36)), New Rectangle(New Point(0, 0), New Size(10, 36)), GraphicsUnit.Pixel)
							gs.Dispose()
							objMatrix.Dispose()
						End If
					End If
				Next 
			Next 
			' The four If tests below split rows 36–52 into 36–38, 39–42, 43–47 and 48–52. The
			' ranges touch without overlapping, so each row draws exactly one image.
			For i = 36 To 52 Step 1
				For j = 0 To 35 Step 1
					If ch_Teki1_1_V36_Val0_0_1_active(i, j) = 1 Then
						If ch_Teki1_1_V36_Val0_0_1_bonbon(i, j) = 0 Then
							objMatrix = New Drawing2D.Matrix
							objMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j), ch_Teki1_1_V36_Val0_0_1_y(i, j)))
							gs = Graphics.FromImage(CanvasWork)
							gs.Transform = objMatrix
							If i >= 36 And i <= 38 Then gs.DrawImage(PicSt2_Sfs1_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 9, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 23), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
							If i >= 39 And i <= 42 Then gs.DrawImage(PicSt2_Sfs2_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 8, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 22), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
							If i >= 43 And i <= 47 Then gs.DrawImage(PicSt2_Sfs3_5_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 9, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 20), New Size(18, 40)), New Rectangle(New Point(0, 0), New Size(18, 40)), GraphicsUnit.Pixel)
							If i >= 48 And i <= 52 Then gs.DrawImage(PicSt2_Sfs4_11_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 9, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 22), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
							gs.Dispose()
							objMatrix.Dispose()
						End If
					End If
				Next 
			Next 
			' Row 55 and row 56 each have their own image and size, picked by the If tests below.
			For i = 55 To 56 Step 1
				For j = 0 To 35 Step 1
					If ch_Teki1_1_V36_Val0_0_1_active(i, j) = 1 Then
						If ch_Teki1_1_V36_Val0_0_1_bonbon(i, j) = 0 Then
							objMatrix = New Drawing2D.Matrix
							objMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j), ch_Teki1_1_V36_Val0_0_1_y(i, j)))
							gs = Graphics.FromImage(CanvasWork)
							gs.Transform = objMatrix
							If i = 55 Then gs.DrawImage(PicSt2_Mbs0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 9, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 22), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
							If i = 56 Then gs.DrawImage(PicSt2_Fbs2_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 6, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 19), New Size(12, 38)), New Rectangle(New Point(0, 0), New Size(12, 38)), GraphicsUnit.Pixel)
							gs.Dispose()
							objMatrix.Dispose()
						End If
					End If
				Next 
			Next 
		End If
		
		' Stage 3 draws rows 20–29 and 30–32 in one loop with two images, then rows 39–42.
		If m_Back_No = 3 Then
			For i = 20 To 32 Step 1
				For j = 0 To 35 Step 1
					If ch_Teki1_1_V36_Val0_0_1_active(i, j) = 1 Then
						If ch_Teki1_1_V36_Val0_0_1_bonbon(i, j) = 0 Then
							objMatrix = New Drawing2D.Matrix
							objMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j), ch_Teki1_1_V36_Val0_0_1_y(i, j)))
							gs = Graphics.FromImage(CanvasWork)
							gs.Transform = objMatrix
							If i >= 20 And i <= 29 Then gs.DrawImage(PicSzak3_0_Val02.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 6, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 17), New Size(12, 34)), New Rectangle(New Point(0, 0), New Size(12, 34)), GraphicsUnit.Pixel)
							If i >= 30 And i <= 32 Then gs.DrawImage(PicSt3_Sfs0_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 11, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 21), New Size(22, 42)), New Rectangle(New Point(0, 0), New Size(22, 42)), GraphicsUnit.Pixel)
							gs.Dispose()
							objMatrix.Dispose()
						End If
					End If
				Next 
			Next 
			For i = 39 To 42 Step 1
				For j = 0 To 35 Step 1
					If ch_Teki1_1_V36_Val0_0_1_active(i, j) = 1 Then
						If ch_Teki1_1_V36_Val0_0_1_bonbon(i, j) = 0 Then
							objMatrix = New Drawing2D.Matrix
							objMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j), ch_Teki1_1_V36_Val0_0_1_y(i, j)))
							gs = Graphics.FromImage(CanvasWork)
							gs.Transform = objMatrix
							' The test covers the whole loop range, so every active row here draws
							' the 18×36 image, centered by the offsets (9, 18).
							If i >= 39 And i <= 42 Then gs.DrawImage(PicSt3_Sfs2_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 9, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 18), New Size(18, 36)), New Rectangle(New Point(0, 0), New Size(18, 36)), GraphicsUnit.Pixel)
							gs.Dispose()
							objMatrix.Dispose()
						End If
					End If
				Next 
			Next 
		End If
		
		' Stage 4 draws only row 56.
		If m_Back_No = 4 Then
			For i = 56 To 56 Step 1
				For j = 0 To 35 Step 1
					If ch_Teki1_1_V36_Val0_0_1_active(i, j) = 1 Then
						If ch_Teki1_1_V36_Val0_0_1_bonbon(i, j) = 0 Then
							objMatrix = New Drawing2D.Matrix
							objMatrix.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j), ch_Teki1_1_V36_Val0_0_1_y(i, j)))
							gs = Graphics.FromImage(CanvasWork)
							gs.Transform = objMatrix
							' A 14×48 image, centered by subtracting (7, 24).
							gs.DrawImage(PicSt4_Fbs0_9_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(i, j) - 7, ch_Teki1_1_V36_Val0_0_1_y(i, j) - 24), New Size(14, 48)), New Rectangle(New Point(0, 0), New Size(14, 48)), GraphicsUnit.Pixel)
							gs.Dispose()
							objMatrix.Dispose()
						End If
					End If
				Next 
			Next 
		End If
	End Sub
	
	'##########################################################################################
	'                                             変数の初期化
	'##########################################################################################
	
	Public Sub InitTeki1_1_YW_V2_Val0_0_0()
		Dim i As Integer
		Dim n As Integer
		' Covers rows 0–64 and columns 0–39. This grid is sized differently from the one drawn
		' above, which uses rows up to 56 and columns 0–35.
		For i = 0 To 64 Step 1
			For n = 0 To 39 Step 1
				' Every slot starts at the same point, derived from B270 and B480. For example, if
				' B480 were 490, y would be (490 − 10) / 2 = 240.
				ch_Teki1_1_YW_V2_Val0_0_0_x(i, n) = B270 + 2550
				ch_Teki1_1_YW_V2_Val0_0_0_y(i, n) = (B480 - 10) / 2
				' Velocity, angle, angle change and the counters and flags are all cleared, so no
				' slot keeps motion or timing left over from an earlier run.
				ch_Teki1_1_YW_V2_Val0_0_0_dx(i, n) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_dy(i, n) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_dr(i, n) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_drt(i, n) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_acnt(i, n) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_stf(i, n) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_bonbon(i, n) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(i, n) = 0
				' Clearing active leaves every slot unused until other code sets it again.
				ch_Teki1_1_YW_V2_Val0_0_0_active(i, n) = 0
			Next 
			' The per-row count is reset once per row, after all 40 of its columns are cleared, so
			' it sits outside the column loop.
			ch_Teki1_1_YW_V2_Val0_0_0_cnt(i) = 0
		Next 
	End Sub
	
End Class
