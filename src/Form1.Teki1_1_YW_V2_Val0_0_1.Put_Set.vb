' Places and times paired formation members stored in the ch_Teki1_1_YW_V2_Val0_0_1 arrays,
' indexed by a group index Kazu0 and a member slot Kazu1. SetTeki1_1_YW_V2_Val0_0_1 advances a
' per-group counter on each call and passes the slot pairs whose time has come to
' PutTeki1_1_YW_V2_Val0_0_1, via SetPtn2Teki1_1_YW_V2_Val0_0_1. Put fills an inactive slot with a
' start position built from ch_Teki1_1_Px/Py and the Rt1 values of the same group. It also sets
' fixed step sizes and an angle, resets the slot's counters and marks it active last. Which groups
' spawn, and at what offsets, depends on m_Back_No (1 to 4).
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Initializes slot (Kazu0, Kazu1) only if it is inactive, so repeated calls on a live slot
	''' change nothing. Slots 0-19 take the lower-x side and slots 20-39 the higher-x side. Each
	''' pair i and 20+i sits mirrored about ch_Teki1_1_Px(Kazu0) + 15, with a spread that grows with
	''' the weighted Rt1 terms.
	''' </summary>
	Public Sub PutTeki1_1_YW_V2_Val0_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		If ch_Teki1_1_YW_V2_Val0_0_1_active(Kazu0, Kazu1) = 0 Then
			
			' For m_Back_No 1 to 3 only group 56 is placed; any other Kazu0 falls through without
			' a position being written.
			If m_Back_No = 1 Then
				If Kazu0 = 56 Then
					
					'砲台100(5)
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Left x = Px - 185 - W, where W is the weighted Rt1_2..Rt1_5 sum; with W
						' = 0 that is Px - 185.
						ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0) - 2 * ch_Teki1_1_Rt1_5(Kazu0)
						' The constants sum to -69, and both sides of the pair share this y.
						ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27 + 40
					End If
					'砲台100(5)
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						' Right x = Px + 215 + W, the mirror of the left member about Px + 15:
						' with W = 0, 15 - (-185) = 200 = 215 - 15.
						ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0) + 2 * ch_Teki1_1_Rt1_5(Kazu0) + 200
						ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27 + 40
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						' Both step values are 14 in every placement case in this method.
						ch_Teki1_1_YW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						' dr is 3π/2, about 4.712 radians, and the same value is used in every
						' case below.
						ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = System.Math.PI / 2 + System.Math.PI
					End If
				End If
			End If
			
			If m_Back_No = 2 Then
				If Kazu0 = 56 Then
					
					'80
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Left x = Px - 65 - W and right x = Px + 95 + W, again symmetric about Px
						' + 15.
						ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 2.5 * ch_Teki1_1_Rt1_2(Kazu0) - 3.7 * ch_Teki1_1_Rt1_3(Kazu0) - 4.9 * ch_Teki1_1_Rt1_4(Kazu0)
						' The net y offset is -66.
						ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 35 - 19 + 35
					End If
					'80
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 2.5 * ch_Teki1_1_Rt1_2(Kazu0) + 3.7 * ch_Teki1_1_Rt1_3(Kazu0) + 4.9 * ch_Teki1_1_Rt1_4(Kazu0) + 80
						ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 35 - 19 + 35
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = System.Math.PI / 2 + System.Math.PI
					End If
				End If
			End If
			
			If m_Back_No = 3 Then
				If Kazu0 = 56 Then
					
					'砲台100
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Same base offsets as m_Back_No 1 (Px - 185 and Px + 215), but W here
						' weights Rt1_2 through Rt1_6.
						ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) - 0.8 * ch_Teki1_1_Rt1_3(Kazu0) - 3.1 * ch_Teki1_1_Rt1_4(Kazu0) - 2.8 * ch_Teki1_1_Rt1_5(Kazu0) - 2.6 * ch_Teki1_1_Rt1_6(Kazu0)
						' Net y offset is -42.
						ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 16 - 28 + 45
					End If
					'砲台100
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 0.8 * ch_Teki1_1_Rt1_3(Kazu0) + 3.1 * ch_Teki1_1_Rt1_4(Kazu0) + 2.8 * ch_Teki1_1_Rt1_5(Kazu0) + 2.6 * ch_Teki1_1_Rt1_6(Kazu0) + 200
						ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 16 - 28 + 45
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = System.Math.PI / 2 + System.Math.PI
					End If
				End If
			End If
			
			' Three sets of groups are placed here: 26-28, 41-43 and 56, each with its own
			' offsets.
			If m_Back_No = 4 Then
				
				'75
				If Kazu0 >= 26 And Kazu0 <= 28 Then
					
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' x offsets are -65 and +95 from Px (mirror point Px + 15); the net y
						' offset is -8.
						ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 2.9 * ch_Teki1_1_Rt1_3(Kazu0) - 2.1 * ch_Teki1_1_Rt1_4(Kazu0)
						ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 17 - 20 + 14 + 20
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 2.9 * ch_Teki1_1_Rt1_3(Kazu0) + 2.1 * ch_Teki1_1_Rt1_4(Kazu0) + 80
						ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 17 - 20 + 14 + 20
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = System.Math.PI / 2 + System.Math.PI
					End If
				End If
				
				'100
				If Kazu0 >= 41 And Kazu0 <= 43 Then
					
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' x offsets are -135 and +165 from Px (mirror point Px + 15); the net y
						' offset is -41.
						ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 4.5 * ch_Teki1_1_Rt1_3(Kazu0) - 2.1 * ch_Teki1_1_Rt1_4(Kazu0)
						ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 + 25
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 4.5 * ch_Teki1_1_Rt1_3(Kazu0) + 2.1 * ch_Teki1_1_Rt1_4(Kazu0) + 150
						ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 + 25
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = System.Math.PI / 2 + System.Math.PI
					End If
				End If
				
				If Kazu0 = 56 Then
					
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' The +45 - 45 cancels, giving Px - 75 - W, while the right side below is
						' Px + 105 + W. Rt1_3 carries the largest weight in this file (11.3).
						ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 3.2 * ch_Teki1_1_Rt1_2(Kazu0) - 11.3 * ch_Teki1_1_Rt1_3(Kazu0) + 45 - 45
						' Net y offset is -167, the farthest from Py of any case.
						ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 48 + 100 - 73
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 3.2 * ch_Teki1_1_Rt1_2(Kazu0) + 11.3 * ch_Teki1_1_Rt1_3(Kazu0) + 45 + 45
						ch_Teki1_1_YW_V2_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 48 + 100 - 73
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_1_dy(Kazu0, Kazu1) = 14
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_1_dr(Kazu0, Kazu1) = System.Math.PI / 2 + System.Math.PI
					End If
				End If
			End If
			
			' These resets and the activation run for every inactive slot, even when no branch
			' above matched. In that case x, y, dx, dy and dr keep whatever values the slot held
			' before.
			ch_Teki1_1_YW_V2_Val0_0_1_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_YW_V2_Val0_0_1_acnt(Kazu0, Kazu1) = 0
			
			ch_Teki1_1_YW_V2_Val0_0_1_stf(Kazu0, Kazu1) = 1
			
			ch_Teki1_1_YW_V2_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_YW_V2_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
			
			' Set last, so a slot counts as active only after its fields are filled. The check at
			' the top then blocks reinitialization until this flag returns to 0.
			ch_Teki1_1_YW_V2_Val0_0_1_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	
	'編隊出現1(ch_Teki1_1_YW_V2_Val0_0_1)
	Public Sub SetPtn1Teki1_1_YW_V2_Val0_0_1(ByVal Kazu0 As Integer, ByVal i As Integer)
		'5 * iカウント目に編隊のi+1番目を出現させる
		If ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) = (5 * i) Then
			' With i from 0 to 19, one member appears every 5 counts.
			PutTeki1_1_YW_V2_Val0_0_1(Kazu0, i)
		End If
	End Sub
	
	'編隊出現2(ch_Teki1_1_YW_V2_Val0_0_1)
	Public Sub SetPtn2Teki1_1_YW_V2_Val0_0_1(ByVal Kazu0 As Integer, ByVal i As Integer)
		'5 * iカウント目に編隊のi+1番目を出現させる
		If ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) = (5 * i) Then
			' Spawns the mirrored pair i and 20 + i on the same count; for example, i = 3 at count
			' 15 spawns slots 3 and 23.
			PutTeki1_1_YW_V2_Val0_0_1(Kazu0, i)
			PutTeki1_1_YW_V2_Val0_0_1(Kazu0, 20 + i)
		End If
	End Sub
	
	Public Sub SetTeki1_1_YW_V2_Val0_0_1(ByVal Kazu0 As Integer)
		' The counter is incremented before the checks, so a call entering with cnt = 14 tests 15
		' and spawns pair 3/23.
		ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) = ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) + 1
		
		If m_Back_No = 1 Then
			If Kazu0 = 56 Then
				Dim i As Integer
				
				'編隊出現2(ch_Teki1_1_YW_V2_Val0_0_1)
				For i = 0 To 19
					SetPtn2Teki1_1_YW_V2_Val0_0_1(Kazu0, i)
				Next 
				
				' Pair 19/39 spawns at count 95 before this reset runs in the same call. The next
				' call then tests count 1, so pair 0/20 matches only if the counter was -1 on
				' entry. Pairs 1-19 repeat every 95 calls, but only slots that are inactive again
				' are refilled.
				If ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) >= 5 * 19 Then
					ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) = 0
				End If
			End If
		End If
		
		If m_Back_No = 2 Then
			If Kazu0 = 56 Then
				Dim i As Integer
				
				'編隊出現2(ch_Teki1_1_YW_V2_Val0_0_1)
				For i = 0 To 19
					SetPtn2Teki1_1_YW_V2_Val0_0_1(Kazu0, i)
				Next 
				
				If ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) >= 5 * 19 Then
					ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) = 0
				End If
			End If
		End If
		
		If m_Back_No = 3 Then
			If Kazu0 = 56 Then
				Dim i As Integer
				
				'編隊出現2(ch_Teki1_1_YW_V2_Val0_0_1)
				For i = 0 To 19
					SetPtn2Teki1_1_YW_V2_Val0_0_1(Kazu0, i)
				Next 
				
				If ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) >= 5 * 19 Then
					ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) = 0
				End If
			End If
		End If
		
		If m_Back_No = 4 Then
			' These group indexes must match those placed in PutTeki1_1_YW_V2_Val0_0_1 for
			' m_Back_No 4, because that method activates a slot even when it writes no position
			' for it.
			If (Kazu0 >= 26 And Kazu0 <= 28) Or (Kazu0 >= 41 And Kazu0 <= 43) Or Kazu0 = 56 Then
				Dim i As Integer
				
				'編隊出現2(ch_Teki1_1_YW_V2_Val0_0_1)
				For i = 0 To 19
					SetPtn2Teki1_1_YW_V2_Val0_0_1(Kazu0, i)
				Next 
				
				If ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) >= 5 * 19 Then
					ch_Teki1_1_YW_V2_Val0_0_1_cnt(Kazu0) = 0
				End If
			End If
		End If
	End Sub
End Class
