' Draws every active player shot for one frame onto a bitmap and resolves its hits on enemies. For
' each active shot slot, the player type in m_Jiki_No and the shot kind in ch_Jiki1_1_Shot1_1_No
' pick the sprite set. Sprites are drawn through a Graphics rotated to the shot's direction. A
' pending muzzle flash is drawn unrotated through the shared gCanvas and then cleared. The same
' slot is then tested against 65 enemy slots marked in ch_Jiki1_1_Shot1_1_Stb; on overlap, hit
' sprites are drawn and the shot is switched off. Nothing is moved here: the method reads
' positions and flags and only clears the Active, Stf and Stb flags.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CanvasWork is drawn on in place, so shots are layered over whatever the caller has already
    ''' drawn on it this frame. Two kinds of Graphics target it. gCanvas has no transform and
    ''' carries the flashes. A fresh rotated Graphics is made for each shot, so one shot's rotation
    ''' never carries over to the next.
    ''' </summary>
    Sub DisplayJiki1_1Shot1_1(CanvasWork As Bitmap)
        ' gCanvas is released by the Using when the method ends. The per-shot Graphics objects are
        ' not covered by it and are disposed inside each branch.
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)
        Dim i As Integer
        ' The loop bound is inclusive, so ch_Jiki1_1_Shot1_1_MAX is itself a valid slot index.
        ' Every per-shot array read below must be sized to at least MAX + 1.
        For i = 0 To ch_Jiki1_1_Shot1_1_MAX
            ' A slot is handled only when its flag is exactly 1. Any other value skips both the
            ' drawing and the hit test for that slot.
            If ch_Jiki1_1_Shot1_1_Active(i) = 1 Then
                ' The three player-type blocks are separate If statements. Exactly one runs for
                ' m_Jiki_No 1, 2 or 3. For any other value, no sprite or flash is drawn, but the
                ' hit test below still runs.
                If m_Jiki_No = 1 Then
                    'PicJ1_Shot
                    Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                    ' RotateAt takes degrees, so the direction in radians is converted with 180/π,
                    ' and 90 is added before rotating. Dr = -π/2 gives 0 degrees, so the sprite is
                    ' drawn as stored. Dr = 0 gives 90 degrees, turning it clockwise on screen.
                    ' The pivot is a Point, so the shot position is used as whole pixels.
                    matrix1.RotateAt(90 + ch_Jiki1_1_Shot1_1_Dr(i) * 180 / Math.PI, New Point(ch_Jiki1_1_Shot1_1_Px(i), ch_Jiki1_1_Shot1_1_Py(i)))
                    ' This Graphics carries the shot transform. The muzzle flashes below draw
                    ' through gCanvas, without it.
                    Dim g As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                    ' Setting Transform applies the rotation to every later DrawImage on g. The
                    ' sprite rectangles below can therefore be given unrotated, centred on the
                    ' shot point.
                    g.Transform = matrix1

                    ' The shot kinds pair up: 1 and 6 share sprites, as do 2 and 7, and 3 and 8,
                    ' while 4 and 5 stand alone. Kinds outside 1–8 match no branch, so nothing is
                    ' drawn for them. In that case the Stf flag of the slot is also left set,
                    ' because it is cleared only inside a matching branch.
                    If ch_Jiki1_1_Shot1_1_No = 1 Or ch_Jiki1_1_Shot1_1_No = 6 Then
                        ' Slots from 0 up to ch_Teki1_1_C_V3_Val0_0_0_MAX get the wide 20×32
                        ' sprite. Slots from 60 to MAX get the narrow 8×32 one. A slot that falls
                        ' in both ranges gets both sprites, drawn over each other.
                        If i >= 0 And i <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                            ' The / operator gives a floating result, so the sprite is centred on
                            ' the shot. With Px = 100 and Py = 200, the 20×32 rectangle starts at
                            ' (90, 184).
                            g.DrawImage(PicJ1_Shot00.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 20 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 32 / 2), 20, 32)
                        End If
                        If i >= 60 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ1_Shot01.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 8 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 32 / 2), 8, 32)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            ' The \ operator binds tighter than -, so the flash sits at
                            ' (ch_Jiki1_1_Px − 7, ch_Jiki1_1_Py − 32), at 64×40. It is anchored to
                            ' the player, not to the shot, and drawn without the shot's rotation.
                            gCanvas.DrawImage(PicJ1_Shot00_Stf00.Image, ch_Jiki1_1_Px - 14 \ 2, ch_Jiki1_1_Py - 64 \ 2, 64, 8 * 5)
                            ' Clearing the flag makes the flash show for one frame only. It
                            ' reappears only when the flag is set to 1 again.
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 2 Or ch_Jiki1_1_Shot1_1_No = 7 Then
                        If i >= 0 And i <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                            g.DrawImage(PicJ1_Shot1_0.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 20 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 32 / 2), 20, 32)
                        End If
                        If i >= 60 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ1_Shot1_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 8 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 32 / 2), 8, 32)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            gCanvas.DrawImage(PicJ1_Shot1_0_Stf00.Image, ch_Jiki1_1_Px - 14 \ 2, ch_Jiki1_1_Py - 64 \ 2, 64, 8 * 5)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 3 Or ch_Jiki1_1_Shot1_1_No = 8 Then
                        If i >= 0 And i <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                            g.DrawImage(PicJ1_Shot2_0.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 20 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 32 / 2), 20, 32)
                        End If
                        If i >= 60 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ1_Shot2_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 8 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 32 / 2), 8, 32)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            gCanvas.DrawImage(PicJ1_Shot2_0_Stf00.Image, ch_Jiki1_1_Px - 14 \ 2, ch_Jiki1_1_Py - 64 \ 2, 64, 8 * 5)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    ' Kinds 4 and 5 repeat the same layout as the paired kinds above, with their
                    ' own sprite images.
                    If ch_Jiki1_1_Shot1_1_No = 4 Then
                        If i >= 0 And i <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                            g.DrawImage(PicJ1_Shot3_0.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 20 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 32 / 2), 20, 32)
                        End If
                        If i >= 60 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ1_Shot3_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 8 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 32 / 2), 8, 32)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            gCanvas.DrawImage(PicJ1_Shot3_0_Stf00.Image, ch_Jiki1_1_Px - 14 \ 2, ch_Jiki1_1_Py - 64 \ 2, 64, 8 * 5)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 5 Then
                        If i >= 0 And i <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                            g.DrawImage(PicJ1_Shot4_0.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 20 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 32 / 2), 20, 32)
                        End If
                        If i >= 60 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ1_Shot4_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 8 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 32 / 2), 8, 32)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            gCanvas.DrawImage(PicJ1_Shot4_0_Stf00.Image, ch_Jiki1_1_Px - 14 \ 2, ch_Jiki1_1_Py - 64 \ 2, 64, 8 * 5)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    ' Each rotated Graphics and its Matrix are disposed at the end of the branch
                    ' that made them, so each shot gets a fresh pair.
                    g.Dispose()
                    matrix1.Dispose()
                End If

                ' This player type uses taller 12×48 sprites. Its flash is split among the player
                ' and two option positions, read from ch_Jiki1_1_Op1_1_Px and ch_Jiki1_1_Op1_1_Py
                ' at indexes 0 and 1.
                If m_Jiki_No = 2 Then
                    'PicJ2_Shot
                    Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                    ' The rotation is the same as for the first player type: 90 degrees plus the
                    ' direction converted to degrees, pivoting on the shot's whole-pixel position.
                    matrix1.RotateAt(90 + ch_Jiki1_1_Shot1_1_Dr(i) * 180 / Math.PI, New Point(ch_Jiki1_1_Shot1_1_Px(i), ch_Jiki1_1_Shot1_1_Py(i)))
                    Dim g As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                    g.Transform = matrix1

                    If ch_Jiki1_1_Shot1_1_No = 1 Or ch_Jiki1_1_Shot1_1_No = 6 Then
                        If i >= 0 And i <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                            ' For low slots, two sprites are drawn side by side. With Px = 100,
                            ' their left edges fall at 88 and 100, so together they span 88–112,
                            ' centred on the shot.
                            g.DrawImage(PicJ2_Shot01.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2 - 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                            g.DrawImage(PicJ2_Shot01.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2 + 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                        End If
                        ' Slots from 60 to MAX draw one sprite centred on the shot. A slot that is
                        ' also in the low range gets this third sprite over the pair.
                        If i >= 60 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ2_Shot01.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            ' Since \ binds before -, option 0's flash starts at (Op Px(0) − 22,
                            ' Op Py(0) − 48) and option 1's at (Op Px(1) − 12, Op Py(1) − 48).
                            ' Both are 34×40.
                            gCanvas.DrawImage(PicJ2_Op0_Shot00_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 44 \ 2, ch_Jiki1_1_Op1_1_Py(0) - 48, 17 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ2_Op0_Shot00_Stf01.Image, ch_Jiki1_1_Op1_1_Px(1) - 24 \ 2, ch_Jiki1_1_Op1_1_Py(1) - 48, 17 * 2, 8 * 5)
                            ' The player's flash is 76×56 at (ch_Jiki1_1_Px − 13, ch_Jiki1_1_Py −
                            ' 40). It is drawn after the option flashes, so it lies on top of them
                            ' where they overlap.
                            gCanvas.DrawImage(PicJ2_Shot00_Stf00.Image, ch_Jiki1_1_Px - 26 \ 2, ch_Jiki1_1_Py - 40, 76, 14 * 4)
                            ' Clearing the flag makes all three flashes show for a single frame.
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    ' This branch and the ones after it keep the same offsets as kinds 1 and 6 and
                    ' change only the images used.
                    If ch_Jiki1_1_Shot1_1_No = 2 Or ch_Jiki1_1_Shot1_1_No = 7 Then
                        If i >= 0 And i <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                            g.DrawImage(PicJ2_Shot1_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2 - 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                            g.DrawImage(PicJ2_Shot1_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2 + 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                        End If
                        If i >= 60 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ2_Shot1_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            gCanvas.DrawImage(PicJ2_Op0_Shot1_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 44 \ 2, ch_Jiki1_1_Op1_1_Py(0) - 48, 17 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ2_Op0_Shot1_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 24 \ 2, ch_Jiki1_1_Op1_1_Py(1) - 48, 17 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ2_Shot1_0_Stf00.Image, ch_Jiki1_1_Px - 26 \ 2, ch_Jiki1_1_Py - 40, 76, 14 * 4)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 3 Or ch_Jiki1_1_Shot1_1_No = 8 Then
                        If i >= 0 And i <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                            g.DrawImage(PicJ2_Shot2_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2 - 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                            g.DrawImage(PicJ2_Shot2_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2 + 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                        End If
                        If i >= 60 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ2_Shot2_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            gCanvas.DrawImage(PicJ2_Op0_Shot2_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 44 \ 2, ch_Jiki1_1_Op1_1_Py(0) - 48, 17 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ2_Op0_Shot2_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 24 \ 2, ch_Jiki1_1_Op1_1_Py(1) - 48, 17 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ2_Shot2_0_Stf00.Image, ch_Jiki1_1_Px - 26 \ 2, ch_Jiki1_1_Py - 40, 76, 14 * 4)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 4 Then
                        If i >= 0 And i <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                            g.DrawImage(PicJ2_Shot3_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2 - 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                            g.DrawImage(PicJ2_Shot3_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2 + 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                        End If
                        If i >= 60 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ2_Shot3_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            gCanvas.DrawImage(PicJ2_Op0_Shot3_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 44 \ 2, ch_Jiki1_1_Op1_1_Py(0) - 48, 17 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ2_Op0_Shot3_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 24 \ 2, ch_Jiki1_1_Op1_1_Py(1) - 48, 17 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ2_Shot3_0_Stf00.Image, ch_Jiki1_1_Px - 26 \ 2, ch_Jiki1_1_Py - 40, 76, 14 * 4)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 5 Then
                        If i >= 0 And i <= ch_Teki1_1_C_V3_Val0_0_0_MAX Then
                            g.DrawImage(PicJ2_Shot4_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2 - 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                            g.DrawImage(PicJ2_Shot4_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2 + 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                        End If
                        If i >= 60 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ2_Shot4_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 12 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 48 / 2), 12, 48)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            gCanvas.DrawImage(PicJ2_Op0_Shot4_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 44 \ 2, ch_Jiki1_1_Op1_1_Py(0) - 48, 17 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ2_Op0_Shot4_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 24 \ 2, ch_Jiki1_1_Op1_1_Py(1) - 48, 17 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ2_Shot4_0_Stf00.Image, ch_Jiki1_1_Px - 26 \ 2, ch_Jiki1_1_Py - 40, 76, 14 * 4)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    g.Dispose()
                    matrix1.Dispose()
                End If

                ' This player type uses three slot ranges. Its flash covers four option positions,
                ' indexes 0 to 3, plus the player.
                If m_Jiki_No = 3 Then
                    'PicJ3_Shot
                    Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                    matrix1.RotateAt(90 + ch_Jiki1_1_Shot1_1_Dr(i) * 180 / Math.PI, New Point(ch_Jiki1_1_Shot1_1_Px(i), ch_Jiki1_1_Shot1_1_Py(i)))
                    Dim g As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                    g.Transform = matrix1

                    If ch_Jiki1_1_Shot1_1_No = 1 Or ch_Jiki1_1_Shot1_1_No = 6 Then
                        ' 18 + 1 is 19, so slots 0–19 get the large 36×46 sprite. The next range
                        ' starts at 20, so these two do not overlap.
                        If i >= 0 And i <= 18 + 1 Then
                            g.DrawImage(PicJ3_Shot00.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 36 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 46 / 2), 36, 46)
                        End If
                        ' Slots from 20 up to ch_Teki1_1_C_V5_Val0_0_0_MAX get the 18×40 sprite.
                        ' It is centred the same way, so with Px = 100 its left edge is at 91.
                        If i >= 20 And i <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                            g.DrawImage(PicJ3_Shot01.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 18 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 40 / 2), 18, 40)
                        End If
                        ' Slots from 100 to MAX draw the same image in the same place as the
                        ' previous range. A slot that falls in both ranges gets it drawn twice.
                        If i >= 100 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ3_Shot01.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 18 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 40 / 2), 18, 40)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            ' Each option flash is 48×40 and sits 36 pixels above its option,
                            ' since 40 \ 2 + 32 \ 2 is 36. The x offsets differ per option: 24 for
                            ' options 0 and 1, 29 for option 2, and 19 for option 3.
                            gCanvas.DrawImage(PicJ3_Op0_Shot00_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 48 \ 2, ch_Jiki1_1_Op1_1_Py(0) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot00_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 48 \ 2, ch_Jiki1_1_Op1_1_Py(1) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot00_Stf00.Image, ch_Jiki1_1_Op1_1_Px(2) - 58 \ 2, ch_Jiki1_1_Op1_1_Py(2) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot00_Stf00.Image, ch_Jiki1_1_Op1_1_Px(3) - 38 \ 2, ch_Jiki1_1_Op1_1_Py(3) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            ' The player's flash is 70×38 at (ch_Jiki1_1_Px − 10, ch_Jiki1_1_Py −
                            ' 27). It is drawn last, so it covers the option flashes where they
                            ' overlap.
                            gCanvas.DrawImage(PicJ3_Shot00_Stf00.Image, ch_Jiki1_1_Px - 20 \ 2, ch_Jiki1_1_Py - 40 \ 2 - 14 \ 2, 70, 19 * 2)
                            ' As in the other branches, the flag is cleared once all five flashes
                            ' have been drawn.
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 2 Or ch_Jiki1_1_Shot1_1_No = 7 Then
                        If i >= 0 And i <= 18 + 1 Then
                            g.DrawImage(PicJ3_Shot1_0.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 36 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 46 / 2), 36, 46)
                        End If
                        If i >= 20 And i <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                            g.DrawImage(PicJ3_Shot1_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 18 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 40 / 2), 18, 40)
                        End If
                        If i >= 100 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ3_Shot1_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 18 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 40 / 2), 18, 40)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            gCanvas.DrawImage(PicJ3_Op0_Shot1_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 48 \ 2, ch_Jiki1_1_Op1_1_Py(0) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot1_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 48 \ 2, ch_Jiki1_1_Op1_1_Py(1) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot1_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(2) - 58 \ 2, ch_Jiki1_1_Op1_1_Py(2) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot1_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(3) - 38 \ 2, ch_Jiki1_1_Op1_1_Py(3) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Shot1_0_Stf00.Image, ch_Jiki1_1_Px - 20 \ 2, ch_Jiki1_1_Py - 40 \ 2 - 14 \ 2, 70, 19 * 2)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 3 Or ch_Jiki1_1_Shot1_1_No = 8 Then
                        If i >= 0 And i <= 18 + 1 Then
                            g.DrawImage(PicJ3_Shot2_0.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 36 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 46 / 2), 36, 46)
                        End If
                        If i >= 20 And i <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                            g.DrawImage(PicJ3_Shot2_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 18 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 40 / 2), 18, 40)
                        End If
                        If i >= 100 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ3_Shot2_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 18 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 40 / 2), 18, 40)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            gCanvas.DrawImage(PicJ3_Op0_Shot2_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 48 \ 2, ch_Jiki1_1_Op1_1_Py(0) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot2_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 48 \ 2, ch_Jiki1_1_Op1_1_Py(1) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot2_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(2) - 58 \ 2, ch_Jiki1_1_Op1_1_Py(2) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot2_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(3) - 38 \ 2, ch_Jiki1_1_Op1_1_Py(3) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Shot2_0_Stf00.Image, ch_Jiki1_1_Px - 20 \ 2, ch_Jiki1_1_Py - 40 \ 2 - 14 \ 2, 70, 19 * 2)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 4 Then
                        If i >= 0 And i <= 18 + 1 Then
                            g.DrawImage(PicJ3_Shot3_0.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 36 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 46 / 2), 36, 46)
                        End If
                        If i >= 20 And i <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                            g.DrawImage(PicJ3_Shot3_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 18 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 40 / 2), 18, 40)
                        End If
                        If i >= 100 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ3_Shot3_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 18 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 40 / 2), 18, 40)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            gCanvas.DrawImage(PicJ3_Op0_Shot3_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 48 \ 2, ch_Jiki1_1_Op1_1_Py(0) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot3_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 48 \ 2, ch_Jiki1_1_Op1_1_Py(1) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot3_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(2) - 58 \ 2, ch_Jiki1_1_Op1_1_Py(2) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot3_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(3) - 38 \ 2, ch_Jiki1_1_Op1_1_Py(3) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Shot3_0_Stf00.Image, ch_Jiki1_1_Px - 20 \ 2, ch_Jiki1_1_Py - 40 \ 2 - 14 \ 2, 70, 19 * 2)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_No = 5 Then
                        If i >= 0 And i <= 18 + 1 Then
                            g.DrawImage(PicJ3_Shot4_0.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 36 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 46 / 2), 36, 46)
                        End If
                        If i >= 20 And i <= ch_Teki1_1_C_V5_Val0_0_0_MAX Then
                            g.DrawImage(PicJ3_Shot4_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 18 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 40 / 2), 18, 40)
                        End If
                        If i >= 100 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            g.DrawImage(PicJ3_Shot4_1.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 18 / 2), CSng(ch_Jiki1_1_Shot1_1_Py(i) - 40 / 2), 18, 40)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            gCanvas.DrawImage(PicJ3_Op0_Shot4_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(0) - 48 \ 2, ch_Jiki1_1_Op1_1_Py(0) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot4_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(1) - 48 \ 2, ch_Jiki1_1_Op1_1_Py(1) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot4_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(2) - 58 \ 2, ch_Jiki1_1_Op1_1_Py(2) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Op0_Shot4_0_Stf00.Image, ch_Jiki1_1_Op1_1_Px(3) - 38 \ 2, ch_Jiki1_1_Op1_1_Py(3) - 40 \ 2 - 32 \ 2, 24 * 2, 8 * 5)
                            gCanvas.DrawImage(PicJ3_Shot4_0_Stf00.Image, ch_Jiki1_1_Px - 20 \ 2, ch_Jiki1_1_Py - 40 \ 2 - 14 \ 2, 70, 19 * 2)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    g.Dispose()
                    matrix1.Dispose()
                End If

                ' The hit test runs after the drawing, so a shot that hits is still visible this
                ' frame and disappears from the next one.
                Dim j As Integer
                ' Enemy indexes 0 to 64 are scanned inclusively, so the enemy arrays and the
                ' second dimension of ch_Jiki1_1_Shot1_1_Stb need at least 65 entries.
                For j = 0 To 64
                    ' Only pairs whose Stb flag is 1 are tested. This method never sets that flag;
                    ' it only clears it on a hit.
                    If ch_Jiki1_1_Shot1_1_Stb(i, j) = 1 Then
                        ' An enemy at y −120 or above it is skipped, as is any enemy whose
                        ' ch_Teki1_1_BonBon value is not 0.
                        If ch_Teki1_1_Py(j) >= -120 And ch_Teki1_1_BonBon(j) = 0 Then
                            ' The shot's x must be within 30 either side of the enemy's x. For an
                            ' enemy at x 100, shot x from 70 to 130 counts.
                            If ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 Then
                                ' The shot y must lie from 30 above to 60 below the enemy y. For an
                                ' enemy at y 100, shots from y 70 to y 160 count.
                                If ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                    ' A new rotated Graphics is built here because the
                                    ' drawing-branch one has already been disposed. The hit
                                    ' sprites are turned by the shot's direction around the shot's
                                    ' position.
                                    Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                                    matrix1.RotateAt(90 + ch_Jiki1_1_Shot1_1_Dr(i) * 180 / Math.PI, New Point(ch_Jiki1_1_Shot1_1_Px(i), ch_Jiki1_1_Shot1_1_Py(i)))
                                    Dim g As Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                                    g.Transform = matrix1
                                    ' The outer hit pair is 24×38, with x from the shot and y from
                                    ' the enemy plus 30. For shot x 100 and enemy y 200, the
                                    ' sprites land at x 64 and 112, y 230.
                                    g.DrawImage(PicMyshot1ygy.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 48 / 2 - 24 / 2), ch_Teki1_1_Py(j) + 60 \ 2, 12 * 2, 19 * 2)
                                    g.DrawImage(PicMyshot1ygy.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) + 48 / 2 - 24 / 2), ch_Teki1_1_Py(j) + 60 \ 2, 12 * 2, 19 * 2)

                                    ' The inner pair sits 10 pixels higher. For the same numbers,
                                    ' it lands at x 76 and 100, y 220.
                                    g.DrawImage(PicMyshot1ygy.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) - 24 / 2 - 24 / 2), ch_Teki1_1_Py(j) + 40 \ 2, 12 * 2, 19 * 2)
                                    g.DrawImage(PicMyshot1ygy.Image, CSng(ch_Jiki1_1_Shot1_1_Px(i) + 24 / 2 - 24 / 2), ch_Teki1_1_Py(j) + 40 \ 2, 12 * 2, 19 * 2)
                                    ' Deactivating the shot does not end the enemy loop. Later
                                    ' enemies still flagged in Stb and overlapping the shot can
                                    ' also draw hit sprites and clear their flags in this same
                                    ' frame.
                                    ch_Jiki1_1_Shot1_1_Active(i) = 0
                                    ' Clearing the pair's flag means this enemy is not tested
                                    ' against this slot again until the flag is set anew.
                                    ch_Jiki1_1_Shot1_1_Stb(i, j) = 0
                                    ' This Graphics and Matrix exist only for one hit and are
                                    ' disposed right after their four sprites are drawn.
                                    g.Dispose()
                                    matrix1.Dispose()
                                End If
                            End If
                        End If
                    End If
                Next j

            End If
        Next i
        End Using
    End Sub

End Class
