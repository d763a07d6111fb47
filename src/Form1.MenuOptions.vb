Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These handlers make a group of menu items act like radio buttons. The value is written only
    ''' when the clicked item ends up checked. If a click leaves it unchecked, m_Jiki_Suu keeps its
    ''' previous value while the siblings below are still cleared, so no item in the group shows a
    ''' check.
    ''' </summary>
    Private Sub JikiSuu8ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu8ToolStripMenuItem.Click
        ' The handler reads Checked as it stands when it runs, and the value it writes is the
        ' literal in the item's name. A checked click on this item therefore sets m_Jiki_Suu to 8
        ' whatever the field held before, whether that was 9 or 50000.
        If JikiSuu8ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 8
        End If
        ' Setting Checked from code raises CheckedChanged but not Click, so clearing the siblings
        ' does not run their handlers and cannot overwrite m_Jiki_Suu. The list names every item
        ' of the group except this one, so a new lives item has to be added to each handler's
        ' list.
        JikiSuu1ToolStripMenuItem.Checked = False
        ' The sibling list is written out by hand, so the order of these assignments carries no
        ' meaning. What matters is that the clicked item is left out of its own list, because
        ' clearing it here would remove the check the user just placed.
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' This handler follows the item 8 pattern with the value 9. JikiSuu8 now appears in the
    ''' cleared list and JikiSuu9 is the one left out, which is the only difference between the
    ''' lists of any two handlers in this group.
    ''' </summary>
    Private Sub JikiSuu9ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu9ToolStripMenuItem.Click
        If JikiSuu9ToolStripMenuItem.Checked = True Then
            ' Trace: m_Jiki_Suu holds 50000 and the 50000 item shows a check. A checked click here
            ' writes 9, and the list below unchecks the 50000 item, so the visible check and the
            ' field agree again.
            m_Jiki_Suu = 9
        End If
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' The value is 10, the last of the small consecutive values handled in this file. The next
    ''' handler jumps straight to 100.
    ''' </summary>
    Private Sub JikiSuu10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu10ToolStripMenuItem.Click
        If JikiSuu10ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 10
        End If
        ' The list includes items 1 to 7 as well as the higher values. Clicking 10 after, say,
        ' item 3 therefore leaves only item 10 checked, even though item 3's own handler is not
        ' run.
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Nothing in these handlers bounds or checks m_Jiki_Suu. The literal written here, 100, is
    ''' exactly what the field holds afterwards, and any limit on the number of lives would have to
    ''' live wherever the field is read.
    ''' </summary>
    Private Sub JikiSuu100ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu100ToolStripMenuItem.Click
        If JikiSuu100ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 100
        End If
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' The value 500 continues the large steps. Like its neighbours, the field is written only when
    ''' this item is checked, so an unchecking click leaves it at its previous value.
    ''' </summary>
    Private Sub JikiSuu500ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu500ToolStripMenuItem.Click
        If JikiSuu500ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 500
        End If
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' The value is 1000. JikiSuu1000 is absent from this list and present in the lists of the
    ''' other handlers shown, which keeps the group's mutual exclusion symmetric.
    ''' </summary>
    Private Sub JikiSuu1000ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu1000ToolStripMenuItem.Click
        If JikiSuu1000ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 1000
        End If
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu50000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' The lives options are not contiguous. The handlers here set 8, 9, 10, 100, 500, 1000 and
    ''' 50000, each clearing the twelve other items of the group.
    ''' </summary>
    Private Sub JikiSuu50000ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu50000ToolStripMenuItem.Click
        ' Assigning the literal 50000 means m_Jiki_Suu's type must hold values above 32767.
        ' Narrowing the field to Short would stop this line compiling.
        If JikiSuu50000ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 50000
        End If
        ' The cleared list here is the only one that does not contain JikiSuu50000.
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Checking starts the music from the beginning of the file each time, and unchecking stops it.
    ''' Pausing through StopToolStripMenuItem does not touch the music, so it keeps playing while
    ''' the game is paused.
    ''' </summary>
    Private Sub BgmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BgmToolStripMenuItem.Click
        ' The music is started only from the checked state. Nothing here catches an error from
        ' Play, so a missing or unreadable file under the sound folder surfaces as an exception
        ' raised out of this click handler.
        If BgmToolStripMenuItem.Checked = True Then
            ' The path is relative, so it resolves against the process's current directory, not
            ' necessarily the folder of the executable. BackgroundLoop returns at once and repeats
            ' the file until Stop is called. My.Computer.Audio plays one sound at a time, so any
            ' later Play through it replaces this loop.
            My.Computer.Audio.Play("sound/bgm01_loop3_f_in_out.wav", _
               AudioPlayMode.BackgroundLoop)
        End If
        If BgmToolStripMenuItem.Checked = False Then
            ' Stop ends whatever My.Computer.Audio is playing, not only this track.
            My.Computer.Audio.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Each on/off option stores 1 when its item is checked and 0 otherwise. The two Ifs together
    ''' cover both states because Checked does not change between them.
    ''' </summary>
    Private Sub GageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GageToolStripMenuItem.Click
        ' The flag is stored as 1 or 0 rather than as a Boolean. This handler only ever writes
        ' those two numbers, so a reader can test against 0 and treat any other value as on.
        If GageToolStripMenuItem.Checked = True Then
            m_Gage_On = 1
        End If
        If GageToolStripMenuItem.Checked = False Then
            m_Gage_On = 0
        End If
    End Sub

    ''' <summary>
    ''' D2_1D follows the same 1/0 rule as the m_ flags around it, taking 1 when DToolStripMenuItem
    ''' is checked and 0 when it is not. Its readers see only these two values from this handler.
    ''' </summary>
    Private Sub DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DToolStripMenuItem.Click

        If DToolStripMenuItem.Checked = True Then
            D2_1D = 1
        End If
        If DToolStripMenuItem.Checked = False Then
            D2_1D = 0
        End If

    End Sub

    ''' <summary>
    ''' m_Di_Blend_On mirrors BlendToolStripMenuItem's check state. The handler writes the field on
    ''' every click, so after any click on this item the field and the check mark agree.
    ''' </summary>
    Private Sub BlendToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlendToolStripMenuItem.Click

        If BlendToolStripMenuItem.Checked = True Then
            m_Di_Blend_On = 1
        End If
        If BlendToolStripMenuItem.Checked = False Then
            m_Di_Blend_On = 0
        End If

    End Sub

    ''' <summary>
    ''' m_Filter_On is written on every click, on or off. Unlike the radio groups, this item affects
    ''' no other menu item and no other field.
    ''' </summary>
    Private Sub FilterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterToolStripMenuItem.Click

        If FilterToolStripMenuItem.Checked = True Then
            m_Filter_On = 1
        End If
        If FilterToolStripMenuItem.Checked = False Then
            m_Filter_On = 0
        End If

    End Sub

    ''' <summary>
    ''' The lock mark and the lock laser are separate items writing separate fields. Nothing here
    ''' couples them, so m_Laser_On can be 1 while m_Lock_On is 0, and the reverse.
    ''' </summary>
    Private Sub LockMarkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockMarkToolStripMenuItem.Click

        If LockMarkToolStripMenuItem.Checked = True Then
            m_Lock_On = 1
        End If
        If LockMarkToolStripMenuItem.Checked = False Then
            m_Lock_On = 0
        End If

    End Sub

    ''' <summary>
    ''' m_Laser_On takes 1 when LockLaserToolStripMenuItem is checked and 0 otherwise. No other
    ''' handler in this file writes this field.
    ''' </summary>
    Private Sub LockLaserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockLaserToolStripMenuItem.Click

        If LockLaserToolStripMenuItem.Checked = True Then
            m_Laser_On = 1
        End If
        If LockLaserToolStripMenuItem.Checked = False Then
            m_Laser_On = 0
        End If

    End Sub

    ''' <summary>
    ''' m_SpeedUp_On is a plain 1/0 flag. Turning it on here does not change the shot fields set by
    ''' the ShotNo handlers.
    ''' </summary>
    Private Sub SpeedUpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedUpToolStripMenuItem.Click
        If SpeedUpToolStripMenuItem.Checked = True Then
            m_SpeedUp_On = 1
        End If
        If SpeedUpToolStripMenuItem.Checked = False Then
            m_SpeedUp_On = 0
        End If

    End Sub


    ''' <summary>
    ''' Invincibility is a plain 1/0 flag like the others, and nothing here resets it when the lives
    ''' or difficulty change.
    ''' </summary>
    Private Sub MutekiModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MutekiModeToolStripMenuItem.Click
        If MutekiModeToolStripMenuItem.Checked = True Then
            m_Muteki_Mode = 1
        End If
        ' Clearing the flag only needs the item to be unchecked. No other option has to be in any
        ' particular state first.
        If MutekiModeToolStripMenuItem.Checked = False Then
            m_Muteki_Mode = 0
        End If
    End Sub


    ''' <summary>
    ''' m_Mouse_On and m_AutoPlay_On are set by separate items. Nothing here prevents mouse play
    ''' being 1 while an autoplay mode from 1 to 3 is selected.
    ''' </summary>
    Private Sub MousePlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MousePlayToolStripMenuItem.Click
        If MousePlayToolStripMenuItem.Checked = True Then
            m_Mouse_On = 1
        End If
        If MousePlayToolStripMenuItem.Checked = False Then
            m_Mouse_On = 0
        End If
    End Sub

    ''' <summary>
    ''' Difficulty runs from 0 for VeryEasy to 4 for VeryHard, in the order of these five handlers.
    ''' An unchecked click keeps the previous level.
    ''' </summary>
    Private Sub VeryEasyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VeryEasyToolStripMenuItem.Click
        ' Trace: Hard is checked and m_Game_Level is 3. A checked click on VeryEasy writes 0, and
        ' the lines below uncheck Hard along with the other three levels.
        If VeryEasyToolStripMenuItem.Checked = True Then
            m_Game_Level = 0
        End If
        ' As in the lives group, the clicked item is missing from its own list, and each of the
        ' five difficulty handlers clears exactly the four other levels.
        EasyToolStripMenuItem.Checked = False
        NormalToolStripMenuItem.Checked = False
        HardToolStripMenuItem.Checked = False
        VeryHardToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Easy maps to 1. The value equals the item's position in the group counted from 0, so
    ''' m_Game_Level only ever receives 0 to 4 from these handlers.
    ''' </summary>
    Private Sub EasyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EasyToolStripMenuItem.Click
        If EasyToolStripMenuItem.Checked = True Then
            m_Game_Level = 1
        End If
        VeryEasyToolStripMenuItem.Checked = False
        NormalToolStripMenuItem.Checked = False
        HardToolStripMenuItem.Checked = False
        VeryHardToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Normal writes 2, the middle of the 0 to 4 range.
    ''' </summary>
    Private Sub NormalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalToolStripMenuItem.Click
        If NormalToolStripMenuItem.Checked = True Then
            m_Game_Level = 2
        End If
        VeryEasyToolStripMenuItem.Checked = False
        EasyToolStripMenuItem.Checked = False
        HardToolStripMenuItem.Checked = False
        VeryHardToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Hard writes 3. An unchecked click writes nothing here, and the other levels are cleared
    ''' anyway.
    ''' </summary>
    Private Sub HardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HardToolStripMenuItem.Click
        If HardToolStripMenuItem.Checked = True Then
            m_Game_Level = 3
        End If
        VeryEasyToolStripMenuItem.Checked = False
        EasyToolStripMenuItem.Checked = False
        NormalToolStripMenuItem.Checked = False
        VeryHardToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' VeryHard writes 4, the top of the range. No handler here writes any value above 4 to
    ''' m_Game_Level.
    ''' </summary>
    Private Sub VeryHardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VeryHardToolStripMenuItem.Click
        If VeryHardToolStripMenuItem.Checked = True Then
            m_Game_Level = 4
        End If
        VeryEasyToolStripMenuItem.Checked = False
        EasyToolStripMenuItem.Checked = False
        NormalToolStripMenuItem.Checked = False
        HardToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Twelve shot items map onto three field families in turn. Item n selects family (n - 1) Mod
    ''' 3, in the order 3Wt, 5Wt, 7Wt, and sets No = (n - 1) \ 3 + 1. For example, item 8 gives 7
    ''' Mod 3 = 1, the 5Wt family, and No = 7 \ 3 + 1 = 3, which is what ShotNo8 assigns.
    ''' </summary>
    Private Sub ShotNo1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShotNo1ToolStripMenuItem.Click
        ' All three families are written in full on each checked click. Whatever the previous item
        ' had set, for example 7Wt with No 4 from ShotNo12, is zeroed here rather than left
        ' behind.
        If ShotNo1ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_3Wt1_1_No = 1

            ' The two families not chosen get both Py_Ft and No set to 0. After a checked click,
            ' exactly one family carries Py_Ft = 1 and a nonzero No.
            ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

        End If
        ' ShotNo1 to ShotNo12 form one group. Every shot handler clears the eleven other items
        ' whether or not its own item ended up checked.
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
        ShotNo8ToolStripMenuItem.Checked = False
        ShotNo9ToolStripMenuItem.Checked = False
        ShotNo10ToolStripMenuItem.Checked = False
        ShotNo11ToolStripMenuItem.Checked = False
        ShotNo12ToolStripMenuItem.Checked = False

    End Sub


    Private Sub ShotNo2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShotNo2ToolStripMenuItem.Click
        ' ShotNo2 traces as (2 - 1) Mod 3 = 1, which selects the 5Wt family, and (2 - 1) \ 3 + 1 =
        ' 1, which is the No written below.
        If ShotNo2ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_5Wt1_1_No = 1

            ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

        End If
        ' If this click leaves ShotNo2 unchecked, the six fields above keep whatever the last
        ' checked shot item wrote. The shot then stays in effect while no item in the menu shows
        ' it.
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
        ShotNo8ToolStripMenuItem.Checked = False

        ShotNo9ToolStripMenuItem.Checked = False
        ShotNo10ToolStripMenuItem.Checked = False
        ShotNo11ToolStripMenuItem.Checked = False
        ShotNo12ToolStripMenuItem.Checked = False

    End Sub

    Private Sub ShotNo3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShotNo3ToolStripMenuItem.Click
        ' ShotNo3 traces as (3 - 1) Mod 3 = 2, which selects 7Wt, and No = 2 \ 3 + 1 = 1. Items 1
        ' to 3 therefore give level 1 of each family in turn.
        If ShotNo3ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_7Wt1_1_No = 1

        End If
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False

        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
        ShotNo8ToolStripMenuItem.Checked = False

        ShotNo9ToolStripMenuItem.Checked = False
        ShotNo10ToolStripMenuItem.Checked = False
        ShotNo11ToolStripMenuItem.Checked = False
        ShotNo12ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Item 4 is the second level of the 3Wt family: (4 - 1) Mod 3 = 0 and (4 - 1) \ 3 + 1 = 2.
    ''' </summary>
    Private Sub ShotNo4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShotNo4ToolStripMenuItem.Click
        If ShotNo4ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_3Wt1_1_No = 2

            ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0


        End If
        ' This list, like every shot list, covers all twelve items except its own, so ShotNo4 is
        ' the one name missing here.
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False

        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
        ShotNo8ToolStripMenuItem.Checked = False

        ShotNo9ToolStripMenuItem.Checked = False
        ShotNo10ToolStripMenuItem.Checked = False
        ShotNo11ToolStripMenuItem.Checked = False
        ShotNo12ToolStripMenuItem.Checked = False

    End Sub

    Private Sub ShotNo5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShotNo5ToolStripMenuItem.Click
        ' ShotNo5 traces as 4 Mod 3 = 1, which selects 5Wt, and No = 4 \ 3 + 1 = 2.
        If ShotNo5ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_5Wt1_1_No = 2

            ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

        End If
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False

        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
        ShotNo8ToolStripMenuItem.Checked = False

        ShotNo9ToolStripMenuItem.Checked = False
        ShotNo10ToolStripMenuItem.Checked = False
        ShotNo11ToolStripMenuItem.Checked = False
        ShotNo12ToolStripMenuItem.Checked = False

    End Sub

    Private Sub ShotNo6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShotNo6ToolStripMenuItem.Click
        ' ShotNo6 traces as 5 Mod 3 = 2, which selects 7Wt, and No = 5 \ 3 + 1 = 2. This completes
        ' the second level across the three families.
        If ShotNo6ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_7Wt1_1_No = 2

        End If
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False

        ShotNo7ToolStripMenuItem.Checked = False
        ShotNo8ToolStripMenuItem.Checked = False

        ShotNo9ToolStripMenuItem.Checked = False
        ShotNo10ToolStripMenuItem.Checked = False
        ShotNo11ToolStripMenuItem.Checked = False
        ShotNo12ToolStripMenuItem.Checked = False

    End Sub

    Private Sub ShotNo7ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShotNo7ToolStripMenuItem.Click
        ' ShotNo7 traces as 6 Mod 3 = 0, which selects 3Wt, and No = 6 \ 3 + 1 = 3. The 3Wt No
        ' rises by one for every third item: items 1, 4, 7 and 10 give 1, 2, 3 and 4.
        If ShotNo7ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_3Wt1_1_No = 3

            ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

        End If
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False

        ShotNo8ToolStripMenuItem.Checked = False
        ShotNo9ToolStripMenuItem.Checked = False
        ShotNo10ToolStripMenuItem.Checked = False
        ShotNo11ToolStripMenuItem.Checked = False
        ShotNo12ToolStripMenuItem.Checked = False

    End Sub

    Private Sub ShotNo8ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShotNo8ToolStripMenuItem.Click
        ' The 5Wt family is reached through items 2, 5, 8 and 11, which give No 1, 2, 3 and 4.
        ' Item 8 is the third of these.
        If ShotNo8ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_5Wt1_1_No = 3

            ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

        End If
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False

        ShotNo9ToolStripMenuItem.Checked = False
        ShotNo10ToolStripMenuItem.Checked = False
        ShotNo11ToolStripMenuItem.Checked = False
        ShotNo12ToolStripMenuItem.Checked = False

    End Sub

    Private Sub ShotNo9ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShotNo9ToolStripMenuItem.Click
        ' ShotNo9 traces as 8 Mod 3 = 2, which selects 7Wt, and No = 8 \ 3 + 1 = 3.
        If ShotNo9ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_7Wt1_1_No = 3

        End If
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
        ShotNo8ToolStripMenuItem.Checked = False

        ShotNo10ToolStripMenuItem.Checked = False
        ShotNo11ToolStripMenuItem.Checked = False
        ShotNo12ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Item 10 is the fourth and highest level of the 3Wt family: (10 - 1) Mod 3 = 0 and (10 - 1) \
    ''' 3 + 1 = 4.
    ''' </summary>
    Private Sub ShotNo10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShotNo10ToolStripMenuItem.Click
        If ShotNo10ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_3Wt1_1_No = 4

            ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

        End If
        ' Unchecking ShotNo10 with a second click leaves 3Wt at Py_Ft 1 and No 4. Only a checked
        ' click on another shot item replaces those values.
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
        ShotNo8ToolStripMenuItem.Checked = False
        ShotNo9ToolStripMenuItem.Checked = False

        ShotNo11ToolStripMenuItem.Checked = False
        ShotNo12ToolStripMenuItem.Checked = False

    End Sub

    Private Sub ShotNo11ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShotNo11ToolStripMenuItem.Click

        ' ShotNo11 traces as 10 Mod 3 = 1, which selects 5Wt, and No = 10 \ 3 + 1 = 4. That is the
        ' highest No the 5Wt family receives from this menu.
        If ShotNo11ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_5Wt1_1_No = 4

            ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0

        End If
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
        ShotNo8ToolStripMenuItem.Checked = False
        ShotNo9ToolStripMenuItem.Checked = False
        ShotNo10ToolStripMenuItem.Checked = False
        ShotNo12ToolStripMenuItem.Checked = False

    End Sub

    Private Sub ShotNo12ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShotNo12ToolStripMenuItem.Click
        ' ShotNo12 traces as 11 Mod 3 = 2, which selects 7Wt, and No = 11 \ 3 + 1 = 4. This closes
        ' the twelve-item cycle at level 4 of every family.
        If ShotNo12ToolStripMenuItem.Checked = True Then
            ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0

            ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_7Wt1_1_No = 4

        End If
        ' Adding a shot item means adding its name to each of the twelve lists and giving it its
        ' own handler. Otherwise the new item and an old one could both show a check.
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False
        ShotNo8ToolStripMenuItem.Checked = False
        ShotNo9ToolStripMenuItem.Checked = False
        ShotNo10ToolStripMenuItem.Checked = False
        ShotNo11ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Ship type counts from 1 (1 to 3), unlike difficulty, which starts at 0.
    ''' </summary>
    Private Sub JikiType1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiType1ToolStripMenuItem.Click
        ' m_Jiki_No receives 1 here. An unchecked click keeps the previous ship type while the
        ' other two items are still cleared.
        If JikiType1ToolStripMenuItem.Checked = True Then
            m_Jiki_No = 1

        End If
        JikiType2ToolStripMenuItem.Checked = False
        JikiType3ToolStripMenuItem.Checked = False

    End Sub

    Private Sub JikiType2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiType2ToolStripMenuItem.Click
        ' Ship type 2. The field is written before the siblings are cleared, but since clearing
        ' them runs none of their Click handlers, the order of these two steps does not change the
        ' result.
        If JikiType2ToolStripMenuItem.Checked = True Then
            m_Jiki_No = 2

        End If
        JikiType1ToolStripMenuItem.Checked = False
        JikiType3ToolStripMenuItem.Checked = False
    End Sub

    Private Sub JikiType3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiType3ToolStripMenuItem.Click
        ' Ship type 3 is the top of the 1 to 3 range written by these handlers.
        If JikiType3ToolStripMenuItem.Checked = True Then
            m_Jiki_No = 3

        End If
        JikiType1ToolStripMenuItem.Checked = False
        JikiType2ToolStripMenuItem.Checked = False
    End Sub

    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub TitleOnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TitleOnToolStripMenuItem.Click
        ' TitleOn and TitleOff act as a two-item group. Each clears the other, and only the
        ' checked state of the clicked item changes the border.
        If TitleOnToolStripMenuItem.Checked = True Then

            ' Sizable restores the title bar and the resizable border.
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable

        End If
        ' Unchecking TitleOn with a second click leaves the border style as it was; only a checked
        ' click changes it.
        TitleOffToolStripMenuItem.Checked = False
    End Sub
    Private Sub TitleOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TitleOffToolStripMenuItem.Click
        If TitleOffToolStripMenuItem.Checked = True Then

            ' None removes the title bar and border, so the window can no longer be dragged or
            ' resized through its frame. The menu remains the way back through TitleOn.
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

        End If
        ' This clears TitleOn even when the click left TitleOff unchecked. In that case neither
        ' item shows a check, and the border stays as the last checked click set it.
        TitleOnToolStripMenuItem.Checked = False
    End Sub

    Private Sub StopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click
        If StopToolStripMenuItem.Checked = True Then
            ' Pause works only by disabling Timer1. The menu and window stay live, and the other
            ' option handlers still change their fields while paused. Unchecking enables the timer
            ' again, and nothing here resets the game state in between.
            Timer1.Enabled = False
        End If
        ' Setting Enabled to True on a timer that is already running leaves it running. An
        ' unchecking click with no pause before it therefore changes nothing.
        If StopToolStripMenuItem.Checked = False Then
            Timer1.Enabled = True
        End If
    End Sub
    Private Sub BladeCircleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BladeCircleToolStripMenuItem.Click
        ' m_Jiki_BladeCircle is a 1/0 flag that follows the item's check state. It is independent
        ' of the ship type chosen through the JikiType items.
        If BladeCircleToolStripMenuItem.Checked = True Then
            m_Jiki_BladeCircle = 1
        End If
        If BladeCircleToolStripMenuItem.Checked = False Then
            m_Jiki_BladeCircle = 0
        End If
    End Sub

    Private Sub ScoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScoreToolStripMenuItem.Click
        ' m_Score_On follows ScoreToolStripMenuItem the same way. A checked click writes 1 and an
        ' unchecked one writes 0.
        If ScoreToolStripMenuItem.Checked = True Then
            m_Score_On = 1
        End If
        If ScoreToolStripMenuItem.Checked = False Then
            m_Score_On = 0
        End If

    End Sub


    ''' <summary>
    ''' The Off item belongs to the same group as the three autoplay modes. 0 means off and 1 to 3
    ''' select a mode, and every handler clears the other three items.
    ''' </summary>
    Private Sub AutoPlayOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPlayOffToolStripMenuItem.Click
        ' A checked click on Off writes 0, so autoplay is switched off through this item, not by
        ' unchecking a mode. Unchecking a mode item leaves m_AutoPlay_On at that mode's number.
        If AutoPlayOffToolStripMenuItem.Checked = True Then
            m_AutoPlay_On = 0
        End If
        AutoPlay1ToolStripMenuItem.Checked = False
        AutoPlay2ToolStripMenuItem.Checked = False
        AutoPlay3ToolStripMenuItem.Checked = False

    End Sub

    Private Sub AutoPlay1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPlay1ToolStripMenuItem.Click
        ' Trace: Off is checked and m_AutoPlay_On is 0. A checked click here writes 1 and the
        ' lines below uncheck Off, 2 and 3.
        If AutoPlay1ToolStripMenuItem.Checked = True Then
            m_AutoPlay_On = 1
        End If
        AutoPlay2ToolStripMenuItem.Checked = False
        AutoPlay3ToolStripMenuItem.Checked = False
        AutoPlayOffToolStripMenuItem.Checked = False
    End Sub

    Private Sub AutoPlay2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPlay2ToolStripMenuItem.Click
        If AutoPlay2ToolStripMenuItem.Checked = True Then
            ' Mode 2 writes 2. Off appears last in this list, but the position of a name in a list
            ' has no effect.
            m_AutoPlay_On = 2
        End If
        AutoPlay1ToolStripMenuItem.Checked = False
        AutoPlay3ToolStripMenuItem.Checked = False
        AutoPlayOffToolStripMenuItem.Checked = False
    End Sub

    Private Sub AutoPlay3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPlay3ToolStripMenuItem.Click
        If AutoPlay3ToolStripMenuItem.Checked = True Then
            ' Mode 3 writes 3, the highest value m_AutoPlay_On receives from these handlers, so
            ' the field stays within 0 to 3.
            m_AutoPlay_On = 3
        End If
        AutoPlay1ToolStripMenuItem.Checked = False
        AutoPlay2ToolStripMenuItem.Checked = False
        AutoPlayOffToolStripMenuItem.Checked = False
    End Sub

End Class
