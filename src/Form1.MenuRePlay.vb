' Two replay menu handlers keep recording and playback exclusive, each clearing the other's flag
' and menu check, and Dispose releases the form's components.
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。

    Private Sub RePlayMemoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RePlayMemoryToolStripMenuItem.Click

        ' These Ifs mirror the item's Checked state into m_RePlay_Memo_On as 1 or 0.
        If RePlayMemoryToolStripMenuItem.Checked = True Then m_RePlay_Memo_On = 1
        If RePlayMemoryToolStripMenuItem.Checked = False Then m_RePlay_Memo_On = 0
        RePlayStartToolStripMenuItem.Checked = False
        m_RePlay_On = 0
    End Sub

    Private Sub RePlayStartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RePlayStartToolStripMenuItem.Click
        If RePlayStartToolStripMenuItem.Checked = True Then m_RePlay_On = 1
        ' A checked start clears element 0 of the replay buffer and sets m_GameTime to 0.
        If RePlayStartToolStripMenuItem.Checked = True Then ch_Jiki1_1_Replay_Mem(0) = 0
        If RePlayStartToolStripMenuItem.Checked = True Then m_GameTime = 0
        ' Every checked start click lowers m_Back_No by one, so repeated starts keep lowering it.
        If RePlayStartToolStripMenuItem.Checked = True Then m_Back_No -= 1
        If RePlayStartToolStripMenuItem.Checked = False Then m_RePlay_On = 0
        If RePlayStartToolStripMenuItem.Checked = False Then ch_Jiki1_1_Replay_Mem(0) = 0
        RePlayMemoryToolStripMenuItem.Checked = False
        m_RePlay_Memo_On = 0
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base Dispose run even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
