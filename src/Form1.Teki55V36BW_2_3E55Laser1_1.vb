' Drives two fixed pools of 36 curving projectiles and a single laser, all held as Form1 fields
' and parallel arrays indexed 0 to 35. For the second pool, Set is called repeatedly and counts
' its calls, launching one projectile every second call through Put. Put anchors the projectile to
' the enemy at index 55 and picks a start heading from m_Back_No. Each Move pass advances every
' active projectile along a heading that turns sharply for 10 steps and then by one degree per
' step for 90 more. It parks any projectile that strays far off-screen, and raises
' ch_Jiki1_1_BonBon when one falls inside a small box offset from ch_Jiki1_1_Px and ch_Jiki1_1_Py.
' The laser follows the same Init, Put and Move pattern but is pinned to enemy 55 on every Move;
' Init must run first, since Put only fills slots whose active flag is 0.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "Teki1_1_55_V36_BW_Val0_0_2"

    ''' <summary>
    ''' Steps each active projectile of this pool once. The heading turns the negative way (dr
    ''' decreases), the mirror image of MoveTeki1_1_55_V36_BW_Val0_0_3, which adds the same amounts.
    ''' </summary>
    Public Sub MoveTeki1_1_55_V36_BW_Val0_0_2()


        Dim LoopCnt As Integer

        ' The bound 35 matches the 36 slots used by the pool's Init and Set routines; entries
        ' whose active flag is not 1 are skipped untouched.
        For LoopCnt = 0 To 35

            If ch_Teki1_1_55_V36_BW_Val0_0_2_active(LoopCnt) = 1 Then


                'ˆÚ“®

                ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) += 1

                ' drt counts this projectile's moves. In backgrounds 2 and 6, moves 1 to 10 each
                ' turn the heading by PI/10, a half turn in total, and moves 11 to 100 turn it by
                ' PI/180, another quarter turn, so the path bends 270 degrees before it runs
                ' straight. No branch covers m_Back_No 1, so there the heading never changes.
                If m_Back_No = 2 Or m_Back_No = 6 Then 'BW_Val0_0_0 ˜AŽË(¢)
                    If ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) >= 1 And ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) <= 10 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_2_dr(LoopCnt) -= PI / 10
                    End If
                    If ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) >= 11 And ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) <= 100 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_2_dr(LoopCnt) -= PI / 180
                    End If
                    ' Once past 100, drt is pinned at 102. The next move raises it to 103 and this
                    ' resets it to 102, so neither turning range is reached again and drt cannot
                    ' grow without limit.
                    If ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) >= 101 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) = 102
                    End If
                End If

                ' PI/10.588235294117647 is 17 degrees, so the first 10 moves turn 170 degrees
                ' here, followed by 90 more at one degree each.
                If m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 7 Then 'BW_Val0_0_0 ˜AŽË(¢)
                    If ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) >= 1 And ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) <= 10 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_2_dr(LoopCnt) -= PI / 10.588235294117647
                    End If
                    If ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) >= 11 And ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) <= 100 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_2_dr(LoopCnt) -= PI / 180
                    End If
                    If ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) >= 101 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) = 102
                    End If
                End If

                ' PI/12 is 15 degrees, giving 150 degrees over the first 10 moves before the same
                ' 90-degree slow phase.
                If m_Back_No = 5 Then 'BW_Val0_0_0 ˜AŽË(¢)
                    If ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) >= 1 And ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) <= 10 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_2_dr(LoopCnt) -= PI / 12
                    End If
                    If ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) >= 11 And ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) <= 100 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_2_dr(LoopCnt) -= PI / 180
                    End If
                    If ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) >= 101 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_2_drt(LoopCnt) = 102
                    End If
                End If


                ' dx and dy act as the speed along each axis and dr as the heading in radians.
                ' CInt rounds each step to a whole unit, so with speed 24 and heading 1.6*PI (288
                ' degrees) the step is CInt(7.42) = 7 in x and CInt(-22.83) = -23 in y. Because
                ' rounding happens per step, small components can round to 0.
                ch_Teki1_1_55_V36_BW_Val0_0_2_x(LoopCnt) = ch_Teki1_1_55_V36_BW_Val0_0_2_x(LoopCnt) + (CInt(ch_Teki1_1_55_V36_BW_Val0_0_2_dx(LoopCnt) * Math.Cos(0 + ch_Teki1_1_55_V36_BW_Val0_0_2_dr(LoopCnt))))
                ch_Teki1_1_55_V36_BW_Val0_0_2_y(LoopCnt) = ch_Teki1_1_55_V36_BW_Val0_0_2_y(LoopCnt) + (CInt(ch_Teki1_1_55_V36_BW_Val0_0_2_dy(LoopCnt) * Math.Sin(0 + ch_Teki1_1_55_V36_BW_Val0_0_2_dr(LoopCnt))))

                ' The test allows a 1000-unit margin beyond 0, B270 and B480 before retiring the
                ' projectile. Parking it far outside that area with zero speed and active 0 frees
                ' the slot for Put.
                If ch_Teki1_1_55_V36_BW_Val0_0_2_x(LoopCnt) <= -1000 Or ch_Teki1_1_55_V36_BW_Val0_0_2_x(LoopCnt) >= B270 + 1000 Or ch_Teki1_1_55_V36_BW_Val0_0_2_y(LoopCnt) <= -1000 Or ch_Teki1_1_55_V36_BW_Val0_0_2_y(LoopCnt) >= B480 + 1000 Then

                    ch_Teki1_1_55_V36_BW_Val0_0_2_x(LoopCnt) = B270 + 2550
                    ch_Teki1_1_55_V36_BW_Val0_0_2_y(LoopCnt) = CInt((B480 - 10) / 2)
                    ch_Teki1_1_55_V36_BW_Val0_0_2_dx(LoopCnt) = 0
                    ch_Teki1_1_55_V36_BW_Val0_0_2_dy(LoopCnt) = 0
                    ch_Teki1_1_55_V36_BW_Val0_0_2_active(LoopCnt) = 0

                End If


                '”»’è
                If ch_Teki1_1_55_V36_BW_Val0_0_2_x(LoopCnt) > 0 Then
                    ' The hit test fires if either ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is
                    ' still 0. The box is 11 units wide (ch_Jiki1_1_Px+20 to +30) and 31 tall
                    ' (ch_Jiki1_1_Py+30 to +60), bounds inclusive. A hit only sets
                    ' ch_Jiki1_1_BonBon; the projectile stays active and keeps moving.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_55_V36_BW_Val0_0_2_x(LoopCnt) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_55_V36_BW_Val0_0_2_x(LoopCnt) <= ch_Jiki1_1_Px + 30 Then
                            If ch_Teki1_1_55_V36_BW_Val0_0_2_y(LoopCnt) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_55_V36_BW_Val0_0_2_y(LoopCnt) <= ch_Jiki1_1_Py + 60 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            End If


        Next

    End Sub
#End Region
#Region "Teki1_1_55_V36_BW_Val0_0_3"
    ''' <summary>
    ''' Parks all 36 slots at the same off-screen spot with zero speed and every counter cleared. It
    ''' also resets the launch counter, so the next Set cycle starts from its first launch.
    ''' </summary>
    Public Sub InitTeki1_1_55_V36_BW_Val0_0_3()

        Dim LoopCnt As Integer

        For LoopCnt = 0 To 35
            ch_Teki1_1_55_V36_BW_Val0_0_3_x(LoopCnt) = B270 + 2550
            ch_Teki1_1_55_V36_BW_Val0_0_3_y(LoopCnt) = CInt((B480 - 10) / 2)
            ch_Teki1_1_55_V36_BW_Val0_0_3_dx(LoopCnt) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_3_dy(LoopCnt) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_3_dr(LoopCnt) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_3_acnt(LoopCnt) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_3_stf(LoopCnt) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_3_bonbon(LoopCnt) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_3_bonbon_cnt(LoopCnt) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_3_active(LoopCnt) = 0
        Next

        ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 0

    End Sub

    ''' <summary>
    ''' Kazu1 is the slot to launch, and a slot that is still active is left as it is, so a
    ''' projectile in flight is never restarted. The start point is an offset from enemy 55's
    ''' ch_Teki1_1_Px and ch_Teki1_1_Py, shifted by its ch_Teki1_1_Rt1_2 or ch_Teki1_1_Rt1_3 value.
    ''' Each m_Back_No from 2 to 7 has its own formula; for any other value, x and y keep what the
    ''' slot held before.
    ''' </summary>
    Public Sub PutTeki1_1_55_V36_BW_Val0_0_3(ByVal Kazu1 As Integer) '-1:”CˆÓ‚Ì”‚È‚µ

        If ch_Teki1_1_55_V36_BW_Val0_0_3_active(Kazu1) = 0 Then
            If m_Back_No = 2 Then
                ch_Teki1_1_55_V36_BW_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 25 + 180 - 3 * (ch_Teki1_1_Rt1_2(55)) + 15
                ch_Teki1_1_55_V36_BW_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 45 - 58 - 6
            End If
            If m_Back_No = 3 Then
                ch_Teki1_1_55_V36_BW_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 23 + 150 - 2 * (ch_Teki1_1_Rt1_2(55)) + 34 + 34
                ch_Teki1_1_55_V36_BW_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 52 + 30 + 2 * (ch_Teki1_1_Rt1_3(55))
            End If
            If m_Back_No = 4 Then
                ch_Teki1_1_55_V36_BW_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 24 + ch_Jiki1_1_Bakuhatuen1_1_0_MAX - 2 * (ch_Teki1_1_Rt1_2(55)) + 34 + 34
                ch_Teki1_1_55_V36_BW_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 51 - 130
            End If
            If m_Back_No = 5 Then
                ch_Teki1_1_55_V36_BW_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 50 + 190 - 2 * (ch_Teki1_1_Rt1_2(55)) + 60 + 64
                ch_Teki1_1_55_V36_BW_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 50 + 150 - 85 - 8 * (ch_Teki1_1_Rt1_3(55))
            End If
            If m_Back_No = 6 Then
                ch_Teki1_1_55_V36_BW_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 30 + 230 - 2 * (ch_Teki1_1_Rt1_2(55)) + 40
                ch_Teki1_1_55_V36_BW_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 103 - 75 + 10
            End If
            If m_Back_No = 7 Then
                ch_Teki1_1_55_V36_BW_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 35 + 70 + 80 - 2 * (ch_Teki1_1_Rt1_3(55)) + 45 + 37
                ch_Teki1_1_55_V36_BW_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 85 - 186 + 3 * (ch_Teki1_1_Rt1_3(55))
            End If
            ' Speed is 24 on both axes, so every projectile moves about 24 units per Move whatever
            ' its heading.
            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V36_BW_Val0_0_3_dx(Kazu1) = 24 '¬1
                ch_Teki1_1_55_V36_BW_Val0_0_3_dy(Kazu1) = 24 '¬1
            End If
            ' Start headings are 1.5*PI (270 degrees) for backgrounds 1, 2 and 6, 1.6111*PI (290
            ' degrees) for 3, 4 and 7, and 1.75*PI (315 degrees) for 5. With no turning, as in
            ' background 1, the 270-degree heading gives steps of 0 in x and -24 in y, since cos
            ' is about 0 and sin is -1.
            If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 6 Then 'BW_Val0_0_0 ˜AŽË(¢)
                If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_55_V36_BW_Val0_0_3_dr(Kazu1) = PI * 1.5
            End If
            If m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 7 Then 'BW_Val0_0_0 ˜AŽË(¢)
                If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_55_V36_BW_Val0_0_3_dr(Kazu1) = PI * 1.6111111111111112
            End If
            If m_Back_No = 5 Then 'BW_Val0_0_0 ˜AŽË(¢)
                If Kazu1 >= 0 And Kazu1 <= 35 Then ch_Teki1_1_55_V36_BW_Val0_0_3_dr(Kazu1) = PI * 1.75
            End If

            ' Clearing drt restarts Move's turning schedule from its sharp phase. The other
            ' counters and hit flags are zeroed so nothing carries over from the slot's last
            ' flight.
            ch_Teki1_1_55_V36_BW_Val0_0_3_drt(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_3_acnt(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_3_stf(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_3_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_3_bonbon_cnt(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_3_active(Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Each call while m_Back_No is at least 1 advances the shared counter. On even counts slot
    ''' cnt/2 - 1 is launched, so count 2 launches slot 0 and count 72 launches slot 35. Slot 31 is
    ''' the exception: it launches when the counter equals ch_Teki1_1_Bakuhatuen1_1_0_MAX rather
    ''' than a fixed number.
    ''' </summary>
    Public Sub SetTeki1_1_55_V36_BW_Val0_0_3()


        If m_Back_No >= 1 Then 'depend: ˜AŽËƒVƒ‡ƒbƒgCd2 , 2005.08.17

            ch_Teki1_1_55_V36_BW_Val0_0_3_cnt += 1

            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 2 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(0)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 4 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(1)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 6 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(2)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 8 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(3)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 10 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(4)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 12 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(5)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 14 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(6)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 16 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(7)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 18 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(8)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 20 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(9)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 22 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(10)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 24 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(11)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 26 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(12)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 28 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(13)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 30 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(14)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 32 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(15)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 34 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(16)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 36 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(17)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 38 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(18)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 40 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(19)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 42 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(20)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 44 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(21)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 46 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(22)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 48 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(23)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 50 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(24)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 52 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(25)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 54 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(26)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 56 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(27)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 58 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(28)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 60 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(29)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 62 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(30)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = ch_Teki1_1_Bakuhatuen1_1_0_MAX Then
                PutTeki1_1_55_V36_BW_Val0_0_3(31)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 66 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(32)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 68 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(33)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 70 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(34)
            End If
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 72 Then
                PutTeki1_1_55_V36_BW_Val0_0_3(35)
            End If

            ' Counts 73 to 81 launch nothing, and at 82 the counter returns to 0. A full cycle
            ' therefore takes 82 calls: 36 launches spaced two calls apart, then a pause. A slot
            ' still in flight when its count comes round again is skipped by Put.
            If ch_Teki1_1_55_V36_BW_Val0_0_3_cnt >= 82 Then
                ch_Teki1_1_55_V36_BW_Val0_0_3_cnt = 0
            End If

        End If


    End Sub

    ''' <summary>
    ''' Uses the same stepping as MoveTeki1_1_55_V36_BW_Val0_0_2, but the heading increases, so this
    ''' pool curves the other way. From a 270-degree start in background 2, ten steps of PI/10 bring
    ''' it to 450 degrees (that is, 90), and the slow phase adds 90 more to end at 180 degrees.
    ''' </summary>
    Public Sub MoveTeki1_1_55_V36_BW_Val0_0_3()

        Dim LoopCnt As Integer

        For LoopCnt = 0 To 35

            If ch_Teki1_1_55_V36_BW_Val0_0_3_active(LoopCnt) = 1 Then


                'ˆÚ“®

                ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) += 1

                If m_Back_No = 2 Or m_Back_No = 6 Then 'BW_Val0_0_0 ˜AŽË(¢)
                    If ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) >= 1 And ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) <= 10 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_3_dr(LoopCnt) += PI / 10
                    End If
                    If ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) >= 11 And ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) <= 100 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_3_dr(LoopCnt) += PI / 180
                    End If
                    If ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) >= 101 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) = 102
                    End If
                End If

                If m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 7 Then 'BW_Val0_0_0 ˜AŽË(¢)
                    If ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) >= 1 And ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) <= 10 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_3_dr(LoopCnt) += PI / 10.588235294117647
                    End If
                    If ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) >= 11 And ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) <= 100 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_3_dr(LoopCnt) += PI / 180
                    End If
                    If ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) >= 101 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) = 102
                    End If
                End If

                If m_Back_No = 5 Then 'BW_Val0_0_0 ˜AŽË(¢)
                    If ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) >= 1 And ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) <= 10 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_3_dr(LoopCnt) += PI / 12
                    End If
                    If ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) >= 11 And ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) <= 100 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_3_dr(LoopCnt) += PI / 180
                    End If
                    If ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) >= 101 Then
                        ch_Teki1_1_55_V36_BW_Val0_0_3_drt(LoopCnt) = 102
                    End If
                End If


                ' Rounding works as in the other pool. With speed 24 and heading 1.6*PI after the
                ' first turn in background 2, x moves by 7 and y by -23.
                ch_Teki1_1_55_V36_BW_Val0_0_3_x(LoopCnt) = ch_Teki1_1_55_V36_BW_Val0_0_3_x(LoopCnt) + (CInt(ch_Teki1_1_55_V36_BW_Val0_0_3_dx(LoopCnt) * Math.Cos(0 + ch_Teki1_1_55_V36_BW_Val0_0_3_dr(LoopCnt))))
                ch_Teki1_1_55_V36_BW_Val0_0_3_y(LoopCnt) = ch_Teki1_1_55_V36_BW_Val0_0_3_y(LoopCnt) + (CInt(ch_Teki1_1_55_V36_BW_Val0_0_3_dy(LoopCnt) * Math.Sin(0 + ch_Teki1_1_55_V36_BW_Val0_0_3_dr(LoopCnt))))

                ' Uses the same 1000-unit margin as the other pool. The parked x and y match those
                ' Init sets, and active 0 lets Put reuse the slot.
                If ch_Teki1_1_55_V36_BW_Val0_0_3_x(LoopCnt) <= -1000 Or ch_Teki1_1_55_V36_BW_Val0_0_3_x(LoopCnt) >= B270 + 1000 Or ch_Teki1_1_55_V36_BW_Val0_0_3_y(LoopCnt) <= -1000 Or ch_Teki1_1_55_V36_BW_Val0_0_3_y(LoopCnt) >= B480 + 1000 Then

                    ch_Teki1_1_55_V36_BW_Val0_0_3_x(LoopCnt) = B270 + 2550
                    ch_Teki1_1_55_V36_BW_Val0_0_3_y(LoopCnt) = CInt((B480 - 10) / 2)
                    ch_Teki1_1_55_V36_BW_Val0_0_3_dx(LoopCnt) = 0
                    ch_Teki1_1_55_V36_BW_Val0_0_3_dy(LoopCnt) = 0
                    ch_Teki1_1_55_V36_BW_Val0_0_3_active(LoopCnt) = 0

                End If


                '”»’è
                If ch_Teki1_1_55_V36_BW_Val0_0_3_x(LoopCnt) > 0 Then
                    ' Uses the same condition and box as the other pool: x from ch_Jiki1_1_Px+20
                    ' to +30 and y from ch_Jiki1_1_Py+30 to +60, inclusive.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_55_V36_BW_Val0_0_3_x(LoopCnt) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_55_V36_BW_Val0_0_3_x(LoopCnt) <= ch_Jiki1_1_Px + 30 Then
                            If ch_Teki1_1_55_V36_BW_Val0_0_3_y(LoopCnt) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_55_V36_BW_Val0_0_3_y(LoopCnt) <= ch_Jiki1_1_Py + 60 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            End If


        Next

    End Sub


#End Region
#Region "Teki1_1_E55_B_Laser1_1"
    ''' <summary>
    ''' Parks the laser at -5550 on both axes and clears its flags and counters, which lets Put
    ''' place it again.
    ''' </summary>
    Public Sub InitTeki1_1_E55_B_Laser1_1()

        ch_Teki1_1_E55_B_Laser1_1_Px = -5550
        ch_Teki1_1_E55_B_Laser1_1_Py = -5550
        ch_Teki1_1_E55_B_Laser1_1_Dx = 0
        ch_Teki1_1_E55_B_Laser1_1_Dy = 0
        ch_Teki1_1_E55_B_Laser1_1_Active = 0
        ch_Teki1_1_E55_B_Laser1_1_acnt = 0
        ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0
        ch_Teki1_1_E55_B_Laser1_1_cnt = 0
    End Sub

    ''' <summary>
    ''' Only an inactive laser is placed, so repeated calls while it is active change nothing. Its
    ''' start point is enemy 55's x minus 49 (minus 113 in background 2). Its y is enemy 55's y plus
    ''' 46 in backgrounds 1 and 2, or plus 25 in backgrounds 3 to 5. For m_Back_No outside 1 to 5
    ''' the position stays as it was.
    ''' </summary>
    Public Sub PutTeki1_1_E55_B_Laser1_1()
        If ch_Teki1_1_E55_B_Laser1_1_Active = 0 Then
            'äú—Í‰ÂŽóƒ`ƒFƒbƒN
            If m_Back_No = 1 Then
                ch_Teki1_1_E55_B_Laser1_1_Px = ch_Teki1_1_Px(55) + -49
                ch_Teki1_1_E55_B_Laser1_1_Py = ch_Teki1_1_Py(55) + 15 + 31
            End If
            If m_Back_No = 2 Then
                ch_Teki1_1_E55_B_Laser1_1_Px = ch_Teki1_1_Px(55) + -113
                ch_Teki1_1_E55_B_Laser1_1_Py = ch_Teki1_1_Py(55) + 15 + 31
            End If
            If m_Back_No = 3 Then
                ch_Teki1_1_E55_B_Laser1_1_Px = ch_Teki1_1_Px(55) + -49
                ch_Teki1_1_E55_B_Laser1_1_Py = ch_Teki1_1_Py(55) + 15 + 10
            End If
            If m_Back_No = 4 Then
                ch_Teki1_1_E55_B_Laser1_1_Px = ch_Teki1_1_Px(55) + -49
                ch_Teki1_1_E55_B_Laser1_1_Py = ch_Teki1_1_Py(55) + 15 + 10
            End If
            If m_Back_No = 5 Then
                ch_Teki1_1_E55_B_Laser1_1_Px = ch_Teki1_1_Px(55) + -49
                ch_Teki1_1_E55_B_Laser1_1_Py = ch_Teki1_1_Py(55) + 15 + 10
            End If
            ch_Teki1_1_E55_B_Laser1_1_Dx = 0
            ch_Teki1_1_E55_B_Laser1_1_Dy = 0
            ch_Teki1_1_E55_B_Laser1_1_acnt = 0
            ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0
            ch_Teki1_1_E55_B_Laser1_1_cnt = 0
            ch_Teki1_1_E55_B_Laser1_1_Active = 1
        End If
    End Sub

    ''' <summary>
    ''' Launching is just a call to Put, so it follows Put's rule of acting only when the laser is
    ''' inactive.
    ''' </summary>
    Public Sub SetTeki1_1_E55_B_Laser1_1()
        PutTeki1_1_E55_B_Laser1_1()
    End Sub

    ''' <summary>
    ''' Pins the laser to enemy 55 on each call with the same offsets as Put, so it moves with that
    ''' enemy rather than travelling on its own; Dx and Dy are not used here. Neither the
    ''' re-anchoring nor the hit test looks at the Active flag. The hit test treats the laser as a
    ''' span from Px to Px plus ch_Teki1_1_55_Bakuhatuen1_1_0_MAX that must overlap ch_Jiki1_1_Px to
    ''' ch_Jiki1_1_Px+50. Py plus acnt must also fall between ch_Jiki1_1_Py+10 and +50; acnt is only
    ''' ever set to 0 here, so Py itself is tested.
    ''' </summary>
    Public Sub MoveTeki1_1_E55_B_Laser1_1()

        If m_Back_No = 1 Then
            ch_Teki1_1_E55_B_Laser1_1_Px = ch_Teki1_1_Px(55) + -49
            ch_Teki1_1_E55_B_Laser1_1_Py = ch_Teki1_1_Py(55) + 15 + 31
        End If
        If m_Back_No = 2 Then
            ch_Teki1_1_E55_B_Laser1_1_Px = ch_Teki1_1_Px(55) + -113
            ch_Teki1_1_E55_B_Laser1_1_Py = ch_Teki1_1_Py(55) + 15 + 31
        End If
        If m_Back_No = 3 Then
            ch_Teki1_1_E55_B_Laser1_1_Px = ch_Teki1_1_Px(55) + -49
            ch_Teki1_1_E55_B_Laser1_1_Py = ch_Teki1_1_Py(55) + 15 + 10
        End If
        If m_Back_No = 4 Then
            ch_Teki1_1_E55_B_Laser1_1_Px = ch_Teki1_1_Px(55) + -49
            ch_Teki1_1_E55_B_Laser1_1_Py = ch_Teki1_1_Py(55) + 15 + 10
        End If
        If m_Back_No = 5 Then
            ch_Teki1_1_E55_B_Laser1_1_Px = ch_Teki1_1_Px(55) + -49
            ch_Teki1_1_E55_B_Laser1_1_Py = ch_Teki1_1_Py(55) + 15 + 10
        End If

        'ˆÚ“®

        If ch_Teki1_1_E55_B_Laser1_1_Px <= -200 Or ch_Teki1_1_E55_B_Laser1_1_Px >= B270 + ch_Teki1_1_Mem_MAX Or ch_Teki1_1_E55_B_Laser1_1_Py <= -200 Or ch_Teki1_1_E55_B_Laser1_1_Py >= B480 + ch_Teki1_1_Mem_MAX Then
            ' Reached when the position passes -200 on either axis, or goes beyond B270 or B480
            ' plus ch_Teki1_1_Mem_MAX. For m_Back_No 1 to 5 the position was just recomputed from
            ' enemy 55, so this resets the laser only when that enemy is itself far outside those
            ' bounds.
            InitTeki1_1_E55_B_Laser1_1()
        End If

        '”»’è
        If (ch_Teki1_1_E55_B_Laser1_1_Px + ch_Teki1_1_55_Bakuhatuen1_1_0_MAX >= ch_Jiki1_1_Px And ch_Teki1_1_E55_B_Laser1_1_Px <= ch_Jiki1_1_Px + 50) And (ch_Teki1_1_E55_B_Laser1_1_Py + ch_Teki1_1_E55_B_Laser1_1_acnt >= ch_Jiki1_1_Py + 10 And ch_Teki1_1_E55_B_Laser1_1_Py + ch_Teki1_1_E55_B_Laser1_1_acnt <= ch_Jiki1_1_Py + 50) Then
            'ƒAƒCƒeƒ€”­AƒVƒ‡ƒbƒg/ƒ{ƒ“ƒ{ƒ“/To Block
            ch_Jiki1_1_BonBon = 1
        End If


    End Sub
#End Region
#Region "Teki1_1_E55_B_Laser1_6_0"

    ''' <summary>
    ''' Parks this laser the same way as InitTeki1_1_E55_B_Laser1_1, at -5550 on both axes with
    ''' every flag and counter cleared.
    ''' </summary>
    Public Sub InitTeki1_1_E55_B_Laser1_6_0()

        ch_Teki1_1_E55_B_Laser1_6_0_Px = -5550
        ch_Teki1_1_E55_B_Laser1_6_0_Py = -5550
        ch_Teki1_1_E55_B_Laser1_6_0_Dx = 0
        ch_Teki1_1_E55_B_Laser1_6_0_Dy = 0
        ch_Teki1_1_E55_B_Laser1_6_0_Active = 0
        ch_Teki1_1_E55_B_Laser1_6_0_acnt = 0
        ch_Teki1_1_E55_B_Laser1_6_0_acnt2 = 0
        ch_Teki1_1_E55_B_Laser1_6_0_cnt = 0
    End Sub

#End Region

End Class
