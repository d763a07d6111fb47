Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field is declared WithEvents, so any Sub whose Handles clause names it is attached when
    ''' an item is assigned to the field and detached from the item it replaces. Until an assignment
    ''' happens the field is Nothing, and reading its members throws NullReferenceException.
    ''' </summary>
    Friend WithEvents HardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VeryHardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The twelve ShotNo items are separate fields, not an array, so code choosing among them must
    ''' name each one, and a thirteenth needs its own declaration.
    ''' </summary>
    Friend WithEvents ShotNo1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotNo2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotNo3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotNo4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotNo5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotNo6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotNo7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotNo8ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotNo9ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotNo10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotNo11ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotNo12ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSelectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The three JikiType fields have no link to each other in these declarations, so any rule that
    ''' only one is active must be kept by the code that handles them.
    ''' </summary>
    Friend WithEvents JikiType1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiType2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiType3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitleOnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitleOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BladeCircleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' AutoPlayOff and AutoPlay1 to AutoPlay3 are four independent fields, and nothing here makes
    ''' them mutually exclusive.
    ''' </summary>
    Friend WithEvents AutoPlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoPlayOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoPlay1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoPlay2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoPlay3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RePlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RePlayMemoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RePlayStartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these PictureBox fields.
    ''' Assigning a new box through the field moves Handles-based handlers to it, but the old box is
    ''' not removed from any control collection.
    ''' </summary>
    Friend WithEvents picStageNo1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picStartText1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picStartText1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTitle00 As System.Windows.Forms.PictureBox
    Friend WithEvents picJbk1_1_0_Bkf1_0_0 As System.Windows.Forms.PictureBox
End Class
