' Moves two kinds of objects held in parallel per-slot arrays shared across the Form1 partial
' class, each slot marked active by 1 and inactive by 0. The 0_0_5 group is spawned on a fixed
' m_GameTime schedule while m_Back_No is 7. All of its slots are stepped along a looping path that
' drifts downward until they pass B480. The V6_Val0_0_0 group is released in fans of six by a call
' counter and flies straight toward a point below the bottom centre. It re-aims once during flight
' and sets ch_Jiki1_1_BonBon when it overlaps the Jiki1_1 hit box, while V6_Val0_0_1 repeats the
' Init and Put logic from a mirrored spawn point. Option Strict Off lets the Double results of the
' Math calls be stored in these arrays without explicit conversion.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Steps one 0_0_5 slot per call. Mr1_1 is a heading in degrees and Mrt1_1 a tick counter:
	''' while the slot is active the heading turns 9 degrees per tick for ticks 1 to 40, and tick 41
	''' only resets the counter, so each 41-tick cycle turns a full 360 degrees.
	''' </summary>
	Sub MoveLock_Layer_Ob_0_0_5(ByVal bob0 As Object)

		If ch_Lock_Layer0_0_5_Ob_Active(bob0) = 1 Then
			ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) = ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) + 1
			' The four 10-tick bands currently apply the same -9 step, so editing one band changes
			' the turn rate for only a quarter of the loop.
			If ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) >= 1 And ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) <= 10 Then
				ch_Lock_Layer0_0_5_Ob_Mr1_1(bob0) = ch_Lock_Layer0_0_5_Ob_Mr1_1(bob0) - 9
			End If
			If ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) >= 11 And ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) <= 20 Then
				ch_Lock_Layer0_0_5_Ob_Mr1_1(bob0) = ch_Lock_Layer0_0_5_Ob_Mr1_1(bob0) - 9
			End If
			If ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) >= 21 And ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) <= 30 Then
				ch_Lock_Layer0_0_5_Ob_Mr1_1(bob0) = ch_Lock_Layer0_0_5_Ob_Mr1_1(bob0) - 9
			End If
			If ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) >= 31 And ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) <= 40 Then
				ch_Lock_Layer0_0_5_Ob_Mr1_1(bob0) = ch_Lock_Layer0_0_5_Ob_Mr1_1(bob0) - 9
			End If
			If ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) >= 41 And ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) <= 112 Then
			End If
			' Reaching 41 resets the counter to 0 without turning; the next call's increment makes
			' it 1 again, restarting the first band.
			If ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) >= 41 Then
				ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) = 0
			End If
			' Speed is forced to 10 on both axes every tick, overwriting any earlier value of Dx
			' and Dy.
			ch_Lock_Layer0_0_5_Ob_Dx(bob0) = 10
			ch_Lock_Layer0_0_5_Ob_Dy(bob0) = 10
			' The 90-degree offset makes cos(90 + Mr) equal -sin(Mr), so at Mr = 0 x moves 0 and
			' at Mr = -90 x moves +10.
			ch_Lock_Layer0_0_5_Ob_Px(bob0) = ch_Lock_Layer0_0_5_Ob_Px(bob0) + ch_Lock_Layer0_0_5_Ob_Dx(bob0) * Math.Cos(90 * Math.PI / 180 + ch_Lock_Layer0_0_5_Ob_Mr1_1(bob0) * Math.PI / 180)
			' The extra +Dy term adds a constant downward drift of 10 to the circular motion, so
			' the y step ranges from 0 to 20 and never goes negative: Mr = 0 gives 10 * 1 + 10 =
			' 20 and Mr = 180 gives -10 + 10 = 0, tracing loops that only move down the screen.
			ch_Lock_Layer0_0_5_Ob_Py(bob0) = ch_Lock_Layer0_0_5_Ob_Py(bob0) + (ch_Lock_Layer0_0_5_Ob_Dy(bob0) * Math.Sin(90 * Math.PI / 180 + ch_Lock_Layer0_0_5_Ob_Mr1_1(bob0) * Math.PI / 180) + ch_Lock_Layer0_0_5_Ob_Dy(bob0))
		End If
		' This test sits outside the active block, so it also runs for inactive slots; a slot at
		' or below B480 is parked at x -2550, y 0 and deactivated, while Mr1_1 and Mrt1_1 are not
		' reset here.
		If ch_Lock_Layer0_0_5_Ob_Py(bob0) >= B480 Then
			ch_Lock_Layer0_0_5_Ob_Px(bob0) = -2550
			ch_Lock_Layer0_0_5_Ob_Py(bob0) = 0
			ch_Lock_Layer0_0_5_Ob_Active(bob0) = 0
		End If

	End Sub

	''' <summary>
	''' Called once per frame: spawns 0_0_5 slots on schedule while m_Back_No is 7, then advances
	''' every slot whether or not a spawn happened.
	''' </summary>
	Sub PtnMoveLock_Layer_Ob_0_0_5()

		If m_Back_No = 7 Then
			' Spawns match m_GameTime exactly, 25 ticks apart from 5100: slot k appears at 5100 +
			' 25k, so slot 38 appears at 6050 and the last slot at 6075. A time value that is
			' skipped never spawns its slot, and every spawn passes the same arguments apart from
			' the slot index.
			If m_GameTime = 51 * 100 Then
				PutLock_Layer_Ob_0_0_5(0, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 25 Then
				PutLock_Layer_Ob_0_0_5(1, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 50 Then
				PutLock_Layer_Ob_0_0_5(2, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 75 Then
				PutLock_Layer_Ob_0_0_5(3, 0, -380, 0, 4)
			End If

			If m_GameTime = 51 * 100 + 100 Then
				PutLock_Layer_Ob_0_0_5(4, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 125 Then
				PutLock_Layer_Ob_0_0_5(5, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 150 Then
				PutLock_Layer_Ob_0_0_5(6, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 175 Then
				PutLock_Layer_Ob_0_0_5(7, 0, -380, 0, 4)
			End If

			If m_GameTime = 51 * 100 + 200 Then
				PutLock_Layer_Ob_0_0_5(8, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 225 Then
				PutLock_Layer_Ob_0_0_5(9, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 250 Then
				PutLock_Layer_Ob_0_0_5(10, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 275 Then
				PutLock_Layer_Ob_0_0_5(11, 0, -380, 0, 4)
			End If

			If m_GameTime = 51 * 100 + 300 Then
				PutLock_Layer_Ob_0_0_5(12, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 325 Then
				PutLock_Layer_Ob_0_0_5(13, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 350 Then
				PutLock_Layer_Ob_0_0_5(14, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 375 Then
				PutLock_Layer_Ob_0_0_5(15, 0, -380, 0, 4)
			End If


			If m_GameTime = 51 * 100 + 400 Then
				PutLock_Layer_Ob_0_0_5(16, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 425 Then
				PutLock_Layer_Ob_0_0_5(17, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 450 Then
				PutLock_Layer_Ob_0_0_5(18, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 475 Then
				PutLock_Layer_Ob_0_0_5(19, 0, -380, 0, 4)
			End If

			If m_GameTime = 51 * 100 + 500 Then
				PutLock_Layer_Ob_0_0_5(20, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 525 Then
				PutLock_Layer_Ob_0_0_5(21, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 550 Then
				PutLock_Layer_Ob_0_0_5(22, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 575 Then
				PutLock_Layer_Ob_0_0_5(23, 0, -380, 0, 4)
			End If

			If m_GameTime = 51 * 100 + 600 Then
				PutLock_Layer_Ob_0_0_5(24, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 625 Then
				PutLock_Layer_Ob_0_0_5(25, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 650 Then
				PutLock_Layer_Ob_0_0_5(26, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 675 Then
				PutLock_Layer_Ob_0_0_5(27, 0, -380, 0, 4)
			End If


			If m_GameTime = 51 * 100 + 700 Then
				PutLock_Layer_Ob_0_0_5(28, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 725 Then
				PutLock_Layer_Ob_0_0_5(29, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 750 Then
				PutLock_Layer_Ob_0_0_5(30, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 775 Then
				PutLock_Layer_Ob_0_0_5(31, 0, -380, 0, 4)
			End If

			If m_GameTime = 51 * 100 + 800 Then
				PutLock_Layer_Ob_0_0_5(32, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 825 Then
				PutLock_Layer_Ob_0_0_5(33, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 850 Then
				PutLock_Layer_Ob_0_0_5(34, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 875 Then
				PutLock_Layer_Ob_0_0_5(35, 0, -380, 0, 4)
			End If


			If m_GameTime = 51 * 100 + 900 Then
				PutLock_Layer_Ob_0_0_5(36, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 925 Then
				PutLock_Layer_Ob_0_0_5(37, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 950 Then
				PutLock_Layer_Ob_0_0_5(38, 0, -380, 0, 4)
			End If
			If m_GameTime = 51 * 100 + 975 Then
				' The last spawn and the last move call both address the slot through
				' ch_Lock_Layer_Ob_0_0_5_MAX, so the schedule and the move list must change
				' together if the slot count changes.
				PutLock_Layer_Ob_0_0_5(ch_Lock_Layer_Ob_0_0_5_MAX, 0, -380, 0, 4)
			End If
		End If

		' MoveLock_Layer_Ob_0_0_5 skips movement for inactive slots but still applies its
		' bottom-edge check to them.
		MoveLock_Layer_Ob_0_0_5(0)
		MoveLock_Layer_Ob_0_0_5(1)
		MoveLock_Layer_Ob_0_0_5(2)
		MoveLock_Layer_Ob_0_0_5(3)
		MoveLock_Layer_Ob_0_0_5(4)
		MoveLock_Layer_Ob_0_0_5(5)
		MoveLock_Layer_Ob_0_0_5(6)
		MoveLock_Layer_Ob_0_0_5(7)
		MoveLock_Layer_Ob_0_0_5(8)
		MoveLock_Layer_Ob_0_0_5(9)

		MoveLock_Layer_Ob_0_0_5(10)
		MoveLock_Layer_Ob_0_0_5(11)
		MoveLock_Layer_Ob_0_0_5(12)
		MoveLock_Layer_Ob_0_0_5(13)
		MoveLock_Layer_Ob_0_0_5(14)
		MoveLock_Layer_Ob_0_0_5(15)
		MoveLock_Layer_Ob_0_0_5(16)
		MoveLock_Layer_Ob_0_0_5(17)
		MoveLock_Layer_Ob_0_0_5(18)
		MoveLock_Layer_Ob_0_0_5(19)

		MoveLock_Layer_Ob_0_0_5(20)
		MoveLock_Layer_Ob_0_0_5(21)
		MoveLock_Layer_Ob_0_0_5(22)
		MoveLock_Layer_Ob_0_0_5(23)
		MoveLock_Layer_Ob_0_0_5(24)
		MoveLock_Layer_Ob_0_0_5(25)
		MoveLock_Layer_Ob_0_0_5(26)
		MoveLock_Layer_Ob_0_0_5(27)
		MoveLock_Layer_Ob_0_0_5(28)
		MoveLock_Layer_Ob_0_0_5(29)

		MoveLock_Layer_Ob_0_0_5(30)
		MoveLock_Layer_Ob_0_0_5(31)
		MoveLock_Layer_Ob_0_0_5(32)
		MoveLock_Layer_Ob_0_0_5(33)
		MoveLock_Layer_Ob_0_0_5(34)
		MoveLock_Layer_Ob_0_0_5(35)
		MoveLock_Layer_Ob_0_0_5(36)
		MoveLock_Layer_Ob_0_0_5(37)
		MoveLock_Layer_Ob_0_0_5(38)
		MoveLock_Layer_Ob_0_0_5(ch_Lock_Layer_Ob_0_0_5_MAX)

	End Sub

	''' <summary>
	''' Clears all 36 V6_Val0_0_0 slots, 0 to 35. Each is parked far right of B270 at mid height
	''' with zero speed and heading and marked inactive, and the shared wave counter restarts at 0.
	''' </summary>
	Sub InitLock_Layer_Ob_V6_Val0_0_0()
		Dim i As Integer
		For i = 0 To 35
			ch_Lock_Layer_Ob_V6_Val0_0_0_x(i) = B270 + 2550
			ch_Lock_Layer_Ob_V6_Val0_0_0_y(i) = (B480 - 10) / 2
			ch_Lock_Layer_Ob_V6_Val0_0_0_dx(i) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_0_dy(i) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_0_dr(i) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_0_drt(i) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_0_acnt(i) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_0_bonbon(i) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_0_bonbon_cnt(i) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_0_active(i) = 0
		Next i
		ch_Lock_Layer_Ob_V6_Val0_0_0_cnt = 0
	End Sub

	''' <summary>
	''' Arms one V6_Val0_0_0 slot only if it is inactive, so a slot still in flight from an earlier
	''' wave is left untouched. When m_Back_No is not 7, the slot keeps its current position,
	''' normally the parked one.
	''' </summary>
	Sub PutLock_Layer_Ob_V6_Val0_0_0(ByVal Kazu1 As Integer)

		If ch_Lock_Layer_Ob_V6_Val0_0_0_active(Kazu1) = 0 Then
			If m_Back_No = 7 Then
				' The spawn point is 180 left of (B270 - 10) / 2, on the top edge.
				ch_Lock_Layer_Ob_V6_Val0_0_0_x(Kazu1) = (B270 - 10) / 2 - 180
				ch_Lock_Layer_Ob_V6_Val0_0_0_y(Kazu1) = 0
			End If
			' Every slot gets speed 12 on both axes; an index outside 0 to 35 gets neither a speed
			' nor a heading here.
			If Kazu1 >= 0 And Kazu1 <= 35 Then
				ch_Lock_Layer_Ob_V6_Val0_0_0_dx(Kazu1) = 12
				ch_Lock_Layer_Ob_V6_Val0_0_0_dy(Kazu1) = 12
			End If
			' Slots form six groups of six. The member index j, which is Kazu1 minus the group
			' base, fans the heading from -25 to +25 degrees in 10-degree steps around the aim
			' line. Atan2 takes the vector from (B270 / 2, B480 + 100) to the slot's point (x + 5,
			' y + 5), and adding pi reverses it so the base heading points from the slot toward
			' that point. Example: j = 0 gives aim - 25 degrees and j = 3 gives aim + 5 degrees.
			If Kazu1 >= 0 And Kazu1 <= 5 Then
				ch_Lock_Layer_Ob_V6_Val0_0_0_dr(Kazu1) = 10 * (Kazu1 - 0) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2(ch_Lock_Layer_Ob_V6_Val0_0_0_y(Kazu1) + 5 - (B480 + 100), ch_Lock_Layer_Ob_V6_Val0_0_0_x(Kazu1) + 5 - B270 / 2)
			End If
			If Kazu1 >= 6 And Kazu1 <= 11 Then
				ch_Lock_Layer_Ob_V6_Val0_0_0_dr(Kazu1) = 10 * (Kazu1 - 6) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2(ch_Lock_Layer_Ob_V6_Val0_0_0_y(Kazu1) + 5 - (B480 + 100), ch_Lock_Layer_Ob_V6_Val0_0_0_x(Kazu1) + 5 - B270 / 2)
			End If
			If Kazu1 >= 12 And Kazu1 <= 17 Then
				ch_Lock_Layer_Ob_V6_Val0_0_0_dr(Kazu1) = 10 * (Kazu1 - 12) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2(ch_Lock_Layer_Ob_V6_Val0_0_0_y(Kazu1) + 5 - (B480 + 100), ch_Lock_Layer_Ob_V6_Val0_0_0_x(Kazu1) + 5 - B270 / 2)
			End If
			If Kazu1 >= 18 And Kazu1 <= 23 Then
				ch_Lock_Layer_Ob_V6_Val0_0_0_dr(Kazu1) = 10 * (Kazu1 - 18) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2(ch_Lock_Layer_Ob_V6_Val0_0_0_y(Kazu1) + 5 - (B480 + 100), ch_Lock_Layer_Ob_V6_Val0_0_0_x(Kazu1) + 5 - B270 / 2)
			End If
			If Kazu1 >= 24 And Kazu1 <= 29 Then
				ch_Lock_Layer_Ob_V6_Val0_0_0_dr(Kazu1) = 10 * (Kazu1 - 24) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2(ch_Lock_Layer_Ob_V6_Val0_0_0_y(Kazu1) + 5 - (B480 + 100), ch_Lock_Layer_Ob_V6_Val0_0_0_x(Kazu1) + 5 - B270 / 2)
			End If
			If Kazu1 >= 30 And Kazu1 <= 35 Then
				ch_Lock_Layer_Ob_V6_Val0_0_0_dr(Kazu1) = 10 * (Kazu1 - 30) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2(ch_Lock_Layer_Ob_V6_Val0_0_0_y(Kazu1) + 5 - (B480 + 100), ch_Lock_Layer_Ob_V6_Val0_0_0_x(Kazu1) + 5 - B270 / 2)
			End If

			' The re-aim timer and the other per-slot counters restart so the new flight begins at
			' tick 0. Setting active last makes the slot eligible for movement in
			' MoveLock_Layer_Ob_V6_Val0_0_0.
			ch_Lock_Layer_Ob_V6_Val0_0_0_drt(Kazu1) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_0_acnt(Kazu1) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_0_bonbon(Kazu1) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_0_bonbon_cnt(Kazu1) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_0_active(Kazu1) = 1
		End If

	End Sub

	''' <summary>
	''' Wave timer for V6_Val0_0_0. Only while m_Back_No is 7, it counts up each call and arms the
	''' next group of six slots at counts 4, 14, 24, 34, 44 and 54, giving six fans ten ticks apart.
	''' </summary>
	Sub SetLock_Layer_Ob_V6_Val0_0_0()

		If m_Back_No = 7 Then

			ch_Lock_Layer_Ob_V6_Val0_0_0_cnt = ch_Lock_Layer_Ob_V6_Val0_0_0_cnt + 1
			If ch_Lock_Layer_Ob_V6_Val0_0_0_cnt = 4 Then
				PutLock_Layer_Ob_V6_Val0_0_0(0)
				PutLock_Layer_Ob_V6_Val0_0_0(1)
				PutLock_Layer_Ob_V6_Val0_0_0(2)
				PutLock_Layer_Ob_V6_Val0_0_0(3)
				PutLock_Layer_Ob_V6_Val0_0_0(4)
				PutLock_Layer_Ob_V6_Val0_0_0(5)
			End If

			If ch_Lock_Layer_Ob_V6_Val0_0_0_cnt = 4 + 10 Then
				PutLock_Layer_Ob_V6_Val0_0_0(0 + 6)
				PutLock_Layer_Ob_V6_Val0_0_0(1 + 6)
				PutLock_Layer_Ob_V6_Val0_0_0(2 + 6)
				PutLock_Layer_Ob_V6_Val0_0_0(3 + 6)
				PutLock_Layer_Ob_V6_Val0_0_0(4 + 6)
				PutLock_Layer_Ob_V6_Val0_0_0(5 + 6)
			End If

			If ch_Lock_Layer_Ob_V6_Val0_0_0_cnt = 4 + 20 Then
				PutLock_Layer_Ob_V6_Val0_0_0(0 + 12)
				PutLock_Layer_Ob_V6_Val0_0_0(1 + 12)
				PutLock_Layer_Ob_V6_Val0_0_0(2 + 12)
				PutLock_Layer_Ob_V6_Val0_0_0(3 + 12)
				PutLock_Layer_Ob_V6_Val0_0_0(4 + 12)
				PutLock_Layer_Ob_V6_Val0_0_0(5 + 12)
			End If

			If ch_Lock_Layer_Ob_V6_Val0_0_0_cnt = 4 + 30 Then
				PutLock_Layer_Ob_V6_Val0_0_0(0 + 18)
				PutLock_Layer_Ob_V6_Val0_0_0(1 + 18)
				PutLock_Layer_Ob_V6_Val0_0_0(2 + 18)
				PutLock_Layer_Ob_V6_Val0_0_0(3 + 18)
				PutLock_Layer_Ob_V6_Val0_0_0(4 + 18)
				PutLock_Layer_Ob_V6_Val0_0_0(5 + 18)
			End If

			If ch_Lock_Layer_Ob_V6_Val0_0_0_cnt = 4 + 40 Then
				PutLock_Layer_Ob_V6_Val0_0_0(0 + 24)
				PutLock_Layer_Ob_V6_Val0_0_0(1 + 24)
				PutLock_Layer_Ob_V6_Val0_0_0(2 + 24)
				PutLock_Layer_Ob_V6_Val0_0_0(3 + 24)
				PutLock_Layer_Ob_V6_Val0_0_0(4 + 24)
				PutLock_Layer_Ob_V6_Val0_0_0(5 + 24)
			End If

			If ch_Lock_Layer_Ob_V6_Val0_0_0_cnt = 4 + 50 Then
				PutLock_Layer_Ob_V6_Val0_0_0(0 + 30)
				PutLock_Layer_Ob_V6_Val0_0_0(1 + 30)
				PutLock_Layer_Ob_V6_Val0_0_0(2 + 30)
				PutLock_Layer_Ob_V6_Val0_0_0(3 + 30)
				PutLock_Layer_Ob_V6_Val0_0_0(4 + 30)
				PutLock_Layer_Ob_V6_Val0_0_0(5 + 30)
			End If

			' The counter runs from 1 to 108 and then returns to 0, so the six-fan pattern repeats
			' every 108 calls; slots still active when their group comes round again are skipped
			' by PutLock_Layer_Ob_V6_Val0_0_0.
			If ch_Lock_Layer_Ob_V6_Val0_0_0_cnt >= 108 Then
				ch_Lock_Layer_Ob_V6_Val0_0_0_cnt = 0
			End If

		End If

	End Sub

	''' <summary>
	''' Advances all 36 V6_Val0_0_0 slots each call: active ones move along their heading, those
	''' leaving the bounds are retired, and each is tested against the Jiki1_1 hit box.
	''' </summary>
	Sub MoveLock_Layer_Ob_V6_Val0_0_0()
		Dim i As Integer
		For i = 0 To 35
			If ch_Lock_Layer_Ob_V6_Val0_0_0_active(i) = 1 Then
				ch_Lock_Layer_Ob_V6_Val0_0_0_drt(i) = ch_Lock_Layer_Ob_V6_Val0_0_0_drt(i) + 1

				' At tick 24 of the flight the heading is re-aimed straight at the point below the
				' bottom centre and loses its fan offset, so the six slots of a fan bend back
				' toward one point.
				If ch_Lock_Layer_Ob_V6_Val0_0_0_drt(i) = 4 * 6 Then
					ch_Lock_Layer_Ob_V6_Val0_0_0_dr(i) = Math.PI + Math.Atan2(ch_Lock_Layer_Ob_V6_Val0_0_0_y(i) + 5 - (B480 + 100), ch_Lock_Layer_Ob_V6_Val0_0_0_x(i) + 5 - B270 / 2)
				End If
				' drt wraps at ch_Teki1_1_55_Bakuhatuen1_1_0_MAX. The re-aim above happens only if
				' that limit is above 24, and then again each time drt climbs back to 24.
				If ch_Lock_Layer_Ob_V6_Val0_0_0_drt(i) >= ch_Teki1_1_55_Bakuhatuen1_1_0_MAX Then
					ch_Lock_Layer_Ob_V6_Val0_0_0_drt(i) = 0
				End If
				' CInt rounds each step to a whole number every tick, so the direction is
				' quantised: a 45-degree heading gives 12 * 0.7071 = 8.49, moving 8 on each axis.
				ch_Lock_Layer_Ob_V6_Val0_0_0_x(i) = ch_Lock_Layer_Ob_V6_Val0_0_0_x(i) + CInt(ch_Lock_Layer_Ob_V6_Val0_0_0_dx(i) * Math.Cos(ch_Lock_Layer_Ob_V6_Val0_0_0_dr(i)))
				ch_Lock_Layer_Ob_V6_Val0_0_0_y(i) = ch_Lock_Layer_Ob_V6_Val0_0_0_y(i) + CInt(ch_Lock_Layer_Ob_V6_Val0_0_0_dy(i) * Math.Sin(ch_Lock_Layer_Ob_V6_Val0_0_0_dr(i)))
				' The bounds are -160 on the left and top, and B270 or B480 plus
				' ch_Jiki1_1_Bakuhatuen1_1_0_MAX on the right and bottom; leaving them parks the
				' slot at its Init position and deactivates it.
				If ch_Lock_Layer_Ob_V6_Val0_0_0_x(i) <= -160 Or ch_Lock_Layer_Ob_V6_Val0_0_0_x(i) >= B270 + ch_Jiki1_1_Bakuhatuen1_1_0_MAX Or ch_Lock_Layer_Ob_V6_Val0_0_0_y(i) <= -160 Or ch_Lock_Layer_Ob_V6_Val0_0_0_y(i) >= B480 + ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
					ch_Lock_Layer_Ob_V6_Val0_0_0_x(i) = B270 + 2550
					ch_Lock_Layer_Ob_V6_Val0_0_0_y(i) = (B480 - 10) / 2
					ch_Lock_Layer_Ob_V6_Val0_0_0_active(i) = 0
				End If

				' Collision is tested only for x above 0, and only while Jiki1_1 is active or its
				' BonBon flag is still 0. A slot parked on this same tick is still tested at its
				' parked position.
				If ch_Lock_Layer_Ob_V6_Val0_0_0_x(i) > 0 Then
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
						' The slot's point (x + 5, y + 5) must lie inside the inclusive box from
						' Px + 20 to Px + 30 and from Py + 30 to Py + 70 of Jiki1_1.
						If ch_Lock_Layer_Ob_V6_Val0_0_0_x(i) + 5 >= ch_Jiki1_1_Px + 20 And ch_Lock_Layer_Ob_V6_Val0_0_0_x(i) + 5 <= ch_Jiki1_1_Px + 30 Then
							If ch_Lock_Layer_Ob_V6_Val0_0_0_y(i) + 5 >= ch_Jiki1_1_Py + 30 And ch_Lock_Layer_Ob_V6_Val0_0_0_y(i) + 5 <= ch_Jiki1_1_Py + 70 Then
								' A hit only sets ch_Jiki1_1_BonBon to 1; the slot stays active
								' and keeps flying, so it can hit again on later ticks while still
								' inside the box.
								ch_Jiki1_1_BonBon = 1
							End If
						End If
					End If
				End If
			End If

		Next i
	End Sub


	''' <summary>
	''' Performs the same reset as InitLock_Layer_Ob_V6_Val0_0_0, but on the 0_0_1 arrays, including
	''' their own wave counter.
	''' </summary>
	Sub InitLock_Layer_Ob_V6_Val0_0_1()
		Dim i As Integer
		For i = 0 To 35
			ch_Lock_Layer_Ob_V6_Val0_0_1_x(i) = B270 + 2550
			ch_Lock_Layer_Ob_V6_Val0_0_1_y(i) = (B480 - 10) / 2
			ch_Lock_Layer_Ob_V6_Val0_0_1_dx(i) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_1_dy(i) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_1_dr(i) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_1_drt(i) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_1_acnt(i) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_1_bonbon(i) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_1_bonbon_cnt(i) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_1_active(i) = 0
		Next i
		ch_Lock_Layer_Ob_V6_Val0_0_1_cnt = 0
	End Sub

	''' <summary>
	''' Matches PutLock_Layer_Ob_V6_Val0_0_0 except for the spawn point, so both groups aim at the
	''' same point below the bottom centre from mirrored sides.
	''' </summary>
	Sub PutLock_Layer_Ob_V6_Val0_0_1(ByVal Kazu1 As Integer)

		If ch_Lock_Layer_Ob_V6_Val0_0_1_active(Kazu1) = 0 Then
			If m_Back_No = 7 Then
				' The spawn point is 180 right of (B270 - 10) / 2, mirroring the 0_0_0 group's
				' start on the left.
				ch_Lock_Layer_Ob_V6_Val0_0_1_x(Kazu1) = (B270 - 10) / 2 + 180
				ch_Lock_Layer_Ob_V6_Val0_0_1_y(Kazu1) = 0
			End If
			If Kazu1 >= 0 And Kazu1 <= 35 Then
				ch_Lock_Layer_Ob_V6_Val0_0_1_dx(Kazu1) = 12
				ch_Lock_Layer_Ob_V6_Val0_0_1_dy(Kazu1) = 12
			End If
			' The heading groups and fan offsets follow the same six-by-six layout as the 0_0_0
			' group.
			If Kazu1 >= 0 And Kazu1 <= 5 Then
				ch_Lock_Layer_Ob_V6_Val0_0_1_dr(Kazu1) = 10 * (Kazu1 - 0) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2(ch_Lock_Layer_Ob_V6_Val0_0_1_y(Kazu1) + 5 - (B480 + 100), ch_Lock_Layer_Ob_V6_Val0_0_1_x(Kazu1) + 5 - B270 / 2)
			End If
			If Kazu1 >= 6 And Kazu1 <= 11 Then
				ch_Lock_Layer_Ob_V6_Val0_0_1_dr(Kazu1) = 10 * (Kazu1 - 6) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2(ch_Lock_Layer_Ob_V6_Val0_0_1_y(Kazu1) + 5 - (B480 + 100), ch_Lock_Layer_Ob_V6_Val0_0_1_x(Kazu1) + 5 - B270 / 2)
			End If
			If Kazu1 >= 12 And Kazu1 <= 17 Then
				ch_Lock_Layer_Ob_V6_Val0_0_1_dr(Kazu1) = 10 * (Kazu1 - 12) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2(ch_Lock_Layer_Ob_V6_Val0_0_1_y(Kazu1) + 5 - (B480 + 100), ch_Lock_Layer_Ob_V6_Val0_0_1_x(Kazu1) + 5 - B270 / 2)
			End If
			If Kazu1 >= 18 And Kazu1 <= 23 Then
				ch_Lock_Layer_Ob_V6_Val0_0_1_dr(Kazu1) = 10 * (Kazu1 - 18) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2(ch_Lock_Layer_Ob_V6_Val0_0_1_y(Kazu1) + 5 - (B480 + 100), ch_Lock_Layer_Ob_V6_Val0_0_1_x(Kazu1) + 5 - B270 / 2)
			End If
			If Kazu1 >= 24 And Kazu1 <= 29 Then
				ch_Lock_Layer_Ob_V6_Val0_0_1_dr(Kazu1) = 10 * (Kazu1 - 24) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2(ch_Lock_Layer_Ob_V6_Val0_0_1_y(Kazu1) + 5 - (B480 + 100), ch_Lock_Layer_Ob_V6_Val0_0_1_x(Kazu1) + 5 - B270 / 2)
			End If
			If Kazu1 >= 30 And Kazu1 <= 35 Then
				ch_Lock_Layer_Ob_V6_Val0_0_1_dr(Kazu1) = 10 * (Kazu1 - 30) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2(ch_Lock_Layer_Ob_V6_Val0_0_1_y(Kazu1) + 5 - (B480 + 100), ch_Lock_Layer_Ob_V6_Val0_0_1_x(Kazu1) + 5 - B270 / 2)
			End If

			ch_Lock_Layer_Ob_V6_Val0_0_1_drt(Kazu1) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_1_acnt(Kazu1) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_1_bonbon(Kazu1) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_1_bonbon_cnt(Kazu1) = 0
			ch_Lock_Layer_Ob_V6_Val0_0_1_active(Kazu1) = 1
		End If

	End Sub
End Class
