' Runs three pools of 36 shot slots each, all placed relative to entry 55 of ch_Teki1_1_Px and
' ch_Teki1_1_Py and to the ch_Jiki1_1 position. For the two aimed pools, a Set routine counts its
' own calls and, at fixed counts, passes groups of six slot indices to Put. Put fills each
' inactive slot with a start point, speed and a fanned direction toward ch_Jiki1_1. Move then
' steps every active slot, re-aims it once, retires it beyond the screen margins and sets
' ch_Jiki1_1_BonBon when it lands inside a box around ch_Jiki1_1. The two aimed pools start at
' points mirrored about ch_Teki1_1_Px(55) + 10, and the V36_LW pool here has only Init and Put,
' setting fixed directions at speed 24.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts one slot of the _2 pool; Kazu1 is the slot index, and its position within its group
    ''' of six sets the fan offset.
    ''' </summary>
    Public Sub PutTeki1_1_55_V6_Val0_0_2(ByVal Kazu1 As Integer)

        ' A slot that is still active is left untouched, so a wave only refills slots that have
        ' already been retired.
        If ch_Teki1_1_55_V6_Val0_0_2_active(Kazu1) = 0 Then

            ' Start points exist only for m_Back_No 1, 2 and 4; for any other value x and y keep
            ' whatever the slot last held. Worked for 1: x = Px(55) - 32, y = Py(55) - 16.
            If m_Back_No = 1 Then
                ch_Teki1_1_55_V6_Val0_0_2_x(Kazu1) = ch_Teki1_1_Px(55) - 18 - 30 - 12 + 28
                ch_Teki1_1_55_V6_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 24 - 30 - 40 + 78
            End If

            If m_Back_No = 2 Then
                ch_Teki1_1_55_V6_Val0_0_2_x(Kazu1) = ch_Teki1_1_Px(55) - 25 - 180 + 3 * ch_Teki1_1_Rt1_2(55) + 35
                ch_Teki1_1_55_V6_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 45 - 58 + 120
            End If

            If m_Back_No = 4 Then
                ch_Teki1_1_55_V6_Val0_0_2_x(Kazu1) = ch_Teki1_1_Px(55) - 15 - 170 + 2 * ch_Teki1_1_Rt1_2(55) + 25
                ch_Teki1_1_55_V6_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 45 + 54 - 7 * ch_Teki1_1_Rt1_3(55) + 120
            End If

            ' Speed is 12 on both axes, so every step covers about 12 pixels along dr.
            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V6_Val0_0_2_dx(Kazu1) = 12
                ch_Teki1_1_55_V6_Val0_0_2_dy(Kazu1) = 12
            End If

            ' Pi + Atan2(shot centre - target) gives the angle from the shot centre (x+5, y+5)
            ' toward (ch_Jiki1_1_Px+25, ch_Jiki1_1_Py+30). The first term adds 10 degrees per
            ' place in the group and the -25 degrees centres the fan. Places 0 to 5 give -25, -15,
            ' -5, +5, +15 and +25 degrees, a 50 degree spread split evenly around the aim line.
            ' Each later block applies the same rule to its own six indices, so index 8 is place
            ' 2, at -5 degrees.
            If Kazu1 >= 0 And Kazu1 <= 5 Then
                ch_Teki1_1_55_V6_Val0_0_2_dr(Kazu1) = 10 * (Kazu1 - 0) * Math.PI / 180 - Math.PI / 180 * 25 + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_2_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_2_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            End If

            If Kazu1 >= 6 And Kazu1 <= 11 Then
                ch_Teki1_1_55_V6_Val0_0_2_dr(Kazu1) = 10 * (Kazu1 - 6) * Math.PI / 180 - Math.PI / 180 * 25 + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_2_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_2_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            End If

            If Kazu1 >= 12 And Kazu1 <= 17 Then
                ch_Teki1_1_55_V6_Val0_0_2_dr(Kazu1) = 10 * (Kazu1 - 12) * Math.PI / 180 - Math.PI / 180 * 25 + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_2_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_2_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            End If

            If Kazu1 >= 18 And Kazu1 <= 23 Then
                ch_Teki1_1_55_V6_Val0_0_2_dr(Kazu1) = 10 * (Kazu1 - 18) * Math.PI / 180 - Math.PI / 180 * 25 + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_2_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_2_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            End If

            If Kazu1 >= 24 And Kazu1 <= 29 Then
                ch_Teki1_1_55_V6_Val0_0_2_dr(Kazu1) = 10 * (Kazu1 - 24) * Math.PI / 180 - Math.PI / 180 * 25 + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_2_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_2_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            End If

            If Kazu1 >= 30 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V6_Val0_0_2_dr(Kazu1) = 10 * (Kazu1 - 30) * Math.PI / 180 - Math.PI / 180 * 25 + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_2_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_2_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            End If

            ' The timers and counters are cleared so that a reused slot starts its re-aim count
            ' from zero.
            ch_Teki1_1_55_V6_Val0_0_2_drt(Kazu1) = 0
            ch_Teki1_1_55_V6_Val0_0_2_acnt(Kazu1) = 0
            ch_Teki1_1_55_V6_Val0_0_2_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V6_Val0_0_2_bonbon_cnt(Kazu1) = 0

            ' Active is set only after every field is filled, because Move skips any slot whose
            ' active value is not 1.
            ch_Teki1_1_55_V6_Val0_0_2_active(Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Meant to be called once per frame. It only counts on m_Back_No 1, 2 and 4, the only values
    ''' for which Put sets a start point.
    ''' </summary>
    Public Sub SetTeki1_1_55_V6_Val0_0_2()

        If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 4 Then

            ' The first call after a reset brings cnt to 1, so each cycle is 108 calls long.
            ch_Teki1_1_55_V6_Val0_0_2_cnt += 1

            ' Six waves of six slots go out at counts 4, 14, 24, 34, 44 and 54, ten calls apart,
            ' each wave using its own slot range 0-5, 6-11 and so on.
            If ch_Teki1_1_55_V6_Val0_0_2_cnt = 4 Then
                PutTeki1_1_55_V6_Val0_0_2(0)
                PutTeki1_1_55_V6_Val0_0_2(1)
                PutTeki1_1_55_V6_Val0_0_2(2)
                PutTeki1_1_55_V6_Val0_0_2(3)
                PutTeki1_1_55_V6_Val0_0_2(4)
                PutTeki1_1_55_V6_Val0_0_2(5)
            End If
            If ch_Teki1_1_55_V6_Val0_0_2_cnt = 14 Then
                PutTeki1_1_55_V6_Val0_0_2(6)
                PutTeki1_1_55_V6_Val0_0_2(7)
                PutTeki1_1_55_V6_Val0_0_2(8)
                PutTeki1_1_55_V6_Val0_0_2(9)
                PutTeki1_1_55_V6_Val0_0_2(10)
                PutTeki1_1_55_V6_Val0_0_2(11)
            End If
            If ch_Teki1_1_55_V6_Val0_0_2_cnt = 24 Then
                PutTeki1_1_55_V6_Val0_0_2(12)
                PutTeki1_1_55_V6_Val0_0_2(13)
                PutTeki1_1_55_V6_Val0_0_2(14)
                PutTeki1_1_55_V6_Val0_0_2(15)
                PutTeki1_1_55_V6_Val0_0_2(16)
                PutTeki1_1_55_V6_Val0_0_2(17)
            End If
            If ch_Teki1_1_55_V6_Val0_0_2_cnt = 34 Then
                PutTeki1_1_55_V6_Val0_0_2(18)
                PutTeki1_1_55_V6_Val0_0_2(19)
                PutTeki1_1_55_V6_Val0_0_2(20)
                PutTeki1_1_55_V6_Val0_0_2(21)
                PutTeki1_1_55_V6_Val0_0_2(22)
                PutTeki1_1_55_V6_Val0_0_2(23)
            End If
            If ch_Teki1_1_55_V6_Val0_0_2_cnt = 44 Then
                PutTeki1_1_55_V6_Val0_0_2(24)
                PutTeki1_1_55_V6_Val0_0_2(25)
                PutTeki1_1_55_V6_Val0_0_2(26)
                PutTeki1_1_55_V6_Val0_0_2(27)
                PutTeki1_1_55_V6_Val0_0_2(28)
                PutTeki1_1_55_V6_Val0_0_2(29)
            End If
            If ch_Teki1_1_55_V6_Val0_0_2_cnt = 54 Then
                PutTeki1_1_55_V6_Val0_0_2(30)
                PutTeki1_1_55_V6_Val0_0_2(31)
                PutTeki1_1_55_V6_Val0_0_2(32)
                PutTeki1_1_55_V6_Val0_0_2(33)
                PutTeki1_1_55_V6_Val0_0_2(34)
                PutTeki1_1_55_V6_Val0_0_2(35)
            End If

            ' Resetting at 108 leaves calls 55 to 108 without any waves, giving earlier shots time
            ' to leave the screen before their slots are needed again.
            If ch_Teki1_1_55_V6_Val0_0_2_cnt >= 108 Then
                ch_Teki1_1_55_V6_Val0_0_2_cnt = 0
            End If

        End If

    End Sub

    ''' <summary>
    ''' Advances every active _2 slot by one step, then runs the bounds check and the contact check.
    ''' </summary>
    Public Sub MoveTeki1_1_55_V6_Val0_0_2()
        Dim i As Integer

        For i = 0 To 35

            If ch_Teki1_1_55_V6_Val0_0_2_active(i) = 1 Then

                ' drt counts this slot's steps since Put or since the last wrap.
                ch_Teki1_1_55_V6_Val0_0_2_drt(i) += 1
                ' At step 24 the fan offset is dropped and the slot is aimed straight at the same
                ' ch_Jiki1_1 point used in Put. This happens only if
                ' ch_Teki1_1_55_Bakuhatuen1_1_0_MAX is at least 24, because drt wraps to 0 once it
                ' reaches that value.
                If ch_Teki1_1_55_V6_Val0_0_2_drt(i) = 24 Then
                    ch_Teki1_1_55_V6_Val0_0_2_dr(i) = Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_2_y(i) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_2_x(i) + 5) - (ch_Jiki1_1_Px + 25))
                End If
                ' With MAX above 24 the re-aim repeats every MAX steps for as long as the slot
                ' stays on screen.
                If ch_Teki1_1_55_V6_Val0_0_2_drt(i) >= ch_Teki1_1_55_Bakuhatuen1_1_0_MAX Then
                    ch_Teki1_1_55_V6_Val0_0_2_drt(i) = 0
                End If

                ' CInt rounds each component to the nearest integer, with halves going to the even
                ' integer, so direction is kept only approximately. Worked: dr of 45 degrees gives
                ' 12 * 0.7071 = 8.49, which rounds to 8 on each axis.
                ch_Teki1_1_55_V6_Val0_0_2_x(i) += CInt(ch_Teki1_1_55_V6_Val0_0_2_dx(i) * Math.Cos(ch_Teki1_1_55_V6_Val0_0_2_dr(i)))
                ch_Teki1_1_55_V6_Val0_0_2_y(i) += CInt(ch_Teki1_1_55_V6_Val0_0_2_dy(i) * Math.Sin(ch_Teki1_1_55_V6_Val0_0_2_dr(i)))
                ' The margins reach 130 pixels past the left edge and 60 past the top, and 30 past
                ' B270 on the right and 60 past B480 at the bottom.
                If ch_Teki1_1_55_V6_Val0_0_2_x(i) <= -130 Or _
                    ch_Teki1_1_55_V6_Val0_0_2_x(i) >= B270 + 30 Or _
                    ch_Teki1_1_55_V6_Val0_0_2_y(i) <= -60 Or _
                    ch_Teki1_1_55_V6_Val0_0_2_y(i) >= B480 + 60 Then
                    ' A retired slot is parked far to the right of B270, at the same spot the Init
                    ' routines use, then marked inactive so that Put can reuse it.
                    ch_Teki1_1_55_V6_Val0_0_2_x(i) = B270 + 2550
                    ch_Teki1_1_55_V6_Val0_0_2_y(i) = (B480 - 10) / 2
                    ch_Teki1_1_55_V6_Val0_0_2_active(i) = 0
                End If

                ' The contact check runs only while x is above 0, and it still runs in the same
                ' step a slot is parked.
                If ch_Teki1_1_55_V6_Val0_0_2_x(i) > 0 Then
                    ' The check applies when ch_Jiki1_1_Active is 1 or when ch_Jiki1_1_BonBon is
                    ' still 0.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The shot centre must fall in a box 10 pixels wide (ch_Jiki1_1_Px+20 to
                        ' +30) and 40 pixels tall (ch_Jiki1_1_Py+30 to +70). The check only sets
                        ' the flag and leaves this slot's own fields as they are.
                        If ch_Teki1_1_55_V6_Val0_0_2_x(i) + 5 >= ch_Jiki1_1_Px + 30 - 10 And ch_Teki1_1_55_V6_Val0_0_2_x(i) + 5 <= ch_Jiki1_1_Px + 30 Then
                            If ch_Teki1_1_55_V6_Val0_0_2_y(i) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_55_V6_Val0_0_2_y(i) + 5 <= ch_Jiki1_1_Py + 30 + 40 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Clears all 36 _3 slots to inactive and parks them off screen. Set and Move expect every slot
    ''' to start from this state.
    ''' </summary>
    Public Sub InitTeki1_1_55_V6_Val0_0_3()
        Dim i As Integer

        For i = 0 To 35
            ch_Teki1_1_55_V6_Val0_0_3_x(i) = B270 + 2550
            ch_Teki1_1_55_V6_Val0_0_3_y(i) = (B480 - 10) / 2
            ch_Teki1_1_55_V6_Val0_0_3_dx(i) = 0
            ch_Teki1_1_55_V6_Val0_0_3_dy(i) = 0
            ch_Teki1_1_55_V6_Val0_0_3_dr(i) = 0
            ch_Teki1_1_55_V6_Val0_0_3_drt(i) = 0
            ch_Teki1_1_55_V6_Val0_0_3_acnt(i) = 0
            ch_Teki1_1_55_V6_Val0_0_3_bonbon(i) = 0
            ch_Teki1_1_55_V6_Val0_0_3_bonbon_cnt(i) = 0
            ch_Teki1_1_55_V6_Val0_0_3_active(i) = 0
        Next

        ' Clearing cnt makes the first wave come 4 Set calls after Init.
        ch_Teki1_1_55_V6_Val0_0_3_cnt = 0

    End Sub

    ''' <summary>
    ''' Same as the _2 Put except for the x offsets, which are mirrored so the two pools start
    ''' symmetric about ch_Teki1_1_Px(55) + 10.
    ''' </summary>
    Public Sub PutTeki1_1_55_V6_Val0_0_3(ByVal Kazu1 As Integer)

        If ch_Teki1_1_55_V6_Val0_0_3_active(Kazu1) = 0 Then

            ' Worked for 1: x = Px(55) + 52 against Px(55) - 32 for _2, with the same y. For 2 the
            ' mirror uses +190 - 3 * Rt1_2 against -170 + 3 * Rt1_2.
            If m_Back_No = 1 Then
                ch_Teki1_1_55_V6_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 18 + 30 + 12 + 28
                ch_Teki1_1_55_V6_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 24 - 30 - 40 + 78
            End If

            If m_Back_No = 2 Then
                ch_Teki1_1_55_V6_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 25 + 180 - 3 * ch_Teki1_1_Rt1_2(55) + 35
                ch_Teki1_1_55_V6_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 45 - 58 + 120
            End If

            If m_Back_No = 4 Then
                ch_Teki1_1_55_V6_Val0_0_3_x(Kazu1) = ch_Teki1_1_Px(55) - 15 + 170 - 2 * ch_Teki1_1_Rt1_2(55) + 25
                ch_Teki1_1_55_V6_Val0_0_3_y(Kazu1) = ch_Teki1_1_Py(55) - 45 + 54 - 7 * ch_Teki1_1_Rt1_3(55) + 120
            End If

            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V6_Val0_0_3_dx(Kazu1) = 12
                ch_Teki1_1_55_V6_Val0_0_3_dy(Kazu1) = 12
            End If

            ' The fan angles are worked out from this pool's own start point, so the two pools aim
            ' from their own sides toward the same ch_Jiki1_1 point.
            If Kazu1 >= 0 And Kazu1 <= 5 Then
                ch_Teki1_1_55_V6_Val0_0_3_dr(Kazu1) = 10 * (Kazu1 - 0) * Math.PI / 180 - Math.PI / 180 * 25 + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_3_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_3_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            End If

            If Kazu1 >= 6 And Kazu1 <= 11 Then
                ch_Teki1_1_55_V6_Val0_0_3_dr(Kazu1) = 10 * (Kazu1 - 6) * Math.PI / 180 - Math.PI / 180 * 25 + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_3_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_3_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            End If

            If Kazu1 >= 12 And Kazu1 <= 17 Then
                ch_Teki1_1_55_V6_Val0_0_3_dr(Kazu1) = 10 * (Kazu1 - 12) * Math.PI / 180 - Math.PI / 180 * 25 + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_3_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_3_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            End If

            If Kazu1 >= 18 And Kazu1 <= 23 Then
                ch_Teki1_1_55_V6_Val0_0_3_dr(Kazu1) = 10 * (Kazu1 - 18) * Math.PI / 180 - Math.PI / 180 * 25 + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_3_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_3_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            End If

            If Kazu1 >= 24 And Kazu1 <= 29 Then
                ch_Teki1_1_55_V6_Val0_0_3_dr(Kazu1) = 10 * (Kazu1 - 24) * Math.PI / 180 - Math.PI / 180 * 25 + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_3_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_3_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            End If

            If Kazu1 >= 30 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V6_Val0_0_3_dr(Kazu1) = 10 * (Kazu1 - 30) * Math.PI / 180 - Math.PI / 180 * 25 + Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_3_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_3_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            End If

            ch_Teki1_1_55_V6_Val0_0_3_drt(Kazu1) = 0
            ch_Teki1_1_55_V6_Val0_0_3_acnt(Kazu1) = 0
            ch_Teki1_1_55_V6_Val0_0_3_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V6_Val0_0_3_bonbon_cnt(Kazu1) = 0

            ' As in _2, active is set last so that Move never sees a half-filled slot.
            ch_Teki1_1_55_V6_Val0_0_3_active(Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Uses the same counts and the same 108-call cycle as the _2 Set. It uses its own counter, so
    ''' both pools fire in step only if both are set up and called together.
    ''' </summary>
    Public Sub SetTeki1_1_55_V6_Val0_0_3()

        If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 4 Then

            ch_Teki1_1_55_V6_Val0_0_3_cnt += 1

            ' A wave skips any slot in its range that is still active from an earlier cycle.
            If ch_Teki1_1_55_V6_Val0_0_3_cnt = 4 Then
                PutTeki1_1_55_V6_Val0_0_3(0)
                PutTeki1_1_55_V6_Val0_0_3(1)
                PutTeki1_1_55_V6_Val0_0_3(2)
                PutTeki1_1_55_V6_Val0_0_3(3)
                PutTeki1_1_55_V6_Val0_0_3(4)
                PutTeki1_1_55_V6_Val0_0_3(5)
            End If
            If ch_Teki1_1_55_V6_Val0_0_3_cnt = 14 Then
                PutTeki1_1_55_V6_Val0_0_3(6)
                PutTeki1_1_55_V6_Val0_0_3(7)
                PutTeki1_1_55_V6_Val0_0_3(8)
                PutTeki1_1_55_V6_Val0_0_3(9)
                PutTeki1_1_55_V6_Val0_0_3(10)
                PutTeki1_1_55_V6_Val0_0_3(11)
            End If
            If ch_Teki1_1_55_V6_Val0_0_3_cnt = 24 Then
                PutTeki1_1_55_V6_Val0_0_3(12)
                PutTeki1_1_55_V6_Val0_0_3(13)
                PutTeki1_1_55_V6_Val0_0_3(14)
                PutTeki1_1_55_V6_Val0_0_3(15)
                PutTeki1_1_55_V6_Val0_0_3(16)
                PutTeki1_1_55_V6_Val0_0_3(17)
            End If
            If ch_Teki1_1_55_V6_Val0_0_3_cnt = 34 Then
                PutTeki1_1_55_V6_Val0_0_3(18)
                PutTeki1_1_55_V6_Val0_0_3(19)
                PutTeki1_1_55_V6_Val0_0_3(20)
                PutTeki1_1_55_V6_Val0_0_3(21)
                PutTeki1_1_55_V6_Val0_0_3(22)
                PutTeki1_1_55_V6_Val0_0_3(23)
            End If
            If ch_Teki1_1_55_V6_Val0_0_3_cnt = 44 Then
                PutTeki1_1_55_V6_Val0_0_3(24)
                PutTeki1_1_55_V6_Val0_0_3(25)
                PutTeki1_1_55_V6_Val0_0_3(26)
                PutTeki1_1_55_V6_Val0_0_3(27)
                PutTeki1_1_55_V6_Val0_0_3(28)
                PutTeki1_1_55_V6_Val0_0_3(29)
            End If
            If ch_Teki1_1_55_V6_Val0_0_3_cnt = 54 Then
                PutTeki1_1_55_V6_Val0_0_3(30)
                PutTeki1_1_55_V6_Val0_0_3(31)
                PutTeki1_1_55_V6_Val0_0_3(32)
                PutTeki1_1_55_V6_Val0_0_3(33)
                PutTeki1_1_55_V6_Val0_0_3(34)
                PutTeki1_1_55_V6_Val0_0_3(35)
            End If

            ' As in _2, counts 55 to 108 release nothing.
            If ch_Teki1_1_55_V6_Val0_0_3_cnt >= 108 Then
                ch_Teki1_1_55_V6_Val0_0_3_cnt = 0
            End If

        End If

    End Sub

    ''' <summary>
    ''' Steps, re-aims, retires and hit-checks the _3 slots under the same rules as the _2 Move,
    ''' using the same MAX value for the drt wrap.
    ''' </summary>
    Public Sub MoveTeki1_1_55_V6_Val0_0_3()
        Dim i As Integer

        For i = 0 To 35

            If ch_Teki1_1_55_V6_Val0_0_3_active(i) = 1 Then

                ch_Teki1_1_55_V6_Val0_0_3_drt(i) += 1
                ' The re-aim at step 24 also drops the fan offset for this pool.
                If ch_Teki1_1_55_V6_Val0_0_3_drt(i) = 24 Then
                    ch_Teki1_1_55_V6_Val0_0_3_dr(i) = Math.PI + Math.Atan2((ch_Teki1_1_55_V6_Val0_0_3_y(i) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_55_V6_Val0_0_3_x(i) + 5) - (ch_Jiki1_1_Px + 25))
                End If
                If ch_Teki1_1_55_V6_Val0_0_3_drt(i) >= ch_Teki1_1_55_Bakuhatuen1_1_0_MAX Then
                    ch_Teki1_1_55_V6_Val0_0_3_drt(i) = 0
                End If

                ch_Teki1_1_55_V6_Val0_0_3_x(i) += CInt(ch_Teki1_1_55_V6_Val0_0_3_dx(i) * Math.Cos(ch_Teki1_1_55_V6_Val0_0_3_dr(i)))
                ch_Teki1_1_55_V6_Val0_0_3_y(i) += CInt(ch_Teki1_1_55_V6_Val0_0_3_dy(i) * Math.Sin(ch_Teki1_1_55_V6_Val0_0_3_dr(i)))
                If ch_Teki1_1_55_V6_Val0_0_3_x(i) <= -130 Or _
                    ch_Teki1_1_55_V6_Val0_0_3_x(i) >= B270 + 30 Or _
                    ch_Teki1_1_55_V6_Val0_0_3_y(i) <= -60 Or _
                    ch_Teki1_1_55_V6_Val0_0_3_y(i) >= B480 + 60 Then
                    ch_Teki1_1_55_V6_Val0_0_3_x(i) = B270 + 2550
                    ch_Teki1_1_55_V6_Val0_0_3_y(i) = (B480 - 10) / 2
                    ch_Teki1_1_55_V6_Val0_0_3_active(i) = 0
                End If

                ' Uses the same hit box and the same flag as _2, so a hit from either pool sets
                ' ch_Jiki1_1_BonBon.
                If ch_Teki1_1_55_V6_Val0_0_3_x(i) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_55_V6_Val0_0_3_x(i) + 5 >= ch_Jiki1_1_Px + 30 - 10 And ch_Teki1_1_55_V6_Val0_0_3_x(i) + 5 <= ch_Jiki1_1_Px + 30 Then
                            If ch_Teki1_1_55_V6_Val0_0_3_y(i) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_55_V6_Val0_0_3_y(i) + 5 <= ch_Jiki1_1_Py + 30 + 40 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Resets all 36 V36_LW slots to inactive and parked, and clears the pool counter.
    ''' </summary>
    Public Sub InitTeki1_1_55_V36_LW_Val0_0_0()
        Dim i As Integer

        For i = 0 To 35
            ch_Teki1_1_55_V36_LW_Val0_0_0_x(i) = B270 + 2550
            ch_Teki1_1_55_V36_LW_Val0_0_0_y(i) = (B480 - 10) / 2
            ch_Teki1_1_55_V36_LW_Val0_0_0_dx(i) = 0
            ch_Teki1_1_55_V36_LW_Val0_0_0_dy(i) = 0
            ch_Teki1_1_55_V36_LW_Val0_0_0_dr(i) = 0
            ch_Teki1_1_55_V36_LW_Val0_0_0_drt(i) = 0
            ch_Teki1_1_55_V36_LW_Val0_0_0_acnt(i) = 0
            ' stf is a per-slot field that only this pool has. Like the other fields, it is zeroed
            ' here and again in Put.
            ch_Teki1_1_55_V36_LW_Val0_0_0_stf(i) = 0
            ch_Teki1_1_55_V36_LW_Val0_0_0_bonbon(i) = 0
            ch_Teki1_1_55_V36_LW_Val0_0_0_bonbon_cnt(i) = 0
            ch_Teki1_1_55_V36_LW_Val0_0_0_active(i) = 0
        Next

        ch_Teki1_1_55_V36_LW_Val0_0_0_cnt = 0

    End Sub

    ''' <summary>
    ''' Starts one V36_LW slot. It aims at nothing and uses one fixed direction for every index.
    ''' </summary>
    Public Sub PutTeki1_1_55_V36_LW_Val0_0_0(ByVal Kazu1 As Integer)

        If ch_Teki1_1_55_V36_LW_Val0_0_0_active(Kazu1) = 0 Then

            ' Start points are given for m_Back_No 1, 2, 3, 4, 5 and 7. For any other value, such
            ' as 6, the slot is still made active but keeps its old x, y and dr. Worked for 1: x =
            ' Px(55) - 187 + 3 * Rt1_2, y = Py(55) - 15.
            If m_Back_No = 1 Then
                ch_Teki1_1_55_V36_LW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 45 - 142 + 3 * ch_Teki1_1_Rt1_2(55)
                ch_Teki1_1_55_V36_LW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 15 - 20 + 20
            End If

            If m_Back_No = 2 Then
                ch_Teki1_1_55_V36_LW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 25 - 180 + 3 * ch_Teki1_1_Rt1_2(55)
                ch_Teki1_1_55_V36_LW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 45 - 58 + 55
            End If

            If m_Back_No = 3 Then
                ch_Teki1_1_55_V36_LW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 50 - 120 + 2 * ch_Teki1_1_Rt1_2(55)
                ch_Teki1_1_55_V36_LW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 55 + 95 + 65
            End If

            ' For 4, a rising Rt1_3 moves the start up by 4 pixels per unit: y = Py(55) - 50 - 4 *
            ' Rt1_3.
            If m_Back_No = 4 Then
                ch_Teki1_1_55_V36_LW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 33 - 180 + 2 * ch_Teki1_1_Rt1_2(55)
                ch_Teki1_1_55_V36_LW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 18 - 32 - 4 * ch_Teki1_1_Rt1_3(55)
            End If

            If m_Back_No = 5 Then
                ch_Teki1_1_55_V36_LW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 25 - 130 + 2 * ch_Teki1_1_Rt1_2(55)
                ch_Teki1_1_55_V36_LW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 65 + 150 - 8 * ch_Teki1_1_Rt1_3(55) + 75
            End If

            If m_Back_No = 7 Then
                ch_Teki1_1_55_V36_LW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 35 - 180 + 1 * ch_Teki1_1_Rt1_2(55)
                ch_Teki1_1_55_V36_LW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 35 - 37 - 20 - 1 * ch_Teki1_1_Rt1_3(55) + 95 - 12
            End If

            ' Speed 24, twice that of the aimed pools.
            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V36_LW_Val0_0_0_dx(Kazu1) = 24
                ch_Teki1_1_55_V36_LW_Val0_0_0_dy(Kazu1) = 24
            End If

            ' A direction of 0 gives cos = 1 and sin = 0, so x grows by 24 each step and y stays
            ' the same.
            If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                If Kazu1 >= 0 And Kazu1 <= 35 Then
                    ch_Teki1_1_55_V36_LW_Val0_0_0_dr(Kazu1) = 0 / 180 * Math.PI
                End If
            End If

            ' For 4 the direction is 30 degrees. Worked: 24 * cos gives 20.78, so x grows by 21,
            ' and 24 * sin gives 12, so y grows by 12 each step.
            If m_Back_No = 4 Then
                If Kazu1 >= 0 And Kazu1 <= 35 Then
                    ch_Teki1_1_55_V36_LW_Val0_0_0_dr(Kazu1) = 30 / 180 * Math.PI
                End If
            End If

            ch_Teki1_1_55_V36_LW_Val0_0_0_drt(Kazu1) = 0
            ch_Teki1_1_55_V36_LW_Val0_0_0_acnt(Kazu1) = 0
            ch_Teki1_1_55_V36_LW_Val0_0_0_stf(Kazu1) = 0
            ch_Teki1_1_55_V36_LW_Val0_0_0_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V36_LW_Val0_0_0_bonbon_cnt(Kazu1) = 0
            ' Active is set last, after stf and the counters have been cleared.
            ch_Teki1_1_55_V36_LW_Val0_0_0_active(Kazu1) = 1

        End If

    End Sub

End Class
