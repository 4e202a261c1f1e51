Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fields ending in _On start at 0 or 1 here. Being plain Integers, nothing in these
    ''' declarations holds them to those two values.
    ''' </summary>
    Dim m_Back_No As Integer = 0
    Dim m_Jiki_No As Integer = 1
    Dim m_Jiki_Suu As Integer = 10
    Dim m_Jiki_Suu_Gage_On As Integer = 1
    Dim m_Lock_On As Integer = 0
    Dim m_Lock_On_No As Integer = 1
    Dim m_Laser_On As Integer = 0
    Dim m_Laser_On_No As Integer = 1
    Dim m_Lock_Panel_On As Integer = 0
    ''' <summary>
    ''' m_GameTime starts 1200 below zero, not at zero. A count upward from here only crosses zero
    ''' after 1200 units.
    ''' </summary>
    Dim m_GameTime As Integer = -1200
    ''' <summary>
    ''' With Visual Basic's default overflow checking, adding past 2,147,483,647 to these score
    ''' counters raises an OverflowException instead of wrapping.
    ''' </summary>
    Dim m_Score As Integer = 0
    Dim m_Score_On As Integer = 1
    Dim m_Gekituisuu As Integer = 0
    Dim m_Itemusuu As Integer = 0
    Dim m_CoinItemusuu As Integer = 0
    Dim m_Totalsuu As Integer = 0
    Dim m_HiScore As Integer = 0
    ''' <summary>
    ''' These size fields are ordinary variables, not constants. They can be reassigned at run time,
    ''' whatever numbers their names carry.
    ''' </summary>
    Dim WG1366 As Integer = 1366
    Dim HG768 As Integer = 768
    Dim Field_Width As Integer = 640
    Dim Field_Height As Integer = 720
    ''' <summary>
    ''' WG must stay declared above the ch_Back fields. Field initializers run top to bottom, and
    ''' the ch_Back Dx fields copy WG as they initialize. If WG were declared below them, they would
    ''' read its default of 0 instead of 320.
    ''' </summary>
    Dim WG As Integer = 320
    Dim HG As Integer = 0
    Dim igs1_1 As Integer = -1
    Dim igs_max1_1 As Integer = 0
    Dim iwfs1_1 As Integer = 0
    Dim D2_1D As Integer = 1

    Dim Click_Jiki_No As Integer = 0
    Dim Click_Shot_No As Integer = 0

    Dim Tenmetu As Integer = 1
    Dim m_Muteki_Mode As Integer = 0
    Dim m_SpeedUp_On As Integer = 1
    Dim m_BackFire_On As Integer = 1
    Dim Er5550 As Integer = -5550
    Dim Er6550 As Integer = -6550
    Dim On_Cnt As Integer = 0
    Dim On_Px As Integer = 0
    Dim On_Py As Integer = 0
    Dim m_Di_Blend_On As Integer = 0
    Dim m_Gage_On As Integer = 0
    Dim m_Gage_Y As Integer = 0
    Dim m_Mouse_On As Integer = 1
    Dim m_Game_Level As Integer = 5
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
    ''' All four background sets start at the same position (-2550, 3550) with the same step (WG,
    ''' 0). They differ only once code assigns them after construction.
    ''' </summary>
    Dim ch_Back0_0_0_Px As Integer = -2550
    Dim ch_Back0_0_0_Py As Integer = 3550
    ''' <summary>
    ''' Dx takes a copy of WG's value once, at construction. Later changes to WG do not reach it,
    ''' because Integer is a value type.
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
    Dim ch_Back0_0_3_W0_Px As Integer = -2550
    Dim ch_Back0_0_3_W0_Py As Integer = 3550
    Dim ch_Back0_0_3_W0_Dx As Integer = WG
    Dim ch_Back0_0_3_W0_Dy As Integer = 0

    ''' <summary>
    ''' A Visual Basic array bound of 99 gives 100 slots, 0 through 99. Every ch_Jiki1_1_Shot1_1
    ''' array below uses that same index for the same shot. Px and Py are Double while Dx and Dy are
    ''' Integer, so positions can hold fractions but the stored steps cannot.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Px(99) As Double
    Dim ch_Jiki1_1_Shot1_1_Py(99) As Double
    Dim ch_Jiki1_1_Shot1_1_Dx(99) As Integer
    Dim ch_Jiki1_1_Shot1_1_Dy(99) As Integer
    Dim ch_Jiki1_1_Shot1_1_Drt(99) As Integer
    Dim ch_Jiki1_1_Shot1_1_Dr(99) As Double
    Dim ch_Jiki1_1_Shot1_1_Drt2(99) As Integer
    Dim ch_Jiki1_1_Shot1_1_Dr2(99) As Double
    Dim ch_Jiki1_1_Shot1_1_Active(99) As Integer
    Dim ch_Jiki1_1_Shot1_1_Acnt(99) As Integer
    Dim ch_Jiki1_1_Shot1_1_Stf(99) As Integer
    ''' <summary>
    ''' The second bound of 64 gives 65 entries per shot, the same 0 to 64 range as the ch_Teki1_1
    ''' arrays.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Stb(99, 64) As Integer
    Dim ch_Jiki1_1_Shot1_1_No As Integer = 1
    Dim ch_Jiki1_2_Shot1_1_No As Integer = 1
    ''' <summary>
    ''' The dimensions (64, 99, 7) match the 65 enemy indices and the 100 shot slots, with 8 entries
    ''' per pair. That makes 65 × 100 × 8 = 52,000 Integers per array. The six arrays take 52,000 ×
    ''' 4 × 6 = 1,248,000 bytes, allocated when the form is constructed. Changing the enemy or shot
    ''' counts means changing these bounds to match.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Px(64, 99, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Py(64, 99, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Dx(64, 99, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Dy(64, 99, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Active(64, 99, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(64, 99, 7) As Integer
    ''' <summary>
    ''' Player explosion pieces use 129 slots, 0 through 128. All ten arrays in this group share
    ''' that index.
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
    ''' Each per-enemy array has bound 64, giving 65 slots, 0 through 64. The first dimension of
    ''' every two-dimensional ch_Teki1_1 array below uses the same range. Growing the enemy count
    ''' means changing all of them together, or indexes past 64 raise IndexOutOfRangeException.
    ''' </summary>
    Dim ch_Teki1_1_Px(64) As Integer
    Dim ch_Teki1_1_Py(64) As Integer
    Dim ch_Teki1_1_Dx(64) As Integer
    Dim ch_Teki1_1_Dy(64) As Integer
    Dim ch_Teki1_1_BonBon(64) As Integer
    Dim ch_Teki1_1_BonBon_Cnt(64) As Integer
    Dim ch_Teki1_1_Active(64) As Integer
    Dim ch_Teki1_1_Mrt1_1(64) As Integer
    Dim ch_Teki1_1_Mr1_1(64) As Integer
    Dim ch_Teki1_1_Drt1_1(64) As Integer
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
    ''' Each enemy gets 65 explosion pieces, so each array holds 65 × 65 = 4,225 entries. The
    ''' matching _cnt array below keeps one value per enemy, not per piece.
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
    ''' Every bullet set from here on follows one layout: the first index is the enemy (0 to 64) and
    ''' the second is the bullet slot. x, y and dr are Double; the rest are Integer. Each set also
    ''' has its own _cnt array with one entry per enemy. Slots per enemy by set: V1 20, V2 40, V3
    ''' 60, V4 80, V5 100, V18_108 108, V36 36.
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
    Dim ch_Teki1_1_C_V1_Val0_0_0_cnt(64) As Integer
    ''' <summary>
    ''' C_V2 has four sets, Val0 through Val3, each of 65 × 40 = 2,600 slots. The sets share a shape
    ''' but no storage, so filling one leaves the others untouched.
    ''' </summary>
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
    ''' CLR_V3 and LRS_V3 use a bound of 59, giving 60 slots per enemy and 3,900 per array. The
    ''' _0_0_0 and _0_0_1 sets are separate arrays of the same shape.
    ''' </summary>
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_x(64, 59) As Double
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_y(64, 59) As Double
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_dx(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_dy(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_dr(64, 59) As Double
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_drt(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_acnt(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_stf(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_bonbon(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_bonbon_cnt(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_active(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_x(64, 59) As Double
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_y(64, 59) As Double
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_dx(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_dy(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_dr(64, 59) As Double
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_drt(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_acnt(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_stf(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_bonbon(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_bonbon_cnt(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_active(64, 59) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_cnt(64) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_x(64, 59) As Double
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_y(64, 59) As Double
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_dx(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_dy(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_dr(64, 59) As Double
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_drt(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_acnt(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_stf(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_bonbon(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_bonbon_cnt(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_active(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_x(64, 59) As Double
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_y(64, 59) As Double
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_dx(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_dy(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_dr(64, 59) As Double
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_drt(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_acnt(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_stf(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_bonbon(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_bonbon_cnt(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_active(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_cnt(64) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_x(64, 59) As Double
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_y(64, 59) As Double
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_dx(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_dy(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_dr(64, 59) As Double
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_drt(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_acnt(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_stf(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_bonbon(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_bonbon_cnt(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_active(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_x(64, 59) As Double
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_y(64, 59) As Double
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_dx(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_dy(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_dr(64, 59) As Double
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_drt(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_acnt(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_stf(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_bonbon(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_bonbon_cnt(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_active(64, 59) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_cnt(64) As Integer
    ''' <summary>
    ''' CLR_V4 uses a bound of 79, giving 80 slots per enemy and 5,200 per array.
    ''' </summary>
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_x(64, 79) As Double
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_y(64, 79) As Double
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_dx(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_dy(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_dr(64, 79) As Double
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_drt(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_acnt(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_stf(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_bonbon(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_bonbon_cnt(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_active(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_x(64, 79) As Double
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_y(64, 79) As Double
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_dx(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_dy(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_dr(64, 79) As Double
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_drt(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_acnt(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_stf(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_bonbon(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_bonbon_cnt(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_active(64, 79) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_cnt(64) As Integer
    ''' <summary>
    ''' A_V5 uses a bound of 99, giving 100 slots per enemy and 6,500 per array.
    ''' </summary>
    Dim ch_Teki1_1_A_V5_Val0_0_0_x(64, 99) As Double
    Dim ch_Teki1_1_A_V5_Val0_0_0_y(64, 99) As Double
    Dim ch_Teki1_1_A_V5_Val0_0_0_dx(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_dy(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_dr(64, 99) As Double
    Dim ch_Teki1_1_A_V5_Val0_0_0_drt(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_acnt(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_stf(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_bonbon(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_bonbon_cnt(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_active(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_cnt(64) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_x(64, 99) As Double
    Dim ch_Teki1_1_A_V5_Val0_0_1_y(64, 99) As Double
    Dim ch_Teki1_1_A_V5_Val0_0_1_dx(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_dy(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_dr(64, 99) As Double
    Dim ch_Teki1_1_A_V5_Val0_0_1_drt(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_acnt(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_stf(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_bonbon(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_bonbon_cnt(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_active(64, 99) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_cnt(64) As Integer
    ''' <summary>
    ''' A bound of 107 gives 108 slots per enemy, so 65 × 108 = 7,020 per array. One slot across the
    ''' 3 Double and 8 Integer arrays takes 3 × 8 + 8 × 4 = 56 bytes. That is about 393 KB per set,
    ''' and there are two sets.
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
    ''' <summary>
    ''' V36 sets use a bound of 35, giving 36 slots per enemy. Unlike every other bullet set here,
    ''' they have no _stf array, so code written for the other sets cannot be copied over unchanged.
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
    ''' YW_V2 and BW_V2 each have four sets, _0_0_0 through _0_0_3. Each set has 40 slots per enemy,
    ''' the same shape as C_V2.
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
    Dim ch_Teki1_1_YW_V2_Val0_0_3_x(64, 39) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_3_y(64, 39) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_3_dx(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_dy(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_dr(64, 39) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_3_drt(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_acnt(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_stf(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_active(64, 39) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_cnt(64) As Integer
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
    Dim ch_Teki1_1_BW_V2_Val0_0_1_x(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_1_y(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_1_dx(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_dy(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_dr(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_1_drt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_acnt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_stf(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_active(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_cnt(64) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_x(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_2_y(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_2_dx(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_dy(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_dr(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_2_drt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_acnt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_stf(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_active(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_cnt(64) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_x(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_3_y(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_3_dx(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_dy(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_dr(64, 39) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_3_drt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_acnt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_stf(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_bonbon(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_bonbon_cnt(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_active(64, 39) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_cnt(64) As Integer
    Dim ch_Item1_1_Jiki1_1_Speed As Integer = 0
    Dim ch_GameOver_Scnt As Integer = 0

    ''' <summary>
    ''' Visual Basic runs the field initializers above, including allocating every array, before the
    ''' body of New. All of that memory is claimed when the form is created, before
    ''' InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
