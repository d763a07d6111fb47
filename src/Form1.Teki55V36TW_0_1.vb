' Spawns and moves two mirrored streams of enemy shots. Each stream keeps 36 slots in parallel
' arrays for position, speed, heading, sway timer and active flag, and its shots start at points
' derived from enemy 55's position and the stage number m_Back_No. Each stream's Set routine
' advances a call counter and, on every second call, passes one slot index to the matching Put
' routine, which places and arms that slot only if it is inactive. The Move routine steps each
' active slot of the first stream along a swaying heading, parks and deactivates it once it leaves
' a wide margin around the play area, and raises the player's ch_Jiki1_1_BonBon flag when it lands
' in the player's hit box. The Init routine returns every slot of the second stream to the parked,
' inactive state and restarts its counter.
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    '２種類の敵関係


    '----------------------------------------------------------------

    '--------------------------------------------------------------------
    '敵1-1-55(V36_TW_Val0_0_0)の処理    6端点スタート　下5発　戦艦より

    '敵1-1-55(V36_TW_Val0_0_1)の処理    6端点スタート　下5発　戦艦より


    '-----------------------------------------------------------------
    'ここから下はサブルーチン
    '-----------------------------------------------------------------
    '敵1-1-55(V36_TW_Val0_0_0)のセット
    Sub PutTeki1_1_55_V36_TW_Val0_0_0(ByVal Kazu1 As Integer)
        ' A slot still in flight is left untouched, so a spawn request that reaches a busy slot is
        ' simply skipped. Kazu1 indexes the arrays here before any range check, so it must lie
        ' within their bounds.
        If ch_Teki1_1_55_V36_TW_Val0_0_0_active(Kazu1) = 0 Then
            ' Each stage picks its own offset from enemy 55's point. Where a stage uses them,
            ' Rt1_2(55) scales into x and Rt1_3(55) scales into y. Stage 3 has no branch, so on
            ' that stage the slot keeps whatever coordinates it already held.
            If m_Back_No = 1 Then
                ' Worked example: on stage 1, x = Px(55) − 10 − 68 + 20 = Px(55) − 58. The second
                ' stream uses Px(55) + 78 on the same stage, which mirrors this point about Px(55)
                ' + 10.
                ch_Teki1_1_55_V36_TW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 10 - 68 + 20
                ' On stage 1, y = Py(55) + 105 − 3·Rt1_3(55), since −15 + 120 = 105.
                ch_Teki1_1_55_V36_TW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 15 - 3 * ch_Teki1_1_Rt1_3(55) + 120
            End If
            If m_Back_No = 2 Then
                ch_Teki1_1_55_V36_TW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 5 - 65 + 1 * ch_Teki1_1_Rt1_2(55) + 15
                ch_Teki1_1_55_V36_TW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 25 - 20 + 80
            End If
            If m_Back_No = 4 Then
                ch_Teki1_1_55_V36_TW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 20 - 108 + 2 * ch_Teki1_1_Rt1_2(55) + 30
                ch_Teki1_1_55_V36_TW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 81 + 170 - 8 * ch_Teki1_1_Rt1_3(55) + 190 - 10
            End If
            If m_Back_No = 5 Then
                ' On stage 5 the constants reduce to Px(55) − 27 + 1.5·Rt1_2(55). Later in this
                ' routine the shot is also given a 45° heading instead of straight along +y.
                ch_Teki1_1_55_V36_TW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 57 - 104 + 1.5 * ch_Teki1_1_Rt1_2(55) + 144 - 10
                ch_Teki1_1_55_V36_TW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 57 + 156 + 100 - 8 * ch_Teki1_1_Rt1_3(55) + 144 - 10
            End If
            If m_Back_No = 6 Then
                ch_Teki1_1_55_V36_TW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 75 - 120 + 1 * ch_Teki1_1_Rt1_2(55) + 86
                ch_Teki1_1_55_V36_TW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 75 + 155 - 4 * ch_Teki1_1_Rt1_3(55) + 144 + 10
            End If
            If m_Back_No = 7 Then
                ch_Teki1_1_55_V36_TW_Val0_0_0_x(Kazu1) = ch_Teki1_1_Px(55) - 10 - 68 + 20
                ' Stage 7 reuses stage 1's x offset. Its y offset adds the value
                ' ch_Teki1_1_Mem_MAX, giving Py(55) + 63 − 7·Rt1_3(55) + ch_Teki1_1_Mem_MAX.
                ch_Teki1_1_55_V36_TW_Val0_0_0_y(Kazu1) = ch_Teki1_1_Py(55) - 85 + 158 - 7 * ch_Teki1_1_Rt1_3(55) + ch_Teki1_1_Mem_MAX - 10
            End If

            ' Move multiplies these by the cosine and sine of the heading, so 24 is the length of
            ' each step along the heading, per call.
            If 0 <= Kazu1 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V36_TW_Val0_0_0_dx(Kazu1) = 24
                ch_Teki1_1_55_V36_TW_Val0_0_0_dy(Kazu1) = 24
            End If

            ' A heading of 0.5π points along +y, because Move adds dy·sin(dr) to y. Here cos
            ' rounds to 0 and sin is 1, so the step is (0, +24). Stage 3 also falls inside this
            ' range.
            If (1 <= m_Back_No And m_Back_No <= 4) Or (m_Back_No = 6) Or (m_Back_No = 7) Then
                If 0 <= Kazu1 And Kazu1 <= 35 Then ch_Teki1_1_55_V36_TW_Val0_0_0_dr(Kazu1) = 0.5 * Math.PI
            End If
            ' A heading of π/4 gives 24·cos(π/4) ≈ 16.97, which rounds to 17 on each axis. The
            ' result is a diagonal step of (+17, +17), while the second stream's 135° gives (−17,
            ' +17).
            If m_Back_No = 5 Then
                If 0 <= Kazu1 And Kazu1 <= 35 Then ch_Teki1_1_55_V36_TW_Val0_0_0_dr(Kazu1) = 0.25 * Math.PI
            End If

            ' Clearing drt restarts the sway cycle at its first tick, so every newly armed shot
            ' begins by turning the same way.
            ch_Teki1_1_55_V36_TW_Val0_0_0_drt(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_0_acnt(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_0_stf(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_0_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_0_bonbon_cnt(Kazu1) = 0
            ' Active is set last. From the next Move call the slot is stepped, and further Put
            ' calls for this index do nothing until Move parks it.
            ch_Teki1_1_55_V36_TW_Val0_0_0_active(Kazu1) = 1
        End If
    End Sub

    '敵1-1-55(V36_TW_Val0_0_0)の出現タイミング
    Sub SetTeki1_1_55_V36_TW_Val0_0_0()
        ' Returning before the increment stops the counter from advancing while m_Back_No is below
        ' 1. The spawn cycle then resumes from where it stopped.
        If m_Back_No < 1 Then Exit Sub 'ここ大事！！

        ' Slot k is requested on the call where the counter reaches 2·(k+1): slot 0 at 2, slot 1
        ' at 4, and so on up to slot 35 at 72.
        ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = ch_Teki1_1_55_V36_TW_Val0_0_0_cnt + 1

        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 1 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(0)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 2 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(1)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 3 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(2)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 4 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(3)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 5 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(4)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 6 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(5)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 7 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(6)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 8 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(7)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 9 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(8)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 10 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(9)

        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 11 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(10)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 12 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(11)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 13 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(12)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 14 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(13)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 15 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(14)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 16 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(15)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 17 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(16)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 18 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(17)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 19 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(18)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 20 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(19)

        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 21 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(20)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 22 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(21)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 23 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(22)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 24 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(23)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 25 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(24)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 26 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(25)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 27 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(26)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 28 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(27)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 29 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(28)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 30 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(29)

        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 31 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(30)
        ' Slot 31 is requested when the counter equals ch_Teki1_1_Bakuhatuen1_1_0_MAX rather than
        ' a fixed even number. If that value is never reached between 1 and 72, this routine never
        ' launches slot 31.
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = ch_Teki1_1_Bakuhatuen1_1_0_MAX Then Call PutTeki1_1_55_V36_TW_Val0_0_0(31)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 33 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(32)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 34 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(33)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 35 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(34)
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 2 * 36 Then Call PutTeki1_1_55_V36_TW_Val0_0_0(35)

        ' The reset happens in the same call that requested slot 35. The next call therefore sees
        ' 1 and requests slot 0 again at 2, giving a 72-call cycle with one request on every
        ' second call.
        If ch_Teki1_1_55_V36_TW_Val0_0_0_cnt >= 2 * 36 Then ch_Teki1_1_55_V36_TW_Val0_0_0_cnt = 0
    End Sub
    ''' <summary>
    ''' Per active slot the order is: update the sway timer and heading, move, cull, then test
    ''' against the player.
    ''' </summary>
    Sub MoveTeki1_1_55_V36_TW_Val0_0_0()
        Dim i As Integer
        For i = 0 To 35
            If ch_Teki1_1_55_V36_TW_Val0_0_0_active(i) = 1 Then
                ' drt is bumped before the range checks, so the first call after arming sees 1.
                ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) = ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) + 1

                If m_Back_No = 1 Then
                    ' On stage 1, ticks 1–5 each turn +4°, for +20° in total. Starting from 90°,
                    ' tick 5 leaves 110° and the step becomes (CInt(24·cos 110°), CInt(24·sin
                    ' 110°)) = (−8, 23).
                    If 1 <= ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) And ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) <= 1 * 5 Then ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i) = ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i) + (4 / 180) * Math.PI
                    If 6 <= ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) And ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) <= 2 * 5 Then ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i) = ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i) - (4 / 180) * Math.PI
                    ' At drt 11 neither turn applies, so the shot runs one tick at its spawn
                    ' heading. The reset then makes the next tick 1 again, giving an 11-tick
                    ' cycle.
                    If ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) >= 11 Then ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) = 0
                End If

                ' Stage 3 matches neither branch, so on that stage the heading never changes and
                ' the shot flies straight.
                If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7 Then
                    ' Other stages turn 10° per tick. Ticks 1-10 swing the heading out and back by
                    ' 50°, ticks 11-20 the same the other way.
                    If 1 <= ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) And ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) <= 1 * 5 Then ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i) = ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i) + (10 / 180) * Math.PI
                    If 6 <= ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) And ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) <= 2 * 5 Then ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i) = ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i) - (10 / 180) * Math.PI
                    If 11 <= ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) And ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) <= 3 * 5 Then ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i) = ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i) - (10 / 180) * Math.PI
                    ' Worked example from 90°: tick 5 reaches 140° with a step of (−18, 15), and
                    ' tick 15 reaches 40° with a step of (18, 15). After tick 20 the net turn is
                    ' zero.
                    If 16 <= ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) And ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) <= 4 * 5 Then ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i) = ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i) + (10 / 180) * Math.PI
                    ' At drt 21 none of the four ranges applies. As on stage 1, there is one
                    ' unturned tick before the reset, making 21 ticks per cycle.
                    If ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) >= 21 Then ch_Teki1_1_55_V36_TW_Val0_0_0_drt(i) = 0
                End If


                '以下共通処理
                ch_Teki1_1_55_V36_TW_Val0_0_0_x(i) = ch_Teki1_1_55_V36_TW_Val0_0_0_x(i) + CInt(ch_Teki1_1_55_V36_TW_Val0_0_0_dx(i) * Math.Cos(0 + ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i)))
                ' CInt rounds each component to the nearest integer (halves to even) before it is
                ' added. Tiny values such as 24·cos(π/2), about 1e-15, therefore become exactly 0.
                ch_Teki1_1_55_V36_TW_Val0_0_0_y(i) = ch_Teki1_1_55_V36_TW_Val0_0_0_y(i) + CInt(ch_Teki1_1_55_V36_TW_Val0_0_0_dy(i) * Math.Sin(0 + ch_Teki1_1_55_V36_TW_Val0_0_0_dr(i)))

                '画面外に出たら消す
                If ch_Teki1_1_55_V36_TW_Val0_0_0_x(i) <= -1000 Or ch_Teki1_1_55_V36_TW_Val0_0_0_x(i) >= B270 + 1000 Or ch_Teki1_1_55_V36_TW_Val0_0_0_y(i) <= -1000 Or ch_Teki1_1_55_V36_TW_Val0_0_0_y(i) >= B480 + 100 Then
                    ' The cull margin is 1000 past the left, right and top edges but only 100 past
                    ' B480 at the bottom. Parking uses the same values as Init, and the parked x
                    ' already lies beyond the right-hand cull limit.
                    ch_Teki1_1_55_V36_TW_Val0_0_0_x(i) = B270 + 10 * 255
                    ch_Teki1_1_55_V36_TW_Val0_0_0_y(i) = (B480 - 10) / 2
                    ch_Teki1_1_55_V36_TW_Val0_0_0_dx(i) = 0
                    ch_Teki1_1_55_V36_TW_Val0_0_0_dy(i) = 0
                    ' Clearing active frees the slot, so the next spawn request for this index can
                    ' arm it again.
                    ch_Teki1_1_55_V36_TW_Val0_0_0_active(i) = 0
                End If

                '自機との当たり判定
                If ch_Teki1_1_55_V36_TW_Val0_0_0_x(i) > 0 Then
                    ' The test runs only for shots at x > 0, and only while the player is active
                    ' or not yet flagged. A shot culled earlier in the same tick still reaches
                    ' this test with its parked coordinates.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The shot is treated as a single point against an inclusive box 10 wide
                        ' (Px+20 to Px+30) and 30 tall (Py+30 to Py+60). For a player at (100,
                        ' 400), a shot at (125, 445) is a hit.
                        If ch_Teki1_1_55_V36_TW_Val0_0_0_x(i) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_55_V36_TW_Val0_0_0_x(i) <= ch_Jiki1_1_Px + 20 + 10 Then
                            If ch_Teki1_1_55_V36_TW_Val0_0_0_y(i) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_55_V36_TW_Val0_0_0_y(i) <= ch_Jiki1_1_Py + 30 + 30 Then
                                ' Only the flag is raised; the shot stays active and keeps flying.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            End If
        Next i
    End Sub
    '敵1-1-55(V36_TW_Val0_0_1)のイニシャライズ
    Sub InitTeki1_1_55_V36_TW_Val0_0_1()
        ' All 36 slots (0–35, the range that Put and Move use) are parked off to the right,
        ' stopped and made inactive.
        Dim i As Integer
        For i = 0 To 35
            ch_Teki1_1_55_V36_TW_Val0_0_1_x(i) = B270 + 10 * 255
            ch_Teki1_1_55_V36_TW_Val0_0_1_y(i) = (B480 - 10) / 2
            ch_Teki1_1_55_V36_TW_Val0_0_1_dx(i) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_1_dy(i) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_1_dr(i) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_1_drt(i) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_1_acnt(i) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_1_stf(i) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_1_bonbon(i) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_1_bonbon_cnt(i) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_1_active(i) = 0
        Next i
        ' With the counter back at 0, the next Set call counts from 1 and requests slot 0 on its
        ' second call.
        ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 0
    End Sub

    '敵1-1-55(V36_TW_Val0_0_1)のセット
    Sub PutTeki1_1_55_V36_TW_Val0_0_1(ByVal Kazu1 As Integer)
        ' This routine mirrors the first stream's Put. The x offsets change sign while the y
        ' offsets match, so on stages 1, 2, 4 and 7 the two launch points are symmetric about
        ' Px(55) + 10. For example, on stage 2 the points are Px(55) + 75 − Rt1_2(55) and Px(55) −
        ' 55 + Rt1_2(55).
        If ch_Teki1_1_55_V36_TW_Val0_0_1_active(Kazu1) = 0 Then
            If m_Back_No = 1 Then
                ch_Teki1_1_55_V36_TW_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) - 10 + 68 + 20
                ch_Teki1_1_55_V36_TW_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 15 - 3 * ch_Teki1_1_Rt1_3(55) + 120
            End If
            If m_Back_No = 2 Then
                ch_Teki1_1_55_V36_TW_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) - 5 + 65 - 1 * ch_Teki1_1_Rt1_2(55) + 15
                ch_Teki1_1_55_V36_TW_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 25 - 20 + 80
            End If
            If m_Back_No = 4 Then
                ch_Teki1_1_55_V36_TW_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) - 20 + 108 - 2 * ch_Teki1_1_Rt1_2(55) + 30
                ch_Teki1_1_55_V36_TW_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 81 + 170 - 8 * ch_Teki1_1_Rt1_3(55) + 190 - 10
            End If
            If m_Back_No = 5 Then
                ' On stage 5 this reduces to Px(55) + 37 − 1.5·Rt1_2(55). Together with the first
                ' stream's Px(55) − 27 + 1.5·Rt1_2(55), the pair is centred on Px(55) + 5 instead
                ' of + 10.
                ch_Teki1_1_55_V36_TW_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) - 57 + 104 - 1.5 * ch_Teki1_1_Rt1_2(55) - 10
                ch_Teki1_1_55_V36_TW_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 57 + 156 + 100 - 8 * ch_Teki1_1_Rt1_3(55) + 144 - 10
            End If
            If m_Back_No = 6 Then
                ' On stage 6 the pair is Px(55) + 131 − Rt1_2(55) and Px(55) − 109 + Rt1_2(55),
                ' which centres it on Px(55) + 11.
                ch_Teki1_1_55_V36_TW_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) - 75 + 120 - 1 * ch_Teki1_1_Rt1_2(55) + 86
                ch_Teki1_1_55_V36_TW_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 75 + 155 - 4 * ch_Teki1_1_Rt1_3(55) + 144 + 10
            End If
            If m_Back_No = 7 Then
                ch_Teki1_1_55_V36_TW_Val0_0_1_x(Kazu1) = ch_Teki1_1_Px(55) - 10 + 68 + 20
                ch_Teki1_1_55_V36_TW_Val0_0_1_y(Kazu1) = ch_Teki1_1_Py(55) - 85 + 158 - 7 * ch_Teki1_1_Rt1_3(55) + ch_Teki1_1_Mem_MAX - 10
            End If

            If 0 <= Kazu1 And Kazu1 <= 35 Then
                ch_Teki1_1_55_V36_TW_Val0_0_1_dx(Kazu1) = 24
                ch_Teki1_1_55_V36_TW_Val0_0_1_dy(Kazu1) = 24
            End If

            If (1 <= m_Back_No And m_Back_No <= 4) Or (m_Back_No = 6) Or (m_Back_No = 7) Then
                If 0 <= Kazu1 And Kazu1 <= 35 Then ch_Teki1_1_55_V36_TW_Val0_0_1_dr(Kazu1) = 0.5 * Math.PI
            End If
            If m_Back_No = 5 Then
                ' A heading of 135° mirrors the first stream's 45°: the step is (−17, +17) instead
                ' of (+17, +17).
                If 0 <= Kazu1 And Kazu1 <= 35 Then ch_Teki1_1_55_V36_TW_Val0_0_1_dr(Kazu1) = 0.75 * Math.PI
            End If

            ch_Teki1_1_55_V36_TW_Val0_0_1_drt(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_1_acnt(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_1_stf(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_1_bonbon(Kazu1) = 0
            ch_Teki1_1_55_V36_TW_Val0_0_1_bonbon_cnt(Kazu1) = 0
            ' As in the first stream, active is set only after every other field has been written,
            ' so Put calls for this index do nothing until the slot is parked again.
            ch_Teki1_1_55_V36_TW_Val0_0_1_active(Kazu1) = 1
        End If
    End Sub

    '敵1-1-55(V36_TW_Val0_0_1)の出現タイミング
    Sub SetTeki1_1_55_V36_TW_Val0_0_1()
        ' As in the first stream, returning before the increment freezes this counter while
        ' m_Back_No is below 1.
        If m_Back_No < 1 Then Exit Sub 'ここ大事！！

        ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = ch_Teki1_1_55_V36_TW_Val0_0_1_cnt + 1

        ' The schedule matches the first stream but uses its own counter. The two streams launch
        ' matching slots on the same call only while both counters hold the same value.
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 1 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(0)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 2 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(1)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 3 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(2)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 4 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(3)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 5 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(4)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 6 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(5)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 7 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(6)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 8 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(7)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 9 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(8)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 10 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(9)

        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 11 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(10)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 12 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(11)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 13 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(12)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 14 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(13)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 15 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(14)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 16 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(15)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 17 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(16)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 18 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(17)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 19 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(18)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 20 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(19)

        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 21 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(20)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 22 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(21)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 23 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(22)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 24 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(23)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 25 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(24)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 26 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(25)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 27 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(26)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 28 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(27)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 29 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(28)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 30 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(29)

        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 31 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(30)
        ' As in the first stream, slot 31 depends on the counter equalling
        ' ch_Teki1_1_Bakuhatuen1_1_0_MAX rather than 64.
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = ch_Teki1_1_Bakuhatuen1_1_0_MAX Then Call PutTeki1_1_55_V36_TW_Val0_0_1(31)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 33 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(32)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 34 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(33)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 35 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(34)
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 2 * 36 Then Call PutTeki1_1_55_V36_TW_Val0_0_1(35)

        ' The counter resets in the same call that requested slot 35, so this stream also repeats
        ' every 72 calls.
        If ch_Teki1_1_55_V36_TW_Val0_0_1_cnt >= 2 * 36 Then ch_Teki1_1_55_V36_TW_Val0_0_1_cnt = 0
    End Sub

End Class
