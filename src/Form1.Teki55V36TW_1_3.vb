' Three groups of 36 shot slots (the _1, _2 and _3 arrays) share one pattern: each shot starts at
' a point offset from entry 55 of ch_Teki1_1_Px and ch_Teki1_1_Py, and its heading angle wobbles
' as it flies. The Set routine counts its own calls and, on every second call, asks Put to launch
' the next slot. Put fills an inactive slot with a start point and heading chosen by m_Back_No,
' then marks it active. Each Move call advances a slot's wobble timer, turns its angle, steps its
' position, parks and deactivates slots that leave the area, and sets ch_Jiki1_1_BonBon when a
' shot enters the box around the player position. Init parks all slots and zeroes the counter, so
' it should run before Set and Move for a group.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '背景m_Back_No

    'V36

    'V36
    '***************************************************************************************************
    '       Move
    '        TW min複数           
    '***************************************************************************************************
    Public Sub MoveTeki1_1_55_V36_TW_Val0_0_1()

        ' Slots 0 to 35 are visited in order, and only slots whose active flag is 1 are updated;
        ' parked slots cost only the flag test.
        For Kazu1 = 0 To 35

            If ch_Teki1_1_55_V36_TW_Val0_0_1_active(Kazu1) = 1 Then

                ' drt counts frames within one wobble cycle, and the ranges below read it right
                ' after this increment, so its first value in a cycle is 1.
                ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) += 1

                ' On background 1 the cycle lasts 11 frames: frames 1 to 5 turn the angle by minus
                ' 4 degrees each (minus 20 in total), frames 6 to 10 turn it back by plus 20, and
                ' on frame 11 the angle is left alone and drt returns to 0. The net turn over a
                ' cycle is zero.
                If m_Back_No = 1 Then
                    If ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) >= 1 And ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) <= 5 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_1_dr(Kazu1) -= Math.PI / 180 * 4
                    End If
                    If ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) >= 6 And ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) <= 10 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_1_dr(Kazu1) += Math.PI / 180 * 4
                    End If
                    If ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) >= 11 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) = 0
                    End If
                End If
                ' On these backgrounds the cycle lasts 21 frames: minus 50 degrees over frames 1
                ' to 5, back to the start over 6 to 10, plus 50 over 11 to 15, and back again over
                ' 16 to 20. Background 3 matches neither branch, so there dr keeps its launch
                ' value and the shot flies straight.
                If (m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7) Then
                    If ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) >= 1 And ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) <= 5 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_1_dr(Kazu1) -= Math.PI / 180 * 10
                    End If
                    If ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) >= 6 And ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) <= 10 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_1_dr(Kazu1) += Math.PI / 180 * 10
                    End If
                    If ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) >= 11 And ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) <= 15 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_1_dr(Kazu1) += Math.PI / 180 * 10
                    End If
                    If ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) >= 16 And ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) <= 20 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_1_dr(Kazu1) -= Math.PI / 180 * 10
                    End If
                    If ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) >= 21 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) = 0
                    End If
                End If

                ' Speed is split along the angle and each part is rounded by CInt (round half to
                ' even). With dx = dy = 24 and dr = pi/2, the cosine is a tiny nonzero value that
                ' rounds to 0, so x stays put and y grows by 24 per frame.
                ch_Teki1_1_55_V36_TW_Val0_0_1_x(Kazu1) += CInt(ch_Teki1_1_55_V36_TW_Val0_0_1_dx(Kazu1) * Math.Cos(0 + ch_Teki1_1_55_V36_TW_Val0_0_1_dr(Kazu1)))
                ch_Teki1_1_55_V36_TW_Val0_0_1_y(Kazu1) += CInt(ch_Teki1_1_55_V36_TW_Val0_0_1_dy(Kazu1) * Math.Sin(0 + ch_Teki1_1_55_V36_TW_Val0_0_1_dr(Kazu1)))

                ' The test is asymmetric: a slot is dropped 1000 units past the left, top or right
                ' edges, but only 100 units past the bottom (B480 + 100).
                If ch_Teki1_1_55_V36_TW_Val0_0_1_x(Kazu1) <= -1000 Or ch_Teki1_1_55_V36_TW_Val0_0_1_x(Kazu1) >= B270 + 1000 Or ch_Teki1_1_55_V36_TW_Val0_0_1_y(Kazu1) <= -1000 Or ch_Teki1_1_55_V36_TW_Val0_0_1_y(Kazu1) >= B480 + 100 Then
                    ' Parking uses the same spot and zero speeds as Init, so a dropped slot looks
                    ' exactly like a fresh one to Put.
                    ch_Teki1_1_55_V36_TW_Val0_0_1_x(Kazu1) = B270 + 2550
                    ch_Teki1_1_55_V36_TW_Val0_0_1_y(Kazu1) = CInt((B480 - 10) / 2)
                    ch_Teki1_1_55_V36_TW_Val0_0_1_dx(Kazu1) = 0
                    ch_Teki1_1_55_V36_TW_Val0_0_1_dy(Kazu1) = 0
                    ch_Teki1_1_55_V36_TW_Val0_0_1_active(Kazu1) = 0
                End If

                ' The hit test runs even on the frame a slot was just parked, using the parked
                ' coordinates. Requiring x > 0 skips shots left of the origin.
                If ch_Teki1_1_55_V36_TW_Val0_0_1_x(Kazu1) > 0 Then
                    ' VB Or does not short-circuit; the test runs when the player is active or
                    ' when the flag is still 0, so either condition alone is enough.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The hit box is 11 units wide and 31 tall, offset from the player's
                        ' corner. For example, with Px = 100 and Py = 200, a shot hits when x is
                        ' 120 to 130 and y is 230 to 260.
                        If ch_Teki1_1_55_V36_TW_Val0_0_1_x(Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_55_V36_TW_Val0_0_1_x(Kazu1) <= ch_Jiki1_1_Px + 30 Then
                            If ch_Teki1_1_55_V36_TW_Val0_0_1_y(Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_55_V36_TW_Val0_0_1_y(Kazu1) <= ch_Jiki1_1_Py + 60 Then
                                ' Only the flag is set here; the shot stays active and keeps
                                ' moving, and several shots on one frame just set the same flag
                                ' again.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            End If

        Next Kazu1

    End Sub
    ''' <summary>
    ''' Puts all 36 slots of group 2 into the parked, inactive state used by Move, and restarts the
    ''' launch schedule.
    ''' </summary>
    Public Sub InitTeki1_1_55_V36_TW_Val0_0_2()

        For Kazu1 = 0 To 35

            ' This is the same parking spot Move uses. Its x lies 1550 beyond Move's right drop
            ' line, so a parked slot would be dropped again at once if it were marked active
            ' without new coordinates.
            ch_Teki1_1_55_V36_TW_Val0_0_2_x(Kazu1) = B270 + 2550
            ch_Teki1_1_55_V36_TW_Val0_0_2_y(Kazu1) = CInt((B480 - 10) / 2)
            ch_Teki1_1_55_V36_TW_Val0_0_2_dx(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_2_dy(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_2_dr(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_2_acnt(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_2_stf(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_2_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_2_bonbon_cnt(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_2_active(Kazu1) = 0

        Next Kazu1

        ' With the counter at 0, the next Set call brings it to 1, and slot 0 launches on the
        ' second call.
        ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 0

    End Sub
    ''' <summary>
    ''' Launches slot Kazu1 of group 2 on the side opposite group 3's Put. For backgrounds 1, 2, 4,
    ''' 6 and 7 the two start points sit mirrored about Px(55) + 10.
    ''' </summary>
    Public Sub PutTeki1_1_55_V36_TW_Val0_0_2(ByVal Kazu1 As Integer)

        ' An active slot is left untouched, so a shot still in flight when its turn comes round is
        ' not relaunched, and that call does nothing.
        If ch_Teki1_1_55_V36_TW_Val0_0_2_active(Kazu1) = 0 Then

            ' This works out to x = Px - 58 and y = Py + 105 - 3 * Rt1_3. For example, Px = 300,
            ' Py = 100 and Rt1_3 = 5 give (242, 190).
            If m_Back_No = 1 Then
                ch_Teki1_1_55_V36_TW_Val0_0_2_x(Kazu1) = ch_Teki1_1_Px(55) - 10 - 68 + 20
                ch_Teki1_1_55_V36_TW_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 15 - 3 * ch_Teki1_1_Rt1_3(55) + 120
            End If
            ' This works out to x = Px - 55 + Rt1_2 and y = Py + 35, so a larger Rt1_2 moves the
            ' start point right, toward the group 3 start point.
            If m_Back_No = 2 Then
                ch_Teki1_1_55_V36_TW_Val0_0_2_x(Kazu1) = ch_Teki1_1_Px(55) - 5 - 65 + 1 * ch_Teki1_1_Rt1_2(55) + 15
                ch_Teki1_1_55_V36_TW_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 25 - 20 + 80
            End If
            ' This works out to x = Px - 98 + 2 * Rt1_2 and y = Py + 269 - 8 * Rt1_3.
            If m_Back_No = 4 Then
                ch_Teki1_1_55_V36_TW_Val0_0_2_x(Kazu1) = ch_Teki1_1_Px(55) - 20 - 108 + 2 * ch_Teki1_1_Rt1_2(55) + 30
                ch_Teki1_1_55_V36_TW_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 81 + 170 - 8 * ch_Teki1_1_Rt1_3(55) + 190 - 10
            End If
            ' This works out to x = Px - 27 + 1.5 * Rt1_2 and y = Py + 333 - 8 * Rt1_3. The 1.5
            ' factor makes the result fractional before it is stored. For example, Px = 300 and
            ' Rt1_2 = 10 give x = 288.
            If m_Back_No = 5 Then
                ch_Teki1_1_55_V36_TW_Val0_0_2_x(Kazu1) = ch_Teki1_1_Px(55) - 57 - 104 + 1.5 * ch_Teki1_1_Rt1_2(55) + 144 - 10
                ch_Teki1_1_55_V36_TW_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 57 + 156 + 100 - 8 * ch_Teki1_1_Rt1_3(55) + 144 - 10
            End If
            ' This works out to x = Px - 220 + 2 * Rt1_2 and y = Py + 47, the widest spread of all
            ' the backgrounds.
            If m_Back_No = 6 Then
                ch_Teki1_1_55_V36_TW_Val0_0_2_x(Kazu1) = ch_Teki1_1_Px(55) - 30 - 230 + 2 * ch_Teki1_1_Rt1_2(55) + 40
                ch_Teki1_1_55_V36_TW_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 103 - 75 + 235 - 10
            End If
            ' This works out to x = Px - 170 + Rt1_2 and y = Py + 72 - Rt1_3. No branch sets the
            ' position for background 3, so there the slot keeps whatever coordinates it already
            ' held.
            If m_Back_No = 7 Then
                ch_Teki1_1_55_V36_TW_Val0_0_2_x(Kazu1) = ch_Teki1_1_Px(55) - 35 - 180 + 1 * ch_Teki1_1_Rt1_2(55) + 45
                ch_Teki1_1_55_V36_TW_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 35 + 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 100 - 10
            End If

            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ' Both speed components are 24, so the path depends only on dr: the cosine term
                ' drives x and the sine term drives y.
                ch_Teki1_1_55_V36_TW_Val0_0_2_dx(Kazu1) = 24
                ch_Teki1_1_55_V36_TW_Val0_0_2_dy(Kazu1) = 24
            End If

            ' pi/2 gives a per-frame step of (0, +24), straight along increasing y before any
            ' wobble.
            If (m_Back_No >= 1 And m_Back_No <= 4) Or m_Back_No = 6 Or m_Back_No = 7 Then
                If Kazu1 >= 0 And Kazu1 <= 35 Then
                    ch_Teki1_1_55_V36_TW_Val0_0_2_dr(Kazu1) = Math.PI / 2.0
                End If
            End If
            ' pi/4 gives cos and sin of about 0.707, and 24 times that rounds to 17, so each frame
            ' steps (+17, +17) diagonally.
            If m_Back_No = 5 Then
                If Kazu1 >= 0 And Kazu1 <= 35 Then
                    ch_Teki1_1_55_V36_TW_Val0_0_2_dr(Kazu1) = Math.PI / 4.0
                End If
            End If

            ' Clearing drt makes each new shot start its wobble cycle at frame 1. The other
            ' counters are only cleared here and in Init.
            ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_2_acnt(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_2_stf(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_2_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_2_bonbon_cnt(Kazu1) = 0

            ' The slot is marked active only after all its fields are set, so the next Move sees a
            ' complete slot.
            ch_Teki1_1_55_V36_TW_Val0_0_2_active(Kazu1) = 1

        End If

    End Sub

    '***************************************************************************************************
    '            Set
    '          TW min複数               
    '***************************************************************************************************
    Public Sub SetTeki1_1_55_V36_TW_Val0_0_2()

        ' With m_Back_No at 0 or below, the counter stays frozen and nothing launches.
        If m_Back_No >= 1 Then

            ' The counter advances once per call. Every check below compares it with an even
            ' target, so exactly one slot is due on each even count.
            ch_Teki1_1_55_V36_TW_Val0_0_2_cnt += 1

            ' Target n * 2 launches slot n - 1. For example, the 6th call launches slot 2, and by
            ' the 72nd call all 36 slots have had a turn.
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 1 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(0)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 2 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(1)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 3 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(2)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 4 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(3)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 5 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(4)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 6 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(5)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 7 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(6)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 8 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(7)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 9 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(8)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 10 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(9)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 11 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(10)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 12 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(11)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 13 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(12)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 14 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(13)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 15 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(14)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 16 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(15)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 17 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(16)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 18 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(17)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 19 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(18)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 20 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(19)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 21 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(20)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 22 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(21)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 23 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(22)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 24 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(23)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 25 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(24)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 26 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(25)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 27 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(26)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 28 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(27)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 29 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(28)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 30 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(29)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 31 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(30)

            End If
            ' Slot 31 uses ch_Teki1_1_Bakuhatuen1_1_0_MAX as its target instead of 64. It launches
            ' only if the counter reaches that value before the reset at 72. If that value equals
            ' another target, two slots launch on the same call.
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = ch_Teki1_1_Bakuhatuen1_1_0_MAX Then

                PutTeki1_1_55_V36_TW_Val0_0_2(31)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 33 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(32)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 34 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(33)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 35 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(34)

            End If
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 36 * 2 Then

                PutTeki1_1_55_V36_TW_Val0_0_2(35)

            End If

            ' Resetting on the same call that launched slot 35 makes the schedule repeat every 72
            ' calls.
            If ch_Teki1_1_55_V36_TW_Val0_0_2_cnt >= 36 * 2 Then

                ch_Teki1_1_55_V36_TW_Val0_0_2_cnt = 0

            End If

        End If

    End Sub

    '***************************************************************************************************
    '       Move
    '        TW min複数           
    '***************************************************************************************************
    Public Sub MoveTeki1_1_55_V36_TW_Val0_0_2()

        ' Same steps as the group 1 Move, with one difference: each wobble phase turns the angle
        ' in the opposite direction, so a group 2 path mirrors the matching group 1 path.
        For Kazu1 = 0 To 35

            If ch_Teki1_1_55_V36_TW_Val0_0_2_active(Kazu1) = 1 Then

                ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) += 1

                ' On background 1, frames 1 to 5 turn the angle by plus 20 degrees in total and
                ' frames 6 to 10 turn it back, with frame 11 idle before drt restarts.
                If m_Back_No = 1 Then
                    If ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) >= 1 And ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) <= 5 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_2_dr(Kazu1) += Math.PI / 180 * 4
                    End If
                    If ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) >= 6 And ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) <= 10 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_2_dr(Kazu1) -= Math.PI / 180 * 4
                    End If
                    If ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) >= 11 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) = 0
                    End If

                End If
                ' Plus 50 degrees, back, minus 50, back, over 20 frames, and drt resets on frame
                ' 21. Background 3 is again excluded, so its shots keep their launch angle.
                If (m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7) Then

                    If ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) >= 1 And ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) <= 5 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_2_dr(Kazu1) += Math.PI / 180 * 10
                    End If
                    If ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) >= 6 And ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) <= 10 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_2_dr(Kazu1) -= Math.PI / 180 * 10
                    End If
                    If ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) >= 11 And ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) <= 15 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_2_dr(Kazu1) -= Math.PI / 180 * 10
                    End If
                    If ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) >= 16 And ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) <= 20 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_2_dr(Kazu1) += Math.PI / 180 * 10
                    End If
                    If ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) >= 21 Then
                        ch_Teki1_1_55_V36_TW_Val0_0_2_drt(Kazu1) = 0
                    End If

                End If

                ' With dr = pi/4 on background 5 and no wobble yet, each step is CInt(24 * 0.707)
                ' = 17 in both x and y.
                ch_Teki1_1_55_V36_TW_Val0_0_2_x(Kazu1) += CInt(ch_Teki1_1_55_V36_TW_Val0_0_2_dx(Kazu1) * Math.Cos(0 + ch_Teki1_1_55_V36_TW_Val0_0_2_dr(Kazu1)))
                ch_Teki1_1_55_V36_TW_Val0_0_2_y(Kazu1) += CInt(ch_Teki1_1_55_V36_TW_Val0_0_2_dy(Kazu1) * Math.Sin(0 + ch_Teki1_1_55_V36_TW_Val0_0_2_dr(Kazu1)))

                ' Shots are dropped beyond the same bounds as group 1: 1000 units past the left,
                ' top and right edges, but 100 past B480.
                If ch_Teki1_1_55_V36_TW_Val0_0_2_x(Kazu1) <= -1000 Or ch_Teki1_1_55_V36_TW_Val0_0_2_x(Kazu1) >= B270 + 1000 Or ch_Teki1_1_55_V36_TW_Val0_0_2_y(Kazu1) <= -1000 Or ch_Teki1_1_55_V36_TW_Val0_0_2_y(Kazu1) >= B480 + 100 Then
                    ch_Teki1_1_55_V36_TW_Val0_0_2_x(Kazu1) = B270 + 2550
                    ch_Teki1_1_55_V36_TW_Val0_0_2_y(Kazu1) = CInt((B480 - 10) / 2)
                    ch_Teki1_1_55_V36_TW_Val0_0_2_dx(Kazu1) = 0
                    ch_Teki1_1_55_V36_TW_Val0_0_2_dy(Kazu1) = 0
                    ch_Teki1_1_55_V36_TW_Val0_0_2_active(Kazu1) = 0
                End If

                ' The hit box, the flag test and the result are the same as for group 1.
                If ch_Teki1_1_55_V36_TW_Val0_0_2_x(Kazu1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_55_V36_TW_Val0_0_2_x(Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_55_V36_TW_Val0_0_2_x(Kazu1) <= ch_Jiki1_1_Px + 30 Then
                            If ch_Teki1_1_55_V36_TW_Val0_0_2_y(Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_55_V36_TW_Val0_0_2_y(Kazu1) <= ch_Jiki1_1_Py + 60 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            End If

        Next Kazu1

    End Sub

    '***************************************************************************************************
    '           Init
    '          TW min複数               
    '***************************************************************************************************
    Public Sub InitTeki1_1_55_V36_TW_Val0_0_3()

        ' Same parking and zeroing as group 2 Init, applied to the group 3 arrays.
        For Kazu1 = 0 To 35

            ch_Teki1_1_55_V36_TW_Val0_0_3_x(Kazu1) = B270 + 2550
            ch_Teki1_1_55_V36_TW_Val0_0_3_y(Kazu1) = CInt((B480 - 10) / 2)
            ch_Teki1_1_55_V36_TW_Val0_0_3_dx(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_3_dy(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_3_dr(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_3_drt(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_3_stf(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_3_acnt(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_3_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_3_bonbon_cnt(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_3_active(Kazu1) = 0

        Next Kazu1

        ' This restarts the group 3 launch schedule from zero.
        ch_Teki1_1_55_V36_TW_Val0_0_3_cnt = 0

    End Sub

    '***************************************************************************************************
    '            Set
    '            TW min複数       
    '***************************************************************************************************
    Public Sub PutTeki1_1_55_V36_TW_Val0_0_3(ByVal Kazu1 As Integer)

        ' Mirror of group 2 Put: the sign of the horizontal offset and of the Rt1_2 term is
        ' flipped, and on background 5 the heading points the other way.
        If ch_Teki1_1_55_V36_TW_Val0_0_3_active(Kazu1) = 0 Then

            If m_Back_No = 1 Then
                ' This works out to x = Px + 78, the mirror of group 2's Px - 58 about Px + 10.
                ' The y value is the same as for group 2.
                ch_Teki1_1_55_V36_TW_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 10 + 68 + 20
                ch_Teki1_1_55_V36_TW_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 15 - 3 * ch_Teki1_1_Rt1_3(55) + 120
            End If
            If m_Back_No = 2 Then
                ' This works out to x = Px + 75 - Rt1_2. As Rt1_2 grows, the start point moves
                ' left toward the group 2 start point.
                ch_Teki1_1_55_V36_TW_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 5 + 65 - 1 * ch_Teki1_1_Rt1_2(55) + 15
                ch_Teki1_1_55_V36_TW_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 25 - 20 + 80
            End If
            If m_Back_No = 4 Then
                ' This works out to x = Px + 118 - 2 * Rt1_2, with the same y as group 2.
                ch_Teki1_1_55_V36_TW_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 20 + 108 - 2 * ch_Teki1_1_Rt1_2(55) + 30
                ch_Teki1_1_55_V36_TW_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 81 + 170 - 8 * ch_Teki1_1_Rt1_3(55) + 190 - 10
            End If
            If m_Back_No = 5 Then
                ' This works out to x = Px + 37 - 1.5 * Rt1_2, so the pair is centred on Px + 5
                ' here rather than Px + 10. For example, Px = 300 and Rt1_2 = 10 give 322, against
                ' group 2's 288.
                ch_Teki1_1_55_V36_TW_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 57 + 104 - 1.5 * ch_Teki1_1_Rt1_2(55) - 10
                ch_Teki1_1_55_V36_TW_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 57 + 156 + 100 - 8 * ch_Teki1_1_Rt1_3(55) + 144 - 10
            End If
            If m_Back_No = 6 Then
                ' This works out to x = Px + 240 - 2 * Rt1_2, with y = Py + 47.
                ch_Teki1_1_55_V36_TW_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 30 + 230 - 2 * ch_Teki1_1_Rt1_2(55) + 40
                ch_Teki1_1_55_V36_TW_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 103 - 75 + 235 - 10
            End If
            If m_Back_No = 7 Then
                ' This works out to x = Px + 190 - Rt1_2, with y = Py + 72 - Rt1_3.
                ch_Teki1_1_55_V36_TW_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 35 + 180 - 1 * ch_Teki1_1_Rt1_2(55) + 45
                ch_Teki1_1_55_V36_TW_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 35 + 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 100 - 10
            End If

            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ' Same speed of 24 on both components as group 2.
                ch_Teki1_1_55_V36_TW_Val0_0_3_dx(Kazu1) = 24
                ch_Teki1_1_55_V36_TW_Val0_0_3_dy(Kazu1) = 24
            End If

            If (m_Back_No >= 1 And m_Back_No <= 4) Or m_Back_No = 6 Or m_Back_No = 7 Then
                If Kazu1 >= 0 And Kazu1 <= 35 Then
                    ch_Teki1_1_55_V36_TW_Val0_0_3_dr(Kazu1) = Math.PI / 2.0
                End If
            End If
            If m_Back_No = 5 Then
                If Kazu1 >= 0 And Kazu1 <= 35 Then
                    ' 3pi/4 has a cosine of about -0.707 and a sine of about +0.707, so each step
                    ' is (-17, +17), the mirror of group 2's (+17, +17).
                    ch_Teki1_1_55_V36_TW_Val0_0_3_dr(Kazu1) = Math.PI * 3.0 / 4.0
                End If
            End If

            ch_Teki1_1_55_V36_TW_Val0_0_3_drt(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_3_acnt(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_3_stf(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_3_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_3_bonbon_cnt(Kazu1) = 0

            ' The slot is marked active last, after its position, heading and counters are in
            ' place.
            ch_Teki1_1_55_V36_TW_Val0_0_3_active(Kazu1) = 1

        End If

    End Sub
End Class
