' Turns keyboard, mouse and click input into changes of Form1 fields: ship velocity
' (ch_Jiki1_1_Dx/Dy), shot flags and numbers, display settings and 0/1 switches. igs1_1 is the
' layout index shared by all handlers; double-clicking the picture box cycles it. Value 2 shows
' the picture box rotated (720 wide, 550 high), so the arrow, key-release and mouse handlers swap
' axes for it. A key press sets a velocity or shot flag and the matching KeyUp clears it, so a
' held key keeps acting until it is released. Mouse movement writes the ship position directly,
' but only inside a game-time window.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' キャラクター　10.モードAI_敵機 3
    ' キャラクター　20.モードAI_爆発の煙と炎 1

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Each case only writes fields. A key that matches no case changes nothing, because there
        ' is no Case Else. Select Case runs only the first case that matches, so the order of the
        ' cases decides which branch handles a key.
        Select Case e.KeyCode
            ' ↑キー　自機を上に移動する
            Case Keys.Up
                ' In layout 2 the picture box is rotated, so Up drives the X velocity instead of
                ' Y. Down, Left and Right swap axes in the same way, and KeyUp clears the axis
                ' chosen here for the same igs1_1 value.
                If igs1_1 = 2 Then
                    ' Speed is 8 plus the item bonus plus the speed level. For example, bonus 2
                    ' and level 1 give 11, so Dx becomes -11. The value is assigned, not added, so
                    ' keyboard auto-repeat leaves it unchanged.
                    ch_Jiki1_1_Dx = -(8 + ch_Item1_1_Jiki1_1_Speed + Me.m_Jiki_Speed_Level)
                    ' The counter grows only while it is in 0 to 20, and each KeyDown, including
                    ' auto-repeat, adds 2. The sequence is 0, 2, ... 20, 22, and it then stays at
                    ' 22. A negative value is never raised here.
                    If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 20 Then ' 35 39
                        ch_Jiki1_1_Sx1_2 += 2
                    End If
                    ' Same gate with a step of 4: from 0 it goes 4, 8, 12, 16, 20, 24 and stops at
                    ' 24.
                    If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 20 Then ' 35 39
                        ch_Jiki1_1_Sy1_2 += 4
                    End If
                Else
                    ' Outside layout 2, Up gives a negative Y velocity and Down a positive one.
                    ch_Jiki1_1_Dy = -(8 + ch_Item1_1_Jiki1_1_Speed + Me.m_Jiki_Speed_Level)
                End If
                ' テレメータ表示
                ' 自機左移動確認 20071201
                If Me.m_GameTime >= 101 And _
                   Me.m_GameTime <= ch_Teki1_1_Mem_MAX Then
                    ' 自機７８度傾き確認 20080201
                    Me.m_Jiki_No = 3
                End If
                ' ↓キー　自機を下に移動する
            Case Keys.Down
                ' In layout 2, Down advances the Sx1_1/Sy1_1 counters, which Right uses in the
                ' other layouts. Up shares Sx1_2/Sy1_2 with Left.
                If igs1_1 = 2 Then
                    ch_Jiki1_1_Dx = 8 + ch_Item1_1_Jiki1_1_Speed + Me.m_Jiki_Speed_Level
                    If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 20 Then ' 35 39
                        ch_Jiki1_1_Sx1_1 += 2
                    End If
                    If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 20 Then ' 35 39
                        ch_Jiki1_1_Sy1_1 += 4
                    End If
                Else
                    ch_Jiki1_1_Dy = 8 + ch_Item1_1_Jiki1_1_Speed + Me.m_Jiki_Speed_Level
                End If
                ' テレメータ表示
                ' 自機左移動確認 20071201
                If Me.m_GameTime >= 101 And _
                   Me.m_GameTime <= ch_Teki1_1_Mem_MAX Then
                    ' 自機７８度傾き確認 20080201
                    Me.m_Jiki_No = 3
                End If
                ' ←キー　自機を左に移動する
            Case Keys.Left
                ' In layout 2, Left sets a positive Dy and Right a negative Dy, and neither
                ' advances the Sx/Sy counters. After the axis choice, each arrow sets m_Jiki_No
                ' only while m_GameTime is between 101 and ch_Teki1_1_Mem_MAX inclusive. Left sets
                ' 1, Right sets 2 and Up/Down set 3, whatever the layout.
                If igs1_1 = 2 Then
                    ch_Jiki1_1_Dy = 8 + ch_Item1_1_Jiki1_1_Speed + Me.m_Jiki_Speed_Level
                Else
                    ch_Jiki1_1_Dx = -(8 + ch_Item1_1_Jiki1_1_Speed + Me.m_Jiki_Speed_Level)
                    If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 20 Then ' 35 39
                        ch_Jiki1_1_Sx1_2 += 2
                    End If
                    If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 20 Then ' 35 39
                        ch_Jiki1_1_Sy1_2 += 4
                    End If
                End If
                ' テレメータ表示
                ' 自機左移動確認 20071201
                If Me.m_GameTime >= 101 And _
                   Me.m_GameTime <= ch_Teki1_1_Mem_MAX Then
                    ' 自機７８度傾き確認 20080201
                    Me.m_Jiki_No = 1
                End If
                ' →キー　自機を右に移動する
            Case Keys.Right
                If igs1_1 = 2 Then
                    ch_Jiki1_1_Dy = -(8 + ch_Item1_1_Jiki1_1_Speed + Me.m_Jiki_Speed_Level)
                Else
                    ch_Jiki1_1_Dx = 8 + ch_Item1_1_Jiki1_1_Speed + Me.m_Jiki_Speed_Level
                    If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 20 Then ' 35 39
                        ch_Jiki1_1_Sx1_1 += 2
                    End If
                    If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 20 Then ' 35 39
                        ch_Jiki1_1_Sy1_1 += 4
                    End If
                End If
                ' テレメータ表示
                ' 自機右移動確認 20071202
                If Me.m_GameTime >= 101 And _
                   Me.m_GameTime <= ch_Teki1_1_Mem_MAX Then
                    ' 自機７８度傾き確認 20080201
                    Me.m_Jiki_No = 2
                End If

                ' [Space]キー　＝　弾３ＷＴ１撃つ
            Case Keys.Space
                ' 自機攻撃フラグ１
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
                ' 自機攻撃番号　３‐１種類目 Mem_Set
                ch_Jiki1_1_Shot1_1_3Wt1_1_No = 1
                ' Only one shot family can be armed at a time: each shot key sets its own family's
                ' flag and number and zeroes the other two. Space, N, F and J give numbers 1 to 4
                ' in the 3 family. V, M, G and K do the same for the 5 family, and B, D, H and L
                ' for the 7 family. Pressing Space while V is held therefore switches firing to
                ' the 3 family.
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

                ' [V]キー　＝　弾５ＷＴ１撃つ
            Case Keys.V
                ' V arms the 5 family, so the 3 and 7 families are cleared first.
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
                ' 自機攻撃フラグ５
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 1
                ' 自機攻撃番号　５‐１種類目 Mem_Set
                ch_Jiki1_1_Shot1_1_5Wt1_1_No = 1
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

                ' [B]キー　＝　弾７ＷＴ１撃つ
            Case Keys.B
                ' B arms the 7 family, so the 3 and 5 families are cleared here.
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
                ' 自機攻撃フラグ７
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 1
                ' 自機攻撃番号　７‐１種類目 Mem_Set
                ch_Jiki1_1_Shot1_1_7Wt1_1_No = 1

                ' [N]キー　＝　弾３ＷＴ２撃つ
            Case Keys.N
                ' 自機攻撃フラグ１
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
                ' 自機攻撃番号　３‐２種類目 Mem_Set
                ch_Jiki1_1_Shot1_1_3Wt1_1_No = 2
                ' N keeps the 3 family flag that Space uses but selects number 2.
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

                ' [M]キー　＝　弾５ＷＴ２撃つ
            Case Keys.M
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
                ' 自機攻撃フラグ５
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 1
                ' 自機攻撃番号　５‐２種類目 Mem_Set
                ch_Jiki1_1_Shot1_1_5Wt1_1_No = 2
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

                ' [D]キー　＝　弾７ＷＴ２撃つ
            Case Keys.D
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
                ' 自機攻撃フラグ７
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 1
                ' 自機攻撃番号　７‐２種類目 Mem_Set
                ch_Jiki1_1_Shot1_1_7Wt1_1_No = 2

                ' [F]キー　＝　弾３ＷＴ３撃つ
            Case Keys.F
                ' 自機攻撃フラグ１
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
                ' 自機攻撃番号　３‐３種類目 Mem_Set
                ch_Jiki1_1_Shot1_1_3Wt1_1_No = 3
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

                ' [G]キー　＝　弾５ＷＴ３撃つ
            Case Keys.G
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
                ' 自機攻撃フラグ５
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 1
                ' 自機攻撃番号　５‐３種類目 Mem_Set
                ch_Jiki1_1_Shot1_1_5Wt1_1_No = 3
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

                ' [H]キー　＝　弾７ＷＴ３撃つ
            Case Keys.H
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
                ' 自機攻撃フラグ７
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 1
                ' 自機攻撃番号　７‐３種類目 Mem_Set
                ch_Jiki1_1_Shot1_1_7Wt1_1_No = 3

                ' [J]キー　＝　弾３ＷＴ４撃つ
            Case Keys.J
                ' 自機攻撃フラグ１
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
                ' 自機攻撃番号　３‐４種類目 Mem_Set
                ch_Jiki1_1_Shot1_1_3Wt1_1_No = 4
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

                ' [K]キー　＝　弾５ＷＴ４撃つ
            Case Keys.K
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
                ' 自機攻撃フラグ５
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 1
                ' 自機攻撃番号　５‐４種類目 Mem_Set
                ch_Jiki1_1_Shot1_1_5Wt1_1_No = 4
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

                ' [L]キー　＝　弾７ＷＴ４撃つ
            Case Keys.L
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
                ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
                ' 自機攻撃フラグ７
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 1
                ' 自機攻撃番号　７‐４種類目 Mem_Set
                ch_Jiki1_1_Shot1_1_7Wt1_1_No = 4
            ' Z, X and C set m_Jiki_No at any game time, while the arrow keys set it only inside
            ' their time window. Whichever of these events came last decides the value.
            Case Keys.Z
                Me.m_Jiki_No = 1
            Case Keys.X
                Me.m_Jiki_No = 2
            Case Keys.C
                Me.m_Jiki_No = 3
            Case Keys.Q
                ' Q writes 1 and W writes 0 to D2_1D; repeated presses give the same result.
                D2_1D = 1
            Case Keys.W
                D2_1D = 0

            ' S stops Timer1 and A restarts it. The Enabled check only skips assigning a value the
            ' timer already has.
            Case Keys.S
                If Me.Timer1.Enabled = True Then
                    Me.Timer1.Enabled = False
                End If
            Case Keys.A
                If Me.Timer1.Enabled = False Then
                    Me.Timer1.Enabled = True
                End If
            Case Keys.E
                ' E/R, T/Y, U/I, O/P and the F1 to F8 pairs each write 0 with the first key and 1
                ' with the second, so holding either key produces no further change.
                Me.m_Lock_On = 0
            Case Keys.R
                Me.m_Lock_On = 1
                ' [T]キー　自機専用地上レーザーのタメ発射のオンオフをする
            Case Keys.T
                ' タメ発射をオフにする
                Me.m_Laser_On = 0
                ' [Y]キー　自機専用地上レーザーのタメ発射のオンオフをする
            Case Keys.Y
                ' タメ発射をオンにする
                Me.m_Laser_On = 1
            Case Keys.U
                Me.m_Muteki_Mode = 0
            Case Keys.I
                Me.m_Muteki_Mode = 1
            Case Keys.O
                Me.m_SpeedUp_On = 0
            Case Keys.P
                Me.m_SpeedUp_On = 1
                ' 20130531
            Case Keys.F1
                Me.m_Gage_On = 0
            Case Keys.F2
                Me.m_Gage_On = 1
            Case Keys.F3
                Me.m_Di_Blend_On = 0
            Case Keys.F4
                Me.m_Di_Blend_On = 1
            Case Keys.F5
                Me.m_Filter_On = 0
            Case Keys.F6
                Me.m_Filter_On = 1
            Case Keys.F7
                Me.m_Shot_Stf_On = 0
            Case Keys.F8
                Me.m_Shot_Stf_On = 1

                '  [Esc]キー　ウィンドウを閉じる
            Case Keys.Escape
                ' Escape closes the form from inside this handler. No other case runs for the same
                ' event.
                Me.Close()

            ' Keys matched here are accepted and ignored, because this branch has no statements.
            ' Any value already handled by an earlier case, such as Space, never reaches this
            ' list.
            Case Keys.PageUp, _
                 Keys.PageDown, _
                 Keys.End, _
                 Keys.Home, _
                 Keys.Select, _
                 Keys.Print, _
                 Keys.Execute, _
                 Keys.Snapshot, _
                 Keys.Insert, _
                 Keys.Delete, _
                 Keys.Help, _
                 Keys.D0, _
                 Keys.D1, _
                 Keys.D2, _
                 Keys.D3, _
                 Keys.D4, _
                 Keys.D5, _
                 Keys.D6, _
                 Keys.D7, _
                 Keys.D8, _
                 Keys.D9, _
                 Keys.RButton Or _
                 Keys.Back Or _
                 Keys.ShiftKey Or _
                 Keys.Space, _
                 Keys.LButton Or _
                 Keys.RButton Or _
                 Keys.Back Or _
                 Keys.ShiftKey Or _
                 Keys.Space, _
                 Keys.MButton Or _
                 Keys.Back Or _
                 Keys.ShiftKey Or _
                 Keys.Space, _
                 Keys.LButton Or _
                 Keys.MButton Or _
                 Keys.Back Or _
                 Keys.ShiftKey Or _
                 Keys.Space, _
                 Keys.RButton Or _
                 Keys.MButton Or _
                 Keys.Back Or _
                 Keys.ShiftKey Or _
                 Keys.Space, _
                 Keys.LButton Or _
                 Keys.RButton Or _
                 Keys.MButton Or _
                 Keys.Back Or _
                 Keys.ShiftKey Or _
                 Keys.Space, _
                  ch_Teki1_1_Bakuhatuen1_1_0_MAX
        End Select
    End Sub

    ''' <summary>
    ''' Undoes the effects of held keys. Arrow keys zero their velocity axis and shot keys lower
    ''' their family flag. Toggle and mode keys have no release action.
    ''' </summary>
    Private Sub Form1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        Select Case e.KeyCode
            ' ↑キーを離したとき　自機を上への移動を停止する
            Case Keys.Up
                ' The axis cleared depends on igs1_1 at release time. It matches the axis KeyDown
                ' chose only if the layout did not change while the key was held.
                If igs1_1 = 2 Then
                    ch_Jiki1_1_Dx = 0
                Else
                    ch_Jiki1_1_Dy = 0
                End If
                ' ↓キーを離したとき　自機を下への移動を停止する
            Case Keys.Down
                If igs1_1 = 2 Then
                    ch_Jiki1_1_Dx = 0
                Else
                    ch_Jiki1_1_Dy = 0
                End If
                ' ←キーを離したとき　自機を左への移動を停止する
            Case Keys.Left
                If igs1_1 = 2 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                End If
                ' →キーを離したとき　自機を右への移動を停止する
            Case Keys.Right
                If igs1_1 = 2 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                End If
            ' Release clears only the flag and keeps the shot number. Four keys share each family
            ' flag, so releasing any one of them stops that family even if another of its keys is
            ' still down.
            Case Keys.Space
                ' 自機攻撃フラグ１
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
            Case Keys.V
                ' 自機攻撃フラグ５
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
            Case Keys.B
                ' 自機攻撃フラグ７
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0

            Case Keys.N
                ' 自機攻撃フラグ１
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
            Case Keys.M
                ' 自機攻撃フラグ５
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0

            Case Keys.D
                ' 自機攻撃フラグ７
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0

            Case Keys.F
                ' 自機攻撃フラグ１
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
            Case Keys.G
                ' 自機攻撃フラグ５
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
            Case Keys.H
                ' 自機攻撃フラグ７
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0

            Case Keys.J
                ' 自機攻撃フラグ１
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
            Case Keys.K
                ' 自機攻撃フラグ５
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
            Case Keys.L
                ' 自機攻撃フラグ７
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0

            ' These keys are matched and ignored, like unmatched keys, and leave all state as it
            ' was.
            Case Keys.PageUp, _
                 Keys.PageDown, Keys.End, Keys.Home, _
                 Keys.C, Keys.E, Keys.I, Keys.O, _
                 Keys.P, Keys.Q, Keys.R, Keys.S, _
                 Keys.T, Keys.U

        End Select
    End Sub

    ''' <summary>
    ''' Each double-click on the picture box steps igs1_1 and applies the window and picture-box
    ''' layout for the new value.
    ''' </summary>
    Private Sub PicOnScreen1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicOnScreen1.DoubleClick
        ' The increment comes first, so the value tested is the new layout. Example: from 5 it
        ' becomes 6, no layout applies and it resets to -1; the next double-click gives 0.
        Me.igs1_1 = Me.igs1_1 + 1
        '640x480
        If Me.igs1_1 = 0 Then
            ' Layouts 0 and 4 are identical. The form is 16 by 20 pixels larger than the 550x720
            ' box, and the form's Left and Top are not changed.
            Me.Size = New System.Drawing.Size(566, 740)
            Me.PicOnScreen1.Left = 0
            Me.PicOnScreen1.Top = 0
            Me.PicOnScreen1.Size = New System.Drawing.Size(550, 720)
        End If
        '1366x768(1152)
        If Me.igs1_1 = 1 Then
            Me.Left = 0
            Me.Top = 0
            Me.Size = New System.Drawing.Size(1366, 780)
            ' 408 + 550 + 408 = 1366, so the box is horizontally centred in the 1366-wide form.
            ' Layout 3 repeats this exact layout.
            Me.PicOnScreen1.Left = 408
            Me.PicOnScreen1.Top = 12
            Me.PicOnScreen1.Size = New System.Drawing.Size(550, 720)
        End If
        '1366x768(1152 800)
        If Me.igs1_1 = 2 Then
            Me.Left = 0
            Me.Top = 0
            Me.Size = New System.Drawing.Size(1366, 780)
            Me.PicOnScreen1.Left = 323
            Me.PicOnScreen1.Top = 109
            ' Width and height are swapped here. This rotated shape is what the key and mouse
            ' handlers test for with igs1_1 = 2. Also 323 + 720 + 323 = 1366, so it stays centred
            ' horizontally.
            Me.PicOnScreen1.Size = New System.Drawing.Size(720, 550)
        End If
        '1366x768(1024)
        If Me.igs1_1 = 3 Then
            Me.Left = 0
            Me.Top = 0
            Me.Size = New System.Drawing.Size(1366, 780)
            Me.PicOnScreen1.Left = 408
            Me.PicOnScreen1.Top = 12
            Me.PicOnScreen1.Size = New System.Drawing.Size(550, 720)
        End If
        '1024x768
        If Me.igs1_1 = 4 Then
            Me.Size = New System.Drawing.Size(566, 740)
            Me.PicOnScreen1.Left = 0
            Me.PicOnScreen1.Top = 0
            Me.PicOnScreen1.Size = New System.Drawing.Size(550, 720)
        End If
        '1366x768 ２画面
        If Me.igs1_1 = 5 Then
            ' Two 550-wide boxes sit side by side: 133 + 550 = 683, where picOnScreen2 starts, and
            ' 683 + 550 + 133 = 1366. No other layout moves or resizes picOnScreen2, so it keeps
            ' this placement after leaving layout 5.
            Me.Size = New System.Drawing.Size(1366, 780)
            Me.PicOnScreen1.Left = 133
            Me.PicOnScreen1.Top = 12
            Me.PicOnScreen1.Size = New System.Drawing.Size(550, 720)
            Me.picOnScreen2.Left = 683
            Me.picOnScreen2.Top = 12
            Me.picOnScreen2.Size = New System.Drawing.Size(550, 720)
        End If

        ' Resetting to -1 makes the next increment land on 0. The double-click that reaches 6
        ' applies no layout, so one click in each cycle of seven leaves the screen as it is.
        If Me.igs1_1 >= 6 Then
            Me.igs1_1 = -1
        End If

    End Sub

    ''' <summary>
    ''' Each click on the form steps iwfs1_1 through 1, 2 and 3, and each of these values sets the
    ''' same Sizable border.
    ''' </summary>
    Private Sub Form1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.iwfs1_1 = Me.iwfs1_1 + 1
        ' 20081023
        If Me.iwfs1_1 = 1 Then
            Me.FormBorderStyle = FormBorderStyle.Sizable
        End If
        ' 20081023
        If Me.iwfs1_1 = 2 Then
            Me.FormBorderStyle = FormBorderStyle.Sizable
        End If
        ' 20081023
        If Me.iwfs1_1 = 3 Then
            Me.FormBorderStyle = FormBorderStyle.Sizable
        End If
        ' The click that reaches 4 resets the counter to 0 without touching the border, so the
        ' next click gives 1 again.
        If Me.iwfs1_1 >= 4 Then
            Me.iwfs1_1 = 0
        End If

    End Sub

    ''' <summary>
    ''' Mouse steering sets the ship position directly instead of its velocity, so it works
    ''' alongside the arrow keys rather than through Dx/Dy.
    ''' </summary>
    Private Sub PicOnScreen1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicOnScreen1.MouseMove

        ' Runs only when m_Mouse_On is 1 and m_GameTime is between 291 and 3900 inclusive. Outside
        ' that window, moving the mouse changes nothing.
        If Me.m_Mouse_On = 1 Then
            If Me.m_GameTime >= 291 And _
                Me.m_GameTime <= 3900 Then

                If Me.igs1_1 = 2 Then
                    ' In the rotated layout, the cursor's Y becomes the ship's X, and X is
                    ' inverted into Y. With Height 550, Py = 665 - e.X, so e.X = 100 gives Py =
                    ' 565 and e.Y = 200 gives Px = 175.
                    Me.ch_Jiki1_1_Px = e.Y - 25
                    Me.ch_Jiki1_1_Py = -e.X - 50 + PicOnScreen1.Height + 165
                Else

                    ' The centring terms are zero for the usual 550x720 box, giving Px = e.X - 25
                    ' and Py = e.Y - 50. For example, the cursor at (300, 400) puts the ship at
                    ' (275, 350). A differently sized box shifts the result by half the size
                    ' difference.
                    Me.ch_Jiki1_1_Px = e.X - 25 + (550 - PicOnScreen1.Width) / 2
                    Me.ch_Jiki1_1_Py = e.Y - 50 + (720 - PicOnScreen1.Height) / 2

                End If

            End If
        End If

    End Sub


End Class
