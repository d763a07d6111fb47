' Runs per-enemy bullet volleys and moves the bullets. SetTeki1_1_V1_10_Val0_0_0 takes one enemy
' index and advances that enemy's counter. At fixed counter values it calls
' PutTeki1_1_V1_10_Val0_0_0 with a batch of slot numbers, and the batch size depends on m_Back_No.
' MoveTeki1_1_V1_10_Val0_0_0 walks every enemy's slots, moves the active ones along their heading,
' and for some m_Back_No values re-aims them at the player once. It also retires slots that leave
' the area to a parked position and sets the player's BonBon flag on contact.
' InitTeki1_1_V_En_Val1_1_0 puts a second set of per-enemy slot arrays into that same parked,
' inactive state.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'Back_No
	
	
	'ch_Jiki1_1_Px
	'ch_Jiki1_1_Py
	'ch_Jiki1_1_BonBon
	'ch_Jiki1_1_Active
	
	
	'ch_Jiki1_1_Bakuhatuen1_1_0 配列
	
	
	'ch_Jiki1_1_Shot1_1_3 配列
	
	
	'ch_Teki1_1_BonBon
	'ch_Teki1_1_Active
	
	
	'ch_Teki1_1_V1_10_Val0_0_0_1_1用大きさ
	
	'ch_Teki1_1_V1_10_Val0_0_0_x
	'ch_Teki1_1_V1_10_Val0_0_0_y
	'ch_Teki1_1_V1_10_Val0_0_0_dx
	'ch_Teki1_1_V1_10_Val0_0_0_dy
	'ch_Teki1_1_V1_10_Val0_0_0_dr
	'ch_Teki1_1_V1_10_Val0_0_0_drt
	'ch_Teki1_1_V1_10_Val0_0_0_active
	'ch_Teki1_1_V1_10_Val0_0_0_cnt
	
	
	'ch_Teki1_1_V1_10_Val0_0_0_2_1用大きさ
	
	
	'ch_Teki1_1_V_En_Val1_1_0_x
	'ch_Teki1_1_V_En_Val1_1_0_y
	'ch_Teki1_1_V_En_Val1_1_0_dx
	'ch_Teki1_1_V_En_Val1_1_0_dy
	'ch_Teki1_1_V_En_Val1_1_0_dr
	'ch_Teki1_1_V_En_Val1_1_0_drt
	'ch_Teki1_1_V_En_Val1_1_0_acnt
	'ch_Teki1_1_V_En_Val1_1_0_bonbon
	'ch_Teki1_1_V_En_Val1_1_0_bonbon_cnt
	'ch_Teki1_1_V_En_Val1_1_0_active
	'ch_Teki1_1_V_En_Val1_1_0_cnt
	
	
	'ch_Teki1_1_V_En_Val1_1_0 配列
	
	
	
	Sub SetTeki1_1_V1_10_Val0_0_0(ByVal Kazu0 As Integer)
		
		
		' The counter advances only on frames when this enemy is active and its BonBon flag is 0.
		' An enemy outside that state keeps its place in the firing schedule rather than skipping
		' volleys.
		If (ch_Teki1_1_Active(Kazu0) = 1) And (ch_Teki1_1_BonBon(Kazu0) = 0) Then
			
			ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) + 1
			
		End If
		
		
		' Volleys fall on counter values 4, 14, 24, 34, 44 and 54, ten counts apart, and only the
		' number of slots per volley changes with m_Back_No. For m_Back_No 1 each volley passes
		' two consecutive slot numbers, so the six volleys cover slots 0 to 11.
		If (m_Back_No = 1) Then
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 4) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 0)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 1)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 14) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 2)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 3)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 24) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 4)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 5)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 34) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 6)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 7)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 44) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 8)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 9)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 54) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 10)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 11)
				
			End If
			
			
		End If
		
		
		' Same schedule with four slots per volley, each volley starting where the previous one
		' ended, so slots 0 to 23 are covered.
		If (m_Back_No = 2) Or (m_Back_No = 3) Then
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 4) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 0)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 1)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 2)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 3)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 14) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 4)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 5)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 6)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 7)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 24) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 8)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 9)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 10)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 11)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 34) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 12)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 13)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 14)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 15)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 44) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 16)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 17)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 18)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 19)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 54) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 20)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 21)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 22)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 23)
				
			End If
			
			
		End If
		
		
		' Six slots per volley, giving slots 0 to 35 across the six volleys.
		If (m_Back_No = 4) Or (m_Back_No = 5) Then
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 4) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 0)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 1)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 2)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 3)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 4)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 5)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 14) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 6)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 7)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 8)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 9)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 10)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 11)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 24) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 12)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 13)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 14)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 15)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 16)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 17)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 34) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 18)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 19)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 20)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 21)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 22)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 23)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 44) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 24)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 25)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 26)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 27)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 28)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 29)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 54) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 30)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 31)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 32)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 33)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 34)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 35)
				
			End If
			
		End If
		
		
		' Ten calls per volley here. For m_Back_No values outside 1 to 7 no volley fires at all,
		' though the counter above still advances.
		If (m_Back_No = 6) Or (m_Back_No = 7) Then
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 4) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 0)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 1)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 2)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 3)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 4)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 5)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 6)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 7)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 8)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 9)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 14) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 10)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 11)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 12)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 13)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 14)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 15)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 16)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 17)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 18)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 19)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 24) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 20)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 21)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 22)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 23)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 24)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 25)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 26)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 27)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 28)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 29)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 34) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 30)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 31)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 32)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 33)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 34)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 35)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 36)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 37)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 38)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, ch_Lock_Layer_Ob_0_0_5_MAX)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 44) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 40)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 41)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 42)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 43)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 44)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 45)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 46)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, ch_Jiki1_1_Shot1_1_3Wt1_1_MAX)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 48)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 49)
				
			End If
			
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 54) Then
				
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 50)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 51)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 52)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 53)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 54)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 55)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 56)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 57)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, 58)
				Call PutTeki1_1_V1_10_Val0_0_0(Kazu0, ch_Teki1_1_V1_10_Val0_0_0_MAX)
				
			End If
			
			
		End If
		
		' Enemies 54 and 55 wrap their counter back to 0 at this limit, so their volley schedule
		' repeats.
		If (Kazu0 = 54) Or (Kazu0 = 55) Then
			
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) >= ch_Jiki1_1_Bakuhatuen1_1_0_MAX) Then
				
				ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 0
				
			End If
			
			
		Else
			
			' For every other enemy, the counter is set to 2090 once it reaches 2080. Each later
			' increment gives 2091, which meets this test again and returns it to 2090. The
			' counter therefore stays parked above 54 and the volleys never fire again for that
			' enemy.
			If (ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) >= 2080) Then
				
				ch_Teki1_1_V1_10_Val0_0_0_cnt(Kazu0) = 0 + 2090
				
			End If
			
		End If
		
	End Sub
	
	
	''' <summary>
	''' Meant to run once per frame over every enemy i and slot j, with both loops including their
	''' _MAX bound.
	''' </summary>
	Sub MoveTeki1_1_V1_10_Val0_0_0()

		Dim i As Integer
		Dim j As Integer

		
		For i = 0 To ch_Teki1_1_MAX
			
			For j = 0 To ch_Teki1_1_V1_10_Val0_0_0_MAX
				
				If ch_Teki1_1_V1_10_Val0_0_0_active(i, j) = 1 Then
					
					
					'自機へ向かう
					If (m_Back_No = 3) Or (m_Back_No = 5) Or (m_Back_No = 7) Then
						
						' drt counts frames for m_Back_No 3, 5 and 7. While drt only rises, the
						' equality test below matches on a single frame, so each bullet is
						' re-aimed once and keeps that heading afterwards.
						ch_Teki1_1_V1_10_Val0_0_0_drt(i, j) = ch_Teki1_1_V1_10_Val0_0_0_drt(i, j) + 1
						
						If ch_Teki1_1_V1_10_Val0_0_0_drt(i, j) = 16 Then
							
							' Atan2 of bullet minus player gives the direction pointing away from
							' the player, and adding PI turns it toward the player. The +5 offsets
							' set the bullet's reference point, and +25 and +30 set the player's.
							' Example: bullet x=100, y=100 with Px=30, Py=75 gives Atan2(0, 50) =
							' 0, so dr = PI, cos is -1, and the bullet heads left toward the
							' player.
							ch_Teki1_1_V1_10_Val0_0_0_dr(i, j) = Math.PI + Math.Atan2((ch_Teki1_1_V1_10_Val0_0_0_y(i, j) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V1_10_Val0_0_0_x(i, j) + 5) - (ch_Jiki1_1_Px + 25))
							
						End If
						
					End If
					
					
					' dx and dy are separate per-axis speeds, scaled by the cos and sin of dr.
					' CInt rounds each step to whole units: dx=3 with dr=PI gives -3, but a
					' component smaller than 0.5 rounds to 0 and that axis does not move.
					ch_Teki1_1_V1_10_Val0_0_0_x(i, j) = ch_Teki1_1_V1_10_Val0_0_0_x(i, j) + CInt(ch_Teki1_1_V1_10_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_V1_10_Val0_0_0_dr(i, j)))
					
					
					ch_Teki1_1_V1_10_Val0_0_0_y(i, j) = ch_Teki1_1_V1_10_Val0_0_0_y(i, j) + CInt(ch_Teki1_1_V1_10_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_V1_10_Val0_0_0_dr(i, j)))
					
					' The bounds allow 130 units past the left edge, 30 past B270 on x, and 60
					' past either edge on y.
					If (ch_Teki1_1_V1_10_Val0_0_0_x(i, j) <= (-130)) Or ((ch_Teki1_1_V1_10_Val0_0_0_x(i, j) >= (B270 + 30))) Or (ch_Teki1_1_V1_10_Val0_0_0_y(i, j) <= (-60)) Or ((ch_Teki1_1_V1_10_Val0_0_0_y(i, j) >= (B480 + 60))) Then
						
						' This parked position is the same one InitTeki1_1_V_En_Val1_1_0 writes
						' for its slots, far to the right of the B270+30 limit.
						ch_Teki1_1_V1_10_Val0_0_0_x(i, j) = B270 + 2550
						ch_Teki1_1_V1_10_Val0_0_0_y(i, j) = CInt(((B480 - 10) / 2))
						
						ch_Teki1_1_V1_10_Val0_0_0_active(i, j) = 0
						
					End If
					
					
					'当たり判定
					If ch_Teki1_1_V1_10_Val0_0_0_x(i, j) > 0 Then
						
						If (ch_Jiki1_1_Active = 1) Or (ch_Jiki1_1_BonBon = 0) Then
							
							' Collision compares the bullet point x+5, y+5 with a box from Px+20
							' to Px+30 across and Py+30 to Py+70 down, with both ends of each
							' range inclusive.
							If ((ch_Teki1_1_V1_10_Val0_0_0_x(i, j) + 5 >= ch_Jiki1_1_Px + 20) And (ch_Teki1_1_V1_10_Val0_0_0_x(i, j) + 5 <= ch_Jiki1_1_Px + 30)) Then
								
								If (ch_Teki1_1_V1_10_Val0_0_0_y(i, j) + 5 >= ch_Jiki1_1_Py + 30) And (ch_Teki1_1_V1_10_Val0_0_0_y(i, j) + 5 <= ch_Jiki1_1_Py + 70) Then
									
									
									' Only the player's flag is set here. The bullet stays active
									' and keeps moving, so it can meet the box again on later
									' frames.
									ch_Jiki1_1_BonBon = 1
									
								End If
								
							End If
							
						End If
						
					End If
					
				End If
				
			Next j
			
		Next i
		
	End Sub
	
	
	''' <summary>
	''' Leaves every enemy's V_En slots inactive at the parked position, with zero speeds, heading,
	''' frame counters and BonBon state.
	''' </summary>
	Sub InitTeki1_1_V_En_Val1_1_0()
		
		
		Dim i As Integer
		Dim j As Integer

		
		For i = 0 To ch_Teki1_1_MAX
			
			For j = 0 To ch_Teki1_1_V_En_Val1_1_0_MAX
				
				' This is the same parking spot the move code uses for retired bullets, outside
				' the area that moving slots may occupy.
				ch_Teki1_1_V_En_Val1_1_0_x(i, j) = B270 + 2550
				ch_Teki1_1_V_En_Val1_1_0_y(i, j) = CInt(((B480 - 10) / 2))
				
				ch_Teki1_1_V_En_Val1_1_0_dx(i, j) = 0
				ch_Teki1_1_V_En_Val1_1_0_dy(i, j) = 0
				
				ch_Teki1_1_V_En_Val1_1_0_dr(i, j) = 0
				ch_Teki1_1_V_En_Val1_1_0_drt(i, j) = 0
				ch_Teki1_1_V_En_Val1_1_0_acnt(i, j) = 0
				
				ch_Teki1_1_V_En_Val1_1_0_bonbon(i, j) = 0
				ch_Teki1_1_V_En_Val1_1_0_bonbon_cnt(i, j) = 0
				
				ch_Teki1_1_V_En_Val1_1_0_active(i, j) = 0
				
			Next j
			
			' The per-enemy counter is cleared once per enemy after all its slots, not once per
			' slot.
			ch_Teki1_1_V_En_Val1_1_0_cnt(i) = 0
			
		Next i
		
	End Sub
	
End Class
