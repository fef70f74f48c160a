Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one frame of the credits onto CanvasWork and moves the roll up by 4 pixels. Speed and
    ''' shake time are counted in calls, not in elapsed time, so they follow how often this method
    ''' is called. All lines share the single position ch_StaffRoll1_1_Px and ch_StaffRoll1_1_Py.
    ''' </summary>
    Public Sub DrawStaffRoll1_1_1(CanvasWork As Bitmap)
        ' Renders the credits into the caller's bitmap through a Graphics that is opened on every
        ' call and released at End Using, whether or not anything is drawn. Control passes two
        ' gates, m_Back_No and the m_GameTime window, and then m_Jiki_No picks one of three
        ' colored blocks. Each block walks thirteen text lines and draws each one either jittered
        ' or steady, depending on where the shared vertical position puts it. The only state
        ' carried between calls is the ch_StaffRoll1_1_ fields, so the caller has to invoke this
        ' once per frame with m_GameTime rising by one, and pass through 2099 before 2100, for the
        ' list to start in place and scroll evenly. Nothing here clears the bitmap, so text from
        ' earlier frames stays on it unless the caller wipes it before the call.
        Using gCanvas As Graphics = Graphics.FromImage(CanvasWork)

        ' When m_Back_No is not 5 the roll neither draws nor moves, and its position keeps
        ' whatever value it last had.
        If m_Back_No = 5 Then

            ' The start position is set only on the exact frame 2099, one frame before drawing
            ' begins. If m_GameTime ever skips past 2099 without equalling it, the roll starts
            ' from the position left over from before.
            If m_GameTime = 2099 Then

                ' The / operator gives a Double, and CInt rounds a half to the nearest even
                ' integer. So an odd integer B270 can put the column one pixel off from what
                ' truncation would give.
                ch_StaffRoll1_1_Px = CInt(B270 / 2 - 250 + WG)
                ' The title starts 100 pixels past B480, and every later line sits a further 160
                ' pixels down. The whole list therefore begins at or below that edge.
                ch_StaffRoll1_1_Py = B480 + 100

                ' These two fields are cleared only on the start frame. Nothing else in this
                ' method reads or writes ch_StaffRoll1_1_Dx or ch_StaffRoll1_1_Dy, so the fixed
                ' 4-pixel step below does not depend on them.
                ch_StaffRoll1_1_Dx = 0
                ch_StaffRoll1_1_Dy = 0
            End If

            ' Both ends are inclusive, so the roll draws and moves on 1001 frames and travels 4004
            ' pixels in all. For example, by frame 2140 it has risen 160 pixels, exactly one line
            ' spacing.
            If m_GameTime >= 2100 And m_GameTime <= 3100 Then

                ' A new Random is created on every call. Each offset below is rand.Next(10) -
                ' rand.Next(10), which ranges from -9 to +9 and lands near 0 more often than at
                ' the ends.
                Dim rand As New Random

                ' Only ship numbers 1, 2 and 3 draw anything. Any other value draws no text, but
                ' the position update at the end still runs, so the roll keeps moving unseen. The
                ' three blocks differ only in brush color, so any change to text, spacing or shake
                ' band has to be made in all three.
                If m_Jiki_No = 1 Then
                    ' The size passed to this Font constructor is in points, its default unit. The
                    ' pixel height of each line therefore follows the DPI of the bitmap's Graphics
                    ' and has no tie to the fixed 160-pixel spacing between lines.
                    Dim fnt As New Font("Geneva", 11, FontStyle.Bold)
                    Dim fnt2 As New Font("Geneva", 12, FontStyle.Bold)
                    Dim brs As New SolidBrush(Color.Yellow)

                    ' Line n, counting the title as 0, is drawn at ch_StaffRoll1_1_Py + 160 * n.
                    ' It shakes while that y lies in 160..320, so each test checks
                    ' ch_StaffRoll1_1_Py against 160 - 160 * n .. 320 - 160 * n. At 4 pixels per
                    ' frame, each line shakes for about 40 frames.
                    If ch_StaffRoll1_1_Py >= 160 And ch_StaffRoll1_1_Py <= 320 Then
                        ' X and Y each get their own offset from two fresh draws. The text
                        ' therefore jumps to a new spot every frame, inside a 19 by 19 pixel
                        ' square around its resting place.
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + rand.Next(10) - rand.Next(10))
                        ' Each Next(10) returns 0 to 9, so a shaken line costs four draws. An
                        ' offset of -9 needs exactly 0 and 9 and so has 1 chance in 100, while an
                        ' offset of 0 has 10 chances in 100.
                        gCanvas.DrawString("STAFF ROLL", fnt, brs, CType(OxSS2, PointF))
                    Else
                        ' Outside the band the line is drawn at its exact position, so it stops
                        ' shaking as soon as it leaves 160..320.
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
                        ' Example: with ch_StaffRoll1_1_Py = 400 the title sits steady at y 400,
                        ' below its band. Twenty frames later Py is 320 and the title starts to
                        ' shake.
                        gCanvas.DrawString("STAFF ROLL", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= 0 And ch_StaffRoll1_1_Py <= 160 Then
                        ' The 160 is added before the jitter, so the shaken point is the resting y
                        ' plus an offset of -9 to 9. For example, Py = 80 puts this line anywhere
                        ' from y 231 to 249.
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 160 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Programing   M. Sorensen", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 160)
                        ' Every line takes the same x, ch_StaffRoll1_1_Px, so the list is
                        ' left-aligned at that column rather than centered line by line. Strings
                        ' of different widths therefore end at different places on the right.
                        gCanvas.DrawString("Programing   M. Sorensen", fnt, brs, CType(OxSS2, PointF))
                    End If

                    ' Once Py goes below zero, the title above this line is drawn at a negative y.
                    ' GDI+ clips anything outside the bitmap, which is why no line checks its
                    ' position before drawing.
                    If ch_StaffRoll1_1_Py >= -160 And ch_StaffRoll1_1_Py <= 0 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 320 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("CG   Marten Sorensen", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 320)
                        ' The Point is widened to a PointF with no loss because every coordinate
                        ' here is a whole number. DrawString treats that point as the top-left
                        ' corner of the text.
                        gCanvas.DrawString("CG   Marten Sorensen", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -320 And ch_StaffRoll1_1_Py <= -160 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 480 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("BGM  Nova Quill", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 480)
                        gCanvas.DrawString("BGM  Nova Quill", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -480 And ch_StaffRoll1_1_Py <= -320 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 640 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Produce  Orin Vale", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 640)
                        gCanvas.DrawString("Produce  Orin Vale", fnt, brs, CType(OxSS2, PointF))
                    End If

                    ' Every line is drawn on every frame of the window, whether or not it lies on
                    ' the bitmap. For example, with Py = -640 this line is at y 160 while the last
                    ' line is still at y 1280.
                    If ch_StaffRoll1_1_Py >= -640 And ch_StaffRoll1_1_Py <= -480 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 800 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Text  Pelka", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 800)
                        gCanvas.DrawString("Text  Pelka", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -800 And ch_StaffRoll1_1_Py <= -640 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 960 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Test Play   Juno Brisk", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 960)
                        gCanvas.DrawString("Test Play   Juno Brisk", fnt, brs, CType(OxSS2, PointF))
                    End If

                    ' Py reaches -800 once the roll has risen B480 + 900 pixels from its start. At
                    ' 4 pixels a frame that takes about (B480 + 900) / 4 frames after frame 2100.
                    If ch_StaffRoll1_1_Py >= -960 And ch_StaffRoll1_1_Py <= -800 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1120 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Hp  FENNEFEN GAME WORLD", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1120)
                        gCanvas.DrawString("Hp  FENNEFEN GAME WORLD", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -1120 And ch_StaffRoll1_1_Py <= -960 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1280 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Hp  FENNEFEN STG COM", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1280)
                        gCanvas.DrawString("Hp  FENNEFEN STG COM", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -1280 And ch_StaffRoll1_1_Py <= -1120 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1440 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Hp  BEAT STAGE PORTAL", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1440)
                        gCanvas.DrawString("Hp  BEAT STAGE PORTAL", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -1440 And ch_StaffRoll1_1_Py <= -1280 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1600 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Blog  FENNEFEN BLOG", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1600)
                        gCanvas.DrawString("Blog  FENNEFEN BLOG", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -1600 And ch_StaffRoll1_1_Py <= -1440 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1760 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Ci-en  FENNEFEN", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1760)
                        gCanvas.DrawString("Ci-en  FENNEFEN", fnt, brs, CType(OxSS2, PointF))
                    End If

                    ' The last drawn frame, 3100, has Py equal to B480 + 100 - 4000. This line
                    ' therefore shakes only when that value reaches -1600, that is, when B480 is
                    ' at most 2300. With a larger B480, drawing ends before the final line ever
                    ' shakes.
                    If ch_StaffRoll1_1_Py >= -1760 And ch_StaffRoll1_1_Py <= -1600 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1920 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("(c)2025  FENNEFEN", fnt, brs, CType(OxSS2, PointF))
                    Else
                        ' The last line sits 1920 pixels below the title, so the list is 1920
                        ' pixels tall plus one line's height.
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1920)
                        gCanvas.DrawString("(c)2025  FENNEFEN", fnt, brs, CType(OxSS2, PointF))
                    End If
                    ' New fonts and a new brush are made on every call, so they are released here
                    ' at the end of each call.
                    fnt.Dispose()
                    fnt2.Dispose()
                    brs.Dispose()

                End If

                ' Same layout, text and shake bands as ship 1, drawn with an orange-red brush.
                If m_Jiki_No = 2 Then
                    Dim fnt As New Font("Geneva", 11, FontStyle.Bold)
                    Dim fnt2 As New Font("Geneva", 12, FontStyle.Bold)
                    Dim brs As New SolidBrush(Color.OrangeRed)

                    ' This test and its bounds copy the ship 1 title test. If a band changes in
                    ' one block, the matching numbers here have to change with it, or the three
                    ' colors will shake at different heights.
                    If ch_StaffRoll1_1_Py >= 160 And ch_StaffRoll1_1_Py <= 320 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("STAFF ROLL", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
                        gCanvas.DrawString("STAFF ROLL", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= 0 And ch_StaffRoll1_1_Py <= 160 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 160 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Programing   M. Sorensen", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 160)
                        gCanvas.DrawString("Programing   M. Sorensen", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -160 And ch_StaffRoll1_1_Py <= 0 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 320 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("CG   Marten Sorensen", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 320)
                        gCanvas.DrawString("CG   Marten Sorensen", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -320 And ch_StaffRoll1_1_Py <= -160 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 480 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("BGM  Nova Quill", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 480)
                        gCanvas.DrawString("BGM  Nova Quill", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -480 And ch_StaffRoll1_1_Py <= -320 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 640 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Produce  Orin Vale", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 640)
                        gCanvas.DrawString("Produce  Orin Vale", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -640 And ch_StaffRoll1_1_Py <= -480 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 800 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Text  Pelka", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 800)
                        gCanvas.DrawString("Text  Pelka", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -800 And ch_StaffRoll1_1_Py <= -640 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 960 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Test Play   Juno Brisk", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 960)
                        gCanvas.DrawString("Test Play   Juno Brisk", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -960 And ch_StaffRoll1_1_Py <= -800 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1120 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Hp  FENNEFEN GAME WORLD", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1120)
                        gCanvas.DrawString("Hp  FENNEFEN GAME WORLD", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -1120 And ch_StaffRoll1_1_Py <= -960 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1280 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Hp  FENNEFEN STG COM", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1280)
                        gCanvas.DrawString("Hp  FENNEFEN STG COM", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -1280 And ch_StaffRoll1_1_Py <= -1120 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1440 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Hp  BEAT STAGE PORTAL", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1440)
                        gCanvas.DrawString("Hp  BEAT STAGE PORTAL", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -1440 And ch_StaffRoll1_1_Py <= -1280 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1600 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Blog  FENNEFEN BLOG", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1600)
                        gCanvas.DrawString("Blog  FENNEFEN BLOG", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -1600 And ch_StaffRoll1_1_Py <= -1440 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1760 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Ci-en  FENNEFEN", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1760)
                        gCanvas.DrawString("Ci-en  FENNEFEN", fnt, brs, CType(OxSS2, PointF))
                    End If

                    ' Like every other line in this block, the last line is tested against the raw
                    ' Py, not against its own y. A change to the 1920 offset therefore also needs
                    ' -1760 and -1600 moved by the same amount.
                    If ch_StaffRoll1_1_Py >= -1760 And ch_StaffRoll1_1_Py <= -1600 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1920 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("(c)2025  FENNEFEN", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1920)
                        gCanvas.DrawString("(c)2025  FENNEFEN", fnt, brs, CType(OxSS2, PointF))
                    End If
                    ' Released once this ship's lines are drawn; the next call builds new ones.
                    fnt.Dispose()
                    fnt2.Dispose()
                    brs.Dispose()

                End If

                ' Same layout, text and shake bands as ship 1, drawn with a cyan brush.
                If m_Jiki_No = 3 Then
                    ' The three tests on m_Jiki_No cannot both be true for one value, so at most
                    ' one block runs per frame and the list is never drawn twice in two colors.
                    Dim fnt As New Font("Geneva", 11, FontStyle.Bold)
                    Dim fnt2 As New Font("Geneva", 12, FontStyle.Bold)
                    Dim brs As New SolidBrush(Color.Cyan)

                    If ch_StaffRoll1_1_Py >= 160 And ch_StaffRoll1_1_Py <= 320 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("STAFF ROLL", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
                        gCanvas.DrawString("STAFF ROLL", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= 0 And ch_StaffRoll1_1_Py <= 160 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 160 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Programing   M. Sorensen", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 160)
                        gCanvas.DrawString("Programing   M. Sorensen", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -160 And ch_StaffRoll1_1_Py <= 0 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 320 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("CG   Marten Sorensen", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 320)
                        gCanvas.DrawString("CG   Marten Sorensen", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -320 And ch_StaffRoll1_1_Py <= -160 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 480 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("BGM  Nova Quill", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 480)
                        gCanvas.DrawString("BGM  Nova Quill", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -480 And ch_StaffRoll1_1_Py <= -320 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 640 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Produce  Orin Vale", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 640)
                        gCanvas.DrawString("Produce  Orin Vale", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -640 And ch_StaffRoll1_1_Py <= -480 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 800 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Text  Pelka", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 800)
                        gCanvas.DrawString("Text  Pelka", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -800 And ch_StaffRoll1_1_Py <= -640 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 960 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Test Play   Juno Brisk", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 960)
                        gCanvas.DrawString("Test Play   Juno Brisk", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -960 And ch_StaffRoll1_1_Py <= -800 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1120 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Hp  FENNEFEN GAME WORLD", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1120)
                        gCanvas.DrawString("Hp  FENNEFEN GAME WORLD", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -1120 And ch_StaffRoll1_1_Py <= -960 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1280 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Hp  FENNEFEN STG COM", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1280)
                        gCanvas.DrawString("Hp  FENNEFEN STG COM", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -1280 And ch_StaffRoll1_1_Py <= -1120 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1440 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Hp  BEAT STAGE PORTAL", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1440)
                        gCanvas.DrawString("Hp  BEAT STAGE PORTAL", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -1440 And ch_StaffRoll1_1_Py <= -1280 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1600 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Blog  FENNEFEN BLOG", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1600)
                        gCanvas.DrawString("Blog  FENNEFEN BLOG", fnt, brs, CType(OxSS2, PointF))
                    End If

                    If ch_StaffRoll1_1_Py >= -1600 And ch_StaffRoll1_1_Py <= -1440 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1760 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("Ci-en  FENNEFEN", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1760)
                        gCanvas.DrawString("Ci-en  FENNEFEN", fnt, brs, CType(OxSS2, PointF))
                    End If

                    ' Once Py falls below -1760 the final line is steady again. For example, Py =
                    ' -1800 draws it at y 120, above the band, with no sideways motion.
                    If ch_StaffRoll1_1_Py >= -1760 And ch_StaffRoll1_1_Py <= -1600 Then
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px + rand.Next(10) - rand.Next(10), ch_StaffRoll1_1_Py + 1920 + rand.Next(10) - rand.Next(10))
                        gCanvas.DrawString("(c)2025  FENNEFEN", fnt, brs, CType(OxSS2, PointF))
                    Else
                        Dim OxSS2 As New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1920)
                        gCanvas.DrawString("(c)2025  FENNEFEN", fnt, brs, CType(OxSS2, PointF))
                    End If
                    ' Released once the cyan text is drawn, as in the other two blocks.
                    fnt.Dispose()
                    fnt2.Dispose()
                    brs.Dispose()

                End If

                ' This adds nothing, so the column set on frame 2099 holds for the whole roll. Any
                ' sideways movement comes only from the shake offsets.
                ch_StaffRoll1_1_Px += 0
                ' The move comes after drawing, so frame 2100 shows the start position unchanged.
                ' Frame 3100 still moves the roll, leaving it 4004 pixels above its start once
                ' drawing stops.
                ch_StaffRoll1_1_Py -= 4

            End If
        End If

        End Using
    End Sub


End Class
