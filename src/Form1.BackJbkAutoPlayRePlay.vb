' Updates the game's per-tick moving state from the shared clock m_GameTime: scrolling background
' layers, a block sprite attached to the player's craft (Jiki1_1), scripted auto-play movement for
' that craft, and a record/playback buffer of its position and shot state. The Move, AutoPlay and
' RePlay methods each advance one step of time-based logic, reading and writing fields held
' elsewhere in the partial class Form1, and the Init methods return that state to its starting
' values. The craft position ch_Jiki1_1_Px/Py is the shared hub: auto-play moves and clamps it,
' replay records or overwrites it, and the background and block read it to follow the craft.
Imports System.Drawing.Imaging

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " 2-9.共通変数:Androidオプション(1901～1999) "

#Region " 2-9-1.共通変数:Androidオプション:一般 "

#End Region


#End Region


#Region " 5-2.共通変数:Back:Back0_0_ Back0_0_0～3,00,9(1100-1199) "

#Region " 5-2-1.共通変数:Back:Back0_0_:概算サイズ4800x13500 "

#End Region


#Region " 5-2-2.共通変数:Back:Back0_0_:Info "

#Region " 方針 "

#End Region

#End Region


#Region " 5-2-3.共通変数:Back:Back0_0_:Body "

#Region " 5-2-3-1.共通変数:Back:Back0_0_:Body:Screen "

#End Region


#Region " 5-2-3-2.共通変数:Back:Back0_0_:Body:Object1 "

#Region "Back0_0_0:メイン、D480,D360、全方位帯□"

#End Region

#Region "Back0_0_1:D480帯左□"

#End Region

#Region "Back0_0_2:D480帯右□"

#End Region

#Region "Back0_0_3:地上物帯左□"

#End Region

#Region "Back0_0_00:メイン2、D480、全方位帯"

#End Region

#Region "Back0_0_9:フィルター帯、D480,D360、全方位帯□"

#End Region

#End Region


#Region " 5-2-3-3.共通変数:Back:Back0_0_0～3,00,9:Mechanism "

#Region " 5-2-3-3-1.共通変数:Back:Back0_0_:Mechanism:Control "

#End Region


#Region " 5-2-3-3-2.共通変数:Back:Back0_0_:Mechanism:Move "

#End Region


#End Region


#End Region


#End Region


#Region " 5-3.共通変数:Jbk0_0_(1200-1299) "

#Region " 5-3-1.共通変数:Jbk0_0_:概算サイズ800x800 "

#End Region


#Region " 5-3-2.共通変数:Jbk0_0_:Info "

#Region " 方針 "

#End Region

#End Region


#Region " 5-3-3.共通変数:Jbk0_0_:Body "

#Region " 5-3-3-1.共通変数:Jbk0_0_:Body:Screen "

#End Region


#Region " 5-3-3-2.共通変数:Jbk0_0_:Body:Object1 "


#End Region


#Region " 5-3-3-3.共通変数:Jbk0_0_:Mechanism "

#Region " 5-3-3-3-1.共通変数:Jbk0_0_:Mechanism:Control "

#End Region


#Region " 5-3-3-3-2.共通変数:Jbk0_0_:Mechanism:Move "

#End Region


#End Region


#End Region


#End Region


#Region " 5-4.共通変数:Jbk1_1_(1300-1399) "

#Region "Jbk1_1_:クロスボウDSブロック1"

#End Region

#End Region


#Region " 2-12.共通変数:自機(2200-2499) "

#Region " 2-12-1.共通変数:自機:一般 "

#End Region


#Region " 2-12-2.共通変数:自機:自動操縦(2413-2420) "

#Region " 2-12-2-3.共通変数:自機:自動操縦:No3 "

#End Region

#End Region


#Region " 2-12-3.共通変数:自機:リプレイ(2444-2449) "

#Region " 2-12-3-8.共通変数:自機:リプレイ:No8 "

    ''' <summary>
    ''' Last index cleared by InitRePlay_Jiki1_1, so every replay array must accept indices 0
    ''' through 240000; RePlay_Jiki1_1 wraps its cursor at 239999 on its own, without reading this
    ''' constant.
    ''' </summary>
    Public Const ch_Jiki1_1_Replay_MAX As Integer = 240000

#End Region

#End Region


#Region " 2-12-4.共通変数:自機:本体(2450-2499) "

#Region " 2-12-4-1.共通変数:自機:本体:Screen "

#End Region


#Region " 2-12-4-2.共通変数:自機:本体:Part "

#Region " 2-12-4-2-3.共通変数:自機:本体:Part3:No3 "

#End Region


#Region " 2-12-4-2-5.共通変数:自機:本体:Part5:No5 "

#End Region


#Region " 2-12-4-2-7.共通変数:自機:本体:Part7:No7 "

#End Region


#End Region


#End Region


#Region " 2-23.共通変数:敵１_1_V(3000-3099) "

#Region " 2-23-1.共通変数:敵１_1_V:Game "

#End Region


#Region "出現最大数"

#End Region

#End Region


#Region " 7-18.ファンクション:背景:Back0_0_ Back0_0_0～3,00,9 "


    ''' <summary>
    ''' Advances each background layer's vertical offset by its speed Dy and wraps it to 0 once it
    ''' reaches B480. Layers scroll at different base speeds (2, 3, 4, 6, 8 and 20 per tick), and
    ''' m_Back_No decides which optional layers move. Between ticks 2501 and 4100 every layer gains
    ''' 0.02 per tick of extra speed.
    ''' </summary>
    Public Sub MoveBack0_0_0()

        ' Before tick 201 nothing scrolls, so every layer keeps the offsets it already holds.
        If m_GameTime >= 201 Then


            ' Speed-up window. For example, with m_Back_Speed_Level 1 at tick 3001, Dy = 2 + 1 +
            ' 0.02 × 500 = 13; at tick 4101 the Else branch applies and Dy falls back to 3.
            If m_GameTime >= 2501 And m_GameTime <= 4100 Then


                ch_Back0_0_0_Dx = 0
                ch_Back0_0_0_Dy = 2 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501)

                If m_Back_No >= 1 Or m_Back_No = 40 Then

                    ch_Back0_0_0_Px = 0

                End If

                If m_Back_No = 20 Or m_Back_No = 30 Or m_Back_No = 50 Or m_Back_No = 60 Or m_Back_No = 70 Then

                    ch_Back0_0_0_Px = 0

                End If


                ch_Back0_0_0_Py += ch_Back0_0_0_Dy


                ' The wrap sets the offset to exactly 0 rather than subtracting B480, so any
                ' overshoot past B480 in that tick is dropped.
                If ch_Back0_0_0_Py >= B480 Then

                    ch_Back0_0_0_Py = 0

                End If


            Else

                ch_Back0_0_0_Dx = 0
                ' Outside the window the speed stays constant at base plus m_Back_Speed_Level.
                ch_Back0_0_0_Dy = 2 + m_Back_Speed_Level

                If m_Back_No >= 1 Or m_Back_No = 40 Then

                    ch_Back0_0_0_Px = 0


                End If

                If m_Back_No = 20 Or m_Back_No = 30 Or m_Back_No = 50 Or m_Back_No = 60 Or m_Back_No = 70 Then

                    ch_Back0_0_0_Px = 0

                End If

                ch_Back0_0_0_Py += ch_Back0_0_0_Dy


                If ch_Back0_0_0_Py >= B480 Then

                    ch_Back0_0_0_Py = 0

                End If

            End If

            '0_0_00
            If m_Back_No >= 1 And m_Back_No <= 3 Then

                ' Layer 0_0_00 scrolls only for backgrounds 1 to 3, with a base speed of 3.
                If m_GameTime >= 2501 And m_GameTime <= 4100 Then


                    ch_Back0_0_00_Dx = 0
                    ch_Back0_0_00_Dy = 3 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501)


                    If m_Back_No = 1 Or m_Back_No = 3 Then

                        ' Horizontal parallax against the craft: the layer moves half as far as
                        ' the craft and in the opposite direction. For example, with craft Px 100
                        ' this gives -50 + 125 = 75.
                        ch_Back0_0_00_Px = (0 - ch_Jiki1_1_Px) / 2 + 125


                    End If


                    If m_Back_No = 2 Then

                        ' Background 2 uses a 185 offset instead of 125. Otherwise the half-rate
                        ' parallax is the same.
                        ch_Back0_0_00_Px = (0 - ch_Jiki1_1_Px) / 2 + 185


                    End If

                    If m_Back_No = 20 Or m_Back_No = 30 Or m_Back_No = 50 Or m_Back_No = 60 Or m_Back_No = 70 Then

                        ch_Back0_0_00_Px = 0


                    End If

                    ch_Back0_0_00_Py += ch_Back0_0_00_Dy


                    If ch_Back0_0_00_Py >= B480 Then

                        ch_Back0_0_00_Py = 0

                    End If


                Else


                    ch_Back0_0_00_Dx = 0
                    ch_Back0_0_00_Dy = 3 + m_Back_Speed_Level

                    If m_Back_No = 1 Or m_Back_No = 3 Then

                        ch_Back0_0_00_Px = (0 - ch_Jiki1_1_Px) / 2 + 125


                    End If


                    If m_Back_No = 2 Then

                        ch_Back0_0_00_Px = (0 - ch_Jiki1_1_Px) / 2 + 185


                    End If


                    If m_Back_No = 20 Or m_Back_No = 30 Or m_Back_No = 50 Or m_Back_No = 60 Or m_Back_No = 70 Then

                        ch_Back0_0_00_Px = 0


                    End If

                    ch_Back0_0_00_Py += ch_Back0_0_00_Dy


                    If ch_Back0_0_00_Py >= B480 Then

                        ch_Back0_0_00_Py = 0

                    End If

                End If

            End If

            '0_0_1


            If m_GameTime >= 2501 And m_GameTime <= 4100 Then


                ch_Back0_0_1_Dx = 0
                ' Layer 0_0_1 scrolls for every background number, with a base speed of 4.
                ch_Back0_0_1_Dy = 4 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501)

                If m_Back_No >= 50 And m_Back_No <= 70 Then

                    ch_Back0_0_1_Px = 0
                Else

                    ch_Back0_0_1_Px = 0
                End If

                ch_Back0_0_1_Py += ch_Back0_0_1_Dy

                If ch_Back0_0_1_Py >= B480 Then

                    ch_Back0_0_1_Py = 0
                End If


            Else


                ch_Back0_0_1_Dx = 0
                ch_Back0_0_1_Dy = 4 + m_Back_Speed_Level

                If m_Back_No >= 50 And m_Back_No <= 70 Then

                    ch_Back0_0_1_Px = 0
                Else

                    ch_Back0_0_1_Px = 0
                End If

                ch_Back0_0_1_Py += ch_Back0_0_1_Dy


                If ch_Back0_0_1_Py >= B480 Then

                    ch_Back0_0_1_Py = 0
                End If

            End If



            ' Layer 0_0_2 runs only for background numbers 4 and up, with a base speed of 6.
            If m_Back_No >= 4 Then


                If m_GameTime >= 2501 And m_GameTime <= 4100 Then


                    ch_Back0_0_2_Dx = 0
                    ch_Back0_0_2_Dy = 6 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501)

                    If m_Back_No >= 50 And m_Back_No <= 70 Then

                        ch_Back0_0_2_Px = 0
                    Else

                        ch_Back0_0_2_Px = 0
                    End If

                    ch_Back0_0_2_Py += ch_Back0_0_2_Dy

                    If ch_Back0_0_2_Py >= B480 Then

                        ch_Back0_0_2_Py = 0
                    End If


                Else


                    ch_Back0_0_2_Dx = 0
                    ch_Back0_0_2_Dy = 6 + m_Back_Speed_Level

                    If m_Back_No >= 50 And m_Back_No <= 70 Then

                        ch_Back0_0_2_Px = 0
                    Else

                        ch_Back0_0_2_Px = 0
                    End If

                    ch_Back0_0_2_Py += ch_Back0_0_2_Dy


                    If ch_Back0_0_2_Py >= B480 Then

                        ch_Back0_0_2_Py = 0
                    End If


                End If

            End If


            ' Layer 0_0_3 runs only for background 7, with a base speed of 8, the fastest layer
            ' tied to the speed level.
            If m_Back_No = 7 Then

                If m_GameTime >= 2501 And m_GameTime <= 4100 Then


                    ch_Back0_0_3_Dx = 0
                    ch_Back0_0_3_Dy = 8 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501)

                    If m_Back_No >= 50 And m_Back_No <= 70 Then

                        ch_Back0_0_3_Px = 0
                    Else

                        ch_Back0_0_3_Px = 0
                    End If

                    ch_Back0_0_3_Py += ch_Back0_0_3_Dy

                    If ch_Back0_0_3_Py >= B480 Then

                        ch_Back0_0_3_Py = 0
                    End If

                Else


                    ch_Back0_0_3_Dx = 0
                    ch_Back0_0_3_Dy = 8 + m_Back_Speed_Level

                    If m_Back_No >= 50 And m_Back_No <= 70 Then

                        ch_Back0_0_3_Px = 0
                    Else

                        ch_Back0_0_3_Px = 0
                    End If

                    ch_Back0_0_3_Py += ch_Back0_0_3_Dy


                    If ch_Back0_0_3_Py >= B480 Then

                        ch_Back0_0_3_Py = 0
                    End If

                End If

            End If

            '0_0_9_1
            If m_Filter_On = 1 Then

                ' The filter layer scrolls only while m_Filter_On is 1. Its speed ignores
                ' m_Back_Speed_Level: a fixed 20 per tick, rising to 20 + 0.02 × 1599 = 51.98 at
                ' tick 4100.
                If m_GameTime >= 2501 And m_GameTime <= 4100 Then


                    ch_Back0_0_9_Dx = 0
                    ch_Back0_0_9_Dy = 20 + 0.02 * (m_GameTime - 2501)

                    If m_Back_No >= 1 Or m_Back_No = 40 Then

                        ch_Back0_0_9_Px = 0

                    End If

                    If m_Back_No = 20 Or m_Back_No = 30 Or m_Back_No = 50 Or m_Back_No = 60 Or m_Back_No = 70 Then

                        ch_Back0_0_9_Px = 0

                    End If


                    ch_Back0_0_9_Py += ch_Back0_0_9_Dy


                    If ch_Back0_0_9_Py >= B480 Then

                        ch_Back0_0_9_Py = 0

                    End If


                Else

                    ch_Back0_0_9_Dx = 0
                    ch_Back0_0_9_Dy = 20

                    If m_Back_No >= 1 Or m_Back_No = 40 Then

                        ch_Back0_0_9_Px = 0


                    End If

                    If m_Back_No = 20 Or m_Back_No = 30 Or m_Back_No = 50 Or m_Back_No = 60 Or m_Back_No = 70 Then

                        ch_Back0_0_9_Px = 0

                    End If

                    ch_Back0_0_9_Py += ch_Back0_0_9_Dy


                    If ch_Back0_0_9_Py >= B480 Then

                        ch_Back0_0_9_Py = 0

                    End If

                End If

            End If


        End If

    End Sub


#End Region


#Region " 7-21.ファンクション:Jbk1_1_ クロスボウDSブロック1 "

    ''' <summary>
    ''' Parks the block far off-screen, inactive, with both animation counters at zero. MoveJbk1_1
    ''' expects these values at the start of a run.
    ''' </summary>
    Public Sub InitJbk1_1()

        ch_Jbk1_1_Px = -2550
        ch_Jbk1_1_Py = -3550
        ch_Jbk1_1_Dx = 0
        ch_Jbk1_1_Dy = 0

        ' Only this rotation field starts nonzero. None of the methods here read it.
        ch_Jbk1_1_Rt1_1 = 70
        ch_Jbk1_1_Rt1_2 = 0
        ch_Jbk1_1_Rt1_3 = 0
        ch_Jbk1_1_Rt1_4 = 0

        ch_Jbk1_1_BkfCnt1_1 = 0
        ch_Jbk1_1_BkfCn1_1 = 0

        ch_Jbk1_1_Active = 0

    End Sub

    ''' <summary>
    ''' Schedules the block by game tick for backgrounds 1, 3, 5 and 7. It rides at (+10, +15) from
    ''' the craft, drops away after tick 500, is parked at tick 701, and rises back into place from
    ''' tick 3700. It also runs a 21-call triangle counter on every call, whether the block is
    ''' active or not.
    ''' </summary>
    Public Sub MoveJbk1_1()


        If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then

            ' On tick 201 the block switches on and snaps to the craft. The follow ranges below
            ' only move it while Active is 1.
            If m_GameTime = 201 Then
                ch_Jbk1_1_Active = 1
                ch_Jbk1_1_Px = ch_Jiki1_1_Px + 10
                ch_Jbk1_1_Py = ch_Jiki1_1_Py + 15

            End If

            If m_GameTime >= 202 And m_GameTime <= 500 Then

                If ch_Jbk1_1_Active = 1 Then
                    ch_Jbk1_1_Px = ch_Jiki1_1_Px + 10
                    ch_Jbk1_1_Py = ch_Jiki1_1_Py + 15

                End If

            End If

            If m_GameTime >= 501 And m_GameTime <= 700 Then

                If ch_Jbk1_1_Active = 1 Then
                    ch_Jbk1_1_Px = ch_Jiki1_1_Px + 10
                    ' The block slides down 4 per tick relative to the craft. At tick 700 it sits
                    ' 15 + 4 × 199 = 811 below.
                    ch_Jbk1_1_Py = ch_Jiki1_1_Py + 15 + 4 * (m_GameTime - 501)

                End If

            End If


            ' Parked off-screen with Active 2. The Active = 1 checks then skip it until tick 3700
            ' reactivates it.
            If m_GameTime = 701 Then


                ch_Jbk1_1_Px = -2550
                ch_Jbk1_1_Py = -3550
                ch_Jbk1_1_Active = 2

            End If

            If m_GameTime = 3700 Then
                ch_Jbk1_1_Active = 1
                If ch_Jbk1_1_Active = 1 Then

                    ch_Jbk1_1_Px = ch_Jiki1_1_Px + 10
                    ' The block re-enters 1000 below its riding spot.
                    ch_Jbk1_1_Py = ch_Jiki1_1_Py + 15 + 1000

                End If

            End If

            If m_GameTime >= 3701 And m_GameTime <= 3800 Then

                If ch_Jbk1_1_Active = 1 Then
                    ch_Jbk1_1_Px = ch_Jiki1_1_Px + 10
                    ' It rises 10 per tick. At tick 3800 the offset is 15 + 1000 − 990 = 25, and
                    ' from tick 3801 it snaps back to +15. After tick 4000 nothing updates it, so
                    ' it stays where it was last placed.
                    ch_Jbk1_1_Py = ch_Jiki1_1_Py + 15 + 1000 - 10 * (m_GameTime - 3701)

                End If
            End If

            If m_GameTime >= 3801 And m_GameTime <= 3900 Then

                If ch_Jbk1_1_Active = 1 Then
                    ch_Jbk1_1_Px = ch_Jiki1_1_Px + 10
                    ch_Jbk1_1_Py = ch_Jiki1_1_Py + 15

                End If
            End If


            If m_GameTime >= 3901 And m_GameTime <= 4000 Then

                If ch_Jbk1_1_Active = 1 Then
                    ch_Jbk1_1_Px = ch_Jiki1_1_Px + 10
                    ch_Jbk1_1_Py = ch_Jiki1_1_Py + 15

                End If
            End If


            ' The phase counter runs 1 to 21. While it reads 1 to 10, BkfCn1_1 climbs to 10. From
            ' 11 to 20 it falls back to 0. On reaching 21 both counters reset, giving a 21-call
            ' cycle.
            If ch_Jbk1_1_BkfCnt1_1 >= 0 And ch_Jbk1_1_BkfCnt1_1 <= 20 Then

                ch_Jbk1_1_BkfCnt1_1 += 1

            End If

            If ch_Jbk1_1_BkfCnt1_1 >= 1 And ch_Jbk1_1_BkfCnt1_1 <= 10 Then

                ch_Jbk1_1_BkfCn1_1 += 1

            End If


            If ch_Jbk1_1_BkfCnt1_1 >= 11 And ch_Jbk1_1_BkfCnt1_1 <= 20 Then

                ch_Jbk1_1_BkfCn1_1 -= 1


            End If


            If ch_Jbk1_1_BkfCnt1_1 >= 21 Then

                ch_Jbk1_1_BkfCn1_1 = 0

                ch_Jbk1_1_BkfCnt1_1 = 0


            End If
        End If
    End Sub


#End Region


#End Region


#Region " 7-40.ファンクション:自機:自動操縦 "

#Region " 7-40-3.ファンクション:自機:自動操縦:No3 "

    ''' <summary>
    ''' Zeros the auto-play counters. AutoPlay_Jiki1_1 relies on Cmt starting at 0 so that its
    ''' pattern begins at step 1.
    ''' </summary>
    Public Sub InitAutoPlay_Jiki1_1()

        AutoPlay_Jiki1_1_Cmt = 0
        AutoPlay_Jiki1_1_Cm = 0
        AutoPlay_Jiki1_1_Drt1 = 0
        AutoPlay_Jiki1_1_Dr1 = 0
        AutoPlay_Jiki1_1_Drt2 = 0
        AutoPlay_Jiki1_1_Dr2 = 0

    End Sub

    ''' <summary>
    ''' Moves the craft along one of three looping scripted patterns, chosen by m_AutoPlay_On (1, 2
    ''' or 3). A step counter Cmt selects the move for the current call. For any mode from 1 to 9,
    ''' from tick 221 the position is then clamped into the playfield, so a scripted move never
    ''' leaves it.
    ''' </summary>
    Public Sub AutoPlay_Jiki1_1()


        'Cm0
        If m_AutoPlay_On = 1 Then


            ' The counter restarts at tick 240, so every run lines up the pattern with the same
            ' game tick.
            If m_GameTime = 240 Then


                AutoPlay_Jiki1_1_Cmt = 0
            End If


            ' The counter is incremented before the range checks, so the first call after a reset
            ' evaluates step 1.
            AutoPlay_Jiki1_1_Cmt += 1


            If AutoPlay_Jiki1_1_Cmt >= 10 And AutoPlay_Jiki1_1_Cmt <= 30 Then

                ' Steps 10 to 30 make 21 moves of 6, so the craft travels 126 right. Steps 41 to
                ' 60 bring it back 120.
                ch_Jiki1_1_Px += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 41 And AutoPlay_Jiki1_1_Cmt <= 60 Then

                ch_Jiki1_1_Px -= 6

            End If

            ' This leftward leg's start step comes from the constant ch_Teki1_1_V_En_Val1_1_0_MAX,
            ' so changing that constant changes this pattern too.
            If AutoPlay_Jiki1_1_Cmt >= ch_Teki1_1_V_En_Val1_1_0_MAX And AutoPlay_Jiki1_1_Cmt <= 90 Then

                ch_Jiki1_1_Px -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 101 And AutoPlay_Jiki1_1_Cmt <= 120 Then

                ch_Jiki1_1_Px += 6

            End If

            ' Pattern 1 repeats every 121 steps.
            If AutoPlay_Jiki1_1_Cmt >= 121 Then

                AutoPlay_Jiki1_1_Cmt = 0

            End If

        End If


        'Cm1
        If m_AutoPlay_On = 2 Then


            ' Pattern 2 repeats pattern 1's horizontal legs and then adds four diagonal legs.
            If m_GameTime = 240 Then


                AutoPlay_Jiki1_1_Cmt = 0
            End If


            AutoPlay_Jiki1_1_Cmt += 1


            If AutoPlay_Jiki1_1_Cmt >= 10 And AutoPlay_Jiki1_1_Cmt <= 30 Then

                ch_Jiki1_1_Px += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 41 And AutoPlay_Jiki1_1_Cmt <= 60 Then

                ch_Jiki1_1_Px -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= ch_Teki1_1_V_En_Val1_1_0_MAX And AutoPlay_Jiki1_1_Cmt <= 90 Then

                ch_Jiki1_1_Px -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 101 And AutoPlay_Jiki1_1_Cmt <= 120 Then

                ch_Jiki1_1_Px += 6

            End If

            ' Each diagonal leg is 20 steps of (±6, ±6): up-left, down-right, up-right, then
            ' down-left, ending near the starting point. The cycle restarts at step 241.
            If AutoPlay_Jiki1_1_Cmt >= 131 And AutoPlay_Jiki1_1_Cmt <= 150 Then

                ch_Jiki1_1_Px -= 6

                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 161 And AutoPlay_Jiki1_1_Cmt <= 180 Then

                ch_Jiki1_1_Px += 6

                ch_Jiki1_1_Py += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 191 And AutoPlay_Jiki1_1_Cmt <= 210 Then

                ch_Jiki1_1_Px += 6

                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 221 And AutoPlay_Jiki1_1_Cmt <= 240 Then

                ch_Jiki1_1_Px -= 6

                ch_Jiki1_1_Py += 6

            End If


            If AutoPlay_Jiki1_1_Cmt >= 241 Then

                AutoPlay_Jiki1_1_Cmt = 0

            End If


        End If


        'Cm2
        If m_AutoPlay_On = 3 Then


            ' Pattern 3 extends pattern 2 with circular arcs and repeats every 371 steps.
            If m_GameTime = 240 Then


                AutoPlay_Jiki1_1_Cmt = 0
            End If


            AutoPlay_Jiki1_1_Cmt += 1


            If AutoPlay_Jiki1_1_Cmt >= 10 And AutoPlay_Jiki1_1_Cmt <= 30 Then

                ch_Jiki1_1_Px += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 41 And AutoPlay_Jiki1_1_Cmt <= 60 Then

                ch_Jiki1_1_Px -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= ch_Teki1_1_V_En_Val1_1_0_MAX And AutoPlay_Jiki1_1_Cmt <= 90 Then

                ch_Jiki1_1_Px -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 101 And AutoPlay_Jiki1_1_Cmt <= 120 Then

                ch_Jiki1_1_Px += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 131 And AutoPlay_Jiki1_1_Cmt <= 150 Then

                ch_Jiki1_1_Px -= 6

                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 161 And AutoPlay_Jiki1_1_Cmt <= 180 Then

                ch_Jiki1_1_Px += 6

                ch_Jiki1_1_Py += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 191 And AutoPlay_Jiki1_1_Cmt <= 210 Then

                ch_Jiki1_1_Px += 6

                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 221 And AutoPlay_Jiki1_1_Cmt <= 240 Then

                ch_Jiki1_1_Px -= 6

                ch_Jiki1_1_Py += 6

            End If


            If AutoPlay_Jiki1_1_Cmt >= 251 And AutoPlay_Jiki1_1_Cmt <= 287 Then

                ' The heading turns 10° per step. Steps 251 to 287 cover 0° to 360° in 37 moves of
                ' length 8, tracing a closed loop about 296 units around.
                ch_Jiki1_1_Px += 8 * System.Math.Cos(10 * (AutoPlay_Jiki1_1_Cmt - 251) * 3.141592653589793 / 180)
                ch_Jiki1_1_Py += 8 * System.Math.Sin(10 * (AutoPlay_Jiki1_1_Cmt - 251) * 3.141592653589793 / 180)

            End If

            If AutoPlay_Jiki1_1_Cmt >= 301 And AutoPlay_Jiki1_1_Cmt <= 337 Then

                ' Because cos(−a) = cos(a) and −sin(−a) = sin(a), these steps equal those of the
                ' previous loop, so the craft traces the same circle again.
                ch_Jiki1_1_Px += 8 * System.Math.Cos(-10 * (AutoPlay_Jiki1_1_Cmt - 301) * 3.141592653589793 / 180)
                ch_Jiki1_1_Py += -8 * System.Math.Sin(-10 * (AutoPlay_Jiki1_1_Cmt - 301) * 3.141592653589793 / 180)


            End If

            If AutoPlay_Jiki1_1_Cmt >= 351 And AutoPlay_Jiki1_1_Cmt <= 387 Then

                ' This arc starts heading left (π) with steps of 10. The counter resets at step
                ' 371, so it runs steps 351 to 371, turning from 180° to 380°.
                ch_Jiki1_1_Px += 10 * System.Math.Cos(3.141592653589793 + 10 * (AutoPlay_Jiki1_1_Cmt - 351) * 3.141592653589793 / 180)
                ch_Jiki1_1_Py += 10 * System.Math.Sin(3.141592653589793 + 10 * (AutoPlay_Jiki1_1_Cmt - 351) * 3.141592653589793 / 180)

            End If

            If AutoPlay_Jiki1_1_Cmt >= 371 Then

                AutoPlay_Jiki1_1_Cmt = 0

            End If


        End If

        ' The clamps run after the pattern moves in the same call, so the final position for the
        ' tick always lies inside these bounds.
        If m_AutoPlay_On >= 1 And m_AutoPlay_On <= 9 Then

            If m_GameTime >= 221 Then

                If ch_Jiki1_1_Px <= 0 Then

                    ch_Jiki1_1_Px = 0


                End If


                ' The right limit is B270 − 50. The left limit is 0.
                If ch_Jiki1_1_Px >= B270 - 50 Then

                    ch_Jiki1_1_Px = B270 - 50


                End If

                ' From tick 221 to 3900 the craft cannot go above Py 260.
                If m_GameTime >= 221 And m_GameTime <= 3900 Then


                    If ch_Jiki1_1_Py <= 260 Then

                        ch_Jiki1_1_Py = 260

                    End If

                End If

                ' From tick 221 to 290 the lower bound is loose (B480 + 320), so the craft can
                ' still sit low early on. From tick 291 it tightens to B480 − 60.
                If m_GameTime >= 0 And m_GameTime <= 290 Then

                    If ch_Jiki1_1_Py >= B480 + 320 Then

                        ch_Jiki1_1_Py = B480 + 320


                    End If

                End If

                If m_GameTime >= 291 Then

                    If ch_Jiki1_1_Py >= B480 - 60 Then

                        ch_Jiki1_1_Py = B480 - 60


                    End If

                End If


            End If

        End If

    End Sub


#End Region


#End Region


#Region " 7-41.ファンクション:自機:リプレイ:No8 "


    ''' <summary>
    ''' Clears every replay slot from 0 to ch_Jiki1_1_Replay_MAX inclusive, 240001 entries, and
    ''' rewinds the shared cursor in ch_Jiki1_1_Replay_Mem(0). Recording and playback both start
    ''' from this cursor, so call it before either.
    ''' </summary>
    Public Sub InitRePlay_Jiki1_1()

        Dim c As Integer

        c = 0

        ' Loop Until tests after the body, so index MAX is cleared as well.
        Do


            ch_Jiki1_1_Replay_Px(c) = 0
            ch_Jiki1_1_Replay_Py(c) = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_Replay_Ft(c) = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_Replay_No(c) = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_Replay_Ft(c) = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_Replay_No(c) = 0
            ch_Jiki1_1_Shot1_1_7Wt1_1_Replay_Ft(c) = 0
            ch_Jiki1_1_Shot1_1_7Wt1_1_Replay_No(c) = 0

            c += 1

        Loop Until c > ch_Jiki1_1_Replay_MAX

        ch_Jiki1_1_Replay_Mem(0) = 0


    End Sub


    ''' <summary>
    ''' Records or replays one frame per call from tick 201. Both modes share one cursor, so a
    ''' recording and its playback line up frame for frame when each starts from a freshly
    ''' initialised cursor. If both flags are 1, the cursor advances twice in one call.
    ''' </summary>
    Public Sub RePlay_Jiki1_1()

        If m_RePlay_Memo_On = 1 Then

            If m_GameTime >= 201 Then

                ' The cursor advances before use, so the first frame lands in slot 1. When it
                ' reaches 239999 it wraps to 0, so slots 1 to 239998 are filled first, then slot
                ' 0, then slot 1 again. Slots 239999 and 240000 are never written here.
                ch_Jiki1_1_Replay_Mem(0) += 1

                If ch_Jiki1_1_Replay_Mem(0) >= 239999 Then

                    ch_Jiki1_1_Replay_Mem(0) = 0

                End If


                ' Each frame stores the craft position plus the Ft and No values of three shot
                ' kinds (3Wt, 5Wt, 7Wt). Playback can then restore both movement and firing.
                ch_Jiki1_1_Replay_Px(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Px
                ch_Jiki1_1_Replay_Py(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Py
                ch_Jiki1_1_Shot1_1_3Wt1_1_Replay_Ft(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft
                ch_Jiki1_1_Shot1_1_3Wt1_1_Replay_No(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_1_3Wt1_1_No
                ch_Jiki1_1_Shot1_1_5Wt1_1_Replay_Ft(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft
                ch_Jiki1_1_Shot1_1_5Wt1_1_Replay_No(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_1_5Wt1_1_No
                ch_Jiki1_1_Shot1_1_7Wt1_1_Replay_Ft(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft
                ch_Jiki1_1_Shot1_1_7Wt1_1_Replay_No(ch_Jiki1_1_Replay_Mem(0)) = ch_Jiki1_1_Shot1_1_7Wt1_1_No

            End If

        End If

        ' Playback uses the same pre-increment and wrap as recording, so frame n reads the slot
        ' that frame n wrote.
        If m_RePlay_On = 1 Then

            If m_GameTime >= 201 Then

                ch_Jiki1_1_Replay_Mem(0) += 1

                If ch_Jiki1_1_Replay_Mem(0) >= 239999 Then

                    ch_Jiki1_1_Replay_Mem(0) = 0

                End If

                ' Overwrites the craft position and shot state with the stored frame, replacing
                ' any values set earlier in the same tick.
                ch_Jiki1_1_Px = ch_Jiki1_1_Replay_Px(ch_Jiki1_1_Replay_Mem(0))
                ch_Jiki1_1_Py = ch_Jiki1_1_Replay_Py(ch_Jiki1_1_Replay_Mem(0))
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = ch_Jiki1_1_Shot1_1_3Wt1_1_Replay_Ft(ch_Jiki1_1_Replay_Mem(0))
                ch_Jiki1_1_Shot1_1_3Wt1_1_No = ch_Jiki1_1_Shot1_1_3Wt1_1_Replay_No(ch_Jiki1_1_Replay_Mem(0))
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = ch_Jiki1_1_Shot1_1_5Wt1_1_Replay_Ft(ch_Jiki1_1_Replay_Mem(0))
                ch_Jiki1_1_Shot1_1_5Wt1_1_No = ch_Jiki1_1_Shot1_1_5Wt1_1_Replay_No(ch_Jiki1_1_Replay_Mem(0))
                ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = ch_Jiki1_1_Shot1_1_7Wt1_1_Replay_Ft(ch_Jiki1_1_Replay_Mem(0))
                ch_Jiki1_1_Shot1_1_7Wt1_1_No = ch_Jiki1_1_Shot1_1_7Wt1_1_Replay_No(ch_Jiki1_1_Replay_Mem(0))

            End If

        End If


    End Sub

#End Region


End Class
