Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Imaging



Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Runs once when the form first loads. It fills every picture box from a png in the images
	''' folder, attaches the context menu, and only then enables Timer1. If any load throws, the
	''' rest of the method is skipped. The later boxes then keep whatever image the designer gave
	''' them, and Timer1 stays as the designer set it.
	''' </summary>
	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'** ** ** ** ** ** ** ** ** ** ** ** ** ** ** ** ** ** **
		'★画像読み込み
        PicTitle00_Kabegami00.Image = System.Drawing.Image.FromFile("images/Title00_Kabegami00.png")
		' The path "images/..." is relative, so it is resolved against the process's current
		' directory rather than the folder that holds the executable. Starting the game from
		' another working directory makes the first load fail, and nothing after it runs.
		PicTitle00.Image = System.Drawing.Image.FromFile("images/Title00.png")
		' Image.FromFile throws FileNotFoundException for a missing file and OutOfMemoryException
		' for a file GDI+ cannot decode as an image. Neither exception is caught in this method,
		' so one bad or missing png stops all loading from that point on.
		PicTitle01.Image = System.Drawing.Image.FromFile("images/Title01.png")
		' The three select boxes are numbered 01 to 03 with two digits, as GameOver_J01 to J03 are
		' near the end. Jiki1 to Jiki3 and the J1 to J3 shot prefixes use a single digit instead.
		' A search for one style of number will not find the other. When tracing every box that
		' belongs to one of the three entries, search for both forms.
		PicJikiSelect01.Image = System.Drawing.Image.FromFile("images/JikiSelect01.png")
		PicJikiSelect02.Image = System.Drawing.Image.FromFile("images/JikiSelect02.png")
		PicJikiSelect03.Image = System.Drawing.Image.FromFile("images/JikiSelect03.png")
		
		' Image.FromFile keeps each file open until its Image is disposed. While the game runs,
		' these png files cannot be overwritten or deleted.
		PicBack0_0_0.Image = System.Drawing.Image.FromFile("images/Back0_0_0.png")
		' Each of the four boxes below adds one suffix after an underscore to the name Back0_0_0,
		' so a plain search for Back0_0_0 lands on all five lines of this group. Wd0_0_0 and
		' Wu0_0_0 differ by a single letter, which makes a mistyped box or file name easy to
		' overlook, since no line here compares the two.
		PicBack0_0_0_Wd0_0_0.Image = System.Drawing.Image.FromFile("images/Back0_0_0_Wd0_0_0.png")
		PicBack0_0_0_Wu0_0_0.Image = System.Drawing.Image.FromFile("images/Back0_0_0_Wu0_0_0.png")
		PicBack0_0_0_Obj0_0_0.Image = System.Drawing.Image.FromFile("images/Back0_0_0_Obj0_0_0.png")
		PicBack0_0_0_Obj0_0_1.Image = System.Drawing.Image.FromFile("images/Back0_0_0_Obj0_0_1.png")
		
		' The Bou numbering in this group starts at 01, while the Back3_0_0 group below has only
		' Bou00. A Bou number therefore does not begin at any fixed value. When adding a box, take
		' the number from the file in the images folder rather than assuming the series starts at
		' 00.
		PicBack1_0_0.Image = System.Drawing.Image.FromFile("images/Back1_0_0.png")
		PicBack1_0_0_Bou01.Image = System.Drawing.Image.FromFile("images/Back1_0_0_Bou01.png")
		PicBack1_0_0_Bou02.Image = System.Drawing.Image.FromFile("images/Back1_0_0_Bou02.png")
		
		' Back3_0_0 is filled only through its Bou00 box. No plain Back3_0_0 box and no Back2 box
		' are loaded in this method, so a suffixed box does not mean its base box is also filled
		' here.
		PicBack3_0_0_Bou00.Image = System.Drawing.Image.FromFile("images/Back3_0_0_Bou00.png")
		
		
		' Each box is named after its file, with "Pic" added in front and ".png" dropped; for
		' example, PicJiki1 takes Jiki1.png. A new picture should follow the same pattern so the
		' box and the file can be found from each other. PicJikiSuu123 further down is the one box
		' that does not.
		PicJiki1.Image = System.Drawing.Image.FromFile("images/Jiki1.png")
		' Jiki2 and Jiki3 each have an Op0 box beside them, but Jiki1 has none. The Bkf00 group
		' below and every shot group follow the same split, with Op0 lines only under J2 and J3.
		PicJiki2.Image = System.Drawing.Image.FromFile("images/Jiki2.png")
		PicJiki2_Op0.Image = System.Drawing.Image.FromFile("images/Jiki2_Op0.png")
		PicJiki3.Image = System.Drawing.Image.FromFile("images/Jiki3.png")
		PicJiki3_Op0.Image = System.Drawing.Image.FromFile("images/Jiki3_Op0.png")
		
		' These five Bkf00 boxes mirror the five boxes of the group above one for one, Op0
		' variants included. Adding a box to either group without its partner in the other breaks
		' that pairing.
		PicJiki1_Bkf00.Image = System.Drawing.Image.FromFile("images/Jiki1_Bkf00.png")
		PicJiki2_Bkf00.Image = System.Drawing.Image.FromFile("images/Jiki2_Bkf00.png")
		PicJiki2_Op0_Bkf00.Image = System.Drawing.Image.FromFile("images/Jiki2_Op0_Bkf00.png")
		PicJiki3_Bkf00.Image = System.Drawing.Image.FromFile("images/Jiki3_Bkf00.png")
		PicJiki3_Op0_Bkf00.Image = System.Drawing.Image.FromFile("images/Jiki3_Op0_Bkf00.png")
		
		
		' These assignments do not depend on each other. Reordering them, within a group or
		' between groups, changes nothing except which missing file is reported first.
		PicJ1_Shot00.Image = System.Drawing.Image.FromFile("images/J1_Shot00.png")
		' Nothing here compares a box name with its path. A line copied from a neighbour and
		' edited in only one place still loads without an error, just into the wrong box or from
		' the wrong file. After copying, check both halves of each line.
		PicJ1_Shot01.Image = System.Drawing.Image.FromFile("images/J1_Shot01.png")
		PicJ1_Shot00_Stf00.Image = System.Drawing.Image.FromFile("images/J1_Shot00_Stf00.png")
		' J2 has no plain Shot00 box in this group, only Shot01 and the Stf00 variant, while J1
		' and J3 have both Shot00 and Shot01. J2's Op0 has two Stf boxes, 00 and 01, where J3's
		' Op0 has only Stf00. That gives eleven boxes in this group.
		PicJ2_Shot01.Image = System.Drawing.Image.FromFile("images/J2_Shot01.png")
		PicJ2_Shot00_Stf00.Image = System.Drawing.Image.FromFile("images/J2_Shot00_Stf00.png")
		PicJ2_Op0_Shot00_Stf00.Image = System.Drawing.Image.FromFile("images/J2_Op0_Shot00_Stf00.png")
		PicJ2_Op0_Shot00_Stf01.Image = System.Drawing.Image.FromFile("images/J2_Op0_Shot00_Stf01.png")
		PicJ3_Shot00.Image = System.Drawing.Image.FromFile("images/J3_Shot00.png")
		PicJ3_Shot01.Image = System.Drawing.Image.FromFile("images/J3_Shot01.png")
		PicJ3_Shot00_Stf00.Image = System.Drawing.Image.FromFile("images/J3_Shot00_Stf00.png")
		PicJ3_Op0_Shot00_Stf00.Image = System.Drawing.Image.FromFile("images/J3_Op0_Shot00_Stf00.png")
		
		' From here on, the shot names split the group number and the frame with an underscore, as
		' in Shot1_0, instead of using the two-digit Shot00 form above. Otherwise this group has
		' the shape of the one above, less J2's second Op0 Stf box, which leaves ten boxes.
		PicJ1_Shot1_0.Image = System.Drawing.Image.FromFile("images/J1_Shot1_0.png")
		PicJ1_Shot1_1.Image = System.Drawing.Image.FromFile("images/J1_Shot1_1.png")
		PicJ1_Shot1_0_Stf00.Image = System.Drawing.Image.FromFile("images/J1_Shot1_0_Stf00.png")
		' As in the group above, J2 has no plain frame 0 box here, only frame 1 and the Stf00
		' variant of frame 0.
		PicJ2_Shot1_1.Image = System.Drawing.Image.FromFile("images/J2_Shot1_1.png")
		PicJ2_Shot1_0_Stf00.Image = System.Drawing.Image.FromFile("images/J2_Shot1_0_Stf00.png")
		PicJ2_Op0_Shot1_0_Stf00.Image = System.Drawing.Image.FromFile("images/J2_Op0_Shot1_0_Stf00.png")
		PicJ3_Shot1_0.Image = System.Drawing.Image.FromFile("images/J3_Shot1_0.png")
		PicJ3_Shot1_1.Image = System.Drawing.Image.FromFile("images/J3_Shot1_1.png")
		PicJ3_Shot1_0_Stf00.Image = System.Drawing.Image.FromFile("images/J3_Shot1_0_Stf00.png")
		PicJ3_Op0_Shot1_0_Stf00.Image = System.Drawing.Image.FromFile("images/J3_Op0_Shot1_0_Stf00.png")
		
		' The Shot2, Shot3 and Shot4 groups repeat the ten-box layout of Shot1 line for line,
		' changing only the group digit. A further group made by copying one of these blocks needs
		' that digit changed on all ten lines, in both the box name and the path.
		PicJ1_Shot2_0.Image = System.Drawing.Image.FromFile("images/J1_Shot2_0.png")
		PicJ1_Shot2_1.Image = System.Drawing.Image.FromFile("images/J1_Shot2_1.png")
		PicJ1_Shot2_0_Stf00.Image = System.Drawing.Image.FromFile("images/J1_Shot2_0_Stf00.png")
		PicJ2_Shot2_1.Image = System.Drawing.Image.FromFile("images/J2_Shot2_1.png")
		PicJ2_Shot2_0_Stf00.Image = System.Drawing.Image.FromFile("images/J2_Shot2_0_Stf00.png")
		PicJ2_Op0_Shot2_0_Stf00.Image = System.Drawing.Image.FromFile("images/J2_Op0_Shot2_0_Stf00.png")
		PicJ3_Shot2_0.Image = System.Drawing.Image.FromFile("images/J3_Shot2_0.png")
		PicJ3_Shot2_1.Image = System.Drawing.Image.FromFile("images/J3_Shot2_1.png")
		PicJ3_Shot2_0_Stf00.Image = System.Drawing.Image.FromFile("images/J3_Shot2_0_Stf00.png")
		PicJ3_Op0_Shot2_0_Stf00.Image = System.Drawing.Image.FromFile("images/J3_Op0_Shot2_0_Stf00.png")
		
		' These are the same ten boxes as the Shot2 group, with the digit 3. The J2 lines again
		' skip a plain Shot3_0 box.
		PicJ1_Shot3_0.Image = System.Drawing.Image.FromFile("images/J1_Shot3_0.png")
		PicJ1_Shot3_1.Image = System.Drawing.Image.FromFile("images/J1_Shot3_1.png")
		PicJ1_Shot3_0_Stf00.Image = System.Drawing.Image.FromFile("images/J1_Shot3_0_Stf00.png")
		PicJ2_Shot3_1.Image = System.Drawing.Image.FromFile("images/J2_Shot3_1.png")
		PicJ2_Shot3_0_Stf00.Image = System.Drawing.Image.FromFile("images/J2_Shot3_0_Stf00.png")
		PicJ2_Op0_Shot3_0_Stf00.Image = System.Drawing.Image.FromFile("images/J2_Op0_Shot3_0_Stf00.png")
		PicJ3_Shot3_0.Image = System.Drawing.Image.FromFile("images/J3_Shot3_0.png")
		PicJ3_Shot3_1.Image = System.Drawing.Image.FromFile("images/J3_Shot3_1.png")
		PicJ3_Shot3_0_Stf00.Image = System.Drawing.Image.FromFile("images/J3_Shot3_0_Stf00.png")
		PicJ3_Op0_Shot3_0_Stf00.Image = System.Drawing.Image.FromFile("images/J3_Op0_Shot3_0_Stf00.png")
		
		' This is the last shot group, with the digit 4 and the same ten boxes. It ends the run of
		' shot images before the Szak and stage groups begin.
		PicJ1_Shot4_0.Image = System.Drawing.Image.FromFile("images/J1_Shot4_0.png")
		PicJ1_Shot4_1.Image = System.Drawing.Image.FromFile("images/J1_Shot4_1.png")
		PicJ1_Shot4_0_Stf00.Image = System.Drawing.Image.FromFile("images/J1_Shot4_0_Stf00.png")
		PicJ2_Shot4_1.Image = System.Drawing.Image.FromFile("images/J2_Shot4_1.png")
		PicJ2_Shot4_0_Stf00.Image = System.Drawing.Image.FromFile("images/J2_Shot4_0_Stf00.png")
		PicJ2_Op0_Shot4_0_Stf00.Image = System.Drawing.Image.FromFile("images/J2_Op0_Shot4_0_Stf00.png")
		PicJ3_Shot4_0.Image = System.Drawing.Image.FromFile("images/J3_Shot4_0.png")
		PicJ3_Shot4_1.Image = System.Drawing.Image.FromFile("images/J3_Shot4_1.png")
		PicJ3_Shot4_0_Stf00.Image = System.Drawing.Image.FromFile("images/J3_Shot4_0_Stf00.png")
		PicJ3_Op0_Shot4_0_Stf00.Image = System.Drawing.Image.FromFile("images/J3_Op0_Shot4_0_Stf00.png")
		
		
		' Szak1_0 has one Bkf00 box and three Val boxes, 00 to 02. Szak2_0 and Szak3_0 further
		' down each have four Val boxes, 00 to 03, so the three Szak groups differ in size.
		PicSzak1_0.Image = System.Drawing.Image.FromFile("images/Szak1_0.png")
		PicSzak1_0_Bkf00.Image = System.Drawing.Image.FromFile("images/Szak1_0_Bkf00.png")
		PicSzak1_0_Val00.Image = System.Drawing.Image.FromFile("images/Szak1_0_Val00.png")
		PicSzak1_0_Val01.Image = System.Drawing.Image.FromFile("images/Szak1_0_Val01.png")
		PicSzak1_0_Val02.Image = System.Drawing.Image.FromFile("images/Szak1_0_Val02.png")
		
		' In this group only frames 1 and 2 have plain boxes, and frame 0 is loaded only as its
		' Bkf00 box. The lines list plain frames first, then Bkf boxes, then Val boxes. Many stage
		' groups below keep that order, and the ones that do not are pointed out where they occur.
		PicSt1_Tfs0_1.Image = System.Drawing.Image.FromFile("images/St1_Tfs0_1.png")
		PicSt1_Tfs0_2.Image = System.Drawing.Image.FromFile("images/St1_Tfs0_2.png")
		PicSt1_Tfs0_0_Bkf00.Image = System.Drawing.Image.FromFile("images/St1_Tfs0_0_Bkf00.png")
		PicSt1_Tfs0_2_Bkf00.Image = System.Drawing.Image.FromFile("images/St1_Tfs0_2_Bkf00.png")
		PicSt1_Tfs0_1_Val00.Image = System.Drawing.Image.FromFile("images/St1_Tfs0_1_Val00.png")
		PicSt1_Tfs0_2_Val00.Image = System.Drawing.Image.FromFile("images/St1_Tfs0_2_Val00.png")
		PicSt1_Tfs0_2_Val01.Image = System.Drawing.Image.FromFile("images/St1_Tfs0_2_Val01.png")
		PicSt1_Tfs0_2_Val02.Image = System.Drawing.Image.FromFile("images/St1_Tfs0_2_Val02.png")
		
		' The plain boxes of St1_Tfs1 run from 3 to 7, picking up where St1_Tfs0 stopped at 2. Its
		' suffixed boxes, however, name frames 0, 1, 5, 6 and 7. A suffixed box's frame number
		' need not match any plain box of the same group.
		PicSt1_Tfs1_3.Image = System.Drawing.Image.FromFile("images/St1_Tfs1_3.png")
		PicSt1_Tfs1_4.Image = System.Drawing.Image.FromFile("images/St1_Tfs1_4.png")
		PicSt1_Tfs1_5.Image = System.Drawing.Image.FromFile("images/St1_Tfs1_5.png")
		PicSt1_Tfs1_6.Image = System.Drawing.Image.FromFile("images/St1_Tfs1_6.png")
		PicSt1_Tfs1_7.Image = System.Drawing.Image.FromFile("images/St1_Tfs1_7.png")
		' Frame 1 has three Bkf boxes, 00 to 02, and no plain box in this group.
		PicSt1_Tfs1_1_Bkf00.Image = System.Drawing.Image.FromFile("images/St1_Tfs1_1_Bkf00.png")
		PicSt1_Tfs1_1_Bkf01.Image = System.Drawing.Image.FromFile("images/St1_Tfs1_1_Bkf01.png")
		PicSt1_Tfs1_1_Bkf02.Image = System.Drawing.Image.FromFile("images/St1_Tfs1_1_Bkf02.png")
		PicSt1_Tfs1_0_Val00.Image = System.Drawing.Image.FromFile("images/St1_Tfs1_0_Val00.png")
		PicSt1_Tfs1_1_Val00.Image = System.Drawing.Image.FromFile("images/St1_Tfs1_1_Val00.png")
		PicSt1_Tfs1_5_Val00.Image = System.Drawing.Image.FromFile("images/St1_Tfs1_5_Val00.png")
		PicSt1_Tfs1_6_Val00.Image = System.Drawing.Image.FromFile("images/St1_Tfs1_6_Val00.png")
		PicSt1_Tfs1_6_Val01.Image = System.Drawing.Image.FromFile("images/St1_Tfs1_6_Val01.png")
		PicSt1_Tfs1_7_Val00.Image = System.Drawing.Image.FromFile("images/St1_Tfs1_7_Val00.png")
		
		
		' St1 goes from Tfs1 straight to Tfs4, and no Tfs2 or Tfs3 boxes are loaded in this
		' method. St1_Tfs4 has one plain box, frame 0. Its Bkf boxes are on frame 1 and its Val
		' boxes on frame 2.
		PicSt1_Tfs4_0.Image = System.Drawing.Image.FromFile("images/St1_Tfs4_0.png")
		PicSt1_Tfs4_1_Bkf00.Image = System.Drawing.Image.FromFile("images/St1_Tfs4_1_Bkf00.png")
		PicSt1_Tfs4_1_Bkf01.Image = System.Drawing.Image.FromFile("images/St1_Tfs4_1_Bkf01.png")
		PicSt1_Tfs4_1_Bkf02.Image = System.Drawing.Image.FromFile("images/St1_Tfs4_1_Bkf02.png")
		PicSt1_Tfs4_2_Val00.Image = System.Drawing.Image.FromFile("images/St1_Tfs4_2_Val00.png")
		PicSt1_Tfs4_2_Val01.Image = System.Drawing.Image.FromFile("images/St1_Tfs4_2_Val01.png")
		
		' St1_Tfs5 has eight plain frames, 0 to 7. Frame 8 is loaded here only as its Bkf00 box
		' and, below, its Val00 box.
		PicSt1_Tfs5_0.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_0.png")
		PicSt1_Tfs5_1.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_1.png")
		PicSt1_Tfs5_2.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_2.png")
		PicSt1_Tfs5_3.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_3.png")
		PicSt1_Tfs5_4.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_4.png")
		PicSt1_Tfs5_5.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_5.png")
		PicSt1_Tfs5_6.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_6.png")
		PicSt1_Tfs5_7.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_7.png")
		PicSt1_Tfs5_8_Bkf00.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_8_Bkf00.png")
		
		' St1_Tfs5 has ten Val boxes. Frames 0 and 1 have three each, 00 to 02, and frames 2, 3, 5
		' and 8 have one each. Frames 4, 6 and 7 have no Val box.
		PicSt1_Tfs5_0_Val00.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_0_Val00.png")
		PicSt1_Tfs5_0_Val01.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_0_Val01.png")
		PicSt1_Tfs5_0_Val02.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_0_Val02.png")
		PicSt1_Tfs5_1_Val00.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_1_Val00.png")
		PicSt1_Tfs5_1_Val01.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_1_Val01.png")
		PicSt1_Tfs5_1_Val02.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_1_Val02.png")
		PicSt1_Tfs5_2_Val00.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_2_Val00.png")
		PicSt1_Tfs5_3_Val00.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_3_Val00.png")
		PicSt1_Tfs5_5_Val00.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_5_Val00.png")
		PicSt1_Tfs5_8_Val00.Image = System.Drawing.Image.FromFile("images/St1_Tfs5_8_Val00.png")
		
		
		' Suffix numbers such as Hou00, Bkf00 and Val00 are padded to two digits, while frame
		' numbers are not, as St1_Fbs0_10 further down shows. Suffixes can also stack:
		' Fbs0_0_Hou00_Val00 is a separate box and file from Fbs0_0_Hou00.
		PicSt1_Fbs0_0.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_0.png")
		PicSt1_Fbs0_1.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_1.png")
		PicSt1_Fbs0_2.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_2.png")
		PicSt1_Fbs0_3.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_3.png")
		PicSt1_Fbs0_4.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_4.png")
		PicSt1_Fbs0_5.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_5.png")
		PicSt1_Fbs0_6.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_6.png")
		PicSt1_Fbs0_0_Hou00.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_0_Hou00.png")
		PicSt1_Fbs0_0_Bkf00.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_0_Bkf00.png")
		PicSt1_Fbs0_0_Hou00_Val00.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_0_Hou00_Val00.png")
		PicSt1_Fbs0_1_Val00.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_1_Val00.png")
		PicSt1_Fbs0_2_Val00.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_2_Val00.png")
		PicSt1_Fbs0_3_Val00.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_3_Val00.png")
		PicSt1_Fbs0_3_Val01.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_3_Val01.png")
		PicSt1_Fbs0_5_Val00.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_5_Val00.png")
		
		' This block continues St1_Fbs0 with frames 7 to 10 under the same name, set apart from
		' the block above only by a blank line. Frame 9 carries two Hou boxes, 00 and 01, each
		' with its own Val00 box.
		PicSt1_Fbs0_7.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_7.png")
		PicSt1_Fbs0_8.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_8.png")
		PicSt1_Fbs0_9.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_9.png")
		PicSt1_Fbs0_10.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_10.png")
		PicSt1_Fbs0_9_Hou00.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_9_Hou00.png")
		PicSt1_Fbs0_9_Hou01.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_9_Hou01.png")
		PicSt1_Fbs0_9_Bkf00.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_9_Bkf00.png")
		PicSt1_Fbs0_10_Bkf00.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_10_Bkf00.png")
		PicSt1_Fbs0_7_Val00.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_7_Val00.png")
		PicSt1_Fbs0_9_Hou00_Val00.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_9_Hou00_Val00.png")
		PicSt1_Fbs0_9_Hou01_Val00.Image = System.Drawing.Image.FromFile("images/St1_Fbs0_9_Hou01_Val00.png")
		
		' St2_Sfs0 has plain frames 1 to 4. Across the St2_Sfs groups the plain frame numbers keep
		' climbing instead of restarting: 1 to 4 here, 5 and 6 in Sfs1, 7 and 8 in Sfs2, 9 to 11
		' in Sfs3 and 12 to 16 in Sfs4. The Val boxes, by contrast, start again from frame 0 in
		' each group.
		PicSt2_Sfs0_1.Image = System.Drawing.Image.FromFile("images/St2_Sfs0_1.png")
		PicSt2_Sfs0_2.Image = System.Drawing.Image.FromFile("images/St2_Sfs0_2.png")
		PicSt2_Sfs0_3.Image = System.Drawing.Image.FromFile("images/St2_Sfs0_3.png")
		PicSt2_Sfs0_4.Image = System.Drawing.Image.FromFile("images/St2_Sfs0_4.png")
		PicSt2_Sfs0_0_Bkf00.Image = System.Drawing.Image.FromFile("images/St2_Sfs0_0_Bkf00.png")
		PicSt2_Sfs0_1_Bkf00.Image = System.Drawing.Image.FromFile("images/St2_Sfs0_1_Bkf00.png")
		PicSt2_Sfs0_1_Bkf01.Image = System.Drawing.Image.FromFile("images/St2_Sfs0_1_Bkf01.png")
		' There are six Val boxes here: one each for frames 0, 2, 3 and 4, and two, 00 and 01, for
		' frame 1.
		PicSt2_Sfs0_0_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs0_0_Val00.png")
		PicSt2_Sfs0_1_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs0_1_Val00.png")
		PicSt2_Sfs0_1_Val01.Image = System.Drawing.Image.FromFile("images/St2_Sfs0_1_Val01.png")
		PicSt2_Sfs0_2_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs0_2_Val00.png")
		PicSt2_Sfs0_3_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs0_3_Val00.png")
		PicSt2_Sfs0_4_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs0_4_Val00.png")
		
		' Szak2 sits between the St2 groups in load order, but its name has no St prefix. A search
		' for St2_ does not reach these lines.
		PicSzak2_0.Image = System.Drawing.Image.FromFile("images/Szak2_0.png")
		' This box and its file use the spelling "BKf00", while the other groups use "Bkf00". A
		' search for one spelling will not find this pair.
		PicSzak2_0_BKf00.Image = System.Drawing.Image.FromFile("images/Szak2_0_BKf00.png")
		' Szak2_0 has four Val boxes, 00 to 03, one more than Szak1_0.
		PicSzak2_0_Val00.Image = System.Drawing.Image.FromFile("images/Szak2_0_Val00.png")
		PicSzak2_0_Val01.Image = System.Drawing.Image.FromFile("images/Szak2_0_Val01.png")
		PicSzak2_0_Val02.Image = System.Drawing.Image.FromFile("images/Szak2_0_Val02.png")
		PicSzak2_0_Val03.Image = System.Drawing.Image.FromFile("images/Szak2_0_Val03.png")
		
		' Here Hou0 stands after St2_, where other stage groups put Sfs0 or Fbs0. Elsewhere, Hou00
		' and Hou01 appear as suffixes after a frame number. A search for Hou0 matches both kinds,
		' and a search for Hou00 matches only the suffix kind. This group's plain frames run from
		' 2 to 6.
		PicSt2_Hou0_2.Image = System.Drawing.Image.FromFile("images/St2_Hou0_2.png")
		PicSt2_Hou0_3.Image = System.Drawing.Image.FromFile("images/St2_Hou0_3.png")
		PicSt2_Hou0_4.Image = System.Drawing.Image.FromFile("images/St2_Hou0_4.png")
		PicSt2_Hou0_5.Image = System.Drawing.Image.FromFile("images/St2_Hou0_5.png")
		PicSt2_Hou0_6.Image = System.Drawing.Image.FromFile("images/St2_Hou0_6.png")
		PicSt2_Hou0_6_Bkf00.Image = System.Drawing.Image.FromFile("images/St2_Hou0_6_Bkf00.png")
		PicSt2_Hou0_2_Val00.Image = System.Drawing.Image.FromFile("images/St2_Hou0_2_Val00.png")
		PicSt2_Hou0_2_Val01.Image = System.Drawing.Image.FromFile("images/St2_Hou0_2_Val01.png")
		PicSt2_Hou0_3_Val00.Image = System.Drawing.Image.FromFile("images/St2_Hou0_3_Val00.png")
		PicSt2_Hou0_6_Val00.Image = System.Drawing.Image.FromFile("images/St2_Hou0_6_Val00.png")
		
		' These three lines continue the Val series of frame 6 that St2_Hou0_6_Val00 begins in the
		' block above. Frame 6 thus has four Val boxes, 00 to 03, split over two blocks.
		PicSt2_Hou0_6_Val01.Image = System.Drawing.Image.FromFile("images/St2_Hou0_6_Val01.png")
		PicSt2_Hou0_6_Val02.Image = System.Drawing.Image.FromFile("images/St2_Hou0_6_Val02.png")
		PicSt2_Hou0_6_Val03.Image = System.Drawing.Image.FromFile("images/St2_Hou0_6_Val03.png")
		
		' Frame 7 and its Val00 are loaded after the Val boxes of the other frames rather than
		' next to plain frames 2 to 6. This group therefore does not keep the plain, Bkf, Val
		' order.
		PicSt2_Hou0_7.Image = System.Drawing.Image.FromFile("images/St2_Hou0_7.png")
		PicSt2_Hou0_7_Val00.Image = System.Drawing.Image.FromFile("images/St2_Hou0_7_Val00.png")
		
		
		
		' St2_Sfs1 loads plain frames 5 and 6 only. Its Bkf boxes are on frames 0 and 1. Its Val
		' boxes are on frames 0, 2, 3, 4 and 5, and frame 5 has three of them.
		PicSt2_Sfs1_5.Image = System.Drawing.Image.FromFile("images/St2_Sfs1_5.png")
		PicSt2_Sfs1_6.Image = System.Drawing.Image.FromFile("images/St2_Sfs1_6.png")
		PicSt2_Sfs1_0_Bkf00.Image = System.Drawing.Image.FromFile("images/St2_Sfs1_0_Bkf00.png")
		PicSt2_Sfs1_1_Bkf00.Image = System.Drawing.Image.FromFile("images/St2_Sfs1_1_Bkf00.png")
		PicSt2_Sfs1_0_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs1_0_Val00.png")
		PicSt2_Sfs1_2_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs1_2_Val00.png")
		PicSt2_Sfs1_3_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs1_3_Val00.png")
		PicSt2_Sfs1_4_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs1_4_Val00.png")
		PicSt2_Sfs1_5_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs1_5_Val00.png")
		PicSt2_Sfs1_5_Val01.Image = System.Drawing.Image.FromFile("images/St2_Sfs1_5_Val01.png")
		PicSt2_Sfs1_5_Val02.Image = System.Drawing.Image.FromFile("images/St2_Sfs1_5_Val02.png")
		
		' St2_Sfs2 has plain frames 7 and 8 and Bkf boxes on frames 0 and 1. It has nine Val
		' boxes: one each on frames 0, 2, 3 and 4, three on frame 5 and two on frame 7.
		PicSt2_Sfs2_7.Image = System.Drawing.Image.FromFile("images/St2_Sfs2_7.png")
		PicSt2_Sfs2_8.Image = System.Drawing.Image.FromFile("images/St2_Sfs2_8.png")
		PicSt2_Sfs2_0_Bkf00.Image = System.Drawing.Image.FromFile("images/St2_Sfs2_0_Bkf00.png")
		PicSt2_Sfs2_1_Bkf00.Image = System.Drawing.Image.FromFile("images/St2_Sfs2_1_Bkf00.png")
		PicSt2_Sfs2_0_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs2_0_Val00.png")
		PicSt2_Sfs2_2_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs2_2_Val00.png")
		PicSt2_Sfs2_3_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs2_3_Val00.png")
		PicSt2_Sfs2_4_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs2_4_Val00.png")
		PicSt2_Sfs2_5_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs2_5_Val00.png")
		PicSt2_Sfs2_5_Val01.Image = System.Drawing.Image.FromFile("images/St2_Sfs2_5_Val01.png")
		PicSt2_Sfs2_5_Val02.Image = System.Drawing.Image.FromFile("images/St2_Sfs2_5_Val02.png")
		PicSt2_Sfs2_7_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs2_7_Val00.png")
		PicSt2_Sfs2_7_Val01.Image = System.Drawing.Image.FromFile("images/St2_Sfs2_7_Val01.png")
		
		' St2_Sfs3 has plain frames 9 to 11 and Bkf00 boxes on frames 0 and 11. It has ten Val
		' boxes, of which frame 9 has three and frame 5 has two.
		PicSt2_Sfs3_9.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_9.png")
		PicSt2_Sfs3_10.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_10.png")
		PicSt2_Sfs3_11.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_11.png")
		PicSt2_Sfs3_0_Bkf00.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_0_Bkf00.png")
		PicSt2_Sfs3_11_Bkf00.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_11_Bkf00.png")
		PicSt2_Sfs3_0_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_0_Val00.png")
		PicSt2_Sfs3_2_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_2_Val00.png")
		PicSt2_Sfs3_3_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_3_Val00.png")
		PicSt2_Sfs3_4_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_4_Val00.png")
		PicSt2_Sfs3_5_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_5_Val00.png")
		PicSt2_Sfs3_5_Val01.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_5_Val01.png")
		PicSt2_Sfs3_9_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_9_Val00.png")
		PicSt2_Sfs3_9_Val01.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_9_Val01.png")
		PicSt2_Sfs3_9_Val02.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_9_Val02.png")
		PicSt2_Sfs3_11_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs3_11_Val00.png")
		
		' St2_Sfs4 has plain frames 12 to 16. Its first Bkf boxes name frame 11, which is also a
		' plain frame of St2_Sfs3. St2_Sfs3_11_Bkf00 and St2_Sfs4_11_Bkf00 are different boxes
		' loaded from different files, told apart only by the Sfs digit.
		PicSt2_Sfs4_12.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_12.png")
		PicSt2_Sfs4_13.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_13.png")
		PicSt2_Sfs4_14.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_14.png")
		PicSt2_Sfs4_15.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_15.png")
		PicSt2_Sfs4_16.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_16.png")
		PicSt2_Sfs4_11_Bkf00.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_11_Bkf00.png")
		PicSt2_Sfs4_11_Bkf01.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_11_Bkf01.png")
		PicSt2_Sfs4_12_Bkf00.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_12_Bkf00.png")
		
		' St2_Sfs4 has eleven Val boxes. Frame 3 has three, frames 9 and 11 have two each, and
		' frames 0, 1, 4 and 13 have one each.
		PicSt2_Sfs4_0_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_0_Val00.png")
		PicSt2_Sfs4_1_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_1_Val00.png")
		PicSt2_Sfs4_3_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_3_Val00.png")
		PicSt2_Sfs4_3_Val01.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_3_Val01.png")
		PicSt2_Sfs4_3_Val02.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_3_Val02.png")
		PicSt2_Sfs4_4_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_4_Val00.png")
		PicSt2_Sfs4_9_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_9_Val00.png")
		PicSt2_Sfs4_9_Val01.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_9_Val01.png")
		PicSt2_Sfs4_11_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_11_Val00.png")
		PicSt2_Sfs4_11_Val01.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_11_Val01.png")
		PicSt2_Sfs4_13_Val00.Image = System.Drawing.Image.FromFile("images/St2_Sfs4_13_Val00.png")
		
		' The names ending in "o" are separate files from the same names without it further down,
		' such as PicSt2_Mbs0_0_Bkf01o and PicSt2_Mbs0_0_Bkf01. Both are loaded into different
		' boxes, so dropping or adding the suffix on one line would load the same picture into two
		' boxes.
		PicSt2_Mbs0_0_Bkf00o.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_0_Bkf00o.png")
		PicSt2_Mbs0_0_Bkf01o.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_0_Bkf01o.png")
		PicSt2_Mbs0_0_Bkf02o.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_0_Bkf02o.png")
		' The o set and the plain set below are not mirrors. The o set has Bkf00 to Bkf02 and
		' Val00 and Val01 for frame 0. The plain set has only Bkf01 and Val00 for that frame.
		PicSt2_Mbs0_0_Val00o.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_0_Val00o.png")
		PicSt2_Mbs0_0_Val01o.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_0_Val01o.png")
		
		' St2_Mbs0 has seven plain frames, 0 to 6. Its Val boxes are on frames 0, 1, 2, 4 and 6,
		' with two on frame 2.
		PicSt2_Mbs0_0.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_0.png")
		PicSt2_Mbs0_1.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_1.png")
		PicSt2_Mbs0_2.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_2.png")
		PicSt2_Mbs0_3.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_3.png")
		PicSt2_Mbs0_4.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_4.png")
		PicSt2_Mbs0_5.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_5.png")
		PicSt2_Mbs0_6.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_6.png")
		PicSt2_Mbs0_0_Bkf01.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_0_Bkf01.png")
		PicSt2_Mbs0_0_Val00.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_0_Val00.png")
		PicSt2_Mbs0_1_Val00.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_1_Val00.png")
		PicSt2_Mbs0_2_Val00.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_2_Val00.png")
		PicSt2_Mbs0_2_Val01.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_2_Val01.png")
		PicSt2_Mbs0_4_Val00.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_4_Val00.png")
		PicSt2_Mbs0_6_Val00.Image = System.Drawing.Image.FromFile("images/St2_Mbs0_6_Val00.png")
		
		' St2_Fbs2 has thirteen plain frames, 2 to 14, and no St2_Fbs0 or St2_Fbs1 boxes are
		' loaded in this method. Its Bkf boxes sit on frame 1, which has three of them, and on
		' frames 4 and 5.
		PicSt2_Fbs2_2.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_2.png")
		PicSt2_Fbs2_3.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_3.png")
		PicSt2_Fbs2_4.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_4.png")
		PicSt2_Fbs2_5.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_5.png")
		PicSt2_Fbs2_6.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_6.png")
		PicSt2_Fbs2_7.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_7.png")
		PicSt2_Fbs2_8.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_8.png")
		PicSt2_Fbs2_9.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_9.png")
		PicSt2_Fbs2_10.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_10.png")
		PicSt2_Fbs2_11.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_11.png")
		PicSt2_Fbs2_12.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_12.png")
		PicSt2_Fbs2_13.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_13.png")
		PicSt2_Fbs2_14.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_14.png")
		PicSt2_Fbs2_1_Bkf00.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_1_Bkf00.png")
		PicSt2_Fbs2_1_Bkf01.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_1_Bkf01.png")
		PicSt2_Fbs2_1_Bkf02.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_1_Bkf02.png")
		PicSt2_Fbs2_4_Bkf00.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_4_Bkf00.png")
		PicSt2_Fbs2_5_Bkf00.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_5_Bkf00.png")
		
		' Frames 0 and 1 have Val boxes but no plain box here. Frame 1 has three Val boxes, 00 to
		' 02.
		PicSt2_Fbs2_0_Val00.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_0_Val00.png")
		PicSt2_Fbs2_1_Val00.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_1_Val00.png")
		PicSt2_Fbs2_1_Val01.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_1_Val01.png")
		PicSt2_Fbs2_1_Val02.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_1_Val02.png")
		
		' These are twelve more Val boxes for St2_Fbs2. Frames 5 and 6 have three each, frame 8
		' has two, and frames 2, 4, 10 and 12 have one each.
		PicSt2_Fbs2_2_Val00.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_2_Val00.png")
		PicSt2_Fbs2_4_Val00.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_4_Val00.png")
		PicSt2_Fbs2_5_Val00.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_5_Val00.png")
		PicSt2_Fbs2_5_Val01.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_5_Val01.png")
		PicSt2_Fbs2_5_Val02.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_5_Val02.png")
		PicSt2_Fbs2_6_Val00.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_6_Val00.png")
		PicSt2_Fbs2_6_Val01.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_6_Val01.png")
		PicSt2_Fbs2_6_Val02.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_6_Val02.png")
		PicSt2_Fbs2_8_Val00.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_8_Val00.png")
		PicSt2_Fbs2_8_Val01.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_8_Val01.png")
		PicSt2_Fbs2_10_Val00.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_10_Val00.png")
		PicSt2_Fbs2_12_Val00.Image = System.Drawing.Image.FromFile("images/St2_Fbs2_12_Val00.png")
		
		' Szak3_0 has the same layout as Szak2_0, with one Bkf00 box and four Val boxes. It spells
		' Bkf with a lowercase k in both the box and the file.
		PicSzak3_0.Image = System.Drawing.Image.FromFile("images/Szak3_0.png")
		PicSzak3_0_Bkf00.Image = System.Drawing.Image.FromFile("images/Szak3_0_Bkf00.png")
		PicSzak3_0_Val00.Image = System.Drawing.Image.FromFile("images/Szak3_0_Val00.png")
		PicSzak3_0_Val01.Image = System.Drawing.Image.FromFile("images/Szak3_0_Val01.png")
		PicSzak3_0_Val02.Image = System.Drawing.Image.FromFile("images/Szak3_0_Val02.png")
		PicSzak3_0_Val03.Image = System.Drawing.Image.FromFile("images/Szak3_0_Val03.png")
		
		' St3_Sfs0 has a single plain frame, 2. Frame 1 has two Bkf boxes and three Val boxes,
		' frame 0 has one of each, and frame 2 has a Val00.
		PicSt3_Sfs0_2.Image = System.Drawing.Image.FromFile("images/St3_Sfs0_2.png")
		PicSt3_Sfs0_0_Bkf00.Image = System.Drawing.Image.FromFile("images/St3_Sfs0_0_Bkf00.png")
		PicSt3_Sfs0_1_Bkf00.Image = System.Drawing.Image.FromFile("images/St3_Sfs0_1_Bkf00.png")
		PicSt3_Sfs0_1_Bkf01.Image = System.Drawing.Image.FromFile("images/St3_Sfs0_1_Bkf01.png")
		PicSt3_Sfs0_0_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs0_0_Val00.png")
		PicSt3_Sfs0_1_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs0_1_Val00.png")
		PicSt3_Sfs0_1_Val01.Image = System.Drawing.Image.FromFile("images/St3_Sfs0_1_Val01.png")
		PicSt3_Sfs0_1_Val02.Image = System.Drawing.Image.FromFile("images/St3_Sfs0_1_Val02.png")
		PicSt3_Sfs0_2_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs0_2_Val00.png")
		
		
		' St3 goes from Sfs0 to Sfs2, and no St3_Sfs1 boxes are loaded in this method. This group
		' opens with the Hou boxes of frame 1, ahead of its plain frames 3 to 7. Frame 1 has its
		' own Val00 and also a Val00 under each Hou box, which makes three different files.
		PicSt3_Sfs2_1_Hou00.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_1_Hou00.png")
		PicSt3_Sfs2_1_Hou01.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_1_Hou01.png")
		PicSt3_Sfs2_3.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_3.png")
		PicSt3_Sfs2_4.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_4.png")
		PicSt3_Sfs2_5.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_5.png")
		PicSt3_Sfs2_6.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_6.png")
		PicSt3_Sfs2_7.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_7.png")
		PicSt3_Sfs2_4_Bkf00.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_4_Bkf00.png")
		PicSt3_Sfs2_1_Hou00_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_1_Hou00_Val00.png")
		PicSt3_Sfs2_1_Hou01_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_1_Hou01_Val00.png")
		PicSt3_Sfs2_1_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_1_Val00.png")
		PicSt3_Sfs2_3_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_3_Val00.png")
		PicSt3_Sfs2_4_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_4_Val00.png")
		PicSt3_Sfs2_5_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_5_Val00.png")
		PicSt3_Sfs2_6_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs2_6_Val00.png")
		
		' St3_Sfs3 has plain frames 8 and 9.
		PicSt3_Sfs3_8.Image = System.Drawing.Image.FromFile("images/St3_Sfs3_8.png")
		PicSt3_Sfs3_9.Image = System.Drawing.Image.FromFile("images/St3_Sfs3_9.png")
		' The box names here use "BKf" while the file names use "Bkf". The load still finds the
		' file because Windows matches file names without regard to case on its usual file
		' systems. A case-sensitive search for the file name, however, will not find these boxes.
		PicSt3_Sfs3_4_BKf00.Image = System.Drawing.Image.FromFile("images/St3_Sfs3_4_Bkf00.png")
		PicSt3_Sfs3_9_BKf00.Image = System.Drawing.Image.FromFile("images/St3_Sfs3_9_Bkf00.png")
		' Frame 1 of St3_Sfs3 has two Hou boxes, each with a Val00 of its own, as in St3_Sfs2
		' above.
		PicSt3_Sfs3_1_Hou00.Image = System.Drawing.Image.FromFile("images/St3_Sfs3_1_Hou00.png")
		PicSt3_Sfs3_1_Hou01.Image = System.Drawing.Image.FromFile("images/St3_Sfs3_1_Hou01.png")
		PicSt3_Sfs3_1_Hou00_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs3_1_Hou00_Val00.png")
		PicSt3_Sfs3_1_Hou01_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs3_1_Hou01_Val00.png")
		' The Val boxes here are on frames 5, 6, 8 and 9, with two on frame 6. Frame 9 has both a
		' BKf00 box and a Val00 box.
		PicSt3_Sfs3_5_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs3_5_Val00.png")
		PicSt3_Sfs3_6_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs3_6_Val00.png")
		PicSt3_Sfs3_6_Val01.Image = System.Drawing.Image.FromFile("images/St3_Sfs3_6_Val01.png")
		PicSt3_Sfs3_8_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs3_8_Val00.png")
		PicSt3_Sfs3_9_Val00.Image = System.Drawing.Image.FromFile("images/St3_Sfs3_9_Val00.png")
		
		' St3_Fbs0 has eight plain frames, 10 to 17, Hou boxes on frame 1, and Bkf boxes on frame
		' 4 and on frame 15, which has two. Its name matches St1_Fbs0 apart from the stage digit,
		' so check that digit when copying lines between the two groups.
		PicSt3_Fbs0_10.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_10.png")
		PicSt3_Fbs0_11.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_11.png")
		PicSt3_Fbs0_12.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_12.png")
		PicSt3_Fbs0_13.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_13.png")
		PicSt3_Fbs0_14.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_14.png")
		PicSt3_Fbs0_15.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_15.png")
		PicSt3_Fbs0_16.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_16.png")
		PicSt3_Fbs0_17.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_17.png")
		PicSt3_Fbs0_1_Hou00.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_1_Hou00.png")
		PicSt3_Fbs0_1_Hou01.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_1_Hou01.png")
		PicSt3_Fbs0_4_Bkf00.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_4_Bkf00.png")
		PicSt3_Fbs0_15_Bkf00.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_15_Bkf00.png")
		PicSt3_Fbs0_15_Bkf01.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_15_Bkf01.png")
		' There are twelve Val boxes here: one under each Hou box of frame 1, one each on frames
		' 3, 8, 11 and 16, and two each on frames 12, 14 and 15.
		PicSt3_Fbs0_1_Hou00_Val00.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_1_Hou00_Val00.png")
		PicSt3_Fbs0_1_Hou01_Val00.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_1_Hou01_Val00.png")
		PicSt3_Fbs0_3_Val00.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_3_Val00.png")
		PicSt3_Fbs0_8_Val00.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_8_Val00.png")
		PicSt3_Fbs0_11_Val00.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_11_Val00.png")
		PicSt3_Fbs0_12_Val00.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_12_Val00.png")
		PicSt3_Fbs0_12_Val01.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_12_Val01.png")
		PicSt3_Fbs0_14_Val00.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_14_Val00.png")
		PicSt3_Fbs0_14_Val01.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_14_Val01.png")
		PicSt3_Fbs0_15_Val00.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_15_Val00.png")
		PicSt3_Fbs0_15_Val01.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_15_Val01.png")
		PicSt3_Fbs0_16_Val00.Image = System.Drawing.Image.FromFile("images/St3_Fbs0_16_Val00.png")
		
		' St4_Fbs0 has seventeen plain frames, 3 to 19, the longest plain run in this method. It
		' has a single Bkf box, on frame 4.
		PicSt4_Fbs0_3.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_3.png")
		PicSt4_Fbs0_4.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_4.png")
		PicSt4_Fbs0_5.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_5.png")
		PicSt4_Fbs0_6.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_6.png")
		PicSt4_Fbs0_7.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_7.png")
		PicSt4_Fbs0_8.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_8.png")
		PicSt4_Fbs0_9.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_9.png")
		PicSt4_Fbs0_10.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_10.png")
		PicSt4_Fbs0_11.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_11.png")
		PicSt4_Fbs0_12.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_12.png")
		PicSt4_Fbs0_13.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_13.png")
		PicSt4_Fbs0_14.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_14.png")
		PicSt4_Fbs0_15.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_15.png")
		PicSt4_Fbs0_16.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_16.png")
		PicSt4_Fbs0_17.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_17.png")
		PicSt4_Fbs0_18.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_18.png")
		PicSt4_Fbs0_19.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_19.png")
		PicSt4_Fbs0_4_Bkf00.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_4_Bkf00.png")
		' There are fourteen Val boxes here: four, 00 to 03, on frame 6, and one each on frames 0,
		' 2, 4, 5, 9, 12, 13, 15, 17 and 19. Frames 0 and 2 have Val boxes but no plain box.
		PicSt4_Fbs0_0_Val00.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_0_Val00.png")
		PicSt4_Fbs0_2_Val00.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_2_Val00.png")
		PicSt4_Fbs0_4_Val00.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_4_Val00.png")
		PicSt4_Fbs0_5_Val00.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_5_Val00.png")
		PicSt4_Fbs0_6_Val00.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_6_Val00.png")
		PicSt4_Fbs0_6_Val01.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_6_Val01.png")
		PicSt4_Fbs0_6_Val02.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_6_Val02.png")
		PicSt4_Fbs0_6_Val03.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_6_Val03.png")
		PicSt4_Fbs0_9_Val00.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_9_Val00.png")
		PicSt4_Fbs0_12_Val00.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_12_Val00.png")
		PicSt4_Fbs0_13_Val00.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_13_Val00.png")
		PicSt4_Fbs0_15_Val00.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_15_Val00.png")
		PicSt4_Fbs0_17_Val00.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_17_Val00.png")
		PicSt4_Fbs0_19_Val00.Image = System.Drawing.Image.FromFile("images/St4_Fbs0_19_Val00.png")
		
		
		' These five boxes follow none of the group patterns above. Zbak5b is the start of both
		' Zbak5b_y and Zbak5bb, so a search for Zbak5b finds all three lines. Searching for
		' Zbak5b.png hits only one file.
		PicZbak5b.Image = System.Drawing.Image.FromFile("images/Zbak5b.png")
		PicZbak5b_y.Image = System.Drawing.Image.FromFile("images/Zbak5b_y.png")
		PicZbak5bb.Image = System.Drawing.Image.FromFile("images/Zbak5bb.png")
		PicMyshot1ygy.Image = System.Drawing.Image.FromFile("images/Myshot1ygy.png")
		PicHahenen_0_7.Image = System.Drawing.Image.FromFile("images/Hahenen_0_7.png")
		
		' The Text boxes are spread over three places in this method: here, the block below, and
		' the block after the LayerCg14 boxes. A search for Text_ finds all seventeen of them.
		' Every one of their names ends in _1_1.
		PicText_GoodLuck_1_1.Image = System.Drawing.Image.FromFile("images/Text_GoodLuck_1_1.png")
		
		PicText_GameStart_1_1.Image = System.Drawing.Image.FromFile("images/Text_GameStart_1_1.png")
		PicText_Warning_1_1.Image = System.Drawing.Image.FromFile("images/Text_Warning_1_1.png")
		PicText_GameClear_1_1.Image = System.Drawing.Image.FromFile("images/Text_GameClear_1_1.png")
		
		PicText_StageNo_1_1.Image = System.Drawing.Image.FromFile("images/Text_StageNo_1_1.png")
		PicText_NextStage_1_1.Image = System.Drawing.Image.FromFile("images/Text_NextStage_1_1.png")
		' This box is loaded from JikiSuu01.png and is not named after its file. If that file is
		' renamed, search for this line by the box name.
		PicJikiSuu123.Image = System.Drawing.Image.FromFile("images/JikiSuu01.png")
		PicGameOver_J01.Image = System.Drawing.Image.FromFile("images/GameOver_J01.png")
		PicGameOver_J02.Image = System.Drawing.Image.FromFile("images/GameOver_J02.png")
		PicGameOver_J03.Image = System.Drawing.Image.FromFile("images/GameOver_J03.png")
		
		
		' The first LayerCg14 box has no number of its own, and the next two carry _02 and _03. No
		' _01 box is loaded in this method.
		PicLayerCg14.Image = System.Drawing.Image.FromFile("images/LayerCg14.png")
		PicLayerCg14_02.Image = System.Drawing.Image.FromFile("images/LayerCg14_02.png")
		PicLayerCg14_03.Image = System.Drawing.Image.FromFile("images/LayerCg14_03.png")
		
		
		' These are the last eleven Text boxes, and each is loaded from a file of the same name in
		' the images folder.
		PicText_StageEnd_1_1.Image = System.Drawing.Image.FromFile("images/Text_StageEnd_1_1.png")
		PicText_CGOA_1_1.Image = System.Drawing.Image.FromFile("images/Text_CGOA_1_1.png")
		PicText_AllClear_1_1.Image = System.Drawing.Image.FromFile("images/Text_AllClear_1_1.png")
		PicText_GoodShooter_1_1.Image = System.Drawing.Image.FromFile("images/Text_GoodShooter_1_1.png")
		PicText_ThankYou_1_1.Image = System.Drawing.Image.FromFile("images/Text_ThankYou_1_1.png")
		PicText_SRSG_1_1.Image = System.Drawing.Image.FromFile("images/Text_SRSG_1_1.png")
		PicText_LaserVulcan_1_1.Image = System.Drawing.Image.FromFile("images/Text_LaserVulcan_1_1.png")
		PicText_EnemyRoll_1_1.Image = System.Drawing.Image.FromFile("images/Text_EnemyRoll_1_1.png")
		PicText_FinalEnemy_1_1.Image = System.Drawing.Image.FromFile("images/Text_FinalEnemy_1_1.png")
		PicText_EndEnemyRoll_1_1.Image = System.Drawing.Image.FromFile("images/Text_EndEnemyRoll_1_1.png")
		PicText_CGCA_1_1.Image = System.Drawing.Image.FromFile("images/Text_CGCA_1_1.png")
		
		'**********
		
		Me.ContextMenuStrip = ContextMenuStrip1
		
		' Timer1 is enabled only after every load above has succeeded. If any load throws, this
		' line is never reached.
		Timer1.Enabled = True

	End Sub
	
End Class 
