' Drives a 36-slot radial bullet pattern and a separate particle burst for enemies held in shared
' Form1 arrays. A per-enemy counter advances in SetTeki1_1_V36_Val0_0_0 while the enemy is active
' and its BonBon is 0. Every second step of that counter releases one slot, and the Put routines
' aim each slot at a fixed angular offset from the line joining player and enemy. The Move
' routines step every active slot along its angle, retire slots that leave the play area by
' parking them far to the right, and set ch_Jiki1_1_BonBon on contact with the player. A particle
' pool bursts out of enemy 55 during a short window of its BonBon count, and the Init routines
' return each pool to its parked, inactive state.
Option Strict On
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    '------------------------------------------
    Public Sub SetTeki1_1_V36_Val0_0_0(ByVal Kazu0 As Integer)
        '-*-*-ザコ出撃-*-*--Active=1且つ位置(0,0) -------------------------
        '------------------------------------------
        If m_Back_No <> 2 And m_Back_No <> 4 And m_Back_No <> 6 And m_Back_No <> 8 Then Exit Sub

        '-*-*-ザコ出撃ディレー用-*-*--Active=1且つ位置(0,0) -------------------------
        If ch_Teki1_1_Active(Kazu0) = 1 And ch_Teki1_1_BonBon(Kazu0) = 0 Then
            ' Runs only when m_Back_No is 2, 4, 6 or 8. The counter advances only while the enemy
            ' is active and its BonBon is 0, but the release checks below run on every call. A
            ' counter held at a release value therefore repeats that slot's Put calls on each
            ' call, and PutTeki1_1_V36_Val0_0_1 ignores them while the slot is still active.
            ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) += 1
        End If

        ' Each even count 2k releases slot k-1 in both pools, so counts 2 through 72 release slots
        ' 0 through 35 in order, one slot every two counter steps; odd counts release nothing.
        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 1 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 0)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 0)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 2 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 1)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 1)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 3 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 2)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 2)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 4 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 3)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 3)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 5 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 4)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 4)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 6 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 5)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 5)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 7 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 6)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 6)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 8 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 7)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 7)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 9 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 8)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 8)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 10 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 9)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 9)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 11 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 10)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 10)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 12 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 11)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 11)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 13 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 12)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 12)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 14 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 13)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 13)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 15 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 14)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 14)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 16 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 15)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 15)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 17 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 16)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 16)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 18 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 17)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 17)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 19 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 18)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 18)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 20 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 19)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 19)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 21 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 20)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 20)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 22 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 21)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 21)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 23 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 22)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 22)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 24 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 23)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 23)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 25 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 24)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 24)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 26 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 25)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 25)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 27 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 26)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 26)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 28 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 27)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 27)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 29 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 28)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 28)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 30 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 29)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 29)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 31 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 30)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 30)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 32 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 31)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 31)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 33 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 32)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 32)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 34 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 33)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 33)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 35 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 34)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 34)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 36 * 2 Then
            PutTeki1_1_V36_Val0_0_0(Kazu0, 35)
            PutTeki1_1_V36_Val0_0_1(Kazu0, 35)
        End If

        '------------------------------------------
        '------------------------------------------
        If Kazu0 = 54 Or Kazu0 = 55 Then
            ' Enemies 54 and 55 loop the pattern: at count 72 slot 35 has just been released and
            ' the counter returns to 0, so the next advancing call makes it 1 and slot 0 fires
            ' again at 2.
            If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 36 * 2 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0 : Exit Sub
            End If
        Else
            ' Other enemies fire the pattern once. From 2080 the counter is pinned at 2090, and
            ' each later increment to 2091 is pulled back here on the same call, so it never
            ' revisits the release values 2 to 72.
            If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 2080 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 2090 : Exit Sub
            End If

        End If

    End Sub
    '------------------------------------------
    '------------------------------------------
    '------------------------------------------
    Public Sub MoveTeki1_1_V36_Val0_0_0()
        ' Steps every active slot of pool 0 for each enemy from 0 to ch_Teki1_1_MAX; inactive
        ' slots are skipped entirely, including the hit test.
        Dim iX As Integer
        Dim iY As Integer
        '-----------------------------------------
        For iX = 0 To ch_Teki1_1_MAX
            ' 36 slots per enemy, one for each release step in the Set routines.
            For iY = 0 To 35
                '-*-*-ココに退避-*-*-----
                '-------------------------

                If ch_Teki1_1_V36_Val0_0_0_active(iX, iY) = 1 Then
                    ' Velocity is split by the stored angle dr, in radians, and rounded to whole
                    ' pixels by CInt, which rounds halves to even. With dx = dy = 10 and dr = π/4
                    ' both steps are CInt(7.07) = 7, while dr = 0 gives x += 10 and y += 0.
                    ch_Teki1_1_V36_Val0_0_0_x(iX, iY) += CInt(ch_Teki1_1_V36_Val0_0_0_dx(iX, iY) * Math.Cos(ch_Teki1_1_V36_Val0_0_0_dr(iX, iY)))
                    ch_Teki1_1_V36_Val0_0_0_y(iX, iY) += CInt(ch_Teki1_1_V36_Val0_0_0_dy(iX, iY) * Math.Sin(ch_Teki1_1_V36_Val0_0_0_dr(iX, iY)))
                    '-------------------------
                    If ch_Teki1_1_V36_Val0_0_0_x(iX, iY) <= -130 Or ch_Teki1_1_V36_Val0_0_0_x(iX, iY) >= BUF_PicW + 30 Or ch_Teki1_1_V36_Val0_0_0_y(iX, iY) <= -60 Or ch_Teki1_1_V36_Val0_0_0_y(iX, iY) >= BUF_PicH + 60 Then '画面外
                        ' Out-of-area slots are parked far right of the buffer and vertically
                        ' centred, where they stay until the next Put; with BUF_PicH of 480, y
                        ' becomes CInt(470 / 2) = 235.
                        ch_Teki1_1_V36_Val0_0_0_x(iX, iY) = BUF_PicW + 2550
                        ch_Teki1_1_V36_Val0_0_0_y(iX, iY) = CInt((BUF_PicH - 10) / 2)
                        ch_Teki1_1_V36_Val0_0_0_active(iX, iY) = 0 '消す
                    End If
                    '-------------------------
                    'BonBon個別解除用"適時入れる
                    '-------------------------
                    If ch_Teki1_1_V36_Val0_0_0_x(iX, iY) > 0 Then
                        ' The x > 0 guard skips slots left of the screen, but a slot retired on
                        ' this same pass still reaches it with its parked x. The Or lets the hit
                        ' test run when the player is active or when its BonBon is still 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The bullet centre, taken with integer halves of the sprite size,
                            ' must lie in a band from Px+20 to Px+30 and, below, from Py+30 to
                            ' Py+70, ends inclusive. With PicChr_Teki1_W = 25 the centre is x +
                            ' 12, so x must be between Px+8 and Px+18.
                            If ch_Teki1_1_V36_Val0_0_0_x(iX, iY) + PicChr_Teki1_W \ 2 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V36_Val0_0_0_x(iX, iY) + PicChr_Teki1_W \ 2 <= ch_Jiki1_1_Px + 30 Then
                                If ch_Teki1_1_V36_Val0_0_0_y(iX, iY) + PicChr_Teki1_H \ 2 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V36_Val0_0_0_y(iX, iY) + PicChr_Teki1_H \ 2 <= ch_Jiki1_1_Py + 70 Then
                                    ' Only ever sets the flag to 1; several bullets hitting on one
                                    ' pass have the same effect as one.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                    '-------------------------
                End If
            Next
        Next
        '-----------------------------------------
    End Sub
    '-----------------------------------------
    '-----------------------------------------
    '-----------------------------------------
    Public Sub InitTeki1_1_V36_Val0_0_1()
        ' Resets every slot of pool 1 for all enemies to the parked, inactive state with zero
        ' speed and angle, so the first Put for any slot starts from the park position.
        Dim iX As Integer
        Dim iY As Integer
        '-----------------------------------------
        For iX = 0 To ch_Teki1_1_MAX
            For iY = 0 To 35
                ' Same park position that the Move routines give to retired slots.
                ch_Teki1_1_V36_Val0_0_1_x(iX, iY) = BUF_PicW + 2550
                ch_Teki1_1_V36_Val0_0_1_y(iX, iY) = CInt((BUF_PicH - 10) / 2)
                ch_Teki1_1_V36_Val0_0_1_dx(iX, iY) = 0
                ch_Teki1_1_V36_Val0_0_1_dy(iX, iY) = 0
                ch_Teki1_1_V36_Val0_0_1_dr(iX, iY) = 0
                ch_Teki1_1_V36_Val0_0_1_drt(iX, iY) = 0
                ch_Teki1_1_V36_Val0_0_1_acnt(iX, iY) = 0
                ch_Teki1_1_V36_Val0_0_1_stf(iX, iY) = 0
                ch_Teki1_1_V36_Val0_0_1_bonbon(iX, iY) = 0
                ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(iX, iY) = 0
                ch_Teki1_1_V36_Val0_0_1_active(iX, iY) = 0
            Next
            '-------------------------------------------------------------------------
            ch_Teki1_1_V36_Val0_0_1_cnt(iX) = 0
            '-------------------------------------------------------------------------
        Next
        '-----------------------------------------
    End Sub
    '-----------------------------------------
    '-----------------------------------------
    '-----------------------------------------
    Public Sub PutTeki1_1_V36_Val0_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        '-----------------------------------------
        '-----------------------------------------
        If ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 0 Then
            '-----------------------------------------
            If Kazu0 >= 1 And Kazu0 <= 6 Or Kazu0 >= 15 And Kazu0 <= 19 Or Kazu0 >= 28 And Kazu0 <= 30 Or Kazu0 >= 52 And Kazu0 <= 55 Then
                ' Only these enemy indices (1–6, 15–19, 28–30 and 52–55, since And binds tighter
                ' than Or) place the bullet at the enemy position offset by (40, 10). Any other
                ' enemy leaves x and y where they were, normally the park position, so its bullets
                ' start past the right bound and are retired on their first move.
                ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10.0 + 30)
                ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10.0)
            End If
            '-----------------------------------------
            If Kazu1 >= 0 And Kazu1 <= 55 Then
                ' Speed is 10 pixels per step along the angle on each axis; the range test covers
                ' every slot index 0 to 35 used here.
                ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 10
                ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 10
            End If
            '-----------------------------------------
            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ' The base angle is Atan2 of the vector from the player point (Px+25, Py+30) to
                ' the bullet centre, so an offset of 0 points straight away from the player. Each
                ' slot adds 10° per index on top of 315°: slot 0 sits at -45° and slot 9 at +45°.
                ' The offset passes 180°, toward the player, only between slot 22 at 175° and slot
                ' 23 at 185°, so no slot aims exactly at the player. The position set above must
                ' come first, since the angle reads it.
                ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 10 * Kazu1 * Math.PI / 180 + 315 * Math.PI / 180 + Math.Atan2(ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) + PicChr_Teki1_H \ 2 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) + PicChr_Teki1_W \ 2 - (ch_Jiki1_1_Px + 25))
            End If
            '-----------------------------------------
            ch_Teki1_1_V36_Val0_0_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_1_stf(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last lets MoveTeki1_1_V36_Val0_0_1 pick the slot up on its next pass.
            ' The guard at the top leaves an already active slot untouched, so a repeated call
            ' does not restart a bullet in flight.
            ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1
            '-----------------------------------------
        End If
        '-----------------------------------------
    End Sub
    '-----------------------------------------
    '-----------------------------------------
    '-----------------------------------------
    Public Sub SetTeki1_1_V36_Val0_0_1(ByVal Kazu0 As Integer)
        '-----------------------------------------
        If m_Back_No <> 600 Then Exit Sub
        '-----------------------------------------
        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 1 * 2 Then
            ' Runs only when m_Back_No is 600 and releases pool 1 slots alone on the same schedule
            ' of counts 2 to 72. It reads ch_Teki1_1_V36_Val0_0_0_cnt but only ever resets it.
            ' Within this file that counter is advanced only by SetTeki1_1_V36_Val0_0_0, which
            ' returns before advancing unless m_Back_No is 2, 4, 6 or 8.
            PutTeki1_1_V36_Val0_0_1(Kazu0, 0)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 2 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 1)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 3 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 2)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 4 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 3)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 5 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 4)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 6 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 5)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 7 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 6)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 8 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 7)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 9 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 8)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 10 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 9)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 11 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 10)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 12 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 11)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 13 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 12)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 14 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 13)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 15 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 14)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 16 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 15)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 17 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 16)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 18 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 17)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 19 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 18)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 20 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 19)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 21 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 20)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 22 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 21)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 23 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 22)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 24 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 23)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 25 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 24)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 26 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 25)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 27 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 26)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 28 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 27)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 29 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 28)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 30 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 29)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 31 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 30)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 32 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 31)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 33 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 32)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 34 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 33)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 35 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 34)
        End If

        If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 36 * 2 Then
            PutTeki1_1_V36_Val0_0_1(Kazu0, 35)
        End If

        '------------------------------------------
        '------------------------------------------
        If Kazu0 = 54 Or Kazu0 = 55 Then
            ' Same end-of-pattern rule as the pool 0 routine: enemies 54 and 55 return to 0 once
            ' count 72 has released slot 35.
            If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 36 * 2 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0 : Exit Sub
            End If
        Else
            ' Other enemies are pinned at 2090, and since this routine never advances the counter,
            ' it stays there.
            If ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 2080 Then
                ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 2090 : Exit Sub
            End If

        End If

    End Sub
    '-----------------------------------------
    '-----------------------------------------
    '-----------------------------------------
    Public Sub MoveTeki1_1_V36_Val0_0_1()
        ' Pool 1 counterpart of MoveTeki1_1_V36_Val0_0_0, using the same motion, retirement
        ' bounds, park position and player hit band on the _0_1 arrays.
        Dim iX As Integer
        Dim iY As Integer
        '-----------------------------------------
        For iX = 0 To ch_Teki1_1_MAX
            For iY = 0 To 35
                '-----------------------------------------
                If ch_Teki1_1_V36_Val0_0_1_active(iX, iY) = 1 Then
                    '-----------------------------------------
                    ch_Teki1_1_V36_Val0_0_1_x(iX, iY) += CInt(ch_Teki1_1_V36_Val0_0_1_dx(iX, iY) * Math.Cos(ch_Teki1_1_V36_Val0_0_1_dr(iX, iY)))
                    ' Put sets both speeds to 10, so a bullet covers about 10 pixels per call
                    ' along dr; at 45° that is two rounded steps of 7.
                    ch_Teki1_1_V36_Val0_0_1_y(iX, iY) += CInt(ch_Teki1_1_V36_Val0_0_1_dy(iX, iY) * Math.Sin(ch_Teki1_1_V36_Val0_0_1_dr(iX, iY)))
                    '-----------------------------------------
                    If ch_Teki1_1_V36_Val0_0_1_x(iX, iY) <= -130 Or ch_Teki1_1_V36_Val0_0_1_x(iX, iY) >= BUF_PicW + 30 Or ch_Teki1_1_V36_Val0_0_1_y(iX, iY) <= -60 Or ch_Teki1_1_V36_Val0_0_1_y(iX, iY) >= BUF_PicH + 60 Then '画面外
                        ' Retired slots return to the park position and become inactive, which
                        ' lets PutTeki1_1_V36_Val0_0_1 reuse them.
                        ch_Teki1_1_V36_Val0_0_1_x(iX, iY) = BUF_PicW + 2550
                        ch_Teki1_1_V36_Val0_0_1_y(iX, iY) = CInt((BUF_PicH - 10) / 2)
                        ch_Teki1_1_V36_Val0_0_1_active(iX, iY) = 0
                    End If
                    '-----------------------------------------
                    'BonBon個別解除用"適時入れる
                    '-----------------------------------------
                    If ch_Teki1_1_V36_Val0_0_1_x(iX, iY) > 0 Then
                        ' Same Or condition as pool 0: the test runs if the player is active or
                        ' its BonBon is 0.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_V36_Val0_0_1_x(iX, iY) + PicChr_Teki1_W \ 2 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V36_Val0_0_1_x(iX, iY) + PicChr_Teki1_W \ 2 <= ch_Jiki1_1_Px + 30 Then
                                If ch_Teki1_1_V36_Val0_0_1_y(iX, iY) + PicChr_Teki1_H \ 2 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V36_Val0_0_1_y(iX, iY) + PicChr_Teki1_H \ 2 <= ch_Jiki1_1_Py + 70 Then
                                    ' Raises the player's flag; further hits leave it at 1.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                    '-----------------------------------------
                End If
            Next
        Next
        '-----------------------------------------
    End Sub
    '-----------------------------------------
    '-----------------------------------------
    '-----------------------------------------
    Public Sub InitTeki1_1_55_Bakuhatuen1_1_0()
        ' Parks every particle of the enemy 55 pool at (-2550, -3550) and clears velocity and
        ' active flags. Parked particles are inactive, so the Move routine's bound check never
        ' touches them.
        Dim iX As Integer
        '-----------------------------------------
        'ここに初期化命令入力------
        '-----------------------------------------
        For iX = 0 To ch_Teki1_1_55_Bakuhatuen1_1_0_MAX
            ch_Teki1_1_55_Bakuhatuen1_1_0_x(iX) = -2550 '画面外
            ch_Teki1_1_55_Bakuhatuen1_1_0_y(iX) = -3550 '画面外
            ch_Teki1_1_55_Bakuhatuen1_1_0_dx(iX) = 0
            ch_Teki1_1_55_Bakuhatuen1_1_0_dy(iX) = 0
            ch_Teki1_1_55_Bakuhatuen1_1_0_active(iX) = 0 '消す
        Next iX
        ' The pool counter is only reset here; the Move routine does not read it.
        ch_Teki1_1_55_Bakuhatuen1_1_0_cnt = 0
        '-----------------------------------------
    End Sub
    '-----------------------------------------
    '-----------------------------------------
    '-----------------------------------------
    Public Sub MoveTeki1_1_55_Bakuhatuen1_1_0()
        Dim iX As Integer
        ' A new Random is created on every call. Each particle is first considered for spawning
        ' and then moved in the same pass, so a particle spawned on this call already takes its
        ' first step.
        Dim rand As New Random
        '-----------------------------------------
        For iX = 0 To ch_Teki1_1_55_Bakuhatuen1_1_0_MAX
            '-----------------------------------------
            If ch_Teki1_1_BonBon_Cnt(55) >= 18 And ch_Teki1_1_BonBon_Cnt(55) <= 20 Then '大爆発用
                ' Spawning happens only while enemy 55's BonBon_Cnt is between 18 and 20 inclusive
                ' and enemy 55 is still active. During that window every inactive particle is
                ' relaunched, including ones that left the area on an earlier call within the
                ' window.
                If ch_Teki1_1_55_Bakuhatuen1_1_0_active(iX) = 0 And ch_Teki1_1_Active(55) = 1 Then
                    ' The start point is the enemy position offset by 15 on both axes.
                    ch_Teki1_1_55_Bakuhatuen1_1_0_x(iX) = CInt(ch_Teki1_1_Px(55) + 15)
                    ch_Teki1_1_55_Bakuhatuen1_1_0_y(iX) = CInt(ch_Teki1_1_Py(55) + 15)
                    ' Random.Next(n) returns 0 to n-1, so dx spans -(n-1)-8 to (n-1)-8, shifted by
                    ' -8. Here n comes from ch_Teki1_1_Bakuhatuen1_1_0_MAX, a different field from
                    ' this pool's loop bound.
                    ch_Teki1_1_55_Bakuhatuen1_1_0_dx(iX) = CInt(rand.Next(ch_Teki1_1_Bakuhatuen1_1_0_MAX) - rand.Next(ch_Teki1_1_Bakuhatuen1_1_0_MAX) - 8)
                    ' dy = Next(96) - Next(32) - 8 ranges from 0-31-8 = -39 to 95-0-8 = 87,
                    ' averaging 47.5 - 15.5 - 8 = 24.
                    ch_Teki1_1_55_Bakuhatuen1_1_0_dy(iX) = CInt(rand.Next(96) - rand.Next(32) - 8) ''上昇気流'ランダムX
                    ch_Teki1_1_55_Bakuhatuen1_1_0_active(iX) = 1
                End If
            End If
            '-----------------------------------------
            If ch_Teki1_1_55_Bakuhatuen1_1_0_active(iX) = 1 Then
                ' Each step adds a jitter of Next(20) - Next(20), from -19 to 19, on top of the
                ' stored velocity. The jitter is not stored, so dx and dy themselves do not drift.
                ch_Teki1_1_55_Bakuhatuen1_1_0_x(iX) += (ch_Teki1_1_55_Bakuhatuen1_1_0_dx(iX) + rand.Next(20) - rand.Next(20))
                ch_Teki1_1_55_Bakuhatuen1_1_0_y(iX) += (ch_Teki1_1_55_Bakuhatuen1_1_0_dy(iX) + rand.Next(20) - rand.Next(20))
                '-----------------------------------------
                If ch_Teki1_1_55_Bakuhatuen1_1_0_dx(iX) = 0 Then ch_Teki1_1_55_Bakuhatuen1_1_0_dx(iX) = 0
                ' A particle whose dy is exactly 0 gets -20 for later steps; the move above has
                ' already used the old value.
                If ch_Teki1_1_55_Bakuhatuen1_1_0_dy(iX) = 0 Then ch_Teki1_1_55_Bakuhatuen1_1_0_dy(iX) = -20
                '-----------------------------------------
                If ch_Teki1_1_55_Bakuhatuen1_1_0_x(iX) <= -100 Or ch_Teki1_1_55_Bakuhatuen1_1_0_x(iX) >= BUF_PicW + 100 Or ch_Teki1_1_55_Bakuhatuen1_1_0_y(iX) <= -100 Or ch_Teki1_1_55_Bakuhatuen1_1_0_y(iX) >= BUF_PicH + 100 Then '画面外
                    ' Bounds sit 100 pixels beyond the buffer on every side. Retired particles
                    ' return to the park point as inactive, so the spawn check can reuse them
                    ' while the window is open.
                    ch_Teki1_1_55_Bakuhatuen1_1_0_x(iX) = -2550 '画面外
                    ch_Teki1_1_55_Bakuhatuen1_1_0_y(iX) = -3550 '画面外
                    ch_Teki1_1_55_Bakuhatuen1_1_0_active(iX) = 0 '消す
                End If
                '-----------------------------------------
            End If
        Next iX
        '-----------------------------------------
    End Sub
    '-----------------------------------------
    '-----------------------------------------
    '-----------------------------------------
    Public Sub InitTeki1_1_55_V6_Val0_0_0()
        ' Resets the 36 entries of the enemy 55 pattern arrays to the same park position the V36
        ' pools use, with zero motion and the inactive state.
        Dim iPattern As Integer

        For iPattern = 0 To 35
            ch_Teki1_1_55_V6_Val0_0_0_x(iPattern) = BUF_PicW + 2550
            ch_Teki1_1_55_V6_Val0_0_0_y(iPattern) = CInt((BUF_PicH - 10) / 2)
            ch_Teki1_1_55_V6_Val0_0_0_dx(iPattern) = 0
            ch_Teki1_1_55_V6_Val0_0_0_dy(iPattern) = 0
            ch_Teki1_1_55_V6_Val0_0_0_dr(iPattern) = 0
            ch_Teki1_1_55_V6_Val0_0_0_drt(iPattern) = 0
            ch_Teki1_1_55_V6_Val0_0_0_acnt(iPattern) = 0
            ch_Teki1_1_55_V6_Val0_0_0_bonbon(iPattern) = 0
            ch_Teki1_1_55_V6_Val0_0_0_bonbon_cnt(iPattern) = 0
            ch_Teki1_1_55_V6_Val0_0_0_active(iPattern) = 0
        Next iPattern
        ' The pattern counter for these arrays is cleared along with the entries.
        ch_Teki1_1_55_V6_Val0_0_0_cnt = 0
    End Sub
    '-----------------------------------------
End Class
