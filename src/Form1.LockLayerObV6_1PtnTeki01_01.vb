' Drives a scrolling shooter stage from form timer state: one routine spawns a 36-slot set of
' objects in batches of six, another moves those slots and tests them against a box around
' ch_Jiki1_1_Px/Py, and a third is a timeline that places enemies through PutTeki1_1p when
' m_GameTime hits fixed ticks. The three share the form's slot arrays, counters, m_Back_No and the
' bounds B270 and B480. MoveLock_Layer_Ob_V6_Val0_0_1 acts only on slots whose active flag is 1,
' so it does nothing for a slot until something sets that flag.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Counts its own calls and passes slot indexes to PutLock_Layer_Ob_V6_Val0_0_1 six at a time,
	''' so the spacing between batches is measured in calls to this routine.
	''' </summary>
	Public Sub SetLock_Layer_Ob_V6_Val0_0_1()
		' For any other m_Back_No the counter is left untouched, so it resumes from its old value
		' when the stage value becomes 7 again.
		If m_Back_No = 7 Then
			ch_Lock_Layer_Ob_V6_Val0_0_1_cnt = ch_Lock_Layer_Ob_V6_Val0_0_1_cnt + 1
			
			' Batches fire at counts 4, 14, 24, 34, 44 and 54, covering slots 0 to 5, 6 to 11 and
			' so on up to 30 to 35, which matches the 0 to 35 range that the move loop walks.
			If ch_Lock_Layer_Ob_V6_Val0_0_1_cnt = 4 Then
				PutLock_Layer_Ob_V6_Val0_0_1((0))
				PutLock_Layer_Ob_V6_Val0_0_1((1))
				PutLock_Layer_Ob_V6_Val0_0_1((2))
				PutLock_Layer_Ob_V6_Val0_0_1((3))
				PutLock_Layer_Ob_V6_Val0_0_1((4))
				PutLock_Layer_Ob_V6_Val0_0_1((5))
			End If
			
			If ch_Lock_Layer_Ob_V6_Val0_0_1_cnt = 14 Then
				PutLock_Layer_Ob_V6_Val0_0_1((6))
				PutLock_Layer_Ob_V6_Val0_0_1((7))
				PutLock_Layer_Ob_V6_Val0_0_1((8))
				PutLock_Layer_Ob_V6_Val0_0_1((9))
				PutLock_Layer_Ob_V6_Val0_0_1((10))
				PutLock_Layer_Ob_V6_Val0_0_1((11))
			End If
			
			If ch_Lock_Layer_Ob_V6_Val0_0_1_cnt = 24 Then
				PutLock_Layer_Ob_V6_Val0_0_1((12))
				PutLock_Layer_Ob_V6_Val0_0_1((13))
				PutLock_Layer_Ob_V6_Val0_0_1((14))
				PutLock_Layer_Ob_V6_Val0_0_1((15))
				PutLock_Layer_Ob_V6_Val0_0_1((16))
				PutLock_Layer_Ob_V6_Val0_0_1((17))
			End If
			
			If ch_Lock_Layer_Ob_V6_Val0_0_1_cnt = 34 Then
				PutLock_Layer_Ob_V6_Val0_0_1((18))
				PutLock_Layer_Ob_V6_Val0_0_1((19))
				PutLock_Layer_Ob_V6_Val0_0_1((20))
				PutLock_Layer_Ob_V6_Val0_0_1((21))
				PutLock_Layer_Ob_V6_Val0_0_1((22))
				PutLock_Layer_Ob_V6_Val0_0_1((23))
			End If
			
			If ch_Lock_Layer_Ob_V6_Val0_0_1_cnt = 44 Then
				PutLock_Layer_Ob_V6_Val0_0_1((24))
				PutLock_Layer_Ob_V6_Val0_0_1((25))
				PutLock_Layer_Ob_V6_Val0_0_1((26))
				PutLock_Layer_Ob_V6_Val0_0_1((27))
				PutLock_Layer_Ob_V6_Val0_0_1((28))
				PutLock_Layer_Ob_V6_Val0_0_1((29))
			End If
			
			If ch_Lock_Layer_Ob_V6_Val0_0_1_cnt = 54 Then
				PutLock_Layer_Ob_V6_Val0_0_1((30))
				PutLock_Layer_Ob_V6_Val0_0_1((31))
				PutLock_Layer_Ob_V6_Val0_0_1((32))
				PutLock_Layer_Ob_V6_Val0_0_1((33))
				PutLock_Layer_Ob_V6_Val0_0_1((34))
				PutLock_Layer_Ob_V6_Val0_0_1((35))
			End If
			
			' Resetting at 108 makes the pattern repeat every 108 calls, with counts 55 to 107
			' spawning nothing. Counts 0 to 3 of the next cycle also pass before slots 0 to 5 are
			' placed again.
			If ch_Lock_Layer_Ob_V6_Val0_0_1_cnt >= 108 Then
				ch_Lock_Layer_Ob_V6_Val0_0_1_cnt = 0
			End If
		End If
	End Sub
	
	''' <summary>
	''' Per-tick update for the 36 slots. Each active slot gets a timer step, an occasional re-aim,
	''' a move, an off-screen check and a contact test, in that order.
	''' </summary>
	Public Sub MoveLock_Layer_Ob_V6_Val0_0_1()
		Dim i As Integer
		For i = 0 To 35
			If ch_Lock_Layer_Ob_V6_Val0_0_1_active(i) = 1 Then
				ch_Lock_Layer_Ob_V6_Val0_0_1_drt(i) = ch_Lock_Layer_Ob_V6_Val0_0_1_drt(i) + 1
				' At timer tick 24 the heading is set toward the point (B270/2, B480+100),
				' measured from the slot position offset by 5. Atan2 gives the angle from that
				' point to the object, and adding PI reverses it. Example: an object straight
				' above the point gives atan2(negative, 0) = -PI/2, plus PI = PI/2, so cos is 0
				' and sin is 1, and the object moves along +y only.
				If ch_Lock_Layer_Ob_V6_Val0_0_1_drt(i) = 24 Then
					ch_Lock_Layer_Ob_V6_Val0_0_1_dr(i) = Math.PI + Math.Atan2(ch_Lock_Layer_Ob_V6_Val0_0_1_y(i) + 5 - (B480 + 100), ch_Lock_Layer_Ob_V6_Val0_0_1_x(i) + 5 - B270 / 2)
				End If
				
				' The timer wraps to 0 on reaching this maximum, so the re-aim at 24 repeats once
				' per wrap, but only if the maximum is at least 24.
				If ch_Lock_Layer_Ob_V6_Val0_0_1_drt(i) >= ch_Teki1_1_55_Bakuhatuen1_1_0_MAX Then
					ch_Lock_Layer_Ob_V6_Val0_0_1_drt(i) = 0
				End If
				
				' Horizontal and vertical speeds are separate, so unequal dx and dy stretch the
				' path away from the exact aimed angle.
				ch_Lock_Layer_Ob_V6_Val0_0_1_x(i) = ch_Lock_Layer_Ob_V6_Val0_0_1_x(i) + ch_Lock_Layer_Ob_V6_Val0_0_1_dx(i) * Math.Cos(ch_Lock_Layer_Ob_V6_Val0_0_1_dr(i))
				ch_Lock_Layer_Ob_V6_Val0_0_1_y(i) = ch_Lock_Layer_Ob_V6_Val0_0_1_y(i) + ch_Lock_Layer_Ob_V6_Val0_0_1_dy(i) * Math.Sin(ch_Lock_Layer_Ob_V6_Val0_0_1_dr(i))
				
				' A slot is retired only after it passes the play area by the margin
				' ch_Jiki1_1_Bakuhatuen1_1_0_MAX on any side.
				If ch_Lock_Layer_Ob_V6_Val0_0_1_x(i) <= -ch_Jiki1_1_Bakuhatuen1_1_0_MAX Or ch_Lock_Layer_Ob_V6_Val0_0_1_x(i) >= B270 + ch_Jiki1_1_Bakuhatuen1_1_0_MAX Or ch_Lock_Layer_Ob_V6_Val0_0_1_y(i) <= -ch_Jiki1_1_Bakuhatuen1_1_0_MAX Or ch_Lock_Layer_Ob_V6_Val0_0_1_y(i) >= B480 + ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
					' Retired slots are parked far to the right with active cleared, so later
					' passes skip them until they are placed again.
					ch_Lock_Layer_Ob_V6_Val0_0_1_x(i) = B270 + 2550
					ch_Lock_Layer_Ob_V6_Val0_0_1_y(i) = (B480 - 10) / 2
					ch_Lock_Layer_Ob_V6_Val0_0_1_active(i) = 0
				End If
				
                'Jiki
                If ch_Lock_Layer_Ob_V6_Val0_0_1_x(i) > 0 Then
                    ' The contact test also runs while ch_Jiki1_1_BonBon is 0, even when
                    ' ch_Jiki1_1_Active is not 1. A hit only sets BonBon to 1, and nothing here
                    ' clears it.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The hit box is 10 units wide (Px+20 to Px+30) and 40 tall (Py+30 to
                        ' Py+70), tested against the slot point offset by 5.
                        If ch_Lock_Layer_Ob_V6_Val0_0_1_x(i) + 5 >= ch_Jiki1_1_Px + 20 And ch_Lock_Layer_Ob_V6_Val0_0_1_x(i) + 5 <= ch_Jiki1_1_Px + 30 Then
                            If ch_Lock_Layer_Ob_V6_Val0_0_1_y(i) + 5 >= ch_Jiki1_1_Py + 30 And ch_Lock_Layer_Ob_V6_Val0_0_1_y(i) + 5 <= ch_Jiki1_1_Py + 70 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            End If
		Next 
	End Sub
	
	
	''' <summary>
	''' Spawn timeline keyed on exact m_GameTime values. Each call fires only on the tick that
	''' matches exactly, so a skipped tick value skips that spawn. Arguments are slot index, x, y
	''' and two trailing codes.
	''' </summary>
	Public Sub Put_Ptn_Teki_No_01_01()
		'BACK1////////////////////////////////////////////////////////////////////////
		
		If m_GameTime = 340 Then
			' Spawns start above the top edge at y -350 and are centred on (B270-30)/2. Later
			' pairs sit symmetrically at ±80, ±100 and ±130 from that centre.
			PutTeki1_1p((2), ((B270 - 30) / 2), -350, 0, 4)
		End If
		
		If m_GameTime = 370 Then
			PutTeki1_1p((0), ((B270 - 30) / 2) - 80, -350, 0, 4)
			PutTeki1_1p((1), ((B270 - 30) / 2) + 80, -350, 0, 4)
		End If
		If m_GameTime = 430 Then
			PutTeki1_1p((3), ((B270 - 30) / 2) - 100, -350, 0, 4)
			PutTeki1_1p((4), ((B270 - 30) / 2) + 100, -350, 0, 4)
		End If
		If m_GameTime = 590 Then
			PutTeki1_1p((5), ((B270 - 30) / 2) - 130, -350, 0, 4)
			PutTeki1_1p((6), ((B270 - 30) / 2) + 130, -350, 0, 4)
		End If
		
		
		' For m_Back_No of 4 or more, this block and the one at 182 both run, so those stages get
		' both the upper (y 60) and lower (y 460) side waves.
		If m_Back_No = 1 Or m_Back_No >= 4 Then
			'BACK1
			If m_GameTime = 790 Then
				PutTeki1_1p((7), -90, 60, 0, 0)
			End If
			If m_GameTime = 820 Then
				PutTeki1_1p((8), -90, 60, 0, 0)
			End If
			If m_GameTime = 850 Then
				PutTeki1_1p((9), -90, 60, 0, 0)
			End If
			If m_GameTime = 880 Then
				PutTeki1_1p((10), -90, 60, 0, 0)
			End If
			'BACK1
			If m_GameTime = 990 Then
				PutTeki1_1p((11), B270 + 60, 60, 0, 0)
			End If
			If m_GameTime = 1020 Then
				PutTeki1_1p((12), B270 + 60, 60, 0, 0)
			End If
			If m_GameTime = 1050 Then
				PutTeki1_1p((13), B270 + 60, 60, 0, 0)
			End If
			If m_GameTime = 1080 Then
				PutTeki1_1p((14), B270 + 60, 60, 0, 0)
			End If
		End If
		
		
		' Tick 1050 also places slots 13, 22, 127 and 147 when their conditions hold, so several
		' spawns can land on the same tick.
		If m_GameTime = 1050 Then
			PutTeki1_1p((15), ((B270 - 30) / 2), -550, 5, 5)
		End If
		If m_GameTime = 1250 Then
			PutTeki1_1p((16), ((B270 - 30) / 2) - 160, -550, 5, 5)
		End If
		If m_GameTime = 1450 Then
			PutTeki1_1p((17), ((B270 - 30) / 2) + 160, -550, 5, 5)
		End If
		
		If m_GameTime = 1550 Then
			PutTeki1_1p((28), ((B270 - 30) / 2), -550, 5, 5)
		End If
		If m_GameTime = 1750 Then
			PutTeki1_1p((29), ((B270 - 30) / 2) - 160, -550, 5, 5)
		End If
		If m_GameTime = 1950 Then
			PutTeki1_1p((30), ((B270 - 30) / 2) + 160, -550, 5, 5)
		End If
		
		'////////////////////////////////////////////////////////////////////////
		
		If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No >= 4 Then
			If m_GameTime = 790 Then
				PutTeki1_1p((24), B270 + 60, 460, 0, 0)
			End If
			If m_GameTime = 820 Then
				PutTeki1_1p((25), B270 + 60, 460, 0, 0)
			End If
			If m_GameTime = 850 Then
				PutTeki1_1p((26), B270 + 60, 460, 0, 0)
			End If
			If m_GameTime = 880 Then
				PutTeki1_1p((27), B270 + 60, 460, 0, 0)
			End If
			
			If m_GameTime = 990 Then
				PutTeki1_1p((20), -90, 460, 0, 0)
			End If
			If m_GameTime = 1020 Then
				PutTeki1_1p((21), -90, 460, 0, 0)
			End If
			If m_GameTime = 1050 Then
				PutTeki1_1p((22), -90, 460, 0, 0)
			End If
			If m_GameTime = 1080 Then
				PutTeki1_1p((23), -90, 460, 0, 0)
			End If
		End If
		
		
		
		
		'////////////////////////////////////////////////////////////////////////
		If m_GameTime = 1000 Then
			' Pairs 216 units apart (±108 from centre) arrive every 50 ticks, in runs from 1000 to
			' 1200 and 2000 to 2200.
			PutTeki1_1p((126), ((B270 - 30) / 2) - 108, -330, 0, 3)
			PutTeki1_1p((146), ((B270 - 30) / 2) + 108, -330, 0, 3)
		End If
		If m_GameTime = 1050 Then
			PutTeki1_1p((127), ((B270 - 30) / 2) - 108, -330, 0, 3)
			PutTeki1_1p((147), ((B270 - 30) / 2) + 108, -330, 0, 3)
		End If
		If m_GameTime = 1100 Then
			PutTeki1_1p((ch_Teki1_1_55_Bakuhatuen1_1_0_MAX), ((B270 - 30) / 2) - 108, -330, 0, 3)
			PutTeki1_1p((148), ((B270 - 30) / 2) + 108, -330, 0, 3)
		End If
		If m_GameTime = 1150 Then
			PutTeki1_1p((129), ((B270 - 30) / 2) - 108, -330, 0, 3)
			PutTeki1_1p((149), ((B270 - 30) / 2) + 108, -330, 0, 3)
		End If
		If m_GameTime = 1200 Then
			PutTeki1_1p((130), ((B270 - 30) / 2) - 108, -330, 0, 3)
			PutTeki1_1p((150), ((B270 - 30) / 2) + 108, -330, 0, 3)
		End If
		
		If m_GameTime = 2000 Then
			PutTeki1_1p((136), ((B270 - 30) / 2) - 108, -330, 0, 3)
			PutTeki1_1p((156), ((B270 - 30) / 2) + 108, -330, 0, 3)
		End If
		If m_GameTime = 2050 Then
			PutTeki1_1p((137), ((B270 - 30) / 2) - 108, -330, 0, 3)
			PutTeki1_1p((157), ((B270 - 30) / 2) + 108, -330, 0, 3)
		End If
		If m_GameTime = 2100 Then
			PutTeki1_1p((138), ((B270 - 30) / 2) - 108, -330, 0, 3)
			PutTeki1_1p((158), ((B270 - 30) / 2) + 108, -330, 0, 3)
		End If
		If m_GameTime = 2150 Then
			PutTeki1_1p((139), ((B270 - 30) / 2) - 108, -330, 0, 3)
			PutTeki1_1p((159), ((B270 - 30) / 2) + 108, -330, 0, 3)
		End If
		If m_GameTime = 2200 Then
			PutTeki1_1p((140), ((B270 - 30) / 2) - 108, -330, 0, 3)
			PutTeki1_1p((ch_Jiki1_1_Bakuhatuen1_1_0_MAX), ((B270 - 30) / 2) + 108, -330, 0, 3)
		End If
		
		'////////////////////////////////////////////////////////////////////////
		'////////////////////////////////////////////////////////////////////////
		
		If m_GameTime = 1400 Then
			PutTeki1_1p((34), B270 - 60, -120, 0, 0)
		End If
		If m_GameTime = 1430 Then
			PutTeki1_1p((35), B270 - 60, -120, 0, 0)
		End If
		If m_GameTime = 1460 Then
			PutTeki1_1p((36), B270 - 60, -120, 0, 0)
		End If
		
		'////////////////////////////////////////////////////////////////////////
		If m_GameTime = 1550 Then
			PutTeki1_1p((31), 30, -120, 0, 0)
		End If
		If m_GameTime = 1580 Then
			PutTeki1_1p((32), 30, -120, 0, 0)
		End If
		If m_GameTime = 1610 Then
			PutTeki1_1p((33), 30, -120, 0, 0)
		End If
		
		'////////////////////////////////////////////////////////////////////////
		'////////////////////////////////////////////////////////////////////////
		
		If m_GameTime = 1850 Then
			PutTeki1_1p((18), ((B270 - 30) / 2) - 160, -550, 5, 5)
		End If
		
		If m_GameTime = 1860 Then
			PutTeki1_1p((19), ((B270 - 30) / 2) + 160, -550, 5, 5)
		End If
		
		If m_GameTime = 1950 Then
			PutTeki1_1p((52), ((B270 - 30) / 2), -550, 5, 5)
		End If
		
		'BACK2////////////////////////////////////////////////////////////////////////
		
		If m_GameTime = 2310 Then
			' These spawns start below the bottom edge at y B480+120, on the left (x 30) and then
			' the right (B270-60).
			PutTeki1_1p((37), 30, B480 + 120, 0, 0)
		End If
		If m_GameTime = 2340 Then
			PutTeki1_1p((38), 30, B480 + 120, 0, 0)
		End If
		If m_GameTime = 2370 Then
			PutTeki1_1p((ch_Lock_Layer_Ob_0_0_5_MAX), 30, B480 + 120, 0, 0)
		End If
		If m_GameTime = 2440 Then
			PutTeki1_1p((40), B270 - 60, B480 + 120, 0, 0)
		End If
		If m_GameTime = 2470 Then
			PutTeki1_1p((41), B270 - 60, B480 + 120, 0, 0)
		End If
		If m_GameTime = 2500 Then
			PutTeki1_1p((42), B270 - 60, B480 + 120, 0, 0)
		End If
		
		'BACK3////////////////////////////////////////////////////////////////////////
		
		'-----
		If m_GameTime = 2600 Then
			PutTeki1_1p((43), ((B270 - 30) / 2), -320, 0, 4)
		End If
		
		If m_GameTime = 2630 Then
			PutTeki1_1p((44), ((B270 - 30) / 2) - 180, -320, 0, 4)
		End If
		
		If m_GameTime = 2660 Then
			PutTeki1_1p((45), ((B270 - 30) / 2) + 180, -320, 0, 4)
		End If
		
		If m_GameTime = 2850 Then
			PutTeki1_1p((54), ((B270 - 30) / 2), -510, 4, 4)
		End If
		
		' Slot 55 is placed below the screen at 2899, InitData1_1 is called at 3029, and slot 55
		' is placed again above the screen at 3030. The init call therefore runs one tick before
		' the second placement.
		If m_Back_No = 1 Or m_Back_No = 2 Then
			If m_GameTime = 2899 Then
				PutTeki1_1p((55), ((B270 - 30) / 2), B480 + 510, 4, 4)
			End If
			
			If m_GameTime = 3029 Then
				Call InitData1_1()
			End If
			
			If m_GameTime = 3030 Then
				PutTeki1_1p((55), ((B270 - 30) / 2), -510, 4, 4)
			End If
		End If
		
		' Stages 3 to 5 use a larger vertical offset (550) and trailing code 5 instead of 4 for
		' the second placement.
		If m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
			If m_GameTime = 2899 Then
				PutTeki1_1p((55), ((B270 - 30) / 2), B480 + 550, 4, 4)
			End If
			
			If m_GameTime = 3029 Then
				Call InitData1_1()
			End If
			
			If m_GameTime = 3030 Then
				PutTeki1_1p((55), ((B270 - 30) / 2), -550, 4, 5)
			End If
		End If
		
		' Stage 6 repeats the same sequence but places the second spawn at -540.
		If m_Back_No = 6 Then
			If m_GameTime = 2899 Then
				PutTeki1_1p((55), ((B270 - 30) / 2), B480 + 550, 4, 4)
			End If
			If m_GameTime = 3029 Then
				Call InitData1_1()
			End If
			If m_GameTime = 3030 Then
				PutTeki1_1p((55), ((B270 - 30) / 2), -540, 4, 5)
			End If
		End If
		
		' Stage 7 uses -550 with trailing code 6, which is the only stage that passes 6 here.
		If m_Back_No = 7 Then
			If m_GameTime = 2899 Then
				PutTeki1_1p((55), ((B270 - 30) / 2), B480 + 550, 4, 4)
			End If
			If m_GameTime = 3029 Then
				Call InitData1_1()
			End If
			If m_GameTime = 3030 Then
				PutTeki1_1p((55), ((B270 - 30) / 2), -550, 4, 6)
			End If
		End If
		
		
	End Sub
	
End Class
