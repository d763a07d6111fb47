' Advances one enemy slot, chosen by index, by a single step of the game. When the slot is active
' it first runs two looping effect counters. Then, whatever Active holds, it picks a movement rule
' by the slot's index band and by the stage number m_Back_No, and updates the shared Px, Py, Dx,
' Dy and turn-angle arrays in place. After moving, a slot that leaves a wide box around the play
' area is parked and switched off, and a slot whose center point lands in a box around the player
' sets hit flags. All state lives in form-level arrays between calls, so each pattern's shape
' relies on one call per step per slot, and the band checks are not exclusive, so an index in two
' bands gets both updates in order.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ti1_1 indexes every ch_Teki1_1_ array below, so it must lie within all their bounds. Nothing
    ''' is returned: the effect counters, position, velocity and turn arrays for that index, and
    ''' ch_Jiki1_1_BonBon, are updated in place. Every counter moves one tick per call, so calling
    ''' this twice in one frame for the same slot doubles its speeds and halves the time each cycle
    ''' takes.
    ''' </summary>
    Public Sub MoveTeki1_1(ByVal ti1_1 As Integer)
        'ti1_1 Teki1_1の配列添字
        '敵出現時とやられ→土煙かけら
        If ch_Teki1_1_Active(ti1_1) = 1 Then
            '土煙0～20 6FPS 20個
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 0 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then
                ' The counter only advances while it sits in 0..20. A negative value would stay
                ' where it is on every call, and a value above 20 is pulled back to 0 by the reset
                ' below. The increment comes before the range tests, so the tests see 1..20 and
                ' never 0.
                ch_Teki1_1_BkfCt1_1(ti1_1) += 1
            End If
            ' Over one cycle BkfCnt rises by 1 on counts 1..10 and falls by 1 on counts 11..20, so
            ' it climbs 10 and comes back to where it started, a triangle wave of height 10.
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 1 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_BkfCnt1_1(ti1_1) += 1
            End If
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 11 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then
                ch_Teki1_1_BkfCnt1_1(ti1_1) -= 1
            End If
            ' Count 20 both applies the last decrement and resets, so a cycle is exactly 20 calls.
            ' For example, from 0 the 20th call sees 20, takes 1 from BkfCnt and sets the count
            ' back to 0.
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 20 Then
                ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            End If
            '単位ビットD2_1D 1で行う
            If D2_1D = 1 Then

                '出現やられ装飾ここから0～40
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 0 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 40 Then
                    ' The Sxyt counter only moves on calls where D2_1D is 1, so this 40-step cycle
                    ' runs at the rate of that flag rather than on every call. As above, a
                    ' negative value would keep it from moving.
                    ch_Teki1_1_Sxyt1_1(ti1_1) += 1
                End If
                ' Sx1_1/Sy1_1 and Sx1_2/Sy1_2 always change by equal and opposite amounts, so the
                ' two offset pairs stay mirrored about their starting values.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 1 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 10 Then
                    ch_Teki1_1_Sx1_1(ti1_1) += 2
                    ch_Teki1_1_Sy1_1(ti1_1) += 2
                    ch_Teki1_1_Sx1_2(ti1_1) -= 2
                    ch_Teki1_1_Sy1_2(ti1_1) -= 2
                End If
                ' Relative to the start of a cycle, the first pair goes to +20 on steps 1..10,
                ' back to 0 on 11..20, down to −20 on 21..30 and back to 0 on 31..40. The second
                ' pair traces the negatives, so both pairs end each 40-step cycle unchanged.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 11 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 20 Then
                    ch_Teki1_1_Sx1_1(ti1_1) -= 2
                    ch_Teki1_1_Sy1_1(ti1_1) -= 2
                    ch_Teki1_1_Sx1_2(ti1_1) += 2
                    ch_Teki1_1_Sy1_2(ti1_1) += 2
                End If
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 21 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 30 Then
                    ch_Teki1_1_Sx1_1(ti1_1) -= 2
                    ch_Teki1_1_Sy1_1(ti1_1) -= 2
                    ch_Teki1_1_Sx1_2(ti1_1) += 2
                    ch_Teki1_1_Sy1_2(ti1_1) += 2
                End If
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 31 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 40 Then
                    ch_Teki1_1_Sx1_1(ti1_1) += 2
                    ch_Teki1_1_Sy1_1(ti1_1) += 2
                    ch_Teki1_1_Sx1_2(ti1_1) -= 2
                    ch_Teki1_1_Sy1_2(ti1_1) -= 2
                End If

                ' Step 40 applies its final +2 and then resets, so a full cycle is 40 flagged
                ' calls long.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 40 Then
                    ch_Teki1_1_Sxyt1_1(ti1_1) = 0
                End If
                '出現やられ装飾ここまで0～40

            End If

        End If

        '********************************************************************************************************


        '-------------------------------------------------------------------------------------
        '敵グループT0   126～165
        '-------------------------------------------------------------------------------------
        '敵の座標
        If ti1_1 >= 126 And ti1_1 <= 165 Then
            ' In stages 100..700 the x position is not integrated from Dx. It is recomputed each
            ' call from the player's x, so these slots track the player sideways while Py still
            ' advances by Dy. Other stages use plain straight-line motion.
            If m_Back_No >= 100 And m_Back_No <= 700 Then
                If ti1_1 >= 126 And ti1_1 <= 145 Then
                    ' x is pinned 150 left of the center term (B270 − 30)/2, shifted by 250 −
                    ' ch_Jiki1_1_Px, so it moves one-for-one opposite to the player. For example,
                    ' with B270 = 270 and the player at 100: 120 − 150 − 100 + 250 = 120. The "/"
                    ' yields a Double, and CInt rounds halves to even.
                    ch_Teki1_1_Px(ti1_1) = CInt((B270 - 30) / 2 - 150 - ch_Jiki1_1_Px + 250)
                End If
                If ti1_1 >= 146 And ti1_1 <= 165 Then
                    ' The second half of the band sits 150 right of the same center term, so the
                    ' two halves always stay 300 apart. With the numbers above this gives 420.
                    ch_Teki1_1_Px(ti1_1) = CInt((B270 - 30) / 2 + 150 - ch_Jiki1_1_Px + 250)
                End If
                ' Only y integrates the stored Dy here, so vertical speed is whatever was set for
                ' the slot, while x is overwritten.
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            Else
                ' Outside 100..700 the slot keeps whatever Dx and Dy it holds and moves in a
                ' straight line by them on each call.
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
        End If
        '-------------------------------------------------------------------------------------
        '敵グループT0-1   166～180
        '-------------------------------------------------------------------------------------
        '敵の座標
        If ti1_1 >= 166 And ti1_1 <= 180 Then
            ' Straight-line motion with the slot's stored Dx and Dy. Nothing in this method
            ' changes the velocity for this band.
            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
        End If
        '-------------------------------------------------------------------------------------
        '敵グループT0-2   181～195
        '-------------------------------------------------------------------------------------
        '敵の座標
        If ti1_1 >= 181 And ti1_1 <= 195 Then
            ' The same straight-line rule as the previous band, again with no change to the
            ' velocity.
            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
        End If
        '********************181～195   0～125 126～195


        '敵の座標
        '-------------------------------------------------------------------------------------
        '敵グループT0-3   196～
        '-------------------------------------------------------------------------------------
        '敵の座標
        If ti1_1 >= 196 And ti1_1 <= ch_Teki1_1_Mem_MAX Then
            ' The stage gate here is 1..7, unlike the 100..700 gate used for indices 126..165.
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                If ti1_1 >= 193 And ti1_1 <= 196 Then
                    ch_Teki1_1_Px(ti1_1) = CInt((B270 - 30) / 2 - 30 - ch_Jiki1_1_Px + 250)
                End If
                ' Indices from 197 to ch_Teki1_1_Mem_MAX sit 30 right of the center term and move
                ' opposite to the player's x. For example, with B270 = 270 and the player at 100:
                ' 120 + 30 − 100 + 250 = 300.
                If ti1_1 >= 197 And ti1_1 <= ch_Teki1_1_Mem_MAX Then
                    ch_Teki1_1_Px(ti1_1) = CInt((B270 - 30) / 2 + 30 - ch_Jiki1_1_Px + 250)
                End If
                ' Only y is integrated. x has just been overwritten, so a Dx stored for these
                ' slots does not move them while the stage is 1..7.
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
        End If
        '-------------------------------------------------------------------------------------
        '敵グループT0-4   201～210
        '-------------------------------------------------------------------------------------
        '敵の座標
        If ti1_1 >= 201 And ti1_1 <= 210 Then
            ' The band above also covers these indices whenever ch_Teki1_1_Mem_MAX is 201 or more.
            ' In that case both blocks run in the same call: the Px set here is the one that
            ' remains, and Py receives Dy once in each block.
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                If ti1_1 = 201 Or ti1_1 = 202 Then
                    ' Indices 201 and 202 sit on the center term itself, 203..206 sit 40 left of
                    ' it and 207..210 sit 40 right of it. This gives three columns that slide
                    ' opposite to the player.
                    ch_Teki1_1_Px(ti1_1) = CInt((B270 - 30) / 2 - ch_Jiki1_1_Px + 250)
                End If
                If ti1_1 >= 203 And ti1_1 <= 206 Then
                    ch_Teki1_1_Px(ti1_1) = CInt((B270 - 30) / 2 - 40 - ch_Jiki1_1_Px + 250)
                End If
                If ti1_1 >= 207 And ti1_1 <= 210 Then
                    ch_Teki1_1_Px(ti1_1) = CInt((B270 - 30) / 2 + 40 - ch_Jiki1_1_Px + 250)
                End If
                ' Py integrates Dy once in this block, whichever column the index landed in.
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If
        End If
        '********************************************************************************************************

        '-------------------------------------------------------------------------------------
        '敵グループT   0～125
        '-------------------------------------------------------------------------------------
        '敵の座標
        If ti1_1 >= 0 And ti1_1 <= 125 Then
            ' Every pattern for indices 0..125 needs m_Back_No of at least 1. With 0 or less,
            ' these slots are not moved here at all.
            If m_Back_No >= 1 Then
                ' VB evaluates And before Or, so this test is the union of 0..6, 15..19, 43..45
                ' and 52..55. Index 55 gets a timed script; the rest go to the Else branch.
                If ti1_1 >= 0 And ti1_1 <= 6 Or ti1_1 >= 15 And ti1_1 <= 19 Or ti1_1 >= 43 And ti1_1 <= 45 Or ti1_1 >= 52 And ti1_1 <= 55 Then
                    If ti1_1 = 55 Then
                        ' For index 55, calls with m_GameTime in 2900..3000 run a fixed entry
                        ' move, and calls at 3030 or later run the looping pattern. From 3001 to
                        ' 3029, and before 2900, this block leaves its position unchanged.
                        If m_GameTime >= 2900 And m_GameTime <= 3000 Then
                            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                                ' Odd stages fix Dx and Dy at 16 and step along the fixed angle
                                ' literal 4.71238898038469 radians. Each call moves x by 16 times
                                ' its cosine and y by 16 times its sine.
                                ch_Teki1_1_Dx(ti1_1) = 16
                                ch_Teki1_1_Dy(ti1_1) = 16
                                ' Each new coordinate is rounded by CInt as a whole, so a
                                ' fractional part of the step is dropped rather than carried to
                                ' the next call.
                                ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1) * Math.Cos(4.71238898038469))
                                ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(4.71238898038469))
                            End If
                            If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                                ' Even stages use Dx as a stored x position, not a velocity:
                                ' −(player x)/2 + 385, so the slot follows the player at half
                                ' speed in the opposite direction. With the player at 100: −50 +
                                ' 385 = 335. Dy is fixed at −16 and integrated, so y shifts by −16
                                ' per call.
                                ch_Teki1_1_Dx(ti1_1) = CInt(-ch_Jiki1_1_Px / 2 + 125 + 275 - 15)
                                ch_Teki1_1_Dy(ti1_1) = -16
                                ' Px takes the value just stored in Dx; it is not Px + Dx.
                                ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If
                        ' From 3030 on, index 55 follows the same turning pattern as the other
                        ' slots in this group. The counter Mrt decides how Mr, the heading in
                        ' degrees, changes on each call.
                        If m_GameTime >= 3030 Then
                            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                                ' Mrt only advances while in 0..120. From the 121st call on it
                                ' holds at 121, so the 121..240 step below fires on every call.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                ' Calls 1..60 add 3 per call (+180 degrees) and calls 61..120 take
                                ' 3 per call (−180), bringing Mr back to its starting heading
                                ' before the continuous phase.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                ' Once Mrt holds at 121, this adds 3 on every call, so the heading
                                ' keeps turning at 3 degrees per call for as long as the pattern
                                ' runs.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ' The step lies on an ellipse: x moves by Dy/2·cos(Mr°) and y by
                                ' Dy·1.54·sin(Mr°), so Dy sets the speed on both axes. "/" on an
                                ' Integer yields a Double, so an odd Dy keeps its half. With Dy =
                                ' 4 and Mr = 90, x gains about 0 and y gains 6.16, which CInt
                                ' turns into Py + 6.
                                ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ' The y amplitude is 1.54·Dy against Dy/2 for x, so the ellipse is
                                ' about 3.08 times taller than it is wide.
                                ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            End If
                            ' Even stages run the same counter with every Mr change negated and π
                            ' added to the angle. Since cos(π − θ) = −cos θ and sin(π − θ) = sin
                            ' θ, given the same starting Mr the path is the odd-stage path
                            ' mirrored in x.
                            If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) += 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) -= 3
                                End If
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If
                                ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            End If
                        End If
                    Else
                        ' Indices 0..6, 15..19, 43..45 and 52..54 use the same turn-then-spin
                        ' pattern as index 55 after 3030, but with no time gate, so they start
                        ' turning on their first call. Odd stages include 9 here and even stages
                        ' stop at 8, so from stage 10 on these slots do not move.
                        If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                            ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            ' This is the same ellipse step as index 55: Dy/2 along x and 1.54·Dy
                            ' along y, following Mr.
                            ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        End If
                        ' Even stages mirror the odd-stage branch in x, in the same way as
                        ' explained for index 55.
                        If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                            ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        End If
                    End If
                End If
                ' Indices 28..30 turn at a steady 3 degrees per call on odd stages, since every
                ' counter range adds 3.
                If ti1_1 >= 28 And ti1_1 <= 30 Then
                    If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        ' The reset here is at 120, not 241. The call that raises Mrt to 120
                        ' applies +3 and then returns it to 0, so the counter repeats every 120
                        ' calls and Mr gains 360 per cycle.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' x follows Dx·cos(Mr°), and y follows Dy·sin(Mr°) plus a constant Dy, so
                        ' the slot runs loops while drifting by Dy in y. With Dx = Dy = 4 at Mr =
                        ' 90, x gains 0 and y gains 4 + 4 = 8. At Mr = 270, y gains 0.
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1) * Math.Cos(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + (ch_Teki1_1_Dy(ti1_1) * Math.Sin(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180) + ch_Teki1_1_Dy(ti1_1)))
                    End If
                    ' Even stages, and stage 10, negate the turn with the same base angle. cos(−θ)
                    ' = cos θ while sin(−θ) = −sin θ, so the loops run the other way while the
                    ' drift stays +Dy.
                    If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Or m_Back_No = 10 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1) * Math.Cos(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + (ch_Teki1_1_Dy(ti1_1) * Math.Sin(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180) + ch_Teki1_1_Dy(ti1_1)))
                    End If
                End If
                ' For indices 96..100, Mr is the heading. Dx and Dy are rebuilt from it each call
                ' as a velocity on a 9-by-4 ellipse and then added to the position.
                If ti1_1 >= 96 And ti1_1 <= 100 Then
                    If m_Back_No >= 1 Then
                        ' Mrt advances only while in 0..120, so after 120 calls it holds at 121.
                        ' No turning step covers 121, so Mr stops changing and the slot keeps
                        ' flying along its last heading.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ' Over the 120 turning calls Mr changes by 60·(−2) + 30·(−4) + 30·(−1)
                            ' = −270 degrees. The turn is fastest in the middle third.
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 4
                            ch_Teki1_1_Dy(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                            ch_Teki1_1_Dy(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' CInt rounds each component before it is added, so small components
                        ' vanish: 4·sin(5°) = 0.35 gives 0. From Mr = 0 the velocity is (9, 0). At
                        ' −90 it is (0, −4), and at the final −270 it is (0, 4).
                        ch_Teki1_1_Dx(ti1_1) = CInt(9 * Math.Cos(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Indices 101..105 turn the other way with π added. Since cos(π − θ) = −cos θ and
                ' sin(π − θ) = sin θ, given the same starting Mr, Dx has the opposite sign to
                ' 96..100 and Dy the same.
                If ti1_1 >= 101 And ti1_1 <= 105 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 4
                            ch_Teki1_1_Dy(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                            ch_Teki1_1_Dy(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' At Mr = 0 this gives Dx = CInt(9·cos π) = −9 and Dy = CInt(4·sin π) = 0,
                        ' so the slot starts out moving toward negative x.
                        ch_Teki1_1_Dx(ti1_1) = CInt(9 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' With And before Or, this covers 7..10, 50, 106..110 and 116..120. These indices
                ' share a wider 10-by-4 velocity ellipse and a gentler turn: 40·2 + 80·1 = +160
                ' degrees over 120 calls. After that, Mrt holds at 121 and the heading stays
                ' fixed.
                If ti1_1 >= 7 And ti1_1 <= 10 Or ti1_1 = 50 Or ti1_1 >= 116 And ti1_1 <= 120 Or ti1_1 >= 106 And ti1_1 <= 110 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        ' The turn runs at 2 degrees per call on calls 1..40 and at 1 degree per
                        ' call on calls 41..120.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                            ch_Teki1_1_Dy(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                            ch_Teki1_1_Dy(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' From Mr = 0 the velocity starts at (10, 0). At the final +160 it is
                        ' CInt(10·cos 160°) = −9 and CInt(4·sin 160°) = CInt(1.37) = 1, so the
                        ' slot ends up moving toward negative x with a small positive y drift.
                        ch_Teki1_1_Dx(ti1_1) = CInt(10 * Math.Cos(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' This is the x-mirror of the previous group: Mr turns by −160 and π is added.
                ' Members are 11..14, 51, 121..125 and the span from ch_Jiki1_1_Shot1_1_7Wt1_1_MAX
                ' up to 115, so the indices in that last span depend on that value.
                If ti1_1 >= 11 And ti1_1 <= 14 Or ti1_1 = 51 Or ti1_1 >= 121 And ti1_1 <= 125 Or ti1_1 >= ch_Jiki1_1_Shot1_1_7Wt1_1_MAX And ti1_1 <= 115 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                            ch_Teki1_1_Dy(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                            ch_Teki1_1_Dy(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' From Mr = 0 this gives (−10, 0), and at −160 the angle is π − 160° =
                        ' 20°, giving (9, 1). These are the previous group's numbers with x
                        ' negated.
                        ch_Teki1_1_Dx(ti1_1) = CInt(10 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Indices 20..23 turn by −160 degrees with no π offset, which mirrors group 7..10
                ' in y. They go from (10, 0) to CInt(10·cos(−160°)) = −9 and CInt(4·sin(−160°)) =
                ' −1.
                If ti1_1 >= 20 And ti1_1 <= 23 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                            ch_Teki1_1_Dy(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                            ch_Teki1_1_Dy(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' Dx and Dy are rebuilt from Mr on every call, so they only ever hold the
                        ' latest step.
                        ch_Teki1_1_Dx(ti1_1) = CInt(10 * Math.Cos(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Indices 24..27 turn +160 with π added, the y-mirror of the 11..14 group. The
                ' velocity starts at (−10, 0); at the end π + 160° = 340° gives (9, −1).
                If ti1_1 >= 24 And ti1_1 <= 27 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                            ch_Teki1_1_Dy(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                            ch_Teki1_1_Dy(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Dx(ti1_1) = CInt(10 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Indices 31..33 use a 321-call cycle. Mrt advances while in 0..321, and the call
                ' that raises it to 321 resets it to 0, so unlike the groups above this one keeps
                ' turning forever.
                If ti1_1 >= 31 And ti1_1 <= 33 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 321 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        ' Mr falls by 80 over calls 1..40 and by 30 over calls 41..70, then rises
                        ' by 2 per call up to call 320. The third range starts at
                        ' ch_Teki1_1_V_En_Val1_1_0_MAX, so the exact swing per cycle depends on
                        ' that value. Mr is never reset here, so each cycle starts from where the
                        ' last one ended.
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 70 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= ch_Teki1_1_V_En_Val1_1_0_MAX And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 320 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 321 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' Adding π/2 swaps the roles of the axes: Dx = 4·cos(π/2 + θ) = −4·sin θ
                        ' and Dy = 10·cos θ. The slot moves mainly along y at up to 10 per call,
                        ' with a sideways sway of up to 4. At Mr = 0 the velocity is (0, 10).
                        ch_Teki1_1_Dx(ti1_1) = CInt(4 * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = CInt(10 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Indices 34..36 run the same cycle with every Mr change negated. Since −4·sin(−θ)
                ' = 4·sin θ, the sideways sway is mirrored while the y speed is unchanged.
                If ti1_1 >= 34 And ti1_1 <= 36 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 321 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 70 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= ch_Teki1_1_V_En_Val1_1_0_MAX And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 320 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 321 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Dx(ti1_1) = CInt(4 * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ' At Mr = 0 this is again (0, 10), the same start as 31..33, and the two
                        ' paths split as Mr moves.
                        ch_Teki1_1_Dy(ti1_1) = CInt(10 * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Indices from 37 up to ch_Lock_Layer_Ob_0_0_5_MAX run the same 321-call cycle
                ' with a different turn profile: +1 per call on calls 1..70, then −2 per call
                ' afterwards. The base is the angle literal 4.71238898038469 instead of π/2.
                If ti1_1 >= 37 And ti1_1 <= ch_Lock_Layer_Ob_0_0_5_MAX Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 321 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 70 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= ch_Teki1_1_V_En_Val1_1_0_MAX And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 320 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 321 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' As in the groups above, the velocity is recomputed from Mr and rounded
                        ' by CInt before it is added, so it carries nothing over from the previous
                        ' call.
                        ch_Teki1_1_Dx(ti1_1) = CInt(4 * Math.Cos(4.71238898038469 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = CInt(10 * Math.Sin(4.71238898038469 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                ' Indices 40..42 negate the 37-group turn profile and keep the same base angle
                ' literal, on the same 321-call cycle.
                If ti1_1 >= 40 And ti1_1 <= 42 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 321 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 70 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= ch_Teki1_1_V_En_Val1_1_0_MAX And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 320 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 321 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Dx(ti1_1) = CInt(4 * Math.Cos(4.71238898038469 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = CInt(10 * Math.Sin(4.71238898038469 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
                If ti1_1 = 400 Or ti1_1 = 420 Then
                    If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                    If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If
                If ti1_1 = 410 Or ti1_1 = 430 Then
                    If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                    If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If
                ' Indices 46..49 swing rather than spin. On odd stages Mr goes −180 over calls
                ' 1..60 and +180 over calls 61..120. The call that lifts Mrt to 120 also resets
                ' it, so each 120-call cycle returns Mr to its starting value and the path
                ' repeats.
                If ti1_1 >= 46 And ti1_1 <= 49 Then
                    If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' This is the same ellipse step as index 55 (Dy/2 along x, Dy·1.54 along
                        ' y) but with π added. Even stages negate the swing and drop the π, which
                        ' mirrors the path in x.
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                    If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If
                ' On odd stages indices 56..75 sway: Mr gains 90 over calls 1..30, loses 180 over
                ' calls 31..90 and gains 90 over calls 91..120, for a net 0. The call that reaches
                ' 121 resets without turning, so a cycle is 121 calls, one of them without a
                ' heading change.
                If ti1_1 >= 56 And ti1_1 <= 75 Then
                    If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' With π/2 added, the step is x += −Dy·sin θ and y += Dy·cos θ. At Mr = 0
                        ' the slot moves Dy along y, and at the sway extremes of ±90 it moves Dy
                        ' sideways, to −x at +90 and to +x at −90.
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                    ' Even stages use a 181-call cycle. Sways of ±2 net 0 over calls 1..120, then
                    ' +6 per call over calls 121..180 adds a full +360 turn. So the slot sways,
                    ' loops once and repeats; the call that lifts Mrt to 181 only resets it.
                    If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 181 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 6
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 181 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If
                ' Indices 76..80 run a 271-call cycle, and the call that reaches 271 resets
                ' without turning. On calls 91..120 both the +2 and the −2 step apply, so the
                ' heading holds. The total is +60 − 120 + 0 − 300 = −360 per cycle, so each cycle
                ' ends on its starting heading.
                If ti1_1 >= 76 And ti1_1 <= 80 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 270 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' This is the same axis-swapped step as indices 56..75: the slot moves Dy
                        ' per call along the heading.
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If
                ' Indices 81..85 differ only in the sign of the 91..270 step. Calls 91..120 turn
                ' +4 and calls 121..270 turn +2, for +60 − 120 + 120 + 300 = +360 per cycle.
                If ti1_1 >= 81 And ti1_1 <= 85 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 270 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If
                ' Indices 86..90 repeat the 81..85 turn profile with a net +360 per cycle, but the
                ' position step is built differently.
                If ti1_1 >= 86 And ti1_1 <= 90 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 270 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' Unlike 76..85, x is scaled by Dx and y by Dy, around the base angle
                        ' literal 4.71238898038469, so the two axes can move at different speeds.
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1) * Math.Cos(4.71238898038469 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(4.71238898038469 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If
                ' Indices 91..95 use the 76..80 turn profile (net −360 per cycle) with the same
                ' Dx/Dy step and base angle as 86..90.
                If ti1_1 >= 91 And ti1_1 <= 95 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 271 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 270 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 2
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 271 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1) * Math.Cos(4.71238898038469 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(4.71238898038469 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If
            End If
        End If
        '********************************************************************************************************

        '画面外
        If ch_Teki1_1_Px(ti1_1) <= -600 Or ch_Teki1_1_Px(ti1_1) >= B270 + 600 Or ch_Teki1_1_Py(ti1_1) <= -2600 Or ch_Teki1_1_Py(ti1_1) >= B480 + 470 Then
            ' A retired slot is parked at the center term (B270 − 30)/2 in x and Er6550 in y, and
            ' Active is cleared. That stops the effect counters on later calls, but the movement
            ' rules above still apply to the slot.
            ch_Teki1_1_Px(ti1_1) = CInt((B270 - 30) / 2)
            ch_Teki1_1_Py(ti1_1) = CInt(Er6550)
            ch_Teki1_1_Active(ti1_1) = 0
        End If

        '自機との当たり
        If ch_Teki1_1_Px(ti1_1) + 15 <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_Px(ti1_1) + 15 >= ch_Jiki1_1_Px And ch_Teki1_1_Py(ti1_1) + 15 <= ch_Jiki1_1_Py + 80 And ch_Teki1_1_Py(ti1_1) + 15 >= ch_Jiki1_1_Py + 20 Then
            ' Index 55 records its own BonBon as 0 on contact, and every other index records 1. In
            ' both cases the player flag ch_Jiki1_1_BonBon is set to 1, and neither flag is
            ' cleared in this method.
            If ti1_1 = 55 Then
                ch_Teki1_1_BonBon(ti1_1) = 0
            Else
                ch_Teki1_1_BonBon(ti1_1) = 1
            End If
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub
End Class
