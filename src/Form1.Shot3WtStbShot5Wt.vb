' Runs a player weapon that launches volleys of five shots, and the particle bursts thrown from an
' enemy after a related shot set hits it. All state lives in shared Form1 arrays indexed by shot
' slot, enemy index and particle. Counters advance by one per call, so every timing below is
' counted in calls. The volley routine writes the 5Wt hit flags Stb(k, t) and copies its step
' counter into the 3Wt counter. The particle routine reads and clears the 3Wt hit flags. The two
' init routines park shots and particles inactive before use.
Imports System.Media
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "全"
    ''' <summary>
    ''' For every enemy t, 3Wt shot k1 and particle k2 (eight per pair), starts an idle particle at
    ''' the enemy when the hit flag Stb(k1, t) is 1. It then moves active particles in a straight
    ''' line and retires them off screen.
    ''' </summary>
    Public Sub MoveJiki1_1_Stb1_1_Shot1_1_3Wt1_1()
#Region "方法3-2*"
#Region "ディクレア"
        Dim r As New Random
#End Region
#Region "初期化"
#End Region
        For t As Integer = 0 To ch_Teki1_1_MAX
            For k1 As Integer = 0 To ch_Jiki1_1_Shot1_1_3Wt1_1_MAX
                For k2 As Integer = 0 To 7
                    ' A spawn needs both an idle particle and a raised hit flag. While Stb(k1, t)
                    ' stays 1, any particle that has gone idle is relaunched at the enemy on the
                    ' next call.
                    If ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Active(t, k1, k2) = 0 And ch_Jiki1_1_Shot1_1_3Wt1_1_Stb(k1, t) = 1 Then
                        ' Particles start at the enemy position plus 15 on each axis; an enemy at
                        ' (200, 300) spawns them at (215, 315).
                        ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Px(t, k1, k2) = ch_Teki1_1_Px(t) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Py(t, k1, k2) = ch_Teki1_1_Py(t) + 15
                        ' Each Next(20) returns 0 to 19, so the step lies in -23..15. For draws 12
                        ' and 3, Dx = 12 - 3 - 4 = 5. The -4 shifts the spread toward negative x
                        ' and y.
                        ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Dx(t, k1, k2) = r.Next(20) - r.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Dy(t, k1, k2) = r.Next(20) - r.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Active(t, k1, k2) = 1
                        ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Sxyct(t, k1, k2) = 0
                    End If
                    ' Runs in the same call as a spawn, so a new particle already moves one step
                    ' on the call that launches it.
                    If ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Active(t, k1, k2) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Px(t, k1, k2) += ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Dx(t, k1, k2)
                        ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Py(t, k1, k2) += ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Dy(t, k1, k2)
                        If ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Dx(t, k1, k2) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Dx(t, k1, k2) = 0
                        End If
                        ' A zero vertical step is replaced only after this call's move. Such a
                        ' particle stays level once and then moves by -20 per call.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Dy(t, k1, k2) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Dy(t, k1, k2) = -20
                        End If
                        ' Retires a particle once it is 100 or more beyond any edge of the area
                        ' from 0 to WG1366 wide and 0 to HG768 tall.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Px(t, k1, k2) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Px(t, k1, k2) >= WG1366 + 100 Or ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Py(t, k1, k2) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Py(t, k1, k2) >= HG768 + 100 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Px(t, k1, k2) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Py(t, k1, k2) = -3550
                            ' Clearing the hit flag stops further spawns for this shot and enemy.
                            ' Sibling particles that are still active keep flying until they also
                            ' cross the margin.
                            ch_Jiki1_1_Shot1_1_3Wt1_1_Stb(k1, t) = 0
                            ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Active(t, k1, k2) = 0
                        End If
                    End If
                Next k2
            Next k1
        Next t
#End Region
    End Sub
#End Region
#Region "初期"
    ''' <summary>
    ''' Resets all shot slots and their hit flags. With Py_Ft and Py_St at 0, no round fires until
    ''' Py_Ft is set to 1.
    ''' </summary>
    Public Sub InitJiki1_1Shot1_1_5Wt1_1()
        For k As Integer = 0 To ch_Jiki1_1_Shot1_1_5Wt1_1_MAX
            ' -5550 is far beyond the move routine's exit margins of 240 horizontally and 100
            ' vertically.
            ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) = -5550
            ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) = -5550
            ch_Jiki1_1_Shot1_1_5Wt1_1_Dx(k) = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_Dy(k) = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_Drt(k) = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_Active(k) = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_Acnt(k) = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_Stf(k) = 0
            For t As Integer = 0 To ch_Teki1_1_MAX
                ch_Jiki1_1_Shot1_1_5Wt1_1_Stb(k, t) = 0
            Next t
        Next k
        ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
        ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 0
    End Sub
#End Region
#Region "発射"
    ''' <summary>
    ''' Launches slot m_Suu from the player position plus 10 on each axis, with angle 0 and
    ''' direction timer 0, so steering restarts from its fan phase. Calling it on an active slot
    ''' restarts that slot. m_Suu must lie in 0..ch_Jiki1_1_Shot1_1_5Wt1_1_MAX, or the array access
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Public Sub PutJiki1_1Shot1_1_5Wt1_1(ByVal m_Suu As Integer)
        ch_Jiki1_1_Shot1_1_5Wt1_1_Px(m_Suu) = ch_Jiki1_1_Px + 10
        ch_Jiki1_1_Shot1_1_5Wt1_1_Py(m_Suu) = ch_Jiki1_1_Py + 10
        ch_Jiki1_1_Shot1_1_5Wt1_1_Dx(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_5Wt1_1_Dy(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_5Wt1_1_Drt(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_5Wt1_1_Stf(m_Suu) = 1
        ch_Jiki1_1_Shot1_1_5Wt1_1_Acnt(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_5Wt1_1_Active(m_Suu) = 1
    End Sub
#End Region
#Region "移動"
    ''' <summary>
    ''' Fires, steers, moves and hit-tests the 5Wt shots, in that order, within a single call.
    ''' </summary>
    Public Sub MoveJiki1_1Shot1_1_5Wt1_1()
        '------------------------------------------------------------------------------
        If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 1 Then
            ' The step counter advances only while Py_Ft is 1. It is mirrored into the 3Wt counter
            ' before the wrap below, so that counter sees values 1 through 32.
            ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St += 1
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St = ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St
            ' Odd steps 1, 3, ..., 31 each launch one volley of five consecutive slots, 16 volleys
            ' in all, in groups 0-4, 5-9 and so on that match the steering groups below. In a few
            ' volleys one slot is passed as a named MAX constant instead of a literal, so which
            ' slot fires depends on that constant.
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 1 Then
                PutJiki1_1Shot1_1_5Wt1_1(0)
                PutJiki1_1Shot1_1_5Wt1_1(1)
                PutJiki1_1Shot1_1_5Wt1_1(2)
                PutJiki1_1Shot1_1_5Wt1_1(3)
                PutJiki1_1Shot1_1_5Wt1_1(4)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 3 Then
                PutJiki1_1Shot1_1_5Wt1_1(5)
                PutJiki1_1Shot1_1_5Wt1_1(6)
                PutJiki1_1Shot1_1_5Wt1_1(7)
                PutJiki1_1Shot1_1_5Wt1_1(8)
                PutJiki1_1Shot1_1_5Wt1_1(9)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 5 Then
                PutJiki1_1Shot1_1_5Wt1_1(10)
                PutJiki1_1Shot1_1_5Wt1_1(11)
                PutJiki1_1Shot1_1_5Wt1_1(12)
                PutJiki1_1Shot1_1_5Wt1_1(13)
                PutJiki1_1Shot1_1_5Wt1_1(14)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 7 Then
                PutJiki1_1Shot1_1_5Wt1_1(15)
                PutJiki1_1Shot1_1_5Wt1_1(16)
                PutJiki1_1Shot1_1_5Wt1_1(17)
                PutJiki1_1Shot1_1_5Wt1_1(18)
                PutJiki1_1Shot1_1_5Wt1_1(19)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 9 Then
                PutJiki1_1Shot1_1_5Wt1_1(20)
                PutJiki1_1Shot1_1_5Wt1_1(21)
                PutJiki1_1Shot1_1_5Wt1_1(22)
                PutJiki1_1Shot1_1_5Wt1_1(23)
                PutJiki1_1Shot1_1_5Wt1_1(24)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 11 Then
                PutJiki1_1Shot1_1_5Wt1_1(25)
                PutJiki1_1Shot1_1_5Wt1_1(26)
                PutJiki1_1Shot1_1_5Wt1_1(27)
                PutJiki1_1Shot1_1_5Wt1_1(28)
                PutJiki1_1Shot1_1_5Wt1_1(29)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 13 Then
                PutJiki1_1Shot1_1_5Wt1_1(30)
                PutJiki1_1Shot1_1_5Wt1_1(31)
                PutJiki1_1Shot1_1_5Wt1_1(32)
                PutJiki1_1Shot1_1_5Wt1_1(33)
                PutJiki1_1Shot1_1_5Wt1_1(34)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 15 Then
                PutJiki1_1Shot1_1_5Wt1_1(35)
                PutJiki1_1Shot1_1_5Wt1_1(36)
                PutJiki1_1Shot1_1_5Wt1_1(37)
                PutJiki1_1Shot1_1_5Wt1_1(38)
                PutJiki1_1Shot1_1_5Wt1_1(ch_Lock_Layer_Ob_0_0_5_MAX)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 17 Then
                PutJiki1_1Shot1_1_5Wt1_1(40)
                PutJiki1_1Shot1_1_5Wt1_1(41)
                PutJiki1_1Shot1_1_5Wt1_1(42)
                PutJiki1_1Shot1_1_5Wt1_1(43)
                PutJiki1_1Shot1_1_5Wt1_1(44)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 19 Then
                PutJiki1_1Shot1_1_5Wt1_1(45)
                PutJiki1_1Shot1_1_5Wt1_1(46)
                PutJiki1_1Shot1_1_5Wt1_1(ch_Jiki1_1_Shot1_1_3Wt1_1_MAX)
                PutJiki1_1Shot1_1_5Wt1_1(48)
                PutJiki1_1Shot1_1_5Wt1_1(49)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 21 Then
                PutJiki1_1Shot1_1_5Wt1_1(50)
                PutJiki1_1Shot1_1_5Wt1_1(51)
                PutJiki1_1Shot1_1_5Wt1_1(52)
                PutJiki1_1Shot1_1_5Wt1_1(53)
                PutJiki1_1Shot1_1_5Wt1_1(54)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 23 Then
                PutJiki1_1Shot1_1_5Wt1_1(55)
                PutJiki1_1Shot1_1_5Wt1_1(56)
                PutJiki1_1Shot1_1_5Wt1_1(57)
                PutJiki1_1Shot1_1_5Wt1_1(58)
                PutJiki1_1Shot1_1_5Wt1_1(ch_Teki1_1_V1_10_Val0_0_0_MAX)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 25 Then
                PutJiki1_1Shot1_1_5Wt1_1(60)
                PutJiki1_1Shot1_1_5Wt1_1(61)
                PutJiki1_1Shot1_1_5Wt1_1(62)
                PutJiki1_1Shot1_1_5Wt1_1(63)
                PutJiki1_1Shot1_1_5Wt1_1(ch_Teki1_1_Bakuhatuen1_1_0_MAX)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 27 Then
                PutJiki1_1Shot1_1_5Wt1_1(65)
                PutJiki1_1Shot1_1_5Wt1_1(66)
                PutJiki1_1Shot1_1_5Wt1_1(67)
                PutJiki1_1Shot1_1_5Wt1_1(68)
                PutJiki1_1Shot1_1_5Wt1_1(69)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 29 Then
                PutJiki1_1Shot1_1_5Wt1_1(70)
                PutJiki1_1Shot1_1_5Wt1_1(ch_Teki1_1_V_En_Val1_1_0_MAX)
                PutJiki1_1Shot1_1_5Wt1_1(72)
                PutJiki1_1Shot1_1_5Wt1_1(73)
                PutJiki1_1Shot1_1_5Wt1_1(74)
            End If
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 31 Then
                PutJiki1_1Shot1_1_5Wt1_1(75)
                PutJiki1_1Shot1_1_5Wt1_1(76)
                PutJiki1_1Shot1_1_5Wt1_1(77)
                PutJiki1_1Shot1_1_5Wt1_1(78)
                PutJiki1_1Shot1_1_5Wt1_1(ch_Jiki1_1_Shot1_1_5Wt1_1_MAX)
            End If
            ' Step 32 wraps to 0, so the next call is step 1 again and the 32-call cycle repeats
            ' while Py_Ft stays 1. Slots still in flight from the previous cycle are restarted by
            ' the Put calls.
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St >= 32 Then
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St = 0
            End If
        End If
        '------------------------------------------------------------------------------
        For k As Integer = 0 To ch_Jiki1_1_Shot1_1_5Wt1_1_MAX
            ' Only active slots are steered, moved or hit-tested. Inactive slots keep their parked
            ' or last position.
            If ch_Jiki1_1_Shot1_1_5Wt1_1_Active(k) = 1 Then
                ' On odd backgrounds the angle is rebuilt every call as a five-way fan.
                ' 4.71238898038469 is 3π/2, whose Sin of -1 lowers Py by 32 per call. Each slot
                ' turns 72 degrees times its offset from the last slot of its group: for k = 2,
                ' 270 - 144 = 126 degrees. Groups bounded by a named MAX constant take both the
                ' bound and the offset from it.
                If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                    If k >= 0 And k <= 4 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 4) * Math.PI / 180
                    If k >= 5 And k <= 9 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 9) * Math.PI / 180
                    If k >= 10 And k <= 14 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 14) * Math.PI / 180
                    If k >= 15 And k <= 19 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 19) * Math.PI / 180
                    If k >= 20 And k <= 24 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 24) * Math.PI / 180
                    If k >= 25 And k <= 29 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 29) * Math.PI / 180
                    If k >= 30 And k <= 34 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 34) * Math.PI / 180
                    If k >= 35 And k <= ch_Lock_Layer_Ob_0_0_5_MAX Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - ch_Lock_Layer_Ob_0_0_5_MAX) * Math.PI / 180
                    If k >= 40 And k <= 44 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 44) * Math.PI / 180
                    If k >= 45 And k <= 49 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 49) * Math.PI / 180
                    If k >= 50 And k <= 54 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 54) * Math.PI / 180
                    If k >= 55 And k <= ch_Teki1_1_V1_10_Val0_0_0_MAX Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - ch_Teki1_1_V1_10_Val0_0_0_MAX) * Math.PI / 180
                    If k >= 60 And k <= ch_Teki1_1_Bakuhatuen1_1_0_MAX Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - ch_Teki1_1_Bakuhatuen1_1_0_MAX) * Math.PI / 180
                    If k >= 65 And k <= 69 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 69) * Math.PI / 180
                    If k >= 70 And k <= 74 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 74) * Math.PI / 180
                    If k >= 75 And k <= ch_Jiki1_1_Shot1_1_5Wt1_1_MAX Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - ch_Jiki1_1_Shot1_1_5Wt1_1_MAX) * Math.PI / 180
                End If
                ' On even backgrounds Drt counts calls since launch. Calls 1-5 use the same fan,
                ' calls 6-40 re-aim on every call, and calls 41-60 keep the last aimed angle. At
                ' 61 the timer wraps, so the fan phase starts over on the next call.
                If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                    ch_Jiki1_1_Shot1_1_5Wt1_1_Drt(k) += 1
                    If ch_Jiki1_1_Shot1_1_5Wt1_1_Drt(k) >= 1 And ch_Jiki1_1_Shot1_1_5Wt1_1_Drt(k) <= 5 Then
                        If k >= 0 And k <= 4 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 4) * Math.PI / 180
                        If k >= 5 And k <= 9 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 9) * Math.PI / 180
                        If k >= 10 And k <= 14 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 14) * Math.PI / 180
                        If k >= 15 And k <= 19 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 19) * Math.PI / 180
                        If k >= 20 And k <= 24 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 24) * Math.PI / 180
                        If k >= 25 And k <= 29 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 29) * Math.PI / 180
                        If k >= 30 And k <= 34 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 34) * Math.PI / 180
                        If k >= 35 And k <= ch_Lock_Layer_Ob_0_0_5_MAX Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - ch_Lock_Layer_Ob_0_0_5_MAX) * Math.PI / 180
                        If k >= 40 And k <= 44 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 44) * Math.PI / 180
                        If k >= 45 And k <= 49 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 49) * Math.PI / 180
                        If k >= 50 And k <= 54 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 54) * Math.PI / 180
                        If k >= 55 And k <= ch_Teki1_1_V1_10_Val0_0_0_MAX Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - ch_Teki1_1_V1_10_Val0_0_0_MAX) * Math.PI / 180
                        If k >= 60 And k <= ch_Teki1_1_Bakuhatuen1_1_0_MAX Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - ch_Teki1_1_Bakuhatuen1_1_0_MAX) * Math.PI / 180
                        If k >= 65 And k <= 69 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 69) * Math.PI / 180
                        If k >= 70 And k <= 74 Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - 74) * Math.PI / 180
                        If k >= 75 And k <= ch_Jiki1_1_Shot1_1_5Wt1_1_MAX Then ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = 4.71238898038469 + 72 * (k - ch_Jiki1_1_Shot1_1_5Wt1_1_MAX) * Math.PI / 180
                    End If
                    If ch_Jiki1_1_Shot1_1_5Wt1_1_Drt(k) >= 6 And ch_Jiki1_1_Shot1_1_5Wt1_1_Drt(k) <= 40 Then
                        ' Atan2 gives the angle from the point (B270/2, -100) to the shot's
                        ' centre, which is its position plus 15. Adding π reverses that angle, so
                        ' the shot heads toward the point. Example: a centre at (B270/2, 200)
                        ' gives Atan2(300, 0) = π/2, so Dr = 3π/2, straight toward lower Py.
                        ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k) = Math.PI + Math.Atan2(ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) + 15 - (-100), ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) + 15 - ((B270) / 2))
                    End If
                    If ch_Jiki1_1_Shot1_1_5Wt1_1_Drt(k) >= 61 Then
                        ch_Jiki1_1_Shot1_1_5Wt1_1_Drt(k) = 0
                    End If
                End If
                ' Speed is forced to 32 per axis on every call, so each active shot moves 32 units
                ' along Dr. If no steering branch ran, Dr keeps its last value, which is the 0 set
                ' by Put, and the shot moves toward larger Px.
                ch_Jiki1_1_Shot1_1_5Wt1_1_Dx(k) = 32
                ch_Jiki1_1_Shot1_1_5Wt1_1_Dy(k) = 32
                ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) += ch_Jiki1_1_Shot1_1_5Wt1_1_Dx(k) * Math.Cos(ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k))
                ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) += ch_Jiki1_1_Shot1_1_5Wt1_1_Dy(k) * Math.Sin(ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(k))
                ' The margins are 240 beyond 0 and B270 horizontally and 100 beyond 0 and B480
                ' vertically. Past them the slot is parked and deactivated, but the hit tests
                ' below still run in this iteration with the parked coordinates.
                If ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) <= -240 Or ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) >= B270 + 240 Or ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) <= -100 Or ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) >= B480 + 100 Then
                    ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) = -5550
                    ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) = -5550
                    ch_Jiki1_1_Shot1_1_5Wt1_1_Active(k) = 0
                End If
#Region "スターライトに敵"
                For t As Integer = 0 To ch_Teki1_1_MAX
                    ' Enemies 0-54 count only while their Py lies from 190 to B480 minus
                    ' ch_Jiki1_1_Bakuhatuen1_1_0_MAX. Boxes overlap on touch: the shot spans 30 by
                    ' 30, and the enemy is 30 wide and 60 tall. These hits leave the shot active,
                    ' so one shot can pass through and flag several enemies.
                    If t >= 0 And t <= 54 Then
                        If ch_Teki1_1_Py(t) >= 190 And ch_Teki1_1_Py(t) <= B480 - ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
                            If ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) + 30 >= ch_Teki1_1_Px(t) And ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) <= ch_Teki1_1_Px(t) + 30 Then
                                If ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) + 30 >= ch_Teki1_1_Py(t) And ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) <= ch_Teki1_1_Py(t) + 60 Then
                                    ' With m_Laser_On at 1, only enemies 31-36 in this range get
                                    ' BonBon set. The hit flag below is still raised for any enemy
                                    ' the shot overlaps.
                                    If m_Laser_On = 0 Then
                                        ch_Teki1_1_BonBon(t) = 1
                                    End If
                                    If m_Laser_On = 1 Then
                                        If t >= 31 And t <= 36 Then
                                            ch_Teki1_1_BonBon(t) = 1
                                        End If
                                    End If
                                    ch_Jiki1_1_Shot1_1_5Wt1_1_Stb(k, t) = 1
                                End If
                            End If
                        End If
                    End If
                    ' Enemy 55 counts only once its Py is 360 or more. It gets BonBon only with
                    ' the laser off and a background of 1-6, but any overlap still ends the shot
                    ' and raises the hit flag.
                    If t = 55 Then
                        If ch_Teki1_1_Py(t) >= 360 Then
                            If ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) + 30 >= ch_Teki1_1_Px(t) And ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) <= ch_Teki1_1_Px(t) + 30 Then
                                If ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) + 30 >= ch_Teki1_1_Py(t) And ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) <= ch_Teki1_1_Py(t) + 60 Then
                                    If m_Laser_On = 0 Then
                                        If m_Back_No >= 1 And m_Back_No <= 6 Then
                                            ch_Teki1_1_BonBon(t) = 1
                                        End If
                                    End If
                                    ' Deactivating does not move the slot. The remaining enemies
                                    ' in this t loop are still tested at the same position and may
                                    ' also be flagged in this call.
                                    ch_Jiki1_1_Shot1_1_5Wt1_1_Active(k) = 0
                                    ch_Jiki1_1_Shot1_1_5Wt1_1_Stb(k, t) = 1
                                End If
                            End If
                        End If
                    End If
                    ' Enemies from 56 up count whenever their Py is 190 or more, with no lower
                    ' limit, and each such hit ends the shot.
                    If t >= 56 And t <= ch_Teki1_1_MAX Then
                        If ch_Teki1_1_Py(t) >= 190 Then
                            If ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) + 30 >= ch_Teki1_1_Px(t) And ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) <= ch_Teki1_1_Px(t) + 30 Then
                                If ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) + 30 >= ch_Teki1_1_Py(t) And ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) <= ch_Teki1_1_Py(t) + 60 Then
                                    ch_Teki1_1_BonBon(t) = 1
                                    ch_Jiki1_1_Shot1_1_5Wt1_1_Active(k) = 0
                                    ch_Jiki1_1_Shot1_1_5Wt1_1_Stb(k, t) = 1
                                End If
                            End If
                        End If
                    End If
                Next t
                ' Tests the shot against each enemy's 17 entries of the M_Val1_1_0 coordinate
                ' table, but only entries whose y is at least B480 - 500. The target box reaches
                ' 10 to the left and is 40 tall. For example, an entry at (100, 200) is hit by a
                ' shot with Px in 60..130 and Py in 170..240. These hits set the entry's bonbon
                ' flag and leave the shot active.
                For m As Integer = 0 To ch_Teki1_1_MAX
                    For mx As Integer = 0 To 16
                        If ch_Teki1_1_M_Val1_1_0_y(m, mx) >= B480 - 500 Then
                            If ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) + 30 >= ch_Teki1_1_M_Val1_1_0_x(m, mx) - 10 Then
                                If ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) <= ch_Teki1_1_M_Val1_1_0_x(m, mx) + 30 Then
                                    If ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) + 30 >= ch_Teki1_1_M_Val1_1_0_y(m, mx) Then
                                        If ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) <= ch_Teki1_1_M_Val1_1_0_y(m, mx) + 40 Then
                                            ch_Teki1_1_M_Val1_1_0_bonbon(m, mx) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next mx
                Next m
                ' Applies the same test and box to the M_Val1_1_1 table, setting its own bonbon
                ' flags.
                For n As Integer = 0 To ch_Teki1_1_MAX
                    For nx As Integer = 0 To 16
                        If ch_Teki1_1_M_Val1_1_1_y(n, nx) >= B480 - 500 Then
                            If ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) + 30 >= ch_Teki1_1_M_Val1_1_1_x(n, nx) - 10 Then
                                If ch_Jiki1_1_Shot1_1_5Wt1_1_Px(k) <= ch_Teki1_1_M_Val1_1_1_x(n, nx) + 30 Then
                                    If ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) + 30 >= ch_Teki1_1_M_Val1_1_1_y(n, nx) Then
                                        If ch_Jiki1_1_Shot1_1_5Wt1_1_Py(k) <= ch_Teki1_1_M_Val1_1_1_y(n, nx) + 40 Then
                                            ch_Teki1_1_M_Val1_1_1_bonbon(n, nx) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next nx
                Next n
#End Region
            End If
        Next k
    End Sub
#End Region
#Region "初期"
    ''' <summary>
    ''' Resets all eight particles of every (enemy, 5Wt shot) pair to inactive, with Sxyct zeroed.
    ''' They are parked at (-2550, -3550), the same point the 3Wt particle routine uses, which lies
    ''' beyond its 100-unit exit margin.
    ''' </summary>
    Public Sub InitJiki1_1_Stb1_1_Shot1_1_5Wt1_1()
        For t As Integer = 0 To ch_Teki1_1_MAX
            For k1 As Integer = 0 To ch_Jiki1_1_Shot1_1_5Wt1_1_MAX
                For k2 As Integer = 0 To 7
                    ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Px(t, k1, k2) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Py(t, k1, k2) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Dx(t, k1, k2) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Dy(t, k1, k2) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Active(t, k1, k2) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Sxyct(t, k1, k2) = 0
                Next k2
            Next k1
        Next t
    End Sub
#End Region
End Class
