' Positions two laser shots tied to enemy slot 55, spawns and moves item pickups dropped by
' enemies, and fills a pool of lock-layer objects, all through shared Form1 fields. Each frame the
' laser Move routines rebuild the shot's position from enemy 55's position and offsets chosen by
' m_Back_No and m_Jiki_No. If the shot leaves the play area, its Init routine parks it; if it
' overlaps the player, ch_Jiki1_1_BonBon is set. MoveItem1_1 spawns items in the frame an enemy's
' ch_Teki1_1_BonBon_Cnt equals 18, moves them, collects them for score, and recycles them. The Put
' routines fill a slot only while its Active flag is 0, so Init must clear a slot before it can be
' placed again.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' The shot is pinned to enemy 55 and is never moved by Dx/Dy. Its position is recomputed from
    ''' scratch each call. If m_Back_No is neither 6 nor 7, or m_Jiki_No is outside 1 to 3, the
    ''' previous position stays. After the bounds test, the code checks the shot against the player:
    ''' the shot is ch_Teki1_1_55_Bakuhatuen1_1_0_MAX wide and the player 50 wide, and the point Py
    ''' + acnt must fall between player Py + 10 and Py + 50.
    ''' </summary>
    Sub MoveTeki1_1_E55_B_Laser1_6_4()
        If m_Back_No = 6 Then
            If m_Jiki_No = 1 Then
                ' This works out to Px(55) + Rt1_2(55) - 159. For example, Px(55) = 300 and Rt1_2
                ' = 20 give 300 - 30 - 110 + 20 - 19 = 161. Player types 2 and 3 use -83, which
                ' puts the shot 64 pixels further left.
                ch_Teki1_1_E55_B_Laser1_6_4_Px = ch_Teki1_1_Px(55) - 30 - 110 + (1 * ch_Teki1_1_Rt1_2(55)) + -19
                ' This reduces to Py(55) + 45 and is the same for every player type on background
                ' 6.
                ch_Teki1_1_E55_B_Laser1_6_4_Py = ch_Teki1_1_Py(55) - 75 - 45 + 165
            End If
            If m_Jiki_No = 2 Then
                ch_Teki1_1_E55_B_Laser1_6_4_Px = ch_Teki1_1_Px(55) - 30 - 110 + (1 * ch_Teki1_1_Rt1_2(55)) + -83
                ch_Teki1_1_E55_B_Laser1_6_4_Py = ch_Teki1_1_Py(55) - 75 - 45 + 165
            End If
            If m_Jiki_No = 3 Then
                ch_Teki1_1_E55_B_Laser1_6_4_Px = ch_Teki1_1_Px(55) - 30 - 110 + (1 * ch_Teki1_1_Rt1_2(55)) + -83
                ch_Teki1_1_E55_B_Laser1_6_4_Py = ch_Teki1_1_Py(55) - 75 - 45 + 165
            End If
        End If

        ' On background 7 the shot also follows Rt1_3 vertically. Px = Px(55) + Rt1_2 - 157 for
        ' player 1 (or -221 for types 2 and 3), and Py = Py(55) + Rt1_3 - 58.
        If m_Back_No = 7 Then
            If m_Jiki_No = 1 Then
                ch_Teki1_1_E55_B_Laser1_6_4_Px = ch_Teki1_1_Px(55) - 60 - 108 + (1 * ch_Teki1_1_Rt1_2(55)) + 11
                ch_Teki1_1_E55_B_Laser1_6_4_Py = ch_Teki1_1_Py(55) - 35 - 118 + (1 * ch_Teki1_1_Rt1_3(55)) + 95
            End If
            If m_Jiki_No = 2 Then
                ch_Teki1_1_E55_B_Laser1_6_4_Px = ch_Teki1_1_Px(55) - 60 - 108 + (1 * ch_Teki1_1_Rt1_2(55)) + -53
                ch_Teki1_1_E55_B_Laser1_6_4_Py = ch_Teki1_1_Py(55) - 35 - 118 + (1 * ch_Teki1_1_Rt1_3(55)) + 95
            End If
            If m_Jiki_No = 3 Then
                ch_Teki1_1_E55_B_Laser1_6_4_Px = ch_Teki1_1_Px(55) - 60 - 108 + (1 * ch_Teki1_1_Rt1_2(55)) + -53
                ch_Teki1_1_E55_B_Laser1_6_4_Py = ch_Teki1_1_Py(55) - 35 - 118 + (1 * ch_Teki1_1_Rt1_3(55)) + 95
            End If
        End If
        ' The test uses -200 on the low side and B270 or B480 plus ch_Teki1_1_Mem_MAX on the high
        ' side, so a shot may run partly off screen before it is reset. If neither background
        ' branch applied, a parked shot stays out of bounds and is reset again each frame with the
        ' same values.
        If ch_Teki1_1_E55_B_Laser1_6_4_Px <= -200 Or ch_Teki1_1_E55_B_Laser1_6_4_Px >= B270 + ch_Teki1_1_Mem_MAX Or ch_Teki1_1_E55_B_Laser1_6_4_Py <= -200 Or ch_Teki1_1_E55_B_Laser1_6_4_Py >= B480 + ch_Teki1_1_Mem_MAX Then
            Call InitTeki1_1_E55_B_Laser1_6_4()
        End If
        '1_3 あたりチェック
        '自機にあたり
        If ch_Teki1_1_E55_B_Laser1_6_4_Px + ch_Teki1_1_55_Bakuhatuen1_1_0_MAX >= ch_Jiki1_1_Px And ch_Teki1_1_E55_B_Laser1_6_4_Px <= ch_Jiki1_1_Px + 50 _
         And ch_Teki1_1_E55_B_Laser1_6_4_Py + ch_Teki1_1_E55_B_Laser1_6_4_acnt >= ch_Jiki1_1_Py + 10 And ch_Teki1_1_E55_B_Laser1_6_4_Py + ch_Teki1_1_E55_B_Laser1_6_4_acnt <= ch_Jiki1_1_Py + 50 Then
            'BonBon
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub
    ''' <summary>
    ''' Parks the shot at -5550 on both axes and clears its counters. Active = 0 is what lets
    ''' PutTeki1_1_E55_B_Laser1_6_5 place it again.
    ''' </summary>
    Sub InitTeki1_1_E55_B_Laser1_6_5()
        ch_Teki1_1_E55_B_Laser1_6_5_Px = -5550
        ch_Teki1_1_E55_B_Laser1_6_5_Py = -5550
        ch_Teki1_1_E55_B_Laser1_6_5_Dx = 0
        ch_Teki1_1_E55_B_Laser1_6_5_Dy = 0
        ch_Teki1_1_E55_B_Laser1_6_5_Active = 0
        ch_Teki1_1_E55_B_Laser1_6_5_acnt = 0
        ch_Teki1_1_E55_B_Laser1_6_5_acnt2 = 0
        ch_Teki1_1_E55_B_Laser1_6_5_cnt = 0
    End Sub
    ''' <summary>
    ''' Places the shot only when it is inactive, so repeated calls while it is live do nothing. Its
    ''' formulas mirror shot 6_4: +110 and -Rt1_2 replace -110 and +Rt1_2. With Px(55) = 300 and
    ''' Rt1_2 = 20 on background 6 with player 1, this shot sits at 341 and 6_4 at 161, symmetric
    ''' about 251. The two shots close in as Rt1_2 grows.
    ''' </summary>
    Sub PutTeki1_1_E55_B_Laser1_6_5()
        If ch_Teki1_1_E55_B_Laser1_6_5_Active = 0 Then
            If m_Back_No = 6 Then
                If m_Jiki_No = 1 Then
                    ' Reduces to Px(55) - Rt1_2 + 61, and Py(55) + 45 vertically.
                    ch_Teki1_1_E55_B_Laser1_6_5_Px = ch_Teki1_1_Px(55) - 30 + 110 - (1 * ch_Teki1_1_Rt1_2(55)) + -19
                    ch_Teki1_1_E55_B_Laser1_6_5_Py = ch_Teki1_1_Py(55) - 75 - 45 + 165
                End If
                If m_Jiki_No = 2 Then
                    ch_Teki1_1_E55_B_Laser1_6_5_Px = ch_Teki1_1_Px(55) - 30 + 110 - (1 * ch_Teki1_1_Rt1_2(55)) + -83
                    ch_Teki1_1_E55_B_Laser1_6_5_Py = ch_Teki1_1_Py(55) - 75 - 45 + 165
                End If
                If m_Jiki_No = 3 Then
                    ch_Teki1_1_E55_B_Laser1_6_5_Px = ch_Teki1_1_Px(55) - 30 + 110 - (1 * ch_Teki1_1_Rt1_2(55)) + -83
                    ch_Teki1_1_E55_B_Laser1_6_5_Py = ch_Teki1_1_Py(55) - 75 - 45 + 165
                End If
            End If

            ' Reduces to Px(55) - Rt1_2 + 59 for player 1 (-5 for types 2 and 3). The vertical
            ' formula is the same as shot 6_4's, Py(55) + Rt1_3 - 58.
            If m_Back_No = 7 Then
                If m_Jiki_No = 1 Then
                    ch_Teki1_1_E55_B_Laser1_6_5_Px = ch_Teki1_1_Px(55) - 60 + 108 - (1 * ch_Teki1_1_Rt1_2(55)) + 11
                    ch_Teki1_1_E55_B_Laser1_6_5_Py = ch_Teki1_1_Py(55) - 35 - 118 + (1 * ch_Teki1_1_Rt1_3(55)) + 95
                End If
                If m_Jiki_No = 2 Then
                    ch_Teki1_1_E55_B_Laser1_6_5_Px = ch_Teki1_1_Px(55) - 60 + 108 - (1 * ch_Teki1_1_Rt1_2(55)) + -53
                    ch_Teki1_1_E55_B_Laser1_6_5_Py = ch_Teki1_1_Py(55) - 35 - 118 + (1 * ch_Teki1_1_Rt1_3(55)) + 95
                End If
                If m_Jiki_No = 3 Then
                    ch_Teki1_1_E55_B_Laser1_6_5_Px = ch_Teki1_1_Px(55) - 60 + 108 - (1 * ch_Teki1_1_Rt1_2(55)) + -53
                    ch_Teki1_1_E55_B_Laser1_6_5_Py = ch_Teki1_1_Py(55) - 35 - 118 + (1 * ch_Teki1_1_Rt1_3(55)) + 95
                End If
            End If

            ' Velocity stays zero because the Move routine overwrites the position every frame
            ' instead of adding Dx/Dy.
            ch_Teki1_1_E55_B_Laser1_6_5_Dx = 0
            ch_Teki1_1_E55_B_Laser1_6_5_Dy = 0

            ch_Teki1_1_E55_B_Laser1_6_5_acnt = 0
            ch_Teki1_1_E55_B_Laser1_6_5_acnt2 = 0
            ch_Teki1_1_E55_B_Laser1_6_5_cnt = 0
            ' Active is set last. Until the Init routine clears it, further Put or Set calls leave
            ' the shot where it is.
            ch_Teki1_1_E55_B_Laser1_6_5_Active = 1
        End If
    End Sub
    ''' <summary>
    ''' A plain wrapper, so callers can use the Set name while placement stays in the Put routine.
    ''' </summary>
    Sub SetTeki1_1_E55_B_Laser1_6_5()
        Call PutTeki1_1_E55_B_Laser1_6_5()
    End Sub
    ''' <summary>
    ''' Repeats the Put formulas each frame so the shot tracks enemy 55. It does not check Active,
    ''' so it moves even a parked shot. Its formulas must stay identical to the Put routine's, or
    ''' the shot would jump between its first and second frame. The hit test after the bounds check
    ''' works the same way as for shot 6_4.
    ''' </summary>
    Sub MoveTeki1_1_E55_B_Laser1_6_5()
        If m_Back_No = 6 Then
            If m_Jiki_No = 1 Then
                ch_Teki1_1_E55_B_Laser1_6_5_Px = ch_Teki1_1_Px(55) - 30 + 110 - (1 * ch_Teki1_1_Rt1_2(55)) + -19
                ch_Teki1_1_E55_B_Laser1_6_5_Py = ch_Teki1_1_Py(55) - 75 - 45 + 165
            End If
            If m_Jiki_No = 2 Then
                ch_Teki1_1_E55_B_Laser1_6_5_Px = ch_Teki1_1_Px(55) - 30 + 110 - (1 * ch_Teki1_1_Rt1_2(55)) + -83
                ch_Teki1_1_E55_B_Laser1_6_5_Py = ch_Teki1_1_Py(55) - 75 - 45 + 165
            End If
            If m_Jiki_No = 3 Then
                ch_Teki1_1_E55_B_Laser1_6_5_Px = ch_Teki1_1_Px(55) - 30 + 110 - (1 * ch_Teki1_1_Rt1_2(55)) + -83
                ch_Teki1_1_E55_B_Laser1_6_5_Py = ch_Teki1_1_Py(55) - 75 - 45 + 165
            End If
        End If

        If m_Back_No = 7 Then
            If m_Jiki_No = 1 Then
                ch_Teki1_1_E55_B_Laser1_6_5_Px = ch_Teki1_1_Px(55) - 60 + 108 - (1 * ch_Teki1_1_Rt1_2(55)) + 11
                ch_Teki1_1_E55_B_Laser1_6_5_Py = ch_Teki1_1_Py(55) - 35 - 118 + (1 * ch_Teki1_1_Rt1_3(55)) + 95
            End If
            If m_Jiki_No = 2 Then
                ch_Teki1_1_E55_B_Laser1_6_5_Px = ch_Teki1_1_Px(55) - 60 + 108 - (1 * ch_Teki1_1_Rt1_2(55)) + -53
                ch_Teki1_1_E55_B_Laser1_6_5_Py = ch_Teki1_1_Py(55) - 35 - 118 + (1 * ch_Teki1_1_Rt1_3(55)) + 95
            End If
            If m_Jiki_No = 3 Then
                ch_Teki1_1_E55_B_Laser1_6_5_Px = ch_Teki1_1_Px(55) - 60 + 108 - (1 * ch_Teki1_1_Rt1_2(55)) + -53
                ch_Teki1_1_E55_B_Laser1_6_5_Py = ch_Teki1_1_Py(55) - 35 - 118 + (1 * ch_Teki1_1_Rt1_3(55)) + 95
            End If
        End If

        ' Same bounds as shot 6_4. A reset shot lands at -5550, so the hit test that follows
        ' cannot match a player inside the screen.
        If ch_Teki1_1_E55_B_Laser1_6_5_Px <= -200 Or ch_Teki1_1_E55_B_Laser1_6_5_Px >= B270 + ch_Teki1_1_Mem_MAX Or ch_Teki1_1_E55_B_Laser1_6_5_Py <= -200 Or ch_Teki1_1_E55_B_Laser1_6_5_Py >= B480 + ch_Teki1_1_Mem_MAX Then
            Call InitTeki1_1_E55_B_Laser1_6_5()
        End If
        '1_3 あたりチェック
        '自機にあたり
        If ch_Teki1_1_E55_B_Laser1_6_5_Px + ch_Teki1_1_55_Bakuhatuen1_1_0_MAX >= ch_Jiki1_1_Px And ch_Teki1_1_E55_B_Laser1_6_5_Px <= ch_Jiki1_1_Px + 50 _
         And ch_Teki1_1_E55_B_Laser1_6_5_Py + ch_Teki1_1_E55_B_Laser1_6_5_acnt >= ch_Jiki1_1_Py + 10 And ch_Teki1_1_E55_B_Laser1_6_5_Py + ch_Teki1_1_E55_B_Laser1_6_5_acnt <= ch_Jiki1_1_Py + 50 Then
            'BonBon
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub
    ''' <summary>
    ''' Items form a grid with one row per enemy index (0 to ch_Teki1_1_MAX) and nine slots (0 to 8)
    ''' per row. Parking uses x = -5550 and y = +5550, and the shared speed bonus is cleared.
    ''' </summary>
    Sub InitItem1_1()
        Dim r3_1 As Integer
        Dim r4_1 As Integer
        For r3_1 = 0 To ch_Teki1_1_MAX
            For r4_1 = 0 To 8
                ch_Item1_1_x(r3_1, r4_1) = -5550
                ch_Item1_1_y(r3_1, r4_1) = 5550
                ch_Item1_1_dx(r3_1, r4_1) = 0
                ch_Item1_1_dy(r3_1, r4_1) = 0
                ch_Item1_1_cnt1_1(r3_1, r4_1) = 0
                ch_Item1_1_cn1_1(r3_1, r4_1) = 0
                ch_Item1_1_dr1_1(r3_1, r4_1) = 0
                ch_Item1_1_acnt(r3_1, r4_1) = 0
                ch_Item1_1_acn(r3_1, r4_1) = 0
                ch_Item1_1_Active(r3_1, r4_1) = 0
                ch_Item1_1_Active2(r3_1, r4_1) = 0
            Next
        Next
        ch_Item1_1_Jiki1_1_Speed = 0
    End Sub
    ''' <summary>
    ''' For every enemy and slot, this runs spawn, movement, the collection animation, pickup
    ''' detection and the off-screen reset, in that order. Because pickup detection comes after the
    ''' animation step, an item picked up this frame starts animating next frame.
    ''' </summary>
    Sub MoveItem1_1()
        Dim r3_1 As Integer
        Dim r4_1 As Integer
        For r3_1 = 0 To ch_Teki1_1_MAX
            For r4_1 = 0 To 8
                ' Spawning happens only while m_Itemu_On is 1, and only in the one frame where the
                ' enemy's BonBon_Cnt is exactly 18. A slot that is still active is skipped, not
                ' overwritten.
                If m_Itemu_On = 1 Then

                    ' Background 1 uses slot 0 only, so each defeated enemy drops one item.
                    If m_Back_No = 1 Then
                        If r4_1 = 0 Then
                            If ch_Item1_1_Active(r3_1, r4_1) = 0 And ch_Teki1_1_BonBon_Cnt(r3_1) = 18 Then
                                ch_Item1_1_x(r3_1, r4_1) = ch_Teki1_1_Px(r3_1) + -1
                                ch_Item1_1_y(r3_1, r4_1) = ch_Teki1_1_Py(r3_1) + 7
                                ch_Item1_1_dx(r3_1, r4_1) = 0
                                ch_Item1_1_dy(r3_1, r4_1) = 0
                                ch_Item1_1_cnt1_1(r3_1, r4_1) = 0
                                ch_Item1_1_cn1_1(r3_1, r4_1) = 0
                                ch_Item1_1_dr1_1(r3_1, r4_1) = 0
                                ch_Item1_1_acnt(r3_1, r4_1) = 0
                                ch_Item1_1_acn(r3_1, r4_1) = 0
                                ch_Item1_1_Active2(r3_1, r4_1) = 0
                                ch_Item1_1_Active(r3_1, r4_1) = 1


                            End If
                        End If
                    End If

                    ' Background 20 fills slots 0 to 2 here. Since 20 is also >= 3, the later
                    ' block fills the rest, so all nine slots spawn.
                    If m_Back_No = 20 Then
                        If r4_1 >= 0 And r4_1 <= 2 Then
                            If ch_Item1_1_Active(r3_1, r4_1) = 0 And ch_Teki1_1_BonBon_Cnt(r3_1) = 18 Then
                                ch_Item1_1_x(r3_1, r4_1) = ch_Teki1_1_Px(r3_1) + -1
                                ch_Item1_1_y(r3_1, r4_1) = ch_Teki1_1_Py(r3_1) + 7
                                ch_Item1_1_dx(r3_1, r4_1) = 0
                                ch_Item1_1_dy(r3_1, r4_1) = 0
                                ch_Item1_1_cnt1_1(r3_1, r4_1) = 0
                                ch_Item1_1_cn1_1(r3_1, r4_1) = 0
                                ch_Item1_1_dr1_1(r3_1, r4_1) = 0
                                ch_Item1_1_acnt(r3_1, r4_1) = 0
                                ch_Item1_1_acn(r3_1, r4_1) = 0
                                ch_Item1_1_Active2(r3_1, r4_1) = 0
                                ch_Item1_1_Active(r3_1, r4_1) = 1
                            End If
                        End If
                    End If

                    ' Background 30 fills slots 0 to 4 with dy = 6, and the >= 3 block fills 5 to
                    ' 8. The movement step below sets dy again in this same call.
                    If m_Back_No = 30 Then
                        If r4_1 >= 0 And r4_1 <= 4 Then
                            If ch_Item1_1_Active(r3_1, r4_1) = 0 And ch_Teki1_1_BonBon_Cnt(r3_1) = 18 Then
                                ch_Item1_1_x(r3_1, r4_1) = ch_Teki1_1_Px(r3_1) + -1
                                ch_Item1_1_y(r3_1, r4_1) = ch_Teki1_1_Py(r3_1) + 7
                                ch_Item1_1_dx(r3_1, r4_1) = 0
                                ch_Item1_1_dy(r3_1, r4_1) = 6
                                ch_Item1_1_cnt1_1(r3_1, r4_1) = 0
                                ch_Item1_1_cn1_1(r3_1, r4_1) = 0
                                ch_Item1_1_dr1_1(r3_1, r4_1) = 0
                                ch_Item1_1_acnt(r3_1, r4_1) = 0
                                ch_Item1_1_acn(r3_1, r4_1) = 0
                                ch_Item1_1_Active2(r3_1, r4_1) = 0
                                ch_Item1_1_Active(r3_1, r4_1) = 1
                            End If
                        End If
                    End If

                    ' Background 2 spawns seven items (slots 0 to 6).
                    If m_Back_No = 2 Then
                        If r4_1 >= 0 And r4_1 <= 6 Then
                            If ch_Item1_1_Active(r3_1, r4_1) = 0 And ch_Teki1_1_BonBon_Cnt(r3_1) = 18 Then
                                ch_Item1_1_x(r3_1, r4_1) = ch_Teki1_1_Px(r3_1) + -1
                                ch_Item1_1_y(r3_1, r4_1) = ch_Teki1_1_Py(r3_1) + 7
                                ch_Item1_1_dx(r3_1, r4_1) = 0
                                ch_Item1_1_dy(r3_1, r4_1) = 0
                                ch_Item1_1_cnt1_1(r3_1, r4_1) = 0
                                ch_Item1_1_cn1_1(r3_1, r4_1) = 0
                                ch_Item1_1_dr1_1(r3_1, r4_1) = 0
                                ch_Item1_1_acnt(r3_1, r4_1) = 0
                                ch_Item1_1_acn(r3_1, r4_1) = 0
                                ch_Item1_1_Active2(r3_1, r4_1) = 0
                                ch_Item1_1_Active(r3_1, r4_1) = 1
                            End If
                        End If
                    End If
                    ' Every background number of 3 or more spawns all nine slots. That includes 20
                    ' and 30, whose earlier blocks already activated some slots and are skipped
                    ' here.
                    If m_Back_No >= 3 Then
                        If r4_1 >= 0 And r4_1 <= 8 Then
                            If ch_Item1_1_Active(r3_1, r4_1) = 0 And ch_Teki1_1_BonBon_Cnt(r3_1) = 18 Then
                                ch_Item1_1_x(r3_1, r4_1) = ch_Teki1_1_Px(r3_1) + -1
                                ch_Item1_1_y(r3_1, r4_1) = ch_Teki1_1_Py(r3_1) + 7
                                ch_Item1_1_dx(r3_1, r4_1) = 0
                                ch_Item1_1_dy(r3_1, r4_1) = 0
                                ch_Item1_1_cnt1_1(r3_1, r4_1) = 0
                                ch_Item1_1_cn1_1(r3_1, r4_1) = 0
                                ch_Item1_1_dr1_1(r3_1, r4_1) = 0
                                ch_Item1_1_acnt(r3_1, r4_1) = 0
                                ch_Item1_1_acn(r3_1, r4_1) = 0
                                ch_Item1_1_Active2(r3_1, r4_1) = 0
                                ch_Item1_1_Active(r3_1, r4_1) = 1
                            End If
                        End If
                    End If

                End If

                ' Inside the band from B480 - 350 to B480 + ch_Teki1_1_Mem_MAX, the item homes on
                ' the player. Above the band, it spreads in a fixed fan.
                If ch_Item1_1_Active(r3_1, r4_1) = 1 Then
                    If ch_Item1_1_y(r3_1, r4_1) <= B480 + ch_Teki1_1_Mem_MAX And ch_Item1_1_y(r3_1, r4_1) >= B480 - 350 Then
                        ch_Item1_1_dx(r3_1, r4_1) = -8
                        ' Both speeds are -8 because the angle points from the player to the item,
                        ' and the negative step moves against that direction.
                        ch_Item1_1_dy(r3_1, r4_1) = -8

                        '1_1 方向変更
                        ch_Item1_1_dr1_1(r3_1, r4_1) = Math.Atan2(ch_Item1_1_y(r3_1, r4_1) + 8 - (ch_Jiki1_1_Py + 30), _
                            ch_Item1_1_x(r3_1, r4_1) + 16 - (ch_Jiki1_1_Px + 25))
                        ' Atan2 gives the angle from the player centre (Px + 25, Py + 30) to the
                        ' item centre (x + 16, y + 8). For an item centre 100 px directly right of
                        ' the player, the angle is 0, cos is 1 and sin is 0, so x drops by 8 and y
                        ' is unchanged.
                        ch_Item1_1_x(r3_1, r4_1) = ch_Item1_1_x(r3_1, r4_1) + (ch_Item1_1_dx(r3_1, r4_1) * Math.Cos(ch_Item1_1_dr1_1(r3_1, r4_1)))
                        ch_Item1_1_y(r3_1, r4_1) = ch_Item1_1_y(r3_1, r4_1) + (ch_Item1_1_dy(r3_1, r4_1) * Math.Sin(ch_Item1_1_dr1_1(r3_1, r4_1)))

                    Else

                        ' Each slot has a fixed velocity, and odd and even slots mirror each other
                        ' in x. Slot 0 falls straight at 10 per frame; slots 7 and 8 move ±8
                        ' sideways and only 3 down. The fan spreads and falls until it enters the
                        ' homing band.
                        If r4_1 = 0 Then
                            ch_Item1_1_dx(r3_1, r4_1) = 0
                            ch_Item1_1_dy(r3_1, r4_1) = 10
                        End If
                        If r4_1 = 1 Then
                            ch_Item1_1_dx(r3_1, r4_1) = -2
                            ch_Item1_1_dy(r3_1, r4_1) = 9
                        End If
                        If r4_1 = 2 Then
                            ch_Item1_1_dx(r3_1, r4_1) = 2
                            ch_Item1_1_dy(r3_1, r4_1) = 9
                        End If
                        If r4_1 = 3 Then
                            ch_Item1_1_dx(r3_1, r4_1) = -4
                            ch_Item1_1_dy(r3_1, r4_1) = 8
                        End If
                        If r4_1 = 4 Then
                            ch_Item1_1_dx(r3_1, r4_1) = 4
                            ch_Item1_1_dy(r3_1, r4_1) = 8
                        End If
                        If r4_1 = 5 Then
                            ch_Item1_1_dx(r3_1, r4_1) = -6
                            ch_Item1_1_dy(r3_1, r4_1) = 6
                        End If
                        If r4_1 = 6 Then
                            ch_Item1_1_dx(r3_1, r4_1) = 6
                            ch_Item1_1_dy(r3_1, r4_1) = 6
                        End If
                        If r4_1 = 7 Then
                            ch_Item1_1_dx(r3_1, r4_1) = -8
                            ch_Item1_1_dy(r3_1, r4_1) = 3
                        End If
                        If r4_1 = 8 Then
                            ch_Item1_1_dx(r3_1, r4_1) = 8
                            ch_Item1_1_dy(r3_1, r4_1) = 3
                        End If

                        ' This is plain per-frame integration with no trigonometry, unlike the
                        ' homing branch.
                        ch_Item1_1_x(r3_1, r4_1) = ch_Item1_1_x(r3_1, r4_1) + ch_Item1_1_dx(r3_1, r4_1)
                        ch_Item1_1_y(r3_1, r4_1) = ch_Item1_1_y(r3_1, r4_1) + ch_Item1_1_dy(r3_1, r4_1)
                    End If
                End If

                ' The collection animation lasts 20 frames. cnt climbs from 1 to 20 while cn rises
                ' by 2 for ten frames (to 20) and then falls by 4 for ten (to -20). On frame 20,
                ' the item is parked and counted.
                If ch_Item1_1_Active2(r3_1, r4_1) = 1 Then
                    ch_Item1_1_dx(r3_1, r4_1) = 0
                    ch_Item1_1_dy(r3_1, r4_1) = 0
                    ' The cap at 20 stops the counter at 21 once collection finishes, so the ramps
                    ' below no longer run.
                    If ch_Item1_1_cnt1_1(r3_1, r4_1) >= 0 And ch_Item1_1_cnt1_1(r3_1, r4_1) <= 20 Then
                        ch_Item1_1_cnt1_1(r3_1, r4_1) += 1
                    End If
                    If ch_Item1_1_cnt1_1(r3_1, r4_1) >= 1 And ch_Item1_1_cnt1_1(r3_1, r4_1) <= 10 Then
                        ch_Item1_1_cn1_1(r3_1, r4_1) += 2
                    End If
                    If ch_Item1_1_cnt1_1(r3_1, r4_1) >= 11 And ch_Item1_1_cnt1_1(r3_1, r4_1) <= 20 Then
                        ch_Item1_1_cn1_1(r3_1, r4_1) -= 4
                    End If

                    ' Active2 becomes 2, so this block pays out once per pickup. Each item adds 24
                    ' to m_Score and 1 to m_Itemusuu.
                    If ch_Item1_1_cnt1_1(r3_1, r4_1) >= 20 Then
                        ch_Item1_1_cnt1_1(r3_1, r4_1) = 21
                        ch_Item1_1_x(r3_1, r4_1) = -5550
                        ch_Item1_1_y(r3_1, r4_1) = 5550
                        ch_Item1_1_Active2(r3_1, r4_1) = 2
                        m_Score += 24

                        ' With speed-up off, each collection clears the bonus. With it on,
                        ' collections while m_GameTime is between 1000 and 6000 from enemy rows 0
                        ' to 55 add 1 each, up to 6. So six such pickups reach the cap.
                        If m_SpeedUp_On = 0 Then
                            ch_Item1_1_Jiki1_1_Speed = 0
                        End If
                        If m_SpeedUp_On = 1 Then
                            If m_GameTime >= 1000 And m_GameTime <= 6000 Then
                                If r3_1 >= 0 And r3_1 <= 55 Then
                                    ch_Item1_1_Jiki1_1_Speed += 1
                                    If ch_Item1_1_Jiki1_1_Speed >= 6 Then
                                        ch_Item1_1_Jiki1_1_Speed = 6
                                    End If
                                End If
                            End If
                        End If

                        m_Itemusuu += 1
                    End If

                End If

                ' Pickup fires when the item centre (x + 16, y + 8) lies inside the player's 50 by
                ' 60 box from (Px, Py). Once collection parks the item, it no longer overlaps a
                ' player on screen.
                If ch_Item1_1_x(r3_1, r4_1) + 16 >= ch_Jiki1_1_Px And ch_Item1_1_x(r3_1, r4_1) + 16 <= ch_Jiki1_1_Px + 50 _
                 And ch_Item1_1_y(r3_1, r4_1) + 8 >= ch_Jiki1_1_Py And ch_Item1_1_y(r3_1, r4_1) + 8 <= ch_Jiki1_1_Py + 60 Then
                    ch_Item1_1_Active2(r3_1, r4_1) = 1
                End If

                ' Past B480 + 100 the slot is parked and set inactive so it can respawn. Active2,
                ' dr1_1 and acn are left as they are here; the spawn code clears them before the
                ' slot is reused.
                If ch_Item1_1_y(r3_1, r4_1) >= B480 + 100 Then
                    ch_Item1_1_x(r3_1, r4_1) = -5550
                    ch_Item1_1_y(r3_1, r4_1) = 5550
                    ch_Item1_1_dx(r3_1, r4_1) = 0
                    ch_Item1_1_dy(r3_1, r4_1) = 0
                    ch_Item1_1_cnt1_1(r3_1, r4_1) = 0
                    ch_Item1_1_cn1_1(r3_1, r4_1) = 0
                    ch_Item1_1_acnt(r3_1, r4_1) = 0
                    ch_Item1_1_Active(r3_1, r4_1) = 0
                End If

            Next
        Next
    End Sub
    ''' <summary>
    ''' Parks every pool entry at x = -2550 and clears its movement and flags, so each index from 0
    ''' to ch_Lock_Layer_Ob_0_0_5_MAX can be placed again.
    ''' </summary>
    Sub InitLock_Layer_Ob_0_0_5()
        Dim i1 As Integer
        For i1 = 0 To ch_Lock_Layer_Ob_0_0_5_MAX
            ch_Lock_Layer0_0_5_Ob_Px(i1) = -2550
            ch_Lock_Layer0_0_5_Ob_Py(i1) = 0
            ch_Lock_Layer0_0_5_Ob_Dx(i1) = 0
            ch_Lock_Layer0_0_5_Ob_Dy(i1) = 0
            ch_Lock_Layer0_0_5_Ob_Mrt1_1(i1) = 0
            ch_Lock_Layer0_0_5_Ob_Mr1_1(i1) = 0
            ch_Lock_Layer0_0_5_Ob_Active(i1) = 0
        Next
    End Sub
    ''' <summary>
    ''' The caller picks slot bob0, and an index outside the arrays raises IndexOutOfRangeException.
    ''' A slot that is already active keeps its old values and the call is ignored. MPX and MPY are
    ''' stored as the per-frame velocity, and the Mrt1_1/Mr1_1 counters start at zero.
    ''' </summary>
    Sub PutLock_Layer_Ob_0_0_5(bob0 As Integer, PX As Integer, PY As Integer, MPX As Integer, MPY As Integer)

        If ch_Lock_Layer0_0_5_Ob_Active(bob0) = 0 Then
            ch_Lock_Layer0_0_5_Ob_Px(bob0) = PX
            ch_Lock_Layer0_0_5_Ob_Py(bob0) = PY
            ch_Lock_Layer0_0_5_Ob_Dx(bob0) = MPX
            ch_Lock_Layer0_0_5_Ob_Dy(bob0) = MPY
            ch_Lock_Layer0_0_5_Ob_Mrt1_1(bob0) = 0
            ch_Lock_Layer0_0_5_Ob_Mr1_1(bob0) = 0
            ch_Lock_Layer0_0_5_Ob_Active(bob0) = 1
        End If
    End Sub

End Class
