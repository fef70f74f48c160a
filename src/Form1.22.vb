' Draws one enemy type onto a work bitmap, with the sprite set chosen by the stage value
' m_Back_No, which may be 1 to 4. Enemies sit in class-level arrays indexed by a group number i
' and an instance number j from 0 to 19. For each slot whose active flag is 1 and whose bonbon
' flag is 0, the method builds a rotation about the enemy's x,y position. It opens a Graphics on
' the canvas, applies the rotation and draws the image pieces that belong to that group's range of
' i. After drawing, it clears an stf value of 10 back to 0.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' CanvasWork is drawn on in place. Graphics.FromImage throws on indexed pixel formats, so the
	''' bitmap must use a non-indexed format. Each drawn sprite gets its own Matrix and Graphics,
	''' and both are disposed before the next slot, so no transform carries over from one enemy to
	''' the next.
	''' </summary>
	Public Sub DrawTeki1_1_C_V1_Val0_0_0(ByVal CanvasWork As Bitmap)
		Dim i As Integer
		Dim j As Integer
		Dim gr As Graphics
		Dim mtrx As System.Drawing.Drawing2D.Matrix
		
		' The four stage blocks are independent If tests on the same value, so at most one of them
		' runs per call. Any other m_Back_No value draws nothing and leaves stf untouched.
		If m_Back_No = 1 Then
			
			'Szak1_0---------
			For i = 0 To 2
				
				'敵キャラクター１－１Ｃ＿タイプＶ１！！
				For j = 0 To 19
					
					' Only slots with active exactly 1 are drawn; any other value skips the slot.
					If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
						
						' A slot is drawn only while bonbon is 0, so an active slot with a nonzero
						' bonbon is skipped, and its stf is not reset either.
						If ch_Teki1_1_C_V1_Val0_0_0_bonbon(i, j) = 0 Then
							
							mtrx = New System.Drawing.Drawing2D.Matrix
							
							' The heading dr is in radians and is turned into degrees with -90
							' added, then rounded by CInt to whole degrees. For example, dr = pi/2
							' gives -90 + 90 = 0, so the sprite is drawn as stored, and dr = 0.5
							' gives -90 + 28.65 = -61.35, which CInt rounds to -61 degrees. The
							' pivot is the enemy's own x,y, so the sprite turns about that point.
							mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j))))
							
							
							gr = Graphics.FromImage(CanvasWork)
							
							gr.Transform = mtrx
							' The destination rectangle starts at x-11, y-12 with size 22 by 24,
							' so the rectangle's centre is exactly x,y, the rotation pivot. The
							' source rectangle is the same 22 by 24 taken from the image's
							' top-left corner, so the image is not scaled.
							gr.DrawImage(PicSzak1_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 11), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 12)), New Size(22, 24)), New Rectangle(New Point(0, 0), New Size(22, 24)), GraphicsUnit.Pixel)
							
							' The stf reset runs only for a slot that was just drawn. A value of
							' 10 becomes 0, and every other value is left as it was.
							If ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 0
							End If
							' The Graphics is disposed before the Matrix assigned to its
							' Transform. Both are recreated on the next drawn slot.
							gr.Dispose()
							mtrx.Dispose()
							
						End If
						
					End If
					
				Next 
				
			Next 
			
			
			'Szak1_0_Val01---------
			For i = 3 To 8
				
				'敵キャラクター１－１Ｃ＿タイプＶ１！！
				For j = 0 To 19
					
					' Groups 3 to 8 use the same body as groups 0 to 2, plus two side pieces.
					If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
						
						If ch_Teki1_1_C_V1_Val0_0_0_bonbon(i, j) = 0 Then
							
							mtrx = New System.Drawing.Drawing2D.Matrix
							
							mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j))))
							
							
							gr = Graphics.FromImage(CanvasWork)
							
							gr.Transform = mtrx
							gr.DrawImage(PicSzak1_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 11), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 12)), New Size(22, 24)), New Rectangle(New Point(0, 0), New Size(22, 24)), GraphicsUnit.Pixel)
							gr.DrawImage(PicSzak1_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 3 - 16), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 10 - 12)), New Size(6, 20)), New Rectangle(New Point(0, 0), New Size(6, 20)), GraphicsUnit.Pixel)
							gr.DrawImage(PicSzak1_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 3 + 16), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 10 - 12)), New Size(6, 20)), New Rectangle(New Point(0, 0), New Size(6, 20)), GraphicsUnit.Pixel)
							
							If ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 0
							End If
							gr.Dispose()
							mtrx.Dispose()
							
						End If
						
					End If
					
				Next 
				
			Next 
			
			'Szak1_0_St1_0_Val00---------
			For i = 9 To 14
				
				'敵キャラクター１－１Ｃ＿タイプＶ１！！
				For j = 0 To 19
					
					If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
						
						If ch_Teki1_1_C_V1_Val0_0_0_bonbon(i, j) = 0 Then
							
							mtrx = New System.Drawing.Drawing2D.Matrix
							
							mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j))))
							
							
							gr = Graphics.FromImage(CanvasWork)
							
							gr.Transform = mtrx
							gr.DrawImage(PicSt1_Tfs0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 9 - 19), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 19)), New Size(18, 38)), New Rectangle(New Point(0, 0), New Size(18, 38)), GraphicsUnit.Pixel)
							gr.DrawImage(PicSt1_Tfs0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 9 + 19), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 19)), New Size(18, 38)), New Rectangle(New Point(0, 0), New Size(18, 38)), GraphicsUnit.Pixel)
							
							If ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 0
							End If
							gr.Dispose()
							mtrx.Dispose()
							
						End If
						
					End If
					
				Next 
				
			Next 
			
			
			'Szak1_01---------
			For i = 15 To 18
				
				'敵キャラクター１－１Ｃ＿タイプＶ１！！
				For j = 0 To 19
					
					If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
						
						If ch_Teki1_1_C_V1_Val0_0_0_bonbon(i, j) = 0 Then
							
							mtrx = New System.Drawing.Drawing2D.Matrix
							
							' The angle here is 0, so the matrix is an identity. Groups 15 to 18
							' are drawn upright whatever their dr holds.
							mtrx.RotateAt(0, New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j))))
							
							
							gr = Graphics.FromImage(CanvasWork)
							
							gr.Transform = mtrx
							gr.DrawImage(PicSzak1_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 11), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 12)), New Size(22, 24)), New Rectangle(New Point(0, 0), New Size(22, 24)), GraphicsUnit.Pixel)
							
							If ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 0
							End If
							gr.Dispose()
							mtrx.Dispose()
							
						End If
						
					End If
					
				Next 
				
			Next 
			
			
			'Szak1_05---------
			For i = 51 To 56
				
				'敵キャラクター１－１Ｃ＿タイプＶ１！！
				For j = 0 To 19
					
					If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
						
						If ch_Teki1_1_C_V1_Val0_0_0_bonbon(i, j) = 0 Then
							
							mtrx = New System.Drawing.Drawing2D.Matrix
							
							' Group 51 to 56 slots are also drawn with angle 0, that is upright.
							' Groups 19 to 50 have no drawing block at stage 1.
							mtrx.RotateAt(0, New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j))))
							
							
							gr = Graphics.FromImage(CanvasWork)
							
							gr.Transform = mtrx
							' The 28 by 24 sprite is centred on x,y by the offsets 14 and 12.
							gr.DrawImage(PicSt1_Fbs0_0_Hou00_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 14), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 12)), New Size(28, 24)), New Rectangle(New Point(0, 0), New Size(28, 24)), GraphicsUnit.Pixel)
							
							If ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 0
							End If
							gr.Dispose()
							mtrx.Dispose()
							
						End If
						
					End If
					
				Next 
				
			Next 
			
		End If
		
		
		' At stage 2, groups 0 to 19 are handled in one loop, and the image is chosen inside it by
		' the value of i.
		If m_Back_No = 2 Then
			
			'Szak2_0123---------
			For i = 0 To 19
				
				'敵キャラクター１－１Ｃ＿タイプＶ１！！
				For j = 0 To 19
					
					If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
						
						If ch_Teki1_1_C_V1_Val0_0_0_bonbon(i, j) = 0 Then
							
							mtrx = New System.Drawing.Drawing2D.Matrix
							
							mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j))))
							
							
							gr = Graphics.FromImage(CanvasWork)
							
							gr.Transform = mtrx
							
							If (i >= 0 And i <= 4) Or (i >= 10 And i <= 14) Then
								
								gr.DrawImage(PicSzak1_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 11), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 12)), New Size(22, 24)), New Rectangle(New Point(0, 0), New Size(22, 24)), GraphicsUnit.Pixel)
								
							End If
							
							If (i >= 5 And i <= 9) Or (i >= 15 And i <= 19) Then
								
								' The 32 by 60 sprite is centred on x,y by the offsets 16 and 30,
								' so it turns about its middle like the smaller one.
								gr.DrawImage(PicSt2_Hou0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 16), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 30)), New Size(32, 60)), New Rectangle(New Point(0, 0), New Size(32, 60)), GraphicsUnit.Pixel)
								
							End If
							
							If ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 0
							End If
							gr.Dispose()
							mtrx.Dispose()
							
						End If
						
					End If
					
				Next 
				
			Next 
			
			
			'Szak2_4---------
			For i = 20 To 23
				
				'敵キャラクター１－１Ｃ＿タイプＶ１！！
				For j = 0 To 19
					
					If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
						
						If ch_Teki1_1_C_V1_Val0_0_0_bonbon(i, j) = 0 Then
							
							mtrx = New System.Drawing.Drawing2D.Matrix
							
							mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j))))
							
							
							gr = Graphics.FromImage(CanvasWork)
							
							gr.Transform = mtrx
							' Groups 20 to 23 reuse the 22 by 24 sprite with the same centring as
							' stage 1.
							gr.DrawImage(PicSzak1_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 11), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 12)), New Size(22, 24)), New Rectangle(New Point(0, 0), New Size(22, 24)), GraphicsUnit.Pixel)
							
							If ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 0
							End If
							gr.Dispose()
							mtrx.Dispose()
							
						End If
						
					End If
					
				Next 
				
			Next 
			
			
			'Szak2_5---------
			For i = 24 To 29
				
				'敵キャラクター１－１Ｃ＿タイプＶ１！！
				For j = 0 To 19
					
					If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
						
						If ch_Teki1_1_C_V1_Val0_0_0_bonbon(i, j) = 0 Then
							
							mtrx = New System.Drawing.Drawing2D.Matrix
							
							mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j))))
							
							
							gr = Graphics.FromImage(CanvasWork)
							
							gr.Transform = mtrx
							' The 22 by 30 sprite is centred by the offsets 11 and 15.
							gr.DrawImage(PicSzak2_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 11), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 15)), New Size(22, 30)), New Rectangle(New Point(0, 0), New Size(22, 30)), GraphicsUnit.Pixel)
							
							If ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 0
							End If
							gr.Dispose()
							mtrx.Dispose()
							
						End If
						
					End If
					
				Next 
				
			Next 
			
			
			'Szak2_6----------
			For i = 30 To 35
				
				'敵キャラクター１－１Ｃ＿タイプＶ１！！
				For j = 0 To 19
					
					If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
						
						If ch_Teki1_1_C_V1_Val0_0_0_bonbon(i, j) = 0 Then
							
							mtrx = New System.Drawing.Drawing2D.Matrix
							
							mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j))))
							
							
							gr = Graphics.FromImage(CanvasWork)
							
							gr.Transform = mtrx
							gr.DrawImage(PicSt2_Sfs0_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 7 - 10), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 24)), New Size(14, 48)), New Rectangle(New Point(0, 0), New Size(14, 48)), GraphicsUnit.Pixel)
							gr.DrawImage(PicSt2_Sfs0_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 7 + 10), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 24)), New Size(14, 48)), New Rectangle(New Point(0, 0), New Size(14, 48)), GraphicsUnit.Pixel)
							gr.DrawImage(PicSt2_Sfs0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 7 - 10 - 1.2 * ch_Teki1_1_Rt1_2(i) - 1.6 * ch_Teki1_1_Rt1_3(i)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 19 + 32)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
							gr.DrawImage(PicSt2_Sfs0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 7 + 10 + 1.2 * ch_Teki1_1_Rt1_2(i) + 1.6 * ch_Teki1_1_Rt1_3(i)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 19 + 32)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
							
							
							If ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 0
							End If
							gr.Dispose()
							mtrx.Dispose()
							
						End If
						
					End If
					
				Next 
				
			Next 
			
			'Szak2_7----------
			For i = 36 To 56
				
				'敵キャラクター１－１Ｃ＿タイプＶ１！！
				For j = 0 To 19
					
					' Groups 36 to 56 share one loop, and one image is chosen by the range of i.
					' The ranges below do not overlap and together cover 36 to 56, so each slot
					' draws exactly one sprite.
					If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
						
						If ch_Teki1_1_C_V1_Val0_0_0_bonbon(i, j) = 0 Then
							
							mtrx = New System.Drawing.Drawing2D.Matrix
							
							mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j))))
							
							
							gr = Graphics.FromImage(CanvasWork)
							
							gr.Transform = mtrx
							
							' In each branch, the offsets are half the image width and height. For
							' example, the 10 by 38 image uses 5 and 19, so every sprite in this
							' loop is centred on x,y and rotates about its middle.
							If i >= 36 And i <= 38 Then
								
								gr.DrawImage(PicSt2_Sfs1_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 5), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 19)), New Size(10, 38)), New Rectangle(New Point(0, 0), New Size(10, 38)), GraphicsUnit.Pixel)
								
							End If
							
							If i >= 39 And i <= 42 Then
								
								gr.DrawImage(PicSt2_Sfs2_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 4), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 11)), New Size(8, 22)), New Rectangle(New Point(0, 0), New Size(8, 22)), GraphicsUnit.Pixel)
								
							End If
							
							If i >= 43 And i <= 47 Then
								
								gr.DrawImage(PicSt2_Sfs3_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 5), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 13)), New Size(10, 26)), New Rectangle(New Point(0, 0), New Size(10, 26)), GraphicsUnit.Pixel)
								
							End If
							
							If i >= 48 And i <= 52 Then
								
								gr.DrawImage(PicSt2_Sfs4_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 6), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 14)), New Size(12, 28)), New Rectangle(New Point(0, 0), New Size(12, 28)), GraphicsUnit.Pixel)
								
							End If
							
							' Groups 53 and 54 use a 32 by 36 image, group 55 a different 30 by 40
							' image, and group 56 a 10 by 26 one.
							If i = 53 Or i = 54 Then
								
								gr.DrawImage(PicSt2_Mbs0_0_Val00o.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 16), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 18)), New Size(32, 36)), New Rectangle(New Point(0, 0), New Size(32, 36)), GraphicsUnit.Pixel)
								
							End If
							
							If i = 55 Then
								
								gr.DrawImage(PicSt2_Mbs0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 15), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 20)), New Size(30, 40)), New Rectangle(New Point(0, 0), New Size(30, 40)), GraphicsUnit.Pixel)
								
							End If
							
							If i = 56 Then
								
								gr.DrawImage(PicSt2_Fbs2_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 5), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 13)), New Size(10, 26)), New Rectangle(New Point(0, 0), New Size(10, 26)), GraphicsUnit.Pixel)
								
							End If
							
							If ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 0
							End If
							gr.Dispose()
							mtrx.Dispose()
							
						End If
						
					End If
					
				Next 
				
			Next 
			
			
		End If
		
		' At stage 3, groups 0 to 47 share one loop and group 56 has its own. Slots in groups 48
		' to 55 are not drawn at this stage.
		If m_Back_No = 3 Then
			
			'Szak2_016------
			For i = 0 To 47
				
				'敵キャラクター１－１Ｃ＿タイプＶ１！！
				For j = 0 To 19
					
					If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
						
						If ch_Teki1_1_C_V1_Val0_0_0_bonbon(i, j) = 0 Then
							
							mtrx = New System.Drawing.Drawing2D.Matrix
							
							mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j))))
							
							
							gr = Graphics.FromImage(CanvasWork)
							
							gr.Transform = mtrx
							
							' The two ranges joined by Or together make the single range 0 to 19,
							' so all of those groups draw the 30 by 60 sprite centred on x,y.
							If (i >= 0 And i <= 9) Or (i >= 10 And i <= 19) Then
								
								gr.DrawImage(PicSt2_Hou0_2_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 15), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 30)), New Size(30, 60)), New Rectangle(New Point(0, 0), New Size(30, 60)), GraphicsUnit.Pixel)
								
							End If
							
							If i >= 20 And i <= 29 Then
								
								gr.DrawImage(PicSzak3_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 15)), New Size(16, 30)), New Rectangle(New Point(0, 0), New Size(16, 30)), GraphicsUnit.Pixel)
								
							End If
							
							' Groups 30 to 32 draw only the 12 by 28 body. Groups 33 to 38, in the
							' next branch, draw that same body and add two side pieces.
							If i >= 30 And i <= 32 Then
								
								gr.DrawImage(PicSt3_Sfs0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 6), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 14)), New Size(12, 28)), New Rectangle(New Point(0, 0), New Size(12, 28)), GraphicsUnit.Pixel)
								
							End If
							
							If i >= 33 And i <= 38 Then
								
								gr.DrawImage(PicSt3_Sfs0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 6), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 14)), New Size(12, 28)), New Rectangle(New Point(0, 0), New Size(12, 28)), GraphicsUnit.Pixel)
								gr.DrawImage(PicSt3_Sfs0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 8 - 16), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 17 - 22)), New Size(16, 34)), New Rectangle(New Point(0, 0), New Size(16, 34)), GraphicsUnit.Pixel)
								gr.DrawImage(PicSt3_Sfs0_2_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 8 + 16), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 17 - 22)), New Size(16, 34)), New Rectangle(New Point(0, 0), New Size(16, 34)), GraphicsUnit.Pixel)
								
								
							End If
							
							If i >= 39 And i <= 42 Then
								
								' Groups 39 to 42 draw a 16 by 52 image and groups 43 to 47 a 22
								' by 58 one, both centred on x,y.
								gr.DrawImage(PicSt3_Sfs2_1_Hou00_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 26)), New Size(16, 52)), New Rectangle(New Point(0, 0), New Size(16, 52)), GraphicsUnit.Pixel)
								
							End If
							
							If i >= 43 And i <= 47 Then
								
								gr.DrawImage(PicSt3_Sfs3_1_Hou00_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 11), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 29)), New Size(22, 58)), New Rectangle(New Point(0, 0), New Size(22, 58)), GraphicsUnit.Pixel)
								
							End If
							
							If ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 0
							End If
							gr.Dispose()
							mtrx.Dispose()
							
						End If
						
					End If
					
				Next 
				
			Next 
			
			
			'Szak3_17----------
			For i = 56 To 56
				
				'敵キャラクター１－１Ｃ＿タイプＶ１！！
				For j = 0 To 19
					
					' The loop runs from 56 to 56, so only group 56 is visited, and all twenty of
					' its instances are checked.
					If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
						
						If ch_Teki1_1_C_V1_Val0_0_0_bonbon(i, j) = 0 Then
							
							mtrx = New System.Drawing.Drawing2D.Matrix
							
							mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j))))
							
							
							gr = Graphics.FromImage(CanvasWork)
							
							gr.Transform = mtrx
							
							' Group 56 at stage 3 uses a 26 by 54 sprite centred by the offsets 13
							' and 27, and rotated by dr like the others.
							gr.DrawImage(PicSt3_Fbs0_1_Hou00_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 13), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 27)), New Size(26, 54)), New Rectangle(New Point(0, 0), New Size(26, 54)), GraphicsUnit.Pixel)
							
							If ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 0
							End If
							gr.Dispose()
							mtrx.Dispose()
							
						End If
						
					End If
					
				Next 
				
			Next 
			
		End If
		
		' Stage 4 draws only group 56, so every other group's slots are left undrawn and keep
		' their stf values.
		If m_Back_No = 4 Then
			
			'Szak4_17----------
			For i = 56 To 56
				
				'敵キャラクター１－１Ｃ＿タイプＶ１！！
				For j = 0 To 19
					
					If ch_Teki1_1_C_V1_Val0_0_0_active(i, j) = 1 Then
						
						If ch_Teki1_1_C_V1_Val0_0_0_bonbon(i, j) = 0 Then
							
							mtrx = New System.Drawing.Drawing2D.Matrix
							
							mtrx.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j))))
							
							
							gr = Graphics.FromImage(CanvasWork)
							
							gr.Transform = mtrx
							
							gr.DrawImage(PicSt4_Fbs0_0_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_V1_Val0_0_0_x(i, j) - 12), CInt(ch_Teki1_1_C_V1_Val0_0_0_y(i, j) - 19)), New Size(24, 38)), New Rectangle(New Point(0, 0), New Size(24, 38)), GraphicsUnit.Pixel)
							
							If ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V1_Val0_0_0_stf(i, j) = 0
							End If
							gr.Dispose()
							mtrx.Dispose()
							
						End If
						
					End If
					
				Next 
				
			Next 
			
		End If
		
		
		
	End Sub
	
End Class
