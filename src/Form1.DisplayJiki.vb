' Draws the player's ship and its exhaust flames onto a caller-supplied bitmap once m_GameTime
' reaches 201. The rest comes from Form1 fields: m_Jiki_No picks one of three sprite sets,
' m_Back_No drives the frame index ch_Jiki1_1_Acn, and D2_1D chooses between one whole 50×60
' sprite and two separately stretched halves. A second block advances the BonBon counter and draws
' explosion sprites from the ch_Jiki1_1_Bakuhatuen1_1_0 arrays. It takes one from m_Jiki_Suu
' partway through and clears the sequence when it ends. Each call both draws and changes these
' counters, so every extra call advances the animation and the sequence by one more step.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	'----------------------------------------------------------------------------------------------------------------------------------------
	'     PURPOSE:主画面の作成 (Form1.vb)
	'----------------------------------------------------------------------------------------------------------------------------------------
	
	Public Sub DisplayJiki(ByVal CanvasWork As Bitmap)
		' Loop index over the explosion arrays; its value alone also decides which size band an
		' explosion sprite is drawn in.
		Dim ch_Jiki1 As Integer
		' Draws straight onto the caller's bitmap; the bitmap stays the caller's, and only this
		' Graphics object is released at the end.
		Dim g As Graphics = Graphics.FromImage(CanvasWork)
		
		' Before m_GameTime reaches 201 nothing is drawn and no counter changes; the Graphics is
		' still created and disposed.
		If m_GameTime >= 201 Then
			'**キャラクタ自機処理 1**
			If m_Jiki_No = 1 Then
				' On even m_Back_No values the frame index swings: Acn rises while Acnt is 1..9
				' and falls while Acnt is 10..18. This method only reads and resets Acnt and never
				' advances it. If Acnt steps 1, 2, ..., 18 across calls starting from Acn = 0, Acn
				' climbs to 9 and back to 0, so the source frame moves from x = 0 to x = 450 in
				' the sheet and back.
				If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
					If ch_Jiki1_1_Acnt >= 1 And ch_Jiki1_1_Acnt <= 9 Then
						ch_Jiki1_1_Acn += 1
					End If 
					' Acnt = 18 passes both this test and the reset below, so the last decrement
					' and the reset happen in the same call.
					If ch_Jiki1_1_Acnt >= 10 And ch_Jiki1_1_Acnt <= 18 Then
						ch_Jiki1_1_Acn -= 1
					End If 
					' Resetting to 0 rather than 1 means that while Acnt is 0, neither range
					' matches and Acn is left unchanged.
					If ch_Jiki1_1_Acnt >= 18 Then
						ch_Jiki1_1_Acnt = 0
					End If 
				End If 
				' Odd m_Back_No values pin the ship to frame 0; values outside 1..8 leave Acn as
				' it was.
				If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
					ch_Jiki1_1_Acn = 0
				End If 
				'２したの場合、キャラの移動表示
				If D2_1D = 1 Then
					' Adding 4.5 makes the coordinate a Double, and with Option Strict Off it is
					' converted to Integer with half-to-even rounding. With Sx1_1 = 0, the x is Px
					' + 8.5: Px = 100 gives 108.5, rounded to 108, and Px = 101 gives 109.5,
					' rounded to 110. The flame is the 16×8 strip at source (0, 8), stretched to a
					' height of 8 + Sy1_1 + 16 * BkfCnt1_1. BkfCnt1_1 = 2 and Sy1_1 = 0 give 40
					' px.
					g.DrawImage(picMyshot1yg.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1 + 4.5 + 1 + 3, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_1 / 2 + 48), New System.Drawing.Size(16 + ch_Jiki1_1_Sx1_1, 8 + ch_Jiki1_1_Sy1_1 + 16 * ch_Jiki1_1_BkfCnt1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 8), New System.Drawing.Size(16, 8)), System.Drawing.GraphicsUnit.Pixel)
					' The right flame follows the right half. Its x is Px + 26.5 (25 + 4.5 + 1 -
					' 4), rounded the same way, and it widens and lengthens with Sx1_2/Sy1_2
					' instead of the left-half values.
					g.DrawImage(picMyshot1yg.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px + 25 + 4.5 + 1 - 4, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_2 / 2 + 48), New System.Drawing.Size(16 + ch_Jiki1_1_Sx1_2, 8 + ch_Jiki1_1_Sy1_2 + 16 * ch_Jiki1_1_BkfCnt1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 8), New System.Drawing.Size(16, 8)), System.Drawing.GraphicsUnit.Pixel)
					' Split mode draws the ship as two 25 px halves. The left half is stretched by
					' Sx1_1/Sy1_1 and grows leftward because its x is Px - Sx1_1. The right half
					' is stretched by Sx1_2/Sy1_2. Subtracting half of the extra height keeps each
					' half centred vertically. Both halves come from the 50 px frame Acn, source x
					' 50 * Acn for the left half and 25 + 50 * Acn for the right.
					g.DrawImage(picJiki1_1.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_1 / 2 - 5), New System.Drawing.Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(50 * ch_Jiki1_1_Acn, 0), New System.Drawing.Size(25, 60)), System.Drawing.GraphicsUnit.Pixel)
					g.DrawImage(picJiki1_1.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px + 25, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_2 / 2 - 5), New System.Drawing.Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)), New System.Drawing.Rectangle(New System.Drawing.Point(25 + 50 * ch_Jiki1_1_Acn, 0), New System.Drawing.Size(25, 60)), System.Drawing.GraphicsUnit.Pixel)
					'１上のの場合、キャラの移動表示
				Else
					' Flames are drawn before the ship, so the ship covers their top. The ship
					' spans Py - 5 to Py + 55 and the flames start at Py + 48. Unscaled, the
					' flames sit at Px + 6 and Px + 29, are 16 px wide, and grow 16 px longer per
					' BkfCnt1_1 step.
					g.DrawImage(picMyshot1yg.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px + 17 - 11, ch_Jiki1_1_Py + 48), New System.Drawing.Size(16, 8 + 16 * ch_Jiki1_1_BkfCnt1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 8), New System.Drawing.Size(16, 8)), System.Drawing.GraphicsUnit.Pixel)
					g.DrawImage(picMyshot1yg.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px + 17 + 11 + 1, ch_Jiki1_1_Py + 48), New System.Drawing.Size(16, 8 + 16 * ch_Jiki1_1_BkfCnt1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 8), New System.Drawing.Size(16, 8)), System.Drawing.GraphicsUnit.Pixel)
					' Whole-ship mode ignores the Sx/Sy stretch values and copies the full 50×60
					' frame at source x 50 * Acn.
					g.DrawImage(picJiki1_1.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py - 5), New System.Drawing.Size(50, 60)), New System.Drawing.Rectangle(New System.Drawing.Point(50 * ch_Jiki1_1_Acn, 0), New System.Drawing.Size(50, 60)), System.Drawing.GraphicsUnit.Pixel)
				End If 
			End If 
			'**キャラクタ自機処理 2**
			If m_Jiki_No = 2 Then
				' Same animation and drawing as ship 1, but with the picMyshot1ygb flame and
				' picJiki1_2 ship images. A change to one ship branch usually has to be repeated
				' in all three.
				If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
					If ch_Jiki1_1_Acnt >= 1 And ch_Jiki1_1_Acnt <= 9 Then
						ch_Jiki1_1_Acn += 1
					End If 
					If ch_Jiki1_1_Acnt >= 10 And ch_Jiki1_1_Acnt <= 18 Then
						ch_Jiki1_1_Acn -= 1
					End If 
					If ch_Jiki1_1_Acnt >= 18 Then
						ch_Jiki1_1_Acnt = 0
					End If 
				End If 
				If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
					ch_Jiki1_1_Acn = 0
				End If 
				'２したの場合、キャラの移動表示
				If D2_1D = 1 Then
					g.DrawImage(picMyshot1ygb.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1 + 4.5 + 1 + 3, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_1 / 2 + 48), New System.Drawing.Size(16 + ch_Jiki1_1_Sx1_1, 8 + ch_Jiki1_1_Sy1_1 + 16 * ch_Jiki1_1_BkfCnt1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 8), New System.Drawing.Size(16, 8)), System.Drawing.GraphicsUnit.Pixel)
					g.DrawImage(picMyshot1ygb.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px + 25 + 4.5 + 1 - 4, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_2 / 2 + 48), New System.Drawing.Size(16 + ch_Jiki1_1_Sx1_2, 8 + ch_Jiki1_1_Sy1_2 + 16 * ch_Jiki1_1_BkfCnt1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 8), New System.Drawing.Size(16, 8)), System.Drawing.GraphicsUnit.Pixel)
					g.DrawImage(picJiki1_2.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_1 / 2 - 5), New System.Drawing.Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(50 * ch_Jiki1_1_Acn, 0), New System.Drawing.Size(25, 60)), System.Drawing.GraphicsUnit.Pixel)
					g.DrawImage(picJiki1_2.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px + 25, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_2 / 2 - 5), New System.Drawing.Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)), New System.Drawing.Rectangle(New System.Drawing.Point(25 + 50 * ch_Jiki1_1_Acn, 0), New System.Drawing.Size(25, 60)), System.Drawing.GraphicsUnit.Pixel)
					'１上のの場合、キャラの移動表示
				Else
					g.DrawImage(picMyshot1ygb.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px + 17 - 11, ch_Jiki1_1_Py + 48), New System.Drawing.Size(16, 8 + 16 * ch_Jiki1_1_BkfCnt1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 8), New System.Drawing.Size(16, 8)), System.Drawing.GraphicsUnit.Pixel)
					g.DrawImage(picMyshot1ygb.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px + 17 + 11 + 1, ch_Jiki1_1_Py + 48), New System.Drawing.Size(16, 8 + 16 * ch_Jiki1_1_BkfCnt1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 8), New System.Drawing.Size(16, 8)), System.Drawing.GraphicsUnit.Pixel)
					g.DrawImage(picJiki1_2.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py - 5), New System.Drawing.Size(50, 60)), New System.Drawing.Rectangle(New System.Drawing.Point(50 * ch_Jiki1_1_Acn, 0), New System.Drawing.Size(50, 60)), System.Drawing.GraphicsUnit.Pixel)
				End If 
			End If 
			'**キャラクタ自機処理 3**
			If m_Jiki_No = 3 Then
				' Ship 3 repeats the same steps with picMyshot1ygy and picJiki1_3. The three
				' m_Jiki_No tests are separate Ifs, but at most one can match because they compare
				' the same field with different values.
				If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
					If ch_Jiki1_1_Acnt >= 1 And ch_Jiki1_1_Acnt <= 9 Then
						ch_Jiki1_1_Acn += 1
					End If 
					If ch_Jiki1_1_Acnt >= 10 And ch_Jiki1_1_Acnt <= 18 Then
						ch_Jiki1_1_Acn -= 1
					End If 
					If ch_Jiki1_1_Acnt >= 18 Then
						ch_Jiki1_1_Acnt = 0
					End If 
				End If 
				If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
					ch_Jiki1_1_Acn = 0
				End If 
				'２したの場合、キャラの移動表示
				If D2_1D = 1 Then
					g.DrawImage(picMyshot1ygy.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1 + 4.5 + 1 + 3, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_1 / 2 + 48), New System.Drawing.Size(16 + ch_Jiki1_1_Sx1_1, 8 + ch_Jiki1_1_Sy1_1 + 16 * ch_Jiki1_1_BkfCnt1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 8), New System.Drawing.Size(16, 8)), System.Drawing.GraphicsUnit.Pixel)
					g.DrawImage(picMyshot1ygy.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px + 25 + 4.5 + 1 - 4, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_2 / 2 + 48), New System.Drawing.Size(16 + ch_Jiki1_1_Sx1_2, 8 + ch_Jiki1_1_Sy1_2 + 16 * ch_Jiki1_1_BkfCnt1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 8), New System.Drawing.Size(16, 8)), System.Drawing.GraphicsUnit.Pixel)
					g.DrawImage(picJiki1_3.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px - ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_1 / 2 - 5), New System.Drawing.Size(25 + ch_Jiki1_1_Sx1_1, 60 + ch_Jiki1_1_Sy1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(50 * ch_Jiki1_1_Acn, 0), New System.Drawing.Size(25, 60)), System.Drawing.GraphicsUnit.Pixel)
					g.DrawImage(picJiki1_3.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px + 25, ch_Jiki1_1_Py - ch_Jiki1_1_Sy1_2 / 2 - 5), New System.Drawing.Size(25 + ch_Jiki1_1_Sx1_2, 60 + ch_Jiki1_1_Sy1_2)), New System.Drawing.Rectangle(New System.Drawing.Point(25 + 50 * ch_Jiki1_1_Acn, 0), New System.Drawing.Size(25, 60)), System.Drawing.GraphicsUnit.Pixel)
					'１上のの場合、キャラの移動表示
				Else
					g.DrawImage(picMyshot1ygy.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px + 17 - 11, ch_Jiki1_1_Py + 48), New System.Drawing.Size(16, 8 + 16 * ch_Jiki1_1_BkfCnt1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 8), New System.Drawing.Size(16, 8)), System.Drawing.GraphicsUnit.Pixel)
					g.DrawImage(picMyshot1ygy.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px + 17 + 11 + 1, ch_Jiki1_1_Py + 48), New System.Drawing.Size(16, 8 + 16 * ch_Jiki1_1_BkfCnt1_1)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 8), New System.Drawing.Size(16, 8)), System.Drawing.GraphicsUnit.Pixel)
					g.DrawImage(picJiki1_3.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py - 5), New System.Drawing.Size(50, 60)), New System.Drawing.Rectangle(New System.Drawing.Point(50 * ch_Jiki1_1_Acn, 0), New System.Drawing.Size(50, 60)), System.Drawing.GraphicsUnit.Pixel)
				End If 
			End If 
			'**無敵モード**
			If m_Muteki_Mode = 0 Then
				' The BonBon sequence runs only while m_Muteki_Mode is 0 and ch_Jiki1_1_BonBon is
				' positive, and its counter moves one step per call.
				If ch_Jiki1_1_BonBon > 0 Then
					' The >= 81 test below resets the counter in the same call it reaches 81, so a
					' sequence starting at 0 lasts 81 calls. This upper bound matters only if the
					' counter enters the block above 80.
					If ch_Jiki1_1_BonBon_Cnt >= 0 And ch_Jiki1_1_BonBon_Cnt <= 81 Then
						ch_Jiki1_1_BonBon_Cnt += 1
					End If 
					' Explosion sprites are drawn only while ch_Jiki1_1_Active is 2 or more.
					' Active is set to 2 below when the last life is used.
					If ch_Jiki1_1_Active >= 2 Then
						' Each entry with active = 1 and bonbon = 0 is drawn as a square scaled
						' from an 80×80 cell of picZbak5bb. It is centred on its x/y by
						' subtracting half the drawn size; for example, a 40 px sprite is drawn at
						' (x - 20, y - 20).
						For ch_Jiki1 = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
							If ch_Jiki1_1_Bakuhatuen1_1_0_active(ch_Jiki1) = 1 Then
								If ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(ch_Jiki1) = 0 Then
									If m_Back_No >= 1 Then
										' The ranges are separate Ifs, not ElseIf. Some upper
										' bounds are fields such as ch_Jiki1_1_Shot1_1_3Wt1_1_MAX,
										' so an index can fall in two ranges. It is then drawn
										' once per matching range, with the later draw on top.
										If ch_Jiki1 >= 0 And ch_Jiki1 <= 15 Then
											g.DrawImage(picZbak5bb.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ch_Jiki1) - 10, ch_Jiki1_1_Bakuhatuen1_1_0_y(ch_Jiki1) - 10), New System.Drawing.Size(20, 20)), New System.Drawing.Rectangle(New System.Drawing.Point(80, 0), New System.Drawing.Size(80, 80)), System.Drawing.GraphicsUnit.Pixel)
										End If 
										
										If ch_Jiki1 >= 16 And ch_Jiki1 <= 31 Then
											' The source x here is the value of
											' ch_Jiki1_1_Bakuhatuen1_1_0_MAX itself, so which part
											' of the sheet appears depends on that field.
											g.DrawImage(picZbak5bb.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ch_Jiki1) - 20, ch_Jiki1_1_Bakuhatuen1_1_0_y(ch_Jiki1) - 20), New System.Drawing.Size(40, 40)), New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Bakuhatuen1_1_0_MAX, 0), New System.Drawing.Size(80, 80)), System.Drawing.GraphicsUnit.Pixel)
										End If 
										
										If ch_Jiki1 >= 32 And ch_Jiki1 <= ch_Jiki1_1_Shot1_1_3Wt1_1_MAX Then
											g.DrawImage(picZbak5bb.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ch_Jiki1) - 30, ch_Jiki1_1_Bakuhatuen1_1_0_y(ch_Jiki1) - 30), New System.Drawing.Size(60, 60)), New System.Drawing.Rectangle(New System.Drawing.Point(240, 0), New System.Drawing.Size(80, 80)), System.Drawing.GraphicsUnit.Pixel)
										End If 
										
										If ch_Jiki1 >= 48 And ch_Jiki1 <= ch_Teki1_1_Bakuhatuen1_1_0_MAX Then
											g.DrawImage(picZbak5bb.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ch_Jiki1) - 40, ch_Jiki1_1_Bakuhatuen1_1_0_y(ch_Jiki1) - 40), New System.Drawing.Size(80, 80)), New System.Drawing.Rectangle(New System.Drawing.Point(400, 0), New System.Drawing.Size(80, 80)), System.Drawing.GraphicsUnit.Pixel)
										End If 
										
										If ch_Jiki1 >= 65 And ch_Jiki1 <= ch_Jiki1_1_Shot1_1_5Wt1_1_MAX Then
											g.DrawImage(picZbak5bb.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ch_Jiki1) - 10, ch_Jiki1_1_Bakuhatuen1_1_0_y(ch_Jiki1) - 10), New System.Drawing.Size(20, 20)), New System.Drawing.Rectangle(New System.Drawing.Point(80, 0), New System.Drawing.Size(80, 80)), System.Drawing.GraphicsUnit.Pixel)
										End If 
										
										' 80..96 and 98..129 are fixed ranges that leave out 97.
										' Index 97 is drawn only if one of the field-bounded
										' ranges covers it.
										If ch_Jiki1 >= 80 And ch_Jiki1 <= 96 Then
											g.DrawImage(picZbak5bb.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ch_Jiki1) - 20, ch_Jiki1_1_Bakuhatuen1_1_0_y(ch_Jiki1) - 20), New System.Drawing.Size(40, 40)), New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Bakuhatuen1_1_0_MAX, 0), New System.Drawing.Size(80, 80)), System.Drawing.GraphicsUnit.Pixel)
										End If 
										
										If ch_Jiki1 >= 98 And ch_Jiki1 <= 129 Then
											g.DrawImage(picZbak5bb.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ch_Jiki1) - 30, ch_Jiki1_1_Bakuhatuen1_1_0_y(ch_Jiki1) - 30), New System.Drawing.Size(60, 60)), New System.Drawing.Rectangle(New System.Drawing.Point(240, 0), New System.Drawing.Size(80, 80)), System.Drawing.GraphicsUnit.Pixel)
										End If 
										
										If ch_Jiki1 >= 130 And ch_Jiki1 <= ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
											g.DrawImage(picZbak5bb.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(ch_Jiki1) - 40, ch_Jiki1_1_Bakuhatuen1_1_0_y(ch_Jiki1) - 40), New System.Drawing.Size(80, 80)), New System.Drawing.Rectangle(New System.Drawing.Point(400, 0), New System.Drawing.Size(80, 80)), System.Drawing.GraphicsUnit.Pixel)
										End If 
									End If 
								End If 
							End If 
						Next 
					End If 
					
					' The life is taken on the call that moves the counter to 21. The counter
					' rises one step at a time, so it passes 21 once per sequence. With m_Jiki_Suu
					' = 1 the count drops to 0, and the sequence ends at once with
					' ch_Jiki1_1_Active = 2 instead of running on to 81.
					If ch_Jiki1_1_BonBon_Cnt = 21 Then
						m_Jiki_Suu -= 1
						If m_Jiki_Suu <= 0 Then
							ch_Jiki1_1_BonBon_Cnt = 0
							ch_Jiki1_1_BonBon = 0
							ch_Jiki1_1_Active = 2
						End If 
					End If 
					
					' Otherwise the sequence ends when the counter reaches 81. Counter and flag
					' both return to 0, so this block stays idle until ch_Jiki1_1_BonBon is set
					' positive again.
					If ch_Jiki1_1_BonBon_Cnt >= 81 Then
						ch_Jiki1_1_BonBon_Cnt = 0
						ch_Jiki1_1_BonBon = 0
					End If 
				End If 
			End If 
		End If 
		
		' Releases the Graphics created at the start; the method has no early exit, so every path
		' reaches this line.
		g.Dispose()
	End Sub
End Class
