Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fields ending in _On start at 0 or 1 here. Being plain Integers, nothing in these
    ''' declarations holds them to those two values.
    ''' </summary>
    Dim m_Back_No As Integer = 0
    ''' <summary>
    ''' m_Back_No, declared just above, starts at 0, and DrawTeki1_1_YW_V2_Val0_0_0 only draws when
    ''' it is 1, 2, 3 or 4. Until other code assigns a background number, that method draws no
    ''' sprites at all, even for entries that are active. m_Jiki_No, by contrast, starts at 1.
    ''' </summary>
    Dim m_Jiki_No As Integer = 1
    ''' <summary>
    ''' m_Jiki_Suu starts at 10. Nothing in the declaration stops code from lowering it below zero
    ''' or raising it past 10.
    ''' </summary>
    Dim m_Jiki_Suu As Integer = 10
    ''' <summary>
    ''' m_Jiki_Suu_Gage_On starts at 1 while the other _On fields in this run start at 0. A test for
    ''' the value 1 therefore finds only this one set when the form is constructed.
    ''' </summary>
    Dim m_Jiki_Suu_Gage_On As Integer = 1
    Dim m_Lock_On As Integer = 0
    ''' <summary>
    ''' m_Lock_On_No starts at 1 while m_Lock_On starts at 0. The two are separate fields with no
    ''' link in their declarations, so setting one leaves the other unchanged.
    ''' </summary>
    Dim m_Lock_On_No As Integer = 1
    Dim m_Laser_On As Integer = 0
    ''' <summary>
    ''' m_Laser_On_No and m_Laser_On follow the same pattern as the lock pair: 1 and 0 at
    ''' construction, stored independently.
    ''' </summary>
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
    ''' <summary>
    ''' m_Score_On starts at 1 while m_Score starts at 0. They are independent fields, so m_Score_On
    ''' keeps its value whatever m_Score holds.
    ''' </summary>
    Dim m_Score_On As Integer = 1
    ''' <summary>
    ''' m_Gekituisuu, m_Itemusuu, m_CoinItemusuu and m_Totalsuu all start at 0 and are covered by
    ''' the overflow rule stated for m_Score. Nothing in these declarations derives m_Totalsuu from
    ''' the others; each is stored and assigned on its own.
    ''' </summary>
    Dim m_Gekituisuu As Integer = 0
    Dim m_Itemusuu As Integer = 0
    Dim m_CoinItemusuu As Integer = 0
    Dim m_Totalsuu As Integer = 0
    ''' <summary>
    ''' m_HiScore is an instance field set to 0 by its initializer, so every newly constructed Form1
    ''' begins with 0 here. Nothing in this file reads a stored value into it.
    ''' </summary>
    Dim m_HiScore As Integer = 0
    ''' <summary>
    ''' These size fields are ordinary variables, not constants. They can be reassigned at run time,
    ''' whatever numbers their names carry.
    ''' </summary>
    Dim WG1366 As Integer = 1366
    ''' <summary>
    ''' HG768 starts at 768. Like WG1366 it is read at run time, not fixed at compile time, so code
    ''' that uses it sees any value assigned after construction.
    ''' </summary>
    Dim HG768 As Integer = 768
    ''' <summary>
    ''' InitTeki1_1_YW_V2_Val0_0_1 reads Field_Width every time it runs, not once. With this
    ''' starting value of 640, every Val0_0_1 entry gets x = 640 + 2550 = 3190. Assign a new width
    ''' before calling that method and the new width is used.
    ''' </summary>
    Dim Field_Width As Integer = 640
    ''' <summary>
    ''' Field_Height feeds the starting y in InitTeki1_1_YW_V2_Val0_0_1 as (Field_Height - 10) / 2.
    ''' With the starting value of 720 that gives (720 - 10) / 2 = 355, so every Val0_0_1 entry
    ''' begins at y = 355.
    ''' </summary>
    Dim Field_Height As Integer = 720
    ''' <summary>
    ''' WG must stay declared above the ch_Back fields. Field initializers run top to bottom, and
    ''' the ch_Back Dx fields copy WG as they initialize. If WG were declared below them, they would
    ''' read its default of 0 instead of 320.
    ''' </summary>
    Dim WG As Integer = 320
    ''' <summary>
    ''' HG starts at 0. Unlike WG, no field initializer in this file copies HG, so moving its
    ''' declaration would not change any other field's starting value.
    ''' </summary>
    Dim HG As Integer = 0
    ''' <summary>
    ''' igs1_1 starts at -1 and igs_max1_1 at 0, so on a new form igs1_1 is one below igs_max1_1.
    ''' Both are plain Integers with no bounds set here.
    ''' </summary>
    Dim igs1_1 As Integer = -1
    Dim igs_max1_1 As Integer = 0
    ''' <summary>
    ''' iwfs1_1 starts at 0 and D2_1D, declared next, starts at 1. Neither is read by any field
    ''' initializer in this file.
    ''' </summary>
    Dim iwfs1_1 As Integer = 0
    Dim D2_1D As Integer = 1

    ''' <summary>
    ''' Click_Jiki_No and Click_Shot_No both start at 0. m_Jiki_No and ch_Jiki1_1_Shot1_1_No, by
    ''' contrast, start at 1.
    ''' </summary>
    Dim Click_Jiki_No As Integer = 0
    Dim Click_Shot_No As Integer = 0

    ''' <summary>
    ''' Tenmetu starts at 1 while m_Jiki_Tenmetu, declared further down, starts at 0. They are
    ''' distinct fields, so assigning one never changes the other.
    ''' </summary>
    Dim Tenmetu As Integer = 1
    Dim m_Muteki_Mode As Integer = 0
    Dim m_SpeedUp_On As Integer = 1
    Dim m_BackFire_On As Integer = 1
    ''' <summary>
    ''' Er5550 and Er6550 hold -5550 and -6550 when the form is constructed. They are ordinary
    ''' variables, so the number in each name matches its value only while no code reassigns it.
    ''' </summary>
    Dim Er5550 As Integer = -5550
    Dim Er6550 As Integer = -6550
    ''' <summary>
    ''' On_Cnt, On_Px and On_Py all start at 0 and are plain Integers, so any position kept in On_Px
    ''' or On_Py can hold only whole numbers.
    ''' </summary>
    Dim On_Cnt As Integer = 0
    Dim On_Px As Integer = 0
    Dim On_Py As Integer = 0
    Dim m_Di_Blend_On As Integer = 0
    Dim m_Gage_On As Integer = 0
    Dim m_Gage_Y As Integer = 0
    Dim m_Mouse_On As Integer = 1
    ''' <summary>
    ''' m_Game_Level starts at 5. The declaration imposes no lower or upper limit, so any Integer
    ''' can be assigned.
    ''' </summary>
    Dim m_Game_Level As Integer = 5
    Dim m_AutoPlay_On As Integer = 0
    Dim m_RePlay_Memo_On As Integer = 0
    Dim m_RePlay_On As Integer = 0
    Dim m_Teki_Bakuen_On As Integer = 1
    ''' <summary>
    ''' m_Blend_Level starts at 2, m_Back_Speed_Level at 0, m_Back_Object_Level at 4 and
    ''' m_Jiki_Speed_Level at 0. Each is a separate Integer with no range set in its declaration.
    ''' </summary>
    Dim m_Blend_Level As Integer = 2
    Dim m_Back_Speed_Level As Integer = 0
    Dim m_Back_Object_Level As Integer = 4
    Dim m_Jiki_Speed_Level As Integer = 0
    ''' <summary>
    ''' m_Itemu_On through m_Kabegami00_On all start at 1 except m_Jiki_Tenmetu, which starts at 0.
    ''' It sits among them but does not end in _On.
    ''' </summary>
    Dim m_Itemu_On As Integer = 1
    Dim m_Jiki_BladeCircle As Integer = 1
    Dim m_Kz_Stfr_On As Integer = 1
    Dim m_CdCg_Lf_On As Integer = 1
    Dim m_Jiki_Tenmetu As Integer = 0
    Dim m_Back_On As Integer = 1
    Dim m_Kabegami00_On As Integer = 1
    ''' <summary>
    ''' m_Version_No is a mutable Integer that starts at 1, not a constant, so any code in the class
    ''' can change it at run time.
    ''' </summary>
    Dim m_Version_No As Integer = 1
    ''' <summary>
    ''' All four background sets start at the same position (-2550, 3550) with the same step (WG,
    ''' 0). They differ only once code assigns them after construction.
    ''' </summary>
    Dim ch_Back0_0_0_Px As Integer = -2550
    ''' <summary>
    ''' ch_Back0_0_0_Py starts at 3550 and ch_Back0_0_0_Px at -2550. Both are Integers, so a
    ''' position kept here moves in whole steps only.
    ''' </summary>
    Dim ch_Back0_0_0_Py As Integer = 3550
    ''' <summary>
    ''' Dx takes a copy of WG's value once, at construction. Later changes to WG do not reach it,
    ''' because Integer is a value type.
    ''' </summary>
    Dim ch_Back0_0_0_Dx As Integer = WG
    ''' <summary>
    ''' ch_Back0_0_0_Dy starts at 0, so with Dx = 320 the starting step (320, 0) has no vertical
    ''' part.
    ''' </summary>
    Dim ch_Back0_0_0_Dy As Integer = 0
    ''' <summary>
    ''' The ch_Back0_0_1 set repeats the same four starting values as ch_Back0_0_0. Each set is
    ''' separate storage, so assigning ch_Back0_0_1_Px leaves ch_Back0_0_0_Px unchanged.
    ''' </summary>
    Dim ch_Back0_0_1_Px As Integer = -2550
    Dim ch_Back0_0_1_Py As Integer = 3550
    ''' <summary>
    ''' ch_Back0_0_1_Dx reads WG during construction just as ch_Back0_0_0_Dx does, so it also starts
    ''' at 320.
    ''' </summary>
    Dim ch_Back0_0_1_Dx As Integer = WG
    Dim ch_Back0_0_1_Dy As Integer = 0
    ''' <summary>
    ''' ch_Back0_0_2 is a third copy of the same pattern: position (-2550, 3550), step (320, 0).
    ''' </summary>
    Dim ch_Back0_0_2_Px As Integer = -2550
    Dim ch_Back0_0_2_Py As Integer = 3550
    Dim ch_Back0_0_2_Dx As Integer = WG
    Dim ch_Back0_0_2_Dy As Integer = 0
    ''' <summary>
    ''' Only this fourth set carries W0 in its field names. Its starting values are the same as the
    ''' three sets above.
    ''' </summary>
    Dim ch_Back0_0_3_W0_Px As Integer = -2550
    Dim ch_Back0_0_3_W0_Py As Integer = 3550
    Dim ch_Back0_0_3_W0_Dx As Integer = WG
    Dim ch_Back0_0_3_W0_Dy As Integer = 0

    ''' <summary>
    ''' A Visual Basic array bound of 99 gives 100 slots, 0 through 99. Every ch_Jiki1_1_Shot1_1
    ''' array below uses that same index for the same shot. Px and Py are Double while Dx and Dy are
    ''' Integer, so positions can hold fractions but the stored steps cannot.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Px(ch_Jiki1_1_Shot1_1_MAX) As Double
    ''' <summary>
    ''' Px and Py are Double, so a position can take fractional values. Adding an Integer Dx or Dy
    ''' to one of them widens the Integer to Double without loss.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Py(ch_Jiki1_1_Shot1_1_MAX) As Double
    ''' <summary>
    ''' Dx and Dy are Integer. CInt applied to a Double rounds halves to the nearest even number, so
    ''' 2.5 becomes 2 and 3.5 becomes 4. A Double step put here that way can therefore differ from
    ''' the Double it came from.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Dx(ch_Jiki1_1_Shot1_1_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_1_Dy(ch_Jiki1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Drt is Integer while Dr, declared next, is Double. Only Dr can hold a fractional value.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Drt(ch_Jiki1_1_Shot1_1_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_1_Dr(ch_Jiki1_1_Shot1_1_MAX) As Double
    ''' <summary>
    ''' Drt2 and Dr2 have the same types as Drt and Dr and the same shot index, but they are
    ''' separate arrays, so writing one pair leaves the other untouched.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Drt2(ch_Jiki1_1_Shot1_1_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_1_Dr2(ch_Jiki1_1_Shot1_1_MAX) As Double
    ''' <summary>
    ''' Active is Integer, not Boolean, so any whole number can be stored, not just 0 and 1. Every
    ''' slot is 0 when the form is constructed.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Active(ch_Jiki1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Acnt and Stf are zero-filled with the rest of the shot arrays when the form is constructed.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Acnt(ch_Jiki1_1_Shot1_1_MAX) As Integer
    Dim ch_Jiki1_1_Shot1_1_Stf(ch_Jiki1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' The second bound of 64 gives 65 entries per shot, the same 0 to 64 range as the ch_Teki1_1
    ''' arrays.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Stb(ch_Jiki1_1_Shot1_1_MAX, ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' ch_Jiki1_1_Shot1_1_No starts at 1, although the shot arrays above index from 0.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_No As Integer = 1
    ''' <summary>
    ''' ch_Jiki1_2_Shot1_1_No also starts at 1. It is a separate field from the one above, and no
    ''' array in this file uses it as a bound.
    ''' </summary>
    Dim ch_Jiki1_2_Shot1_1_No As Integer = 1
    ''' <summary>
    ''' The dimensions (64, 99, 7) match the 65 enemy indices and the 100 shot slots, with 8 entries
    ''' per pair. That makes 65 × 100 × 8 = 52,000 Integers per array. The six arrays take 52,000 ×
    ''' 4 × 6 = 1,248,000 bytes, allocated when the form is constructed.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Px(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Py has the same three-part index as Px. An entry in one array matches the entry at the same
    ''' index triple in each of the other five arrays in this group.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Py(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Dx(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Dy(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Active in this group is an Integer array with the same three-part shape, and every entry
    ''' starts at 0.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Active(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Sxyct is the sixth array of the group and, like the rest, holds Integer values only.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(ch_Teki1_1_MAX, ch_Jiki1_1_Shot1_1_MAX, ch_Jiki1_1_Stb1_1_Shot1_1_MAX) As Integer
    ''' <summary>
    ''' Player explosion pieces use 129 slots, 0 through 128. All ten arrays in this group share
    ''' that index.
    ''' </summary>
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_x(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' In this group x, y, dx and dy are Integer, so positions and steps here are whole numbers.
    ''' The bullet sets further down keep x and y as Double.
    ''' </summary>
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_y(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_dx(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_dy(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' dr is the only Double in this group, so it alone can hold a fractional value.
    ''' </summary>
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_dr(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Double
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_drt(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_acnt(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' bonbon and bonbon_cnt share the slot index with the other arrays in this group, and both
    ''' start at 0.
    ''' </summary>
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_bonbon_cnt(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' active is 0 for every slot until code sets it. The sprite-drawing code in this class draws
    ''' an entry only when its active value is exactly 1.
    ''' </summary>
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_active(ch_Jiki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' Each per-enemy array has bound 64, giving 65 slots, 0 through 64. The first dimension of
    ''' every two-dimensional ch_Teki1_1 array below uses the same range.
    ''' </summary>
    Dim ch_Teki1_1_Px(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Every per-enemy array in this run is Integer, including the Dx and Dy steps, so none can
    ''' hold a fractional value.
    ''' </summary>
    Dim ch_Teki1_1_Py(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Dx(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Dy(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_BonBon(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_BonBon_Cnt(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Active(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Mrt1_1, Mr1_1, Drt1_1 and Dr1_1 are all Integer. Unlike the Double dr arrays of the bullet
    ''' sets, Dr1_1 cannot hold fractions.
    ''' </summary>
    Dim ch_Teki1_1_Mrt1_1(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Mr1_1(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Drt1_1(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Dr1_1(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' There are ten Rt arrays, Rt1_1 to Rt1_10, but Rot arrays only for 1 to 3. Rt1_4 to Rt1_10
    ''' have no Rot array with a matching suffix.
    ''' </summary>
    Dim ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rot1_1(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rt1_2(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rot1_2(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rt1_3(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rot1_3(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rt1_4(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rt1_5(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rt1_6(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rt1_7(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rt1_8(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rt1_9(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Rt1_10(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Sxyt1_1, Sx1_1, Sx1_2, Sy1_1 and Sy1_2 are separate Integer arrays on the same per-enemy
    ''' index.
    ''' </summary>
    Dim ch_Teki1_1_Sxyt1_1(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Sx1_1(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Sx1_2(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Sy1_1(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Sy1_2(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' BkfCt1_1 and BkfCnt1_1 are separate arrays despite their similar names, so writing to one
    ''' leaves the other unchanged.
    ''' </summary>
    Dim ch_Teki1_1_BkfCt1_1(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_BkfCnt1_1(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Acnt1_1 and Acn1_1 differ by a single letter but are separate arrays, so a misspelled name
    ''' silently writes to the wrong one.
    ''' </summary>
    Dim ch_Teki1_1_Acnt1_1(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_Acn1_1(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Each enemy gets 65 explosion pieces, so each array holds 65 × 65 = 4,225 entries. The
    ''' matching _cnt array below keeps one value per enemy, not per piece.
    ''' </summary>
    Dim ch_Teki1_1_Bakuhatuen1_1_0_x(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' Like x, y is Integer here, unlike the Double x and y of the bullet sets below.
    ''' </summary>
    Dim ch_Teki1_1_Bakuhatuen1_1_0_y(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' dr is the only Double among these explosion arrays. The others, including dx and dy, hold
    ''' whole numbers.
    ''' </summary>
    Dim ch_Teki1_1_Bakuhatuen1_1_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Double
    Dim ch_Teki1_1_Bakuhatuen1_1_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' All active entries start at 0, so every piece is inactive until code sets its value.
    ''' </summary>
    Dim ch_Teki1_1_Bakuhatuen1_1_0_active(ch_Teki1_1_MAX, ch_Teki1_1_Bakuhatuen1_1_0_MAX) As Integer
    ''' <summary>
    ''' _cnt has one dimension, indexed by enemy only. Resetting it needs one write per enemy, not
    ''' one per piece.
    ''' </summary>
    Dim ch_Teki1_1_Bakuhatuen1_1_0_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Every bullet set from here on follows one layout: the first index is the enemy (0 to 64) and
    ''' the second is the bullet slot. x, y and dr are Double; the rest are Integer. Each set also
    ''' has its own _cnt array with one entry per enemy. Slots per enemy by set: V1 20, V2 40, V3
    ''' 60, V4 80, V5 100, V18_108 108, V36 36.
    ''' </summary>
    Dim ch_Teki1_1_C_V1_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Double
    ''' <summary>
    ''' All bullet arrays are zero-filled when the form is constructed, so x, y and dr start at 0.0
    ''' and every active flag starts at 0 before any Init method runs.
    ''' </summary>
    Dim ch_Teki1_1_C_V1_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Double
    ''' <summary>
    ''' dx and dy are Integer while x and y are Double, so moving by the stored step changes a
    ''' position by whole units only.
    ''' </summary>
    Dim ch_Teki1_1_C_V1_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_C_V1_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' In each set the active and bonbon arrays are separate. The sprite-drawing code in this class
    ''' draws an entry only when active is exactly 1 and bonbon is exactly 0, so setting either one
    ''' alone is not enough to show it.
    ''' </summary>
    Dim ch_Teki1_1_C_V1_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_C_V1_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Each _cnt array is one-dimensional, with one value per enemy. InitTeki1_1_YW_V2_Val0_0_1
    ''' clears its _cnt entry once per row, after that row's slots.
    ''' </summary>
    Dim ch_Teki1_1_C_V1_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' C_V2 has four sets, Val0 through Val3, each of 65 × 40 = 2,600 slots. The sets share a shape
    ''' but no storage, so filling one leaves the others untouched.
    ''' </summary>
    Dim ch_Teki1_1_C_V2_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_C_V2_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_C_V2_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_C_V2_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Each set takes its second bound from its own MAX name, so changing Val1's bound changes only
    ''' the Val1 arrays.
    ''' </summary>
    Dim ch_Teki1_1_C_V2_Val1_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Double
    Dim ch_Teki1_1_C_V2_Val1_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Double
    Dim ch_Teki1_1_C_V2_Val1_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Double
    Dim ch_Teki1_1_C_V2_Val1_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val1_0_0_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Val2 has the same layout as Val0 and Val1: 11 two-dimensional arrays plus one _cnt array.
    ''' </summary>
    Dim ch_Teki1_1_C_V2_Val2_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Double
    Dim ch_Teki1_1_C_V2_Val2_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Double
    Dim ch_Teki1_1_C_V2_Val2_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Double
    Dim ch_Teki1_1_C_V2_Val2_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val2_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val2_0_0_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Val3 completes the four C_V2 sets. Its arrays are reset only by code that names Val3
    ''' directly.
    ''' </summary>
    Dim ch_Teki1_1_C_V2_Val3_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val3_0_0_MAX) As Double
    Dim ch_Teki1_1_C_V2_Val3_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val3_0_0_MAX) As Double
    Dim ch_Teki1_1_C_V2_Val3_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val3_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val3_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val3_0_0_MAX) As Double
    Dim ch_Teki1_1_C_V2_Val3_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val3_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val3_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val3_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val3_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val3_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_C_V2_Val3_0_0_MAX) As Integer
    Dim ch_Teki1_1_C_V2_Val3_0_0_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' CLR_V3 and LRS_V3 use a bound of 59, giving 60 slots per enemy and 3,900 per array. The
    ''' _0_0_0 and _0_0_1 sets are separate arrays of the same shape.
    ''' </summary>
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' The _0_0_1 CLR_V3 set has its own MAX name, separate from _0_0_0's, so the two bounds can be
    ''' changed independently.
    ''' </summary>
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_x(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_y(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_acnt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_stf(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_active(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V3_Val0_0_1_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' LRS_V3 has four sets, Val0_0_0, Val0_0_1, Val1_0_0 and Val1_0_1, each with the same layout
    ''' as CLR_V3.
    ''' </summary>
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_x(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_y(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_acnt(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_stf(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_active(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val0_0_1_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' The Val1_0_0 and Val1_0_1 LRS_V3 sets are separate storage from the Val0 sets above. Nothing
    ''' here links an index in one set to the same index in another.
    ''' </summary>
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_0_MAX) As Double
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_0_MAX) As Double
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_0_MAX) As Double
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_0_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_0_cnt(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_x(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_1_MAX) As Double
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_y(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_1_MAX) As Double
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_1_MAX) As Double
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_acnt(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_stf(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_active(ch_Teki1_1_MAX, ch_Teki1_1_LRS_V3_Val1_0_1_MAX) As Integer
    Dim ch_Teki1_1_LRS_V3_Val1_0_1_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' CLR_V4 uses a bound of 79, giving 80 slots per enemy and 5,200 per array.
    ''' </summary>
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' The second CLR_V4 set has its own MAX name, so its bound can differ from the first set's.
    ''' </summary>
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_x(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_y(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_acnt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_stf(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_active(ch_Teki1_1_MAX, ch_Teki1_1_CLR_V4_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_CLR_V4_Val0_0_1_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' A_V5 uses a bound of 99, giving 100 slots per enemy and 6,500 per array.
    ''' </summary>
    Dim ch_Teki1_1_A_V5_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_A_V5_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_A_V5_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_A_V5_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' The second A_V5 set has the same layout as the first, including its own _cnt array.
    ''' </summary>
    Dim ch_Teki1_1_A_V5_Val0_0_1_x(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_A_V5_Val0_0_1_y(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_A_V5_Val0_0_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_A_V5_Val0_0_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_acnt(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_stf(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_active(ch_Teki1_1_MAX, ch_Teki1_1_A_V5_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_A_V5_Val0_0_1_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' A bound of 107 gives 108 slots per enemy, so 65 × 108 = 7,020 per array. One slot across the
    ''' 3 Double and 8 Integer arrays takes 3 × 8 + 8 × 4 = 56 bytes. That is about 393 KB per set,
    ''' and there are two sets.
    ''' </summary>
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' The second V18_108 set holds the same kinds of values as the first but in separate arrays,
    ''' so each set must be reset by its own code.
    ''' </summary>
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_x(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_y(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_acnt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_stf(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_active(ch_Teki1_1_MAX, ch_Teki1_1_V18_108_En_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V18_108_En_Val0_0_1_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' V36 sets use a bound of 35, giving 36 slots per enemy. Unlike every other bullet set here,
    ''' they have no _stf array, so code written for the other sets cannot be copied over unchanged.
    ''' </summary>
    Dim ch_Teki1_1_V36_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_V36_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_V36_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_V36_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' The second V36 set also has no _stf array, so the same caution applies to it.
    ''' </summary>
    Dim ch_Teki1_1_V36_Val0_0_1_x(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_V36_Val0_0_1_y(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_V36_Val0_0_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_V36_Val0_0_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_acnt(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_active(ch_Teki1_1_MAX, ch_Teki1_1_V36_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' YW_V2 and BW_V2 each have four sets, _0_0_0 through _0_0_3. Each set has 40 slots per enemy,
    ''' the same shape as C_V2.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Double
    ''' <summary>
    ''' y is rounded the same way as x before the sprite's half-height is subtracted. With y = 100.5
    ''' and the 20x48 sprite, CInt gives 100 and the top edge is 100 - 24 = 76.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Double
    ''' <summary>
    ''' dx and dy are not read by DrawTeki1_1_YW_V2_Val0_0_0; drawing depends only on x, y, dr,
    ''' active, bonbon and stf.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' dr is used as radians by the drawing code. A slot left at its starting 0.0 gives -90 + 0 =
    ''' -90 degrees, so it is drawn turned a quarter turn the other way.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' The drawing code resets stf from 10 to 0 only for entries it actually draws. A value of 10
    ''' in a row it does not visit, or on an inactive entry, stays 10.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Any nonzero bonbon value keeps an active entry from being drawn, so bonbon = 0 is required
    ''' alongside active = 1.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' Only the value 1 counts as active when drawing. A value of 2 or -1 is skipped just like 0.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_0_MAX) As Integer
    ''' <summary>
    ''' This _cnt array is not read by DrawTeki1_1_YW_V2_Val0_0_0.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' InitTeki1_1_YW_V2_Val0_0_1 stores Field_Width + 2550, an Integer sum, into this Double
    ''' array. The value is widened without loss, so 640 becomes 3190.0.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_1_x(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_1_MAX) As Double
    ''' <summary>
    ''' The same Init method sets every y to one shared value: (Field_Height - 10) / 2, which is 355
    ''' with the starting height.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_1_y(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_1_MAX) As Double
    ''' <summary>
    ''' InitTeki1_1_YW_V2_Val0_0_1 resets dx, dy, dr, drt, acnt, stf, bonbon and bonbon_cnt to 0 for
    ''' every slot it visits.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_acnt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_stf(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_1_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_1_MAX) As Integer
    ''' <summary>
    ''' The Init method writes 0 here last for each slot, after all the other arrays, so every entry
    ''' it visits ends up inactive.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_1_active(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_1_MAX) As Integer
    ''' <summary>
    ''' The Init method clears this _cnt once per row, after the inner loop over that row's slots
    ''' has finished.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_1_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Neither DrawTeki1_1_YW_V2_Val0_0_0 nor InitTeki1_1_YW_V2_Val0_0_1 touches the Val0_0_2
    ''' arrays. Their contents change only through other code.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_2_x(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_2_MAX) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_2_y(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_2_MAX) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_2_dx(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_dy(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_dr(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_2_MAX) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_2_drt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_acnt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_stf(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_active(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_2_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Val0_0_3 is likewise separate from the sets above. Resetting Val0_0_1 leaves these entries
    ''' as they were.
    ''' </summary>
    Dim ch_Teki1_1_YW_V2_Val0_0_3_x(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_3_MAX) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_3_y(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_3_MAX) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_3_dx(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_dy(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_dr(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_3_MAX) As Double
    Dim ch_Teki1_1_YW_V2_Val0_0_3_drt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_acnt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_stf(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_active(ch_Teki1_1_MAX, ch_Teki1_1_YW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_YW_V2_Val0_0_3_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' BW_V2 has the same four-set layout as YW_V2 but separate storage, so the YW_V2 draw and init
    ''' methods never read or write these arrays.
    ''' </summary>
    Dim ch_Teki1_1_BW_V2_Val0_0_0_x(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_0_y(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_stf(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_active(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_0_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_0_cnt(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_x(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_1_y(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_1_MAX) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_acnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_stf(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_active(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_1_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_1_cnt(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_x(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_2_MAX) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_2_y(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_2_MAX) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_2_dx(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_dy(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_dr(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_2_MAX) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_2_drt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_acnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_stf(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_active(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_2_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_2_cnt(ch_Teki1_1_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_x(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_3_MAX) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_3_y(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_3_MAX) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_3_dx(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_dy(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_dr(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_3_MAX) As Double
    Dim ch_Teki1_1_BW_V2_Val0_0_3_drt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_acnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_stf(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_active(ch_Teki1_1_MAX, ch_Teki1_1_BW_V2_Val0_0_3_MAX) As Integer
    Dim ch_Teki1_1_BW_V2_Val0_0_3_cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' ch_Item1_1_Jiki1_1_Speed starts at 0 and is a plain Integer, so it holds whole numbers only.
    ''' </summary>
    Dim ch_Item1_1_Jiki1_1_Speed As Integer = 0
    ''' <summary>
    ''' ch_GameOver_Scnt starts at 0 on each new form and has no bound in its declaration.
    ''' </summary>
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
