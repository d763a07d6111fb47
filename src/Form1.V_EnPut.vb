' Sets up one shot from an enemy the first time that slot is used, while its active flag is still
' 0. It places the shot at the enemy's position plus 10, picks a speed that depends on m_Back_No,
' and aims it at the player plus a fixed angle offset taken from the shot's index. Last, it clears
' the per-shot counters and sets the flag to 1, so later calls on the same slot do nothing. Kazu0
' picks the enemy and Kazu1 picks the shot slot of that enemy.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Kazu0 indexes the enemy arrays ch_Teki1_1_Px/Py, and the pair (Kazu0, Kazu1) indexes every
	''' per-shot array below.
	''' </summary>
	Public Sub PutTeki1_1_V_En_Val1_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' Only an inactive slot is set up, so a shot already in flight keeps its state.
		If ch_Teki1_1_V_En_Val1_1_0_active(Kazu0, Kazu1) = 0 Then
			'爆発直後
			ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10.0)
			ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10.0)
			' The speed gets smaller as m_Back_No goes from 1 to 7 (16, 12, 11, 10), and dx and dy
			' always get the same value.
			If m_Back_No = 1 Then '背景１の時
				If (Kazu1 >= 0) And (Kazu1 <= ch_Teki1_1_V_En_Val1_1_0_MAX) Then '配列の範囲のみに対しての処理
					ch_Teki1_1_V_En_Val1_1_0_dx(Kazu0, Kazu1) = 16
					ch_Teki1_1_V_En_Val1_1_0_dy(Kazu0, Kazu1) = 16
				End If
			End If
			If m_Back_No = 3 Then '背景3の時
				If (Kazu1 >= 0) And (Kazu1 <= ch_Teki1_1_V_En_Val1_1_0_MAX) Then '配列の範囲のみに対しての処理
					ch_Teki1_1_V_En_Val1_1_0_dx(Kazu0, Kazu1) = 12
					ch_Teki1_1_V_En_Val1_1_0_dy(Kazu0, Kazu1) = 12
				End If
			End If
			If m_Back_No = 5 Then '背景5の時
				If (Kazu1 >= 0) And (Kazu1 <= ch_Teki1_1_V_En_Val1_1_0_MAX) Then '配列の範囲のみに対しての処理
					ch_Teki1_1_V_En_Val1_1_0_dx(Kazu0, Kazu1) = 11
					ch_Teki1_1_V_En_Val1_1_0_dy(Kazu0, Kazu1) = 11
				End If
			End If
			If m_Back_No = 7 Then '背景7の時
				If (Kazu1 >= 0) And (Kazu1 <= ch_Teki1_1_V_En_Val1_1_0_MAX) Then '配列の範囲のみに対しての処理
					ch_Teki1_1_V_En_Val1_1_0_dx(Kazu0, Kazu1) = 10
					ch_Teki1_1_V_En_Val1_1_0_dy(Kazu0, Kazu1) = 10
				End If
			End If
			
			' The direction is in radians. Atan2 of the shot's point minus the player's point
			' gives the angle from the player to the shot, and adding pi turns it to point from
			' the shot toward the player. Then 40*k degrees fans the nine shots 0 to 8 around a
			' full circle in 40-degree steps.
			If m_Back_No = 1 Then
				
				If (Kazu1 >= 0) And (Kazu1 <= 8) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 40 * Kazu1 * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				' This group runs the circle the other way. Kazu1 = 10 gives 40*(17-10) = 280
				' degrees, or about 4.887 rad, added to the aim.
				If (Kazu1 >= 9) And (Kazu1 <= 17) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 40 * (17 - Kazu1) * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				' Here 18 - Kazu1 is zero or negative, so this ring turns clockwise: 0, -40, up to
				' -320 degrees.
				If (Kazu1 >= 18) And (Kazu1 <= 26) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 40 * (18 - Kazu1) * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				If (Kazu1 >= 27) And (Kazu1 <= 35) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 40 * (35 - Kazu1) * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
			End If
			' This is the same pattern as background 1, with one more nine-shot ring for indices
			' 36 to 44, so five rings in total.
			If m_Back_No = 3 Then
				
				If (Kazu1 >= 0) And (Kazu1 <= 8) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 40 * Kazu1 * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				If (Kazu1 >= 9) And (Kazu1 <= 17) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 40 * (17 - Kazu1) * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				If (Kazu1 >= 18) And (Kazu1 <= 26) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 40 * (18 - Kazu1) * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				If (Kazu1 >= 27) And (Kazu1 <= 35) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 40 * (35 - Kazu1) * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				If (Kazu1 >= 36) And (Kazu1 <= 44) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 40 * (44 - Kazu1) * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
			End If
			' With 20-degree steps, each ring needs 18 shots to close the circle (360/20). The
			' group sizes are 18, 18, 18, and the rest up to the MAX value.
			If m_Back_No = 5 Then
				
				If (Kazu1 >= 0) And (Kazu1 <= 17) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 20 * Kazu1 * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				If (Kazu1 >= 18) And (Kazu1 <= 35) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 20 * (35 - Kazu1) * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				If (Kazu1 >= 36) And (Kazu1 <= 53) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 20 * (53 - Kazu1) * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				' For the last group, the offset is measured from ch_Teki1_1_V_En_Val1_1_0_MAX, so
				' index MAX gets an offset of 0. Any index not in a group keeps its earlier dr.
				If (Kazu1 >= 54) And (Kazu1 <= ch_Teki1_1_V_En_Val1_1_0_MAX) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 20 * (ch_Teki1_1_V_En_Val1_1_0_MAX - Kazu1) * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				
			End If
			If m_Back_No = 7 Then
				
				If (Kazu1 >= 0) And (Kazu1 <= 17) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 20 * Kazu1 * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				If (Kazu1 >= 18) And (Kazu1 <= 35) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 20 * (35 - Kazu1) * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				If (Kazu1 >= 36) And (Kazu1 <= 53) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 20 * (53 - Kazu1) * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				If (Kazu1 >= 54) And (Kazu1 <= ch_Teki1_1_V_En_Val1_1_0_MAX) Then
					ch_Teki1_1_V_En_Val1_1_0_dr(Kazu0, Kazu1) = 20 * (ch_Teki1_1_V_En_Val1_1_0_MAX - Kazu1) * 3.141592653589793 / 180 + 3.141592653589793 + Math.Atan2(((ch_Teki1_1_V_En_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30)), ((ch_Teki1_1_V_En_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25)))
				End If
				
			End If
			' These counters start each new shot from zero. Other code reads them while the shot
			' is active.
			ch_Teki1_1_V_En_Val1_1_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_V_En_Val1_1_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_V_En_Val1_1_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_V_En_Val1_1_0_bonbon_cnt(Kazu0, Kazu1) = 0
			' Setting the flag last marks the slot as set up. The guard at the top then skips it
			' until the flag goes back to 0.
			ch_Teki1_1_V_En_Val1_1_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
End Class
