' Runs a seven-way volley weapon and the fragment bursts it leaves on the enemies it hits, all
' through arrays shared on the form. MoveJiki1_1Shot1_1_7Wt1_1 fires groups of seven shots through
' PutJiki1_1Shot1_1_7Wt1_1 on a 32-step counter. It also steers and advances each live shot,
' retires shots that leave the play area, and tests them against enemies and two sets of enemy
' bullets, marking hits in the BonBon flags and in the shot-by-enemy Stb grid.
' MoveJiki1_1_Stb1_1_Shot1_1_7Wt1_1 reads that grid, spawns eight fragments at each hit enemy,
' moves them and clears the grid entry once a fragment leaves the screen.
' InitJiki1_1_Stb1_1_Shot1_1_7Wt1_1 parks every fragment and has to run before the fragment pass
' first reads those arrays.
Imports System.Media

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Per-frame pass for the volley shots: first the firing schedule, then direction, movement,
    ''' retirement and collision for every active slot.
    ''' </summary>
    Sub MoveJiki1_1Shot1_1_7Wt1_1()
        '弾移動 

        If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 1 Then

            ' The counter advances once per call while firing is on, and its value is copied into
            ' the 3Wt counter so that counter follows the same step.
            ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St += 1
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St

            ' Volleys go out only on odd counter values 1, 3, ... 31, each placing seven
            ' consecutive slots, so a full cycle is 32 calls with 16 volleys and one idle call
            ' between each.
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 1 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(0) : Call PutJiki1_1Shot1_1_7Wt1_1(1)
                Call PutJiki1_1Shot1_1_7Wt1_1(2) : Call PutJiki1_1Shot1_1_7Wt1_1(3)
                Call PutJiki1_1Shot1_1_7Wt1_1(4) : Call PutJiki1_1Shot1_1_7Wt1_1(5)
                Call PutJiki1_1Shot1_1_7Wt1_1(6)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 3 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(7) : Call PutJiki1_1Shot1_1_7Wt1_1(8)
                Call PutJiki1_1Shot1_1_7Wt1_1(9) : Call PutJiki1_1Shot1_1_7Wt1_1(10)
                Call PutJiki1_1Shot1_1_7Wt1_1(11) : Call PutJiki1_1Shot1_1_7Wt1_1(12)
                Call PutJiki1_1Shot1_1_7Wt1_1(13)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 5 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(14) : Call PutJiki1_1Shot1_1_7Wt1_1(15)
                Call PutJiki1_1Shot1_1_7Wt1_1(16) : Call PutJiki1_1Shot1_1_7Wt1_1(17)
                Call PutJiki1_1Shot1_1_7Wt1_1(18) : Call PutJiki1_1Shot1_1_7Wt1_1(19)
                Call PutJiki1_1Shot1_1_7Wt1_1(20)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 7 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(21) : Call PutJiki1_1Shot1_1_7Wt1_1(22)
                Call PutJiki1_1Shot1_1_7Wt1_1(23) : Call PutJiki1_1Shot1_1_7Wt1_1(24)
                Call PutJiki1_1Shot1_1_7Wt1_1(25) : Call PutJiki1_1Shot1_1_7Wt1_1(26)
                Call PutJiki1_1Shot1_1_7Wt1_1(27)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 9 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(28) : Call PutJiki1_1Shot1_1_7Wt1_1(29)
                Call PutJiki1_1Shot1_1_7Wt1_1(30) : Call PutJiki1_1Shot1_1_7Wt1_1(31)
                Call PutJiki1_1Shot1_1_7Wt1_1(32) : Call PutJiki1_1Shot1_1_7Wt1_1(33)
                Call PutJiki1_1Shot1_1_7Wt1_1(34)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 11 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(35) : Call PutJiki1_1Shot1_1_7Wt1_1(36)
                Call PutJiki1_1Shot1_1_7Wt1_1(37) : Call PutJiki1_1Shot1_1_7Wt1_1(38)
                Call PutJiki1_1Shot1_1_7Wt1_1(ch_Lock_Layer_Ob_0_0_5_MAX)
                Call PutJiki1_1Shot1_1_7Wt1_1(40)
                Call PutJiki1_1Shot1_1_7Wt1_1(41)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 13 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(42) : Call PutJiki1_1Shot1_1_7Wt1_1(43)
                Call PutJiki1_1Shot1_1_7Wt1_1(44) : Call PutJiki1_1Shot1_1_7Wt1_1(45)
                Call PutJiki1_1Shot1_1_7Wt1_1(46) : Call PutJiki1_1Shot1_1_7Wt1_1(ch_Jiki1_1_Shot1_1_3Wt1_1_MAX)
                Call PutJiki1_1Shot1_1_7Wt1_1(48)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 15 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(49) : Call PutJiki1_1Shot1_1_7Wt1_1(50)
                Call PutJiki1_1Shot1_1_7Wt1_1(51) : Call PutJiki1_1Shot1_1_7Wt1_1(52)
                Call PutJiki1_1Shot1_1_7Wt1_1(53) : Call PutJiki1_1Shot1_1_7Wt1_1(54)
                Call PutJiki1_1Shot1_1_7Wt1_1(55)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 17 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(56) : Call PutJiki1_1Shot1_1_7Wt1_1(57)
                Call PutJiki1_1Shot1_1_7Wt1_1(58) : Call PutJiki1_1Shot1_1_7Wt1_1(ch_Teki1_1_V1_10_Val0_0_0_MAX)
                Call PutJiki1_1Shot1_1_7Wt1_1(60) : Call PutJiki1_1Shot1_1_7Wt1_1(61)
                Call PutJiki1_1Shot1_1_7Wt1_1(62)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 19 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(63) : Call PutJiki1_1Shot1_1_7Wt1_1(ch_Teki1_1_Bakuhatuen1_1_0_MAX)
                Call PutJiki1_1Shot1_1_7Wt1_1(65) : Call PutJiki1_1Shot1_1_7Wt1_1(66)
                Call PutJiki1_1Shot1_1_7Wt1_1(67) : Call PutJiki1_1Shot1_1_7Wt1_1(68)
                Call PutJiki1_1Shot1_1_7Wt1_1(69)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 21 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(70) : Call PutJiki1_1Shot1_1_7Wt1_1(ch_Teki1_1_V_En_Val1_1_0_MAX)
                Call PutJiki1_1Shot1_1_7Wt1_1(72) : Call PutJiki1_1Shot1_1_7Wt1_1(73)
                Call PutJiki1_1Shot1_1_7Wt1_1(74) : Call PutJiki1_1Shot1_1_7Wt1_1(75)
                Call PutJiki1_1Shot1_1_7Wt1_1(76)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 23 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(77) : Call PutJiki1_1Shot1_1_7Wt1_1(78)
                Call PutJiki1_1Shot1_1_7Wt1_1(ch_Jiki1_1_Shot1_1_5Wt1_1_MAX)
                Call PutJiki1_1Shot1_1_7Wt1_1(80) : Call PutJiki1_1Shot1_1_7Wt1_1(81)
                Call PutJiki1_1Shot1_1_7Wt1_1(82) : Call PutJiki1_1Shot1_1_7Wt1_1(83)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 25 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(84) : Call PutJiki1_1Shot1_1_7Wt1_1(85)
                Call PutJiki1_1Shot1_1_7Wt1_1(86) : Call PutJiki1_1Shot1_1_7Wt1_1(87)
                Call PutJiki1_1Shot1_1_7Wt1_1(88) : Call PutJiki1_1Shot1_1_7Wt1_1(89)
                Call PutJiki1_1Shot1_1_7Wt1_1(90)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 27 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(91) : Call PutJiki1_1Shot1_1_7Wt1_1(92)
                Call PutJiki1_1Shot1_1_7Wt1_1(93) : Call PutJiki1_1Shot1_1_7Wt1_1(94)
                Call PutJiki1_1Shot1_1_7Wt1_1(95) : Call PutJiki1_1Shot1_1_7Wt1_1(96)
                Call PutJiki1_1Shot1_1_7Wt1_1(97)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 29 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(98) : Call PutJiki1_1Shot1_1_7Wt1_1(99)
                Call PutJiki1_1Shot1_1_7Wt1_1(100) : Call PutJiki1_1Shot1_1_7Wt1_1(101)
                Call PutJiki1_1Shot1_1_7Wt1_1(102) : Call PutJiki1_1Shot1_1_7Wt1_1(103)
                Call PutJiki1_1Shot1_1_7Wt1_1(104)
            End If
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 31 Then
                Call PutJiki1_1Shot1_1_7Wt1_1(105) : Call PutJiki1_1Shot1_1_7Wt1_1(106)
                Call PutJiki1_1Shot1_1_7Wt1_1(107) : Call PutJiki1_1Shot1_1_7Wt1_1(108)
                Call PutJiki1_1Shot1_1_7Wt1_1(109) : Call PutJiki1_1Shot1_1_7Wt1_1(110)
                Call PutJiki1_1Shot1_1_7Wt1_1(ch_Jiki1_1_Shot1_1_7Wt1_1_MAX)
            End If
            ' On reaching 32 the counter goes back to 0, so the next call makes it 1 and the cycle
            ' restarts with the first group of slots.
            If ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St >= 32 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 0
        End If

        ' Slots are walked in index order. A shot retired by the bounds check is still tested for
        ' collisions later in the same iteration, at its parked position.
        For t As Integer = 0 To ch_Jiki1_1_Shot1_1_7Wt1_1_MAX

            If ch_Jiki1_1_Shot1_1_7Wt1_1_Active(t) = 1 Then

                ''中段上向き内ランサー
                If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                    ' Each group of seven slots fans out 51 degrees apart from a base of
                    ' 4.71238898038469 radians, where Cos is 0 and Sin is -1, so the group's last
                    ' slot heads straight toward smaller Py. Worked example: t = 6 gives offset 0,
                    ' and t = 0 gives 51 * -6 = -306 degrees, so the heading is about -0.63
                    ' radians (Cos 0.81, Sin -0.59).
                    If t >= 0 And t <= 6 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 6)) * Math.PI / 180
                    If t >= 7 And t <= 13 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 13)) * Math.PI / 180
                    If t >= 14 And t <= 20 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 20)) * Math.PI / 180
                    If t >= 21 And t <= 27 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 27)) * Math.PI / 180
                    If t >= 28 And t <= 34 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 34)) * Math.PI / 180
                    If t >= 35 And t <= 41 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 41)) * Math.PI / 180
                    If t >= 42 And t <= 48 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 48)) * Math.PI / 180
                    If t >= 49 And t <= 55 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 55)) * Math.PI / 180
                    If t >= 56 And t <= 62 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 62)) * Math.PI / 180
                    If t >= 63 And t <= 69 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 69)) * Math.PI / 180
                    If t >= 70 And t <= 76 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 76)) * Math.PI / 180
                    If t >= 77 And t <= 83 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 83)) * Math.PI / 180
                    If t >= 84 And t <= 90 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 90)) * Math.PI / 180
                    If t >= 91 And t <= 97 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 97)) * Math.PI / 180
                    If t >= 98 And t <= 104 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 104)) * Math.PI / 180
                    ' This group measures its offset from ch_Jiki1_1_Shot1_1_7Wt1_1_MAX rather
                    ' than a fixed number, so the slot at that index gets offset 0.
                    If t >= 105 And t <= ch_Jiki1_1_Shot1_1_7Wt1_1_MAX Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - (ch_Jiki1_1_Shot1_1_7Wt1_1_MAX))) * Math.PI / 180
                End If

                ''中段方向転換内ランサー
                If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then

                    ' Drt is a per-shot phase counter that ticks once per frame only on these
                    ' backgrounds and picks which steering rule applies below.
                    ch_Jiki1_1_Shot1_1_7Wt1_1_Drt(t) += 1

                    ' During phase ticks 1 to 9 the shot keeps the same fan direction as on the
                    ' odd backgrounds.
                    If ch_Jiki1_1_Shot1_1_7Wt1_1_Drt(t) >= 1 And ch_Jiki1_1_Shot1_1_7Wt1_1_Drt(t) <= 9 Then
                        If t >= 0 And t <= 6 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 6)) * Math.PI / 180
                        If t >= 7 And t <= 13 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 13)) * Math.PI / 180
                        If t >= 14 And t <= 20 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 20)) * Math.PI / 180
                        If t >= 21 And t <= 27 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 27)) * Math.PI / 180
                        If t >= 28 And t <= 34 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 34)) * Math.PI / 180
                        If t >= 35 And t <= 41 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 41)) * Math.PI / 180
                        If t >= 42 And t <= 48 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 48)) * Math.PI / 180
                        If t >= 49 And t <= 55 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 55)) * Math.PI / 180
                        If t >= 56 And t <= 62 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 62)) * Math.PI / 180
                        If t >= 63 And t <= 69 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 69)) * Math.PI / 180
                        If t >= 70 And t <= 76 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 76)) * Math.PI / 180
                        If t >= 77 And t <= 83 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 83)) * Math.PI / 180
                        If t >= 84 And t <= 90 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 90)) * Math.PI / 180
                        If t >= 91 And t <= 97 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 97)) * Math.PI / 180
                        If t >= 98 And t <= 104 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - 104)) * Math.PI / 180
                        If t >= 105 And t <= ch_Jiki1_1_Shot1_1_7Wt1_1_MAX Then ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = 4.71238898038469 + ((51) * (t - (ch_Jiki1_1_Shot1_1_7Wt1_1_MAX))) * Math.PI / 180
                    End If

                    ' During ticks 10 to 40 the heading is recomputed every frame. Ticks 41 to 60
                    ' assign nothing, so the shot coasts on the last heading.
                    If ch_Jiki1_1_Shot1_1_7Wt1_1_Drt(t) >= 10 And ch_Jiki1_1_Shot1_1_7Wt1_1_Drt(t) <= 40 Then
                        ' The 30/2 terms take the shot's centre. Atan2 gives the angle from the
                        ' point (B270/2, -100) to that centre, and adding PI reverses it, so the
                        ' shot heads at that point. Example: a centre at (B270/2, 400) gives
                        ' Atan2(500, 0) = PI/2, plus PI = 4.712, and Sin -1 moves it straight
                        ' toward smaller Py.
                        ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t) = Math.PI + Math.Atan2((ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) + (30 / 2) - (-100)), (ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) + (30 / 2) - (B270 / 2)))
                    End If

                    ' At tick 61 the counter drops to 0, and the next frame makes it 1, so the
                    ' shot cycles back to the fan direction.
                    If ch_Jiki1_1_Shot1_1_7Wt1_1_Drt(t) >= 61 Then ch_Jiki1_1_Shot1_1_7Wt1_1_Drt(t) = 0

                End If

                ' Speed is reset to 32 every frame, so each frame moves the shot 32 units along
                ' its heading, split by Cos and Sin between the axes.
                ch_Jiki1_1_Shot1_1_7Wt1_1_Dx(t) = 32
                ch_Jiki1_1_Shot1_1_7Wt1_1_Dy(t) = 32

                ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) += ch_Jiki1_1_Shot1_1_7Wt1_1_Dx(t) * Math.Cos(ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t))
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) += ch_Jiki1_1_Shot1_1_7Wt1_1_Dy(t) * Math.Sin(ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(t))

                ' The retirement box is uneven: 500 units of slack to the left, right and bottom,
                ' but only 100 above.
                If ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) <= -500 Or ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) >= B270 + 500 Or ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) <= -100 Or ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) >= B480 + 500 Then

                    ' Parking at -5550 puts the slot far outside every box test, and clearing
                    ' Active lets the firing routine reuse it.
                    ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) = -5550
                    ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) = -5550
                    ch_Jiki1_1_Shot1_1_7Wt1_1_Active(t) = 0

                End If

                '敵との衝突判定 

                For c1 As Integer = 0 To ch_Teki1_1_MAX

                    ' Enemies 0 to 54 are tested only inside a vertical window, and hits on them
                    ' leave the shot active, so one shot can mark several of these enemies and can
                    ' mark the same one on several frames.
                    If c1 >= 0 And c1 <= 54 Then

                        If ch_Teki1_1_Py(c1) >= 190 And ch_Teki1_1_Py(c1) <= B480 - ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
                            ' Axis-aligned overlap between a 30 by 30 shot box and a 30 wide by 60
                            ' tall enemy box, both anchored at their top-left Px and Py.
                            If ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) + 30 >= ch_Teki1_1_Px(c1) And ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) <= ch_Teki1_1_Px(c1) + 30 And ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) + 30 >= ch_Teki1_1_Py(c1) And ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) <= ch_Teki1_1_Py(c1) + 60 Then
                                ' With m_Laser_On at 1 only enemies 31 to 36 get their BonBon
                                ' flag. Other values set neither branch's flag, but the Stb mark
                                ' below is set either way.
                                If m_Laser_On = 0 Then ch_Teki1_1_BonBon(c1) = 1
                                If m_Laser_On = 1 Then
                                    If c1 >= 31 And c1 <= 36 Then ch_Teki1_1_BonBon(c1) = 1
                                End If
                                ' Stb is indexed shot first, enemy second. The fragment pass reads
                                ' it with the two indices in that order.
                                ch_Jiki1_1_Shot1_1_7Wt1_1_Stb(t, c1) = 1
                            End If
                        End If
                    End If

                    '大ボス 

                    If c1 = 55 Then
                        ' Enemy 55 is tested only once its Py reaches 360. A hit always consumes
                        ' the shot, but it sets BonBon only when m_Laser_On is 0 and m_Back_No is
                        ' 1 to 6.
                        If ch_Teki1_1_Py(c1) >= 360 Then
                            If ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) + 30 >= ch_Teki1_1_Px(c1) And ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) <= ch_Teki1_1_Px(c1) + 30 And ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) + 30 >= ch_Teki1_1_Py(c1) And ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) <= ch_Teki1_1_Py(c1) + 60 Then
                                If m_Laser_On = 0 Then
                                    If m_Back_No >= 1 And m_Back_No <= 6 Then ch_Teki1_1_BonBon(c1) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_7Wt1_1_Active(t) = 0
                                ch_Jiki1_1_Shot1_1_7Wt1_1_Stb(t, c1) = 1
                            End If
                        End If
                    End If

                    '大ボス以外

                    If c1 >= 56 And c1 <= ch_Teki1_1_MAX Then
                        ' From index 56 up, any hit at Py 190 or more sets BonBon, consumes the
                        ' shot and marks Stb, with no laser or background condition.
                        If ch_Teki1_1_Py(c1) >= 190 Then
                            If ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) + 30 >= ch_Teki1_1_Px(c1) And ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) <= ch_Teki1_1_Px(c1) + 30 And ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) + 30 >= ch_Teki1_1_Py(c1) And ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) <= ch_Teki1_1_Py(c1) + 60 Then
                                ch_Teki1_1_BonBon(c1) = 1
                                ch_Jiki1_1_Shot1_1_7Wt1_1_Active(t) = 0
                                ch_Jiki1_1_Shot1_1_7Wt1_1_Stb(t, c1) = 1
                            End If
                        End If
                    End If

                Next c1

                '敵離散弾との衝突判定

                For c2 As Integer = 0 To ch_Teki1_1_MAX

                    ' Each enemy owns 17 bullet slots (0 to 16), and a slot is tested only when
                    ' its y is at least B480 - 500.
                    For c3 As Integer = 0 To 16
                        If ch_Teki1_1_M_Val1_1_0_y(c2, c3) >= B480 - 500 Then
                            ' The bullet box runs from x - 10 to x + 30 and from y to y + 40. A
                            ' hit flags only the bullet, so the shot keeps flying and can clear
                            ' several bullets.
                            If ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) + 30 >= ch_Teki1_1_M_Val1_1_0_x(c2, c3) - 10 And ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) <= ch_Teki1_1_M_Val1_1_0_x(c2, c3) + 30 And ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) + 30 >= ch_Teki1_1_M_Val1_1_0_y(c2, c3) And ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) <= ch_Teki1_1_M_Val1_1_0_y(c2, c3) + 40 Then
                                ch_Teki1_1_M_Val1_1_0_bonbon(c2, c3) = 1
                            End If
                        End If
                    Next c3
                Next c2

                '大ボス離散弾
                For c2 As Integer = 0 To ch_Teki1_1_MAX

                    ' Same test as above, against the second bullet array. It uses identical box
                    ' sizes and also leaves the shot active.
                    For c3 As Integer = 0 To 16
                        If ch_Teki1_1_M_Val1_1_1_y(c2, c3) >= B480 - 500 Then
                            If ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) + 30 >= ch_Teki1_1_M_Val1_1_1_x(c2, c3) - 10 And ch_Jiki1_1_Shot1_1_7Wt1_1_Px(t) <= ch_Teki1_1_M_Val1_1_1_x(c2, c3) + 30 And ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) + 30 >= ch_Teki1_1_M_Val1_1_1_y(c2, c3) And ch_Jiki1_1_Shot1_1_7Wt1_1_Py(t) <= ch_Teki1_1_M_Val1_1_1_y(c2, c3) + 40 Then
                                ch_Teki1_1_M_Val1_1_1_bonbon(c2, c3) = 1
                            End If
                        End If
                    Next c3
                Next c2

            End If

        Next t

    End Sub

    ''' <summary>
    ''' Puts every fragment into the parked, motionless, inactive state. Without this the spawn test
    ''' in the fragment pass would read unset Active values.
    ''' </summary>
    Sub InitJiki1_1_Stb1_1_Shot1_1_7Wt1_1()

        ' Fragment arrays are indexed enemy, then shot, then fragment, which is the reverse of the
        ' shot-by-enemy order of the Stb grid.
        For t As Integer = 0 To ch_Teki1_1_MAX

            For t1 As Integer = 0 To ch_Jiki1_1_Shot1_1_7Wt1_1_MAX

                For c1 As Integer = 0 To 7

                    ' The parked spot (-2550, -3550) is the same one used when a fragment leaves
                    ' the screen, and it is far outside any drawn area.
                    ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Px(t, t1, c1) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Py(t, t1, c1) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Dx(t, t1, c1) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Dy(t, t1, c1) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Active(t, t1, c1) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Sxyct(t, t1, c1) = 0

                Next c1

            Next t1

        Next t

    End Sub

    ''' <summary>
    ''' For every enemy and shot pair marked in Stb, launches eight fragments from the enemy and
    ''' moves them each frame until one leaves the screen.
    ''' </summary>
    Sub MoveJiki1_1_Stb1_1_Shot1_1_7Wt1_1()

        ' A new Random is built on every call, and all 8 fragments of every triple launched in
        ' this call draw from it.
        Dim ra As New Random


        For t As Integer = 0 To ch_Teki1_1_MAX

            For t1 As Integer = 0 To ch_Jiki1_1_Shot1_1_7Wt1_1_MAX

                For c1 As Integer = 0 To 7

                    ' Every inactive fragment of a marked pair spawns in the same pass, so a fresh
                    ' hit launches all eight together. A fragment that has left can launch again
                    ' only if the shot pass marks the pair again.
                    If ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Active(t, t1, c1) = 0 And ch_Jiki1_1_Shot1_1_7Wt1_1_Stb(t1, t) = 1 Then

                        ' The spawn point is the enemy's position at the time this pass runs,
                        ' offset by 15 on each axis.
                        ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Px(t, t1, c1) = ch_Teki1_1_Px(t) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Py(t, t1, c1) = ch_Teki1_1_Py(t) + 15
                        ' Each Next(20) returns 0 to 19, so a velocity falls between -23 and 15,
                        ' leaning toward negative values. For example, draws of 12 and 5 give 12 -
                        ' 5 - 4 = 3.
                        ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Dx(t, t1, c1) = ra.Next(20) - ra.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Dy(t, t1, c1) = ra.Next(20) - ra.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Active(t, t1, c1) = 1
                        ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Sxyct(t, t1, c1) = 0


                    End If

                    ' A fragment spawned just above is already active here, so it also moves on
                    ' its spawn frame.
                    If ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Active(t, t1, c1) = 1 Then

                        ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Px(t, t1, c1) += ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Dx(t, t1, c1)
                        ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Py(t, t1, c1) += ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Dy(t, t1, c1)

                        If ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Dx(t, t1, c1) = 0 Then ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Dx(t, t1, c1) = 0
                        ' A vertical speed of 0 would leave a fragment drifting sideways, so it
                        ' becomes -20. The position has already moved for this frame, so the new
                        ' speed applies from the next frame. For example, draws of 4 and 0 give 4
                        ' - 0 - 4 = 0, which then becomes -20.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Dy(t, t1, c1) = 0 Then ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Dy(t, t1, c1) = -20

                        ' Fragments use the WG1366 and HG768 bounds with 100 units of slack on
                        ' every side, unlike the B270 and B480 bounds the shots use.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Px(t, t1, c1) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Px(t, t1, c1) >= WG1366 + 100 Or ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Py(t, t1, c1) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Py(t, t1, c1) >= HG768 + 100 Then

                            ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Px(t, t1, c1) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Py(t, t1, c1) = -3550
                            ' The first fragment to leave clears the pair's Stb mark. The other
                            ' fragments keep moving because they are checked only by their own
                            ' Active flag, but inactive ones will not respawn until the mark is
                            ' set again.
                            ch_Jiki1_1_Shot1_1_7Wt1_1_Stb(t1, t) = 0
                            ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Active(t, t1, c1) = 0

                        End If

                    End If

                Next c1

            Next t1

        Next t

    End Sub
End Class
