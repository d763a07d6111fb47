' Fires, moves and hit-tests bullets kept in parallel two-dimensional arrays on the form, indexed
' first by owner (Kazu0) and then by bullet slot. SetTeki1_1_V_En_Val1_1_0 is called repeatedly
' per owner; it advances that owner's counter and, at fixed counts that depend on m_Back_No, hands
' a batch of slot numbers to PutTeki1_1_V_En_Val1_1_0. MoveTeki1_1_V_En_Val1_1_0 then advances
' every active slot, re-aims some of them once, parks and deactivates slots that leave the play
' area, and sets ch_Jiki1_1_BonBon when a bullet overlaps the player box. A second family (V36)
' has its own reset routine that parks all 36 slots per owner and zeroes the counters, and a
' placement routine that fills one inactive slot with a ring angle. Every slot is tied to its
' family's active flag, so placement only succeeds on slots that movement or the reset have
' cleared.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call adds one to the owner's counter and fires a batch only when the counter equals one
    ''' of the trigger values for the current m_Back_No. Between triggers nothing is placed. For an
    ''' m_Back_No other than 1, 3, 5 or 7 the counter still rises but no slot is ever filled.
    ''' </summary>
    Public Sub SetTeki1_1_V_En_Val1_1_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) += 1
        ' Mode 1 fires four batches of nine slots at counts 4, 8, 12 and 16, so slots 0 to 35 are
        ' used in order. The modes are separate If blocks, but only the one matching m_Back_No
        ' runs.
        If m_Back_No = 1 Then


            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 4 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 0)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 1)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 2)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 3)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 4)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 5)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 6)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 7)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 8)
            End If
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 8 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 9)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 10)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 11)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 12)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 13)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 14)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 15)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 16)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 17)
            End If
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 12 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 18)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 19)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 20)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 21)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 22)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 23)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 24)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 25)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 26)
            End If
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 16 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 27)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 28)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 29)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 30)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 31)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 32)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 33)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 34)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 35)
            End If
            ' Once the count reaches 18 it is set to 20; the next call makes it 21, which is
            ' pulled back to 20 again. The counter therefore stays at 20 or 21, never matches a
            ' trigger again, and cannot overflow.
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) >= 18 Then
                ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 20
            End If
        End If
        ' Mode 3 fires nine slots every five calls (counts 5, 10, 15, 20, 25), which adds one more
        ' batch than mode 1.
        If m_Back_No = 3 Then


            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 5 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 0)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 1)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 2)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 3)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 4)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 5)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 6)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 7)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 8)
            End If
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 10 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 9)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 10)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 11)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 12)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 13)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 14)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 15)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 16)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 17)
            End If
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 15 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 18)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 19)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 20)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 21)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 22)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 23)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 24)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 25)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 26)
            End If
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 20 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 27)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 28)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 29)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 30)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 31)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 32)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 33)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 34)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 35)
            End If
            ' The fifth volley at count 25 uses the next slots, 36 to 44.
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 25 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 36)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 37)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 38)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 39)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 40)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 41)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 42)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 43)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 44)
            End If
            ' The cap works the same way as in mode 1: from 30 the count is held at 35 or 36,
            ' above the last trigger of 25, so the pattern ends after five batches.
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) >= 30 Then
                ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 35
            End If
        End If
        ' Mode 5 fires four batches of eighteen slots at counts 6, 12, 18 and 24, twice as many
        ' per batch as modes 1 and 3.
        If m_Back_No = 5 Then
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 6 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 0)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 1)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 2)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 3)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 4)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 5)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 6)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 7)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 8)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 9)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 10)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 11)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 12)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 13)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 14)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 15)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 16)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 17)
            End If
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 12 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 18)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 19)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 20)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 21)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 22)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 23)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 24)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 25)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 26)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 27)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 28)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 29)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 30)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 31)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 32)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 33)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 34)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 35)
            End If
            ' Third batch of eighteen: each slot number is one more than the one before it, apart
            ' from the two named constants.
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 18 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 36)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 37)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 38)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, ch_Lock_Layer_Ob_0_0_5_MAX)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 40)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 41)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 42)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 43)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 44)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 45)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 46)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, ch_Jiki1_1_Shot1_1_3Wt1_1_MAX)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 48)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 49)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 50)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 51)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 52)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 53)
            End If
            ' Fourth and last batch of eighteen, ending with the family's upper slot bound.
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 24 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 54)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 55)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 56)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 57)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 58)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, ch_Teki1_1_V1_10_Val0_0_0_MAX)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 60)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 61)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 62)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 63)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, ch_Teki1_1_Bakuhatuen1_1_0_MAX)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 65)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 66)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 67)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 68)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 69)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 70)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, ch_Teki1_1_V_En_Val1_1_0_MAX)
            End If
            ' From 30 the counter is held at 33 or 34, above the last trigger of 24, so mode 5
            ' fires only these four batches.
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) >= 30 Then
                ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 33
            End If
        End If
        ' Mode 7 uses the same counts and slot batches as mode 5.
        If m_Back_No = 7 Then
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 6 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 0)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 1)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 2)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 3)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 4)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 5)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 6)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 7)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 8)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 9)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 10)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 11)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 12)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 13)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 14)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 15)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 16)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 17)
            End If
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 12 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 18)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 19)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 20)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 21)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 22)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 23)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 24)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 25)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 26)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 27)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 28)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 29)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 30)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 31)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 32)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 33)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 34)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 35)
            End If
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 18 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 36)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 37)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 38)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, ch_Lock_Layer_Ob_0_0_5_MAX)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 40)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 41)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 42)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 43)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 44)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 45)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 46)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, ch_Jiki1_1_Shot1_1_3Wt1_1_MAX)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 48)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 49)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 50)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 51)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 52)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 53)
            End If
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 24 Then
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 54)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 55)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 56)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 57)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 58)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, ch_Teki1_1_V1_10_Val0_0_0_MAX)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 60)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 61)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 62)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 63)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, ch_Teki1_1_Bakuhatuen1_1_0_MAX)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 65)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 66)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 67)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 68)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 69)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, 70)
                Call PutTeki1_1_V_En_Val1_1_0(Kazu0, ch_Teki1_1_V_En_Val1_1_0_MAX)
            End If
            ' Same clamp as in mode 5: the counter stays at 33 or 34 and no further batch fires.
            If ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) >= 30 Then
                ch_Teki1_1_V_En_Val1_1_0_cnt(Kazu0) = 33
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs one frame of movement for every slot of every owner. Inactive slots are skipped
    ''' completely, so parked bullets neither move nor collide.
    ''' </summary>
    Public Sub MoveTeki1_1_V_En_Val1_1_0()
        Dim K0 As Integer
        Dim K1 As Integer
        For K0 = 0 To ch_Teki1_1_MAX
            For K1 = 0 To ch_Teki1_1_V_En_Val1_1_0_MAX
                If ch_Teki1_1_V_En_Val1_1_0_active(K0, K1) = 1 Then
                    ' Re-aiming applies only in modes 3 and 7, and only to owners 0 to 6 and 43 to
                    ' 45; every other bullet keeps the angle it was given when placed.
                    If m_Back_No = 3 Or m_Back_No = 7 Then
                        ' And binds tighter than Or in Visual Basic, so this reads as (0..6) Or
                        ' (43..45).
                        If K0 >= 0 And K0 <= 6 Or K0 >= 43 And K0 <= 45 Then
                            ch_Teki1_1_V_En_Val1_1_0_drt(K0, K1) += 1
                            ' The re-aim happens on exactly one frame, the twelfth counted by drt,
                            ' so the bullet first flies on its own angle and then turns once
                            ' toward where the player is on that frame.
                            If ch_Teki1_1_V_En_Val1_1_0_drt(K0, K1) = 12 Then
                                ' Atan2 of (bullet minus player) gives the direction from the
                                ' player toward the bullet, and adding pi reverses it so the
                                ' bullet heads at the player. The +5 offsets use the bullet's
                                ' centre, and +25/+30 use a point inside the player's box.
                                ch_Teki1_1_V_En_Val1_1_0_dr(K0, K1) = Math.PI + Math.Atan2( _
                                  ch_Teki1_1_V_En_Val1_1_0_y(K0, K1) + 5 - (ch_Jiki1_1_Py + 30), _
                                  ch_Teki1_1_V_En_Val1_1_0_x(K0, K1) + 5 - (ch_Jiki1_1_Px + 25))
                            End If
                            ' Holding drt at 361 stops the counter growing without bound and
                            ' ensures it can never equal 12 again.
                            If ch_Teki1_1_V_En_Val1_1_0_drt(K0, K1) >= 360 Then
                                ch_Teki1_1_V_En_Val1_1_0_drt(K0, K1) = 361
                            End If
                        End If
                    End If
                    ' CInt rounds to the nearest integer, so small steps lose precision: with dx
                    ' 10 and an angle of pi/4 the step is 10 × 0.7071 = 7.07, giving 7 pixels per
                    ' frame.
                    ch_Teki1_1_V_En_Val1_1_0_x(K0, K1) += CInt(ch_Teki1_1_V_En_Val1_1_0_dx(K0, K1) _
                         * Math.Cos(ch_Teki1_1_V_En_Val1_1_0_dr(K0, K1)))
                    ch_Teki1_1_V_En_Val1_1_0_y(K0, K1) += CInt(ch_Teki1_1_V_En_Val1_1_0_dy(K0, K1) _
                         * Math.Sin(ch_Teki1_1_V_En_Val1_1_0_dr(K0, K1)))
                    ' The bounds are looser than the play area (130 to the left, 30 to the right,
                    ' 60 above and below), so a bullet is only removed once it has moved fully out
                    ' of view.
                    If ch_Teki1_1_V_En_Val1_1_0_x(K0, K1) <= -130 _
                    Or ch_Teki1_1_V_En_Val1_1_0_x(K0, K1) >= B270 + 30 _
                    Or ch_Teki1_1_V_En_Val1_1_0_y(K0, K1) <= -60 _
                    Or ch_Teki1_1_V_En_Val1_1_0_y(K0, K1) >= B480 + 60 Then
                        ' A removed slot is sent to the same far-right parking spot that the reset
                        ' uses, with zero speed and a cleared active flag, so the slot can be
                        ' filled again.
                        ch_Teki1_1_V_En_Val1_1_0_x(K0, K1) = B270 + 2550
                        ch_Teki1_1_V_En_Val1_1_0_y(K0, K1) = (B480 - 10) / 2
                        ch_Teki1_1_V_En_Val1_1_0_dx(K0, K1) = 0
                        ch_Teki1_1_V_En_Val1_1_0_dy(K0, K1) = 0
                        ch_Teki1_1_V_En_Val1_1_0_active(K0, K1) = 0
                    End If
                    ' Hit testing is skipped for bullets at x 0 or less.
                    If ch_Teki1_1_V_En_Val1_1_0_x(K0, K1) > 0 Then
                        ' A test runs while the player is active or has not already been marked as
                        ' hit.
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' A hit means the bullet's centre lies inside a 10-pixel-wide,
                            ' 40-pixel-tall box at offsets (20..30, 30..70) from the player's
                            ' position. For example, with Px = 100 a bullet at x = 118 has centre
                            ' 123, which is inside 120..130.
                            If ch_Teki1_1_V_En_Val1_1_0_x(K0, K1) + 5 >= ch_Jiki1_1_Px + 20 _
                            And ch_Teki1_1_V_En_Val1_1_0_x(K0, K1) + 5 <= ch_Jiki1_1_Px + 30 Then
                                If ch_Teki1_1_V_En_Val1_1_0_y(K0, K1) + 5 >= ch_Jiki1_1_Py + 30 _
                                And ch_Teki1_1_V_En_Val1_1_0_y(K0, K1) + 5 <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the flag is set here. The bullet itself stays active
                                    ' and keeps moving.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next K1
        Next K0
    End Sub

    ''' <summary>
    ''' Puts all 36 V36 slots (0 to 35) of every owner back into the parked, motionless, inactive
    ''' state and zeroes each owner's counter. Placement needs a slot to be inactive, so calling
    ''' this first makes every slot free to fill.
    ''' </summary>
    Public Sub InitTeki1_1_V36_Val0_0_0()
        Dim K0 As Integer
        Dim K1 As Integer
        For K0 = 0 To ch_Teki1_1_MAX
            For K1 = 0 To 35
                ' Parking spot far beyond the right edge, vertically centred; the same coordinates
                ' are used when a bullet is removed.
                ch_Teki1_1_V36_Val0_0_0_x(K0, K1) = B270 + 2550
                ch_Teki1_1_V36_Val0_0_0_y(K0, K1) = (B480 - 10) / 2
                ch_Teki1_1_V36_Val0_0_0_dx(K0, K1) = 0
                ch_Teki1_1_V36_Val0_0_0_dy(K0, K1) = 0
                ch_Teki1_1_V36_Val0_0_0_dr(K0, K1) = 0
                ch_Teki1_1_V36_Val0_0_0_drt(K0, K1) = 0
                ch_Teki1_1_V36_Val0_0_0_acnt(K0, K1) = 0
                ch_Teki1_1_V36_Val0_0_0_stf(K0, K1) = 0
                ch_Teki1_1_V36_Val0_0_0_bonbon(K0, K1) = 0
                ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(K0, K1) = 0
                ch_Teki1_1_V36_Val0_0_0_active(K0, K1) = 0
            Next K1
            ' Reset per owner, after that owner's slots, so later counter-driven firing starts
            ' again from zero.
            ch_Teki1_1_V36_Val0_0_0_cnt(K0) = 0
        Next K0
    End Sub

    ''' <summary>
    ''' Fills one V36 slot for owner Kazu0 and gives it a ring angle. A slot that is already active
    ''' is left untouched, so calling this twice for the same slot before it is freed has no effect.
    ''' </summary>
    Public Sub PutTeki1_1_V36_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_V36_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Only these owner ranges take a spawn point from the owner's position (20 to the left
            ' of Px, 10 below Py). For any other owner the slot keeps its previous coordinates,
            ' for example the parking spot set by the reset.
            If Kazu0 >= 1 And Kazu0 <= 6 Or Kazu0 >= 15 And Kazu0 <= 19 _
            Or Kazu0 >= 28 And Kazu0 <= 30 Or Kazu0 >= 52 And Kazu0 <= 55 Then
                ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 - 30
                ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            End If
            ' The speed of 10 on both axes is set for slots 0 to 55, wider than the 36 slots that
            ' the reset routine covers.
            If Kazu1 >= 0 And Kazu1 <= 55 Then
                ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 10
                ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 10
            End If
            ' The angle is worked out after the position is set, so it aims from the new spawn
            ' point. Slots above 35 keep their earlier dr.
            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ' Angle = the direction pointing away from the player, plus 45°, minus 10° per
                ' slot number. Slots 0 to 35 therefore spread 10° apart around a full circle; for
                ' example, slot 9 sits at -90 + 45 = -45° from that direction.
                ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = (-10 * Kazu1) * Math.PI / 180.0R _
                   + Math.PI / 4 + Math.Atan2( _
                   ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), _
                   ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
            End If
            ' Timers and flags are cleared so a reused slot does not carry over state from its
            ' previous life.
            ch_Teki1_1_V36_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_0_stf(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Set last, so the slot counts as active only once all its fields have been filled.
            ch_Teki1_1_V36_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

End Class
