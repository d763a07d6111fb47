' Spawns and moves the 5Wt burst fragments that fly out of enemies, and resets and places the 7Wt
' player shots, all through arrays shared by Form1. The movement routine visits every enemy, 5Wt
' shot and one of eight fragment slots. A fragment starts whenever its slot is idle and the Stb
' table marks that shot as tied to that enemy. It then moves by its velocity each call until it
' leaves the play area. The 7Wt routines clear every slot, or arm one slot at the player's
' position.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports Microsoft.Win32

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    Public Sub MoveJiki1_1_Stb1_1_Shot1_1_5Wt1_1()
        '敵がＳＴＢをしていても、ＳＨＯＴ１＿５ｗｔ時に実行
        '移動と登録とすべてを１つにした
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        Dim ranc As Random = New Random()


        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Jiki1_1_Shot1_1_5Wt1_1_MAX
                For k = 0 To 7
                    ' Stb is indexed shot-first (j, i), while the fragment arrays are enemy-first
                    ' (i, j, k).
                    If ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Active(i, j, k) = 0 And ch_Jiki1_1_Shot1_1_5Wt1_1_Stb(j, i) = 1 Then
                        '動いていない物を見つけ、先行ＳＴＢの場合
                        '登録
                        ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Px(i, j, k) = ch_Teki1_1_Px(i) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Py(i, j, k) = ch_Teki1_1_Py(i) + 15
                        ' Each Next(20) gives 0 to 19, so a step lies in -23..15, leaning toward
                        ' up and left; for example 12 - 3 - 4 = 5.
                        ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Dx(i, j, k) = ranc.Next(20) - ranc.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Dy(i, j, k) = ranc.Next(20) - ranc.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Active(i, j, k) = 1
                        ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Sxyct(i, j, k) = 0
                    End If
                    If ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Active(i, j, k) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Px(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Dx(i, j, k)
                        ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Py(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Dy(i, j, k)
                        If ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Dx(i, j, k) = 0 Then ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Dx(i, j, k) = 0
                        ' A zero vertical step is only replaced after this frame's move, so the
                        ' fragment rises by 20 from the next call.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Dy(i, j, k) = 0 Then ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Dy(i, j, k) = -20
                        ' Fragments are kept until they are 100 pixels beyond any edge of the
                        ' WG1366 by HG768 area.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Px(i, j, k) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Px(i, j, k) >= WG1366 + 100 Or ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Py(i, j, k) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Py(i, j, k) >= HG768 + 100 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Px(i, j, k) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Py(i, j, k) = -3550
                            ' Clearing the Stb link as soon as any one of the eight fragments
                            ' exits stops idle sibling slots from being respawned for this enemy
                            ' and shot.
                            ch_Jiki1_1_Shot1_1_5Wt1_1_Stb(j, i) = 0
                            ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Active(i, j, k) = 0
                        End If
                    End If
                Next k
            Next j
        Next i

    End Sub

    ''' <summary>
    ''' All slot arrays, and Stb with 246 enemy columns, must already be allocated.
    ''' </summary>
    Public Sub InitJiki1_1Shot1_1_7Wt1_1()
        Dim i As Integer
        Dim k As Integer

        ' Slots are parked far off screen at -5550 so they are not drawn or hit until placed.
        For i = 0 To ch_Jiki1_1_Shot1_1_7Wt1_1_MAX
            ch_Jiki1_1_Shot1_1_7Wt1_1_Px(i) = -5550
            ch_Jiki1_1_Shot1_1_7Wt1_1_Py(i) = -5550
            ch_Jiki1_1_Shot1_1_7Wt1_1_Dx(i) = 0 '移動量0
            ch_Jiki1_1_Shot1_1_7Wt1_1_Dy(i) = 0 '移動量0
            ch_Jiki1_1_Shot1_1_7Wt1_1_Drt(i) = 0
            ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(i) = 0
            ch_Jiki1_1_Shot1_1_7Wt1_1_Active(i) = 0
            ch_Jiki1_1_Shot1_1_7Wt1_1_Acnt(i) = 0

            ch_Jiki1_1_Shot1_1_7Wt1_1_Stf(i) = 0
            For k = 0 To ch_Teki1_1_MAX
                ch_Jiki1_1_Shot1_1_7Wt1_1_Stb(i, k) = 0
            Next k
        Next i

        ' These two shared values are reset once for the whole group, not per slot.
        ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
        ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St = 0

    End Sub

    ''' <summary>
    ''' m_Suu must be 0 to ch_Jiki1_1_Shot1_1_7Wt1_1_MAX. This leaves the slot's Stb row as it was.
    ''' </summary>
    Public Sub PutJiki1_1Shot1_1_7Wt1_1(ByVal m_Suu As Integer)
        ' The shot appears 10 pixels inside the player's corner with zero velocity, so it stays
        ' still until another routine gives it motion.
        ch_Jiki1_1_Shot1_1_7Wt1_1_Px(m_Suu) = ch_Jiki1_1_Px + 10
        ch_Jiki1_1_Shot1_1_7Wt1_1_Py(m_Suu) = ch_Jiki1_1_Py + 10
        ch_Jiki1_1_Shot1_1_7Wt1_1_Dx(m_Suu) = 0 '移動量0
        ch_Jiki1_1_Shot1_1_7Wt1_1_Dy(m_Suu) = 0 '移動量0
        ch_Jiki1_1_Shot1_1_7Wt1_1_Drt(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_7Wt1_1_Stf(m_Suu) = 1
        ch_Jiki1_1_Shot1_1_7Wt1_1_Acnt(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_7Wt1_1_Active(m_Suu) = 1

    End Sub

End Class
