' Spawns, steers and retires two mirrored sets of 36 enemy bullets each, and resets a third set of
' bullet arrays. Each Set routine advances its own counter and, on every second tick of a 72-tick
' cycle, calls Put for the next slot. Put only places a slot that is inactive, at an offset from
' index 55 of the ch_Teki1_1_Px/Py arrays that depends on m_Back_No. The Move routines curve each
' live bullet, with the 0_0_0 set subtracting from its angle and the 0_0_1 set adding to it, so
' their paths mirror. A bullet past the 1000-pixel margin is parked and deactivated, and one
' inside the player box sets ch_Jiki1_1_BonBon to 1.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'自機
	
	'敵
	
	'大爆発 Decl
	
	'1.(arg0)55_V36_LW_Val0_0_0 敵弾に使用
	#Region "***** TekiDan2.vb Decl Start *****"
	
	''' <summary>
	''' Called once per tick, this advances the 0_0_0 counter and launches slots in order. It does
	''' nothing while m_Back_No is below 1, so the counter only runs on those backgrounds.
	''' </summary>
	Sub SetTeki1_1_55_V36_LW_Val0_0_0()
		If m_Back_No >= 1 Then
			ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = ch_Teki1_1_55_V36_LW_Val0_0_0_cnt + 1
			' Slot k is requested when the counter reaches 2*(k+1), so slot 0 fires at tick 2 and
			' slot 35 at tick 72. A full ring of 36 bullets therefore takes 72 ticks, and a slot
			' that is still active is skipped by Put.
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 2 Then PutTeki1_1_55_V36_LW_Val0_0_0(0)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 4 Then PutTeki1_1_55_V36_LW_Val0_0_0(1)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 6 Then PutTeki1_1_55_V36_LW_Val0_0_0(2)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 8 Then PutTeki1_1_55_V36_LW_Val0_0_0(3)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 10 Then PutTeki1_1_55_V36_LW_Val0_0_0(4)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 12 Then PutTeki1_1_55_V36_LW_Val0_0_0(5)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 14 Then PutTeki1_1_55_V36_LW_Val0_0_0(6)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 16 Then PutTeki1_1_55_V36_LW_Val0_0_0(7)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 18 Then PutTeki1_1_55_V36_LW_Val0_0_0(8)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 20 Then PutTeki1_1_55_V36_LW_Val0_0_0(9)
			
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 22 Then PutTeki1_1_55_V36_LW_Val0_0_0(10)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 24 Then PutTeki1_1_55_V36_LW_Val0_0_0(11)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 26 Then PutTeki1_1_55_V36_LW_Val0_0_0(12)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 28 Then PutTeki1_1_55_V36_LW_Val0_0_0(13)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 30 Then PutTeki1_1_55_V36_LW_Val0_0_0(14)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 32 Then PutTeki1_1_55_V36_LW_Val0_0_0(15)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 34 Then PutTeki1_1_55_V36_LW_Val0_0_0(16)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 36 Then PutTeki1_1_55_V36_LW_Val0_0_0(17)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 38 Then PutTeki1_1_55_V36_LW_Val0_0_0(18)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 40 Then PutTeki1_1_55_V36_LW_Val0_0_0(19)
			
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 42 Then PutTeki1_1_55_V36_LW_Val0_0_0(20)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 44 Then PutTeki1_1_55_V36_LW_Val0_0_0(21)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 46 Then PutTeki1_1_55_V36_LW_Val0_0_0(22)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 48 Then PutTeki1_1_55_V36_LW_Val0_0_0(23)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 50 Then PutTeki1_1_55_V36_LW_Val0_0_0(24)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 52 Then PutTeki1_1_55_V36_LW_Val0_0_0(25)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 54 Then PutTeki1_1_55_V36_LW_Val0_0_0(26)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 56 Then PutTeki1_1_55_V36_LW_Val0_0_0(27)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 58 Then PutTeki1_1_55_V36_LW_Val0_0_0(28)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 60 Then PutTeki1_1_55_V36_LW_Val0_0_0(29)
			
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 62 Then PutTeki1_1_55_V36_LW_Val0_0_0(30)
			' Slot 31 fires when the counter equals ch_Teki1_1_Bakuhatuen1_1_0_MAX, not a literal
			' count, so its timing follows that field's value.
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = ch_Teki1_1_Bakuhatuen1_1_0_MAX Then PutTeki1_1_55_V36_LW_Val0_0_0(31)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 66 Then PutTeki1_1_55_V36_LW_Val0_0_0(32)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 68 Then PutTeki1_1_55_V36_LW_Val0_0_0(33)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 70 Then PutTeki1_1_55_V36_LW_Val0_0_0(34)
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 72 Then PutTeki1_1_55_V36_LW_Val0_0_0(35)
			' Wrapping at 72 restarts the schedule. Tick 1 of the next cycle launches nothing, and
			' slot 0 fires again at tick 2.
			If ch_Teki1_1_55_V36_LW_Val0_0_0_cnt >= 72 Then ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 0
		End If
		
	End Sub
	
	''' <summary>
	''' Advances every active 0_0_0 bullet by one tick: it turns the heading, moves the bullet,
	''' retires it off-field and tests it against the player. drt counts the bullet's age in ticks
	''' since Put reset it to 0.
	''' </summary>
	Sub MoveTeki1_1_55_V36_LW_Val0_0_0()
		Dim i As Integer
		
		For i = 0 To 35 ''おにぎり2こ
			If ch_Teki1_1_55_V36_LW_Val0_0_0_active(i) = 1 Then '弾が生きていれば
				'加速度、方向を変える
				ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) = ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) + 1
				' Backgrounds 1, 2, 3 and 7 turn the bullet by PI/2 over ticks 1 to 10 (10 ×
				' PI/20), then by another PI over ticks 11 to 100 (90 × PI/90), for 3PI/2 in
				' total. Subtracting turns the opposite way from the 0_0_1 set.
				If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 7 Then ''花 富士マーク
					If ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) >= 1 And ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) <= 10 Then
						ch_Teki1_1_55_V36_LW_Val0_0_0_dr(i) = ch_Teki1_1_55_V36_LW_Val0_0_0_dr(i) - (Math.PI / 20)  ''増やすと時計廻り
					End If
					If ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) >= 11 And ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) <= 100 Then
						ch_Teki1_1_55_V36_LW_Val0_0_0_dr(i) = ch_Teki1_1_55_V36_LW_Val0_0_0_dr(i) - (Math.PI / 90)  ''増やすと時計廻り
					End If
					' Pinning drt at 102 keeps it outside both turning ranges, so the heading
					' stays fixed after tick 100 and the counter cannot grow without bound.
					If ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) >= 101 Then
						ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) = 102
					End If
				End If
				' Backgrounds 4 and 5 turn twice as fast in the long phase: 90 × PI/45 = 2PI, for
				' 5PI/2 in total. Any other m_Back_No leaves dr unchanged, so the bullet flies
				' straight.
				If m_Back_No = 4 Or m_Back_No = 5 Then ''丸 星
					If ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) >= 1 And ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) <= 10 Then
						ch_Teki1_1_55_V36_LW_Val0_0_0_dr(i) = ch_Teki1_1_55_V36_LW_Val0_0_0_dr(i) - (Math.PI / 20)  ''増やすと時計廻り
					End If
					If ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) >= 11 And ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) <= 100 Then
						ch_Teki1_1_55_V36_LW_Val0_0_0_dr(i) = ch_Teki1_1_55_V36_LW_Val0_0_0_dr(i) - (Math.PI / 45)  ''増やすと時計廻り
					End If
					If ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) >= 101 Then
						ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) = 102
					End If
				End If
				'移動
				ch_Teki1_1_55_V36_LW_Val0_0_0_x(i) = ch_Teki1_1_55_V36_LW_Val0_0_0_x(i) + CInt(ch_Teki1_1_55_V36_LW_Val0_0_0_dx(i) * Math.Cos(Math.PI + ch_Teki1_1_55_V36_LW_Val0_0_0_dr(i)))
				' Both axes step along angle PI+dr, scaled by dx and dy and rounded by CInt. With
				' dr = PI, cos(2PI) = 1 and sin(2PI) = 0, so a speed-24 bullet moves +24 in x and
				' 0 in y.
				ch_Teki1_1_55_V36_LW_Val0_0_0_y(i) = ch_Teki1_1_55_V36_LW_Val0_0_0_y(i) + CInt(ch_Teki1_1_55_V36_LW_Val0_0_0_dy(i) * Math.Sin(Math.PI + ch_Teki1_1_55_V36_LW_Val0_0_0_dr(i)))
				
				'範囲チェック
				If ch_Teki1_1_55_V36_LW_Val0_0_0_x(i) <= -1000 Or ch_Teki1_1_55_V36_LW_Val0_0_0_x(i) >= B270 + 1000 _
						Or ch_Teki1_1_55_V36_LW_Val0_0_0_y(i) <= -1000 Or ch_Teki1_1_55_V36_LW_Val0_0_0_y(i) >= B480 + 1000 Then
					' A retired bullet is parked far right of the field with zero speed and marked
					' inactive, which makes the slot available to Put again.
					ch_Teki1_1_55_V36_LW_Val0_0_0_x(i) = B270 + 2550
					ch_Teki1_1_55_V36_LW_Val0_0_0_y(i) = CInt((B480 - 10) / 2)
					ch_Teki1_1_55_V36_LW_Val0_0_0_dx(i) = 0
					ch_Teki1_1_55_V36_LW_Val0_0_0_dy(i) = 0
					ch_Teki1_1_55_V36_LW_Val0_0_0_active(i) = 0
				End If
				
				'●自機との当たり判定
				If ch_Teki1_1_55_V36_LW_Val0_0_0_x(i) > 0 Then ''画面の中だけで有効
					' The hit test only applies to bullets with x > 0. It runs when the player is
					' active or not already hit, so a hit is recorded at most once until something
					' else clears BonBon.
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
						' The hit box spans 10 pixels in x (Px+20 to Px+30) and 30 pixels in y
						' (Py+30 to Py+60), relative to the player's stored position.
						If ch_Teki1_1_55_V36_LW_Val0_0_0_x(i) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_55_V36_LW_Val0_0_0_x(i) <= ch_Jiki1_1_Px + 30 Then
							If ch_Teki1_1_55_V36_LW_Val0_0_0_y(i) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_55_V36_LW_Val0_0_0_y(i) <= ch_Jiki1_1_Py + 60 Then
								' Only the flag is set here; the bullet itself stays active and
								' keeps flying.
								ch_Jiki1_1_BonBon = 1
							End If
						End If
					End If
				End If
				
			End If
		Next i
	End Sub
	
	
	'2.(arg0)55_V36_LW_Val0_0_1 敵弾に使用
	
	
	Sub InitTeki1_1_55_V36_LW_Val0_0_1()
		' Returns all 36 0_0_1 slots to the parked, inactive, zero-speed state and restarts the
		' spawn schedule. It must run before the first Set, so that Put sees every slot as free.
		Dim i As Integer
		For i = 0 To 35
			ch_Teki1_1_55_V36_LW_Val0_0_1_x(i) = B270 + 2550
			ch_Teki1_1_55_V36_LW_Val0_0_1_y(i) = CInt((B480 - 10) / 2)
			ch_Teki1_1_55_V36_LW_Val0_0_1_dx(i) = 0
			ch_Teki1_1_55_V36_LW_Val0_0_1_dy(i) = 0
			ch_Teki1_1_55_V36_LW_Val0_0_1_dr(i) = 0
			ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) = 0
			ch_Teki1_1_55_V36_LW_Val0_0_1_acnt(i) = 0
			ch_Teki1_1_55_V36_LW_Val0_0_1_stf(i) = 0
			ch_Teki1_1_55_V36_LW_Val0_0_1_bonbon(i) = 0
			ch_Teki1_1_55_V36_LW_Val0_0_1_bonbon_cnt(i) = 0
			ch_Teki1_1_55_V36_LW_Val0_0_1_active(i) = 0
		Next i
		' Resetting the counter makes the next Set call tick 1, so slot 0 is launched on the
		' second call.
		ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 0
	End Sub
	
	
	
	''' <summary>
	''' Arms one 0_0_1 slot, Kazu1 in 0..35, at the emitter. It places the bullet, sets speed and
	''' starting heading, and clears its age and flags.
	''' </summary>
	Sub PutTeki1_1_55_V36_LW_Val0_0_1(ByVal Kazu1 As Integer)
		' A slot that is already flying is left untouched, so a ring never overwrites its own live
		' bullets.
		If ch_Teki1_1_55_V36_LW_Val0_0_1_active(Kazu1) = 0 Then
			'初期設定(x,y)
			If m_Back_No = 1 Then ''花 富士マーク
				' Background 1 works out to Px(55) + 207 − 3·Rt1_2(55). For example, Px = 100 and
				' Rt1_2 = 10 give x = 277. Only backgrounds 1 to 5 and 7 set a position; for any
				' other value, x and y keep their previous (parked) values.
				ch_Teki1_1_55_V36_LW_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) -  45 + 142 - 3 * ch_Teki1_1_Rt1_2(55) + 120 - 10
				ch_Teki1_1_55_V36_LW_Val0_0_1_y(Kazu1) = CInt(ch_Teki1_1_Py(55) - 15 -   20 +  20)
			End If
			If m_Back_No = 2 Then ''花 富士マーク
				ch_Teki1_1_55_V36_LW_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) -  25 + 180 - 3 * ch_Teki1_1_Rt1_2(55) +  80 - 10
				ch_Teki1_1_55_V36_LW_Val0_0_1_y(Kazu1) = CInt(ch_Teki1_1_Py(55) -  45 -  58 +  55)
			End If
			If m_Back_No = 3 Then ''花 富士マーク
				ch_Teki1_1_55_V36_LW_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) -  50 + 120 - 2 * ch_Teki1_1_Rt1_2(55) + 130 - 10
				ch_Teki1_1_55_V36_LW_Val0_0_1_y(Kazu1) = CInt(ch_Teki1_1_Py(55) -  55 +  95 +  65)
			End If
			
			If m_Back_No = 4 Then ''丸 星
				ch_Teki1_1_55_V36_LW_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) -  33 + 180 - 2 * ch_Teki1_1_Rt1_2(55) +  95 - 10
				' Backgrounds 4, 5 and 7 also shift y by a multiple of Rt1_3(55), so the spawn
				' point follows that value vertically as well.
				ch_Teki1_1_55_V36_LW_Val0_0_1_y(Kazu1) = CInt(ch_Teki1_1_Py(55) -  18    -  32 - 4 * ch_Teki1_1_Rt1_3(55))
			End If
			
			If m_Back_No = 5 Then ''丸 星
				ch_Teki1_1_55_V36_LW_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) -  25 + 130 - 2 * ch_Teki1_1_Rt1_2(55) +  80 - 10
				ch_Teki1_1_55_V36_LW_Val0_0_1_y(Kazu1) = CInt(ch_Teki1_1_Py(55) -  65 + 150 - 8 * ch_Teki1_1_Rt1_3(55) +  75)
			End If
			
			If m_Back_No = 7 Then ''tetris
				ch_Teki1_1_55_V36_LW_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) -  35 +  180 - 1 * ch_Teki1_1_Rt1_2(55) +  100 - 10
				ch_Teki1_1_55_V36_LW_Val0_0_1_y(Kazu1) = CInt(ch_Teki1_1_Py(55) - 35 - 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 95 - 12)
			End If
			
			
			'加速度(dx,dy)
			If Kazu1 >= 0 And Kazu1 <= 35 Then
				' Speed is 24 on both axes, so a bullet covers about 24 pixels per tick in any
				' direction.
				ch_Teki1_1_55_V36_LW_Val0_0_1_dx(Kazu1) = 24
				ch_Teki1_1_55_V36_LW_Val0_0_1_dy(Kazu1) = 24
			End If
			'加速度(dr)弾の方向を管理
			If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
				' A heading of PI makes the first movement angle PI+PI = 2PI, which points along
				' +x. Background 5 shares this start but turns at the faster 4/5 rate in Move.
				If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_55_V36_LW_Val0_0_1_dr(Kazu1) = Math.PI        ''メインと同じ方向へ
			End If
			If m_Back_No = 4 Then ''おにぎり
				' Background 4 starts 30 degrees below PI (5PI/6), which tilts the whole curved
				' path.
				If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_55_V36_LW_Val0_0_1_dr(Kazu1) = Math.PI * 5 / 6  ''下 方向へずらす
			End If
			
			'加速度の方向の調整(drt)
			ch_Teki1_1_55_V36_LW_Val0_0_1_drt(Kazu1) = 0
			' Clearing drt makes Move begin the fast turning phase on the bullet's first tick.
			ch_Teki1_1_55_V36_LW_Val0_0_1_stf(Kazu1) = 0
			ch_Teki1_1_55_V36_LW_Val0_0_1_acnt(Kazu1) = 0
			ch_Teki1_1_55_V36_LW_Val0_0_1_bonbon(Kazu1) = 0
			ch_Teki1_1_55_V36_LW_Val0_0_1_bonbon_cnt(Kazu1) = 0
			' Setting active last makes the slot visible to Move only once its state has been
			' fully set.
			ch_Teki1_1_55_V36_LW_Val0_0_1_active(Kazu1) = 1
		End If
	End Sub
	
	''' <summary>
	''' Same 72-tick schedule as the 0_0_0 set, driving the 0_0_1 slots through their own counter.
	''' </summary>
	Sub SetTeki1_1_55_V36_LW_Val0_0_1()
		If m_Back_No >= 1 Then
			ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = ch_Teki1_1_55_V36_LW_Val0_0_1_cnt + 1
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 2 Then PutTeki1_1_55_V36_LW_Val0_0_1(0)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 4 Then PutTeki1_1_55_V36_LW_Val0_0_1(1)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 6 Then PutTeki1_1_55_V36_LW_Val0_0_1(2)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 8 Then PutTeki1_1_55_V36_LW_Val0_0_1(3)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 10 Then PutTeki1_1_55_V36_LW_Val0_0_1(4)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 12 Then PutTeki1_1_55_V36_LW_Val0_0_1(5)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 14 Then PutTeki1_1_55_V36_LW_Val0_0_1(6)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 16 Then PutTeki1_1_55_V36_LW_Val0_0_1(7)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 18 Then PutTeki1_1_55_V36_LW_Val0_0_1(8)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 20 Then PutTeki1_1_55_V36_LW_Val0_0_1(9)
			
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 22 Then PutTeki1_1_55_V36_LW_Val0_0_1(10)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 24 Then PutTeki1_1_55_V36_LW_Val0_0_1(11)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 26 Then PutTeki1_1_55_V36_LW_Val0_0_1(12)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 28 Then PutTeki1_1_55_V36_LW_Val0_0_1(13)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 30 Then PutTeki1_1_55_V36_LW_Val0_0_1(14)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 32 Then PutTeki1_1_55_V36_LW_Val0_0_1(15)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 34 Then PutTeki1_1_55_V36_LW_Val0_0_1(16)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 36 Then PutTeki1_1_55_V36_LW_Val0_0_1(17)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 38 Then PutTeki1_1_55_V36_LW_Val0_0_1(18)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 40 Then PutTeki1_1_55_V36_LW_Val0_0_1(19)
			
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 42 Then PutTeki1_1_55_V36_LW_Val0_0_1(20)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 44 Then PutTeki1_1_55_V36_LW_Val0_0_1(21)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 46 Then PutTeki1_1_55_V36_LW_Val0_0_1(22)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 48 Then PutTeki1_1_55_V36_LW_Val0_0_1(23)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 50 Then PutTeki1_1_55_V36_LW_Val0_0_1(24)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 52 Then PutTeki1_1_55_V36_LW_Val0_0_1(25)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 54 Then PutTeki1_1_55_V36_LW_Val0_0_1(26)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 56 Then PutTeki1_1_55_V36_LW_Val0_0_1(27)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 58 Then PutTeki1_1_55_V36_LW_Val0_0_1(28)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 60 Then PutTeki1_1_55_V36_LW_Val0_0_1(29)
			
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 62 Then PutTeki1_1_55_V36_LW_Val0_0_1(30)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = ch_Teki1_1_Bakuhatuen1_1_0_MAX Then PutTeki1_1_55_V36_LW_Val0_0_1(31)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 66 Then PutTeki1_1_55_V36_LW_Val0_0_1(32)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 68 Then PutTeki1_1_55_V36_LW_Val0_0_1(33)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 70 Then PutTeki1_1_55_V36_LW_Val0_0_1(34)
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 72 Then PutTeki1_1_55_V36_LW_Val0_0_1(35)
			' Wrapping at 72 restarts the ring, so slot 0 is requested again at the next tick 2 if
			' it has been retired.
			If ch_Teki1_1_55_V36_LW_Val0_0_1_cnt >= 72 Then ch_Teki1_1_55_V36_LW_Val0_0_1_cnt = 0
		End If
	End Sub
	
	''' <summary>
	''' Mirror of the 0_0_0 move. The heading is increased rather than decreased, so this set curves
	''' the opposite way.
	''' </summary>
	Sub MoveTeki1_1_55_V36_LW_Val0_0_1()
		Dim i As Integer
		
		For i = 0 To 35 ''おにぎり2こ
			If ch_Teki1_1_55_V36_LW_Val0_0_1_active(i) = 1 Then '弾が生きていれば
				'加速度、方向を変える
				ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) = ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) + 1
				If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 7 Then ''花、富士マーク
					If ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) >= 1 And ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) <= 10 Then
						' Example on background 1: the first tick raises dr from PI to PI+PI/20.
						' The step then becomes x += CInt(24·cos(2PI+PI/20)) = CInt(23.7) = 24 and
						' y += CInt(24·sin(PI/20)) = CInt(3.75) = 4.
						ch_Teki1_1_55_V36_LW_Val0_0_1_dr(i) = ch_Teki1_1_55_V36_LW_Val0_0_1_dr(i) + (Math.PI / 20)  ''減らすと時計廻り
					End If
					If ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) >= 11 And ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) <= 100 Then
						ch_Teki1_1_55_V36_LW_Val0_0_1_dr(i) = ch_Teki1_1_55_V36_LW_Val0_0_1_dr(i) + (Math.PI / 90)  ''減らすと時計廻り
					End If
					If ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) >= 101 Then
						ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) = 102
					End If
				End If
				If m_Back_No = 4 Or m_Back_No = 5 Then ''丸、星
					If ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) >= 1 And ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) <= 10 Then
						ch_Teki1_1_55_V36_LW_Val0_0_1_dr(i) = ch_Teki1_1_55_V36_LW_Val0_0_1_dr(i) + (Math.PI / 20)  ''減らすと時計廻り
					End If
					If ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) >= 11 And ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) <= 100 Then
						' On backgrounds 4 and 5 the long phase adds a full 2PI, so the bullet
						' loops once before flying straight from tick 101.
						ch_Teki1_1_55_V36_LW_Val0_0_1_dr(i) = ch_Teki1_1_55_V36_LW_Val0_0_1_dr(i) + (Math.PI / 45)  ''減らすと時計廻り
					End If
					If ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) >= 101 Then
						ch_Teki1_1_55_V36_LW_Val0_0_1_drt(i) = 102
					End If
				End If
				'移動
				ch_Teki1_1_55_V36_LW_Val0_0_1_x(i) = ch_Teki1_1_55_V36_LW_Val0_0_1_x(i) + CInt(ch_Teki1_1_55_V36_LW_Val0_0_1_dx(i) * Math.Cos(Math.PI + ch_Teki1_1_55_V36_LW_Val0_0_1_dr(i)))
				' CInt rounds each per-tick step to a whole pixel. Small components therefore
				' round to 0 and the path moves in integer steps.
				ch_Teki1_1_55_V36_LW_Val0_0_1_y(i) = ch_Teki1_1_55_V36_LW_Val0_0_1_y(i) + CInt(ch_Teki1_1_55_V36_LW_Val0_0_1_dy(i) * Math.Sin(Math.PI + ch_Teki1_1_55_V36_LW_Val0_0_1_dr(i)))
				
				
				'範囲チェック
				If ch_Teki1_1_55_V36_LW_Val0_0_1_x(i) <= -1000 Or ch_Teki1_1_55_V36_LW_Val0_0_1_x(i) >= B270 + 1000 _
						Or ch_Teki1_1_55_V36_LW_Val0_0_1_y(i) <= -1000 Or ch_Teki1_1_55_V36_LW_Val0_0_1_y(i) >= B480 + 1000 Then
					' Same parking as the 0_0_0 set. The x value lies beyond the B270+1000 margin,
					' and clearing active frees the slot.
					ch_Teki1_1_55_V36_LW_Val0_0_1_x(i) = B270 + 2550
					ch_Teki1_1_55_V36_LW_Val0_0_1_y(i) = CInt((B480 - 10) / 2)
					ch_Teki1_1_55_V36_LW_Val0_0_1_dx(i) = 0
					ch_Teki1_1_55_V36_LW_Val0_0_1_dy(i) = 0
					ch_Teki1_1_55_V36_LW_Val0_0_1_active(i) = 0
				End If
				
				
				'●自機との当たり判定
				If ch_Teki1_1_55_V36_LW_Val0_0_1_x(i) > 0 Then ''画面の中だけで有効
					' Same 10-by-30 hit box against the player as the 0_0_0 set. It only sets
					' ch_Jiki1_1_BonBon and does not retire the bullet.
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
						If ch_Teki1_1_55_V36_LW_Val0_0_1_x(i) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_55_V36_LW_Val0_0_1_x(i) <= ch_Jiki1_1_Px + 30 Then
							If ch_Teki1_1_55_V36_LW_Val0_0_1_y(i) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_55_V36_LW_Val0_0_1_y(i) <= ch_Jiki1_1_Py + 60 Then
								ch_Jiki1_1_BonBon = 1
							End If
						End If
					End If
				End If
				
			End If
		Next i
		
	End Sub
	
	
	
	'弾：全回転
	'8.(arg0)55_V36_TW_Val0_0_0
	
	Sub InitTeki1_1_55_V36_TW_Val0_0_0()
		' Puts all 36 TW_Val0_0_0 slots into the same parked, inactive, zero-speed state as the LW
		' inits and clears every per-slot counter.
		Dim i As Integer
		For i = 0 To 35
			ch_Teki1_1_55_V36_TW_Val0_0_0_x(i) = B270 + 2550
			ch_Teki1_1_55_V36_TW_Val0_0_0_y(i) = CInt((B480 - 10) / 2)
			ch_Teki1_1_55_V36_TW_Val0_0_0_dx(i) = 0
			ch_Teki1_1_55_V36_TW_Val0_0_0_dy(i) = 0
			ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i) = 0
			ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) = 0
			ch_Teki1_1_55_V36_TW_Val0_0_0_acnt(i) = 0
			ch_Teki1_1_55_V36_TW_Val0_0_0_stf(i) = 0
			ch_Teki1_1_55_V36_TW_Val0_0_0_bonbon(i) = 0
			ch_Teki1_1_55_V36_TW_Val0_0_0_bonbon_cnt(i) = 0
			ch_Teki1_1_55_V36_TW_Val0_0_0_active(i) = 0
		Next i
		' Clearing this counter restarts that set's spawn timing from the beginning.
		ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 0
	End Sub
	
	
	#End Region
	''***** TekiDan2.vb Decl End *****
End Class
