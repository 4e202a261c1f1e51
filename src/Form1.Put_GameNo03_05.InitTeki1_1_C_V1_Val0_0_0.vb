' Each Put_GameNo method runs a fixed timetable of PutTeki1_1p calls while m_Back_No holds the
' method's number. It compares m_GameTime with exact tick values, so an entry is issued only if
' the method runs while m_GameTime equals that value. Every x is the centre (Field_Width - 30) / 2
' shifted by WG and a fixed offset, then rounded by CInt. Every y is one of -300, -510 or 300.
' InitTeki1_1_C_V1_Val0_0_0 sets every entry of the ch_Teki1_1_C_V1_Val0_0_0 arrays to one x far
' past Field_Width and a centred y. It zeroes every other field and clears each row counter.
Imports System.Runtime.CompilerServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Put_GameNo03 does nothing unless m_Back_No is 3, and each slot index, the first argument,
    ''' appears exactly once in it. Its calls fall in three groups: ticks 600 to 1760 at y = -300,
    ''' ticks 2000 to 2800 one every 200 ticks, and ticks 3050 to 3450 at y = 300 on both far sides.
    ''' </summary>
    Public Sub Put_GameNo03()

        If m_Back_No = 3 Then

            If m_GameTime = 600 Then '1ループ目
                ' "/" is floating division and CInt rounds half to even. Field_Width = 270 gives 240 / 2
                ' = 120 plus WG. Field_Width = 271 gives 120.5, which rounds to 120. Field_Width = 273 gives
                ' 121.5, which rounds to 122. CInt throws OverflowException if the sum leaves the
                ' Integer range.
                PutTeki1_1p(0, CInt((Field_Width - 30) / 2 + WG), -300, 4, 4)
            End If

            If m_GameTime = 650 Then '1ループ目
                ' Offsets come in mirrored pairs, and this one shares tick 650 with the next
                ' block. The pair sits 170 to either side of the centre, so with Field_Width 270
                ' the calls land at WG - 50 and WG + 290.
                PutTeki1_1p(1, CInt((Field_Width - 30) / 2 + WG - 170), -300, 4, 4)
            End If

            If m_GameTime = 650 Then '1ループ目
                PutTeki1_1p(2, CInt((Field_Width - 30) / 2 + WG + 170), -300, 4, 4)
            End If

            If m_GameTime = 700 Then '1ループ目
                ' The 700 pair uses 80 either side of the centre, which gives WG + 40 and WG + 200
                ' at Field_Width 270.
                PutTeki1_1p(3, CInt((Field_Width - 30) / 2 + WG - 80), -300, 4, 4)
            End If

            If m_GameTime = 700 Then '1ループ目
                PutTeki1_1p(4, CInt((Field_Width - 30) / 2 + WG + 80), -300, 4, 4)
            End If

            If m_GameTime = 750 Then '1ループ目
                PutTeki1_1p(5, CInt((Field_Width - 30) / 2 + WG), -300, 4, 4)
            End If

            If m_GameTime = 850 Then '1ループ目
                PutTeki1_1p(6, CInt((Field_Width - 30) / 2 + WG), -300, 4, 4)
            End If

            If m_GameTime = 950 Then '1ループ目
                ' The 950 pair uses 140 either side of the centre, which gives WG - 20 and WG +
                ' 260 at Field_Width 270.
                PutTeki1_1p(7, CInt((Field_Width - 30) / 2 + WG - 140), -300, 4, 4)
            End If

            If m_GameTime = 950 Then '1ループ目
                PutTeki1_1p(8, CInt((Field_Width - 30) / 2 + WG + 140), -300, 4, 4)
            End If

            If m_GameTime = 1050 Then '1ループ目
                PutTeki1_1p(9, CInt((Field_Width - 30) / 2 + WG), -300, 4, 4)
            End If

            If m_GameTime = 1150 Then '1ループ目
                PutTeki1_1p(10, CInt((Field_Width - 30) / 2 + WG), -300, 4, 4)
            End If

            If m_GameTime = 1250 Then '1ループ目
                PutTeki1_1p(11, CInt((Field_Width - 30) / 2 + WG), -300, 4, 4)
            End If

            If m_GameTime = 1350 Then '1ループ目
                PutTeki1_1p(12, CInt((Field_Width - 30) / 2 + WG), -300, 4, 4)
            End If

            If m_GameTime = 1390 Then '1ループ目
                ' From 1350 on, the centre entries come 40 ticks apart instead of 100. After 1430
                ' there is an 80-tick gap before the pair at 1510.
                PutTeki1_1p(13, CInt((Field_Width - 30) / 2 + WG), -300, 4, 4)
            End If

            If m_GameTime = 1430 Then '1ループ目
                PutTeki1_1p(14, CInt((Field_Width - 30) / 2 + WG), -300, 4, 4)
            End If

            If m_GameTime = 1510 Then '1ループ目
                ' Slots 25 to 36 change the last two arguments from 4 to 5, while y stays at -300.
                PutTeki1_1p(25, CInt((Field_Width - 30) / 2 + WG - 100), -300, 5, 5)
            End If

            If m_GameTime = 1510 Then '1ループ目
                PutTeki1_1p(26, CInt((Field_Width - 30) / 2 + WG + 100), -300, 5, 5)
            End If

            If m_GameTime = 1570 Then '1ループ目
                PutTeki1_1p(27, CInt((Field_Width - 30) / 2 + WG), -300, 5, 5)
            End If

            ' Blocks are not sorted by tick: 1550 sits after 1570 here, and 1650 sits after 1670
            ' below. Only the compared value decides the tick on which a block fires.
            If m_GameTime = 1550 Then '1ループ目
                ' Slots 28 to 30 form a left column at centre - 140, and slots 31 to 33 form the
                ' matching right column at centre + 140. Both columns are spaced 60 ticks apart,
                ' at 1550, 1610 and 1670.
                PutTeki1_1p(28, CInt((Field_Width - 30) / 2 + WG - 140), -300, 5, 5)
                PutTeki1_1p(31, CInt((Field_Width - 30) / 2 + WG + 140), -300, 5, 5)
            End If

            If m_GameTime = 1610 Then '1ループ目
                PutTeki1_1p(29, CInt((Field_Width - 30) / 2 + WG - 140), -300, 5, 5)
                PutTeki1_1p(32, CInt((Field_Width - 30) / 2 + WG + 140), -300, 5, 5)
            End If

            If m_GameTime = 1670 Then '1ループ目
                PutTeki1_1p(30, CInt((Field_Width - 30) / 2 + WG - 140), -300, 5, 5)
                PutTeki1_1p(33, CInt((Field_Width - 30) / 2 + WG + 140), -300, 5, 5)
            End If

            If m_GameTime = 1650 Then '1ループ目
                PutTeki1_1p(34, CInt((Field_Width - 30) / 2 + WG), -300, 5, 5)
            End If

            If m_GameTime = 1710 Then '1ループ目
                PutTeki1_1p(35, CInt((Field_Width - 30) / 2 + WG), -300, 5, 5)
            End If

            If m_GameTime = 1760 Then '1ループ目
                PutTeki1_1p(36, CInt((Field_Width - 30) / 2 + WG), -300, 5, 5)
            End If
            '------------------------------------------------------------
            If m_GameTime = 2000 Then '2ループ目
                ' The second group issues one call every 200 ticks. The calls at 2200 and 2400 are
                ' split across the two sides at 120 from the centre instead of being paired.
                PutTeki1_1p(50, CInt((Field_Width - 30) / 2 + WG), -300, 4, 4)

            End If

            If m_GameTime = 2200 Then '2ループ目
                PutTeki1_1p(51, CInt((Field_Width - 30) / 2 + WG - 120), -300, 4, 4)

            End If

            If m_GameTime = 2400 Then '2ループ目
                PutTeki1_1p(52, CInt((Field_Width - 30) / 2 + WG + 120), -300, 4, 4)

            End If

            If m_GameTime = 2600 Then '2ループ目
                PutTeki1_1p(53, CInt((Field_Width - 30) / 2 + WG), -300, 4, 4)

            End If

            If m_GameTime = 2800 Then '2ループ目
                PutTeki1_1p(54, CInt((Field_Width - 30) / 2 + WG), -300, 4, 4)

            End If
            '-------------------------------------------------------------
            If m_GameTime = 3050 Then '3ループ目
                ' Here x leaves the centre by 403 and y is +300 instead of negative. At
                ' Field_Width 270 this gives WG - 283 on this side and WG + 523 on the other.
                ' Slots 40 to 44 come 100 ticks apart.
                PutTeki1_1p(40, CInt((Field_Width - 30) / 2 - 403 + WG), 300, 4, 4)

            End If

            If m_GameTime = 3150 Then '3ループ目
                PutTeki1_1p(41, CInt((Field_Width - 30) / 2 - 403 + WG), 300, 4, 4)

            End If

            If m_GameTime = 3250 Then '3ループ目
                PutTeki1_1p(42, CInt((Field_Width - 30) / 2 - 403 + WG), 300, 4, 4)

            End If

            If m_GameTime = 3350 Then '3ループ目
                PutTeki1_1p(43, CInt((Field_Width - 30) / 2 - 403 + WG), 300, 4, 4)

            End If

            If m_GameTime = 3450 Then '3ループ目
                PutTeki1_1p(44, CInt((Field_Width - 30) / 2 - 403 + WG), 300, 4, 4)

            End If
            '------------------------------------------------------
            If m_GameTime = 3050 Then '3ループ目
                ' Slots 45 to 49 mirror slots 40 to 44 at the same ticks, so each tick from 3050
                ' to 3450 issues two calls, the left one first.
                PutTeki1_1p(45, CInt((Field_Width - 30) / 2 + 403 + WG), 300, 4, 4)

            End If

            If m_GameTime = 3150 Then '3ループ目
                PutTeki1_1p(46, CInt((Field_Width - 30) / 2 + 403 + WG), 300, 4, 4)

            End If

            If m_GameTime = 3250 Then '3ループ目
                PutTeki1_1p(47, CInt((Field_Width - 30) / 2 + 403 + WG), 300, 4, 4)

            End If

            If m_GameTime = 3350 Then '3ループ目
                PutTeki1_1p(48, CInt((Field_Width - 30) / 2 + 403 + WG), 300, 4, 4)

            End If

            If m_GameTime = 3450 Then '3ループ目
                PutTeki1_1p(49, CInt((Field_Width - 30) / 2 + 403 + WG), 300, 4, 4)

            End If

            If m_GameTime = 3330 Then '3ループ目
                ' Slot 56 breaks the pattern: y is -510, the last two arguments are 2, and x is
                ' centre + 40, which is WG + 160 at Field_Width 270.
                PutTeki1_1p(56, CInt((Field_Width - 30) / 2 + WG + 40), -510, 2, 2)

            End If

            '------------------------------------------------------
        End If
    End Sub

    ''' <summary>
    ''' Put_GameNo04 uses the same exact-tick scheme while m_Back_No is 4, with most entries at y =
    ''' -510. Between its paired columns it repeats bursts marked 【1回目】 to 【3回目】 around centre +
    ''' 170.
    ''' </summary>
    Public Sub Put_GameNo04()

        If m_Back_No = 4 Then

            '------------------------------------------------------
            If m_GameTime = 500 Then '3ループ目
                ' Slots 50 to 52 open 50 ticks apart: first the centre, then centre - 110 and
                ' centre + 110. At Field_Width 270 those two are WG + 10 and WG + 230.
                PutTeki1_1p(50, CInt((Field_Width - 30) / 2 + WG), -300, 4, 4)

            End If

            If m_GameTime = 550 Then '3ループ目
                PutTeki1_1p(51, CInt((Field_Width - 30) / 2 + WG - 110), -300, 4, 4)

            End If

            If m_GameTime = 600 Then '3ループ目
                PutTeki1_1p(52, CInt((Field_Width - 30) / 2 + WG + 110), -300, 4, 4)

            End If

            If m_GameTime = 650 Then '3ループ目
                ' Left-column slots 0 to 4 pair with right-column slots 10 to 14, both at 160 from
                ' the centre, which is WG - 40 and WG + 280 at Field_Width 270. One pair comes
                ' every 50 ticks from 650 to 850.
                PutTeki1_1p(0, CInt((Field_Width - 30) / 2 + WG - 160), -510, 5, 5)
                PutTeki1_1p(10, CInt((Field_Width - 30) / 2 + WG + 160), -510, 5, 5)

            End If

            If m_GameTime = 700 Then '3ループ目
                PutTeki1_1p(1, CInt((Field_Width - 30) / 2 + WG - 160), -510, 5, 5)
                PutTeki1_1p(11, CInt((Field_Width - 30) / 2 + WG + 160), -510, 5, 5)

            End If

            If m_GameTime = 750 Then '3ループ目
                PutTeki1_1p(2, CInt((Field_Width - 30) / 2 + WG - 160), -510, 5, 5)
                PutTeki1_1p(12, CInt((Field_Width - 30) / 2 + WG + 160), -510, 5, 5)

            End If

            If m_GameTime = 800 Then '3ループ目
                PutTeki1_1p(3, CInt((Field_Width - 30) / 2 + WG - 160), -510, 5, 5)
                PutTeki1_1p(13, CInt((Field_Width - 30) / 2 + WG + 160), -510, 5, 5)

            End If

            If m_GameTime = 850 Then '3ループ目
                PutTeki1_1p(4, CInt((Field_Width - 30) / 2 + WG - 160), -510, 5, 5)
                PutTeki1_1p(14, CInt((Field_Width - 30) / 2 + WG + 160), -510, 5, 5)

            End If

            '【1回目】................................................

            If m_GameTime = 900 Then '3ループ目
                ' Each burst first places two calls 90 either side of centre + 170, then one call
                ' on centre + 170 itself 20 ticks later. At Field_Width 270 these are WG + 200, WG
                ' + 380 and WG + 290.
                PutTeki1_1p(20, CInt((Field_Width - 30) / 2 + WG + 170 - 90), -510, 6, 6)
                PutTeki1_1p(21, CInt((Field_Width - 30) / 2 + WG + 170 + 90), -510, 6, 6)

            End If

            If m_GameTime = 920 Then '3ループ目
                PutTeki1_1p(26, CInt((Field_Width - 30) / 2 + WG + 170), -510, 6, 6)

            End If
            '..........................................................
            '【2回目】................................................
            If m_GameTime = 1120 Then '3ループ目
                ' The second burst repeats the same shape 220 ticks after the first, using slots
                ' 22, 23 and 27. The third burst follows another 220 ticks later.
                PutTeki1_1p(22, CInt((Field_Width - 30) / 2 + WG + 170 - 90), -510, 6, 6)
                PutTeki1_1p(23, CInt((Field_Width - 30) / 2 + WG + 170 + 90), -510, 6, 6)

            End If

            If m_GameTime = 1140 Then '3ループ目
                PutTeki1_1p(27, CInt((Field_Width - 30) / 2 + WG + 170), -510, 6, 6)

            End If
            '..........................................................
            '【3回目】................................................
            If m_GameTime = 1340 Then '3ループ目
                PutTeki1_1p(24, CInt((Field_Width - 30) / 2 + WG + 170 - 90), -510, 6, 6)
                PutTeki1_1p(25, CInt((Field_Width - 30) / 2 + WG + 170 + 90), -510, 6, 6)

            End If

            If m_GameTime = 1360 Then '3ループ目
                PutTeki1_1p(28, CInt((Field_Width - 30) / 2 + WG + 170), -510, 6, 6)

            End If
            '.............................................................

            If m_GameTime = 1450 Then '3ループ目
                PutTeki1_1p(5, CInt((Field_Width - 30) / 2 + WG - 160), -510, 5, 5)
                PutTeki1_1p(15, CInt((Field_Width - 30) / 2 + WG + 160), -510, 5, 5)

            End If

            If m_GameTime = 1500 Then '3ループ目
                ' Offsets alternate between 160 and 120 from tick to tick. At Field_Width 270 the
                ' left side moves between WG - 40 and WG + 0, and the right side between WG + 280
                ' and WG + 240.
                PutTeki1_1p(6, CInt((Field_Width - 30) / 2 + WG - 120), -510, 5, 5)
                PutTeki1_1p(16, CInt((Field_Width - 30) / 2 + WG + 120), -510, 5, 5)

            End If

            If m_GameTime = 1550 Then '3ループ目
                PutTeki1_1p(7, CInt((Field_Width - 30) / 2 + WG - 160), -510, 5, 5)
                PutTeki1_1p(17, CInt((Field_Width - 30) / 2 + WG + 160), -510, 5, 5)

            End If

            If m_GameTime = 1600 Then '3ループ目
                PutTeki1_1p(8, CInt((Field_Width - 30) / 2 + WG - 120), -510, 5, 5)
                PutTeki1_1p(18, CInt((Field_Width - 30) / 2 + WG + 120), -510, 5, 5)

            End If

            If m_GameTime = 1650 Then '3ループ目
                PutTeki1_1p(9, CInt((Field_Width - 30) / 2 + WG - 160), -510, 5, 5)
                ' This continues the 15, 16, 17, 18 run of the right-hand column.
                PutTeki1_1p(19, CInt((Field_Width - 30) / 2 + WG + 160), -510, 5, 5)

            End If

            '【1回目】................................................
            If m_GameTime = 1800 Then '3ループ目
                ' The later bursts widen to five calls: 90 either side of centre + 170, then 140
                ' either side 20 ticks later, then the centre of the burst after another 20 ticks.
                ' At Field_Width 270 the 140 step lands at WG + 150 and WG + 430.
                PutTeki1_1p(29, CInt((Field_Width - 30) / 2 + WG + 170 - 90), -510, 6, 6)
                PutTeki1_1p(30, CInt((Field_Width - 30) / 2 + WG + 170 + 90), -510, 6, 6)

            End If

            If m_GameTime = 1820 Then '3ループ目
                PutTeki1_1p(31, CInt((Field_Width - 30) / 2 + WG + 170 - 140), -510, 6, 6)
                PutTeki1_1p(32, CInt((Field_Width - 30) / 2 + WG + 170 + 140), -510, 6, 6)

            End If

            If m_GameTime = 1840 Then '3ループ目
                PutTeki1_1p(41, CInt((Field_Width - 30) / 2 + WG + 170), -510, 6, 6)

            End If
            '..........................................................
            '【2回目】................................................
            If m_GameTime = 2060 Then '3ループ目
                ' The three wide bursts start 260 ticks apart, at 1800, 2060 and 2320, and each
                ' uses its own slots.
                PutTeki1_1p(33, CInt((Field_Width - 30) / 2 + WG + 170 - 90), -510, 6, 6)
                PutTeki1_1p(34, CInt((Field_Width - 30) / 2 + WG + 170 + 90), -510, 6, 6)

            End If

            If m_GameTime = 2080 Then '3ループ目
                PutTeki1_1p(35, CInt((Field_Width - 30) / 2 + WG + 170 - 140), -510, 6, 6)
                PutTeki1_1p(36, CInt((Field_Width - 30) / 2 + WG + 170 + 140), -510, 6, 6)

            End If

            If m_GameTime = 2100 Then '3ループ目
                PutTeki1_1p(42, CInt((Field_Width - 30) / 2 + WG + 170), -510, 6, 6)

            End If
            '..........................................................
            '【3回目】................................................
            If m_GameTime = 2320 Then '3ループ目
                PutTeki1_1p(37, CInt((Field_Width - 30) / 2 + WG + 170 - 90), -510, 6, 6)
                PutTeki1_1p(38, CInt((Field_Width - 30) / 2 + WG + 170 + 90), -510, 6, 6)

            End If

            If m_GameTime = 2340 Then '3ループ目
                PutTeki1_1p(39, CInt((Field_Width - 30) / 2 + WG + 170 - 140), -510, 6, 6)
                PutTeki1_1p(40, CInt((Field_Width - 30) / 2 + WG + 170 + 140), -510, 6, 6)

            End If

            If m_GameTime = 2360 Then '3ループ目
                PutTeki1_1p(43, CInt((Field_Width - 30) / 2 + WG + 170), -510, 6, 6)

            End If
            '..........................................................
            '---------------------------------------------------------
            If m_GameTime = 2700 Then '3ループ目
                ' Slots 53 and 54 come at 160 either side of the centre, and slot 55 comes 100
                ' ticks later at the centre, all with y = -510.
                PutTeki1_1p(53, CInt((Field_Width - 30) / 2 + WG - 160), -510, 5, 5)
                PutTeki1_1p(54, CInt((Field_Width - 30) / 2 + WG + 160), -510, 5, 5)

            End If

            If m_GameTime = 2800 Then '3ループ目
                PutTeki1_1p(55, CInt((Field_Width - 30) / 2 + WG), -510, 5, 5)

            End If
            '------------------------------------------------------
            If m_GameTime = 3250 Then '3ループ目
                ' These +300 entries use 463 instead of the 403 in Put_GameNo03, which gives WG -
                ' 343 and WG + 583 at Field_Width 270. There are only three ticks per side.
                PutTeki1_1p(44, CInt((Field_Width - 30) / 2 - 463 + WG), 300, 4, 4)

            End If

            If m_GameTime = 3350 Then '3ループ目
                PutTeki1_1p(45, CInt((Field_Width - 30) / 2 - 463 + WG), 300, 4, 4)

            End If

            If m_GameTime = 3450 Then '3ループ目
                PutTeki1_1p(46, CInt((Field_Width - 30) / 2 - 463 + WG), 300, 4, 4)

            End If
            '------------------------------------------------------
            If m_GameTime = 3250 Then '3ループ目
                PutTeki1_1p(47, CInt((Field_Width - 30) / 2 + 463 + WG), 300, 4, 4)

            End If

            If m_GameTime = 3350 Then '3ループ目
                PutTeki1_1p(48, CInt((Field_Width - 30) / 2 + 463 + WG), 300, 4, 4)

            End If

            If m_GameTime = 3450 Then '3ループ目
                PutTeki1_1p(49, CInt((Field_Width - 30) / 2 + 463 + WG), 300, 4, 4)

            End If

            If m_GameTime = 3330 Then '3ループ目
                ' As in Put_GameNo03, slot 56 comes last at tick 3330 with both trailing arguments
                ' 2. Here x is centre + 50, which is WG + 170 at Field_Width 270.
                PutTeki1_1p(56, CInt((Field_Width - 30) / 2 + WG + 50), -510, 2, 2)

            End If

            '------------------------------------------------------
        End If

    End Sub

    ''' <summary>
    ''' Put_GameNo05 issues only four calls while m_Back_No is 5, one every 1000 ticks starting at
    ''' 1330. All four go to the centre with y = -510 and both trailing arguments 2, on slots 53 to
    ''' 56 in order.
    ''' </summary>
    Public Sub Put_GameNo05()

        If m_Back_No = 5 Then

            If m_GameTime = 1330 Then '3ループ目
                PutTeki1_1p(53, CInt((Field_Width - 30) / 2 + WG), -510, 2, 2)

            End If

            If m_GameTime = 2330 Then '3ループ目
                PutTeki1_1p(54, CInt((Field_Width - 30) / 2 + WG), -510, 2, 2)

            End If

            If m_GameTime = 3330 Then '3ループ目
                PutTeki1_1p(55, CInt((Field_Width - 30) / 2 + WG), -510, 2, 2)

            End If

            If m_GameTime = 4330 Then '3ループ目
                PutTeki1_1p(56, CInt((Field_Width - 30) / 2 + WG), -510, 2, 2)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Both loops use inclusive To bounds, so each array needs ch_Teki1_1_MAX + 1 rows and
    ''' ch_Teki1_1_C_V1_Val0_0_0_MAX + 1 columns, or the first out-of-range write throws
    ''' IndexOutOfRangeException. The reset position depends on Field_Width and Field_Height as they
    ''' are when the method is called.
    ''' </summary>
    Public Sub InitTeki1_1_C_V1_Val0_0_0()

        Dim A As Integer
        Dim AN As Integer

        For A = 0 To ch_Teki1_1_MAX
            For AN = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX '//発射弾の最大数
                ' Every entry gets the same x, Field_Width + 2550, which is 2820 when Field_Width is 270.
                ch_Teki1_1_C_V1_Val0_0_0_x(A, AN) = Field_Width + 2550
                ' The result goes into a Double array, so nothing is rounded here. Field_Height = 481
                ' gives 235.5, unlike the CInt positions in the stage scripts.
                ch_Teki1_1_C_V1_Val0_0_0_y(A, AN) = (Field_Height - 10) / 2
                ' Every field other than x and y starts at zero, and that includes the active
                ' flag.
                ch_Teki1_1_C_V1_Val0_0_0_dx(A, AN) = 0
                ch_Teki1_1_C_V1_Val0_0_0_dy(A, AN) = 0
                ch_Teki1_1_C_V1_Val0_0_0_dr(A, AN) = 0
                ch_Teki1_1_C_V1_Val0_0_0_drt(A, AN) = 0
                ch_Teki1_1_C_V1_Val0_0_0_acnt(A, AN) = 0
                ch_Teki1_1_C_V1_Val0_0_0_stf(A, AN) = 0
                ch_Teki1_1_C_V1_Val0_0_0_bonbon(A, AN) = 0
                ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(A, AN) = 0
                ch_Teki1_1_C_V1_Val0_0_0_active(A, AN) = 0
            Next AN
            ' The row counter is cleared once per A, after the inner loop has reset every entry in
            ' that row.
            ch_Teki1_1_C_V1_Val0_0_0_cnt(A) = 0  '//キャラクター用カウンター
        Next A

    End Sub
End Class
