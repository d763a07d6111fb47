' Fires two streams of projectiles from points offset around entry 55 of ch_Teki1_1_Px and
' ch_Teki1_1_Py. Each stream keeps 36 parallel slot arrays for position, step sizes, heading,
' timers and an active flag. Each Set call advances a stream counter and, on every second count,
' passes one slot index to the matching Put, which places that slot at an offset chosen by
' m_Back_No and marks it active. MoveTeki1_1_55_V36_BW_Val0_0_1 steps each active slot of the
' first stream along a turning heading, parks slots that stray far outside the B270 by B480 area,
' and sets ch_Jiki1_1_BonBon when a slot falls inside a box around ch_Jiki1_1_Px and
' ch_Jiki1_1_Py. InitTeki1_1_55_V36_BW_Val0_0_2 resets the second stream to that parked state and
' zeroes its counter, so it belongs before that stream's Set calls start.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
#Region "Form1 クラス定義 "

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#End Region


    ''' <summary>
    ''' Places slot Kazu1 of the first stream only if it is inactive, so a slot still in flight is
    ''' skipped rather than restarted. Kazu1 indexes the arrays before any range check, so it must
    ''' be a valid index; the Set method only passes 0 to 35.
    ''' </summary>
    Public Sub PutTeki1_1_55_V36_BW_Val0_0_1(ByVal Kazu1 As Integer)
        If ch_Teki1_1_55_V36_BW_Val0_0_1_active(Kazu1) = 0 Then

            ' The start point is an offset from entry 55 chosen by m_Back_No; for m_Back_No = 1 it
            ' works out to x = Px + 52 and y = Py - 100. A value outside 1 to 7 matches no branch
            ' and leaves x and y at whatever the slot last held, such as the parked position.
            If m_Back_No = 1 Then
                ch_Teki1_1_55_V36_BW_Val0_0_1_x(Kazu1) = CInt(ch_Teki1_1_Px(55) - 18 + 30 + 12 + 28)
                ch_Teki1_1_55_V36_BW_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 24 - 30 - 40 - 6
            End If
            If m_Back_No = 2 Then
                ' Here x also slides left by ch_Teki1_1_Rt1_2(55). CInt rounds the sum to the
                ' nearest integer, with halves going to the even neighbour, which matters in
                ' branch 5 where the 1.5 factor can leave a fraction.
                ch_Teki1_1_55_V36_BW_Val0_0_1_x(Kazu1) = CInt(ch_Teki1_1_Px(55) - 5 + 65 - 1 * ch_Teki1_1_Rt1_2(55) + 15)
                ch_Teki1_1_55_V36_BW_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 25 - 20 - 6
            End If
            If m_Back_No = 3 Then
                ch_Teki1_1_55_V36_BW_Val0_0_1_x(Kazu1) = CInt(ch_Teki1_1_Px(55) - 20 + 50 + 30)
                ch_Teki1_1_55_V36_BW_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 20 + 35 - 6
            End If
            If m_Back_No = 4 Then
                ch_Teki1_1_55_V36_BW_Val0_0_1_x(Kazu1) = CInt(ch_Teki1_1_Px(55) + 2 + 50 + 8)
                ch_Teki1_1_55_V36_BW_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 35 - 100 - 6
            End If
            If m_Back_No = 5 Then
                ch_Teki1_1_55_V36_BW_Val0_0_1_x(Kazu1) = CInt(ch_Teki1_1_Px(55) - 25 + 70 - 1.5 * ch_Teki1_1_Rt1_2(55) + 35)
                ch_Teki1_1_55_V36_BW_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 65 - 6
            End If
            If m_Back_No = 6 Then
                ch_Teki1_1_55_V36_BW_Val0_0_1_x(Kazu1) = CInt(ch_Teki1_1_Px(55) - 30 + 110 - 1 * ch_Teki1_1_Rt1_2(55) + 40)
                ch_Teki1_1_55_V36_BW_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 75 - 45 - 6
            End If
            If m_Back_No = 7 Then
                ch_Teki1_1_55_V36_BW_Val0_0_1_x(Kazu1) = CInt(ch_Teki1_1_Px(55) - 10 + 70 + 20)
                ' In this case y follows ch_Teki1_1_Rt1_3(55) at three units per unit of that
                ' value, and the final adjustment is +6 where the other cases use -6.
                ch_Teki1_1_55_V36_BW_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 85 - 218 + 3 * ch_Teki1_1_Rt1_3(55) + 6
            End If

            ' Speed is 24 on both axes. Because Move uses dx*cos and dy*sin, equal values make
            ' each step about 24 units long along the heading before rounding.
            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V36_BW_Val0_0_1_dx(Kazu1) = 24
                ch_Teki1_1_55_V36_BW_Val0_0_1_dy(Kazu1) = 24
            End If

            ' The heading starts at 1.5π, where cos is 0 and sin is -1, so it points toward
            ' smaller y. Move adds its first turn before the first step, so no step is taken
            ' exactly along this line.
            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V36_BW_Val0_0_1_dr(Kazu1) = Math.PI * 1.5
            End If

            ' Clearing drt restarts Move's turning schedule from its fast phase for the reused
            ' slot.
            ch_Teki1_1_55_V36_BW_Val0_0_1_drt(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_1_acnt(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_1_stf(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_1_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_1_bonbon_cnt(Kazu1) = 0

            ' Setting the flag hands the slot to Move, which skips inactive slots, and makes
            ' further Put calls for this index do nothing until the slot is parked again.
            ch_Teki1_1_55_V36_BW_Val0_0_1_active(Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Releases one slot on every second call: slot n is placed at count 2n + 2, so count 2 places
    ''' slot 0 and count 72 places slot 35. While m_Back_No is below 1 the counter does not advance
    ''' and nothing is placed.
    ''' </summary>
    Public Sub SetTeki1_1_55_V36_BW_Val0_0_1()

        If m_Back_No >= 1 Then
            ch_Teki1_1_55_V36_BW_Val0_0_1_cnt += 1
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 2 Then PutTeki1_1_55_V36_BW_Val0_0_1(0)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 4 Then PutTeki1_1_55_V36_BW_Val0_0_1(1)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 6 Then PutTeki1_1_55_V36_BW_Val0_0_1(2)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 8 Then PutTeki1_1_55_V36_BW_Val0_0_1(3)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 10 Then PutTeki1_1_55_V36_BW_Val0_0_1(4)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 12 Then PutTeki1_1_55_V36_BW_Val0_0_1(5)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 14 Then PutTeki1_1_55_V36_BW_Val0_0_1(6)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 16 Then PutTeki1_1_55_V36_BW_Val0_0_1(7)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 18 Then PutTeki1_1_55_V36_BW_Val0_0_1(8)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 20 Then PutTeki1_1_55_V36_BW_Val0_0_1(9)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 22 Then PutTeki1_1_55_V36_BW_Val0_0_1(10)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 24 Then PutTeki1_1_55_V36_BW_Val0_0_1(11)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 26 Then PutTeki1_1_55_V36_BW_Val0_0_1(12)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 28 Then PutTeki1_1_55_V36_BW_Val0_0_1(13)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 30 Then PutTeki1_1_55_V36_BW_Val0_0_1(14)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 32 Then PutTeki1_1_55_V36_BW_Val0_0_1(15)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 34 Then PutTeki1_1_55_V36_BW_Val0_0_1(16)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 36 Then PutTeki1_1_55_V36_BW_Val0_0_1(17)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 38 Then PutTeki1_1_55_V36_BW_Val0_0_1(18)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 40 Then PutTeki1_1_55_V36_BW_Val0_0_1(19)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 42 Then PutTeki1_1_55_V36_BW_Val0_0_1(20)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 44 Then PutTeki1_1_55_V36_BW_Val0_0_1(21)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 46 Then PutTeki1_1_55_V36_BW_Val0_0_1(22)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 48 Then PutTeki1_1_55_V36_BW_Val0_0_1(23)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 50 Then PutTeki1_1_55_V36_BW_Val0_0_1(24)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 52 Then PutTeki1_1_55_V36_BW_Val0_0_1(25)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 54 Then PutTeki1_1_55_V36_BW_Val0_0_1(26)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 56 Then PutTeki1_1_55_V36_BW_Val0_0_1(27)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 58 Then PutTeki1_1_55_V36_BW_Val0_0_1(28)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 60 Then PutTeki1_1_55_V36_BW_Val0_0_1(29)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 62 Then PutTeki1_1_55_V36_BW_Val0_0_1(30)
            ' Slot 31 is placed when the count equals ch_Teki1_1_Bakuhatuen1_1_0_MAX instead of a
            ' fixed number, so its timing follows that variable's value.
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = ch_Teki1_1_Bakuhatuen1_1_0_MAX Then PutTeki1_1_55_V36_BW_Val0_0_1(31)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 66 Then PutTeki1_1_55_V36_BW_Val0_0_1(32)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 68 Then PutTeki1_1_55_V36_BW_Val0_0_1(33)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 70 Then PutTeki1_1_55_V36_BW_Val0_0_1(34)
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 72 Then PutTeki1_1_55_V36_BW_Val0_0_1(35)
            ' At count 82 the counter returns to 0, so one cycle is 82 calls: 36 placements over
            ' counts 2 to 72, then idle calls up to 82. A slot that is still active when its count
            ' comes round again is skipped by Put for that whole cycle.
            If ch_Teki1_1_55_V36_BW_Val0_0_1_cnt >= 32 + 50 Then ch_Teki1_1_55_V36_BW_Val0_0_1_cnt = 0
        End If

    End Sub

    ''' <summary>
    ''' Steps only the first stream, over slots 0 to 35, the same range that Put and Set use.
    ''' </summary>
    Public Sub MoveTeki1_1_55_V36_BW_Val0_0_1()
        Dim Kazu1 As Integer
        For Kazu1 = 0 To 35
            If ch_Teki1_1_55_V36_BW_Val0_0_1_active(Kazu1) = 1 Then
                ' drt counts this slot's moves since Put. On moves 1 to 10 the heading turns π/10
                ' each time, a half turn in total. On moves 11 to 100 it turns π/90 each time,
                ' another half turn. After that the heading stays fixed and the slot flies
                ' straight.
                ch_Teki1_1_55_V36_BW_Val0_0_1_drt(Kazu1) += 1
                If ch_Teki1_1_55_V36_BW_Val0_0_1_drt(Kazu1) >= 1 And ch_Teki1_1_55_V36_BW_Val0_0_1_drt(Kazu1) <= 10 Then
                    ch_Teki1_1_55_V36_BW_Val0_0_1_dr(Kazu1) += Math.PI / 10
                End If
                If ch_Teki1_1_55_V36_BW_Val0_0_1_drt(Kazu1) >= 11 And ch_Teki1_1_55_V36_BW_Val0_0_1_drt(Kazu1) <= 100 Then
                    ch_Teki1_1_55_V36_BW_Val0_0_1_dr(Kazu1) += Math.PI / 90
                End If
                ' Clamping to 102 each time drt reaches 103 keeps it from growing without limit
                ' and keeps it out of the turning ranges for good.
                If ch_Teki1_1_55_V36_BW_Val0_0_1_drt(Kazu1) >= 101 Then
                    ch_Teki1_1_55_V36_BW_Val0_0_1_drt(Kazu1) = 102
                End If
                ' Worked step: on move 1, dr = 1.6π, with cos about 0.309 and sin about -0.951, so
                ' x gains CInt(7.4) = 7 and y gains CInt(-22.8) = -23. Each axis is rounded
                ' separately, so the path drifts slightly from the exact curve.
                ch_Teki1_1_55_V36_BW_Val0_0_1_x(Kazu1) += CInt(ch_Teki1_1_55_V36_BW_Val0_0_1_dx(Kazu1) * Math.Cos(0 + ch_Teki1_1_55_V36_BW_Val0_0_1_dr(Kazu1)))
                ch_Teki1_1_55_V36_BW_Val0_0_1_y(Kazu1) += CInt(ch_Teki1_1_55_V36_BW_Val0_0_1_dy(Kazu1) * Math.Sin(0 + ch_Teki1_1_55_V36_BW_Val0_0_1_dr(Kazu1)))
                ' A slot more than 1000 units beyond any edge of the 0 to B270, 0 to B480 area is
                ' parked far to the right at mid-height with zero speed, and its inactive flag
                ' frees it for reuse by Put.
                If ch_Teki1_1_55_V36_BW_Val0_0_1_x(Kazu1) <= -1000 Or ch_Teki1_1_55_V36_BW_Val0_0_1_x(Kazu1) >= B270 + 1000 Or ch_Teki1_1_55_V36_BW_Val0_0_1_y(Kazu1) <= -1000 Or ch_Teki1_1_55_V36_BW_Val0_0_1_y(Kazu1) >= B480 + 1000 Then
                    ch_Teki1_1_55_V36_BW_Val0_0_1_x(Kazu1) = B270 + 2550
                    ch_Teki1_1_55_V36_BW_Val0_0_1_y(Kazu1) = CInt((B480 - 10) / 2)
                    ch_Teki1_1_55_V36_BW_Val0_0_1_dx(Kazu1) = 0
                    ch_Teki1_1_55_V36_BW_Val0_0_1_dy(Kazu1) = 0
                    ch_Teki1_1_55_V36_BW_Val0_0_1_active(Kazu1) = 0
                End If
                ' Contact is tested only for positive x. The player test then passes when
                ' ch_Jiki1_1_Active is 1 or when ch_Jiki1_1_BonBon is still 0.
                If ch_Teki1_1_55_V36_BW_Val0_0_1_x(Kazu1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The hit box spans x from Px + 20 to Px + 30 and y from Py + 30 to Py +
                        ' 60, both ends inclusive. A hit only sets ch_Jiki1_1_BonBon to 1, while
                        ' the projectile stays active and keeps moving.
                        If ch_Teki1_1_55_V36_BW_Val0_0_1_x(Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_55_V36_BW_Val0_0_1_x(Kazu1) <= ch_Jiki1_1_Px + 30 Then
                            If ch_Teki1_1_55_V36_BW_Val0_0_1_y(Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_55_V36_BW_Val0_0_1_y(Kazu1) <= ch_Jiki1_1_Py + 60 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If

                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Puts all 36 slots of the second stream into the same parked state Move uses for slots that
    ''' leave the area: far right, mid-height, zero speed and inactive.
    ''' </summary>
    Public Sub InitTeki1_1_55_V36_BW_Val0_0_2()
        Dim Kazu1 As Integer
        For Kazu1 = 0 To 35
            ch_Teki1_1_55_V36_BW_Val0_0_2_x(Kazu1) = B270 + 2550
            ch_Teki1_1_55_V36_BW_Val0_0_2_y(Kazu1) = CInt((B480 - 10) / 2)
            ch_Teki1_1_55_V36_BW_Val0_0_2_dx(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_2_dy(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_2_dr(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_2_drt(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_2_acnt(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_2_stf(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_2_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_2_bonbon_cnt(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_2_active(Kazu1) = 0
        Next
        ' Zeroing the counter makes the next Set call count 1, so slot 0 is placed on the second
        ' call after this.
        ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 0
    End Sub
    ''' <summary>
    ''' Follows the same rules as the first stream's Put: only an inactive slot is placed, and Kazu1
    ''' must be a valid index.
    ''' </summary>
    Public Sub PutTeki1_1_55_V36_BW_Val0_0_2(ByVal Kazu1 As Integer)
        If ch_Teki1_1_55_V36_BW_Val0_0_2_active(Kazu1) = 0 Then
            ' There is no branch for m_Back_No = 1, so in that case the slot keeps its previous x
            ' and y, which after Init is the parked position.
            If m_Back_No = 2 Then
                ch_Teki1_1_55_V36_BW_Val0_0_2_x(Kazu1) = CInt(ch_Teki1_1_Px(55) - 25 - 180 + 3 * ch_Teki1_1_Rt1_2(55) + 35)
                ch_Teki1_1_55_V36_BW_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 45 - 58 - 6
            End If
            If m_Back_No = 3 Then
                ch_Teki1_1_55_V36_BW_Val0_0_2_x(Kazu1) = CInt(ch_Teki1_1_Px(55) - 23 - 150 + 2 * ch_Teki1_1_Rt1_2(55) + 34 - 34)
                ch_Teki1_1_55_V36_BW_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 52 + 30 + 2 * ch_Teki1_1_Rt1_3(55)
            End If
            If m_Back_No = 4 Then
                ' The x offset subtracts ch_Jiki1_1_Bakuhatuen1_1_0_MAX, so this start point
                ' shifts whenever that variable changes.
                ch_Teki1_1_55_V36_BW_Val0_0_2_x(Kazu1) = CInt(ch_Teki1_1_Px(55) - 24 - ch_Jiki1_1_Bakuhatuen1_1_0_MAX + 2 * ch_Teki1_1_Rt1_2(55) + 34 - 34)
                ch_Teki1_1_55_V36_BW_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 51 - 130
            End If
            If m_Back_No = 5 Then
                ch_Teki1_1_55_V36_BW_Val0_0_2_x(Kazu1) = CInt(ch_Teki1_1_Px(55) - 50 - 190 + 2 * ch_Teki1_1_Rt1_2(55) + 60 - 64)
                ch_Teki1_1_55_V36_BW_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 50 + 150 - 85 - 8 * ch_Teki1_1_Rt1_3(55)
            End If
            ' Example: x = Px - 220 + 2 * ch_Teki1_1_Rt1_2(55) and y = Py - 168.
            If m_Back_No = 6 Then
                ch_Teki1_1_55_V36_BW_Val0_0_2_x(Kazu1) = CInt(ch_Teki1_1_Px(55) - 30 - 230 + 2 * ch_Teki1_1_Rt1_2(55) + 40)
                ch_Teki1_1_55_V36_BW_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 103 - 75 + 10
            End If
            If m_Back_No = 7 Then
                ch_Teki1_1_55_V36_BW_Val0_0_2_x(Kazu1) = CInt(ch_Teki1_1_Px(55) - 35 - 70 - 80 + 2 * ch_Teki1_1_Rt1_3(55) + 45 - 37)
                ch_Teki1_1_55_V36_BW_Val0_0_2_y(Kazu1) = ch_Teki1_1_Py(55) - 85 - 186 + 3 * ch_Teki1_1_Rt1_3(55)
            End If


            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V36_BW_Val0_0_2_dx(Kazu1) = 24
                ch_Teki1_1_55_V36_BW_Val0_0_2_dy(Kazu1) = 24
            End If

            ' The starting heading depends on m_Back_No. 1.5π points toward smaller y. 1.25π has
            ' cos and sin both about -0.707, which also points toward smaller x. 4.363323129985823
            ' lies between those two angles and leans less toward smaller x. A value outside 1 to
            ' 7 leaves dr unchanged.
            If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 6 Then
                If Kazu1 >= 0 And Kazu1 <= 35 Then
                    ch_Teki1_1_55_V36_BW_Val0_0_2_dr(Kazu1) = Math.PI * 1.5
                End If
            End If
            If m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 7 Then
                If Kazu1 >= 0 And Kazu1 <= 35 Then
                    ch_Teki1_1_55_V36_BW_Val0_0_2_dr(Kazu1) = 4.363323129985823
                End If
            End If
            If m_Back_No = 5 Then
                If Kazu1 >= 0 And Kazu1 <= 35 Then
                    ch_Teki1_1_55_V36_BW_Val0_0_2_dr(Kazu1) = Math.PI * 1.25
                End If
            End If

            ch_Teki1_1_55_V36_BW_Val0_0_2_drt(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_2_acnt(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_2_stf(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_2_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V36_BW_Val0_0_2_bonbon_cnt(Kazu1) = 0

            ' Marking the slot active makes later Put calls for this index do nothing until the
            ' flag is cleared again.
            ch_Teki1_1_55_V36_BW_Val0_0_2_active(Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Uses the same schedule as the first stream: slot n is placed at count 2n + 2, slot 31 at the
    ''' count ch_Teki1_1_Bakuhatuen1_1_0_MAX, and the counter resets at 82. It relies on
    ''' InitTeki1_1_55_V36_BW_Val0_0_2 having cleared the counter and flags first.
    ''' </summary>
    Public Sub SetTeki1_1_55_V36_BW_Val0_0_2()

        If m_Back_No >= 1 Then
            ch_Teki1_1_55_V36_BW_Val0_0_2_cnt += 1
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 2 Then PutTeki1_1_55_V36_BW_Val0_0_2(0)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 4 Then PutTeki1_1_55_V36_BW_Val0_0_2(1)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 6 Then PutTeki1_1_55_V36_BW_Val0_0_2(2)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 8 Then PutTeki1_1_55_V36_BW_Val0_0_2(3)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 10 Then PutTeki1_1_55_V36_BW_Val0_0_2(4)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 12 Then PutTeki1_1_55_V36_BW_Val0_0_2(5)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 14 Then PutTeki1_1_55_V36_BW_Val0_0_2(6)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 16 Then PutTeki1_1_55_V36_BW_Val0_0_2(7)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 18 Then PutTeki1_1_55_V36_BW_Val0_0_2(8)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 20 Then PutTeki1_1_55_V36_BW_Val0_0_2(9)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 22 Then PutTeki1_1_55_V36_BW_Val0_0_2(10)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 24 Then PutTeki1_1_55_V36_BW_Val0_0_2(11)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 26 Then PutTeki1_1_55_V36_BW_Val0_0_2(12)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 28 Then PutTeki1_1_55_V36_BW_Val0_0_2(13)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 30 Then PutTeki1_1_55_V36_BW_Val0_0_2(14)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 32 Then PutTeki1_1_55_V36_BW_Val0_0_2(15)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 34 Then PutTeki1_1_55_V36_BW_Val0_0_2(16)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 36 Then PutTeki1_1_55_V36_BW_Val0_0_2(17)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 38 Then PutTeki1_1_55_V36_BW_Val0_0_2(18)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 40 Then PutTeki1_1_55_V36_BW_Val0_0_2(19)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 42 Then PutTeki1_1_55_V36_BW_Val0_0_2(20)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 44 Then PutTeki1_1_55_V36_BW_Val0_0_2(21)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 46 Then PutTeki1_1_55_V36_BW_Val0_0_2(22)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 48 Then PutTeki1_1_55_V36_BW_Val0_0_2(23)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 50 Then PutTeki1_1_55_V36_BW_Val0_0_2(24)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 52 Then PutTeki1_1_55_V36_BW_Val0_0_2(25)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 54 Then PutTeki1_1_55_V36_BW_Val0_0_2(26)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 56 Then PutTeki1_1_55_V36_BW_Val0_0_2(27)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 58 Then PutTeki1_1_55_V36_BW_Val0_0_2(28)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 60 Then PutTeki1_1_55_V36_BW_Val0_0_2(29)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 62 Then PutTeki1_1_55_V36_BW_Val0_0_2(30)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = ch_Teki1_1_Bakuhatuen1_1_0_MAX Then PutTeki1_1_55_V36_BW_Val0_0_2(31)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 66 Then PutTeki1_1_55_V36_BW_Val0_0_2(32)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 68 Then PutTeki1_1_55_V36_BW_Val0_0_2(33)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 70 Then PutTeki1_1_55_V36_BW_Val0_0_2(34)
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 72 Then PutTeki1_1_55_V36_BW_Val0_0_2(35)
            ' Resetting at 82 rather than 72 leaves ten idle calls in each cycle before slot 0 is
            ' tried again.
            If ch_Teki1_1_55_V36_BW_Val0_0_2_cnt >= 32 + 50 Then ch_Teki1_1_55_V36_BW_Val0_0_2_cnt = 0
        End If

    End Sub

#Region "Form1 クラス定義のクローズ"
End Class
#End Region
