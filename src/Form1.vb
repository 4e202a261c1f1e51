' Declares, for the partial class Form1, the state that the rest of the form reads and writes
' directly: Integer coordinates and counters for the ch_Jiki1_1 and ch_StaffRoll1_1 groups, named
' Integer limits for ch_Jiki1_1 and ch_Teki1_1, and the WithEvents picture boxes and context-menu
' items. Because the fields are Public or Friend, any code holding the form instance can change
' them, so nothing here enforces an order of updates. None of the Integer fields has an
' initializer, so each reads 0 when a Form1 is created.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Gazo Tati Suti
    ''' <summary>
    ''' The ship's position and velocity are Integer, so its moves are whole units. Mixing them
    ''' with the Double shot positions needs a conversion that rounds half to even.
    ''' </summary>
    Public ch_Jiki1_1_Px As Integer
    Public ch_Jiki1_1_Py As Integer
    Public ch_Jiki1_1_Dx As Integer
    Public ch_Jiki1_1_Dy As Integer
    ''' <summary>
    ''' The _1 and _2 values for Sx and Sy are independent fields, so any pairing between them is
    ''' kept only by the code that assigns them.
    ''' </summary>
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
    ''' These Const declarations have no As clause, so each takes the type of its Integer literal.
    ''' As compile-time constants, they are fixed when compiled and cannot be changed at run time.
    ''' </summary>
    Public Const ch_Jiki1_1_Shot1_1_MAX = 99
    Public ch_Jiki1_1_Shot1_1_Py_Ft As Integer
    Public ch_Jiki1_1_Shot1_1_Py_St As Integer
    Public Const ch_Jiki1_1_Stb1_1_Shot1_1_MAX = 7
    Public ch_Jiki1_1_Bakuhatuen1_1_0_cnt As Integer
    Public Const ch_Jiki1_1_Bakuhatuen1_1_0_MAX = 128
    ''' <summary>
    ''' The ch_Teki1_1 limits come in groups of equal values (39, 59, 79, 99, 107, 35), with one
    ''' constant per suffix. Changing one constant leaves its siblings at the old value.
    ''' </summary>
    Public Const ch_Teki1_1_MAX = 64
    Public Const ch_Teki1_1_Bakuhatuen1_1_0_MAX = 64
    Public Const ch_Teki1_1_C_V2_Val0_0_0_MAX = 39
    Public Const ch_Teki1_1_C_V2_Val1_0_0_MAX = 39
    Public Const ch_Teki1_1_C_V2_Val2_0_0_MAX = 39
    Public Const ch_Teki1_1_C_V2_Val3_0_0_MAX = 39
    Public Const ch_Teki1_1_CLR_V3_Val0_0_0_MAX = 59
    Public Const ch_Teki1_1_CLR_V3_Val0_0_1_MAX = 59
    Public Const ch_Teki1_1_LRS_V3_Val0_0_0_MAX = 59
    Public Const ch_Teki1_1_LRS_V3_Val0_0_1_MAX = 59
    Public Const ch_Teki1_1_LRS_V3_Val1_0_0_MAX = 59
    Public Const ch_Teki1_1_LRS_V3_Val1_0_1_MAX = 59
    Public Const ch_Teki1_1_CLR_V4_Val0_0_0_MAX = 79
    Public Const ch_Teki1_1_CLR_V4_Val0_0_1_MAX = 79
    Public Const ch_Teki1_1_A_V5_Val0_0_0_MAX = 99
    Public Const ch_Teki1_1_A_V5_Val0_0_1_MAX = 99
    Public Const ch_Teki1_1_V18_108_En_Val0_0_0_MAX = 107
    Public Const ch_Teki1_1_V18_108_En_Val0_0_1_MAX = 107
    Public Const ch_Teki1_1_V36_Val0_0_0_MAX = 35
    Public Const ch_Teki1_1_V36_Val0_0_1_MAX = 35
    Public Const ch_Teki1_1_YW_V2_Val0_0_0_MAX = 39
    Public Const ch_Teki1_1_YW_V2_Val0_0_1_MAX = 39
    Public Const ch_Teki1_1_YW_V2_Val0_0_2_MAX = 39
    Public Const ch_Teki1_1_YW_V2_Val0_0_3_MAX = 39
    Public Const ch_Teki1_1_BW_V2_Val0_0_0_MAX = 39
    Public Const ch_Teki1_1_BW_V2_Val0_0_1_MAX = 39
    Public Const ch_Teki1_1_BW_V2_Val0_0_2_MAX = 39
    Public Const ch_Teki1_1_BW_V2_Val0_0_3_MAX = 39
    ''' <summary>
    ''' ch_StaffRoll1_1 has its own Px, Py, Dx and Dy, separate from ch_Jiki1_1's, so writing one
    ''' set never changes the other.
    ''' </summary>
    Public ch_StaffRoll1_1_Px As Integer
    Public ch_StaffRoll1_1_Py As Integer
    Public ch_StaffRoll1_1_Dx As Integer
    Public ch_StaffRoll1_1_Dy As Integer

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These picture boxes are Friend WithEvents, so other code in the same assembly can reach
    ''' them. Any Handles clause on them follows whichever PictureBox is currently assigned to the
    ''' field.
    ''' </summary>
    Friend WithEvents PicSt4_Hou0_3 As PictureBox
    Friend WithEvents PicSt4_Hou0_4 As PictureBox
    Friend WithEvents PicSt4_Hou0_5 As PictureBox
    Friend WithEvents PicSt4_Hou0_3_Bkf01 As PictureBox
    Friend WithEvents PicSt4_Hou0_0_Bkf00 As PictureBox
    Friend WithEvents PicSt4_Hou0_1_Val02 As PictureBox
    Friend WithEvents PicSt4_Hou0_3_Val00 As PictureBox
    Friend WithEvents PicSt4_Hou0_3_Val01 As PictureBox
    Friend WithEvents PicSt4_Hou0_3_Val02 As PictureBox
    Friend WithEvents PicSt4_Hou0_3_Val03 As PictureBox
    Friend WithEvents PicSt4_Hou0_3_Val04 As PictureBox
    Friend WithEvents PicSt4_Hou0_3_Val05 As PictureBox
    Friend WithEvents PicTitle00_Kabegami00 As PictureBox
    ''' <summary>
    ''' This holds the context menu that offers stage select, title-bar
    ''' toggling, the about box and exit. The item fields below are WithEvents, so their Click
    ''' handlers follow whichever instance is assigned.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FormToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Stage1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Stage2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Stage3ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Stage4ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StageAllToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TitleBarOnToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TitleBarOffToolStripMenuItem As ToolStripMenuItem
End Class
