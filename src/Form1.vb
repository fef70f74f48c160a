' Holds a Windows Forms window's state as public integer fields, integer limit constants and
' PictureBox controls. The fields are instance members, so each Form1 object has its own copy, and
' each starts at zero until other code in the partial class assigns it. The constants are fixed at
' compile time and can be read without an instance. The PictureBox references are declared
' WithEvents, so handlers can bind to them through Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Px, Py, Dx and Dy are plain Integers with no range checks here, so any value, including a
    ''' negative one, can be stored. The same four suffixes recur for ch_StaffRoll1_1 below.
    ''' </summary>
    Public ch_Jiki1_1_Px As Integer
    Public ch_Jiki1_1_Py As Integer
    Public ch_Jiki1_1_Dx As Integer
    Public ch_Jiki1_1_Dy As Integer
    Public ch_Jiki1_1_Sx1_1 As Integer
    Public ch_Jiki1_1_Sx1_2 As Integer
    Public ch_Jiki1_1_Sy1_1 As Integer
    Public ch_Jiki1_1_Sy1_2 As Integer
    Public ch_Jiki1_1_Acnt As Integer
    Public ch_Jiki1_1_Acn As Integer
    Public ch_Jiki1_1_BkfCt1_1 As Integer
    Public ch_Jiki1_1_BkfCnt1_1 As Integer
    Public ch_Jiki1_1_BonBon As Integer
    Public ch_Jiki1_1_BonBon_Cnt As Integer
    Public ch_Jiki1_1_Active As Integer
    ''' <summary>
    ''' Declared without an As clause, this constant takes its type from the literal 3, which is
    ''' Integer. That matches the explicitly typed constants around it.
    ''' </summary>
    Public Const ch_Jiki1_1_Op1_1_MAX = 3
    Public ch_Jiki1_1_Shot1_1_Py_Ft As Integer
    Public ch_Jiki1_1_Shot1_1_Py_St As Integer

    ''' <summary>
    ''' Because this is Const, the value is copied into each place that reads it when that code is
    ''' compiled, so a change here only takes effect after a rebuild.
    ''' </summary>
    Public Const ch_Jiki1_1_Stb1_1_Shot1_1_MAX As Integer = 7

    Public ch_Jiki1_1_Bakuhatuen1_1_0_cnt As Integer
    Public Const ch_Jiki1_1_Bakuhatuen1_1_0_MAX As Integer = 128

    ''' <summary>
    ''' Each constant from here through the BW group is Public Const, so other code can read it as
    ''' Form1 followed by its name without creating a form. Several share a value, such as 19, 39 or
    ''' 107, but each is a separate name, so changing one leaves the others as they are.
    ''' </summary>
    Public Const ch_Teki1_1_MAX As Integer = 64

    Public Const ch_Teki1_1_Bakuhatuen1_1_0_MAX As Integer = 64

    Public Const ch_Teki1_1_C_V1_Val0_0_0_MAX As Integer = 19

    Public Const ch_Teki1_1_C_V1_Val0_0_1_MAX As Integer = 19

    Public Const ch_Teki1_1_C_V1_Val0_0_2_MAX As Integer = 19

    Public Const ch_Teki1_1_C_V2_Val00_0_0_MAX As Integer = 39

    Public Const ch_Teki1_1_C_V2_Val0_0_0_MAX As Integer = 39

    Public Const ch_Teki1_1_C_V2_Val1_0_0_MAX As Integer = 39

    Public Const ch_Teki1_1_C_V2_Val2_0_0_MAX As Integer = 39

    Public Const ch_Teki1_1_C_V2_Val3_0_0_MAX As Integer = 39

    Public Const ch_Teki1_1_C_V3_Val0_0_0_MAX As Integer = 59

    Public Const ch_Teki1_1_C_V5_Val0_0_0_MAX As Integer = 99

    Public Const ch_Teki1_1_CLR_V6_Val0_0_0_MAX As Integer = 119

    Public Const ch_Teki1_1_CLR_V10_Val0_0_0_MAX As Integer = 199

    Public Const ch_Teki1_1_V36_Val0_0_0_MAX As Integer = 35

    Public Const ch_Teki1_1_V36_Val0_0_1_MAX As Integer = 35

    Public Const ch_Teki1_1_V18_108_En_Val0_0_0_MAX As Integer = 107

    Public Const ch_Teki1_1_V18_108_En_Val0_0_1_MAX As Integer = 107
    Public Const ch_Teki1_1_V18_108_En_Val1_0_0_MAX As Integer = 107

    Public Const ch_Teki1_1_V18_108_En_Val1_0_1_MAX As Integer = 107

    Public Const ch_Teki1_1_V18_108_En_Val2_0_0_MAX As Integer = 107

    Public Const ch_Teki1_1_YW_V2_Val0_0_0_MAX As Integer = 39

    Public Const ch_Teki1_1_YW_V2_Val0_0_1_MAX As Integer = 39

    Public Const ch_Teki1_1_YW_V2_Val0_0_2_MAX As Integer = 39

    Public Const ch_Teki1_1_BW_V2_Val0_0_0_MAX As Integer = 39

    Public Const ch_Teki1_1_BW_V2_Val1_0_0_MAX As Integer = 39

    Public Const ch_Teki1_1_BW_V2_Val2_0_0_MAX As Integer = 39

    Public Const ch_Teki1_1_BW_V2_Val3_0_0_MAX As Integer = 39

    Public ch_StaffRoll1_1_Px As Integer
    Public ch_StaffRoll1_1_Py As Integer
    Public ch_StaffRoll1_1_Dx As Integer
    Public ch_StaffRoll1_1_Dy As Integer

    ''' <summary>
    ''' Nothing in this code assigns components, so it stays Nothing unless other code in the
    ''' partial class creates the container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new PictureBox to any of these WithEvents fields detaches Handles-based handlers
    ''' from the old control and attaches them to the new one. Until a field is assigned, it is
    ''' Nothing.
    ''' </summary>
    Friend WithEvents PicJ1_Shot3_0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ1_Shot3_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ1_Shot3_0_Stf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ2_Shot3_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ2_Shot3_0_Stf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ2_Op0_Shot3_0_Stf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ3_Shot3_0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ3_Shot3_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ3_Shot3_0_Stf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ3_Op0_Shot3_0_Stf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ1_Shot4_0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ1_Shot4_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ1_Shot4_0_Stf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ2_Shot4_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ2_Shot4_0_Stf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ2_Op0_Shot4_0_Stf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ3_Shot4_0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ3_Shot4_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ3_Shot4_0_Stf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicJ3_Op0_Shot4_0_Stf00 As System.Windows.Forms.PictureBox
End Class
