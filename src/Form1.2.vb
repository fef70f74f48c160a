Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Visual Basic runs every field initializer in this class after the base Form constructor and
    ''' before this body. All the arrays below are therefore already allocated and zero-filled when
    ''' InitializeComponent starts. Creating a Form1 pays for the whole allocation up front, and a
    ''' second Form1 gets its own copy of every field and array.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' A class-level Dim is Private, so these fields are reachable only from within Form1 and its
    ''' partial files. They start with the values shown each time a Form1 is created.
    ''' </summary>
    Dim m_Back_No As Integer = 0
    ''' <summary>
    ''' m_Jiki_No starts at 1 and m_Jiki_Suu at 10. They are plain Integers like the other settings
    ''' fields, so the type sets no range on them and only the code that writes them can.
    ''' </summary>
    Dim m_Jiki_No As Integer = 1
    Dim m_Jiki_Suu As Integer = 10
    ''' <summary>
    ''' Fields ending in _On are Integer rather than Boolean and start at 0 or 1. The type allows
    ''' any Integer, so a test written as = 1 and one written as &lt;&gt; 0 disagree on a value such
    ''' as 2. Keep writers and readers to the same convention.
    ''' </summary>
    Dim m_Jiki_Suu_Gage_On As Integer = 1
    ''' <summary>
    ''' m_Lock_On and m_Laser_On each start at 0, while their _No partners start at 1. The two
    ''' halves of each pair therefore begin with different values.
    ''' </summary>
    Dim m_Lock_On As Integer = 0
    Dim m_Lock_On_No As Integer = 1
    Dim m_Laser_On As Integer = 0
    Dim m_Laser_On_No As Integer = 1
    Dim m_Lock_Panel_On As Integer = 0
    ''' <summary>
    ''' m_GameTime is the only field in this group that starts below zero, at -1200. The score and
    ''' count fields after it start at 0.
    ''' </summary>
    Dim m_GameTime As Integer = -1200
    ''' <summary>
    ''' The score fields are Integer. Under Visual Basic's default overflow checking, adding past
    ''' 2,147,483,647 raises an OverflowException rather than wrapping to a negative value.
    ''' </summary>
    Dim m_Score As Integer = 0
    Dim m_Score_p1 As Integer = 0
    Dim m_Score_p2 As Integer = 0
    Dim m_Score_p3 As Integer = 0
    Dim m_Score_On As Integer = 1
    ''' <summary>
    ''' These four counters are separate fields that start at 0. Nothing in their declarations ties
    ''' m_Totalsuu to the other three, so any sum must be kept up by the code that changes them.
    ''' </summary>
    Dim m_Gekituisuu As Integer = 0
    Dim m_Itemusuu As Integer = 0
    Dim m_CoinItemusuu As Integer = 0
    Dim m_Totalsuu As Integer = 0
    ''' <summary>
    ''' The three high-score fields are instance fields initialized to 0. Each new Form1 therefore
    ''' starts them at 0, whatever earlier Form1 instances in the same process held.
    ''' </summary>
    Dim m_HiScore_p1 As Integer = 0
    Dim m_HiScore_p2 As Integer = 0
    Dim m_HiScore_p3 As Integer = 0
    ''' <summary>
    ''' WG1366 and HG768 start at 1366 and 768. They are Dim fields, not Const, so any code in Form1
    ''' can reassign them regardless of the numbers in their names, and every later reader sees the
    ''' new value.
    ''' </summary>
    Dim WG1366 As Integer = 1366
    Dim HG768 As Integer = 768
    Dim B1280 As Integer = 1280
    ''' <summary>
    ''' B270 starts at 640 and B480 at 720, so the digits in these two names are not their values.
    ''' Work out sizes from the initializers, not the names.
    ''' </summary>
    Dim B270 As Integer = 640
    Dim B480 As Integer = 720
    ''' <summary>
    ''' The four ch_Back Dx initializers further down read WG's initializer, so changing 320 here
    ''' also changes their starting values.
    ''' </summary>
    Dim WG As Integer = 320
    ''' <summary>
    ''' HG starts at 0, unlike WG, which starts at 320.
    ''' </summary>
    Dim HG As Integer = 0
    ''' <summary>
    ''' igs1_1 starts at -1, one below the 0 that igs_max1_1 and iwfs1_1 start with.
    ''' </summary>
    Dim igs1_1 As Integer = -1
    Dim igs_max1_1 As Integer = 0
    Dim iwfs1_1 As Integer = 0
    Dim D2_1D As Integer = 1
    ''' <summary>
    ''' Click_Jiki_No and Click_Shot_No start at 0, while m_Jiki_No and the two Shot1_1_No counters
    ''' start at 1.
    ''' </summary>
    Dim Click_Jiki_No As Integer = 0
    Dim Click_Shot_No As Integer = 0
    Dim Tenmetu As Integer = 1
    Dim m_Muteki_Mode As Integer = 0
    Dim m_SpeedUp_On As Integer = 1
    Dim m_BackFire_On As Integer = 1
    ''' <summary>
    ''' Er5550 and Er6550 are ordinary fields, not constants. A reassignment anywhere in Form1
    ''' changes what every later reader of them gets.
    ''' </summary>
    Dim Er5550 As Integer = -5550
    Dim Er6550 As Integer = -6550
    ''' <summary>
    ''' On_Cnt, On_Px and On_Py all start at 0 and are single values per Form1, not per slot.
    ''' </summary>
    Dim On_Cnt As Integer = 0
    Dim On_Px As Integer = 0
    Dim On_Py As Integer = 0
    Dim m_Di_Blend_On As Integer = 0
    Dim m_Gage_On As Integer = 0
    Dim m_Gage_Y As Integer = 0
    Dim m_Mouse_On As Integer = 1
    ''' <summary>
    ''' The level fields start at different values: 5 here, then 2, 0, 4 and 0 for m_Blend_Level,
    ''' m_Back_Speed_Level, m_Back_Object_Level and m_Jiki_Speed_Level.
    ''' </summary>
    Dim m_Game_Level As Integer = 5
    ''' <summary>
    ''' m_AutoPlay_On, m_RePlay_Memo_On and m_RePlay_On all start at 0. Like the other _On fields,
    ''' each is an independent Integer, and nothing in the declarations keeps two of them from being
    ''' nonzero together.
    ''' </summary>
    Dim m_AutoPlay_On As Integer = 0
    Dim m_RePlay_Memo_On As Integer = 0
    Dim m_RePlay_On As Integer = 0
    Dim m_Teki_Bakuen_On As Integer = 1
    Dim m_Blend_Level As Integer = 2
    Dim m_Back_Speed_Level As Integer = 0
    Dim m_Back_Object_Level As Integer = 4
    Dim m_Jiki_Speed_Level As Integer = 0
    Dim m_Itemu_On As Integer = 1
    Dim m_Jiki_BladeCircle As Integer = 1
    Dim m_Kz_Stfr_On As Integer = 1
    Dim m_CdCg_Lf_On As Integer = 1
    Dim m_Jiki_Tenmetu As Integer = 0
    Dim m_Back_On As Integer = 1
    Dim m_Kabegami00_On As Integer = 1
    Dim m_Version_No As Integer = 1
    ''' <summary>
    ''' This field hides the Visual Basic Rnd function inside Form1, so an unqualified Rnd here
    ''' means this Random instance. On .NET Framework a parameterless Random is seeded from the tick
    ''' count. Instances created close together can give the same sequence, so reuse this one.
    ''' </summary>
    Dim Rnd As New Random()
    ''' <summary>
    ''' All four ch_Back groups start from the same values: -2550 for Px, 3550 for Py, WG for Dx and
    ''' 0 for Dy. Each group has its own fields, so changing one group leaves the others as they
    ''' were.
    ''' </summary>
    Dim ch_Back0_0_0_Px As Integer = -2550
    Dim ch_Back0_0_0_Py As Integer = 3550
    ''' <summary>
    ''' The initializers run in declaration order, so this copies 320 only because WG is declared
    ''' above it. Declared below WG, it would read 0. The value is copied once, so later changes to
    ''' WG do not reach the ch_Back Dx fields.
    ''' </summary>
    Dim ch_Back0_0_0_Dx As Integer = WG
    Dim ch_Back0_0_0_Dy As Integer = 0
    Dim ch_Back0_0_1_Px As Integer = -2550
    Dim ch_Back0_0_1_Py As Integer = 3550
    Dim ch_Back0_0_1_Dx As Integer = WG
    Dim ch_Back0_0_1_Dy As Integer = 0
    Dim ch_Back0_0_2_Px As Integer = -2550
    Dim ch_Back0_0_2_Py As Integer = 3550
    Dim ch_Back0_0_2_Dx As Integer = WG
    Dim ch_Back0_0_2_Dy As Integer = 0
    ''' <summary>
    ''' The W0 group matches the three numbered groups field for field. Its names differ from the
    ''' first group only by the _W0 suffix, so a slip between them still compiles.
    ''' </summary>
    Dim ch_Back0_0_0_W0_Px As Integer = -2550
    Dim ch_Back0_0_0_W0_Py As Integer = 3550
    Dim ch_Back0_0_0_W0_Dx As Integer = WG
    Dim ch_Back0_0_0_W0_Dy As Integer = 0
    ''' <summary>
    ''' Four entries, indexed 0 through 3, shared by all four Op arrays.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Px(3) As Integer
    Dim ch_Jiki1_1_Op1_1_Py(3) As Integer
    Dim ch_Jiki1_1_Op1_1_Dx(3) As Integer
    Dim ch_Jiki1_1_Op1_1_Dy(3) As Integer
    ''' <summary>
    ''' The shot arrays all share the upper bound 139, giving 140 slots indexed 0 through 139. Any
    ''' shot index must stay within that range in every parallel array. Positions and direction
    ''' values are Double, while Dx and Dy are Integer.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Px(139) As Double
    Dim ch_Jiki1_1_Shot1_1_Py(139) As Double
    Dim ch_Jiki1_1_Shot1_1_Dx(139) As Integer
    Dim ch_Jiki1_1_Shot1_1_Dy(139) As Integer
    Dim ch_Jiki1_1_Shot1_1_Drt(139) As Integer
    ''' <summary>
    ''' Dr and Dr2 are Double while their Drt and Drt2 partners are Integer. Copying between a pair
    ''' therefore needs a conversion in one direction.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Dr(139) As Double
    Dim ch_Jiki1_1_Shot1_1_Drt2(139) As Integer
    Dim ch_Jiki1_1_Shot1_1_Dr2(139) As Double
    ''' <summary>
    ''' Active and Acnt are Integer, and all 140 entries of each start at 0 when the form is
    ''' created.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Active(139) As Integer
    Dim ch_Jiki1_1_Shot1_1_Acnt(139) As Integer
    Dim ch_Jiki1_1_Shot1_1_Stf(139) As Integer
    ''' <summary>
    ''' Visual Basic bounds are inclusive: each of the 140 shots has 65 entries, indexed 0 through
    ''' 64.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Stb(139, 64) As Integer
    ''' <summary>
    ''' These two counters start at 1 rather than 0, although index 0 is a valid slot in every shot
    ''' array.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_No As Integer = 1
    Dim ch_Jiki1_2_Shot1_1_No As Integer = 1
    ''' <summary>
    ''' Each of these six arrays holds 65 × 140 × 8 = 72,800 Integers, or 291,200 bytes. Together
    ''' they take about 1.7 MB per Form1 instance. The first two bounds match Stb's second bound of
    ''' 64 and the shot bound of 139, so resize them together.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Px(64, 139, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Py(64, 139, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Dx(64, 139, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Dy(64, 139, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Active(64, 139, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(64, 139, 7) As Integer
    ''' <summary>
    ''' 129 smoke slots for the player, indexed 0 through 128. All ten parallel arrays share this
    ''' bound.
    ''' </summary>
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_x(128) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_y(128) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_dx(128) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_dy(128) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_dr(128) As Double
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_drt(128) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_acnt(128) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(128) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_bonbon_cnt(128) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_active(128) As Integer
    ''' <summary>
    ''' Enemy arrays hold 65 slots, indexed 0 through 64. Every enemy smoke and bullet-pattern array
    ''' below also uses 64 as its first bound. Changing the enemy slot count means changing all of
    ''' them together, or an index past 64 throws.
    ''' </summary>
    Dim ch_Teki1_1_Px(64) As Integer
    Dim ch_Teki1_1_Py(64) As Integer
    Dim ch_Teki1_1_Dx(64) As Integer
    Dim ch_Teki1_1_Dy(64) As Integer
    Dim ch_Teki1_1_BonBon(64) As Integer
    Dim ch_Teki1_1_BonBon_Cnt(64) As Integer
    Dim ch_Teki1_1_Active(64) As Integer
    ''' <summary>
    ''' The Mrt/Mr, Drt/Dr and Rt/Rot arrays come in numbered pairs, but Rt1_4 through Rt1_10 have
    ''' no Rot partner.
    ''' </summary>
    Dim ch_Teki1_1_Mrt1_1(64) As Integer
    Dim ch_Teki1_1_Mr1_1(64) As Integer
    Dim ch_Teki1_1_Mrt1_2(64) As Integer
    Dim ch_Teki1_1_Mr1_2(64) As Integer
    Dim ch_Teki1_1_Mrt1_3(64) As Integer
    Dim ch_Teki1_1_Mr1_3(64) As Integer
    Dim ch_Teki1_1_Drt1_1(64) As Integer
    ''' <summary>
    ''' Dr1_1 is Integer, while the dr arrays in the smoke and bullet sets are Double. Assigning a
    ''' Double to it rounds away the fraction.
    ''' </summary>
    Dim ch_Teki1_1_Dr1_1(64) As Integer
    Dim ch_Teki1_1_Rt1_1(64) As Integer
    Dim ch_Teki1_1_Rot1_1(64) As Integer
    Dim ch_Teki1_1_Rt1_2(64) As Integer
    Dim ch_Teki1_1_Rot1_2(64) As Integer
    Dim ch_Teki1_1_Rt1_3(64) As Integer
    Dim ch_Teki1_1_Rot1_3(64) As Integer
    Dim ch_Teki1_1_Rt1_4(64) As Integer
    Dim ch_Teki1_1_Rt1_5(64) As Integer
    Dim ch_Teki1_1_Rt1_6(64) As Integer
    Dim ch_Teki1_1_Rt1_7(64) As Integer
    Dim ch_Teki1_1_Rt1_8(64) As Integer
    Dim ch_Teki1_1_Rt1_9(64) As Integer
    Dim ch_Teki1_1_Rt1_10(64) As Integer
    Dim ch_Teki1_1_Sxyt1_1(64) As Integer
    Dim ch_Teki1_1_Sx1_1(64) As Integer
    Dim ch_Teki1_1_Sx1_2(64) As Integer
    Dim ch_Teki1_1_Sy1_1(64) As Integer
    Dim ch_Teki1_1_Sy1_2(64) As Integer
    Dim ch_Teki1_1_BkfCt1_1(64) As Integer
    Dim ch_Teki1_1_BkfCnt1_1(64) As Integer
    Dim ch_Teki1_1_Acnt1_1(64) As Integer
    Dim ch_Teki1_1_Acn1_1(64) As Integer
    ''' <summary>
    ''' Each enemy slot has 65 smoke entries (0 to 64), and ch_Teki1_1_Bakuhatuen1_1_0_cnt keeps one
    ''' counter per enemy slot.
    ''' </summary>
    Dim ch_Teki1_1_Bakuhatuen1_1_0_x(64, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_y(64, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_dx(64, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_dy(64, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_dr(64, 64) As Double
    Dim ch_Teki1_1_Bakuhatuen1_1_0_drt(64, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_acnt(64, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_bonbon(64, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_bonbon_cnt(64, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_active(64, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_cnt(64) As Integer
    ''' <summary>
    ''' 20 bullets per enemy slot (0 to 19). The _cnt array has one entry per enemy slot, not per
    ''' bullet. Positions are Double and steps are Integer, as in the other pattern sets.
    ''' </summary>
    Dim ch_Teki1_1_C_V1_Val0_0_0_x(64, 19) As Double
    Dim ch_Teki1_1_C_V1_Val0_0_0_y(64, 19) As Double
    Dim ch_Teki1_1_C_V1_Val0_0_0_dx(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_0_dy(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_0_dr(64, 19) As Double
    Dim ch_Teki1_1_C_V1_Val0_0_0_drt(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_0_acnt(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_0_stf(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_0_bonbon(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_0_active(64, 19) As Integer
    ''' <summary>
    ''' _cnt has one dimension, so it is indexed by enemy slot alone. Passing a bullet index from 0
    ''' to 19 here reads the counter of a different enemy slot without any error.
    ''' </summary>
    Dim ch_Teki1_1_C_V1_Val0_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_1_x(64, 19) As Double
    Dim ch_Teki1_1_C_V1_Val0_0_1_y(64, 19) As Double
    Dim ch_Teki1_1_C_V1_Val0_0_1_dx(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_1_dy(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_1_dr(64, 19) As Double
    Dim ch_Teki1_1_C_V1_Val0_0_1_drt(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_1_acnt(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_1_stf(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_1_bonbon(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_1_bonbon_cnt(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_1_active(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_1_cnt(64) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_2_x(64, 19) As Double
    Dim ch_Teki1_1_C_V1_Val0_0_2_y(64, 19) As Double
    Dim ch_Teki1_1_C_V1_Val0_0_2_dx(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_2_dy(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_2_dr(64, 19) As Double
    Dim ch_Teki1_1_C_V1_Val0_0_2_drt(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_2_acnt(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_2_stf(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_2_bonbon(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_2_bonbon_cnt(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_2_active(64, 19) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_2_cnt(64) As Integer
    ''' <summary>
    ''' 40 bullets per enemy slot (0 to 39). The following V2 sets, and the YW and BW sets, use the
    ''' same bounds.
    ''' </summary>
    Dim ch_Teki1_1_C_V2_Val00_0_0_x(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val00_0_0_y(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val00_0_0_dx(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val00_0_0_dy(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val00_0_0_dr(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val00_0_0_drt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val00_0_0_acnt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val00_0_0_stf(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val00_0_0_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val00_0_0_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val00_0_0_active(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val00_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_x(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val0_0_0_y(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val0_0_0_dx(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_dy(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_dr(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val0_0_0_drt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_acnt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_stf(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_active(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_cnt(64) As Integer
    ''' <summary>
    ''' Val1 to Val3 repeat the V2 shape, each with its own eleven two-dimensional arrays and one
    ''' _cnt array.
    ''' </summary>
    Dim ch_Teki1_1_C_V2_Val1_0_0_x(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val1_0_0_y(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val1_0_0_dx(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_dy(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_dr(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val1_0_0_drt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_acnt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_stf(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_active(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_x(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val2_0_0_y(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val2_0_0_dx(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_dy(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_dr(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val2_0_0_drt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_acnt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_stf(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_active(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_x(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val3_0_0_y(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val3_0_0_dx(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_dy(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_dr(64, 39) As Double
    Dim ch_Teki1_1_C_V2_Val3_0_0_drt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_acnt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_stf(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_active(64, 39) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_cnt(64) As Integer
    ''' <summary>
    ''' 60 bullets per enemy slot (0 to 59).
    ''' </summary>
    Dim ch_Teki1_1_C_V3_Val0_0_0_x(64, 59) As Double
    Dim ch_Teki1_1_C_V3_Val0_0_0_y(64, 59) As Double
    Dim ch_Teki1_1_C_V3_Val0_0_0_dx(64, 59) As Integer
    Dim ch_Teki1_1_C_V3_Val0_0_0_dy(64, 59) As Integer
    Dim ch_Teki1_1_C_V3_Val0_0_0_dr(64, 59) As Double
    Dim ch_Teki1_1_C_V3_Val0_0_0_drt(64, 59) As Integer
    Dim ch_Teki1_1_C_V3_Val0_0_0_acnt(64, 59) As Integer
    Dim ch_Teki1_1_C_V3_Val0_0_0_stf(64, 59) As Integer
    Dim ch_Teki1_1_C_V3_Val0_0_0_bonbon(64, 59) As Integer
    Dim ch_Teki1_1_C_V3_Val0_0_0_bonbon_cnt(64, 59) As Integer
    Dim ch_Teki1_1_C_V3_Val0_0_0_active(64, 59) As Integer
    Dim ch_Teki1_1_C_V3_Val0_0_0_cnt(64) As Integer
    ''' <summary>
    ''' 100 bullets per enemy slot (0 to 99), or 6,500 entries per array.
    ''' </summary>
    Dim ch_Teki1_1_C_V5_Val0_0_0_x(64, 99) As Double
    Dim ch_Teki1_1_C_V5_Val0_0_0_y(64, 99) As Double
    Dim ch_Teki1_1_C_V5_Val0_0_0_dx(64, 99) As Integer
    Dim ch_Teki1_1_C_V5_Val0_0_0_dy(64, 99) As Integer
    Dim ch_Teki1_1_C_V5_Val0_0_0_dr(64, 99) As Double
    Dim ch_Teki1_1_C_V5_Val0_0_0_drt(64, 99) As Integer
    Dim ch_Teki1_1_C_V5_Val0_0_0_acnt(64, 99) As Integer
    Dim ch_Teki1_1_C_V5_Val0_0_0_stf(64, 99) As Integer
    Dim ch_Teki1_1_C_V5_Val0_0_0_bonbon(64, 99) As Integer
    Dim ch_Teki1_1_C_V5_Val0_0_0_bonbon_cnt(64, 99) As Integer
    Dim ch_Teki1_1_C_V5_Val0_0_0_active(64, 99) As Integer
    Dim ch_Teki1_1_C_V5_Val0_0_0_cnt(64) As Integer
    ''' <summary>
    ''' 120 bullets per enemy slot (0 to 119), or 7,800 entries per array. Each Double array is
    ''' 62,400 bytes.
    ''' </summary>
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_x(64, 119) As Double
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_y(64, 119) As Double
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_dx(64, 119) As Integer
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_dy(64, 119) As Integer
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_dr(64, 119) As Double
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_drt(64, 119) As Integer
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_acnt(64, 119) As Integer
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_stf(64, 119) As Integer
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(64, 119) As Integer
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_bonbon_cnt(64, 119) As Integer
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_active(64, 119) As Integer
    ''' <summary>
    ''' As in the other sets, this _cnt array has one entry per enemy slot, 65 in all, not one per
    ''' bullet.
    ''' </summary>
    Dim ch_Teki1_1_CLR_V6_Val0_0_0_cnt(64) As Integer
    ''' <summary>
    ''' This set has 65 × 200 = 13,000 entries. Each Double array here is 104,000 bytes and each
    ''' Integer array 52,000 bytes. The Double arrays are above the .NET 85,000-byte threshold, so
    ''' they sit on the large object heap for as long as the form lives.
    ''' </summary>
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_x(64, 199) As Double
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_y(64, 199) As Double
    ''' <summary>
    ''' With three Double arrays at 104,000 bytes and eight Integer arrays at 52,000 bytes, this one
    ''' set takes 728,000 bytes before its _cnt array.
    ''' </summary>
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_dx(64, 199) As Integer
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_dy(64, 199) As Integer
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_dr(64, 199) As Double
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_drt(64, 199) As Integer
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_acnt(64, 199) As Integer
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_stf(64, 199) As Integer
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_bonbon(64, 199) As Integer
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_bonbon_cnt(64, 199) As Integer
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_active(64, 199) As Integer
    Dim ch_Teki1_1_CLR_V10_Val0_0_0_cnt(64) As Integer
    ''' <summary>
    ''' 36 bullets per enemy slot (0 to 35). Unlike the other bullet-pattern sets, the two V36 sets
    ''' have no stf array. Code that walks the pattern sets field by field must not expect one here.
    ''' </summary>
    Dim ch_Teki1_1_V36_Val0_0_0_x(64, 35) As Double
    Dim ch_Teki1_1_V36_Val0_0_0_y(64, 35) As Double
    Dim ch_Teki1_1_V36_Val0_0_0_dx(64, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_dy(64, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_dr(64, 35) As Double
    Dim ch_Teki1_1_V36_Val0_0_0_drt(64, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_acnt(64, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_bonbon(64, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(64, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_active(64, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_x(64, 35) As Double
    Dim ch_Teki1_1_V36_Val0_0_1_y(64, 35) As Double
    Dim ch_Teki1_1_V36_Val0_0_1_dx(64, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_dy(64, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_dr(64, 35) As Double
    Dim ch_Teki1_1_V36_Val0_0_1_drt(64, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_acnt(64, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_bonbon(64, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(64, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_active(64, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_cnt(64) As Integer
    ''' <summary>
    ''' 108 bullets per enemy slot (0 to 107), so each array holds 65 × 108 = 7,020 entries. Each
    ''' Double array is 56,160 bytes.
    ''' </summary>
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_x(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_y(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_dx(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_dy(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_dr(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_drt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_acnt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_stf(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_bonbon_cnt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_active(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_cnt(64) As Integer
    ''' <summary>
    ''' Each V18_108 set has three Double arrays of 56,160 bytes and eight Integer arrays of 28,080
    ''' bytes, or 393,120 bytes per set. The five sets, Val0_0_0, Val0_0_1, Val1_0_0, Val1_0_1 and
    ''' Val2_0_0, come to 1,965,600 bytes before their _cnt arrays.
    ''' </summary>
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_x(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_y(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_dx(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_dy(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_dr(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_drt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_acnt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_stf(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_bonbon_cnt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_active(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_cnt(64) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_0_x(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val1_0_0_y(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val1_0_0_dx(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_0_dy(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_0_dr(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val1_0_0_drt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_0_acnt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_0_stf(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_0_bonbon(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_0_bonbon_cnt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_0_active(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_1_x(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val1_0_1_y(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val1_0_1_dx(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_1_dy(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_1_dr(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val1_0_1_drt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_1_acnt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_1_stf(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_1_bonbon(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_1_bonbon_cnt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_1_active(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val1_0_1_cnt(64) As Integer
    Dim ch_Teki1_1_V18_108_En_Val2_0_0_x(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val2_0_0_y(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val2_0_0_dx(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val2_0_0_dy(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val2_0_0_dr(64, 107) As Double
    Dim ch_Teki1_1_V18_108_En_Val2_0_0_drt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val2_0_0_acnt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val2_0_0_stf(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val2_0_0_bonbon(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val2_0_0_bonbon_cnt(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val2_0_0_active(64, 107) As Integer
    Dim ch_Teki1_1_V18_108_En_Val2_0_0_cnt(64) As Integer
    ''' <summary>
    ''' The three YW sets repeat the 65 × 40 shape of the V2 family but are distinct arrays.
    ''' Clearing or updating one family leaves the other unchanged.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_0_x(64, 39) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_0_y(64, 39) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_0_dx(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_0_dy(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_0_dr(64, 39) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_0_drt(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_0_acnt(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_0_stf(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_0_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_0_active(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_x(64, 39) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_1_y(64, 39) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_1_dx(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_dy(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_dr(64, 39) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_1_drt(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_acnt(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_stf(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_active(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_cnt(64) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_x(64, 39) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_2_y(64, 39) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_2_dx(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_dy(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_dr(64, 39) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_2_drt(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_acnt(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_stf(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_active(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_cnt(64) As Integer
    ''' <summary>
    ''' The four BW sets, Val0 to Val3, also use 65 × 40, and their names follow the plain V2
    ''' family's Val0 to Val3. Only the BW_ part tells them apart from those arrays.
    ''' </summary>
    Dim ch_Teki1_1_BW_V2_Val0_0_0_x(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_0_y(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_0_dx(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_dy(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_dr(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_0_drt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_acnt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_stf(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_active(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_BW_V2_Val1_0_0_x(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val1_0_0_y(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val1_0_0_dx(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val1_0_0_dy(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val1_0_0_dr(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val1_0_0_drt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val1_0_0_acnt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val1_0_0_stf(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val1_0_0_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val1_0_0_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val1_0_0_active(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val1_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_BW_V2_Val2_0_0_x(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val2_0_0_y(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val2_0_0_dx(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val2_0_0_dy(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val2_0_0_dr(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val2_0_0_drt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val2_0_0_acnt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val2_0_0_stf(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val2_0_0_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val2_0_0_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val2_0_0_active(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val2_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_BW_V2_Val3_0_0_x(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val3_0_0_y(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val3_0_0_dx(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val3_0_0_dy(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val3_0_0_dr(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val3_0_0_drt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val3_0_0_acnt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val3_0_0_stf(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val3_0_0_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val3_0_0_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val3_0_0_active(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val3_0_0_cnt(64) As Integer
    ''' <summary>
    ''' ch_Item1_1_Jiki1_1_Speed and ch_GameOver_Scnt are single Integers starting at 0, so each
    ''' holds one value per Form1 rather than one per slot.
    ''' </summary>
    Dim ch_Item1_1_Jiki1_1_Speed As Integer = 0
    Dim ch_GameOver_Scnt As Integer = 0
End Class
