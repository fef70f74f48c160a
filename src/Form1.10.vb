' Runs two pools kept in form-wide arrays: 65 enemy slots indexed 0 to 64, and, for each enemy and
' each player-shot index, a burst of eight shards. PutTeki1_1p arms an enemy slot and InitTeki1_1
' resets all of them. A burst starts whenever ch_Jiki1_1_Shot1_1_Stb(shot, enemy) is 1:
' MoveJiki1_1_Stb1_1_Shot1_1 then launches all eight shards from that enemy's position, moves them
' each frame and parks them once they leave the screen. Display_Jiki1_1_Stb1_1_Shot1_1 draws every
' active shard onto the given bitmap at the positions last set by the move step. The enemy index
' doubles as the first shard index, which is why every loop here runs 0 to 64.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
    ' ショット
    ' 敵の定数
    ' 敵ショット動き種類タイミング
    ' 敵ショット動き種類
    ' 敵ショット動き種類タイミング
    ' 敵ショット動き種類
    ' 敵ショット動き種類タイミング
    ' 敵ショット動き種類
    ' ショット種類タイミング
    ' ショット種類
    ' 敵ショット方向転換角度タイミング
    ' 敵ショット方向転換角度
    ' 敵ショット方向転換角度タイミング
    ' 敵ショット方向転換角度
    ' 敵ショット方向転換角度タイミング
    ' 敵ショット方向転換角度
    ' 敵ショット方向転換角度タイミング
    ' 敵ショット方向転換角度タイミング
    ' 敵ショット方向転換角度タイミング
    ' 敵ショット方向転換角度タイミング
    ' 敵ショット方向転換角度タイミング
    ' 敵ショット方向転換角度タイミング
    ' 敵ショット方向転換角度タイミング
    ' 敵タイミング
    ' 敵表示種類
    ' 敵表示種類
    ' 敵表示種類
    ' 敵表示種類
    ' 敵ショットバウンド間隔カウント
    ' 敵ショットバウンド間隔
    ' 敵ショット防御方向加算速さカウント
    ' 敵ショット防御方向加算速さ
    ''' <summary>
    ''' Resets all 65 x 140 x 8 = 72,800 shard slots to parked and inactive.
    ''' </summary>
    Public Sub InitJiki1_1_Stb1_1_Shot1_1()
        Dim StbCnt As Integer
        Dim Shot1Cnt As Integer
        Dim JibakuShot1Cnt As Integer
        ' The middle bound follows ch_Jiki1_1_Shot1_1_MAX, so the number of slots reset changes
        ' with that constant.
        For StbCnt = 0 To 64
            For Shot1Cnt = 0 To ch_Jiki1_1_Shot1_1_MAX
                For JibakuShot1Cnt = 0 To 7
                    ' These park coordinates are the same ones the move step writes when a shard
                    ' exits, so a reset and an exit leave a slot at the same place.
                    ch_Jiki1_1_Stb1_1_Shot1_1_Px(StbCnt, Shot1Cnt, JibakuShot1Cnt) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_1_Py(StbCnt, Shot1Cnt, JibakuShot1Cnt) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_1_Dx(StbCnt, Shot1Cnt, JibakuShot1Cnt) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Dy(StbCnt, Shot1Cnt, JibakuShot1Cnt) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Active(StbCnt, Shot1Cnt, JibakuShot1Cnt) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(StbCnt, Shot1Cnt, JibakuShot1Cnt) = 0
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Advances every shard slot by one frame in two phases per slot: launch if idle and flagged,
    ''' then move and exit-check if active.
    ''' </summary>
    Public Sub MoveJiki1_1_Stb1_1_Shot1_1()
        Dim StbCnt As Integer
        Dim Shot1Cnt As Integer
        Dim JibakuShot1Cnt As Integer
        For StbCnt = 0 To 64
            For Shot1Cnt = 0 To ch_Jiki1_1_Shot1_1_MAX
                For JibakuShot1Cnt = 0 To 7
                    ' The flag array is indexed shot-first while the shard arrays are enemy-first.
                    ' Since the flag stays 1 until a shard exits, all eight idle shards of a pair
                    ' launch together in one frame, and slots that go idle after the flag is
                    ' cleared stay idle.
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(StbCnt, Shot1Cnt, JibakuShot1Cnt) = 0 And ch_Jiki1_1_Shot1_1_Stb(Shot1Cnt, StbCnt) = 1 Then
                        ' The launch point is 15 pixels right of and below the enemy's stored
                        ' position.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(StbCnt, Shot1Cnt, JibakuShot1Cnt) = ch_Teki1_1_Px(StbCnt) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(StbCnt, Shot1Cnt, JibakuShot1Cnt) = ch_Teki1_1_Py(StbCnt) + 15
                        ' Each Rnd.Next(20) yields 0 to 19, so the difference minus 4 spans -23 to
                        ' 15, skewed toward left and up; for example 12 - 5 - 4 = 3.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Dx(StbCnt, Shot1Cnt, JibakuShot1Cnt) = Rnd.Next(20) - Rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_Dy(StbCnt, Shot1Cnt, JibakuShot1Cnt) = Rnd.Next(20) - Rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_Active(StbCnt, Shot1Cnt, JibakuShot1Cnt) = 1
                        ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(StbCnt, Shot1Cnt, JibakuShot1Cnt) = 0
                    End If
                    ' Checked in the same pass as the launch, so a shard launched this frame
                    ' already takes its first step.
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(StbCnt, Shot1Cnt, JibakuShot1Cnt) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(StbCnt, Shot1Cnt, JibakuShot1Cnt) = ch_Jiki1_1_Stb1_1_Shot1_1_Px(StbCnt, Shot1Cnt, JibakuShot1Cnt) + ch_Jiki1_1_Stb1_1_Shot1_1_Dx(StbCnt, Shot1Cnt, JibakuShot1Cnt)
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(StbCnt, Shot1Cnt, JibakuShot1Cnt) = ch_Jiki1_1_Stb1_1_Shot1_1_Py(StbCnt, Shot1Cnt, JibakuShot1Cnt) + ch_Jiki1_1_Stb1_1_Shot1_1_Dy(StbCnt, Shot1Cnt, JibakuShot1Cnt)
                        ' Zero speed is replaced only after the step, so a shard launched with Dx
                        ' of 0 (for example 9 - 5 - 4) holds its x on the first frame and then
                        ' moves 20 pixels left per frame; a shard with both components 0 would
                        ' otherwise never leave and never free its slot.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Dx(StbCnt, Shot1Cnt, JibakuShot1Cnt) = 0 Then ch_Jiki1_1_Stb1_1_Shot1_1_Dx(StbCnt, Shot1Cnt, JibakuShot1Cnt) = -20
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Dy(StbCnt, Shot1Cnt, JibakuShot1Cnt) = 0 Then ch_Jiki1_1_Stb1_1_Shot1_1_Dy(StbCnt, Shot1Cnt, JibakuShot1Cnt) = -20
                        ' A shard is retired only once it is 100 pixels beyond the 0..WG1366 or
                        ' 0..HG768 range on either axis.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Px(StbCnt, Shot1Cnt, JibakuShot1Cnt) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_1_Px(StbCnt, Shot1Cnt, JibakuShot1Cnt) >= WG1366 + 100 Or ch_Jiki1_1_Stb1_1_Shot1_1_Py(StbCnt, Shot1Cnt, JibakuShot1Cnt) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_1_Py(StbCnt, Shot1Cnt, JibakuShot1Cnt) >= HG768 + 100 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_Px(StbCnt, Shot1Cnt, JibakuShot1Cnt) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_1_Py(StbCnt, Shot1Cnt, JibakuShot1Cnt) = -3550
                            ' Clearing the pair's flag on the first exit stops further launches
                            ' for it; the other shards keep flying until they exit too. Dx, Dy and
                            ' Sxyct are left as they are, since the next launch overwrites them.
                            ch_Jiki1_1_Shot1_1_Stb(Shot1Cnt, StbCnt) = 0
                            ch_Jiki1_1_Stb1_1_Shot1_1_Active(StbCnt, Shot1Cnt, JibakuShot1Cnt) = 0
                        End If
                    End If
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Draws each active shard as an 8x8 tile centered on its position, copied from a horizontal
    ''' strip in PicHahenen_0_7 at x = 8 * shard index, so shard 0 uses source pixels 0-7 and shard
    ''' 7 uses 56-63. The Using block opens and disposes one Graphics per drawn shard.
    ''' </summary>
    Public Sub Display_Jiki1_1_Stb1_1_Shot1_1(ByVal CanvasWork As System.Drawing.Bitmap)
        Dim StbCnt As Integer
        Dim Shot1Cnt As Integer
        Dim JibakuShot1Cnt As Integer
        For StbCnt = 0 To 64
            For Shot1Cnt = 0 To ch_Jiki1_1_Shot1_1_MAX
                For JibakuShot1Cnt = 0 To 7
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(StbCnt, Shot1Cnt, JibakuShot1Cnt) = 1 Then
                        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            g.DrawImage(PicHahenen_0_7.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Stb1_1_Shot1_1_Px(StbCnt, Shot1Cnt, JibakuShot1Cnt) - 4, ch_Jiki1_1_Stb1_1_Shot1_1_Py(StbCnt, Shot1Cnt, JibakuShot1Cnt) - 4), New System.Drawing.Size(8, 8)), New System.Drawing.Rectangle(New System.Drawing.Point(8 * JibakuShot1Cnt, 0), New System.Drawing.Size(8, 8)), System.Drawing.GraphicsUnit.Pixel)
                        End Using
                    End If
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Returns all 65 enemy slots to inactive with their timers and counters at zero. Px gets a
    ''' computed value, while Py of -8550 keeps the enemy far above the top edge of the drawn area.
    ''' </summary>
    Public Sub InitTeki1_1()
        Dim Teki1Cnt As Integer
        For Teki1Cnt = 0 To 64
            ' 敵の定数
            ch_Teki1_1_Px(Teki1Cnt) = CInt((B270 - 30) / 2 + WG)
            ch_Teki1_1_Py(Teki1Cnt) = -8550
            ch_Teki1_1_Dx(Teki1Cnt) = 0
            ch_Teki1_1_Dy(Teki1Cnt) = 0
            ch_Teki1_1_BonBon(Teki1Cnt) = 0
            ch_Teki1_1_BonBon_Cnt(Teki1Cnt) = 0
            ch_Teki1_1_Active(Teki1Cnt) = 0
            ' 敵ショット動き種類タイミング
            ch_Teki1_1_Mrt1_1(Teki1Cnt) = 0
            ' 敵ショット動き種類
            ch_Teki1_1_Mr1_1(Teki1Cnt) = 0
            ' 敵ショット動き種類タイミング
            ch_Teki1_1_Mrt1_2(Teki1Cnt) = 0
            ' 敵ショット動き種類
            ch_Teki1_1_Mr1_2(Teki1Cnt) = 0
            ' 敵ショット動き種類タイミング
            ch_Teki1_1_Mrt1_3(Teki1Cnt) = 0
            ' 敵ショット動き種類
            ch_Teki1_1_Mr1_3(Teki1Cnt) = 0
            ' ショット種類タイミング
            ch_Teki1_1_Drt1_1(Teki1Cnt) = 0
            ' ショット種類
            ch_Teki1_1_Dr1_1(Teki1Cnt) = 0
            ' ショット種類タイミング
            ch_Teki1_1_Drt1_1(Teki1Cnt) = 0
            ' ショット種類
            ch_Teki1_1_Dr1_1(Teki1Cnt) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_1(Teki1Cnt) = 0
            ' 敵ショット方向転換角度
            ch_Teki1_1_Rot1_1(Teki1Cnt) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_2(Teki1Cnt) = 0
            ' 敵ショット方向転換角度
            ch_Teki1_1_Rot1_2(Teki1Cnt) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_3(Teki1Cnt) = 0
            ' 敵ショット方向転換角度
            ch_Teki1_1_Rot1_3(Teki1Cnt) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_4(Teki1Cnt) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_5(Teki1Cnt) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_6(Teki1Cnt) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_7(Teki1Cnt) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_8(Teki1Cnt) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_9(Teki1Cnt) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_10(Teki1Cnt) = 0
            ' 敵タイミング
            ch_Teki1_1_Sxyt1_1(Teki1Cnt) = 0
            ' 敵表示種類
            ch_Teki1_1_Sx1_1(Teki1Cnt) = 0
            ' 敵表示種類
            ch_Teki1_1_Sx1_2(Teki1Cnt) = 0
            ' 敵表示種類
            ch_Teki1_1_Sy1_1(Teki1Cnt) = 0
            ' 敵表示種類
            ch_Teki1_1_Sy1_2(Teki1Cnt) = 0
            ' 敵ショットバウンド間隔カウント
            ch_Teki1_1_BkfCt1_1(Teki1Cnt) = 0
            ' 敵ショットバウンド間隔
            ch_Teki1_1_BkfCnt1_1(Teki1Cnt) = 0
        Next
    End Sub
    ''' <summary>
    ''' Arms enemy slot ti1_1 at (PUT_PX, PUT_PY) with ADD_DX and ADD_DY as its Dx and Dy. If the
    ''' slot is already active, the call changes nothing, so it cannot reposition a live enemy.
    ''' ti1_1 is used directly as an array index with no range check.
    ''' </summary>
    Public Sub PutTeki1_1p(ByVal ti1_1 As Integer, ByVal PUT_PX As Integer, ByVal PUT_PY As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)
        If ch_Teki1_1_Active(ti1_1) = 0 Then
            ch_Teki1_1_Px(ti1_1) = PUT_PX
            ch_Teki1_1_Py(ti1_1) = PUT_PY
            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY
            ' 敵ショット動き種類タイミング
            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ' 敵ショット動き種類
            ch_Teki1_1_Mr1_1(ti1_1) = 0
            ' 敵ショット動き種類タイミング
            ch_Teki1_1_Mrt1_2(ti1_1) = 0
            ' 敵ショット動き種類
            ch_Teki1_1_Mr1_2(ti1_1) = 0
            ' 敵ショット動き種類タイミング
            ch_Teki1_1_Mrt1_3(ti1_1) = 0
            ' 敵ショット動き種類
            ch_Teki1_1_Mr1_3(ti1_1) = 0
            ' ショット種類タイミング
            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ' ショット種類
            ch_Teki1_1_Dr1_1(ti1_1) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ' 敵ショット方向転換角度
            ch_Teki1_1_Rot1_1(ti1_1) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ' 敵ショット方向転換角度
            ch_Teki1_1_Rot1_2(ti1_1) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ' 敵ショット方向転換角度
            ch_Teki1_1_Rot1_3(ti1_1) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_4(ti1_1) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_5(ti1_1) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_6(ti1_1) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_7(ti1_1) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_8(ti1_1) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_9(ti1_1) = 0
            ' 敵ショット方向転換角度タイミング
            ch_Teki1_1_Rt1_10(ti1_1) = 0
            ' 敵タイミング
            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ' 敵表示種類
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ' 敵表示種類
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ' 敵表示種類
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ' 敵表示種類
            ch_Teki1_1_Sy1_2(ti1_1) = 0
            ' 敵ショットバウンド間隔カウント
            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ' 敵ショットバウンド間隔
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0
            ' 敵ショット防御方向加算速さカウント
            ch_Teki1_1_Acnt1_1(ti1_1) = 0
            ' 敵ショット防御方向加算速さ
            ch_Teki1_1_Acn1_1(ti1_1) = 0
            ' Clearing the two BonBon counters here means a reused slot does not carry them over
            ' from its previous enemy.
            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0
            ' Active is set last, after every timer and counter has been cleared, so the slot goes
            ' live only with a fresh state and is then protected from further PutTeki1_1p calls
            ' until something resets it to 0.
            ch_Teki1_1_Active(ti1_1) = 1
        End If
    End Sub
End Class
