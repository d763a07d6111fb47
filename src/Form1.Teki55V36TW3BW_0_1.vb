' Runs pools of 36 slots, one slot per array index in parallel arrays (position, speed, heading,
' step timer, active flag), for several object groups. A Set routine is called once per tick; it
' advances a group counter and, on every even count, activates the next slot through a Put
' routine. A Move routine then, for each active slot, bends the heading on a timed schedule that
' depends on m_Back_No, steps the position along the heading, parks and deactivates slots that
' leave a wide margin around the B270 by B480 area, and sets ch_Jiki1_1_BonBon when a slot enters
' a small box offset from ch_Jiki1_1_Px/Py. Init routines park every slot with zero speed and
' clear the group counter, so Put can refill every slot and launching starts again from slot 0.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'自機の現在位置
	'敵の現在位置
	'------------------------------------------------------------------------------------------------
	'　敵キャラ共通
	'------------------------------------------------------------------------------------------------
	
	'敵01種類目対応の変数
	
	
	Public Sub SetTeki1_1_55_V36_TW_Val0_0_3()
		
		' Nothing advances while m_Back_No is below 1: the counter freezes and no slot is
		' launched.
		If m_Back_No >= 1 Then
			
			' Each call is one tick. The even counts 2 to 72 launch slot count/2 - 1, so count 10
			' launches slot 4 and count 72 launches slot 35.
			ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = ch_Teki1_1_55_V36_TW_Val0_0_3_cnt + 1
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 2 Then PutTeki1_1_55_V36_TW_Val0_0_3(0)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 4 Then PutTeki1_1_55_V36_TW_Val0_0_3(1)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 6 Then PutTeki1_1_55_V36_TW_Val0_0_3(2)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 8 Then PutTeki1_1_55_V36_TW_Val0_0_3(3)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 10 Then PutTeki1_1_55_V36_TW_Val0_0_3(4)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 12 Then PutTeki1_1_55_V36_TW_Val0_0_3(5)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 14 Then PutTeki1_1_55_V36_TW_Val0_0_3(6)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 16 Then PutTeki1_1_55_V36_TW_Val0_0_3(7)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 18 Then PutTeki1_1_55_V36_TW_Val0_0_3(8)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 20 Then PutTeki1_1_55_V36_TW_Val0_0_3(9)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 22 Then PutTeki1_1_55_V36_TW_Val0_0_3(10)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 24 Then PutTeki1_1_55_V36_TW_Val0_0_3(11)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 26 Then PutTeki1_1_55_V36_TW_Val0_0_3(12)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 28 Then PutTeki1_1_55_V36_TW_Val0_0_3(13)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 30 Then PutTeki1_1_55_V36_TW_Val0_0_3(14)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 32 Then PutTeki1_1_55_V36_TW_Val0_0_3(15)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 34 Then PutTeki1_1_55_V36_TW_Val0_0_3(16)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 36 Then PutTeki1_1_55_V36_TW_Val0_0_3(17)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 38 Then PutTeki1_1_55_V36_TW_Val0_0_3(18)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 40 Then PutTeki1_1_55_V36_TW_Val0_0_3(19)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 42 Then PutTeki1_1_55_V36_TW_Val0_0_3(20)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 44 Then PutTeki1_1_55_V36_TW_Val0_0_3(21)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 46 Then PutTeki1_1_55_V36_TW_Val0_0_3(22)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 48 Then PutTeki1_1_55_V36_TW_Val0_0_3(23)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 50 Then PutTeki1_1_55_V36_TW_Val0_0_3(24)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 52 Then PutTeki1_1_55_V36_TW_Val0_0_3(25)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 54 Then PutTeki1_1_55_V36_TW_Val0_0_3(26)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 56 Then PutTeki1_1_55_V36_TW_Val0_0_3(27)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 58 Then PutTeki1_1_55_V36_TW_Val0_0_3(28)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 60 Then PutTeki1_1_55_V36_TW_Val0_0_3(29)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 62 Then PutTeki1_1_55_V36_TW_Val0_0_3(30)
			' Slot 31 is keyed on ch_Teki1_1_Bakuhatuen1_1_0_MAX rather than a literal, so it
			' launches on whatever count equals that value. If the value lies outside 1 to 72,
			' slot 31 is not launched.
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = ch_Teki1_1_Bakuhatuen1_1_0_MAX Then PutTeki1_1_55_V36_TW_Val0_0_3(31)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 66 Then PutTeki1_1_55_V36_TW_Val0_0_3(32)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 68 Then PutTeki1_1_55_V36_TW_Val0_0_3(33)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 70 Then PutTeki1_1_55_V36_TW_Val0_0_3(34)
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 72 Then PutTeki1_1_55_V36_TW_Val0_0_3(35)
			
			' The reset comes after the slot 35 launch in the same call. The next call sees count
			' 1 and the one after it launches slot 0 again, so a full cycle is 72 calls.
			If ch_Teki1_1_55_V36_TW_Val0_0_3_cnt >= 72 Then ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 0
			
		End If
		
	End Sub
	
	Public Sub MoveTeki1_1_55_V36_TW_Val0_0_3()
		
		Dim i As Integer
		
		' Inactive slots are skipped entirely, so their parked values stay frozen until Put reuses
		' them.
		For i = 0 To 35 Step 1
			
			If ch_Teki1_1_55_V36_TW_Val0_0_3_active(i) = 1 Then
				
				'移動時間に１を足す
				ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) = ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) + 1
				
				' On background 1 the heading zigzags gently. Steps 1 to 5 turn by -4° each, steps
				' 6 to 10 turn by +4° each, and step 11 resets the timer without turning. A slot
				' launched at heading h swings to h-20° and back, with no net change per 11-step
				' cycle.
				If m_Back_No = 1 Then
					
					If ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) >= 1 And ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) <= 5 Then
						
						'右右上回転
						ch_Teki1_1_55_V36_TW_Val0_0_3_dr(i) = ch_Teki1_1_55_V36_TW_Val0_0_3_dr(i) - (4 * 3.1415926535897930 / 180)
						
					End If
					
					If ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) >= 6 And ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) <= 10 Then
						
						'右右下回転
						ch_Teki1_1_55_V36_TW_Val0_0_3_dr(i) = ch_Teki1_1_55_V36_TW_Val0_0_3_dr(i) + (4 * 3.1415926535897930 / 180)
						
					End If
					
					If ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) >= 11 Then
						
						' The next frame counts 1 again, which restarts the cycle. The reset frame
						' itself leaves the heading unchanged.
						ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) = 0
						
					End If
					
					
					
				End If
				
				'Back-02ジグザグの角度移動
				If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7 Then
					
					' On backgrounds 2, 4, 5, 6 and 7 the cycle is wider: five steps at -10°, ten
					' at +10° and five at -10°, reset on step 21. Heading h goes to h-50°, up to
					' h+50°, then back to h. Any other background skips both blocks and flies
					' straight.
					If ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) >= 1 And ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) <= 5 Then
						
						'左上
						ch_Teki1_1_55_V36_TW_Val0_0_3_dr(i) = ch_Teki1_1_55_V36_TW_Val0_0_3_dr(i) - (10 * 3.1415926535897930 / 180)
						
					End If
					
					If ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) >= 6 And ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) <= 10 Then
						
						'左下
						ch_Teki1_1_55_V36_TW_Val0_0_3_dr(i) = ch_Teki1_1_55_V36_TW_Val0_0_3_dr(i) + (10 * 3.1415926535897930 / 180)
						
					End If
					
					If ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) >= 11 And ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) <= 15 Then
						
						'右下
						ch_Teki1_1_55_V36_TW_Val0_0_3_dr(i) = ch_Teki1_1_55_V36_TW_Val0_0_3_dr(i) + (10 * 3.1415926535897930 / 180)
						
					End If
					
					If ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) >= 16 And ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) <= 20 Then
						
						'右上
						ch_Teki1_1_55_V36_TW_Val0_0_3_dr(i) = ch_Teki1_1_55_V36_TW_Val0_0_3_dr(i) - (10 * 3.1415926535897930 / 180)
						
					End If
					
					' The reset on step 21 mirrors step 11 above: no turn on that frame, and the
					' cycle restarts on the next one.
					If ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) >= 21 Then
						
						ch_Teki1_1_55_V36_TW_Val0_0_3_drt(i) = 0
						
					End If
					
				End If
				
				'移動間隔αをベクトルとして加算
				ch_Teki1_1_55_V36_TW_Val0_0_3_x(i) = ch_Teki1_1_55_V36_TW_Val0_0_3_x(i) + ch_Teki1_1_55_V36_TW_Val0_0_3_dx(i) * Math.Cos(0 + ch_Teki1_1_55_V36_TW_Val0_0_3_dr(i))
				' Together with the x update above, this moves the slot along heading dr. When dx
				' equals dy, each step has length dx. y grows downward, so a positive sine moves
				' the slot down the screen.
				ch_Teki1_1_55_V36_TW_Val0_0_3_y(i) = ch_Teki1_1_55_V36_TW_Val0_0_3_y(i) + ch_Teki1_1_55_V36_TW_Val0_0_3_dy(i) * Math.Sin(0 + ch_Teki1_1_55_V36_TW_Val0_0_3_dr(i))
				
				' The cull margin is 1000 on the left, top and right but only 100 below B480 for
				' this group.
				If ch_Teki1_1_55_V36_TW_Val0_0_3_x(i) <= -1000 Or ch_Teki1_1_55_V36_TW_Val0_0_3_x(i) >= B270 + 1000 Or ch_Teki1_1_55_V36_TW_Val0_0_3_y(i) <= -1000 Or ch_Teki1_1_55_V36_TW_Val0_0_3_y(i) >= B480 + 100 Then
					
					' A parked slot sits far to the right with zero speed, so it stays put.
					' Clearing active lets Put reuse it.
					ch_Teki1_1_55_V36_TW_Val0_0_3_x(i) = B270 + 2550
					ch_Teki1_1_55_V36_TW_Val0_0_3_y(i) = (B480 - 10) / 2
					ch_Teki1_1_55_V36_TW_Val0_0_3_dx(i) = 0
					ch_Teki1_1_55_V36_TW_Val0_0_3_dy(i) = 0
					ch_Teki1_1_55_V36_TW_Val0_0_3_active(i) = 0
					
				End If
				
				'敵の弾にボンバーが当たった
				If ch_Teki1_1_55_V36_TW_Val0_0_3_x(i) > 0 Then
					' The test passes whenever ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is
					' still 0. It also runs on a slot parked earlier in this same iteration.
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
						' The hit box is inclusive, 10 wide and 30 tall. For example, with Px=100
						' and Py=200 a slot hits when x is in 120..130 and y is in 230..260.
						If ch_Teki1_1_55_V36_TW_Val0_0_3_x(i) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_55_V36_TW_Val0_0_3_x(i) <= ch_Jiki1_1_Px + 30 Then
							If ch_Teki1_1_55_V36_TW_Val0_0_3_y(i) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_55_V36_TW_Val0_0_3_y(i) <= ch_Jiki1_1_Py + 60 Then
								' Only the flag is raised. The slot keeps flying and the flag is
								' not cleared here.
								ch_Jiki1_1_BonBon = 1
							End If
						End If
					End If
				End If
				
				
				
			End If
			
		Next 
		
	End Sub
	
	
	''' <summary>
	''' Parks all 36 slots of this group and zeroes its counter, so the next Set call counts 1 and
	''' the one after it launches slot 0.
	''' </summary>
	Public Sub InitTeki1_1_55_V36_BW_Val0_0_0()
		
		Dim i As Integer
		
		For i = 0 To 35 Step 1
			
			ch_Teki1_1_55_V36_BW_Val0_0_0_x(i) = B270 + 2550
			ch_Teki1_1_55_V36_BW_Val0_0_0_y(i) = (B480 - 10) / 2
			ch_Teki1_1_55_V36_BW_Val0_0_0_dx(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_0_dy(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_0_dr(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_0_drt(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_0_acnt(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_0_stf(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_0_bonbon(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_0_bonbon_cnt(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_0_active(i) = 0
			
		Next 
		
		ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 0
		
	End Sub
	
	''' <summary>
	''' Launches one slot of this group from a point relative to entry 55 of ch_Teki1_1_Px/Py. Kazu1
	''' is the slot index chosen by the Set schedule.
	''' </summary>
	Public Sub PutTeki1_1_55_V36_BW_Val0_0_0(ByVal Kazu1 As Integer)
		
		' An active slot is left alone, so the call does nothing for it. A slot still flying when
		' its turn returns misses that launch.
		If ch_Teki1_1_55_V36_BW_Val0_0_0_active(Kazu1) = 0 Then
			
			' Each background has its own offset. For background 1: x = Px(55) - 18 - 30 - 12 + 28
			' = Px(55) - 32 and y = Py(55) - 100. For m_Back_No outside 1 to 7, x and y keep their
			' previous values, which are the parked ones after Init or a cull.
			If m_Back_No = 1 Then
				ch_Teki1_1_55_V36_BW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 18 - 30 - 12 + 28
				ch_Teki1_1_55_V36_BW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 24 - 30 - 40 - 6
			End If
			
			If m_Back_No = 2 Then
				' Background 2 works out to x = Px(55) - 55 + Rt1_2(55) and y = Py(55) - 51.
				ch_Teki1_1_55_V36_BW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 5 - 65 + 1 * ch_Teki1_1_Rt1_2(55) + 15
				ch_Teki1_1_55_V36_BW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 25 - 20 - 6
			End If
			
			If m_Back_No = 3 Then
				' Background 3 works out to x = Px(55) - 40 and y = Py(55) + 9.
				ch_Teki1_1_55_V36_BW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 20 - 50 + 30
				ch_Teki1_1_55_V36_BW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 20 + 35 - 6
			End If
			
			If m_Back_No = 4 Then
				' Background 4 works out to x = Px(55) - 40 and y = Py(55) - 141.
				ch_Teki1_1_55_V36_BW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) + 2 - 50 + 8
				ch_Teki1_1_55_V36_BW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 35 - 100 - 6
			End If
			
			If m_Back_No = 5 Then
				' Background 5 works out to x = Px(55) - 60 + 1.5 × Rt1_2(55) and y = Py(55) - 71.
				ch_Teki1_1_55_V36_BW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 25 - 70 + 1.5 * ch_Teki1_1_Rt1_2(55) + 35
				ch_Teki1_1_55_V36_BW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 65 - 6
			End If
			
			If m_Back_No = 6 Then
				' Background 6 works out to x = Px(55) - 100 + Rt1_2(55) and y = Py(55) - 126.
				ch_Teki1_1_55_V36_BW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 30 - 110 + 1 * ch_Teki1_1_Rt1_2(55) + 40
				ch_Teki1_1_55_V36_BW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 75 - 45 - 6
			End If
			
			If m_Back_No = 7 Then
				' Background 7 works out to x = Px(55) - 60 and y = Py(55) - 297 + 3 × Rt1_3(55),
				' the only case that shifts y by an Rt value.
				ch_Teki1_1_55_V36_BW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 10 - 70 + 20
				ch_Teki1_1_55_V36_BW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 85 - 218 + 3 * ch_Teki1_1_Rt1_3(55) + 6
			End If
			
			' Speed 24 on both axes makes every Move step 24 units long along the heading. Speed
			' and heading are set only for indexes 0 to 35.
			If Kazu1 >= 0 And Kazu1 <= 35 Then
				ch_Teki1_1_55_V36_BW_Val0_0_0_dx(Kazu1) = 24
				ch_Teki1_1_55_V36_BW_Val0_0_0_dy(Kazu1) = 24
			End If
			
			If Kazu1 >= 0 And Kazu1 <= 35 Then
				' This value is 3π/2 (270°), where the cosine is 0 and the sine is -1. The launch
				' heading therefore points straight up the screen.
				ch_Teki1_1_55_V36_BW_Val0_0_0_dr(Kazu1) = 4.7123889803846900
			End If
			
			' The timer is cleared so Move starts its turn schedule at step 1. The active flag is
			' set last, after every other field is ready.
			ch_Teki1_1_55_V36_BW_Val0_0_0_drt(Kazu1) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_0_acnt(Kazu1) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_0_stf(Kazu1) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_0_bonbon(Kazu1) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_0_bonbon_cnt(Kazu1) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_0_active(Kazu1) = 1
			
		End If
		
	End Sub
	
	
	''' <summary>
	''' Launches slots on the same even-count schedule as the group above. Only the reset count
	''' differs.
	''' </summary>
	Public Sub SetTeki1_1_55_V36_BW_Val0_0_0()
		
		If m_Back_No >= 1 Then
			
			ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = ch_Teki1_1_55_V36_BW_Val0_0_0_cnt + 1
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 2 Then PutTeki1_1_55_V36_BW_Val0_0_0(0)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 4 Then PutTeki1_1_55_V36_BW_Val0_0_0(1)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 6 Then PutTeki1_1_55_V36_BW_Val0_0_0(2)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 8 Then PutTeki1_1_55_V36_BW_Val0_0_0(3)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 10 Then PutTeki1_1_55_V36_BW_Val0_0_0(4)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 12 Then PutTeki1_1_55_V36_BW_Val0_0_0(5)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 14 Then PutTeki1_1_55_V36_BW_Val0_0_0(6)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 16 Then PutTeki1_1_55_V36_BW_Val0_0_0(7)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 18 Then PutTeki1_1_55_V36_BW_Val0_0_0(8)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 20 Then PutTeki1_1_55_V36_BW_Val0_0_0(9)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 22 Then PutTeki1_1_55_V36_BW_Val0_0_0(10)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 24 Then PutTeki1_1_55_V36_BW_Val0_0_0(11)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 26 Then PutTeki1_1_55_V36_BW_Val0_0_0(12)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 28 Then PutTeki1_1_55_V36_BW_Val0_0_0(13)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 30 Then PutTeki1_1_55_V36_BW_Val0_0_0(14)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 32 Then PutTeki1_1_55_V36_BW_Val0_0_0(15)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 34 Then PutTeki1_1_55_V36_BW_Val0_0_0(16)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 36 Then PutTeki1_1_55_V36_BW_Val0_0_0(17)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 38 Then PutTeki1_1_55_V36_BW_Val0_0_0(18)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 40 Then PutTeki1_1_55_V36_BW_Val0_0_0(19)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 42 Then PutTeki1_1_55_V36_BW_Val0_0_0(20)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 44 Then PutTeki1_1_55_V36_BW_Val0_0_0(21)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 46 Then PutTeki1_1_55_V36_BW_Val0_0_0(22)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 48 Then PutTeki1_1_55_V36_BW_Val0_0_0(23)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 50 Then PutTeki1_1_55_V36_BW_Val0_0_0(24)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 52 Then PutTeki1_1_55_V36_BW_Val0_0_0(25)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 54 Then PutTeki1_1_55_V36_BW_Val0_0_0(26)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 56 Then PutTeki1_1_55_V36_BW_Val0_0_0(27)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 58 Then PutTeki1_1_55_V36_BW_Val0_0_0(28)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 60 Then PutTeki1_1_55_V36_BW_Val0_0_0(29)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 62 Then PutTeki1_1_55_V36_BW_Val0_0_0(30)
			' As in the schedule above, slot 31 launches only when the counter equals
			' ch_Teki1_1_Bakuhatuen1_1_0_MAX.
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = ch_Teki1_1_Bakuhatuen1_1_0_MAX Then PutTeki1_1_55_V36_BW_Val0_0_0(31)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 66 Then PutTeki1_1_55_V36_BW_Val0_0_0(32)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 68 Then PutTeki1_1_55_V36_BW_Val0_0_0(33)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 70 Then PutTeki1_1_55_V36_BW_Val0_0_0(34)
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 72 Then PutTeki1_1_55_V36_BW_Val0_0_0(35)
			
			' Resetting at 82 instead of 72 leaves counts 73 to 82 with no launch, which gives a
			' ten-tick pause after slot 35 and an 82-call cycle.
			If ch_Teki1_1_55_V36_BW_Val0_0_0_cnt >= 82 Then ch_Teki1_1_55_V36_BW_Val0_0_0_cnt = 0
			
		End If
		
	End Sub
	
	
	
	Public Sub MoveTeki1_1_55_V36_BW_Val0_0_0()
		
		Dim i As Integer
		
		For i = 0 To 35 Step 1
			
			If ch_Teki1_1_55_V36_BW_Val0_0_0_active(i) = 1 Then
				
				'移動時間に１を足す
				ch_Teki1_1_55_V36_BW_Val0_0_0_drt(i) = ch_Teki1_1_55_V36_BW_Val0_0_0_drt(i) + 1
				
				' The turn is applied before the move, so the first step already uses 270° - 18° =
				' 252°. Ten steps at -18° take the heading from 270° to 90°, a tight half turn
				' that ends pointing down.
				If ch_Teki1_1_55_V36_BW_Val0_0_0_drt(i) >= 1 And ch_Teki1_1_55_V36_BW_Val0_0_0_drt(i) <= 10 Then
					
					'左上
					ch_Teki1_1_55_V36_BW_Val0_0_0_dr(i) = ch_Teki1_1_55_V36_BW_Val0_0_0_dr(i) - (18 * 3.1415926535897930 / 180)
					
				End If
				
				' Steps 11 to 100 apply ninety turns of -2°, a 180° turn in total. The heading
				' goes from 90° to -90°, which points up again along a much wider arc.
				If ch_Teki1_1_55_V36_BW_Val0_0_0_drt(i) >= 11 And ch_Teki1_1_55_V36_BW_Val0_0_0_drt(i) <= 100 Then
					
					'左上
					ch_Teki1_1_55_V36_BW_Val0_0_0_dr(i) = ch_Teki1_1_55_V36_BW_Val0_0_0_dr(i) - (2 * 3.1415926535897930 / 180)
					
				End If
				
				If ch_Teki1_1_55_V36_BW_Val0_0_0_drt(i) >= 101 Then
					
					' From step 101 on the timer is pinned: each frame it goes to 103 and is set
					' back to 102. Neither turn branch matches, so the slot flies straight upward
					' until culled.
					ch_Teki1_1_55_V36_BW_Val0_0_0_drt(i) = 102
					
				End If
				
				'移動間隔αをベクトルとして加算
				ch_Teki1_1_55_V36_BW_Val0_0_0_x(i) = ch_Teki1_1_55_V36_BW_Val0_0_0_x(i) + ch_Teki1_1_55_V36_BW_Val0_0_0_dx(i) * Math.Cos(0 + ch_Teki1_1_55_V36_BW_Val0_0_0_dr(i))
				ch_Teki1_1_55_V36_BW_Val0_0_0_y(i) = ch_Teki1_1_55_V36_BW_Val0_0_0_y(i) + ch_Teki1_1_55_V36_BW_Val0_0_0_dy(i) * Math.Sin(0 + ch_Teki1_1_55_V36_BW_Val0_0_0_dr(i))
				
				' Unlike the group above, this group culls with a margin of 1000 on all four
				' sides.
				If ch_Teki1_1_55_V36_BW_Val0_0_0_x(i) <= -1000 Or ch_Teki1_1_55_V36_BW_Val0_0_0_x(i) >= B270 + 1000 Or ch_Teki1_1_55_V36_BW_Val0_0_0_y(i) <= -1000 Or ch_Teki1_1_55_V36_BW_Val0_0_0_y(i) >= B480 + 1000 Then
					
					ch_Teki1_1_55_V36_BW_Val0_0_0_x(i) = B270 + 2550
					ch_Teki1_1_55_V36_BW_Val0_0_0_y(i) = (B480 - 10) / 2
					ch_Teki1_1_55_V36_BW_Val0_0_0_dx(i) = 0
					ch_Teki1_1_55_V36_BW_Val0_0_0_dy(i) = 0
					ch_Teki1_1_55_V36_BW_Val0_0_0_active(i) = 0
					
				End If
				
				'敵の弾にボンバーが当たった
				If ch_Teki1_1_55_V36_BW_Val0_0_0_x(i) > 0 Then
					' Uses the same bomb hit test as the group above, with the same inclusive 10
					' by 30 box relative to ch_Jiki1_1_Px/Py.
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
						If ch_Teki1_1_55_V36_BW_Val0_0_0_x(i) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_55_V36_BW_Val0_0_0_x(i) <= ch_Jiki1_1_Px + 30 Then
							If ch_Teki1_1_55_V36_BW_Val0_0_0_y(i) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_55_V36_BW_Val0_0_0_y(i) <= ch_Jiki1_1_Py + 60 Then
								ch_Jiki1_1_BonBon = 1
							End If
						End If
					End If
				End If
				
				
				
			End If
			
		Next 
		
	End Sub
	
	
	''' <summary>
	''' Parks another 36-slot group with the same values. Its arrays and counter are separate from
	''' the _0_0_0 group, so each group must be initialised on its own.
	''' </summary>
	Public Sub InitTeki1_1_55_V36_BW_Val0_0_1()
		
		Dim i As Integer
		
		For i = 0 To 35 Step 1
			
			ch_Teki1_1_55_V36_BW_Val0_0_1_x(i) = B270 + 2550
			ch_Teki1_1_55_V36_BW_Val0_0_1_y(i) = (B480 - 10) / 2
			ch_Teki1_1_55_V36_BW_Val0_0_1_dx(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_1_dy(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_1_dr(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_1_drt(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_1_acnt(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_1_stf(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_1_bonbon(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_1_bonbon_cnt(i) = 0
			ch_Teki1_1_55_V36_BW_Val0_0_1_active(i) = 0
			
		Next 
		
		ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 0
		
	End Sub
	
End Class
