' Runs one frame of the player ship and its three-way shot. MoveJiki1_1 moves the ship through a
' timed entry, keeps it inside the play area and steps several countdown and oscillation counters.
' MoveJiki1_1Shot1_1_3Wt1_1 then spawns shots in groups of three from the ship's current position,
' and moves, removes and hit-tests every active shot. The shot data lives in parallel per-slot
' arrays indexed by k: Active marks a slot in use, and -5550 is its parked position.
' InitJiki1_1Shot1_1_3Wt1_1 must run first so that every slot starts inactive with zeroed spawn
' counters. Hits only raise BonBon flags and record the shot/enemy pair in Stb.
Partial Public Class Form1
    Inherits Form

    '---------------------------------------------------------------------------------------------------


    Public Sub MoveJiki1_1()


        ' The scripted entry below runs only while the ship is active. Movement from frame 291 on,
        ' the Dy boost and all clamping run regardless of this flag.
        If ch_Jiki1_1_Active = 1 Then
            ' On frame 201 the ship is placed at its starting point, horizontally centred at (B270
            ' - 50) / 2 and far below at B480 + 800. If m_Back_No is outside 1..8, the position is
            ' left unchanged.
            If m_GameTime = 201 Then


                ' The odd and even m_Back_No groups set the same values, so every value from 1 to
                ' 8 gets the same start.
                If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                    ch_Jiki1_1_Px = ((B270 - 50) / 2)
                    ch_Jiki1_1_Py = (B480 + 800)
                End If
                If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                    ch_Jiki1_1_Px = ((B270 - 50) / 2)
                    ch_Jiki1_1_Py = (B480 + 800)
                End If
            End If
            ' During frames 202..290 the ship rises 7 per frame with no sideways drift. The +800
            ' start, the clamp from frame 221 and this speed together give the entry path.
            If (m_GameTime >= 202 And m_GameTime <= 290) Then


                ch_Jiki1_1_Dx = 0
                If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                    ch_Jiki1_1_Dy = -7
                End If

                If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                    ch_Jiki1_1_Dy = -7
                End If

                ' This move happens inside the Active block. From frame 291 the move below takes
                ' over, so no frame is moved twice.
                ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                ch_Jiki1_1_Py += ch_Jiki1_1_Dy

            End If

            ' At the last entry frame Dy is cleared after the move. This stops the ship from
            ' carrying the -7 entry speed into free movement from 291 on.
            If m_GameTime = 290 Then
                ch_Jiki1_1_Dy = 0
            End If
        End If
        ' Frames 3901..4000 force a steady rise of 15 per frame. The Py floor of 360 stops at
        ' 3900, so in this window the ship can climb past it.
        If (m_GameTime >= 3901 And m_GameTime <= 4000) Then
            ch_Jiki1_1_Dy = -15
        End If

        ' From frame 291 the ship moves by whatever Dx/Dy currently hold, and only when m_Back_No
        ' is at least 1.
        If m_Back_No >= 1 Then
            If m_GameTime >= 291 Then
                ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                ch_Jiki1_1_Py += ch_Jiki1_1_Dy
            End If
        End If
        ' Each of these four counters counts down by one per call and stops at 0, so a nonzero
        ' value is a countdown of frames still left.
        ch_Jiki1_1_Sx1_1 -= 1
        If ch_Jiki1_1_Sx1_1 <= 0 Then ch_Jiki1_1_Sx1_1 = 0

        ch_Jiki1_1_Sy1_1 -= 1
        If ch_Jiki1_1_Sy1_1 <= 0 Then ch_Jiki1_1_Sy1_1 = 0

        ch_Jiki1_1_Sx1_2 -= 1
        If ch_Jiki1_1_Sx1_2 <= 0 Then ch_Jiki1_1_Sx1_2 = 0

        ch_Jiki1_1_Sy1_2 -= 1
        If ch_Jiki1_1_Sy1_2 <= 0 Then ch_Jiki1_1_Sy1_2 = 0

        ' Clamping starts at frame 221. Worked example: 20 entry moves from B480 + 800 leave the
        ' ship at B480 + 660, and this clamp pulls it to B480 + 320. Another 69 moves up to frame
        ' 290 end near B480 - 163, unless the 360 floor stops it earlier.
        If m_GameTime >= 221 Then

            If ch_Jiki1_1_Px <= 0 Then ch_Jiki1_1_Px = 0

            ' The ship box is taken as 50 wide, so Px stays within 0..B270 - 50 and the whole box
            ' stays on the field.
            If ch_Jiki1_1_Px >= (B270 - 50) Then ch_Jiki1_1_Px = (B270 - 50)


            If m_GameTime >= 221 And m_GameTime <= 3900 Then
                If ch_Jiki1_1_Py <= 360 Then ch_Jiki1_1_Py = 360
            End If

            ' m_GameTime is at least 221 inside this block, so this lower limit of B480 + 320
            ' holds only for frames 221..290 and lets the ship enter from below.
            If m_GameTime >= 0 And m_GameTime <= 290 Then
                If ch_Jiki1_1_Py >= (B480 + 320) Then ch_Jiki1_1_Py = (B480 + 320)
            End If

            ' Once free movement starts, the lower limit becomes B480 - 60.
            If m_GameTime >= 291 Then
                If ch_Jiki1_1_Py >= (B480 - 60) Then ch_Jiki1_1_Py = (B480 - 60)
            End If
        End If

        ' BkfCt1_1 cycles 1..20 and then resets to 0. BkfCnt1_1 goes up on steps 1..10 and down on
        ' steps 11..20, so over each 20-call cycle it rises by 10 and returns to its start. If
        ' BkfCt1_1 is ever outside 0..20, the cycle stalls until the reset at 20.
        If ch_Jiki1_1_BkfCt1_1 >= 0 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
            ch_Jiki1_1_BkfCt1_1 += 1
        End If
        If ((ch_Jiki1_1_BkfCt1_1 >= 1) And (ch_Jiki1_1_BkfCt1_1 <= 10)) Then
            ch_Jiki1_1_BkfCnt1_1 += 1
        End If
        If ((ch_Jiki1_1_BkfCt1_1 >= 11) And (ch_Jiki1_1_BkfCt1_1 <= 20)) Then
            ch_Jiki1_1_BkfCnt1_1 -= 1
        End If
        If ch_Jiki1_1_BkfCt1_1 >= 20 Then
            ch_Jiki1_1_BkfCt1_1 = 0
        End If
    End Sub


    '-----------------------------------------------------------------------------------------------------------

    Public Sub InitJiki1_1Shot1_1_3Wt1_1()
        ' Each slot is parked at -5550 and marked inactive. The Stb row of each slot is cleared
        ' for every enemy index, so no earlier hits carry over.
        For k As Integer = 0 To ch_Jiki1_1_Shot1_1_3Wt1_1_MAX

            ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) = -5550
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) = -5550
            ch_Jiki1_1_Shot1_1_3Wt1_1_Dx(k) = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_Dy(k) = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_Drt(k) = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_Active(k) = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_Acnt(k) = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_Stf(k) = 0
            For j As Integer = 0 To ch_Teki1_1_MAX
                ch_Jiki1_1_Shot1_1_3Wt1_1_Stb(k, j) = 0
            Next
        Next

        ' Clearing the fire flag and step counter makes spawning wait until Py_Ft is set to 1, and
        ' makes it begin from the first triple.
        ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
        ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 0

    End Sub
    ''' <summary>
    ''' Fills slot m_Suu with a new shot at the ship position offset by (10, 10), whether or not
    ''' that slot was in use. Dr set here is replaced by the move code before the shot first moves,
    ''' except when m_Back_No is outside 1..8, where Dr stays 0 and the shot travels along +x.
    ''' </summary>
    Private Sub PutJiki1_1Shot1_1_3Wt1_1(ByVal m_Suu As Integer)
        ch_Jiki1_1_Shot1_1_3Wt1_1_Px(m_Suu) = ch_Jiki1_1_Px + 10
        ch_Jiki1_1_Shot1_1_3Wt1_1_Py(m_Suu) = ch_Jiki1_1_Py + 10
        ch_Jiki1_1_Shot1_1_3Wt1_1_Dx(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_3Wt1_1_Dy(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_3Wt1_1_Drt(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_3Wt1_1_Stf(m_Suu) = 1
        ch_Jiki1_1_Shot1_1_3Wt1_1_Acnt(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_3Wt1_1_Active(m_Suu) = 1
    End Sub


    Public Sub MoveJiki1_1Shot1_1_3Wt1_1()
        Dim k As Integer

        ' While Py_Ft is 1, Py_St counts frames. On the odd counts 1, 3, ..., 31 a triple of
        ' consecutive slots is filled, which gives 16 triples in a 32-frame cycle.
        If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1 Then

            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St += 1

            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 1 Then
                PutJiki1_1Shot1_1_3Wt1_1(0)
                PutJiki1_1Shot1_1_3Wt1_1(1)
                PutJiki1_1Shot1_1_3Wt1_1(2)

            End If

            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 3 Then
                PutJiki1_1Shot1_1_3Wt1_1(3)
                PutJiki1_1Shot1_1_3Wt1_1(4)
                PutJiki1_1Shot1_1_3Wt1_1(5)
            End If

            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 5 Then


                PutJiki1_1Shot1_1_3Wt1_1(6)
                PutJiki1_1Shot1_1_3Wt1_1(7)
                PutJiki1_1Shot1_1_3Wt1_1(8)
            End If
            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 7 Then


                PutJiki1_1Shot1_1_3Wt1_1(9)
                PutJiki1_1Shot1_1_3Wt1_1(10)
                PutJiki1_1Shot1_1_3Wt1_1(11)
            End If
            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 9 Then


                PutJiki1_1Shot1_1_3Wt1_1(12)
                PutJiki1_1Shot1_1_3Wt1_1(13)
                PutJiki1_1Shot1_1_3Wt1_1(14)
            End If
            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 11 Then


                PutJiki1_1Shot1_1_3Wt1_1(15)
                PutJiki1_1Shot1_1_3Wt1_1(16)
                PutJiki1_1Shot1_1_3Wt1_1(17)
            End If
            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 13 Then


                PutJiki1_1Shot1_1_3Wt1_1(18)
                PutJiki1_1Shot1_1_3Wt1_1(19)
                PutJiki1_1Shot1_1_3Wt1_1(20)
            End If
            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 15 Then


                PutJiki1_1Shot1_1_3Wt1_1(21)
                PutJiki1_1Shot1_1_3Wt1_1(22)
                PutJiki1_1Shot1_1_3Wt1_1(23)
            End If
            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 17 Then


                PutJiki1_1Shot1_1_3Wt1_1(24)
                PutJiki1_1Shot1_1_3Wt1_1(25)
                PutJiki1_1Shot1_1_3Wt1_1(26)
            End If
            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 19 Then


                PutJiki1_1Shot1_1_3Wt1_1(27)
                PutJiki1_1Shot1_1_3Wt1_1(28)
                PutJiki1_1Shot1_1_3Wt1_1(29)
            End If
            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 21 Then


                PutJiki1_1Shot1_1_3Wt1_1(30)
                PutJiki1_1Shot1_1_3Wt1_1(31)
                PutJiki1_1Shot1_1_3Wt1_1(32)
            End If
            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 23 Then


                PutJiki1_1Shot1_1_3Wt1_1(33)
                PutJiki1_1Shot1_1_3Wt1_1(34)
                PutJiki1_1Shot1_1_3Wt1_1(35)
            End If
            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 25 Then


                PutJiki1_1Shot1_1_3Wt1_1(36)
                PutJiki1_1Shot1_1_3Wt1_1(37)
                PutJiki1_1Shot1_1_3Wt1_1(38)
            End If
            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 27 Then


                ' The first slot of this triple is given by ch_Lock_Layer_Ob_0_0_5_MAX rather than
                ' a literal. Changing that value changes which slot is filled here.
                PutJiki1_1Shot1_1_3Wt1_1(ch_Lock_Layer_Ob_0_0_5_MAX)
                PutJiki1_1Shot1_1_3Wt1_1(40)
                PutJiki1_1Shot1_1_3Wt1_1(41)
            End If
            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 29 Then


                PutJiki1_1Shot1_1_3Wt1_1(42)
                PutJiki1_1Shot1_1_3Wt1_1(43)
                PutJiki1_1Shot1_1_3Wt1_1(44)
            End If
            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 31 Then


                PutJiki1_1Shot1_1_3Wt1_1(45)
                PutJiki1_1Shot1_1_3Wt1_1(46)
                PutJiki1_1Shot1_1_3Wt1_1(ch_Jiki1_1_Shot1_1_3Wt1_1_MAX)
            End If


            ' Resetting to 0 at 32 makes the next frame count 1 again, so the triples restart at
            ' slot 0 and older shots in those slots are overwritten.
            If ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St >= 32 Then
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = 0
            End If
        End If
        ' Every active slot is steered, moved, removed when it leaves the field, and tested
        ' against enemies and sub-targets, all in one pass.
        For k = 0 To ch_Jiki1_1_Shot1_1_3Wt1_1_MAX

            If ch_Jiki1_1_Shot1_1_3Wt1_1_Active(k) = 1 Then
                ' For odd m_Back_No, each triple fans out 120 degrees apart, with the angle set on
                ' every frame. The angle is 4.71238898038469 (3π/2) plus 120 * (k - last index of
                ' its triple) degrees. Example: k = 0, 1, 2 gives 270 - 240, 270 - 120 and 270
                ' degrees, which is 30, 150 and 270 degrees.
                If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                    If k >= 0 And k <= 2 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 2)) * Math.PI / 180))
                    End If
                    If k >= 3 And k <= 5 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 5)) * Math.PI / 180))
                    End If
                    If k >= 6 And k <= 8 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 8)) * Math.PI / 180))
                    End If
                    If k >= 9 And k <= 11 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 11)) * Math.PI / 180))
                    End If


                    If k >= 12 And k <= 14 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 14)) * Math.PI / 180))
                    End If
                    If k >= 15 And k <= 17 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 17)) * Math.PI / 180))
                    End If
                    If k >= 18 And k <= 20 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 20)) * Math.PI / 180))
                    End If
                    If k >= 21 And k <= 23 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 23)) * Math.PI / 180))
                    End If


                    If k >= 24 And k <= 26 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 26)) * Math.PI / 180))
                    End If
                    If k >= 27 And k <= 29 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 29)) * Math.PI / 180))
                    End If
                    If k >= 30 And k <= 32 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 32)) * Math.PI / 180))
                    End If
                    If k >= 33 And k <= 35 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 35)) * Math.PI / 180))
                    End If


                    If k >= 36 And k <= 38 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 38)) * Math.PI / 180))
                    End If
                    If k >= ch_Lock_Layer_Ob_0_0_5_MAX And k <= 41 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 41)) * Math.PI / 180))
                    End If
                    If k >= 42 And k <= 44 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 44)) * Math.PI / 180))
                    End If
                    ' The last triple ends at ch_Jiki1_1_Shot1_1_3Wt1_1_MAX, so the offset is
                    ' taken from that value instead of a literal.
                    If k >= 45 And k <= ch_Jiki1_1_Shot1_1_3Wt1_1_MAX Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - ch_Jiki1_1_Shot1_1_3Wt1_1_MAX)) * Math.PI / 180))
                    End If
                End If
                ' For even m_Back_No, Drt is a per-shot phase timer. On steps 1..5 the shot uses
                ' the same 120-degree spread. On steps 6..40 it turns toward a fixed point. On
                ' steps 41..60 it keeps its last angle. At 61 the timer resets, and the next frame
                ' starts the spread again.
                If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then

                    ch_Jiki1_1_Shot1_1_3Wt1_1_Drt(k) += 1

                    If ch_Jiki1_1_Shot1_1_3Wt1_1_Drt(k) >= 1 And ch_Jiki1_1_Shot1_1_3Wt1_1_Drt(k) <= 5 Then

                        If k >= 0 And k <= 2 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 2)) * Math.PI / 180))
                        End If
                        If k >= 3 And k <= 5 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 5)) * Math.PI / 180))
                        End If
                        If k >= 6 And k <= 8 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 8)) * Math.PI / 180))
                        End If
                        If k >= 9 And k <= 11 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 11)) * Math.PI / 180))
                        End If
                        If k >= 12 And k <= 14 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 14)) * Math.PI / 180))
                        End If


                        If k >= 15 And k <= 17 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 17)) * Math.PI / 180))
                        End If
                        If k >= 18 And k <= 20 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 20)) * Math.PI / 180))
                        End If
                        If k >= 21 And k <= 23 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 23)) * Math.PI / 180))
                        End If
                        If k >= 24 And k <= 26 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 26)) * Math.PI / 180))
                        End If
                        If k >= 27 And k <= 29 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 29)) * Math.PI / 180))
                        End If
                        If k >= 30 And k <= 32 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 32)) * Math.PI / 180))
                        End If
                        If k >= 33 And k <= 35 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 35)) * Math.PI / 180))
                        End If
                        If k >= 36 And k <= 38 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 38)) * Math.PI / 180))
                        End If
                        If k >= ch_Lock_Layer_Ob_0_0_5_MAX And k <= 41 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 41)) * Math.PI / 180))
                        End If
                        If k >= 42 And k <= 44 Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - 44)) * Math.PI / 180))
                        End If
                        If k >= 45 And k <= ch_Jiki1_1_Shot1_1_3Wt1_1_MAX Then
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (4.71238898038469 + ((120 * (k - ch_Jiki1_1_Shot1_1_3Wt1_1_MAX)) * Math.PI / 180))
                        End If
                    End If
                    If ch_Jiki1_1_Shot1_1_3Wt1_1_Drt(k) >= 6 And ch_Jiki1_1_Shot1_1_3Wt1_1_Drt(k) <= 40 Then
                        ' Atan2 gives the direction from the point (B270 / 2, -100) to the shot
                        ' centre, and adding π reverses it so the shot heads toward that point.
                        ' Example: a shot centred at x = B270 / 2, y = 400 gives Atan2(500, 0) =
                        ' π/2, and π/2 + π = 3π/2, so Py decreases straight toward -100.
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k) = (Math.PI + Math.Atan2(((ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) + 15) - (-100)), ((ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) + 15) - (B270 / 2))))


                    End If
                    If ch_Jiki1_1_Shot1_1_3Wt1_1_Drt(k) >= 61 Then
                        ch_Jiki1_1_Shot1_1_3Wt1_1_Drt(k) = 0
                    End If

                End If
                ' The speed is 32 per frame on both axes, so the step length is 32 in any
                ' direction. At 30 degrees that is about +27.7 in x and +16 in y.
                ch_Jiki1_1_Shot1_1_3Wt1_1_Dx(k) = 32
                ch_Jiki1_1_Shot1_1_3Wt1_1_Dy(k) = 32

                ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) += ch_Jiki1_1_Shot1_1_3Wt1_1_Dx(k) * Math.Cos(ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k))
                ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) += ch_Jiki1_1_Shot1_1_3Wt1_1_Dy(k) * Math.Sin(ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(k))

                ' A shot that leaves the field plus a margin (240 at the sides, 100 at the top and
                ' bottom) is parked and freed for reuse.
                If ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) <= -240 Or ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) >= (B270 + 240) Or ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) <= -100 Or ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) >= (B480 + 100) Then
                    ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) = -5550
                    ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) = -5550
                    ch_Jiki1_1_Shot1_1_3Wt1_1_Active(k) = 0
                End If

                ' Shot boxes are 30 x 30 and enemy boxes are 30 wide and 60 tall. Enemies 0..54
                ' are tested only within a Py band starting at 190, and the shot passes through
                ' them without being removed. While m_Laser_On is 1, only enemies 31..36 among
                ' them are flagged.
                For tm As Integer = 0 To ch_Teki1_1_MAX
                    If tm >= 0 And tm <= 54 Then

                        If ch_Teki1_1_Py(tm) >= 190 And ch_Teki1_1_Py(tm) <= (B480 - ch_Jiki1_1_Bakuhatuen1_1_0_MAX) And ((ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) + 30) >= ch_Teki1_1_Px(tm) And ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) <= (ch_Teki1_1_Px(tm) + 30) And (ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) + 30) >= ch_Teki1_1_Py(tm) And ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) <= (ch_Teki1_1_Py(tm) + 60)) Then
                            If m_Laser_On = 0 Then ch_Teki1_1_BonBon(tm) = 1
                            If m_Laser_On = 1 Then
                                If tm >= 31 And tm <= 36 Then ch_Teki1_1_BonBon(tm) = 1
                            End If
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Stb(k, tm) = 1
                        End If


                    End If
                    ' Enemy 55 is tested only when its Py is at least 360, and a hit always
                    ' removes the shot. It is flagged only when m_Laser_On is 0 and m_Back_No is
                    ' 1..6.
                    If tm = 55 Then
                        If ch_Teki1_1_Py(tm) >= 360 And (ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) + 30) >= ch_Teki1_1_Px(tm) And ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) <= (ch_Teki1_1_Px(tm) + 30) And (ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) + 30) >= ch_Teki1_1_Py(tm) And ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) <= (ch_Teki1_1_Py(tm) + 60) Then

                            If m_Laser_On = 0 Then
                                If m_Back_No >= 1 And m_Back_No <= 6 Then ch_Teki1_1_BonBon(tm) = 1
                            End If
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Active(k) = 0
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Stb(k, tm) = 1
                        End If
                    End If
                    ' Enemies from 56 up are always flagged on a hit, and the shot is removed.
                    If tm >= 56 And tm <= ch_Teki1_1_MAX Then
                        If ch_Teki1_1_Py(tm) >= 190 And (ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) + 30) >= ch_Teki1_1_Px(tm) And ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) <= (ch_Teki1_1_Px(tm) + 30) And (ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) + 30) >= ch_Teki1_1_Py(tm) And ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) <= (ch_Teki1_1_Py(tm) + 60) Then

                            ch_Teki1_1_BonBon(tm) = 1
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Active(k) = 0
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Stb(k, tm) = 1
                        End If
                    End If
                Next

                ' Each enemy has 17 sub-targets per set, with boxes from x - 10 to x + 30 and 40
                ' tall, tested only when their y is at least B480 - 500. The shot is not removed,
                ' so one shot can flag several sub-targets.
                For sy As Integer = 0 To ch_Teki1_1_MAX
                    For sx As Integer = 0 To 16
                        If (ch_Teki1_1_M_Val1_1_0_y(sy, sx) >= B480 - 500 And (ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) + 30) >= (ch_Teki1_1_M_Val1_1_0_x(sy, sx) - 10) And ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) <= (ch_Teki1_1_M_Val1_1_0_x(sy, sx) + 30) And (ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) + 30) >= ch_Teki1_1_M_Val1_1_0_y(sy, sx) And ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) <= (ch_Teki1_1_M_Val1_1_0_y(sy, sx) + 40)) Then ch_Teki1_1_M_Val1_1_0_bonbon(sy, sx) = 1

                    Next
                Next
                ' The second sub-target set is tested with the same box and y limit as the first.
                For sy As Integer = 0 To ch_Teki1_1_MAX
                    For sx As Integer = 0 To 16
                        If (ch_Teki1_1_M_Val1_1_1_y(sy, sx) >= B480 - 500 And (ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) + 30) >= (ch_Teki1_1_M_Val1_1_1_x(sy, sx) - 10) And ch_Jiki1_1_Shot1_1_3Wt1_1_Px(k) <= (ch_Teki1_1_M_Val1_1_1_x(sy, sx) + 30) And (ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) + 30) >= ch_Teki1_1_M_Val1_1_1_y(sy, sx) And ch_Jiki1_1_Shot1_1_3Wt1_1_Py(k) <= (ch_Teki1_1_M_Val1_1_1_y(sy, sx) + 40)) Then ch_Teki1_1_M_Val1_1_1_bonbon(sy, sx) = 1

                    Next
                Next
            End If

        Next

    End Sub
    ''' <summary>
    ''' Resets the Stb1_1 shot arrays for every enemy, every shot slot and 8 entries each, parking
    ''' them at (-2550, -3550) as inactive with zeroed speed and counter.
    ''' </summary>
    Public Sub InitJiki1_1_Stb1_1_Shot1_1_3Wt1_1()
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        For k = 0 To ch_Teki1_1_MAX
            For l = 0 To ch_Jiki1_1_Shot1_1_3Wt1_1_MAX
                For m = 0 To 7
                    ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Px(k, l, m) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Py(k, l, m) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Dx(k, l, m) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Dy(k, l, m) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Active(k, l, m) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Sxyct(k, l, m) = 0
                Next
            Next
        Next

    End Sub

    '-----------------------------------------------------------------------------------------------------------

End Class
