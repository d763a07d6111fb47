' Handles clicks on the playfield picture and on three groups of menu items that configure the
' game. A picture click advances two independent counters: one selects which shot pattern is
' active, and one selects the value of m_Jiki_No. Each counter moves only while m_GameTime is
' inside its own window. The Stage items set m_Back_No and a starting m_GameTime, then call
' InitJiki1_1 and InitData1_1 in that order. The Timer items change Timer1.Interval, and the
' JikiSuu items set m_Jiki_Suu; within each group a handler unchecks its siblings so at most one
' item stays checked.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Does nothing unless m_Mouse_On is 1. Click_Shot_No and Click_Jiki_No are form-level counters
	''' that persist between clicks, so the outcome depends on how many earlier clicks landed inside
	''' each time window.
	''' </summary>
	Private Sub PicOnScreen1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PicOnScreen1.Click
		If m_Mouse_On = 1 Then
			' The window is inclusive at both ends, 291 through 3900. Outside it the counter keeps
			' its value, but the selection block below still runs, so the current pattern is
			' simply written again.
			If m_GameTime >= 291 And m_GameTime <= 3900 Then
				Click_Shot_No = Click_Shot_No + 1
			End If
			' Each branch writes all six shot variables. This leaves exactly one of the three
			' families (3, 5, 7) with its _Py_Ft flag at 1 and the matching _No non-zero, while
			' the other two families are zeroed. A negative Click_Shot_No matches no branch and
			' leaves every variable unchanged.
			If Click_Shot_No = 0 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 1
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0
			End If
			' Values 0, 1 and 2 give identical output, so the 3-family at level 1 is held for the
			' first three counter values.
			If Click_Shot_No = 1 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 1
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0
			End If
			If Click_Shot_No = 2 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 1
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0
			End If
			' From 3 onward the families rotate 3, 5, 7, and the level in _No rises by one after
			' each full rotation. For example, 6 selects the 5-family at level 2, and 12 selects
			' the 5-family at level 4.
			If Click_Shot_No = 3 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 1
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0
			End If
			If Click_Shot_No = 4 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 1
			End If
			' This starts the second rotation, with the 3-family now at level 2.
			If Click_Shot_No = 5 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 2
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0
			End If
			If Click_Shot_No = 6 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 2
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0
			End If
			If Click_Shot_No = 7 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 2
			End If
			If Click_Shot_No = 8 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 3
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0
			End If
			' At 9 the 5-family is at level 3.
			If Click_Shot_No = 9 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 3
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0
			End If
			If Click_Shot_No = 10 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 3
			End If
			' This starts the fourth and final rotation at level 4; 13 ends it with the 7-family
			' at level 4.
			If Click_Shot_No = 11 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 4
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0
			End If
			If Click_Shot_No = 12 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 4
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0
			End If
			If Click_Shot_No = 13 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 4
			End If
			' Wrap-around: a count of 14 or more applies the same pattern as 0 and resets the
			' counter to 0. For example, 13 plus a click gives 14, which selects 3-family level 1
			' and stores 0. The next two clicks give 1 and 2, which keep the same pattern, so
			' after a wrap the base pattern lasts three clicks before 5-family level 1 appears at
			' 3.
			If Click_Shot_No >= 14 Then
				ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft = 1
				ch_Jiki1_1_Shot1_1_3Wt1_1_No = 1
				ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_5Wt1_1_No = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft = 0
				ch_Jiki1_1_Shot1_1_7Wt1_1_No = 0
				Click_Shot_No = 0
			End If
			' This window runs from 101 up to ch_Teki1_1_Mem_MAX inclusive, independent of the
			' shot window. A click at a game time from 101 to 290 therefore advances only this
			' counter, and one above 3900 but within this limit does the same.
			If m_GameTime >= 101 And m_GameTime <= ch_Teki1_1_Mem_MAX Then
				Click_Jiki_No = Click_Jiki_No + 1
				' This branch matches only when the counter was -1 before the increment. The wrap
				' below stores 0 but does not pass through here until the next click.
				If Click_Jiki_No = 0 Then
					m_Jiki_No = 1
				End If
				' Counter values 1 through 6 map to m_Jiki_No 1, 2, 3, 1, 2, 3.
				If Click_Jiki_No = 1 Then
					m_Jiki_No = 1
				End If
				If Click_Jiki_No = 2 Then
					m_Jiki_No = 2
				End If
				If Click_Jiki_No = 3 Then
					m_Jiki_No = 3
				End If
				If Click_Jiki_No = 4 Then
					m_Jiki_No = 1
				End If
				If Click_Jiki_No = 5 Then
					m_Jiki_No = 2
				End If
				If Click_Jiki_No = 6 Then
					m_Jiki_No = 3
				End If
				' The reset happens at 7 without assigning m_Jiki_No, so the 3 set at 6 survives
				' one more click. Trace: 6 gives 3; the next click gives 7, which resets to 0 and
				' keeps 3; the next gives 1, which sets 1. The value 3 therefore lasts two clicks
				' in each cycle.
				If Click_Jiki_No >= 7 Then
					Click_Jiki_No = 0
				End If
			End If
		End If
	End Sub
	''' <summary>
	''' Shows the Version1 form.
	''' </summary>
	Private Sub VersionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VersionToolStripMenuItem.Click
		Version1.Show()
	End Sub
	''' <summary>
	''' Acts only if the item reads as checked after the click. The stage number and a game time of
	''' 0 are assigned before InitJiki1_1 and InitData1_1 run, so both calls run with the new values
	''' already in place. If the click leaves the item unchecked, nothing is reset, but the siblings
	''' are still cleared below.
	''' </summary>
	Private Sub Stage1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Stage1ToolStripMenuItem.Click
		If Stage1ToolStripMenuItem.Checked = True Then
			m_Back_No = 1
			m_GameTime = 0
			Call InitJiki1_1()
			Call InitData1_1()
		End If
		' The siblings are cleared whether or not this item is checked, so the group never shows
		' two stages at once. It can, however, end with no stage checked while the last stage
		' stays in effect.
		Stage2ToolStripMenuItem.Checked = False
		Stage3ToolStripMenuItem.Checked = False
		Stage4ToolStripMenuItem.Checked = False
		Stage5ToolStripMenuItem.Checked = False
		Stage6ToolStripMenuItem.Checked = False
		Stage7ToolStripMenuItem.Checked = False
		StageAllToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Same sequence as the Stage 1 handler, with stage number 2.
	''' </summary>
	Private Sub Stage2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Stage2ToolStripMenuItem.Click
		If Stage2ToolStripMenuItem.Checked = True Then
			m_Back_No = 2
			m_GameTime = 0
			Call InitJiki1_1()
			Call InitData1_1()
		End If
		' Clears every stage item except this one, including the all-stages item.
		Stage1ToolStripMenuItem.Checked = False
		Stage3ToolStripMenuItem.Checked = False
		Stage4ToolStripMenuItem.Checked = False
		Stage5ToolStripMenuItem.Checked = False
		Stage6ToolStripMenuItem.Checked = False
		Stage7ToolStripMenuItem.Checked = False
		StageAllToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Same sequence with stage number 3; the game time again restarts at 0 rather than continuing.
	''' </summary>
	Private Sub Stage3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Stage3ToolStripMenuItem.Click
		If Stage3ToolStripMenuItem.Checked = True Then
			m_Back_No = 3
			m_GameTime = 0
			Call InitJiki1_1()
			Call InitData1_1()
		End If
		Stage1ToolStripMenuItem.Checked = False
		Stage2ToolStripMenuItem.Checked = False
		Stage4ToolStripMenuItem.Checked = False
		Stage5ToolStripMenuItem.Checked = False
		Stage6ToolStripMenuItem.Checked = False
		Stage7ToolStripMenuItem.Checked = False
		StageAllToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Same sequence with stage number 4.
	''' </summary>
	Private Sub Stage4ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Stage4ToolStripMenuItem.Click
		If Stage4ToolStripMenuItem.Checked = True Then
			m_Back_No = 4
			m_GameTime = 0
			Call InitJiki1_1()
			Call InitData1_1()
		End If
		Stage1ToolStripMenuItem.Checked = False
		Stage2ToolStripMenuItem.Checked = False
		Stage3ToolStripMenuItem.Checked = False
		Stage5ToolStripMenuItem.Checked = False
		Stage6ToolStripMenuItem.Checked = False
		Stage7ToolStripMenuItem.Checked = False
		StageAllToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Same sequence with stage number 5.
	''' </summary>
	Private Sub Stage5ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Stage5ToolStripMenuItem.Click
		If Stage5ToolStripMenuItem.Checked = True Then
			m_Back_No = 5
			m_GameTime = 0
			Call InitJiki1_1()
			Call InitData1_1()
		End If
		Stage1ToolStripMenuItem.Checked = False
		Stage2ToolStripMenuItem.Checked = False
		Stage3ToolStripMenuItem.Checked = False
		Stage4ToolStripMenuItem.Checked = False
		Stage6ToolStripMenuItem.Checked = False
		Stage7ToolStripMenuItem.Checked = False
		StageAllToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Same sequence with stage number 6.
	''' </summary>
	Private Sub Stage6ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Stage6ToolStripMenuItem.Click
		If Stage6ToolStripMenuItem.Checked = True Then
			m_Back_No = 6
			m_GameTime = 0
			Call InitJiki1_1()
			Call InitData1_1()
		End If
		Stage1ToolStripMenuItem.Checked = False
		Stage2ToolStripMenuItem.Checked = False
		Stage3ToolStripMenuItem.Checked = False
		Stage4ToolStripMenuItem.Checked = False
		Stage5ToolStripMenuItem.Checked = False
		Stage7ToolStripMenuItem.Checked = False
		StageAllToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Same sequence with stage number 7, the highest single stage offered here.
	''' </summary>
	Private Sub Stage7ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Stage7ToolStripMenuItem.Click
		If Stage7ToolStripMenuItem.Checked = True Then
			m_Back_No = 7
			m_GameTime = 0
			Call InitJiki1_1()
			Call InitData1_1()
		End If
		Stage1ToolStripMenuItem.Checked = False
		Stage2ToolStripMenuItem.Checked = False
		Stage3ToolStripMenuItem.Checked = False
		Stage4ToolStripMenuItem.Checked = False
		Stage5ToolStripMenuItem.Checked = False
		Stage6ToolStripMenuItem.Checked = False
		StageAllToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Uses stage number 0 and starts the game time at -400 instead of 0. Picture clicks only move
	''' the counters at 101 and 291 or later, so if m_GameTime rises from here, clicks stay inert
	''' for 400 more time units than after a single-stage reset.
	''' </summary>
	Private Sub StageAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StageAllToolStripMenuItem.Click
		If StageAllToolStripMenuItem.Checked = True Then
			m_Back_No = 0
			m_GameTime = -400
			Call InitJiki1_1()
			Call InitData1_1()
		End If
		' The seven single-stage items are cleared, so choosing all stages excludes each of them.
		Stage1ToolStripMenuItem.Checked = False
		Stage2ToolStripMenuItem.Checked = False
		Stage3ToolStripMenuItem.Checked = False
		Stage4ToolStripMenuItem.Checked = False
		Stage5ToolStripMenuItem.Checked = False
		Stage6ToolStripMenuItem.Checked = False
		Stage7ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Closes the main form, which ends the normal run of the application.
	''' </summary>
	Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
		Me.Close()
	End Sub
	''' <summary>
	''' Interval is in milliseconds, so 5 asks for up to 200 ticks per second, and the choices down
	''' to 70 give roughly 14 per second. The interval changes only if the item reads as checked.
	''' The other eleven interval items are cleared either way.
	''' </summary>
	Private Sub Timer5ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer5ToolStripMenuItem.Click
		If Timer5ToolStripMenuItem.Checked = True Then
			Timer1.Interval = 5
		End If
		Timer10ToolStripMenuItem.Checked = False
		Timer15ToolStripMenuItem.Checked = False
		Timer20ToolStripMenuItem.Checked = False
		Timer25ToolStripMenuItem.Checked = False
		Timer30ToolStripMenuItem.Checked = False
		Timer35ToolStripMenuItem.Checked = False
		Timer40ToolStripMenuItem.Checked = False
		Timer45ToolStripMenuItem.Checked = False
		Timer50ToolStripMenuItem.Checked = False
		Timer60ToolStripMenuItem.Checked = False
		Timer70ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets a 10 ms interval, up to 100 ticks per second.
	''' </summary>
	Private Sub Timer10ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer10ToolStripMenuItem.Click
		If Timer10ToolStripMenuItem.Checked = True Then
			Timer1.Interval = 10
		End If
		Timer5ToolStripMenuItem.Checked = False
		Timer15ToolStripMenuItem.Checked = False
		Timer20ToolStripMenuItem.Checked = False
		Timer25ToolStripMenuItem.Checked = False
		Timer30ToolStripMenuItem.Checked = False
		Timer35ToolStripMenuItem.Checked = False
		Timer40ToolStripMenuItem.Checked = False
		Timer45ToolStripMenuItem.Checked = False
		Timer50ToolStripMenuItem.Checked = False
		Timer60ToolStripMenuItem.Checked = False
		Timer70ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets a 15 ms interval.
	''' </summary>
	Private Sub Timer15ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer15ToolStripMenuItem.Click
		If Timer15ToolStripMenuItem.Checked = True Then
			Timer1.Interval = 15
		End If
		Timer5ToolStripMenuItem.Checked = False
		Timer10ToolStripMenuItem.Checked = False
		Timer20ToolStripMenuItem.Checked = False
		Timer25ToolStripMenuItem.Checked = False
		Timer30ToolStripMenuItem.Checked = False
		Timer35ToolStripMenuItem.Checked = False
		Timer40ToolStripMenuItem.Checked = False
		Timer45ToolStripMenuItem.Checked = False
		Timer50ToolStripMenuItem.Checked = False
		Timer60ToolStripMenuItem.Checked = False
		Timer70ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets a 20 ms interval, up to 50 ticks per second.
	''' </summary>
	Private Sub Timer20ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer20ToolStripMenuItem.Click
		If Timer20ToolStripMenuItem.Checked = True Then
			Timer1.Interval = 20
		End If
		Timer5ToolStripMenuItem.Checked = False
		Timer10ToolStripMenuItem.Checked = False
		Timer15ToolStripMenuItem.Checked = False
		Timer25ToolStripMenuItem.Checked = False
		Timer30ToolStripMenuItem.Checked = False
		Timer35ToolStripMenuItem.Checked = False
		Timer40ToolStripMenuItem.Checked = False
		Timer45ToolStripMenuItem.Checked = False
		Timer50ToolStripMenuItem.Checked = False
		Timer60ToolStripMenuItem.Checked = False
		Timer70ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets a 25 ms interval, up to 40 ticks per second.
	''' </summary>
	Private Sub Timer25ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer25ToolStripMenuItem.Click
		If Timer25ToolStripMenuItem.Checked = True Then
			Timer1.Interval = 25
		End If
		Timer5ToolStripMenuItem.Checked = False
		Timer10ToolStripMenuItem.Checked = False
		Timer15ToolStripMenuItem.Checked = False
		Timer20ToolStripMenuItem.Checked = False
		Timer30ToolStripMenuItem.Checked = False
		Timer35ToolStripMenuItem.Checked = False
		Timer40ToolStripMenuItem.Checked = False
		Timer45ToolStripMenuItem.Checked = False
		Timer50ToolStripMenuItem.Checked = False
		Timer60ToolStripMenuItem.Checked = False
		Timer70ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets a 30 ms interval.
	''' </summary>
	Private Sub Timer30ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer30ToolStripMenuItem.Click
		If Timer30ToolStripMenuItem.Checked = True Then
			Timer1.Interval = 30
		End If
		Timer5ToolStripMenuItem.Checked = False
		Timer10ToolStripMenuItem.Checked = False
		Timer15ToolStripMenuItem.Checked = False
		Timer20ToolStripMenuItem.Checked = False
		Timer25ToolStripMenuItem.Checked = False
		Timer35ToolStripMenuItem.Checked = False
		Timer40ToolStripMenuItem.Checked = False
		Timer45ToolStripMenuItem.Checked = False
		Timer50ToolStripMenuItem.Checked = False
		Timer60ToolStripMenuItem.Checked = False
		Timer70ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets a 35 ms interval.
	''' </summary>
	Private Sub Timer35ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer35ToolStripMenuItem.Click
		If Timer35ToolStripMenuItem.Checked = True Then
			Timer1.Interval = 35
		End If
		Timer5ToolStripMenuItem.Checked = False
		Timer10ToolStripMenuItem.Checked = False
		Timer15ToolStripMenuItem.Checked = False
		Timer20ToolStripMenuItem.Checked = False
		Timer25ToolStripMenuItem.Checked = False
		Timer30ToolStripMenuItem.Checked = False
		Timer40ToolStripMenuItem.Checked = False
		Timer45ToolStripMenuItem.Checked = False
		Timer50ToolStripMenuItem.Checked = False
		Timer60ToolStripMenuItem.Checked = False
		Timer70ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets a 40 ms interval, up to 25 ticks per second.
	''' </summary>
	Private Sub Timer40ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer40ToolStripMenuItem.Click
		If Timer40ToolStripMenuItem.Checked = True Then
			Timer1.Interval = 40
		End If
		Timer5ToolStripMenuItem.Checked = False
		Timer10ToolStripMenuItem.Checked = False
		Timer15ToolStripMenuItem.Checked = False
		Timer20ToolStripMenuItem.Checked = False
		Timer25ToolStripMenuItem.Checked = False
		Timer30ToolStripMenuItem.Checked = False
		Timer35ToolStripMenuItem.Checked = False
		Timer45ToolStripMenuItem.Checked = False
		Timer50ToolStripMenuItem.Checked = False
		Timer60ToolStripMenuItem.Checked = False
		Timer70ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets a 45 ms interval.
	''' </summary>
	Private Sub Timer45ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer45ToolStripMenuItem.Click
		If Timer45ToolStripMenuItem.Checked = True Then
			Timer1.Interval = 45
		End If
		Timer5ToolStripMenuItem.Checked = False
		Timer10ToolStripMenuItem.Checked = False
		Timer15ToolStripMenuItem.Checked = False
		Timer20ToolStripMenuItem.Checked = False
		Timer25ToolStripMenuItem.Checked = False
		Timer30ToolStripMenuItem.Checked = False
		Timer35ToolStripMenuItem.Checked = False
		Timer40ToolStripMenuItem.Checked = False
		Timer50ToolStripMenuItem.Checked = False
		Timer60ToolStripMenuItem.Checked = False
		Timer70ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets a 50 ms interval, up to 20 ticks per second.
	''' </summary>
	Private Sub Timer50ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer50ToolStripMenuItem.Click
		If Timer50ToolStripMenuItem.Checked = True Then
			Timer1.Interval = 50
		End If
		Timer5ToolStripMenuItem.Checked = False
		Timer10ToolStripMenuItem.Checked = False
		Timer15ToolStripMenuItem.Checked = False
		Timer20ToolStripMenuItem.Checked = False
		Timer25ToolStripMenuItem.Checked = False
		Timer30ToolStripMenuItem.Checked = False
		Timer35ToolStripMenuItem.Checked = False
		Timer40ToolStripMenuItem.Checked = False
		Timer45ToolStripMenuItem.Checked = False
		Timer60ToolStripMenuItem.Checked = False
		Timer70ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets a 60 ms interval.
	''' </summary>
	Private Sub Timer60ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer60ToolStripMenuItem.Click
		If Timer60ToolStripMenuItem.Checked = True Then
			Timer1.Interval = 60
		End If
		Timer5ToolStripMenuItem.Checked = False
		Timer10ToolStripMenuItem.Checked = False
		Timer15ToolStripMenuItem.Checked = False
		Timer20ToolStripMenuItem.Checked = False
		Timer25ToolStripMenuItem.Checked = False
		Timer30ToolStripMenuItem.Checked = False
		Timer35ToolStripMenuItem.Checked = False
		Timer40ToolStripMenuItem.Checked = False
		Timer45ToolStripMenuItem.Checked = False
		Timer50ToolStripMenuItem.Checked = False
		Timer70ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets a 70 ms interval, the longest choice offered, which gives the slowest tick rate.
	''' </summary>
	Private Sub Timer70ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer70ToolStripMenuItem.Click
		If Timer70ToolStripMenuItem.Checked = True Then
			Timer1.Interval = 70
		End If
		Timer5ToolStripMenuItem.Checked = False
		Timer10ToolStripMenuItem.Checked = False
		Timer15ToolStripMenuItem.Checked = False
		Timer20ToolStripMenuItem.Checked = False
		Timer25ToolStripMenuItem.Checked = False
		Timer30ToolStripMenuItem.Checked = False
		Timer35ToolStripMenuItem.Checked = False
		Timer40ToolStripMenuItem.Checked = False
		Timer45ToolStripMenuItem.Checked = False
		Timer50ToolStripMenuItem.Checked = False
		Timer60ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Stores the chosen count in m_Jiki_Suu only when the item reads as checked. Unlike the stage
	''' items, this calls no init routine and leaves m_GameTime alone, so the new value takes effect
	''' wherever m_Jiki_Suu is next read.
	''' </summary>
	Private Sub JikiSuu1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JikiSuu1ToolStripMenuItem.Click
		If JikiSuu1ToolStripMenuItem.Checked = True Then
			m_Jiki_Suu = 1
		End If
		' The group also holds items for 10, 100, 500, 1000 and 50000, and each handler here
		' clears them along with the smaller counts.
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
		JikiSuu50000ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets the count to 2 and clears every other count item.
	''' </summary>
	Private Sub JikiSuu2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JikiSuu2ToolStripMenuItem.Click
		If JikiSuu2ToolStripMenuItem.Checked = True Then
			m_Jiki_Suu = 2
		End If
		JikiSuu1ToolStripMenuItem.Checked = False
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
		JikiSuu50000ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets the count to 3 and clears every other count item.
	''' </summary>
	Private Sub JikiSuu3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JikiSuu3ToolStripMenuItem.Click
		If JikiSuu3ToolStripMenuItem.Checked = True Then
			m_Jiki_Suu = 3
		End If
		JikiSuu1ToolStripMenuItem.Checked = False
		JikiSuu2ToolStripMenuItem.Checked = False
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
		JikiSuu50000ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets the count to 4.
	''' </summary>
	Private Sub JikiSuu4ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JikiSuu4ToolStripMenuItem.Click
		If JikiSuu4ToolStripMenuItem.Checked = True Then
			m_Jiki_Suu = 4
		End If
		JikiSuu1ToolStripMenuItem.Checked = False
		JikiSuu2ToolStripMenuItem.Checked = False
		JikiSuu3ToolStripMenuItem.Checked = False
		JikiSuu5ToolStripMenuItem.Checked = False
		JikiSuu6ToolStripMenuItem.Checked = False
		JikiSuu7ToolStripMenuItem.Checked = False
		JikiSuu8ToolStripMenuItem.Checked = False
		JikiSuu9ToolStripMenuItem.Checked = False
		JikiSuu10ToolStripMenuItem.Checked = False
		JikiSuu100ToolStripMenuItem.Checked = False
		JikiSuu500ToolStripMenuItem.Checked = False
		JikiSuu1000ToolStripMenuItem.Checked = False
		JikiSuu50000ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets the count to 5.
	''' </summary>
	Private Sub JikiSuu5ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JikiSuu5ToolStripMenuItem.Click
		If JikiSuu5ToolStripMenuItem.Checked = True Then
			m_Jiki_Suu = 5
		End If
		JikiSuu1ToolStripMenuItem.Checked = False
		JikiSuu2ToolStripMenuItem.Checked = False
		JikiSuu3ToolStripMenuItem.Checked = False
		JikiSuu4ToolStripMenuItem.Checked = False
		JikiSuu6ToolStripMenuItem.Checked = False
		JikiSuu7ToolStripMenuItem.Checked = False
		JikiSuu8ToolStripMenuItem.Checked = False
		JikiSuu9ToolStripMenuItem.Checked = False
		JikiSuu10ToolStripMenuItem.Checked = False
		JikiSuu100ToolStripMenuItem.Checked = False
		JikiSuu500ToolStripMenuItem.Checked = False
		JikiSuu1000ToolStripMenuItem.Checked = False
		JikiSuu50000ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets the count to 6.
	''' </summary>
	Private Sub JikiSuu6ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JikiSuu6ToolStripMenuItem.Click
		If JikiSuu6ToolStripMenuItem.Checked = True Then
			m_Jiki_Suu = 6
		End If
		JikiSuu1ToolStripMenuItem.Checked = False
		JikiSuu2ToolStripMenuItem.Checked = False
		JikiSuu3ToolStripMenuItem.Checked = False
		JikiSuu4ToolStripMenuItem.Checked = False
		JikiSuu5ToolStripMenuItem.Checked = False
		JikiSuu7ToolStripMenuItem.Checked = False
		JikiSuu8ToolStripMenuItem.Checked = False
		JikiSuu9ToolStripMenuItem.Checked = False
		JikiSuu10ToolStripMenuItem.Checked = False
		JikiSuu100ToolStripMenuItem.Checked = False
		JikiSuu500ToolStripMenuItem.Checked = False
		JikiSuu1000ToolStripMenuItem.Checked = False
		JikiSuu50000ToolStripMenuItem.Checked = False
	End Sub
	''' <summary>
	''' Sets the count to 7. Like the others, it clears all twelve sibling items even when this item
	''' itself ends up unchecked.
	''' </summary>
	Private Sub JikiSuu7ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JikiSuu7ToolStripMenuItem.Click
		If JikiSuu7ToolStripMenuItem.Checked = True Then
			m_Jiki_Suu = 7
		End If
		JikiSuu1ToolStripMenuItem.Checked = False
		JikiSuu2ToolStripMenuItem.Checked = False
		JikiSuu3ToolStripMenuItem.Checked = False
		JikiSuu4ToolStripMenuItem.Checked = False
		JikiSuu5ToolStripMenuItem.Checked = False
		JikiSuu6ToolStripMenuItem.Checked = False
		JikiSuu8ToolStripMenuItem.Checked = False
		JikiSuu9ToolStripMenuItem.Checked = False
		JikiSuu10ToolStripMenuItem.Checked = False
		JikiSuu100ToolStripMenuItem.Checked = False
		JikiSuu500ToolStripMenuItem.Checked = False
		JikiSuu1000ToolStripMenuItem.Checked = False
		JikiSuu50000ToolStripMenuItem.Checked = False
	End Sub
End Class
