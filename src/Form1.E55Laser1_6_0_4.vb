' Places up to five numbered objects relative to element 55 of ch_Teki1_1_Px/Py, with offsets
' chosen by m_Back_No (6 or 7) and, for slots 2 to 4, also by m_Jiki_No. Init methods park a slot
' at -5550 and clear its Active flag. Set methods forward to Put, which places a slot and raises
' Active only when Active is 0. Move methods recompute the position from element 55 on every call,
' send the slot back through Init when a coordinate leaves the range from -200 to B270 or B480
' plus ch_Teki1_1_Mem_MAX, and set ch_Jiki1_1_BonBon to 1 on overlap with the box at
' ch_Jiki1_1_Px/Py. Slots 0 and 1 mirror each other horizontally, and so do slots 2 and 3.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Slot 0 is placed only while its Active flag is 0, so calling again while it is active
	''' neither moves it nor restarts its counters.
	''' </summary>
	Public Sub PutTeki1_1_E55_B_Laser1_6_0()

		If ch_Teki1_1_E55_B_Laser1_6_0_Active = 0 Then
			' Worked example for background 6: with ch_Teki1_1_Px(55)=400 and
			' ch_Teki1_1_Rt1_2(55)=10, Px = 400-75-120+10+26 = 241, while slot 1 gets 461 from the
			' same inputs, both 110 from 351 (400-49). The 26.0 makes the sum a Double, so CInt
			' rounds it back to an integer, with halves going to the even neighbour.
			If m_Back_No = 6 Then
				ch_Teki1_1_E55_B_Laser1_6_0_Px = CInt(ch_Teki1_1_Px(55) - 75 - 120 + 1 * ch_Teki1_1_Rt1_2(55) + 26.0)
				ch_Teki1_1_E55_B_Laser1_6_0_Py = ch_Teki1_1_Py(55) - 75 + 155 - 4 * ch_Teki1_1_Rt1_3(55) + 142
			End If
			' Background 7 ignores Rt1_2 for Px: 400-10-68-39 = 283, the mirror of slot 1's 419
			' around 351. Py becomes Py(55)+235-7*Rt1_3(55) here, against Py(55)+222-4*Rt1_3(55)
			' for background 6. If m_Back_No is neither 6 nor 7, no branch runs and the old
			' coordinates stay, yet the slot is still marked active below.
			If m_Back_No = 7 Then
				ch_Teki1_1_E55_B_Laser1_6_0_Px = CInt(ch_Teki1_1_Px(55) - 10 - 68 + -39.0)
				ch_Teki1_1_E55_B_Laser1_6_0_Py = ch_Teki1_1_Py(55) - 85 + 158 - 7 * ch_Teki1_1_Rt1_3(55) + 162
			End If
			' Counters restart at zero on each placement; Move reads acnt as a vertical offset in
			' its collision test, so right after placement the tested point is Py itself.
			ch_Teki1_1_E55_B_Laser1_6_0_Dx = 0
			ch_Teki1_1_E55_B_Laser1_6_0_Dy = 0
			ch_Teki1_1_E55_B_Laser1_6_0_acnt = 0
			ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 0
			ch_Teki1_1_E55_B_Laser1_6_0_cnt = 0
			' Raising Active is what makes later Put calls do nothing until an Init sets it back
			' to 0.
			ch_Teki1_1_E55_B_Laser1_6_0_Active = 1
		End If
	End Sub
	''' <summary>
	''' Set only forwards to Put, so it keeps Put's Active guard.
	''' </summary>
	Public Sub SetTeki1_1_E55_B_Laser1_6_0()

        ' 1_1 Laser1_6 E55_B
		
		PutTeki1_1_E55_B_Laser1_6_0()
		
	End Sub
	''' <summary>
	''' The position is derived again from element 55 on every call, with the same formulas as Put,
	''' so the slot follows ch_Teki1_1_Px/Py(55) instead of carrying its own motion; Active is not
	''' consulted here.
	''' </summary>
	Public Sub MoveTeki1_1_E55_B_Laser1_6_0()

		
		If m_Back_No = 6 Then
			ch_Teki1_1_E55_B_Laser1_6_0_Px = CInt(ch_Teki1_1_Px(55) - 75 - 120 + 1 * ch_Teki1_1_Rt1_2(55) + 26.0)
			ch_Teki1_1_E55_B_Laser1_6_0_Py = ch_Teki1_1_Py(55) - 75 + 155 - 4 * ch_Teki1_1_Rt1_3(55) + 142
		End If
		If m_Back_No = 7 Then
			ch_Teki1_1_E55_B_Laser1_6_0_Px = CInt(ch_Teki1_1_Px(55) - 10 - 68 + -39.0)
			ch_Teki1_1_E55_B_Laser1_6_0_Py = ch_Teki1_1_Py(55) - 85 + 158 - 7 * ch_Teki1_1_Rt1_3(55) + 162
		End If
		' Bounds are inclusive: a Px of exactly -200 already resets the slot, and Init then parks
		' it and clears Active so a later Put can place it again. Or evaluates all four
		' comparisons, which does not change the result.
		If ch_Teki1_1_E55_B_Laser1_6_0_Px <= -200 Or ch_Teki1_1_E55_B_Laser1_6_0_Px >= B270 + ch_Teki1_1_Mem_MAX Or ch_Teki1_1_E55_B_Laser1_6_0_Py <= -200 Or ch_Teki1_1_E55_B_Laser1_6_0_Py >= B480 + ch_Teki1_1_Mem_MAX Then
			InitTeki1_1_E55_B_Laser1_6_0()
		End If
		
		' ÉLÉÉÉâÇ»Ç«Ç◊ÇƒÇÃÇ‘Ç¬Ç©ÇËîªíË
		If ch_Teki1_1_E55_B_Laser1_6_0_Px + ch_Teki1_1_55_Bakuhatuen1_1_0_MAX >= ch_Jiki1_1_Px And ch_Teki1_1_E55_B_Laser1_6_0_Px <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_E55_B_Laser1_6_0_Py + ch_Teki1_1_E55_B_Laser1_6_0_acnt >= ch_Jiki1_1_Py + 10 And ch_Teki1_1_E55_B_Laser1_6_0_Py + ch_Teki1_1_E55_B_Laser1_6_0_acnt <= ch_Jiki1_1_Py + 50 Then
			' The test above is an inclusive box overlap: horizontally the span Px to
			' Px+ch_Teki1_1_55_Bakuhatuen1_1_0_MAX must meet ch_Jiki1_1_Px to +50, and vertically
			' the single point Py+acnt must lie in ch_Jiki1_1_Py+10 to +50. For example, with
			' ch_Jiki1_1_Py=500, Py=520 and acnt 0 passes, since 510<=520<=550. The test runs
			' after the bounds check, so a slot reset just above is tested at -5550; the flag is
			' only ever set to 1 here.
			ch_Jiki1_1_BonBon = 1
		End If
		
	End Sub
	
	
	''' <summary>
	''' -5550 lies below the -200 bound that Move checks, and Active 0 lets the next Put place the
	''' slot again.
	''' </summary>
	Public Sub InitTeki1_1_E55_B_Laser1_6_1()

		ch_Teki1_1_E55_B_Laser1_6_1_Px = -5550
		ch_Teki1_1_E55_B_Laser1_6_1_Py = -5550
		ch_Teki1_1_E55_B_Laser1_6_1_Dx = 0
		ch_Teki1_1_E55_B_Laser1_6_1_Dy = 0
		ch_Teki1_1_E55_B_Laser1_6_1_Active = 0
		ch_Teki1_1_E55_B_Laser1_6_1_acnt = 0
		ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 0
		ch_Teki1_1_E55_B_Laser1_6_1_cnt = 0
		
	End Sub
	''' <summary>
	''' Slot 1 mirrors slot 0 horizontally by using +120-Rt1_2 where slot 0 has -120+Rt1_2; Py uses
	''' the same formula as slot 0.
	''' </summary>
	Public Sub PutTeki1_1_E55_B_Laser1_6_1()

		If ch_Teki1_1_E55_B_Laser1_6_1_Active = 0 Then
			If m_Back_No = 6 Then
				ch_Teki1_1_E55_B_Laser1_6_1_Px = CInt(ch_Teki1_1_Px(55) - 75 + 120 - 1 * ch_Teki1_1_Rt1_2(55) + 26.0)
				ch_Teki1_1_E55_B_Laser1_6_1_Py = ch_Teki1_1_Py(55) - 75 + 155 - 4 * ch_Teki1_1_Rt1_3(55) + 142
			End If
			If m_Back_No = 7 Then
				' Background 7 flips only the sign of 68, so with Px(55)=400 this gives 419
				' against slot 0's 283.
				ch_Teki1_1_E55_B_Laser1_6_1_Px = CInt(ch_Teki1_1_Px(55) - 10 + 68 + -39.0)
				ch_Teki1_1_E55_B_Laser1_6_1_Py = ch_Teki1_1_Py(55) - 85 + 158 - 7 * ch_Teki1_1_Rt1_3(55) + 162
			End If
			ch_Teki1_1_E55_B_Laser1_6_1_Dx = 0
			ch_Teki1_1_E55_B_Laser1_6_1_Dy = 0
			ch_Teki1_1_E55_B_Laser1_6_1_acnt = 0
			ch_Teki1_1_E55_B_Laser1_6_1_acnt2 = 0
			ch_Teki1_1_E55_B_Laser1_6_1_cnt = 0
			ch_Teki1_1_E55_B_Laser1_6_1_Active = 1
		End If
	End Sub
	Public Sub SetTeki1_1_E55_B_Laser1_6_1()

        ' 1_1 Laser1_6 E55_B
		
		PutTeki1_1_E55_B_Laser1_6_1()
		
	End Sub
	''' <summary>
	''' Same tracking, reset and overlap steps as slot 0, with the mirrored Px formulas.
	''' </summary>
	Public Sub MoveTeki1_1_E55_B_Laser1_6_1()

		
		If m_Back_No = 6 Then
			ch_Teki1_1_E55_B_Laser1_6_1_Px = CInt(ch_Teki1_1_Px(55) - 75 + 120 - 1 * ch_Teki1_1_Rt1_2(55) + 26.0)
			ch_Teki1_1_E55_B_Laser1_6_1_Py = ch_Teki1_1_Py(55) - 75 + 155 - 4 * ch_Teki1_1_Rt1_3(55) + 142
		End If
		If m_Back_No = 7 Then
			ch_Teki1_1_E55_B_Laser1_6_1_Px = CInt(ch_Teki1_1_Px(55) - 10 + 68 + -39.0)
			ch_Teki1_1_E55_B_Laser1_6_1_Py = ch_Teki1_1_Py(55) - 85 + 158 - 7 * ch_Teki1_1_Rt1_3(55) + 162
		End If
		If ch_Teki1_1_E55_B_Laser1_6_1_Px <= -200 Or ch_Teki1_1_E55_B_Laser1_6_1_Px >= B270 + ch_Teki1_1_Mem_MAX Or ch_Teki1_1_E55_B_Laser1_6_1_Py <= -200 Or ch_Teki1_1_E55_B_Laser1_6_1_Py >= B480 + ch_Teki1_1_Mem_MAX Then
			' Reaching either bound parks slot 1 and frees it for a new Put.
			InitTeki1_1_E55_B_Laser1_6_1()
		End If
		
		' ÉLÉÉÉâÇ»Ç«Ç◊ÇƒÇÃÇ‘Ç¬Ç©ÇËîªíË
		If ch_Teki1_1_E55_B_Laser1_6_1_Px + ch_Teki1_1_55_Bakuhatuen1_1_0_MAX >= ch_Jiki1_1_Px And ch_Teki1_1_E55_B_Laser1_6_1_Px <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_E55_B_Laser1_6_1_Py + ch_Teki1_1_E55_B_Laser1_6_1_acnt >= ch_Jiki1_1_Py + 10 And ch_Teki1_1_E55_B_Laser1_6_1_Py + ch_Teki1_1_E55_B_Laser1_6_1_acnt <= ch_Jiki1_1_Py + 50 Then
			ch_Jiki1_1_BonBon = 1
		End If
		
	End Sub
	
	
	''' <summary>
	''' Clears slot 2 the same way as slot 1.
	''' </summary>
	Public Sub InitTeki1_1_E55_B_Laser1_6_2()

		ch_Teki1_1_E55_B_Laser1_6_2_Px = -5550
		ch_Teki1_1_E55_B_Laser1_6_2_Py = -5550
		ch_Teki1_1_E55_B_Laser1_6_2_Dx = 0
		ch_Teki1_1_E55_B_Laser1_6_2_Dy = 0
		ch_Teki1_1_E55_B_Laser1_6_2_Active = 0
		ch_Teki1_1_E55_B_Laser1_6_2_acnt = 0
		ch_Teki1_1_E55_B_Laser1_6_2_acnt2 = 0
		ch_Teki1_1_E55_B_Laser1_6_2_cnt = 0
		
	End Sub
	Public Sub PutTeki1_1_E55_B_Laser1_6_2()

		If ch_Teki1_1_E55_B_Laser1_6_2_Active = 0 Then
			If m_Back_No = 6 Then
				' Within background 6 a further choice on m_Jiki_No applies: values 2 and 3 share
				' one formula, and 1 sits 64 further right (-19 against -83). Example with
				' Px(55)=400 and Rt1_2(55)=10: value 1 gives 400-30-230+20-19 = 141, while 2 or 3
				' give 77. Py here is Py(55)+27 with no Rt1_3 term. An m_Jiki_No outside 1 to 3
				' leaves the coordinates unchanged.
				If m_Jiki_No = 1 Then
					ch_Teki1_1_E55_B_Laser1_6_2_Px = CInt(ch_Teki1_1_Px(55) - 30 - 230 + 2 * ch_Teki1_1_Rt1_2(55) + -19.0)
					ch_Teki1_1_E55_B_Laser1_6_2_Py = ch_Teki1_1_Py(55) - 103 - 75 + 205
				End If
				If m_Jiki_No = 2 Then
					ch_Teki1_1_E55_B_Laser1_6_2_Px = CInt(ch_Teki1_1_Px(55) - 30 - 230 + 2 * ch_Teki1_1_Rt1_2(55) + -83.0)
					ch_Teki1_1_E55_B_Laser1_6_2_Py = ch_Teki1_1_Py(55) - 103 - 75 + 205
				End If
				If m_Jiki_No = 3 Then
					ch_Teki1_1_E55_B_Laser1_6_2_Px = CInt(ch_Teki1_1_Px(55) - 30 - 230 + 2 * ch_Teki1_1_Rt1_2(55) + -83.0)
					ch_Teki1_1_E55_B_Laser1_6_2_Py = ch_Teki1_1_Py(55) - 103 - 75 + 205
				End If
			End If
			If m_Back_No = 7 Then
				If m_Jiki_No = 1 Then
					' Background 7, value 1: 400-35-180+10-14 = 181, and Py = Py(55)+77-Rt1_3(55).
					' Values 2 and 3 use -78 instead, giving 117.
					ch_Teki1_1_E55_B_Laser1_6_2_Px = CInt(ch_Teki1_1_Px(55) - 35 - 180 + 1 * ch_Teki1_1_Rt1_2(55) + -14.0)
					ch_Teki1_1_E55_B_Laser1_6_2_Py = ch_Teki1_1_Py(55) - 35 + 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 95
				End If
				If m_Jiki_No = 2 Then
					ch_Teki1_1_E55_B_Laser1_6_2_Px = CInt(ch_Teki1_1_Px(55) - 35 - 180 + 1 * ch_Teki1_1_Rt1_2(55) + -78.0)
					ch_Teki1_1_E55_B_Laser1_6_2_Py = ch_Teki1_1_Py(55) - 35 + 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 95
				End If
				If m_Jiki_No = 3 Then
					ch_Teki1_1_E55_B_Laser1_6_2_Px = CInt(ch_Teki1_1_Px(55) - 35 - 180 + 1 * ch_Teki1_1_Rt1_2(55) + -78.0)
					ch_Teki1_1_E55_B_Laser1_6_2_Py = ch_Teki1_1_Py(55) - 35 + 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 95
				End If
			End If
			ch_Teki1_1_E55_B_Laser1_6_2_Dx = 0
			ch_Teki1_1_E55_B_Laser1_6_2_Dy = 0
			ch_Teki1_1_E55_B_Laser1_6_2_acnt = 0
			ch_Teki1_1_E55_B_Laser1_6_2_acnt2 = 0
			ch_Teki1_1_E55_B_Laser1_6_2_cnt = 0
			ch_Teki1_1_E55_B_Laser1_6_2_Active = 1
		End If
	End Sub
	Public Sub SetTeki1_1_E55_B_Laser1_6_2()

        ' 1_1 Laser1_6 E55_B
		
		PutTeki1_1_E55_B_Laser1_6_2()
		
	End Sub
	''' <summary>
	''' The nested background and m_Jiki_No choice is repeated so the slot keeps following element
	''' 55 while active.
	''' </summary>
	Public Sub MoveTeki1_1_E55_B_Laser1_6_2()

		
		If m_Back_No = 6 Then
			If m_Jiki_No = 1 Then
				ch_Teki1_1_E55_B_Laser1_6_2_Px = CInt(ch_Teki1_1_Px(55) - 30 - 230 + 2 * ch_Teki1_1_Rt1_2(55) + -19.0)
				ch_Teki1_1_E55_B_Laser1_6_2_Py = ch_Teki1_1_Py(55) - 103 - 75 + 205
			End If
			If m_Jiki_No = 2 Then
				ch_Teki1_1_E55_B_Laser1_6_2_Px = CInt(ch_Teki1_1_Px(55) - 30 - 230 + 2 * ch_Teki1_1_Rt1_2(55) + -83.0)
				ch_Teki1_1_E55_B_Laser1_6_2_Py = ch_Teki1_1_Py(55) - 103 - 75 + 205
			End If
			If m_Jiki_No = 3 Then
				ch_Teki1_1_E55_B_Laser1_6_2_Px = CInt(ch_Teki1_1_Px(55) - 30 - 230 + 2 * ch_Teki1_1_Rt1_2(55) + -83.0)
				ch_Teki1_1_E55_B_Laser1_6_2_Py = ch_Teki1_1_Py(55) - 103 - 75 + 205
			End If
		End If
		If m_Back_No = 7 Then
			If m_Jiki_No = 1 Then
				ch_Teki1_1_E55_B_Laser1_6_2_Px = CInt(ch_Teki1_1_Px(55) - 35 - 180 + 1 * ch_Teki1_1_Rt1_2(55) + -14.0)
				ch_Teki1_1_E55_B_Laser1_6_2_Py = ch_Teki1_1_Py(55) - 35 + 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 95
			End If
			If m_Jiki_No = 2 Then
				ch_Teki1_1_E55_B_Laser1_6_2_Px = CInt(ch_Teki1_1_Px(55) - 35 - 180 + 1 * ch_Teki1_1_Rt1_2(55) + -78.0)
				ch_Teki1_1_E55_B_Laser1_6_2_Py = ch_Teki1_1_Py(55) - 35 + 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 95
			End If
			If m_Jiki_No = 3 Then
				ch_Teki1_1_E55_B_Laser1_6_2_Px = CInt(ch_Teki1_1_Px(55) - 35 - 180 + 1 * ch_Teki1_1_Rt1_2(55) + -78.0)
				ch_Teki1_1_E55_B_Laser1_6_2_Py = ch_Teki1_1_Py(55) - 35 + 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 95
			End If
		End If
		If ch_Teki1_1_E55_B_Laser1_6_2_Px <= -200 Or ch_Teki1_1_E55_B_Laser1_6_2_Px >= B270 + ch_Teki1_1_Mem_MAX Or ch_Teki1_1_E55_B_Laser1_6_2_Py <= -200 Or ch_Teki1_1_E55_B_Laser1_6_2_Py >= B480 + ch_Teki1_1_Mem_MAX Then
			InitTeki1_1_E55_B_Laser1_6_2()
		End If
		
		' ÉLÉÉÉâÇ»Ç«Ç◊ÇƒÇÃÇ‘Ç¬Ç©ÇËîªíË
		If ch_Teki1_1_E55_B_Laser1_6_2_Px + ch_Teki1_1_55_Bakuhatuen1_1_0_MAX >= ch_Jiki1_1_Px And ch_Teki1_1_E55_B_Laser1_6_2_Px <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_E55_B_Laser1_6_2_Py + ch_Teki1_1_E55_B_Laser1_6_2_acnt >= ch_Jiki1_1_Py + 10 And ch_Teki1_1_E55_B_Laser1_6_2_Py + ch_Teki1_1_E55_B_Laser1_6_2_acnt <= ch_Jiki1_1_Py + 50 Then
			ch_Jiki1_1_BonBon = 1
		End If
		
	End Sub
	
	
	Public Sub InitTeki1_1_E55_B_Laser1_6_3()

		ch_Teki1_1_E55_B_Laser1_6_3_Px = -5550
		ch_Teki1_1_E55_B_Laser1_6_3_Py = -5550
		ch_Teki1_1_E55_B_Laser1_6_3_Dx = 0
		ch_Teki1_1_E55_B_Laser1_6_3_Dy = 0
		ch_Teki1_1_E55_B_Laser1_6_3_Active = 0
		ch_Teki1_1_E55_B_Laser1_6_3_acnt = 0
		ch_Teki1_1_E55_B_Laser1_6_3_acnt2 = 0
		ch_Teki1_1_E55_B_Laser1_6_3_cnt = 0
		
	End Sub
	''' <summary>
	''' Slot 3 mirrors slot 2. The same inputs give 400-30+230-20-19 = 561 for value 1, and
	''' (141+561)/2 = 351, so the pair is centred on Px(55)-49. For values 2 and 3 the centre is
	''' Px(55)-113.
	''' </summary>
	Public Sub PutTeki1_1_E55_B_Laser1_6_3()

		If ch_Teki1_1_E55_B_Laser1_6_3_Active = 0 Then
			If m_Back_No = 6 Then
				If m_Jiki_No = 1 Then
					ch_Teki1_1_E55_B_Laser1_6_3_Px = CInt(ch_Teki1_1_Px(55) - 30 + 230 - 2 * ch_Teki1_1_Rt1_2(55) + -19.0)
					ch_Teki1_1_E55_B_Laser1_6_3_Py = ch_Teki1_1_Py(55) - 103 - 75 + 205
				End If
				If m_Jiki_No = 2 Then
					ch_Teki1_1_E55_B_Laser1_6_3_Px = CInt(ch_Teki1_1_Px(55) - 30 + 230 - 2 * ch_Teki1_1_Rt1_2(55) + -83.0)
					ch_Teki1_1_E55_B_Laser1_6_3_Py = ch_Teki1_1_Py(55) - 103 - 75 + 205
				End If
				If m_Jiki_No = 3 Then
					ch_Teki1_1_E55_B_Laser1_6_3_Px = CInt(ch_Teki1_1_Px(55) - 30 + 230 - 2 * ch_Teki1_1_Rt1_2(55) + -83.0)
					ch_Teki1_1_E55_B_Laser1_6_3_Py = ch_Teki1_1_Py(55) - 103 - 75 + 205
				End If
			End If
			If m_Back_No = 7 Then
				If m_Jiki_No = 1 Then
					' In background 7 the offset is 180-Rt1_2 instead of 230-2*Rt1_2, so the pair
					' spreads less as Rt1_2 grows.
					ch_Teki1_1_E55_B_Laser1_6_3_Px = CInt(ch_Teki1_1_Px(55) - 35 + 180 - 1 * ch_Teki1_1_Rt1_2(55) + -14.0)
					ch_Teki1_1_E55_B_Laser1_6_3_Py = ch_Teki1_1_Py(55) - 35 + 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 95
				End If
				If m_Jiki_No = 2 Then
					ch_Teki1_1_E55_B_Laser1_6_3_Px = CInt(ch_Teki1_1_Px(55) - 35 + 180 - 1 * ch_Teki1_1_Rt1_2(55) + -78.0)
					ch_Teki1_1_E55_B_Laser1_6_3_Py = ch_Teki1_1_Py(55) - 35 + 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 95
				End If
				If m_Jiki_No = 3 Then
					ch_Teki1_1_E55_B_Laser1_6_3_Px = CInt(ch_Teki1_1_Px(55) - 35 + 180 - 1 * ch_Teki1_1_Rt1_2(55) + -78.0)
					ch_Teki1_1_E55_B_Laser1_6_3_Py = ch_Teki1_1_Py(55) - 35 + 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 95
				End If
			End If
			ch_Teki1_1_E55_B_Laser1_6_3_Dx = 0
			ch_Teki1_1_E55_B_Laser1_6_3_Dy = 0
			ch_Teki1_1_E55_B_Laser1_6_3_acnt = 0
			ch_Teki1_1_E55_B_Laser1_6_3_acnt2 = 0
			ch_Teki1_1_E55_B_Laser1_6_3_cnt = 0
			ch_Teki1_1_E55_B_Laser1_6_3_Active = 1
		End If
	End Sub
	Public Sub SetTeki1_1_E55_B_Laser1_6_3()

        ' 1_1 Laser1_6 E55_B
		
		PutTeki1_1_E55_B_Laser1_6_3()
		
	End Sub
	''' <summary>
	''' Mirror of slot 2's Move, so both slots of the pair stay placed against each other.
	''' </summary>
	Public Sub MoveTeki1_1_E55_B_Laser1_6_3()

		
		If m_Back_No = 6 Then
			If m_Jiki_No = 1 Then
				ch_Teki1_1_E55_B_Laser1_6_3_Px = CInt(ch_Teki1_1_Px(55) - 30 + 230 - 2 * ch_Teki1_1_Rt1_2(55) + -19.0)
				ch_Teki1_1_E55_B_Laser1_6_3_Py = ch_Teki1_1_Py(55) - 103 - 75 + 205
			End If
			If m_Jiki_No = 2 Then
				ch_Teki1_1_E55_B_Laser1_6_3_Px = CInt(ch_Teki1_1_Px(55) - 30 + 230 - 2 * ch_Teki1_1_Rt1_2(55) + -83.0)
				ch_Teki1_1_E55_B_Laser1_6_3_Py = ch_Teki1_1_Py(55) - 103 - 75 + 205
			End If
			If m_Jiki_No = 3 Then
				ch_Teki1_1_E55_B_Laser1_6_3_Px = CInt(ch_Teki1_1_Px(55) - 30 + 230 - 2 * ch_Teki1_1_Rt1_2(55) + -83.0)
				ch_Teki1_1_E55_B_Laser1_6_3_Py = ch_Teki1_1_Py(55) - 103 - 75 + 205
			End If
		End If
		If m_Back_No = 7 Then
			If m_Jiki_No = 1 Then
				ch_Teki1_1_E55_B_Laser1_6_3_Px = CInt(ch_Teki1_1_Px(55) - 35 + 180 - 1 * ch_Teki1_1_Rt1_2(55) + -14.0)
				ch_Teki1_1_E55_B_Laser1_6_3_Py = ch_Teki1_1_Py(55) - 35 + 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 95
			End If
			If m_Jiki_No = 2 Then
				ch_Teki1_1_E55_B_Laser1_6_3_Px = CInt(ch_Teki1_1_Px(55) - 35 + 180 - 1 * ch_Teki1_1_Rt1_2(55) + -78.0)
				ch_Teki1_1_E55_B_Laser1_6_3_Py = ch_Teki1_1_Py(55) - 35 + 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 95
			End If
			If m_Jiki_No = 3 Then
				ch_Teki1_1_E55_B_Laser1_6_3_Px = CInt(ch_Teki1_1_Px(55) - 35 + 180 - 1 * ch_Teki1_1_Rt1_2(55) + -78.0)
				ch_Teki1_1_E55_B_Laser1_6_3_Py = ch_Teki1_1_Py(55) - 35 + 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 95
			End If
		End If
		If ch_Teki1_1_E55_B_Laser1_6_3_Px <= -200 Or ch_Teki1_1_E55_B_Laser1_6_3_Px >= B270 + ch_Teki1_1_Mem_MAX Or ch_Teki1_1_E55_B_Laser1_6_3_Py <= -200 Or ch_Teki1_1_E55_B_Laser1_6_3_Py >= B480 + ch_Teki1_1_Mem_MAX Then
			' Resets slot 3 under the same inclusive bounds as the other slots.
			InitTeki1_1_E55_B_Laser1_6_3()
		End If
		
		' ÉLÉÉÉâÇ»Ç«Ç◊ÇƒÇÃÇ‘Ç¬Ç©ÇËîªíË
		If ch_Teki1_1_E55_B_Laser1_6_3_Px + ch_Teki1_1_55_Bakuhatuen1_1_0_MAX >= ch_Jiki1_1_Px And ch_Teki1_1_E55_B_Laser1_6_3_Px <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_E55_B_Laser1_6_3_Py + ch_Teki1_1_E55_B_Laser1_6_3_acnt >= ch_Jiki1_1_Py + 10 And ch_Teki1_1_E55_B_Laser1_6_3_Py + ch_Teki1_1_E55_B_Laser1_6_3_acnt <= ch_Jiki1_1_Py + 50 Then
			ch_Jiki1_1_BonBon = 1
		End If
		
	End Sub
	
	
	Public Sub InitTeki1_1_E55_B_Laser1_6_4()

		ch_Teki1_1_E55_B_Laser1_6_4_Px = -5550
		ch_Teki1_1_E55_B_Laser1_6_4_Py = -5550
		ch_Teki1_1_E55_B_Laser1_6_4_Dx = 0
		ch_Teki1_1_E55_B_Laser1_6_4_Dy = 0
		ch_Teki1_1_E55_B_Laser1_6_4_Active = 0
		ch_Teki1_1_E55_B_Laser1_6_4_acnt = 0
		ch_Teki1_1_E55_B_Laser1_6_4_acnt2 = 0
		ch_Teki1_1_E55_B_Laser1_6_4_cnt = 0
		
	End Sub
	''' <summary>
	''' Slot 4 has no mirror partner. In background 6, Px = Px(55)-159+Rt1_2(55) for value 1 or -223
	''' for values 2 and 3, and Py = Py(55)+45; with Px(55)=400 and Rt1_2=10 that is 251 or 187.
	''' </summary>
	Public Sub PutTeki1_1_E55_B_Laser1_6_4()

		If ch_Teki1_1_E55_B_Laser1_6_4_Active = 0 Then
			If m_Back_No = 6 Then
				If m_Jiki_No = 1 Then
					ch_Teki1_1_E55_B_Laser1_6_4_Px = CInt(ch_Teki1_1_Px(55) - 30 - 110 + 1 * ch_Teki1_1_Rt1_2(55) + -19.0)
					ch_Teki1_1_E55_B_Laser1_6_4_Py = ch_Teki1_1_Py(55) - 75 - 45 + 165
				End If
				If m_Jiki_No = 2 Then
					ch_Teki1_1_E55_B_Laser1_6_4_Px = CInt(ch_Teki1_1_Px(55) - 30 - 110 + 1 * ch_Teki1_1_Rt1_2(55) + -83.0)
					ch_Teki1_1_E55_B_Laser1_6_4_Py = ch_Teki1_1_Py(55) - 75 - 45 + 165
				End If
				If m_Jiki_No = 3 Then
					ch_Teki1_1_E55_B_Laser1_6_4_Px = CInt(ch_Teki1_1_Px(55) - 30 - 110 + 1 * ch_Teki1_1_Rt1_2(55) + -83.0)
					ch_Teki1_1_E55_B_Laser1_6_4_Py = ch_Teki1_1_Py(55) - 75 - 45 + 165
				End If
			End If
			If m_Back_No = 7 Then
				If m_Jiki_No = 1 Then
					' Background 7 adds Rt1_3 to Py (Py(55)-58+Rt1_3(55)) where every other slot
					' subtracts it, and Px = Px(55)-157+Rt1_2(55) for value 1 or -221 for values 2
					' and 3.
					ch_Teki1_1_E55_B_Laser1_6_4_Px = CInt(ch_Teki1_1_Px(55) - 60 - 108 + 1 * ch_Teki1_1_Rt1_2(55) + 11.0)
					ch_Teki1_1_E55_B_Laser1_6_4_Py = ch_Teki1_1_Py(55) - 35 - 118 + 1 * ch_Teki1_1_Rt1_3(55) + 95
				End If
				If m_Jiki_No = 2 Then
					ch_Teki1_1_E55_B_Laser1_6_4_Px = CInt(ch_Teki1_1_Px(55) - 60 - 108 + 1 * ch_Teki1_1_Rt1_2(55) + -53.0)
					ch_Teki1_1_E55_B_Laser1_6_4_Py = ch_Teki1_1_Py(55) - 35 - 118 + 1 * ch_Teki1_1_Rt1_3(55) + 95
				End If
				If m_Jiki_No = 3 Then
					ch_Teki1_1_E55_B_Laser1_6_4_Px = CInt(ch_Teki1_1_Px(55) - 60 - 108 + 1 * ch_Teki1_1_Rt1_2(55) + -53.0)
					ch_Teki1_1_E55_B_Laser1_6_4_Py = ch_Teki1_1_Py(55) - 35 - 118 + 1 * ch_Teki1_1_Rt1_3(55) + 95
				End If
			End If
			ch_Teki1_1_E55_B_Laser1_6_4_Dx = 0
			ch_Teki1_1_E55_B_Laser1_6_4_Dy = 0
			ch_Teki1_1_E55_B_Laser1_6_4_acnt = 0
			ch_Teki1_1_E55_B_Laser1_6_4_acnt2 = 0
			ch_Teki1_1_E55_B_Laser1_6_4_cnt = 0
			ch_Teki1_1_E55_B_Laser1_6_4_Active = 1
		End If
	End Sub
	''' <summary>
	''' Forwards to Put, so slot 4 is placed only when its Active flag is 0.
	''' </summary>
	Public Sub SetTeki1_1_E55_B_Laser1_6_4()

        ' 1_1 Laser1_6 E55_B
		
		PutTeki1_1_E55_B_Laser1_6_4()
		
	End Sub
End Class
