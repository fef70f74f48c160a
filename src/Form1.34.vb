' Moves, draws, resets and spawns enemy projectiles for this form. Each projectile lives in a slot
' (i, j) of parallel two-dimensional arrays holding position, speed, heading in radians, a tick
' counter, flags and an active marker. m_Back_No picks which groups i are steered, spawned and
' drawn. Init parks every slot off to the side with zero speed. Set advances a per-group counter
' and, through SetPtn5, calls Put to fill free slots. Move turns each active slot's heading by its
' tick counter, advances it along that heading, parks slots that leave the play area and raises
' ch_Jiki1_1_BonBon on contact. Draw paints the active, unexploded slots rotated to their heading
' onto a caller-supplied Bitmap.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form


#Region "Teki1_1_C_V2_Val0_0_0"
	''' <summary>
	''' For every active slot, turns its heading on a curve chosen by m_Back_No and group i, then
	''' moves it, parks it if it left the play area, and tests it against the player box.
	''' </summary>
	Public Sub MoveTeki1_1_C_V2_Val3_0_0()
		'==========
		'　敵を動かす
		'==========
		Dim i As Integer
		Dim j As Integer

		' The loop bounds are fixed at 65 groups by 40 slots, so the arrays must hold at least
		' these indexes.
		For i = 0 To 64
			For j = 0 To 39
				'---------------
				'　使用されている時
				'---------------
				If ch_Teki1_1_C_V2_Val3_0_0_active(i, j) = 1 Then
					If m_Back_No = 2 Then
						' Only groups 48 to 52 are steered on background 2. Other active slots
						' keep their heading and fly straight.
						If (i >= 48) And (i <= 52) Then
							' drt is incremented before the range tests, so a slot whose counter
							' is 0 runs the "= 1" branch on its first steered tick.
							ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) += 1
							'1-----
							If (j >= 0) And (j <= 19) Then
								If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 1 Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = 1.5707963267948966
								End If
								If (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 2) And (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 13) Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += 0.06981317007977318
								End If
								If (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 14) And (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300) Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= 0.031415926535897934
								End If
								If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
								End If
							End If
							'2-----
							If (j >= 20) And (j <= 39) Then
								If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 1 Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = 1.5707963267948966
								End If
								If (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 2) And (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 13) Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= 0.06981317007977318
								End If
								If (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 14) And (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300) Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += 0.031415926535897934
								End If
								If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
								End If
							End If
						End If
					End If

					' Background 3 uses the same two mirrored curves, but only for group 56.
					If m_Back_No = 3 Then
						If (i = 56) Then
							ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) += 1
							'1-----
							If (j >= 0) And (j <= 19) Then
								If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 1 Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = 1.5707963267948966
								End If
								If (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 2) And (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 13) Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += 0.06981317007977318
								End If
								If (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 14) And (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300) Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= 0.031415926535897934
								End If
								If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
								End If
							End If
							'2-----
							If (j >= 20) And (j <= 39) Then
								If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 1 Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = 1.5707963267948966
								End If
								If (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 2) And (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 13) Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= 0.06981317007977318
								End If
								If (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 14) And (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300) Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += 0.031415926535897934
								End If
								If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
								End If
							End If
						End If
					End If

					' On background 4, slots 0-19 start at 100° and lose 0.8° every tick from 2 to
					' 300 (299 ticks, ending near -139.2°). Slots 20-39 start at 80° and gain 0.8°
					' per tick.
					If m_Back_No = 4 Then
						If (i = 56) Then
							ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) += 1
							'1-----
							If (j >= 0) And (j <= 19) Then
								If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 1 Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = 1.7453292519943295
								End If
								If (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 2) And (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 13) Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= 0.013962634015954637
								End If
								If (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 14) And (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300) Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) -= 0.013962634015954637
								End If
								If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
								End If
							End If
							'2-----
							If (j >= 20) And (j <= 39) Then
								If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 1 Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) = 1.3962634015954636
								End If
								If (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 2) And (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 13) Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += 0.013962634015954637
								End If
								If (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 14) And (ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) <= 300) Then
									ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) += 0.013962634015954637
								End If
								If ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V2_Val3_0_0_drt(i, j) = 0
								End If
							End If
						End If

					End If

					' dx scales the cosine and dy the sine, so a 90° heading gives cos 0 and sin
					' 1. At that heading only y grows, by dy per tick, which moves the slot down
					' the bitmap.
					ch_Teki1_1_C_V2_Val3_0_0_x(i, j) += ch_Teki1_1_C_V2_Val3_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_C_V2_Val3_0_0_dr(i, j))
					ch_Teki1_1_C_V2_Val3_0_0_y(i, j) += ch_Teki1_1_C_V2_Val3_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_C_V2_Val3_0_0_dr(i, j))

					'------------------------
					' 画面外に行った時何もしない
					'------------------------
					If (ch_Teki1_1_C_V2_Val3_0_0_x(i, j) <= -130 + WG) Or (ch_Teki1_1_C_V2_Val3_0_0_x(i, j) >= B270 + WG + 130) Or (ch_Teki1_1_C_V2_Val3_0_0_y(i, j) <= -60) Or (ch_Teki1_1_C_V2_Val3_0_0_y(i, j) >= B480 + 60) Then
						' A parked slot returns to the same place and zero speed that Init gives
						' it. active is cleared last, so the slot is only free once it is fully
						' reset.
						ch_Teki1_1_C_V2_Val3_0_0_x(i, j) = B270 + 2550
						ch_Teki1_1_C_V2_Val3_0_0_y(i, j) = (B480 - 10) / 2
						ch_Teki1_1_C_V2_Val3_0_0_dx(i, j) = 0
						ch_Teki1_1_C_V2_Val3_0_0_dy(i, j) = 0
						'--- 最後
						ch_Teki1_1_C_V2_Val3_0_0_active(i, j) = 0
					End If
					'------------------------
					' 自機に当たっているかどうか
					'------------------------
					If ch_Teki1_1_C_V2_Val3_0_0_x(i, j) > 0 Then
						' The test goes on when either the player is active or no hit is pending.
						' The box test then only sets the flag and never clears it.
						If (ch_Jiki1_1_Active = 1) Or (ch_Jiki1_1_BonBon = 0) Then
							' The hit box is fixed relative to the player's corner. With Px = 100
							' and Py = 200, a projectile at x 120-150 and y 230-270 sets BonBon.
							If (ch_Teki1_1_C_V2_Val3_0_0_x(i, j) >= ch_Jiki1_1_Px + 20) And (ch_Teki1_1_C_V2_Val3_0_0_x(i, j) <= ch_Jiki1_1_Px + 50) Then
								If (ch_Teki1_1_C_V2_Val3_0_0_y(i, j) >= ch_Jiki1_1_Py + 30) And (ch_Teki1_1_C_V2_Val3_0_0_y(i, j) <= ch_Jiki1_1_Py + 70) Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If

			Next
		Next

	End Sub

	''' <summary>
	''' Paints each active slot whose bonbon is 0, only for the groups tied to the current
	''' background, each rotated about its own position.
	''' </summary>
	Public Sub DrawTeki1_1_C_V2_Val3_0_0(ByVal CanvasWork As Bitmap)
		'==========
		'　敵を描く
		'==========
		'パターン 、CanvasWork作成用

		Dim i As Integer
		Dim j As Integer

		'---------------------------------------------------
		' 上下


		If m_Back_No = 2 Then
			For i = 48 To 52
				For j = 0 To 39
					'---------------
					'　使用されている時
					'---------------
					If ch_Teki1_1_C_V2_Val3_0_0_active(i, j) = 1 Then
						If ch_Teki1_1_C_V2_Val3_0_0_bonbon(i, j) = 0 Then
							Dim g_work As Graphics
							Dim RationMatrix As New System.Drawing.Drawing2D.Matrix

							' The heading is turned from radians into whole degrees by CInt, minus
							' 90. A 90° heading therefore draws the image as stored, and 138°
							' rotates it by 48°.
							RationMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) * 180 / System.Math.PI), New Point(ch_Teki1_1_C_V2_Val3_0_0_x(i, j), ch_Teki1_1_C_V2_Val3_0_0_y(i, j)))
							' A new Graphics is made for each sprite so that the rotation applies
							' only to this draw. It and the Matrix are disposed right after use.
							g_work = Graphics.FromImage(CanvasWork)
							g_work.Transform = RationMatrix

							If (i >= 48) And (i <= 52) Then
								' \ binds tighter than -, so the corner is x - 24, y - 34. That
								' centres the 48×68 image on the rotation point.
								g_work.DrawImage(PicSt2_Sfs4_3_Val02.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val3_0_0_x(i, j) - 48 \ 2, ch_Teki1_1_C_V2_Val3_0_0_y(i, j) - 68 \ 2), New Size(48, 68)), New Rectangle(New Point((0), 0), New Size(48, 68)), GraphicsUnit.Pixel)
							End If

							g_work.Dispose()
							RationMatrix.Dispose()

							' An stf value of 10 is set back to 0 after the draw.
							If ch_Teki1_1_C_V2_Val3_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V2_Val3_0_0_stf(i, j) = 0
							End If
						End If
					End If
				Next
			Next
		End If

		' On background 3, only group 56 is drawn, with a 20×42 image centred the same way.
		If m_Back_No = 3 Then
			For i = 56 To 56
				For j = 0 To 39
					'---------------
					'　使用されている時
					'---------------
					If ch_Teki1_1_C_V2_Val3_0_0_active(i, j) = 1 Then
						If ch_Teki1_1_C_V2_Val3_0_0_bonbon(i, j) = 0 Then
							Dim g_work As Graphics
							Dim RationMatrix As New System.Drawing.Drawing2D.Matrix

							RationMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) * 180 / System.Math.PI), New Point(ch_Teki1_1_C_V2_Val3_0_0_x(i, j), ch_Teki1_1_C_V2_Val3_0_0_y(i, j)))
							g_work = Graphics.FromImage(CanvasWork)
							g_work.Transform = RationMatrix

							g_work.DrawImage(PicSt3_Fbs0_8_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val3_0_0_x(i, j) - 20 \ 2, ch_Teki1_1_C_V2_Val3_0_0_y(i, j) - 42 \ 2), New Size(20, 42)), New Rectangle(New Point((0), 0), New Size(20, 42)), GraphicsUnit.Pixel)
							g_work.Dispose()
							RationMatrix.Dispose()

							If ch_Teki1_1_C_V2_Val3_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V2_Val3_0_0_stf(i, j) = 0
							End If
						End If
					End If
				Next
			Next
		End If

		' On background 4, only group 56 is drawn, with a 16×50 image.
		If m_Back_No = 4 Then
			For i = 56 To 56
				For j = 0 To 39
					'---------------
					'　使用されている時
					'---------------
					If ch_Teki1_1_C_V2_Val3_0_0_active(i, j) = 1 Then
						If ch_Teki1_1_C_V2_Val3_0_0_bonbon(i, j) = 0 Then
							Dim g_work As Graphics
							Dim RationMatrix As New System.Drawing.Drawing2D.Matrix

							RationMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val3_0_0_dr(i, j) * 180 / System.Math.PI), New Point(ch_Teki1_1_C_V2_Val3_0_0_x(i, j), ch_Teki1_1_C_V2_Val3_0_0_y(i, j)))
							g_work = Graphics.FromImage(CanvasWork)
							g_work.Transform = RationMatrix

							g_work.DrawImage(PicSt4_Fbs0_13_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val3_0_0_x(i, j) - 16 \ 2, ch_Teki1_1_C_V2_Val3_0_0_y(i, j) - 50 \ 2), New Size(16, 50)), New Rectangle(New Point((0), 0), New Size(16, 50)), GraphicsUnit.Pixel)
							g_work.Dispose()
							RationMatrix.Dispose()

							If ch_Teki1_1_C_V2_Val3_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V2_Val3_0_0_stf(i, j) = 0
							End If
						End If
					End If
				Next
			Next
		End If

	End Sub
#End Region

#Region "Teki1_1_C_V3_Val0_0_0"
	''' <summary>
	''' Parks every slot from 0 to the inclusive bound ch_Teki1_1_C_V3_Val0_0_0_MAX, clears all of
	''' its state and flags, and zeroes each group's spawn counter.
	''' </summary>
	Public Sub InitTeki1_1_C_V3_Val0_0_0()
		'==========
		'　初期化
		'==========
		Dim i, j As Integer

		For i = 0 To 64
			For j = 0 To ch_Teki1_1_C_V3_Val0_0_0_MAX
				ch_Teki1_1_C_V3_Val0_0_0_x(i, j) = B270 + 2550
				ch_Teki1_1_C_V3_Val0_0_0_y(i, j) = (B480 - 10) / 2
				ch_Teki1_1_C_V3_Val0_0_0_dx(i, j) = 0
				ch_Teki1_1_C_V3_Val0_0_0_dy(i, j) = 0
				ch_Teki1_1_C_V3_Val0_0_0_dr(i, j) = 0
				ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) = 0
				ch_Teki1_1_C_V3_Val0_0_0_acnt(i, j) = 0
				ch_Teki1_1_C_V3_Val0_0_0_stf(i, j) = 0
				ch_Teki1_1_C_V3_Val0_0_0_bonbon(i, j) = 0			'0:爆発していない
				ch_Teki1_1_C_V3_Val0_0_0_bonbon_cnt(i, j) = 0
				ch_Teki1_1_C_V3_Val0_0_0_active(i, j) = 0
			Next
			ch_Teki1_1_C_V3_Val0_0_0_cnt(i) = 0
		Next
	End Sub

	''' <summary>
	''' Fills slot (Kazu0, Kazu1) only if it is inactive, so a duplicate call on a live slot does
	''' nothing. The indexes are used in the active test before any range check, so they must lie
	''' within the arrays.
	''' </summary>
	Public Sub PutTeki1_1_C_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		'==========================
		'　敵を設定する Kazu0, Kazu1 :可変なので増やしてください
		'==========================
		If ch_Teki1_1_C_V3_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			'------------------------
			'　x、y軸変更/ x、y軸速度設定
			'------------------------
			If m_Back_No = 1 Then
				' Only background 1 with groups 48-50 gives a spawn position, speed and heading.
				' On any other background these keep whatever the slot last held.
				If (Kazu0 >= 48) And (Kazu0 <= 50) Then
					If (Kazu1 >= 0) And (Kazu1 <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
						' The slot spawns 15 to the right of and 46 above that group's
						' ch_Teki1_1_Px/Py entry.
						ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 7 + 2 * 4
						ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 41
					End If
					If (Kazu1 >= 0) And (Kazu1 <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
						ch_Teki1_1_C_V3_Val0_0_0_dx(Kazu0, Kazu1) = 10
						ch_Teki1_1_C_V3_Val0_0_0_dy(Kazu0, Kazu1) = 10
					End If
					' The heading depends on which third the slot index falls in: 270° for 0-19,
					' 262° for 20-39, and 278° for 40 up to the bound. This gives a straight
					' column with a flank 8° to each side.
					If (Kazu1 >= 0) And (Kazu1 <= 19) Then
						ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
					End If
					If (Kazu1 >= 20) And (Kazu1 <= 39) Then
						ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = 4.572762640225144
					End If
					If (Kazu1 >= 40) And (Kazu1 <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
						ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = 4.852015320544236
					End If

				End If
			End If
			'------------------------
			'　それ以外はそのまま
			'------------------------
			ch_Teki1_1_C_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
			' The tick counter, stf and explosion state are reset on every spawn, whatever the
			' background.
			ch_Teki1_1_C_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_C_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0			'0:爆発していない
			ch_Teki1_1_C_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			' active is set last, after every field is ready for Move and Draw.
			ch_Teki1_1_C_V3_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub

	''' <summary>
	''' Spawns one slot in each third when the group counter equals 5 × i. For example, a counter of
	''' 35 with i = 7 fills slots 7, 27 and 47. The array bound must reach 40 + i.
	''' </summary>
	Public Sub SetPtn5Teki1_1_C_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		'==========
		'　５個ずつ増える
		'==========
		If ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) = (5 * i) Then
			PutTeki1_1_C_V3_Val0_0_0(Kazu0, i)

			PutTeki1_1_C_V3_Val0_0_0(Kazu0, 20 + i)

			PutTeki1_1_C_V3_Val0_0_0(Kazu0, 40 + i)

		End If
	End Sub


	''' <summary>
	''' Advances group Kazu0's counter by one each call and, on background 1 for groups 48-50,
	''' spawns the trios whose step matches.
	''' </summary>
	Public Sub SetTeki1_1_C_V3_Val0_0_0(ByVal Kazu0 As Integer)
		'==========
		'　敵を設置
		'==========
		'------------ カウンタ加算
		ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) += 1

		If m_Back_No = 1 Then
			If (Kazu0 >= 48) And (Kazu0 <= 50) Then
				Dim i As Integer
				' Each i from 0 to 19 matches one counter value, a multiple of 5 from 0 to 95, so
				' no two steps fire on the same call.
				For i = 0 To 19
					SetPtn5Teki1_1_C_V3_Val0_0_0(Kazu0, i)
				Next

				' The test runs after the spawn loop, so step 19 (counter 95) still fires before
				' the counter wraps to 0. This makes the cycle repeat every 95 calls.
				If ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) >= 95 Then
					'--------- 最後
					ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) = 0

				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Same cycle as the V2 mover (steer, move, park, hit test), but only background 1 with groups
	''' 48-50 is steered, over the wider slot range up to the bound.
	''' </summary>
	Public Sub MoveTeki1_1_C_V3_Val0_0_0()
		'==========
		'　敵を動かす
		'==========
		Dim i As Integer
		Dim j As Integer

		For i = 0 To 64
			For j = 0 To ch_Teki1_1_C_V3_Val0_0_0_MAX
				'---------------
				'　使用されている時
				'---------------
				If ch_Teki1_1_C_V3_Val0_0_0_active(i, j) = 1 Then
					If m_Back_No = 1 Then
						If (i >= 48) And (i <= 50) Then
							ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) += 1
							' Both tick ranges assign 270°, so slots 0-19 keep a fixed heading.
							If (j >= 0) And (j <= 19) Then
								If (ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) >= 1) And (ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) <= 4) Then
									ch_Teki1_1_C_V3_Val0_0_0_dr(i, j) = 4.71238898038469
								End If
								If (ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) >= 5) And (ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) <= 300) Then
									ch_Teki1_1_C_V3_Val0_0_0_dr(i, j) = 4.71238898038469
								End If
								If ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) = 0
								End If
							End If
							' Slots 20-39 hold 262° for ticks 1-4, then lose 0.2° per tick. After
							' 296 ticks they reach about 202.8°, bending further to the left.
							If (j >= 20) And (j <= 39) Then
								If (ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) >= 1) And (ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) <= 4) Then
									ch_Teki1_1_C_V3_Val0_0_0_dr(i, j) = 4.572762640225144
								End If
								If (ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) >= 5) And (ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) <= 300) Then
									ch_Teki1_1_C_V3_Val0_0_0_dr(i, j) -= 0.003490658503988659
								End If
								If ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) = 0
								End If
							End If
							' The upper third mirrors slots 20-39. It holds 278° and then gains
							' 0.2° per tick, bending to the right.
							If (j >= 40) And (j <= ch_Teki1_1_C_V3_Val0_0_0_MAX) Then
								If (ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) >= 1) And (ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) <= 4) Then
									ch_Teki1_1_C_V3_Val0_0_0_dr(i, j) = 4.852015320544236
								End If
								If (ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) >= 5) And (ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) <= 300) Then
									ch_Teki1_1_C_V3_Val0_0_0_dr(i, j) += 0.003490658503988659
								End If
								If ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) >= 301 Then
									ch_Teki1_1_C_V3_Val0_0_0_drt(i, j) = 0
								End If
							End If
						End If
					End If

					' At 270° the sine is -1 and the cosine about 0, so a spawn speed of 10 moves
					' the slot 10 up per tick with almost no sideways drift.
					ch_Teki1_1_C_V3_Val0_0_0_x(i, j) += ch_Teki1_1_C_V3_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_C_V3_Val0_0_0_dr(i, j))
					ch_Teki1_1_C_V3_Val0_0_0_y(i, j) += ch_Teki1_1_C_V3_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_C_V3_Val0_0_0_dr(i, j))

					'------------------------
					' 画面外に行った時何もしない
					'------------------------
					If (ch_Teki1_1_C_V3_Val0_0_0_x(i, j) <= -130 + WG) Or (ch_Teki1_1_C_V3_Val0_0_0_x(i, j) >= B270 + WG + 130) Or (ch_Teki1_1_C_V3_Val0_0_0_y(i, j) <= -60) Or (ch_Teki1_1_C_V3_Val0_0_0_y(i, j) >= B480 + 60) Then
						' The slot is parked and freed exactly as in the V2 mover.
						ch_Teki1_1_C_V3_Val0_0_0_x(i, j) = B270 + 2550
						ch_Teki1_1_C_V3_Val0_0_0_y(i, j) = (B480 - 10) / 2
						ch_Teki1_1_C_V3_Val0_0_0_dx(i, j) = 0
						ch_Teki1_1_C_V3_Val0_0_0_dy(i, j) = 0
						'--------- 最後
						ch_Teki1_1_C_V3_Val0_0_0_active(i, j) = 0
					End If
					'------------------------
					' 自機に当たっているかどうか
					'------------------------
					If ch_Teki1_1_C_V3_Val0_0_0_x(i, j) > 0 Then
						' This is the same player hit test and box as in the V2 mover.
						If (ch_Jiki1_1_Active = 1) Or (ch_Jiki1_1_BonBon = 0) Then
							If (ch_Teki1_1_C_V3_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20) And (ch_Teki1_1_C_V3_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50) Then
								If (ch_Teki1_1_C_V3_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30) And (ch_Teki1_1_C_V3_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70) Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If

			Next
		Next

	End Sub

	''' <summary>
	''' On background 1 only, paints groups 48-50 as 8×36 images rotated about each slot's position.
	''' </summary>
	Public Sub DrawTeki1_1_C_V3_Val0_0_0(ByVal CanvasWork As Bitmap)
		'==========
		'　敵を描く
		'==========
		'パターン 、CanvasWork作成用

		Dim i As Integer
		Dim j As Integer

		If m_Back_No = 1 Then
			For i = 48 To 50
				For j = 0 To ch_Teki1_1_C_V3_Val0_0_0_MAX
					'---------------
					'　使用されている時
					'---------------
					If ch_Teki1_1_C_V3_Val0_0_0_active(i, j) = 1 Then
						If ch_Teki1_1_C_V3_Val0_0_0_bonbon(i, j) = 0 Then
							Dim g_work As Graphics
							Dim RationMatrix As New System.Drawing.Drawing2D.Matrix

							' The straight-up heading of 270° gives -90 + 270 = 180, so the image
							' is drawn turned half a turn.
							RationMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_V3_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New Point(ch_Teki1_1_C_V3_Val0_0_0_x(i, j), ch_Teki1_1_C_V3_Val0_0_0_y(i, j)))
							g_work = Graphics.FromImage(CanvasWork)
							g_work.Transform = RationMatrix

							' The corner is x - 4, y - 18, which centres the 8×36 image on the
							' rotation point.
							g_work.DrawImage(PicSt1_Tfs5_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V3_Val0_0_0_x(i, j) - 8 \ 2, ch_Teki1_1_C_V3_Val0_0_0_y(i, j) - 36 \ 2), New Size(8, 36)), New Rectangle(New Point((0), 0), New Size(8, 36)), GraphicsUnit.Pixel)
							g_work.Dispose()
							RationMatrix.Dispose()

							If ch_Teki1_1_C_V3_Val0_0_0_stf(i, j) = 10 Then
								ch_Teki1_1_C_V3_Val0_0_0_stf(i, j) = 0
							End If
						End If
					End If
				Next
			Next
		End If
	End Sub
#End Region

#Region "Teki1_1_C_V5_Val0_0_0"
	''' <summary>
	''' Parks every V5 slot up to its inclusive bound, clears all its state, and zeroes each of the
	''' 65 group counters.
	''' </summary>
	Public Sub InitTeki1_1_C_V5_Val0_0_0()
		'==========
		'　初期化
		'==========
		Dim i, j As Integer

		For i = 0 To 64
			For j = 0 To ch_Teki1_1_C_V5_Val0_0_0_MAX
				ch_Teki1_1_C_V5_Val0_0_0_x(i, j) = B270 + 2550
				ch_Teki1_1_C_V5_Val0_0_0_y(i, j) = (B480 - 10) / 2
				ch_Teki1_1_C_V5_Val0_0_0_dx(i, j) = 0
				ch_Teki1_1_C_V5_Val0_0_0_dy(i, j) = 0
				ch_Teki1_1_C_V5_Val0_0_0_dr(i, j) = 0
				ch_Teki1_1_C_V5_Val0_0_0_drt(i, j) = 0
				ch_Teki1_1_C_V5_Val0_0_0_acnt(i, j) = 0
				ch_Teki1_1_C_V5_Val0_0_0_stf(i, j) = 0
				ch_Teki1_1_C_V5_Val0_0_0_bonbon(i, j) = 0			'0:爆発していない
				ch_Teki1_1_C_V5_Val0_0_0_bonbon_cnt(i, j) = 0
				ch_Teki1_1_C_V5_Val0_0_0_active(i, j) = 0
			Next
			ch_Teki1_1_C_V5_Val0_0_0_cnt(i) = 0
		Next
	End Sub
#End Region
End Class
