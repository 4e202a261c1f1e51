' Spawns and times paired enemy bullets for the Form1 game loop. SetTeki1_1_YW_V2_Val0_0_0
' advances a per-enemy counter and, for the enemy indices it handles on the current stage
' (m_Back_No 1 to 4), checks 20 pair numbers through SetPtn2. SetPtn2 fires when the counter
' equals five times the pair number, calling PutTeki1_1_YW_V2_Val0_0_0 for slot i and its partner
' slot 20 + i. Put places an inactive slot relative to the enemy's ch_Teki1_1_Px/Py and Rt1_n
' values, sets its size and angle, resets its rotation, action, stop and explosion state and marks
' it active. The counter and slot arrays are Form1 state indexed by enemy number and slot number.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'Character Detail
	
	'Detail Power Vlue
	
	
	
	Public Sub PutTeki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		
		'指定未使用弾ナンバーでなければ処理を行う
		If ch_Teki1_1_YW_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			
			'1面
			If m_Back_No = 1 Then
				
				'ウゾー3機
				If Kazu0 = 56 Then
					
					
					'弾の座標設定
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Left-hand slot: x is Px minus 185 minus the weighted Rt1_2 to Rt1_5
						' terms, so larger Rt1 values push the shot farther left. With all Rt1
						' values 0 and Px = 300, x = 115.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - ( 0.9 * ch_Teki1_1_Rt1_2(Kazu0)) - ( 3.1 * ch_Teki1_1_Rt1_3(Kazu0)) - ( 4 * ch_Teki1_1_Rt1_4(Kazu0)) - ( 2 * ch_Teki1_1_Rt1_5(Kazu0))
						' The constants sum to Py - 69; both slots of a pair share the same y.
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27 + 40
					End If
					
					'弾の座標設定
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						' Slots 20 to 39 are the right-hand partners of slots 0 to 19.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + ( 0.9 * ch_Teki1_1_Rt1_2(Kazu0)) + ( 3.1 * ch_Teki1_1_Rt1_3(Kazu0)) + ( 4 * ch_Teki1_1_Rt1_4(Kazu0)) + ( 2 * ch_Teki1_1_Rt1_5(Kazu0)) + 200
						' Right x is Px + 215 plus the same weighted terms, which mirrors the left
						' slot about Px + 15. With Rt1 values 0 and Px = 300, x = 515, and (115 +
						' 515) / 2 = 315. Every pair in this method is centred on Px + 15, so
						' changing one side's offset needs the matching change on the other side.
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 27 - 13 - 27 - 27 + 40
					End If
					
					
					'弾のサイズ設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						' Width and height are 14 for every enemy here except the 53/54 pair,
						' which uses 13.
						ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					
					'弾の角度設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						' 270 degrees in radians, about 4.712 (3π/2). Every branch in this method
						' uses this same angle.
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * PI / 180
					End If
					
				End If
				
			End If
			
			
			' The stage checks are separate Ifs on m_Back_No, so only the current stage's offsets
			' apply. An index that no branch matches still gets the resets below and is activated
			' with whatever position, size and angle its slot already held.
			If m_Back_No = 2 Then
				
				'スーファミ22機
				If Kazu0 >= 41 And Kazu0 <= 44 Then
					
					
					'弾の座標設定
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Left x = Px - 165 minus Rt1_2 to Rt1_4 weighted; the partner is at Px +
						' 195 plus the same terms, again centred on Px + 15.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 - 90 - ( 0.5 * ch_Teki1_1_Rt1_2(Kazu0)) - ( 2.8 * ch_Teki1_1_Rt1_3(Kazu0)) - ( 3.3 * ch_Teki1_1_Rt1_4(Kazu0))
						' The constants sum to Py + 14.
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 68 + 35
					End If
					
					'弾の座標設定
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + ( 0.5 * ch_Teki1_1_Rt1_2(Kazu0)) + ( 2.8 * ch_Teki1_1_Rt1_3(Kazu0)) + ( 3.3 * ch_Teki1_1_Rt1_4(Kazu0)) + 180
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 49 + 68 + 35
					End If
					
					'弾のサイズ設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					
					'弾の角度設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * PI / 180
					End If
					
				End If
				
				
				'太閤1機
				If Kazu0 = 56 Then
					
					
					'弾の座標設定
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Pair at Px - 65 and Px + 95 before the Rt1 terms; y works out to Py -
						' 66.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - ( 2.5 * ch_Teki1_1_Rt1_2(Kazu0)) - ( 3.7 * ch_Teki1_1_Rt1_3(Kazu0)) - ( 4.9 * ch_Teki1_1_Rt1_4(Kazu0))
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 35 - 19 + 35
					End If
					
					'弾の座標設定
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + ( 2.5 * ch_Teki1_1_Rt1_2(Kazu0)) + ( 3.7 * ch_Teki1_1_Rt1_3(Kazu0)) + ( 4.9 * ch_Teki1_1_Rt1_4(Kazu0)) + 80
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 1 - 35 - 19 + 35
					End If
					
					'弾のサイズ設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					
					'弾の角度設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * PI / 180
					End If
					
				End If
				
			End If
			
			
			' On stage 3 only enemy 56 is handled.
			If m_Back_No = 3 Then
				
				'イーノ3機
				If Kazu0 = 56 Then
					
					
					'弾の座標設定
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Same -185 / +215 base as stage 1, but with five weighted terms (Rt1_2 to
						' Rt1_6); y = Py - 42.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - ( 0.3 * ch_Teki1_1_Rt1_2(Kazu0)) - ( 0.8 * ch_Teki1_1_Rt1_3(Kazu0)) - ( 3.1 * ch_Teki1_1_Rt1_4(Kazu0)) - ( 2.8 * ch_Teki1_1_Rt1_5(Kazu0)) - ( 2.6 * ch_Teki1_1_Rt1_6(Kazu0))
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 16 - 28 + 45
					End If
					
					'弾の座標設定
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + ( 0.3 * ch_Teki1_1_Rt1_2(Kazu0)) + ( 0.8 * ch_Teki1_1_Rt1_3(Kazu0)) + ( 3.1 * ch_Teki1_1_Rt1_4(Kazu0)) + ( 2.8 * ch_Teki1_1_Rt1_5(Kazu0)) + ( 2.6 * ch_Teki1_1_Rt1_6(Kazu0)) + 200
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 28 - 16 - 28 + 45
					End If
					
					'弾のサイズ設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					
					'弾の角度設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * PI / 180
					End If
					
				End If
				
			End If
			
			' Stage 4 has the most groups; each index range below is disjoint from the others.
			If m_Back_No = 4 Then
				
				'92v
				If Kazu0 >= 26 And Kazu0 <= 28 Then
					
					'弾の座標設定
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Px - 65 / Px + 95, like stage 2's enemy 56 but with different weights; y
						' = Py - 8.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - ( 1.2 * ch_Teki1_1_Rt1_2(Kazu0)) - ( 2.9 * ch_Teki1_1_Rt1_3(Kazu0)) - ( 2.1 * ch_Teki1_1_Rt1_4(Kazu0))
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 17 - 20 + 14 + 20
					End If
					
					'弾の座標設定
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + ( 1.2 * ch_Teki1_1_Rt1_2(Kazu0)) + ( 2.9 * ch_Teki1_1_Rt1_3(Kazu0)) + ( 2.1 * ch_Teki1_1_Rt1_4(Kazu0)) + 80
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 17 - 20 + 14 + 20
					End If
					
					'弾のサイズ設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					
					'弾の角度設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * PI / 180
					End If
					
				End If
				
				'全戦艦
				If Kazu0 >= 29 And Kazu0 <= 40 Then
					
					
					'弾の座標設定
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Fixed offsets only, with no Rt1 terms: x = Px - 11 and Px + 41, y = Py +
						' 9. This pair's spacing never changes.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 26
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 6
					End If
					
					'弾の座標設定
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 26
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 6
					End If
					
					
					'弾のサイズ設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					
					'弾の角度設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * PI / 180
					End If
					
				End If
				
				'RIカン2機
				If Kazu0 >= 41 And Kazu0 <= 43 Then
					
					
					'弾の座標設定
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Px - 135 / Px + 165, y = Py - 41. The range here is 41 to 43, while
						' stage 2 uses 41 to 44.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - ( 1.2 * ch_Teki1_1_Rt1_2(Kazu0)) - ( 4.5 * ch_Teki1_1_Rt1_3(Kazu0)) - ( 2.1 * ch_Teki1_1_Rt1_4(Kazu0))
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 + 25
					End If
					
					'弾の座標設定
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + ( 1.2 * ch_Teki1_1_Rt1_2(Kazu0)) + ( 4.5 * ch_Teki1_1_Rt1_3(Kazu0)) + ( 2.1 * ch_Teki1_1_Rt1_4(Kazu0)) + 150
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 25 - 65 + 34 + 25
					End If
					
					'弾のサイズ設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					
					'弾の角度設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * PI / 180
					End If
					
				End If
				
				'ビッグバイパー2機
				If Kazu0 = 53 Or Kazu0 = 54 Then
					
					
					'弾の座標設定
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Only Rt1_2 widens this pair: Px - 55 / Px + 85, y = Py - 72.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - ( 0.4 * ch_Teki1_1_Rt1_2(Kazu0))
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 85 + 46 - 23
					End If
					
					'弾の座標設定
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + ( 0.4 * ch_Teki1_1_Rt1_2(Kazu0)) + 70
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 85 + 46 - 23
					End If
					
					'弾のサイズ設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						' This group uses 13 rather than the 14 used elsewhere.
						ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 13
						ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 13
					End If
					
					'弾の角度設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * PI / 180
					End If
					
				End If
				
				'ハープ2機
				If Kazu0 = 55 Then
					
					
					'弾の座標設定
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Px - 85 / Px + 115, y = Py - 36.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - ( 0.7 * ch_Teki1_1_Rt1_2(Kazu0))
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 52 + 50 - 24
					End If
					
					'弾の座標設定
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + ( 0.7 * ch_Teki1_1_Rt1_2(Kazu0)) + 100
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 - 52 + 50 - 24
					End If
					
					'弾のサイズ設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					
					'弾の角度設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * PI / 180
					End If
					
				End If
				
				'ウゾー3機
				If Kazu0 = 56 Then
					
					
					'弾の座標設定
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Px - 75 / Px + 105, with a large 11.3 weight on Rt1_3 that spreads the
						' pair fastest; y = Py - 94.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - ( 3.2 * ch_Teki1_1_Rt1_2(Kazu0)) - ( 11.3 * ch_Teki1_1_Rt1_3(Kazu0))
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 48 + 100
					End If
					
					'弾の座標設定
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + ( 3.2 * ch_Teki1_1_Rt1_2(Kazu0)) + ( 11.3 * ch_Teki1_1_Rt1_3(Kazu0)) + 90
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 - 65 - 46 - 48 + 100
					End If
					
					'弾のサイズ設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
						ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
					End If
					
					'弾の角度設定
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * PI / 180
					End If
					
				End If
				
			End If
			
			'弾の回転設定
			ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
			
			'弾のアクションカウント設定
			ch_Teki1_1_YW_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			
			'弾のストップフラッグ設定
			ch_Teki1_1_YW_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
			
			'弾の爆発フラッグ設定
			ch_Teki1_1_YW_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			
			'弾の爆発カウント設定
			ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			
			' Set last, after all fields are written. The guard at the top checks this flag, so an
			' active slot is left untouched and repeat calls for it do nothing until its flag is
			' cleared elsewhere.
			ch_Teki1_1_YW_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
			
		End If
		
	End Sub
	
	''' <summary>
	''' Fires only the left slot i when the enemy's counter reaches 5 * i; for example, a count of
	''' 15 places slot 3.
	''' </summary>
	Public Sub SetPtn1Teki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		'4面ザコ2バイパー
		If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then PutTeki1_1_YW_V2_Val0_0_0(Kazu0, i)
		
	End Sub
	
	Public Sub SetPtn2Teki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		' A counter value of 5 * i selects pair i, so pairs come out one every five counts. A
		' count of 5 fires slots 1 and 21, and a count of 95 fires slots 19 and 39.
		If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
			
			'4面ザコ2バイパー
			PutTeki1_1_YW_V2_Val0_0_0(Kazu0, i)
			' Put checks each slot's active flag on its own, so one side of a pair can be placed
			' while the other is still active.
			PutTeki1_1_YW_V2_Val0_0_0(Kazu0, 20 + i)
			
		End If
		
	End Sub
	
	
	''' <summary>
	''' Advances the counter for one enemy index, then tries all pair numbers for that enemy if it
	''' belongs to a group handled on the current stage.
	''' </summary>
	Public Sub SetTeki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer)
		
		Dim i As Integer
		
		' The counter is incremented before the pattern checks, so the values compared with 5 * i
		' are the ones after this step.
		ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) + 1
		
		'1面
		If m_Back_No = 1 Then
			
			'ウゾー3機
			If Kazu0 = 56 Then
				
				'弾移動
				For i = 0 To 19
					' For any given count, at most one i satisfies count = 5 * i, so each call
					' spawns no more than one pair.
					SetPtn2Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
				Next 
				
				' Wraps at 95, the count that fires pair 19. After the reset, the next increment
				' makes the count 1.
				If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
				
			End If
			
		End If
		
		'2面
		If m_Back_No = 2 Then
			
			'スーファミ22機 , 太閤
			If (Kazu0 >= 41 And Kazu0 <= 44) Or Kazu0 = 56 Then
				
				'弾移動
				For i = 0 To 19
					' The 41 to 44 group and enemy 56 share this same 95-count cycle, each through
					' its own counter entry.
					SetPtn2Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
				Next 
				
				If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
				
			End If
			
		End If
		
		'3面
		If m_Back_No = 3 Then
			
			'イーノ3機
			If Kazu0 = 56 Then
				
				'弾移動
				For i = 0 To 19
					SetPtn2Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
				Next 
				
				If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
				
			End If
			
		End If
		
		'4面
		If m_Back_No = 4 Then
			
			'92v,全戦艦,RIカン2機,ビッグバイパー2機,ハープ2機,ウゾー3機
			If (Kazu0 >= 26 And Kazu0 <= 28) Or (Kazu0 >= 29 And Kazu0 <= 40) Or (Kazu0 >= 41 And Kazu0 <= 43) Or (Kazu0 >= 53 And Kazu0 <= 55) Or Kazu0 = 56 Then
				
				'弾移動
				For i = 0 To 19
					' The stage 4 condition admits 26 to 43 and 53 to 56, which are the same
					' indices as Put's stage 4 branches.
					SetPtn2Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
				Next 
				
				' Same wrap as the other stages, so every handled enemy repeats its 19 pairs on
				' one common cycle length.
				If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
				
			End If
			
		End If
		
	End Sub
	
End Class
