' Keeps two kinds of per-enemy objects in arrays indexed first by enemy and then by slot:
' explosion particles and aimed shots. Each kind has an Init routine that parks every slot far
' off-screen as inactive. The particle routine both spawns and moves particles on every call,
' while the Put routine only launches one shot slot, aimed at the player with a fan offset chosen
' by m_Back_No. Active flags of 0 and 1 gate all spawning, so a slot is reused only after its flag
' is back at 0. The arrays, the screen bounds B270 and B480 and the player and enemy positions are
' shared fields of the form.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    'Jiki'

    'Teki'


    'Const'
#Region "初期化1_1_Teki__1_1系"


#Region "初期化1_1_Bakuhatuen1_1_0"
''' <summary>
''' Parks every particle slot of every enemy at -2550, -3550, far outside the -100 margin that
''' MoveTeki1_1_Bakuhatuen1_1_0 treats as off-screen, with zero velocity and the active flag at 0 so
''' the next spawn check can claim it.
''' </summary>
Public Sub InitTeki1_1_Bakuhatuen1_1_0()
' Both loops run to their MAX value inclusive, so each array dimension must hold at least MAX + 1
' entries.
For anum As Integer = 0 To ch_Teki1_1_MAX
For bnum As Integer = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX
ch_Teki1_1_Bakuhatuen1_1_0_x(anum, bnum) = -2550
ch_Teki1_1_Bakuhatuen1_1_0_y(anum, bnum) = -3550
ch_Teki1_1_Bakuhatuen1_1_0_dx(anum, bnum) = 0
ch_Teki1_1_Bakuhatuen1_1_0_dy(anum, bnum) = 0
ch_Teki1_1_Bakuhatuen1_1_0_active(anum, bnum) = 0
Next bnum
ch_Teki1_1_Bakuhatuen1_1_0_cnt(anum) = 0
Next anum
End Sub
#End Region


#Region "移動1_1_Bakuhatuen1_1_0"
Public Sub MoveTeki1_1_Bakuhatuen1_1_0()
Dim AAA As System.Random
' A new Random is built on each call and shared by all draws in this pass.
AAA = New System.Random

For Kazu0 As Integer = 0 To ch_Teki1_1_MAX
For Kazu1 As Integer = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX
' Particles are spawned only while the enemy's BonBon_Cnt is between 1 and 18 inclusive; outside
' that window existing particles keep moving, but freed slots stay empty.
If ch_Teki1_1_BonBon_Cnt(Kazu0) >= 1 And ch_Teki1_1_BonBon_Cnt(Kazu0) <= 18 Then
' And (not AndAlso) reads both flags every time; a slot is refilled only when it is free and the
' enemy itself is active, so during the window any slot that flies off-screen is relaunched on the
' next pass.
If ch_Teki1_1_Bakuhatuen1_1_0_active(Kazu0, Kazu1) = 0 And _
ch_Teki1_1_Active(Kazu0) = 1 Then
' The spawn point is offset 15 right and down from the enemy's Px, Py.
ch_Teki1_1_Bakuhatuen1_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
ch_Teki1_1_Bakuhatuen1_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
' Random.Next(n) returns 0 to n-1, so the difference of two draws is symmetric around 0 and the
' -16 shifts the whole range negative; with a MAX of 10, for example, the difference is -9 to 9
' and dx ranges from -25 to -7.
ch_Teki1_1_Bakuhatuen1_1_0_dx(Kazu0, Kazu1) = AAA.Next(ch_Teki1_1_Bakuhatuen1_1_0_MAX) - AAA.Next(ch_Teki1_1_Bakuhatuen1_1_0_MAX) - 16
ch_Teki1_1_Bakuhatuen1_1_0_dy(Kazu0, Kazu1) = AAA.Next(ch_Teki1_1_Bakuhatuen1_1_0_MAX) - AAA.Next(ch_Teki1_1_Bakuhatuen1_1_0_MAX) - 16
' Marking the slot active here lets the block below move it in the same pass it was spawned.
ch_Teki1_1_Bakuhatuen1_1_0_active(Kazu0, Kazu1) = 1
End If
End If

' Position is advanced first and checked afterwards, so a particle is freed on the pass that
' carries it beyond the margin.
If ch_Teki1_1_Bakuhatuen1_1_0_active(Kazu0, Kazu1) = 1 Then
ch_Teki1_1_Bakuhatuen1_1_0_x(Kazu0, Kazu1) += ch_Teki1_1_Bakuhatuen1_1_0_dx(Kazu0, Kazu1)
ch_Teki1_1_Bakuhatuen1_1_0_y(Kazu0, Kazu1) += ch_Teki1_1_Bakuhatuen1_1_0_dy(Kazu0, Kazu1)
If ch_Teki1_1_Bakuhatuen1_1_0_dx(Kazu0, Kazu1) = 0 Then
ch_Teki1_1_Bakuhatuen1_1_0_dx(Kazu0, Kazu1) = 0
End If
' A zero vertical speed is replaced with -20; the position was already updated this pass, so the
' new speed takes effect from the next pass.
If ch_Teki1_1_Bakuhatuen1_1_0_dy(Kazu0, Kazu1) = 0 Then
ch_Teki1_1_Bakuhatuen1_1_0_dy(Kazu0, Kazu1) = -20
End If
' The visible area is taken as 0 to B270 by 0 to B480 with a 100-unit margin on every side; a
' particle at x = B270 + 100 is freed, while one at B270 + 99 keeps flying.
If ch_Teki1_1_Bakuhatuen1_1_0_x(Kazu0, Kazu1) <= -100 Or _
ch_Teki1_1_Bakuhatuen1_1_0_x(Kazu0, Kazu1) >= B270 + 100 Or _
ch_Teki1_1_Bakuhatuen1_1_0_y(Kazu0, Kazu1) <= -100 Or _
ch_Teki1_1_Bakuhatuen1_1_0_y(Kazu0, Kazu1) >= B480 + 100 Then
' Freed particles return to the same parking spot used by the Init routine and drop to inactive,
' which makes the slot eligible for respawn on the next pass.
ch_Teki1_1_Bakuhatuen1_1_0_x(Kazu0, Kazu1) = -2550
ch_Teki1_1_Bakuhatuen1_1_0_y(Kazu0, Kazu1) = -3550
ch_Teki1_1_Bakuhatuen1_1_0_active(Kazu0, Kazu1) = 0
End If
End If
Next Kazu1
Next Kazu0
End Sub
#End Region


#Region "初期化1_1_V1_10_Val0_0_0"
''' <summary>
''' Parks every shot slot at B270 + 2550, far beyond the right edge, and halfway down at (B480 - 10)
''' / 2, with all motion, timers and flags at 0 so that PutTeki1_1_V1_10_Val0_0_0 will accept every
''' slot.
''' </summary>
Public Sub InitTeki1_1_V1_10_Val0_0_0()
For anum As Integer = 0 To ch_Teki1_1_MAX
For bnum As Integer = 0 To ch_Teki1_1_V1_10_Val0_0_0_MAX
ch_Teki1_1_V1_10_Val0_0_0_x(anum, bnum) = B270 + 2550
ch_Teki1_1_V1_10_Val0_0_0_y(anum, bnum) = (B480 - 10) / 2
ch_Teki1_1_V1_10_Val0_0_0_dx(anum, bnum) = 0
ch_Teki1_1_V1_10_Val0_0_0_dy(anum, bnum) = 0
ch_Teki1_1_V1_10_Val0_0_0_dr(anum, bnum) = 0
ch_Teki1_1_V1_10_Val0_0_0_drt(anum, bnum) = 0
ch_Teki1_1_V1_10_Val0_0_0_acnt(anum, bnum) = 0
ch_Teki1_1_V1_10_Val0_0_0_bonbon(anum, bnum) = 0
ch_Teki1_1_V1_10_Val0_0_0_bonbon_cnt(anum, bnum) = 0
ch_Teki1_1_V1_10_Val0_0_0_active(anum, bnum) = 0
Next bnum
ch_Teki1_1_V1_10_Val0_0_0_cnt(anum) = 0
Next anum
End Sub
#End Region


#Region "配置1_1_V1_10_Val0_0_0"
''' <summary>
''' Launches a single shot slot Kazu1 for enemy Kazu0; it does nothing if that slot is already
''' active, so repeated calls for the same slot have no effect until its flag is reset to 0.
''' </summary>
Public Sub PutTeki1_1_V1_10_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
If ch_Teki1_1_V1_10_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
' Shots start 10 right and down from the enemy position, rounded to whole units by CInt.
ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10)
ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10)
' Every in-range slot gets the same dx and dy of 14, so among the values set here, slots differ
' only in dr.
If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_V1_10_Val0_0_0_MAX Then ch_Teki1_1_V1_10_Val0_0_0_dx(Kazu0, Kazu1) = 14
If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_V1_10_Val0_0_0_MAX Then ch_Teki1_1_V1_10_Val0_0_0_dy(Kazu0, Kazu1) = 14
' Each m_Back_No band splits the slots into groups, each forming one fan. The base angle is Atan2
' of the vector from the player point (Px + 25, Py + 30) to the shot point (x + 5, y + 5), plus PI
' to turn it back toward the player. Each slot then adds 10 degrees times its distance from its
' group's last index, plus a centring term. Here groups have 2 slots: slot 0 gets 10*(0-1)+5 = -5
' degrees and slot 1 gets +5, a pair straddling the aim line.
If m_Back_No = 1 Then
If Kazu1 >= 0 And Kazu1 <= 1 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 1) * Math.PI / 180 + 5 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 2 And Kazu1 <= 3 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 3) * Math.PI / 180 + 5 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 4 And Kazu1 <= 5 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 5) * Math.PI / 180 + 5 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 6 And Kazu1 <= 7 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 7) * Math.PI / 180 + 5 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 8 And Kazu1 <= 9 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 9) * Math.PI / 180 + 5 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 10 And Kazu1 <= 11 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 11) * Math.PI / 180 + 5 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
End If
' Groups of 4 with a 15 degree centring term: slots 0 to 3 get -15, -5, 5 and 15 degrees, and each
' following group of four repeats the same spread.
If m_Back_No = 2 Or m_Back_No = 3 Then
If Kazu1 >= 0 And Kazu1 <= 3 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 3) * Math.PI / 180 + 15 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 4 And Kazu1 <= 7 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 7) * Math.PI / 180 + 15 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 8 And Kazu1 <= 11 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 11) * Math.PI / 180 + 15 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 12 And Kazu1 <= 15 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 15) * Math.PI / 180 + 15 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 16 And Kazu1 <= 19 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 19) * Math.PI / 180 + 15 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 20 And Kazu1 <= 23 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 23) * Math.PI / 180 + 15 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
End If
' Groups of 6 with a 25 degree centring term give -25 to 25 degrees in steps of 10; for slot 8,
' 10*(8-11)+25 = -5 degrees.
If m_Back_No = 4 Or m_Back_No = 5 Then
If Kazu1 >= 0 And Kazu1 <= 5 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 5) * Math.PI / 180 + 25 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 6 And Kazu1 <= 11 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 11) * Math.PI / 180 + 25 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 12 And Kazu1 <= 17 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 17) * Math.PI / 180 + 25 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 18 And Kazu1 <= 23 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 23) * Math.PI / 180 + 25 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 24 And Kazu1 <= 29 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 29) * Math.PI / 180 + 25 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 30 And Kazu1 <= 35 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 35) * Math.PI / 180 + 25 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
End If
' Groups of 10 with a 45 degree centring term give -45 to 45 degrees in steps of 10.
If m_Back_No = 6 Or m_Back_No = 7 Then
If Kazu1 >= 0 And Kazu1 <= 9 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 9) * Math.PI / 180 + 45 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 10 And Kazu1 <= 19 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 19) * Math.PI / 180 + 45 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 20 And Kazu1 <= 29 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 29) * Math.PI / 180 + 45 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
' This group's upper bound and zero point are ch_Lock_Layer_Ob_0_0_5_MAX rather than a fixed
' index, so its angles follow that value.
If Kazu1 >= 30 And Kazu1 <= ch_Lock_Layer_Ob_0_0_5_MAX Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - ch_Lock_Layer_Ob_0_0_5_MAX) * Math.PI / 180 + 45 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
If Kazu1 >= 40 And Kazu1 <= 49 Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 49) * Math.PI / 180 + 45 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
' The last group ends at the array's own MAX, so its slots are offset from 45 degrees by 10
' degrees for each step below that MAX.
If Kazu1 >= 50 And Kazu1 <= ch_Teki1_1_V1_10_Val0_0_0_MAX Then ch_Teki1_1_V1_10_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - ch_Teki1_1_V1_10_Val0_0_0_MAX) * Math.PI / 180 + 45 * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V1_10_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V1_10_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
End If

'Atan2((敵Y座標+5-中心Y), (敵X座標+5-中心X))
'ラジアン・度数　　変換
'ラジアン＝(π÷180°)×度数　度数＝(180÷π) ×　ラジアン
ch_Teki1_1_V1_10_Val0_0_0_drt(Kazu0, Kazu1) = 0
' Only dr depends on m_Back_No; for a value outside 1 to 7, or a slot outside that band's ranges,
' dr keeps whatever it held before, which is 0 after the Init routine.
ch_Teki1_1_V1_10_Val0_0_0_acnt(Kazu0, Kazu1) = 0

ch_Teki1_1_V1_10_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
ch_Teki1_1_V1_10_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
' Setting active last, after every field is filled, marks the slot as taken so later Put calls for
' it return at once.
ch_Teki1_1_V1_10_Val0_0_0_active(Kazu0, Kazu1) = 1
End If
End Sub
#End Region

#End Region
End Class
