' Two mirrored 36-slot pools of aimed shots are fired from the enemy at index 55 of the ch_Teki1_1
' arrays, and a third pool is reset. For each pool, a Set routine advances a counter on each call
' and hands groups of six slots to a Put routine. Put places each slot near the enemy and aims it
' at the player with a small fan spread. A Move routine then advances active slots, re-aims them
' once, retires them when they leave the field and raises ch_Jiki1_1_BonBon on contact. All state
' lives in Form1 fields indexed by slot, so only the active flag decides which routine owns a
' slot.
Partial Public Class Form1
    Inherits Form

#Region "Teki1_1_55_Bakuhatuen1_1_0"

#End Region

#Region "Teki1_1_55_V6_Val0_0_0"

    ''' <summary>
    ''' Does nothing while the slot is active, so a wave that arrives before its slot has retired is
    ''' simply one shot short.
    ''' </summary>
    Sub PutTeki1_1_55_V6_Val0_0_0(ByVal Kazu1 As Integer)

        If ch_Teki1_1_55_V6_Val0_0_0_active(Kazu1) = 0 Then

            ' Spawn offsets depend on m_Back_No. For 1, x = Px(55) - 32 and y = Py(55) - 16. For
            ' any value outside 1 to 3, x and y keep whatever the slot last held, which is the
            ' parked position after a retirement.
            If m_Back_No = 1 Then
                ch_Teki1_1_55_V6_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 18 - 30 - 12 + 28
                ch_Teki1_1_55_V6_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 24 - 30 - 40 + 78
            End If
            If m_Back_No = 2 Then
                ' For 2, this works out to x = Px(55) - 55 + Rt1_2(55) and y = Py(55) + 35.
                ch_Teki1_1_55_V6_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 5 - 65 + 1 * ch_Teki1_1_Rt1_2(55) + 15
                ch_Teki1_1_55_V6_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 25 - 20 + 80
            End If
            If m_Back_No = 3 Then
                ' For 3, this works out to x = Px(55) - 80 + 2 * Rt1_2(55) and y = Py(55) + 430 -
                ' 4 * Rt1_3(55).
                ch_Teki1_1_55_V6_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 20 - 90 + 2 * ch_Teki1_1_Rt1_2(55) + 30
                ch_Teki1_1_55_V6_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 80 + 320 - 4 * ch_Teki1_1_Rt1_3(55) + 190
            End If
            ' Both axes use speed 12, so a shot covers about 12 pixels per Move call along its
            ' heading.
            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V6_Val0_0_0_dx(Kazu1) = 12
                ch_Teki1_1_55_V6_Val0_0_0_dy(Kazu1) = 12
            End If
            ' Atan2 gives the angle from the player point (Px+25, Py+30) to the shot centre (x+5,
            ' y+5). Adding PI turns it around to point at the player. The term 10*k - 25 degrees,
            ' where k is the slot's position within its group of six, spreads the fan. For
            ' example, k = 0 gives -25°, k = 5 gives +25°, and Kazu1 = 3 gives +5°.
            If Kazu1 >= 0 And Kazu1 <= 5 Then
                ch_Teki1_1_55_V6_Val0_0_0_dr(Kazu1) = 10 * (Kazu1 - 0) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_0_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_0_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))

            End If
            ' Each later group subtracts its own first index, so every wave of six repeats the
            ' same -25° to +25° fan in 10° steps.
            If Kazu1 >= 6 And Kazu1 <= 11 Then
                ch_Teki1_1_55_V6_Val0_0_0_dr(Kazu1) = 10 * (Kazu1 - 6) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_0_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_0_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))

            End If
            If Kazu1 >= 12 And Kazu1 <= 17 Then
                ch_Teki1_1_55_V6_Val0_0_0_dr(Kazu1) = 10 * (Kazu1 - 12) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_0_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_0_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))

            End If
            If Kazu1 >= 18 And Kazu1 <= 23 Then
                ch_Teki1_1_55_V6_Val0_0_0_dr(Kazu1) = 10 * (Kazu1 - 18) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_0_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_0_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))

            End If
            If Kazu1 >= 24 And Kazu1 <= 29 Then
                ch_Teki1_1_55_V6_Val0_0_0_dr(Kazu1) = 10 * (Kazu1 - 24) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_0_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_0_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))

            End If
            If Kazu1 >= 30 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V6_Val0_0_0_dr(Kazu1) = 10 * (Kazu1 - 30) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_0_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_0_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))

            End If
            ' drt counts Move calls since launch, so clearing it makes the re-aim in Move happen
            ' 24 calls after this launch.
            ch_Teki1_1_55_V6_Val0_0_0_drt(Kazu1) = 0
            ch_Teki1_1_55_V6_Val0_0_0_acnt(Kazu1) = 0

            ch_Teki1_1_55_V6_Val0_0_0_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V6_Val0_0_0_bonbon_cnt(Kazu1) = 0

            ' The flag is raised only after every field is set, because Move reads only slots
            ' whose flag is 1.
            ch_Teki1_1_55_V6_Val0_0_0_active(Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Waves fire on counts 4, 14, 24, 34, 44 and 54, ten calls apart. When the count reaches 108
    ''' it drops to 0 in the same call, so each cycle is 108 calls long, with 54 quiet calls after
    ''' the last wave. The counter does not advance for other m_Back_No values.
    ''' </summary>
    Sub SetTeki1_1_55_V6_Val0_0_0()

        If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Then
            ch_Teki1_1_55_V6_Val0_0_0_cnt += 1
            If ch_Teki1_1_55_V6_Val0_0_0_cnt = 4 Then
                PutTeki1_1_55_V6_Val0_0_0(0)
                PutTeki1_1_55_V6_Val0_0_0(1)
                PutTeki1_1_55_V6_Val0_0_0(2)
                PutTeki1_1_55_V6_Val0_0_0(3)
                PutTeki1_1_55_V6_Val0_0_0(4)
                PutTeki1_1_55_V6_Val0_0_0(5)
            End If
            If ch_Teki1_1_55_V6_Val0_0_0_cnt = 14 Then
                PutTeki1_1_55_V6_Val0_0_0(6)
                PutTeki1_1_55_V6_Val0_0_0(7)
                PutTeki1_1_55_V6_Val0_0_0(8)
                PutTeki1_1_55_V6_Val0_0_0(9)
                PutTeki1_1_55_V6_Val0_0_0(10)
                PutTeki1_1_55_V6_Val0_0_0(11)
            End If
            If ch_Teki1_1_55_V6_Val0_0_0_cnt = 24 Then
                PutTeki1_1_55_V6_Val0_0_0(12)
                PutTeki1_1_55_V6_Val0_0_0(13)
                PutTeki1_1_55_V6_Val0_0_0(14)
                PutTeki1_1_55_V6_Val0_0_0(15)
                PutTeki1_1_55_V6_Val0_0_0(16)
                PutTeki1_1_55_V6_Val0_0_0(17)
            End If
            If ch_Teki1_1_55_V6_Val0_0_0_cnt = 34 Then
                PutTeki1_1_55_V6_Val0_0_0(18)
                PutTeki1_1_55_V6_Val0_0_0(19)
                PutTeki1_1_55_V6_Val0_0_0(20)
                PutTeki1_1_55_V6_Val0_0_0(21)
                PutTeki1_1_55_V6_Val0_0_0(22)
                PutTeki1_1_55_V6_Val0_0_0(23)
            End If
            If ch_Teki1_1_55_V6_Val0_0_0_cnt = 44 Then
                PutTeki1_1_55_V6_Val0_0_0(24)
                PutTeki1_1_55_V6_Val0_0_0(25)
                PutTeki1_1_55_V6_Val0_0_0(26)
                PutTeki1_1_55_V6_Val0_0_0(27)
                PutTeki1_1_55_V6_Val0_0_0(28)
                PutTeki1_1_55_V6_Val0_0_0(29)
            End If
            If ch_Teki1_1_55_V6_Val0_0_0_cnt = 54 Then
                PutTeki1_1_55_V6_Val0_0_0(30)
                PutTeki1_1_55_V6_Val0_0_0(31)
                PutTeki1_1_55_V6_Val0_0_0(32)
                PutTeki1_1_55_V6_Val0_0_0(33)
                PutTeki1_1_55_V6_Val0_0_0(34)
                PutTeki1_1_55_V6_Val0_0_0(35)
            End If
            ' Checked after the wave tests, so count 108 fires nothing and the next call starts
            ' again at 1.
            If ch_Teki1_1_55_V6_Val0_0_0_cnt >= 54 * 2 Then
                ch_Teki1_1_55_V6_Val0_0_0_cnt = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Must be called once per frame after launches. It moves, re-aims, culls and hit-tests every
    ''' active slot among 0 to 35 in one pass.
    ''' </summary>
    Sub MoveTeki1_1_55_V6_Val0_0_0()

        Dim i As Integer
        For i = 0 To 35
            If ch_Teki1_1_55_V6_Val0_0_0_active(i) = 1 Then
                ch_Teki1_1_55_V6_Val0_0_0_drt(i) += 1
                ' At the 24th call the fan offset is dropped and the shot heads straight at the
                ' player's current position, using the same centre offsets as Put.
                If ch_Teki1_1_55_V6_Val0_0_0_drt(i) = 24 Then
                    ch_Teki1_1_55_V6_Val0_0_0_dr(i) = Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_0_y(i) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_0_x(i) + 5) - (ch_Jiki1_1_Px + 25))
                End If

                ' Wrapping restarts the count, so if the limit exceeds 24 the re-aim repeats once
                ' per wrap for as long as the shot survives.
                If ch_Teki1_1_55_V6_Val0_0_0_drt(i) >= ch_Teki1_1_55_Bakuhatuen1_1_0_MAX Then
                    ch_Teki1_1_55_V6_Val0_0_0_drt(i) = 0
                End If

                ' CInt rounds to the nearest integer, with halves going to even. For example, at
                ' 45° each step is 12 * 0.707 = 8.49, which becomes 8, so diagonal shots move
                ' slightly slower than straight ones.
                ch_Teki1_1_55_V6_Val0_0_0_x(i) += CInt(ch_Teki1_1_55_V6_Val0_0_0_dx(i) * Math.Cos(ch_Teki1_1_55_V6_Val0_0_0_dr(i)))
                ch_Teki1_1_55_V6_Val0_0_0_y(i) += CInt(ch_Teki1_1_55_V6_Val0_0_0_dy(i) * Math.Sin(ch_Teki1_1_55_V6_Val0_0_0_dr(i)))

                ' The field margins are uneven: x must stay above -130 and below B270+30, and y
                ' above -60 and below B480+60. A retired slot is parked at the same position Init
                ' uses, and its flag is cleared so Put can reuse it.
                If ch_Teki1_1_55_V6_Val0_0_0_x(i) <= -130 Or ch_Teki1_1_55_V6_Val0_0_0_x(i) >= B270 + 30 Or ch_Teki1_1_55_V6_Val0_0_0_y(i) <= -60 Or ch_Teki1_1_55_V6_Val0_0_0_y(i) >= B480 + 60 Then
                    ch_Teki1_1_55_V6_Val0_0_0_x(i) = B270 + 2550
                    ch_Teki1_1_55_V6_Val0_0_0_y(i) = (B480 - 10) / 2
                    ch_Teki1_1_55_V6_Val0_0_0_active(i) = 0
                End If

                ' The hit test still runs on the frame a slot is retired, but against its parked
                ' coordinates.
                If ch_Teki1_1_55_V6_Val0_0_0_x(i) > 0 Then
                    ' The test passes while the player is active or not yet hit. The shot centre
                    ' must fall inside a strip 10 wide (Px+20 to Px+30) and 40 tall (Py+30 to
                    ' Py+70). A hit only sets BonBon to 1, and nothing in this code sets it back.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_55_V6_Val0_0_0_x(i) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_55_V6_Val0_0_0_x(i) + 5 <= ch_Jiki1_1_Px + 30 Then
                            If ch_Teki1_1_55_V6_Val0_0_0_y(i) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_55_V6_Val0_0_0_y(i) + 5 <= ch_Jiki1_1_Py + 70 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            End If
        Next i

    End Sub

#End Region

#Region "Teki1_1_55_V6_Val0_0_1"

    ''' <summary>
    ''' Parks all 36 slots off to the right with speeds, angles and timers at zero and clears the
    ''' wave counter. If this runs after play starts, every in-flight shot of the pool vanishes and
    ''' the wave cycle restarts from count 0.
    ''' </summary>
    Sub InitTeki1_1_55_V6_Val0_0_1()

        Dim i As Integer
        For i = 0 To 36 - 1
            ch_Teki1_1_55_V6_Val0_0_1_x(i) = B270 + 2550
            ch_Teki1_1_55_V6_Val0_0_1_y(i) = (B480 - 10) / 2
            ch_Teki1_1_55_V6_Val0_0_1_dx(i) = 0
            ch_Teki1_1_55_V6_Val0_0_1_dy(i) = 0
            ch_Teki1_1_55_V6_Val0_0_1_dr(i) = 0
            ch_Teki1_1_55_V6_Val0_0_1_drt(i) = 0
            ch_Teki1_1_55_V6_Val0_0_1_acnt(i) = 0

            ch_Teki1_1_55_V6_Val0_0_1_bonbon(i) = 0
            ch_Teki1_1_55_V6_Val0_0_1_bonbon_cnt(i) = 0

            ch_Teki1_1_55_V6_Val0_0_1_active(i) = 0
        Next i
        ' Zeroing the counter makes the first wave fire on the fourth Set call.
        ch_Teki1_1_55_V6_Val0_0_1_cnt = 0

    End Sub

    ''' <summary>
    ''' Mirrors the Val0_0_0 Put, with the horizontal offsets flipped around the enemy and the same
    ''' y and aiming.
    ''' </summary>
    Sub PutTeki1_1_55_V6_Val0_0_1(ByVal Kazu1 As Integer)

        If ch_Teki1_1_55_V6_Val0_0_1_active(Kazu1) = 0 Then

            ' For 1, x = Px(55) + 52, which is 84 pixels right of the other pool's spawn. For 2, x
            ' = Px(55) + 75 - Rt1_2(55). For 3, x = Px(55) + 100 - 2 * Rt1_2(55), so Rt1_2 pushes
            ' the two spawns in opposite directions.
            If m_Back_No = 1 Then
                ch_Teki1_1_55_V6_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) - 18 + 30 + 12 + 28
                ch_Teki1_1_55_V6_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 24 - 30 - 40 + 78
            End If
            If m_Back_No = 2 Then
                ch_Teki1_1_55_V6_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) - 5 + 65 - 1 * ch_Teki1_1_Rt1_2(55) + 15
                ch_Teki1_1_55_V6_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 25 - 20 + 80
            End If
            If m_Back_No = 3 Then
                ch_Teki1_1_55_V6_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) - 20 + 90 - 2 * ch_Teki1_1_Rt1_2(55) + 30
                ch_Teki1_1_55_V6_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 80 + 320 - 4 * ch_Teki1_1_Rt1_3(55) + 190
            End If
            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V6_Val0_0_1_dx(Kazu1) = 12
                ch_Teki1_1_55_V6_Val0_0_1_dy(Kazu1) = 12
            End If
            If Kazu1 >= 0 And Kazu1 <= 5 Then
                ' The fan formula matches the other pool, but the aim is taken from this spawn
                ' point, so both fans converge on the same player point.
                ch_Teki1_1_55_V6_Val0_0_1_dr(Kazu1) = 10 * (Kazu1 - 0) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_1_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_1_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))

            End If
            If Kazu1 >= 6 And Kazu1 <= 11 Then
                ch_Teki1_1_55_V6_Val0_0_1_dr(Kazu1) = 10 * (Kazu1 - 6) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_1_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_1_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))

            End If
            If Kazu1 >= 12 And Kazu1 <= 17 Then
                ch_Teki1_1_55_V6_Val0_0_1_dr(Kazu1) = 10 * (Kazu1 - 12) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_1_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_1_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))

            End If
            If Kazu1 >= 18 And Kazu1 <= 23 Then
                ch_Teki1_1_55_V6_Val0_0_1_dr(Kazu1) = 10 * (Kazu1 - 18) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_1_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_1_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))

            End If
            If Kazu1 >= 24 And Kazu1 <= 29 Then
                ch_Teki1_1_55_V6_Val0_0_1_dr(Kazu1) = 10 * (Kazu1 - 24) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_1_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_1_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))

            End If
            If Kazu1 >= 30 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V6_Val0_0_1_dr(Kazu1) = 10 * (Kazu1 - 30) * Math.PI / 180 - (25 * Math.PI / 180) + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_1_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_1_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))

            End If
            ' Restarts the per-shot timer so the re-aim in Move falls 24 calls after launch.
            ch_Teki1_1_55_V6_Val0_0_1_drt(Kazu1) = 0
            ch_Teki1_1_55_V6_Val0_0_1_acnt(Kazu1) = 0

            ch_Teki1_1_55_V6_Val0_0_1_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V6_Val0_0_1_bonbon_cnt(Kazu1) = 0

            ch_Teki1_1_55_V6_Val0_0_1_active(Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Uses its own counter with the same 4 to 54 schedule and 108-call cycle. The two pools fire
    ''' their waves on the same calls only if both counters are reset and stepped together.
    ''' </summary>
    Sub SetTeki1_1_55_V6_Val0_0_1()

        If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Then
            ch_Teki1_1_55_V6_Val0_0_1_cnt += 1
            If ch_Teki1_1_55_V6_Val0_0_1_cnt = 4 Then
                PutTeki1_1_55_V6_Val0_0_1(0)
                PutTeki1_1_55_V6_Val0_0_1(1)
                PutTeki1_1_55_V6_Val0_0_1(2)
                PutTeki1_1_55_V6_Val0_0_1(3)
                PutTeki1_1_55_V6_Val0_0_1(4)
                PutTeki1_1_55_V6_Val0_0_1(5)
            End If
            If ch_Teki1_1_55_V6_Val0_0_1_cnt = 14 Then
                PutTeki1_1_55_V6_Val0_0_1(6)
                PutTeki1_1_55_V6_Val0_0_1(7)
                PutTeki1_1_55_V6_Val0_0_1(8)
                PutTeki1_1_55_V6_Val0_0_1(9)
                PutTeki1_1_55_V6_Val0_0_1(10)
                PutTeki1_1_55_V6_Val0_0_1(11)
            End If
            If ch_Teki1_1_55_V6_Val0_0_1_cnt = 24 Then
                PutTeki1_1_55_V6_Val0_0_1(12)
                PutTeki1_1_55_V6_Val0_0_1(13)
                PutTeki1_1_55_V6_Val0_0_1(14)
                PutTeki1_1_55_V6_Val0_0_1(15)
                PutTeki1_1_55_V6_Val0_0_1(16)
                PutTeki1_1_55_V6_Val0_0_1(17)
            End If
            If ch_Teki1_1_55_V6_Val0_0_1_cnt = 34 Then
                PutTeki1_1_55_V6_Val0_0_1(18)
                PutTeki1_1_55_V6_Val0_0_1(19)
                PutTeki1_1_55_V6_Val0_0_1(20)
                PutTeki1_1_55_V6_Val0_0_1(21)
                PutTeki1_1_55_V6_Val0_0_1(22)
                PutTeki1_1_55_V6_Val0_0_1(23)
            End If
            If ch_Teki1_1_55_V6_Val0_0_1_cnt = 44 Then
                PutTeki1_1_55_V6_Val0_0_1(24)
                PutTeki1_1_55_V6_Val0_0_1(25)
                PutTeki1_1_55_V6_Val0_0_1(26)
                PutTeki1_1_55_V6_Val0_0_1(27)
                PutTeki1_1_55_V6_Val0_0_1(28)
                PutTeki1_1_55_V6_Val0_0_1(29)
            End If
            If ch_Teki1_1_55_V6_Val0_0_1_cnt = 54 Then
                PutTeki1_1_55_V6_Val0_0_1(30)
                PutTeki1_1_55_V6_Val0_0_1(31)
                PutTeki1_1_55_V6_Val0_0_1(32)
                PutTeki1_1_55_V6_Val0_0_1(33)
                PutTeki1_1_55_V6_Val0_0_1(34)
                PutTeki1_1_55_V6_Val0_0_1(35)
            End If
            ' The reset happens after the wave checks, so each cycle restarts at count 1 on the
            ' next call.
            If ch_Teki1_1_55_V6_Val0_0_1_cnt >= 54 * 2 Then
                ch_Teki1_1_55_V6_Val0_0_1_cnt = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same per-frame pass as the Val0_0_0 Move, reading and writing only this pool's arrays and
    ''' the shared player fields.
    ''' </summary>
    Sub MoveTeki1_1_55_V6_Val0_0_1()

        Dim i As Integer
        For i = 0 To 35
            If ch_Teki1_1_55_V6_Val0_0_1_active(i) = 1 Then
                ch_Teki1_1_55_V6_Val0_0_1_drt(i) += 1
                ' The one-time re-aim drops the fan offset and points straight at the player's
                ' current position.
                If ch_Teki1_1_55_V6_Val0_0_1_drt(i) = 24 Then
                    ch_Teki1_1_55_V6_Val0_0_1_dr(i) = Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_1_y(i) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_1_x(i) + 5) - (ch_Jiki1_1_Px + 25))
                End If

                If ch_Teki1_1_55_V6_Val0_0_1_drt(i) >= ch_Teki1_1_55_Bakuhatuen1_1_0_MAX Then
                    ch_Teki1_1_55_V6_Val0_0_1_drt(i) = 0
                End If

                ' Step sizes are rounded with CInt, so a shot's speed varies slightly with its
                ' angle.
                ch_Teki1_1_55_V6_Val0_0_1_x(i) += CInt(ch_Teki1_1_55_V6_Val0_0_1_dx(i) * Math.Cos(ch_Teki1_1_55_V6_Val0_0_1_dr(i)))
                ch_Teki1_1_55_V6_Val0_0_1_y(i) += CInt(ch_Teki1_1_55_V6_Val0_0_1_dy(i) * Math.Sin(ch_Teki1_1_55_V6_Val0_0_1_dr(i)))

                ' A slot outside the margins is parked at Init's position and its flag is cleared,
                ' so the next matching wave can relaunch it.
                If ch_Teki1_1_55_V6_Val0_0_1_x(i) <= -130 Or ch_Teki1_1_55_V6_Val0_0_1_x(i) >= B270 + 30 Or ch_Teki1_1_55_V6_Val0_0_1_y(i) <= -60 Or ch_Teki1_1_55_V6_Val0_0_1_y(i) >= B480 + 60 Then
                    ch_Teki1_1_55_V6_Val0_0_1_x(i) = B270 + 2550
                    ch_Teki1_1_55_V6_Val0_0_1_y(i) = (B480 - 10) / 2
                    ch_Teki1_1_55_V6_Val0_0_1_active(i) = 0
                End If

                If ch_Teki1_1_55_V6_Val0_0_1_x(i) > 0 Then
                    ' Uses the same 10 by 40 player strip as the other pool, and it sets the same
                    ' shared BonBon flag.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_55_V6_Val0_0_1_x(i) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_55_V6_Val0_0_1_x(i) + 5 <= ch_Jiki1_1_Px + 30 Then
                            If ch_Teki1_1_55_V6_Val0_0_1_y(i) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_55_V6_Val0_0_1_y(i) + 5 <= ch_Jiki1_1_Py + 70 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            End If
        Next i

    End Sub

#End Region

#Region "Teki1_1_55_V6_Val0_0_2"

    ''' <summary>
    ''' Parks all 36 slots of the Val0_0_2 pool and zeroes its counter, matching the Val0_0_1 Init
    ''' field for field.
    ''' </summary>
    Sub InitTeki1_1_55_V6_Val0_0_2()

        Dim i As Integer
        For i = 0 To 36 - 1
            ch_Teki1_1_55_V6_Val0_0_2_x(i) = B270 + 2550
            ch_Teki1_1_55_V6_Val0_0_2_y(i) = (B480 - 10) / 2
            ch_Teki1_1_55_V6_Val0_0_2_dx(i) = 0
            ch_Teki1_1_55_V6_Val0_0_2_dy(i) = 0
            ch_Teki1_1_55_V6_Val0_0_2_dr(i) = 0
            ch_Teki1_1_55_V6_Val0_0_2_drt(i) = 0
            ch_Teki1_1_55_V6_Val0_0_2_acnt(i) = 0

            ch_Teki1_1_55_V6_Val0_0_2_bonbon(i) = 0
            ch_Teki1_1_55_V6_Val0_0_2_bonbon_cnt(i) = 0

            ch_Teki1_1_55_V6_Val0_0_2_active(i) = 0
        Next i
        ch_Teki1_1_55_V6_Val0_0_2_cnt = 0

    End Sub

#End Region

End Class
