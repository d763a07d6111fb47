' Handles the player's homing rays, the shrapnel they release on a hit, the lock-on markers over
' enemies, the explosion smoke around the player, and enemy spawning. All state lives in shared
' Form1 arrays indexed by enemy slot, so ray i always aims at enemy i. The Init methods park
' objects far outside the playfield bounds B270 and B480 and zero their flags, and must run before
' the per-frame Move and Put methods. A ray hit resets that enemy's shrapnel to state 0, which the
' shrapnel mover respawns. A finishing hit also sets the enemy's BonBon flag, which keeps the
' lock-on marker from re-arming.
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Windows.Forms

Partial Public Class Form1
       Inherits System.Windows.Forms.Form

#Region "Initialize"
       ''' <summary>
       ''' Clears 21 segment slots (0 to 20) for every enemy slot, parks segments and ray origins
       ''' off-screen, and returns each ray to state 0 so the mover can arm it again.
       ''' </summary>
       Public Sub InitJiki1_1_Ray1_1()
           For i As Integer = 0 To ch_Teki1_1_MAX
               For b As Integer = 0 To 20
                   sp_bl_1y_Ray2_ww1_x(i, b) = -2550
                   sp_bl_1y_Ray2_ww1_y(i, b) = -3550

                   sp_bl_1y_Ray2_ww1_active(i, b) = 0

                   bl_Ray2_ww1_Dr(i, b) = 0
                   bl_Ray2_ww1_Dr2(i, b) = 0
                   bl_Ray2_ww1_D_Mt(i, b) = 0
                   bl_Ray2_ww1_dx(i, b) = 0
                   bl_Ray2_ww1_dy(i, b) = 0
                   sp_bl_1y_Ray2_ww1_rot(i, b) = 0
                   bl_Ray2_ww1_D_Mv(i, b) = 0
                   bl_Ray2_ww1_stf(i, b) = 0
               Next

               bl_Ray2_ww1_Set_Active(i) = 0
               bl_Ray2_ww1_St(i) = 0
               bl_Ray2_ww1_On(i) = 0
               ch_jiki1_Ray2_ww1_x(i) = -2550
               ch_jiki1_Ray2_ww1_y(i) = -3550
               bl_Ray2_ww1_Suugi100(i) = 0
               bl_Ray2_ww1_Suugi100_2(i) = 0

           Next
       End Sub
#End Region

#Region "Move"
       ''' <summary>
       ''' Runs once per frame, in three passes. The first arms a ray for each enemy in range. The
       ''' second counts each armed ray's timer and launches one new segment per frame. The third
       ''' steers and moves each live segment and handles hits and leaving the screen. Only slots 0
       ''' to 55 are processed, whatever ch_Teki1_1_MAX is.
       ''' </summary>
       Public Sub MoveJiki1_1_Ray1_1()
           If m_Laser_On = 1 Then
               For i As Integer = 0 To 55
                   ' A ray arms only once its enemy has come down to at least y = 30, so enemies
                   ' spawned at y = -500 are not targeted until they descend. Set_Active 0 means
                   ' the ray is not armed, and any nonzero value blocks re-arming.
                   If ch_Teki1_1_Py(i) >= 30 And ch_Teki1_1_Py(i) <= B480 + 1000 And bl_Ray2_ww1_Set_Active(i) = 0 Then
                       ' Even slots leave from the player's left muzzle (x + 10) and odd slots
                       ' from the right (x + 40). This split also sets the curve direction in the
                       ' third pass.
                       If i = 0 Or i = 2 Or i = 4 Or i = 6 Or i = 8 _
                      Or i = 10 Or i = 12 Or i = 14 Or i = 16 Or i = 18 _
                      Or i = 20 Or i = 22 Or i = 24 Or i = 26 Or i = 28 _
                      Or i = 30 Or i = 32 Or i = 34 Or i = 36 Or i = 38 _
                      Or i = 40 Or i = 42 Or i = 44 Or i = 46 Or i = 48 _
                      Or i = 50 Or i = 52 Or i = 54 Then
                           ch_jiki1_Ray2_ww1_x(i) = ch_Jiki1_1_Px + 10
                           ch_jiki1_Ray2_ww1_y(i) = ch_Jiki1_1_Py + 50
                       End If
                       If i = 1 Or i = 3 Or i = 5 Or i = 7 Or i = 9 _
                        Or i = 11 Or i = 13 Or i = 15 Or i = 17 Or i = 19 _
                        Or i = 21 Or i = 23 Or i = 25 Or i = 27 Or i = 29 _
                        Or i = 31 Or i = 33 Or i = 35 Or i = 37 Or i = 39 _
                        Or i = 41 Or i = 43 Or i = 45 Or i = 47 Or i = 49 _
                        Or i = 51 Or i = 53 Or i = 55 Then
                           ch_jiki1_Ray2_ww1_x(i) = ch_Jiki1_1_Px + 40
                           ch_jiki1_Ray2_ww1_y(i) = ch_Jiki1_1_Py + 50
                       End If

                       ' St starts negative as a launch delay. The second pass adds 1 in the same
                       ' call, so St = -15 reaches 0 on the 15th call counting the arming call.
                       ' Slot 54 falls through to -15 when m_Back_No is outside 1 to 7.
                       If i = 40 Or i = 41 Then
                           bl_Ray2_ww1_St(i) = -2
                       ElseIf i >= 7 And i <= 10 _
                          Or i >= 11 And i <= 14 Then
                           bl_Ray2_ww1_St(i) = -2
                       ElseIf i >= 51 And i <= 53 Then
                           bl_Ray2_ww1_St(i) = -25
                       ElseIf i = 54 And (m_Back_No >= 1 And m_Back_No <= 6) Then
                           bl_Ray2_ww1_St(i) = -250
                       ElseIf i = 54 And m_Back_No = 7 Then
                           bl_Ray2_ww1_St(i) = -1250
                       ElseIf i = 55 Then
                           bl_Ray2_ww1_St(i) = -600
                       Else
                           bl_Ray2_ww1_St(i) = -15
                       End If
                       ' State 1 marks the ray as armed. The second pass only counts rays in this
                       ' state.
                       bl_Ray2_ww1_Set_Active(i) = 1
                   End If
               Next

               ' Second pass. Only armed rays advance their timer, so St freezes once a ray is
               ' finished with Set_Active 2.
               For i As Integer = 0 To 55
                   If bl_Ray2_ww1_Set_Active(i) = 1 Then
                       bl_Ray2_ww1_St(i) = bl_Ray2_ww1_St(i) + 1
                       ' When the delay ends, the origin is taken again so the ray leaves from
                       ' where the player is now, not where the player was when it armed. Segments
                       ' 0 to 19 are stacked at the muzzle first.
                       If bl_Ray2_ww1_St(i) = 0 Then
                           If i = 0 Or i = 2 Or i = 4 Or i = 6 Or i = 8 _
                          Or i = 10 Or i = 12 Or i = 14 Or i = 16 Or i = 18 _
                          Or i = 20 Or i = 22 Or i = 24 Or i = 26 Or i = 28 _
                          Or i = 30 Or i = 32 Or i = 34 Or i = 36 Or i = 38 _
                          Or i = 40 Or i = 42 Or i = 44 Or i = 46 Or i = 48 _
                          Or i = 50 Or i = 52 Or i = 54 Then
                               ch_jiki1_Ray2_ww1_x(i) = ch_Jiki1_1_Px + 10
                               ch_jiki1_Ray2_ww1_y(i) = ch_Jiki1_1_Py + 50
                           End If
                           If i = 1 Or i = 3 Or i = 5 Or i = 7 Or i = 9 _
                            Or i = 11 Or i = 13 Or i = 15 Or i = 17 Or i = 19 _
                            Or i = 21 Or i = 23 Or i = 25 Or i = 27 Or i = 29 _
                            Or i = 31 Or i = 33 Or i = 35 Or i = 37 Or i = 39 _
                            Or i = 41 Or i = 43 Or i = 45 Or i = 47 Or i = 49 _
                            Or i = 51 Or i = 53 Or i = 55 Then
                               ch_jiki1_Ray2_ww1_x(i) = ch_Jiki1_1_Px + 40
                               ch_jiki1_Ray2_ww1_y(i) = ch_Jiki1_1_Py + 50
                           End If

                           For b As Integer = 0 To 19
                               sp_bl_1y_Ray2_ww1_x(i, b) = ch_jiki1_Ray2_ww1_x(i) + 1
                               sp_bl_1y_Ray2_ww1_y(i, b) = ch_jiki1_Ray2_ww1_y(i) + 1
                           Next
                       End If

                       ' Segment n launches on the frame St equals n, so segments 0 to 20 launch
                       ' over 21 consecutive frames. The third pass moves only 0 to 19.
                       If bl_Ray2_ww1_St(i) >= 0 And bl_Ray2_ww1_St(i) <= 20 Then
                           sp_bl_1y_Ray2_ww1_x(i, bl_Ray2_ww1_St(i)) = ch_jiki1_Ray2_ww1_x(i) + 1
                           sp_bl_1y_Ray2_ww1_y(i, bl_Ray2_ww1_St(i)) = ch_jiki1_Ray2_ww1_y(i) + 1
                           ' Dr starts at pi, so the heading Dr + Dr2 points straight away from
                           ' the enemy at launch. For example, with the enemy directly to the
                           ' right, Dr2 = 0, the heading is pi, and D_Mt and rot are 180 degrees.
                           bl_Ray2_ww1_Dr(i, bl_Ray2_ww1_St(i)) = Math.PI
                           ' The target is the enemy centre, its position plus 15 on both axes.
                           ' The same offset is used in every aim and hit test below.
                           bl_Ray2_ww1_Dr2(i, bl_Ray2_ww1_St(i)) = Math.Atan2(ch_Teki1_1_Py(i) + 15 _
                        - sp_bl_1y_Ray2_ww1_y(i, bl_Ray2_ww1_St(i)) _
                        , ch_Teki1_1_Px(i) + 15 _
                        - sp_bl_1y_Ray2_ww1_x(i, bl_Ray2_ww1_St(i)))
                           bl_Ray2_ww1_D_Mt(i, bl_Ray2_ww1_St(i)) = _
                          (bl_Ray2_ww1_Dr(i, bl_Ray2_ww1_St(i)) + bl_Ray2_ww1_Dr2(i, bl_Ray2_ww1_St(i))) * (180 / Math.PI)
                           sp_bl_1y_Ray2_ww1_rot(i, bl_Ray2_ww1_St(i)) = bl_Ray2_ww1_D_Mt(i, bl_Ray2_ww1_St(i))
                           bl_Ray2_ww1_dx(i, bl_Ray2_ww1_St(i)) = 0
                           bl_Ray2_ww1_dy(i, bl_Ray2_ww1_St(i)) = 0
                           bl_Ray2_ww1_D_Mv(i, bl_Ray2_ww1_St(i)) = 0
                           bl_Ray2_ww1_stf(i, bl_Ray2_ww1_St(i)) = 1
                           sp_bl_1y_Ray2_ww1_active(i, bl_Ray2_ww1_St(i)) = 1
                       End If

                   End If

               Next

               ' Third pass. Only segments in state 1 move or collide; state 2 segments are left
               ' where they stopped.
               For k As Integer = 0 To 55
                   For b As Integer = 0 To 19
                       If sp_bl_1y_Ray2_ww1_active(k, b) = 1 Then
                           ' St - b is the segment's age. During ages 0 to 20, Dr turns by pi/26
                           ' each frame, negative for odd slots and positive for even slots. After
                           ' 21 steps Dr is pi ± 21pi/26, which is 5pi/26 (about 35 degrees) off
                           ' the direct line to the enemy.
                           If bl_Ray2_ww1_St(k) >= 0 + b And bl_Ray2_ww1_St(k) <= 20 + b Then
                               If k = 1 Or k = 3 Or k = 5 Or k = 7 Or k = 9 _
                            Or k = 11 Or k = 13 Or k = 15 Or k = 17 Or k = 19 _
                            Or k = 21 Or k = 23 Or k = 25 Or k = 27 Or k = 29 _
                            Or k = 31 Or k = 33 Or k = 35 Or k = 37 Or k = 39 _
                            Or k = 41 Or k = 43 Or k = 45 Or k = 47 Or k = 49 _
                            Or k = 51 Or k = 53 Or k = 55 Then
                                   bl_Ray2_ww1_Dr(k, b) = bl_Ray2_ww1_Dr(k, b) + _
                               (-Math.PI / 26)
                               End If
                               If k = 0 Or k = 2 Or k = 4 Or k = 6 Or k = 8 _
                            Or k = 10 Or k = 12 Or k = 14 Or k = 16 Or k = 18 _
                            Or k = 20 Or k = 22 Or k = 24 Or k = 26 Or k = 28 _
                            Or k = 30 Or k = 32 Or k = 34 Or k = 36 Or k = 38 _
                            Or k = 40 Or k = 42 Or k = 44 Or k = 46 Or k = 48 _
                            Or k = 50 Or k = 52 Or k = 54 Then
                                   bl_Ray2_ww1_Dr(k, b) = bl_Ray2_ww1_Dr(k, b) + _
                               (Math.PI / 26)
                               End If
                               ' Dr2 is re-aimed at the enemy every frame, so the heading follows
                               ' a moving target. Dr only adds the curving offset.
                               bl_Ray2_ww1_Dr2(k, b) = Math.Atan2(ch_Teki1_1_Py(k) + 15 _
                            - sp_bl_1y_Ray2_ww1_y(k, b) _
                            , ch_Teki1_1_Px(k) + 15 _
                            - sp_bl_1y_Ray2_ww1_x(k, b))
                               ' Velocity is set only when m_Back_No is 1 to 8, and both branches
                               ' use the same formula. For any other value, dx and dy keep their
                               ' launch value of 0 and the segment does not move. The y factor 13
                               ' against the x factor 10 makes each step longer vertically.
                               If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                                   bl_Ray2_ww1_dx(k, b) = 10 * Math.Cos(bl_Ray2_ww1_Dr(k, b) + bl_Ray2_ww1_Dr2(k, b))
                                   bl_Ray2_ww1_dy(k, b) = 13 * Math.Sin(bl_Ray2_ww1_Dr(k, b) + bl_Ray2_ww1_Dr2(k, b))
                               End If
                               If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                                   bl_Ray2_ww1_dx(k, b) = 10 * Math.Cos(bl_Ray2_ww1_Dr(k, b) + bl_Ray2_ww1_Dr2(k, b))
                                   bl_Ray2_ww1_dy(k, b) = 13 * Math.Sin(bl_Ray2_ww1_Dr(k, b) + bl_Ray2_ww1_Dr2(k, b))
                               End If
                               sp_bl_1y_Ray2_ww1_x(k, b) = sp_bl_1y_Ray2_ww1_x(k, b) + bl_Ray2_ww1_dx(k, b)
                               sp_bl_1y_Ray2_ww1_y(k, b) = sp_bl_1y_Ray2_ww1_y(k, b) + bl_Ray2_ww1_dy(k, b)
                           End If

                           ' From age 21 on, Dr is frozen at its final offset while Dr2 keeps
                           ' tracking. The segment then closes in on the enemy along a
                           ' constant-offset path at the faster factors of 16 and 23.
                           If bl_Ray2_ww1_St(k) >= 21 + b Then
                               bl_Ray2_ww1_Dr2(k, b) = Math.Atan2(ch_Teki1_1_Py(k) + 15 _
                          - sp_bl_1y_Ray2_ww1_y(k, b) _
                          , ch_Teki1_1_Px(k) + 15 _
                          - sp_bl_1y_Ray2_ww1_x(k, b))
                               If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                                   bl_Ray2_ww1_dx(k, b) = 16 * Math.Cos(bl_Ray2_ww1_Dr(k, b) + bl_Ray2_ww1_Dr2(k, b))
                                   bl_Ray2_ww1_dy(k, b) = 23 * Math.Sin(bl_Ray2_ww1_Dr(k, b) + bl_Ray2_ww1_Dr2(k, b))
                               End If
                               If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                                   bl_Ray2_ww1_dx(k, b) = 16 * Math.Cos(bl_Ray2_ww1_Dr(k, b) + bl_Ray2_ww1_Dr2(k, b))
                                   bl_Ray2_ww1_dy(k, b) = 23 * Math.Sin(bl_Ray2_ww1_Dr(k, b) + bl_Ray2_ww1_Dr2(k, b))
                               End If
                               sp_bl_1y_Ray2_ww1_x(k, b) = sp_bl_1y_Ray2_ww1_x(k, b) + bl_Ray2_ww1_dx(k, b)
                               sp_bl_1y_Ray2_ww1_y(k, b) = sp_bl_1y_Ray2_ww1_y(k, b) + bl_Ray2_ww1_dy(k, b)

                           End If

                           ' Only segments 1 to 16 are tested. Segment 0 and segments 17 to 19
                           ' never score a hit or get culled here.
                           If b >= 1 And b <= 16 Then
                               ' The hit box runs from 5 to 25 in x and from 20 to 35 in y from
                               ' the enemy's top-left corner, with all bounds exclusive.
                               If sp_bl_1y_Ray2_ww1_x(k, b) > ch_Teki1_1_Px(k) + 15 - 10 And sp_bl_1y_Ray2_ww1_x(k, b) < ch_Teki1_1_Px(k) + 15 + 10 _
                                And sp_bl_1y_Ray2_ww1_y(k, b) > ch_Teki1_1_Py(k) + 15 + 5 And sp_bl_1y_Ray2_ww1_y(k, b) < ch_Teki1_1_Py(k) + 15 + 20 Then

                                   ' State 2 retires the segment. Setting the shrapnel for this
                                   ' enemy and segment back to 0 makes
                                   ' MoveJiki1_1_Stb1_1_RayShot1_1 respawn those 8 particles at
                                   ' the enemy on its next call.
                                   sp_bl_1y_Ray2_ww1_active(k, b) = 2
                                   For b2 As Integer = 0 To 7
                                       ch_Jiki1_1_Stb1_1_RayShot1_1_Active(k, b, b2) = 0
                                   Next b2
                                   sp_bl_1y_Ray2_ww1_rot(k, b) = 0
                                   ' A hit by segment 16 finishes the ray. The enemy's BonBon flag
                                   ' is set, Set_Active 2 stops both arming and timer counting,
                                   ' and St = -1000 puts every remaining segment below its
                                   ' movement windows, so they stop where they are.
                                   If sp_bl_1y_Ray2_ww1_x(k, 16) > ch_Teki1_1_Px(k) + 15 - 10 And sp_bl_1y_Ray2_ww1_x(k, 16) < ch_Teki1_1_Px(k) + 15 + 10 _
                                And sp_bl_1y_Ray2_ww1_y(k, 16) > ch_Teki1_1_Py(k) + 15 + 5 And sp_bl_1y_Ray2_ww1_y(k, 16) < ch_Teki1_1_Py(k) + 15 + 20 Then

                                       ch_Teki1_1_BonBon(k) = 1
                                       sp_bl_1y_Ray2_ww1_active(k, 16) = 2
                                       bl_Ray2_ww1_Set_Active(k) = 2
                                       bl_Ray2_ww1_St(k) = -1000
                                       sp_bl_1y_Ray2_ww1_rot(k, 20) = 0
                                   End If
                               End If
                               ' A segment more than 800 outside the playfield is retired. If
                               ' segment 19 is also that far out, the whole ray is finished the
                               ' same way as a segment 16 hit.
                               If sp_bl_1y_Ray2_ww1_x(k, b) > B270 + 800 Or sp_bl_1y_Ray2_ww1_x(k, b) < -800 Or sp_bl_1y_Ray2_ww1_y(k, b) > B480 + 800 Or sp_bl_1y_Ray2_ww1_y(k, b) < -800 Then
                                   sp_bl_1y_Ray2_ww1_active(k, b) = 2
                                   sp_bl_1y_Ray2_ww1_rot(k, b) = 0
                                   If sp_bl_1y_Ray2_ww1_x(k, 19) > B270 + 800 Or sp_bl_1y_Ray2_ww1_x(k, 19) < -800 Or sp_bl_1y_Ray2_ww1_y(k, 19) > B480 + 800 Or sp_bl_1y_Ray2_ww1_y(k, 19) < -800 Then
                                       sp_bl_1y_Ray2_ww1_active(k, 19) = 2
                                       bl_Ray2_ww1_Set_Active(k) = 2
                                       bl_Ray2_ww1_St(k) = -1000
                                       sp_bl_1y_Ray2_ww1_rot(k, 20) = 0
                                   End If
                               End If
                           End If
                           ' Once no segment from 1 to 16 is still active, segment 19 is checked
                           ' against the same 800 margin on its own.
                           If b = 19 Then
                               If sp_bl_1y_Ray2_ww1_x(k, 19) > B270 + 800 Or sp_bl_1y_Ray2_ww1_x(k, 19) < -800 Or sp_bl_1y_Ray2_ww1_y(k, 19) > B480 + 800 Or sp_bl_1y_Ray2_ww1_y(k, 19) < -800 Then
                                   Dim restActive As Boolean = False
                                   For b3 As Integer = 1 To 16
                                       If sp_bl_1y_Ray2_ww1_active(k, b3) = 1 Then restActive = True
                                   Next b3
                                   If Not restActive Then
                                       sp_bl_1y_Ray2_ww1_active(k, 19) = 2
                                       bl_Ray2_ww1_Set_Active(k) = 2
                                       bl_Ray2_ww1_St(k) = -1000
                                       sp_bl_1y_Ray2_ww1_rot(k, 20) = 0
                                   End If
                               End If
                           End If
                       End If
                   Next b
               Next k

           End If
       End Sub
#End Region

#Region "Initialize"
       ''' <summary>
       ''' Clears eight shrapnel particles for each of 22 segment slots per enemy, parks them
       ''' off-screen, and leaves them in state 0.
       ''' </summary>
       Public Sub InitJiki1_1_Stb1_1_RayShot1_1()
           For i As Integer = 0 To ch_Teki1_1_MAX
               For b As Integer = 0 To 21

                   For b2 As Integer = 0 To 7
                       ch_Jiki1_1_Stb1_1_RayShot1_1_Px(i, b, b2) = -2550
                       ch_Jiki1_1_Stb1_1_RayShot1_1_Py(i, b, b2) = -3550
                       ch_Jiki1_1_Stb1_1_RayShot1_1_Dx(i, b, b2) = 0
                       ch_Jiki1_1_Stb1_1_RayShot1_1_Dy(i, b, b2) = 0
                       ch_Jiki1_1_Stb1_1_RayShot1_1_Active(i, b, b2) = 0
                       ch_Jiki1_1_Stb1_1_RayShot1_1_Sxyct(i, b, b2) = 0
                   Next b2

               Next b

           Next i
       End Sub
#End Region

#Region "Move"
       ''' <summary>
       ''' Particle states are 0 for waiting to spawn, 1 for flying, and 2 for spent. A spent
       ''' particle stays spent until a ray segment hit resets it to 0.
       ''' </summary>
       Public Sub MoveJiki1_1_Stb1_1_RayShot1_1()
           Dim RandomClass As New Random
           For i As Integer = 0 To 55
               For b As Integer = 0 To 21
                   For b2 As Integer = 0 To 7
                       ' State 0 spawns at the enemy (x + 15, y + 25). Next(20) returns 0 to 19,
                       ' so each velocity component lies between -23 and 15. For example, draws of
                       ' 3 and 7 give 3 - 7 - 4 = -8.
                       If ch_Jiki1_1_Stb1_1_RayShot1_1_Active(i, b, b2) = 0 Then
                           ch_Jiki1_1_Stb1_1_RayShot1_1_Px(i, b, b2) = ch_Teki1_1_Px(i) + 15
                           ch_Jiki1_1_Stb1_1_RayShot1_1_Py(i, b, b2) = ch_Teki1_1_Py(i) + 25
                           ch_Jiki1_1_Stb1_1_RayShot1_1_Dx(i, b, b2) = RandomClass.Next(20) - RandomClass.Next(20) - 4
                           ch_Jiki1_1_Stb1_1_RayShot1_1_Dy(i, b, b2) = RandomClass.Next(20) - RandomClass.Next(20) - 4
                           ch_Jiki1_1_Stb1_1_RayShot1_1_Active(i, b, b2) = 1
                           ch_Jiki1_1_Stb1_1_RayShot1_1_Sxyct(i, b, b2) = 0
                       End If

                       If ch_Jiki1_1_Stb1_1_RayShot1_1_Active(i, b, b2) = 1 Then
                           ch_Jiki1_1_Stb1_1_RayShot1_1_Px(i, b, b2) += ch_Jiki1_1_Stb1_1_RayShot1_1_Dx(i, b, b2)
                           ch_Jiki1_1_Stb1_1_RayShot1_1_Py(i, b, b2) += ch_Jiki1_1_Stb1_1_RayShot1_1_Dy(i, b, b2)

                           ' The move above already used the old Dx, so a slow or zero x speed (-4
                           ' to 0) becomes -20 only from the next frame.
                           If ch_Jiki1_1_Stb1_1_RayShot1_1_Dx(i, b, b2) >= -4 And ch_Jiki1_1_Stb1_1_RayShot1_1_Dx(i, b, b2) <= 0 Then
                               ch_Jiki1_1_Stb1_1_RayShot1_1_Dx(i, b, b2) = -20
                           End If

                           If ch_Jiki1_1_Stb1_1_RayShot1_1_Dy(i, b, b2) = 0 Then
                               ch_Jiki1_1_Stb1_1_RayShot1_1_Dy(i, b, b2) = 0
                           End If

                           ' After leaving the playfield by 100 or more, the particle is parked
                           ' and marked spent rather than respawned.
                           If ch_Jiki1_1_Stb1_1_RayShot1_1_Px(i, b, b2) <= -100 Or ch_Jiki1_1_Stb1_1_RayShot1_1_Px(i, b, b2) >= B270 + 100 _
                               Or ch_Jiki1_1_Stb1_1_RayShot1_1_Py(i, b, b2) <= -100 Or ch_Jiki1_1_Stb1_1_RayShot1_1_Py(i, b, b2) >= B480 + 100 Then
                               ch_Jiki1_1_Stb1_1_RayShot1_1_Px(i, b, b2) = -2550
                               ch_Jiki1_1_Stb1_1_RayShot1_1_Py(i, b, b2) = -3550
                               ch_Jiki1_1_Stb1_1_RayShot1_1_Active(i, b, b2) = 2
                           End If

                       End If

                   Next b2

               Next b

           Next i
       End Sub
#End Region

#Region "Initialize"
       ''' <summary>
       ''' Parks each lock marker off-screen at (-5550, 5550) and clears its counters, so the first
       ''' Put call can lock any enemy that is in range.
       ''' </summary>
       Public Sub InitJiki1_1_Lock1_1()
           For i As Integer = 0 To ch_Teki1_1_MAX

               ch_Jiki1_1_Lock1_1_x(i) = -5550
               ch_Jiki1_1_Lock1_1_y(i) = 5550
               ch_Jiki1_1_Lock1_1_cnt(i) = 0
               ch_Jiki1_1_Lock1_1_cn(i) = 0

               ch_Jiki1_1_Lock1_1_Active(i) = 0
           Next
       End Sub
#End Region

#Region "Put"
       ''' <summary>
       ''' Runs once per frame for every enemy slot. It locks a marker onto each enemy inside the
       ''' window, keeps the marker on the enemy centre, and starts scoring after a 20-frame lock.
       ''' </summary>
       Public Sub PutJiki1_1_Lock1_1()
           For i As Integer = 0 To ch_Teki1_1_MAX
               ' The window is tested on the enemy centre: x from 0 to B270 - 30 and y from 30 to
               ' B480 + 72, inclusive.
               If ch_Teki1_1_Px(i) + 15 >= 0 And ch_Teki1_1_Px(i) + 15 <= B270 - 30 And ch_Teki1_1_Py(i) + 15 >= 30 And ch_Teki1_1_Py(i) + 15 <= B480 + 72 Then
                   ' A new lock needs the marker to be free and the enemy not yet set off by a ray
                   ' (BonBon 0). Leaving the window clears Active, so coming back starts a fresh
                   ' lock with counters at 0.
                   If ch_Jiki1_1_Lock1_1_Active(i) = 0 And ch_Teki1_1_BonBon(i) = 0 Then
                       ch_Jiki1_1_Lock1_1_x(i) = ch_Teki1_1_Px(i) + 15
                       ch_Jiki1_1_Lock1_1_y(i) = ch_Teki1_1_Py(i) + 15
                       ch_Jiki1_1_Lock1_1_cnt(i) = 0
                       ch_Jiki1_1_Lock1_1_cn(i) = 0
                       ch_Jiki1_1_Lock1_1_Active(i) = 1
                   End If
                   If ch_Jiki1_1_Lock1_1_Active(i) = 1 Then
                       ch_Jiki1_1_Lock1_1_x(i) = ch_Teki1_1_Px(i) + 15
                       ch_Jiki1_1_Lock1_1_y(i) = ch_Teki1_1_Py(i) + 15
                       ' cnt counts lock frames. cn increments after cnt on the same frame while
                       ' cnt is 0 to 20, so both reach 20 on the 20th frame, and cn then stays at
                       ' 20.
                       If ch_Jiki1_1_Lock1_1_cnt(i) >= 0 And ch_Jiki1_1_Lock1_1_cnt(i) <= 20 Then ch_Jiki1_1_Lock1_1_cnt(i) += 1

                       If ch_Jiki1_1_Lock1_1_cnt(i) >= 0 And ch_Jiki1_1_Lock1_1_cnt(i) <= 20 Then ch_Jiki1_1_Lock1_1_cn(i) += 1
                       ' cnt is pinned at 21, which still satisfies >= 20. So from the 20th frame
                       ' on, every call adds 2 + i while the lock lasts. For slot 3 that is 5
                       ' points per frame.
                       If ch_Jiki1_1_Lock1_1_cnt(i) >= 20 Then
                           m_Score += 2 + i
                           ch_Jiki1_1_Lock1_1_cnt(i) = 21
                       End If
                   End If

               Else
                   ' Outside the window the marker is parked and released, whatever its counter
                   ' values.
                   ch_Jiki1_1_Lock1_1_x(i) = -5550
                   ch_Jiki1_1_Lock1_1_y(i) = 5550
                   ch_Jiki1_1_Lock1_1_Active(i) = 0
               End If
           Next
       End Sub
#End Region

#Region "Initialize"
       ''' <summary>
       ''' Parks every smoke particle off-screen at rest and clears the shared counter.
       ''' </summary>
       Public Sub InitJiki1_1_Bakuhatuen1_1_0()
           For i As Integer = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
               ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = -2550
               ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = -3550
               ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = 0
               ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = 0
               ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0
           Next i
           ch_Jiki1_1_Bakuhatuen1_1_0_cnt = 0
       End Sub
#End Region

#Region "Move"
       ''' <summary>
       ''' Smoke spawns only while ch_Jiki1_1_BonBon_Cnt is 10 to 40 and ch_Jiki1_1_Active is at
       ''' least 2. Particles that leave the screen return to state 0, so they are reused for as
       ''' long as that window lasts.
       ''' </summary>
       Public Sub MoveJiki1_1_Bakuhatuen1_1_0()
           Dim RandomClass As New Random
           For i As Integer = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
               If ch_Jiki1_1_BonBon_Cnt >= 10 And ch_Jiki1_1_BonBon_Cnt <= 40 Then
                   ' Spawns at the player plus (25, 30). Next(84) returns 0 to 83, so each
                   ' velocity component lies between -91 and 75.
                   If ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0 And ch_Jiki1_1_Active >= 2 Then
                       ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = ch_Jiki1_1_Px + 25
                       ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = ch_Jiki1_1_Py + 30
                       ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = RandomClass.Next(84) - RandomClass.Next(84) - 8
                       ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = RandomClass.Next(84) - RandomClass.Next(84) - 8
                       ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 1
                   End If
               End If

               If ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 1 Then
                   ' Each frame adds a random jitter of -19 to 19 on top of the base velocity, so
                   ' paths wobble.
                   ch_Jiki1_1_Bakuhatuen1_1_0_x(i) += ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) _
                    + RandomClass.Next(20) - RandomClass.Next(20)
                   ch_Jiki1_1_Bakuhatuen1_1_0_y(i) += ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) _
                    + RandomClass.Next(20) - RandomClass.Next(20)
                   ' A zero component is replaced only after this frame's move, giving 20 in x and
                   ' -20 in y from the next frame.
                   If ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = 0 Then
                       ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = 20
                   End If
                   If ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = 0 Then
                       ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = -20
                   End If
                   ' Leaving the playfield by 100 or more frees the slot for respawn, unlike
                   ' shrapnel, which stays spent.
                   If ch_Jiki1_1_Bakuhatuen1_1_0_x(i) <= -100 Or ch_Jiki1_1_Bakuhatuen1_1_0_x(i) >= B270 + 100 _
                    Or ch_Jiki1_1_Bakuhatuen1_1_0_y(i) <= -100 Or ch_Jiki1_1_Bakuhatuen1_1_0_y(i) >= B480 + 100 Then
                       ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = -2550
                       ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = -3550
                       ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0
                   End If
               End If

           Next i
       End Sub
#End Region

#Region "Initialize Teki1_1"
       ''' <summary>
       ''' Zeroes each enemy's memory tables for indices 0 to ch_Teki1_1_Mem_MAX, and its set flag
       ''' and counter.
       ''' </summary>
       Public Sub InitTeki1_1_Mem()
           For i As Integer = 0 To ch_Teki1_1_MAX
               For b As Integer = 0 To ch_Teki1_1_Mem_MAX

                   ch_Teki1_1_Mem_X(i, b) = 0
                   ch_Teki1_1_Mem_Y(i, b) = 0
                   ch_Teki1_1_Mem_Px(i, b) = 0
                   ch_Teki1_1_Mem_Py(i, b) = 0
               Next
               ch_Teki1_1_Mem_Set(i) = 0
               ch_Teki1_1_Mem_Cnt(i) = 0
           Next
       End Sub
#End Region

#Region "Put Teki1_1"
       ''' <summary>
       ''' Spawns enemy ti1_1 with velocity (ADD_DX, ADD_DY) only if its slot is free (Active 0). A
       ''' call on an active slot changes nothing.
       ''' </summary>
       Public Sub PutTeki1_1(ByVal ti1_1 As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)
           Dim RandomClass As New Random
           If ch_Teki1_1_Active(ti1_1) = 0 Then
               ' Random.Next with one argument excludes its bound, so x lies between 0 and B270 -
               ' 31. Starting at y = -500 keeps the enemy off-screen, and below the ray arming
               ' threshold of 30, until it descends.
               ch_Teki1_1_Px(ti1_1) = RandomClass.Next(B270 - 30)
               ch_Teki1_1_Py(ti1_1) = -500
               ch_Teki1_1_Dx(ti1_1) = ADD_DX
               ch_Teki1_1_Dy(ti1_1) = ADD_DY
               ch_Teki1_1_Mrt1_1(ti1_1) = 0
               ch_Teki1_1_Mr1_1(ti1_1) = 0
               ch_Teki1_1_Drt1_1(ti1_1) = 0
               ch_Teki1_1_Dr1_1(ti1_1) = 0
               ch_Teki1_1_Rt1_1(ti1_1) = 0
               ch_Teki1_1_Rot1_1(ti1_1) = 0
               ch_Teki1_1_Rt1_2(ti1_1) = 0
               ch_Teki1_1_Rot1_2(ti1_1) = 0
               ch_Teki1_1_Rt1_3(ti1_1) = 0
               ch_Teki1_1_Rot1_3(ti1_1) = 0
               ch_Teki1_1_Rt1_4(ti1_1) = 0
               ch_Teki1_1_Rt1_5(ti1_1) = 0
               ch_Teki1_1_Rt1_6(ti1_1) = 0
               ch_Teki1_1_Rt1_7(ti1_1) = 0
               ch_Teki1_1_Rt1_8(ti1_1) = 0
               ch_Teki1_1_Sxyt1_1(ti1_1) = 0
               ch_Teki1_1_Sx1_1(ti1_1) = 0
               ch_Teki1_1_Sx1_2(ti1_1) = 0
               ch_Teki1_1_Sy1_1(ti1_1) = 0
               ch_Teki1_1_Sy1_2(ti1_1) = 0
               ch_Teki1_1_BkfCt1_1(ti1_1) = 0
               ch_Teki1_1_BkfCnt1_1(ti1_1) = 0
               ch_Teki1_1_Acnt1_1(ti1_1) = 0
               ch_Teki1_1_Acn1_1(ti1_1) = 0
               ' Clearing BonBon here lets a respawned enemy be locked on and targeted again.
               ch_Teki1_1_BonBon(ti1_1) = 0
               ch_Teki1_1_BonBon_Cnt(ti1_1) = 0
               ch_Teki1_1_Mem_Set(ti1_1) = 0
               ch_Teki1_1_Mem_Cnt(ti1_1) = 0
               ' Active is set last, after every per-enemy counter and flag is reset.
               ch_Teki1_1_Active(ti1_1) = 1
           End If

       End Sub
#End Region

   End Class
